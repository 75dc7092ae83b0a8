Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the form's default instance, the one the program and its modules use. Each test starts
''' from a fresh form whose Main_Load has run; modal message boxes and dialogs are closed by a timer
''' and counted.
''' </summary>
<Apartment(ApartmentState.STA)>
Public MustInherit Class FormTest

    Protected F As Main
    Protected Closed As New List(Of String)
    Private temporaryFiles As New List(Of String)

    <SetUp>
    Public Sub StartForm()
        register.registered = False
        register.author = False
        F = Fresh()
    End Sub

    <TearDown>
    Public Sub StopForm()
        register.registered = False
        register.author = False
        Global.Basilica.My.MyProject.Forms.Main = Nothing
        For Each path In temporaryFiles
            If File.Exists(path) Then File.Delete(path)
        Next
    End Sub

    Protected Function Fresh() As Main
        Global.Basilica.My.MyProject.Forms.Main = Nothing
        Dim form As Main = Global.Basilica.My.MyProject.Forms.Main
        WithDialogsClosed(Sub() form.Show())
        Return form
    End Function

    ''' <summary>A file the test writes where the program reads it; removed after the test.</summary>
    Protected Sub PlaceFile(path As String, ParamArray lines() As String)
        temporaryFiles.Add(path)
        File.WriteAllLines(path, lines)
    End Sub

    Protected Sub RemoveAfter(path As String)
        temporaryFiles.Add(path)
    End Sub

    ''' <summary>Raises the control's Click event, which its Handles clause is wired to.</summary>
    Protected Sub Press(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs the action; every window it opens besides Main is closed (cancelled) and its text kept in Closed.</summary>
    Protected Function WithDialogsClosed(action As Action) As Integer
        Dim before = Closed.Count
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not TypeOf open Is Main Then
                                           Dim text = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           Closed.Add(If(text Is Nothing, open.Text, CStr(text.GetValue(open))))
                                           open.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return Closed.Count - before
    End Function

    ''' <summary>Clicks a knob, then picks an entry in one of the three lists, as a user does.</summary>
    Protected Sub Pick(knob As PictureBox, list As ListBox, entry As String)
        Press(knob)
        list.SelectedItem = entry
    End Sub

    Protected Function Knob(number As Integer) As PictureBox
        Return fichiers.getPictureBox(number.ToString())
    End Function

    Protected Function CreateCodf() As String
        Press(F.ButtonCreateCODF)
        Return F.RtbCODF.Text.Replace(vbCr, "")
    End Function

End Class
