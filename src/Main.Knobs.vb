' Sets up and runs the knob board of the main form: it resets the form and organ settings, fills
' the three selection lists, and turns the numbered PictureBoxes on TabPage1 into slots backed by
' the knob() array. Each box's Tag holds its index into knob(); init_PictureBoxes sets it from the
' box name, and the click, paint and list handlers all read it back. A click makes a box the
' selected knob. A later list choice writes a rank, coupler or tremulant into
' knob(selectedKnobIndex) and refreshes the box, whose Paint handler then draws the stored name.
' init_all must therefore run before any click, and a knob must be selected before a list choice
' has any effect.
Option Explicit On 

Partial Public Class Main

    ''' <summary>
    ''' Shows the Tag (knob index) of the box last clicked or last painted, whichever happened most
    ''' recently.
    ''' </summary>
    Friend WithEvents labelInf As System.Windows.Forms.Label
    ''' <summary>
    ''' When checked, a chosen name is upper-cased before the folder name or coupler code is derived
    ''' from it.
    ''' </summary>
    Friend WithEvents CheckBoxNameInCaps As System.Windows.Forms.CheckBox

    Dim manual() As manualStructure
    ''' <summary>
    ''' The box last clicked. It stays Nothing until the first click, and every list handler exits
    ''' early while it is Nothing.
    ''' </summary>
    Dim selectedKnob As PictureBox
    ''' <summary>
    ''' Index into knob(), parsed from selectedKnob's Tag. Only PictureBox_Click sets it, together
    ''' with selectedKnob, so the two always match.
    ''' </summary>
    Dim selectedKnobIndex As Integer
    ''' <summary>
    ''' Counts knob assignments of every kind (manual ranks, pedal ranks, couplers, tremulants) and
    ''' is shown in LabelKnobsUsed.
    ''' </summary>
    Dim nbKnobsUsed As Integer
    ''' <summary>
    ''' Counts rank assignments only. It drives the 12-stop limit that applies while
    ''' register.registered is False.
    ''' </summary>
    Dim nbStopsUsed As Integer
    ''' <summary>
    ''' This value and pedalsNbrOfPipes are copied into division key counts and knob pipe counts.
    ''' Nothing in this file assigns them, so they carry whatever value they hold when they are
    ''' read.
    ''' </summary>
    Dim manualsNbrOfPipes As Integer
    Dim pedalsNbrOfPipes As Integer
    ''' <summary>
    ''' The manual-stop handler shows its limit message only while this is True and then clears it.
    ''' The pedal handler ignores it.
    ''' </summary>
    Dim neverWarned As Boolean

    ''' <summary>
    ''' Puts the form back to a fresh organ. knob() is cleared before the boxes are reset, because
    ''' painting a box reads knob(index).used.
    ''' </summary>
    Public Sub init_all()

        ' Seeds the random generator with the current second, so there are only 60 possible seeds.
        Randomize(TimeOfDay.Second)

        ' Must be set before NumericNbrOfManuals.Value is copied from it near the end of this
        ' method.
        nbrOfManuals = 5
        init_knobs()
        init_PictureBoxes()
        ' The knob and stop counters start from 0 again too.
        clear_pBoxes()

        ' Each list is emptied and rebuilt, so calling init_all again does not duplicate entries.
        init_ManualstopsList()
        init_PedalstopsList()
        init_CouplersList()
        init_tabcontrol()
        init_divisions()

        ' knobFont is the font PictureBox_Paint uses for knob names. The jamb font is shown in its
        ' labels, both by name and in its own face.
        knobFont = New Font("arial", 8, FontStyle.Regular)
        jambFont = New Font("arial", 11, FontStyle.Regular)
        LabelJambFontName.Text = jambFont.Name
        LabelJambFontName.Font = jambFont
        LabelJambFontSize.Text = jambFont.Size.ToString()

        LabelCodfInfo.Text = ""
        RtbCODF.Text = ""

        ' The path box is filled from customOrgansPath straight after this read.
        fichiers.readCustomOrganPath("customOrgansPath.txt")
        TextBoxCodfPath.Text = customOrgansPath

        TextBoxOrganName.Text = organName
        TextBoxShortName.Text = ShortName
        TextBoxFilename.Text = OrganDefinitionFilename

        ' All five swell boxes start checked.
        CheckBoxSwell_V.Checked = True
        CheckBoxSwell_IV.Checked = True
        CheckBoxSwell_III.Checked = True
        CheckBoxSwell_II.Checked = True
        CheckBoxSwell_I.Checked = True

        ' Reverb starts in mode 1 with time 0, and its numeric control stays disabled.
        reverbMode = 1
        reverbTime = 0
        NumericReverb.Enabled = False

        maxFlow = 3
        NumericMaxFlow.Value = maxFlow
        ' The manual count and the volumes go back on SETUP too: the count's ValueChanged lays the
        ' board out again, and each volume's sets its division's volume to 0, as init_divisions does.
        NumericNbrOfManuals.Value = nbrOfManuals
        ' Pedal volume first, then manuals 1 to 5, matching division indices 0 to 5.
        For Each volumeControl As NumericUpDown In {numericVolumePed, NumericVolumeM1, NumericVolumeM2, NumericVolumeM3, NumericVolumeM4, NumericVolumeM5}
            volumeControl.Value = 0
        Next

        ' Clears the index and manual readouts so that no stale selection is shown.
        labelInf.Text = ""
        LabelManual.Text = ""
    End Sub

    ''' <summary>
    ''' Clears all 97 knob records, indices 0 to 96, and gives each a default manual from its index.
    ''' </summary>
    Private Sub init_knobs()
        Dim i As Integer
        For i = 0 To 96
            knob(i).isRank = False
            knob(i).isPedalRank = False
            knob(i).isCoupler = False
            knob(i).isTremulant = False
            knob(i).used = False
            knob(i).name = ""
            knob(i).folder = ""
            knob(i).transpo = 0
            ' Int(i / 16) groups the knobs by sixteen: i = 37 gives 37 / 16 = 2.3125, which
            ' becomes 2. Index 96 alone falls in group 6.
            knob(i).manual = Int(i / 16)
            knob(i).isTremulated = False
        Next
    End Sub

    ''' <summary>
    ''' Gives every PictureBox directly on TabPage1 its index tag, a fixed 90x30 size, a border and
    ''' the "off" image.
    ''' </summary>
    Private Sub init_PictureBoxes()

        Dim k As Control

        Dim sz As Size
        sz.Height = 30 : sz.Width = 90

        ' These two images are shared by all boxes. set_image_On and set_image_Off only swap
        ' references to them.
        PboxImageOn = My.Resources.blue90x30_on
        PboxImageOff = My.Resources.blue90x30_off

        ' Only direct children of TabPage1 are visited; boxes inside a nested container would get
        ' no Tag.
        For Each k In TabPage1.Controls
            If TypeOf k Is PictureBox Then
                Dim box As PictureBox = k
                ' Drops the 10-character "PictureBox" prefix, so "PictureBox37" gets Tag "37",
                ' which later code parses as knob index 37. A name of 10 characters or fewer would
                ' make Substring throw here.
                box.Tag = box.Name.Substring(10, Len(box.Name) - 10)
                box.Size = sz
                box.BorderStyle = BorderStyle.FixedSingle
                ' Color.Empty lets the background image show through without a fill colour of its
                ' own.
                box.BackColor = Color.Empty
                set_image_Off(box)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Built-in manual stop names, grouped by pitch as the inline notes mark. Entries from the
    ''' optional file are appended after them.
    ''' </summary>
    Private Sub init_ManualstopsList()
        ManualStopsList.Items.Clear()
        ' manual 16
        ManualStopsList.Items.Add("Gambe 16")
        ManualStopsList.Items.Add("Basson 16")
        ManualStopsList.Items.Add("Montre 16")
        ManualStopsList.Items.Add("Bourdon 16")
        ManualStopsList.Items.Add("Quintaton 16")
        ManualStopsList.Items.Add("Trompette 16")
        ManualStopsList.Items.Add("Clarinette 16")
        ' manual 8 
        ManualStopsList.Items.Add("Montre 8")
        ManualStopsList.Items.Add("Flute Douce 8")
        ManualStopsList.Items.Add("Flute Cheminee 8")
        ManualStopsList.Items.Add("Gambe 8")
        ManualStopsList.Items.Add("Quintaton 8")
        ManualStopsList.Items.Add("Cor de Chamois 8")
        ManualStopsList.Items.Add("Principal 8")
        ManualStopsList.Items.Add("Viole de Gambe 8")
        ManualStopsList.Items.Add("Salicional 8")
        ManualStopsList.Items.Add("Bourdon 8")
        ManualStopsList.Items.Add("Trompette 8")
        ManualStopsList.Items.Add("Celeste 8")
        ManualStopsList.Items.Add("Undamaris 8")
        ManualStopsList.Items.Add("Dulciane 8")
        ManualStopsList.Items.Add("Cromorne 8")
        ManualStopsList.Items.Add("Hautbois 8")
        ManualStopsList.Items.Add("Voix Humaine 8")
        ManualStopsList.Items.Add("Clarinette 8")
        ManualStopsList.Items.Add("Regale 8")
        ManualStopsList.Items.Add("Trompette Harm. 8")
        ManualStopsList.Items.Add("Tuba 8")
        ' manual 4
        ManualStopsList.Items.Add("Prestant 4")
        ManualStopsList.Items.Add("Cor de Chamois 4")
        ManualStopsList.Items.Add("Flute Trav. 4")
        ManualStopsList.Items.Add("Flute Harm. 4")
        ManualStopsList.Items.Add("Flute fuseau 4")
        ManualStopsList.Items.Add("Flute 4")
        ManualStopsList.Items.Add("Principal 4")
        ManualStopsList.Items.Add("Fourniture IV")
        ManualStopsList.Items.Add("Fourniture V")
        ManualStopsList.Items.Add("Clairon 4")
        ' manual 2 2/3 ... 
        ManualStopsList.Items.Add("Cornet III")
        ManualStopsList.Items.Add("Doublette 2")
        ManualStopsList.Items.Add("Quinte 2-2/3")
        ManualStopsList.Items.Add("Larigot 1-1/3")
        ManualStopsList.Items.Add("Sesquialtera")
        ManualStopsList.Items.Add("Piccolo 1")
        ManualStopsList.Items.Add("Cymbale III")
        ManualStopsList.Items.Add("Flute Con. 2")
        'composite
        ManualStopsList.Items.Add("Tierce 1-3/5")
        ManualStopsList.Items.Add("Tierce 3-1/5")
        ManualStopsList.Items.Add("Nasard 2-2/3")
        ManualStopsList.Items.Add("Quinte 5-1/3")
        ManualStopsList.Items.Add("Septade 1-1/7")
        ManualStopsList.Items.Add("Mixture IV")

        ' Extra stops from the file always follow the built-in ones.
        init_add_Manuals_Stops()
    End Sub

    ''' <summary>
    ''' Appends each non-blank line from manualsNewStops.txt in the startup folder, skipping lines
    ''' that begin with ";". If the file is missing, the list is left as built.
    ''' </summary>
    Private Sub init_add_Manuals_Stops()
        Dim flName As String = Application.StartupPath & "\" & "manualsNewStops.txt"
        Dim curRecord As String
        If Not My.Computer.FileSystem.FileExists(flName) Then Exit Sub
        ' The empty Catch makes any read error end the load quietly; items already added stay in
        ' the list.
        Try
            FileOpen(1, flName, OpenMode.Input)
            Do Until EOF(1)
                curRecord = LineInput(1)
                If curRecord <> "" Then
                    ' Taking Substring(0, 1) is only reached for non-empty lines, so it cannot run
                    ' past the end of the string.
                    If curRecord.Substring(0, 1) <> ";" Then
                        ManualStopsList.Items.Add(curRecord)
                    End If
                End If
            Loop
            FileClose(1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Built-in pedal stop names. Extras from pedalsNewStops.txt are appended after them.
    ''' </summary>
    Private Sub init_PedalstopsList()
        PedalStopsList.Items.Clear()
        PedalStopsList.Items.Add("Basse 8")
        PedalStopsList.Items.Add("Bombarde 16")
        PedalStopsList.Items.Add("Bourdon 8")
        PedalStopsList.Items.Add("Clairon 4")
        PedalStopsList.Items.Add("Contrebasse 32")
        PedalStopsList.Items.Add("Prestant 4")
        PedalStopsList.Items.Add("Principal 16")
        PedalStopsList.Items.Add("Soubasse 16")
        PedalStopsList.Items.Add("Basson 16")
        PedalStopsList.Items.Add("Trompette 8")
        PedalStopsList.Items.Add("Principal 32")
        PedalStopsList.Items.Add("Principal 4")
        PedalStopsList.Items.Add("Fourniture V")

        init_add_Pedal_Stops()
    End Sub

    ''' <summary>
    ''' Same loading rules as the manual extras: blank and ";" lines are skipped, a missing file is
    ''' ignored, and a read error stops silently.
    ''' </summary>
    Private Sub init_add_Pedal_Stops()
        Dim flName As String = Application.StartupPath & "\" & "pedalsNewStops.txt"
        Dim curRecord As String
        If Not My.Computer.FileSystem.FileExists(flName) Then Exit Sub
        Try
            FileOpen(1, flName, OpenMode.Input)
            Do Until EOF(1)
                curRecord = LineInput(1)
                If curRecord <> "" Then
                    If curRecord.Substring(0, 1) <> ";" Then
                        PedalStopsList.Items.Add(curRecord)
                    End If
                End If
            Loop
            FileClose(1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The first entry must match "* Tremulant *" exactly. CouplersList_Changed compares the chosen
    ''' text to it to decide between a tremulant and a coupler.
    ''' </summary>
    Private Sub init_CouplersList()
        CouplersList.Items.Clear()
        CouplersList.Items.Add("* Tremulant *")
        CouplersList.Items.Add("Ped to I 16ft")
        CouplersList.Items.Add("Ped to I 8ft")
        CouplersList.Items.Add("Ped to I 4ft")
        CouplersList.Items.Add("Ped to II 16ft")
        CouplersList.Items.Add("Ped to II 8ft")
        CouplersList.Items.Add("Ped to II 4ft")
        CouplersList.Items.Add("Ped to III 16ft")
        CouplersList.Items.Add("Ped to III 8ft")
        CouplersList.Items.Add("Ped to III 4ft")
        CouplersList.Items.Add("I to Ped 16ft")
        CouplersList.Items.Add("I to Ped 8ft")
        CouplersList.Items.Add("I to Ped 4ft")
        CouplersList.Items.Add("II to Ped 16ft")
        CouplersList.Items.Add("II to Ped 8ft")
        CouplersList.Items.Add("II to Ped 4ft")
        CouplersList.Items.Add("III to Ped 16ft")
        CouplersList.Items.Add("III to Ped 8ft")
        CouplersList.Items.Add("III to Ped 4ft")
        CouplersList.Items.Add("IV to Ped 8ft")
        CouplersList.Items.Add("V to Ped 8ft")
        CouplersList.Items.Add("I to I 16ft")
        CouplersList.Items.Add("I to I Uni.Off")
        CouplersList.Items.Add("I to I 4ft")
        CouplersList.Items.Add("II to I 16ft")
        CouplersList.Items.Add("II to I 8ft")
        CouplersList.Items.Add("II to I 4ft")
        CouplersList.Items.Add("II to II 16ft")
        CouplersList.Items.Add("II to II Uni.Off")
        CouplersList.Items.Add("II to II 4ft")
        CouplersList.Items.Add("III to I 16ft")
        CouplersList.Items.Add("III to I 8ft")
        CouplersList.Items.Add("III to I 4ft")
        CouplersList.Items.Add("III to I Melody")
        CouplersList.Items.Add("III to II 16ft")
        CouplersList.Items.Add("III to II 8ft")
        CouplersList.Items.Add("III to II 4ft")
        CouplersList.Items.Add("III to III 16ft")
        CouplersList.Items.Add("III to III Uni.Off")
        CouplersList.Items.Add("III to III 4ft")
        CouplersList.Items.Add("IV to I 16ft")
        CouplersList.Items.Add("IV to I 8ft")
        CouplersList.Items.Add("IV to I 4ft")
        CouplersList.Items.Add("IV to I Melody")
        CouplersList.Items.Add("IV to II 16ft")
        CouplersList.Items.Add("IV to II 8ft")
        CouplersList.Items.Add("IV to II 4ft")
        CouplersList.Items.Add("IV to III 16ft")
        CouplersList.Items.Add("IV to III 8ft")
        CouplersList.Items.Add("IV to III 4ft")
        CouplersList.Items.Add("IV to IV 16ft")
        CouplersList.Items.Add("IV to IV Uni.Off")
        CouplersList.Items.Add("IV to IV 4ft")
        CouplersList.Items.Add("V to I 16ft")
        CouplersList.Items.Add("V to I 8ft")
        CouplersList.Items.Add("V to I 4ft")
        CouplersList.Items.Add("V to I Melody")
        CouplersList.Items.Add("V to II 16ft")
        CouplersList.Items.Add("V to II 8ft")
        CouplersList.Items.Add("V to II 4ft")
        CouplersList.Items.Add("V to III 16ft")
        CouplersList.Items.Add("V to III 8ft")
        CouplersList.Items.Add("V to III 4ft")
        CouplersList.Items.Add("V to IV 16ft")
        CouplersList.Items.Add("V to IV 8ft")
        CouplersList.Items.Add("V to IV 4ft")
        CouplersList.Items.Add("I to Ped Bass")
        CouplersList.Items.Add("II to Ped Bass")
        CouplersList.Items.Add("III to Ped Bass")
        CouplersList.Items.Add("IV to Ped Bass")
        CouplersList.Items.Add("V to Ped Bass")
    End Sub

    Private Sub init_tabcontrol()
        TabPage1.Text = "STOPS & COUPLERS"
        TabPage2.Text = "INFOS"
    End Sub

    ''' <summary>
    ''' Sets up six divisions. Index 0 is the pedalboard and indices 1 to 5 are keyboards; code is
    ''' index + 1, and all start with volume 0, style 1 and display page 1.
    ''' </summary>
    Private Sub init_divisions()

        Dim i As Integer
        For i = 0 To 5
            With division(i)
                .code = i + 1
                ' With Option Strict off, 1 + "2" is numeric addition, giving 3, before & joins
                ' the strings. So i = 2 yields "Keyboard 3".
                .name = "Keyboard " & 1 + (i.ToString)
                .shortName = "Kbd " & 1 + (i.ToString)
                ' Every division first takes the manual pipe count. Index 0 is switched to the
                ' pedal count and then fixed again just after the loop.
                .numberOfKeys = manualsNbrOfPipes
                .volume = 0.0
                If i = 0 Then
                    .numberOfKeys = pedalsNbrOfPipes
                End If
                .styleID = 1
                .displayPage = 1
                ' Two columns of three. Indices 0 to 2 sit at X 50 with Y 620, 560, 500; indices 3
                ' to 5 sit at X 550 with the same Y values (800 - 180 = 620, and so on).
                If i < 3 Then .X = 50 : .Y = 620 - 60 * i
                If i >= 3 Then .X = 550 : .Y = 800 - 60 * i
            End With
        Next
        ' The pedalboard overrides the loop's values with a fixed 32 keys, whatever
        ' pedalsNbrOfPipes holds.
        division(0).name = "Pedalboard"
        division(0).shortName = "Ped"
        division(0).numberOfKeys = 32
        division(0).styleID = 1
    End Sub


    Private Sub PictureBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PictureBox8.Click, _
            PictureBox7.Click, _
            PictureBox6.Click, _
            PictureBox5.Click, _
            PictureBox4.Click, _
            PictureBox3.Click, _
            PictureBox2.Click, _
            PictureBox1.Click, _
            PictureBox25.Click, _
            PictureBox26.Click, _
            PictureBox27.Click, _
            PictureBox28.Click, _
            PictureBox29.Click, _
            PictureBox30.Click, _
            PictureBox31.Click, _
            PictureBox32.Click, _
            PictureBox17.Click, _
            PictureBox18.Click, _
            PictureBox19.Click, _
            PictureBox20.Click, _
            PictureBox21.Click, _
            PictureBox22.Click, _
            PictureBox23.Click, _
            PictureBox24.Click, _
            PictureBox9.Click, _
            PictureBox10.Click, _
            PictureBox11.Click, _
            PictureBox12.Click, _
            PictureBox13.Click, _
            PictureBox14.Click, _
            PictureBox15.Click, _
            PictureBox16.Click, _
            PictureBox81.Click, _
            PictureBox82.Click, _
            PictureBox83.Click, _
            PictureBox84.Click, _
            PictureBox85.Click, _
            PictureBox86.Click, _
            PictureBox87.Click, _
            PictureBox88.Click, _
            PictureBox89.Click, _
            PictureBox90.Click, _
            PictureBox91.Click, _
            PictureBox92.Click, _
            PictureBox93.Click, _
            PictureBox94.Click, _
            PictureBox95.Click, _
            PictureBox96.Click, _
            PictureBox65.Click, _
            PictureBox66.Click, _
            PictureBox67.Click, _
            PictureBox68.Click, _
            PictureBox69.Click, _
            PictureBox70.Click, _
            PictureBox71.Click, _
            PictureBox72.Click, _
            PictureBox73.Click, _
            PictureBox74.Click, _
            PictureBox75.Click, _
            PictureBox76.Click, _
            PictureBox77.Click, _
            PictureBox78.Click, _
            PictureBox79.Click, _
            PictureBox80.Click, _
            PictureBox49.Click, _
            PictureBox50.Click, _
            PictureBox51.Click, _
            PictureBox52.Click, _
            PictureBox53.Click, _
            PictureBox54.Click, _
            PictureBox55.Click, _
            PictureBox56.Click, _
            PictureBox57.Click, _
            PictureBox58.Click, _
            PictureBox59.Click, _
            PictureBox60.Click, _
            PictureBox61.Click, _
            PictureBox62.Click, _
            PictureBox63.Click, _
            PictureBox64.Click, _
            PictureBox33.Click, _
            PictureBox34.Click, _
            PictureBox35.Click, _
            PictureBox36.Click, _
            PictureBox37.Click, _
            PictureBox38.Click, _
            PictureBox39.Click, _
            PictureBox40.Click, _
            PictureBox41.Click, _
            PictureBox42.Click, _
            PictureBox43.Click, _
            PictureBox44.Click, _
            PictureBox45.Click, _
            PictureBox46.Click, _
            PictureBox47.Click, _
            PictureBox48.Click

        ' The knob selected before goes back to "off" unless it holds a stop, coupler or tremulant.
        If selectedKnob IsNot Nothing AndAlso Not knob(selectedKnobIndex).used Then set_image_Off(selectedKnob)
        ' sender is typed Object, so the Tag reads below are late-bound.
        selectedKnob = sender
        ' Val turns a tag such as "37" into 37, the index every list handler then writes to.
        selectedKnobIndex = CInt(Val(sender.tag))
        labelInf.Text = Val(sender.Tag)
        ' The newly selected box shows "on" even if it holds nothing yet.
        set_image_On(sender)
    End Sub

    Private Sub PictureBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
     Handles PictureBox8.Paint, _
            PictureBox7.Paint, _
            PictureBox6.Paint, _
            PictureBox5.Paint, _
            PictureBox4.Paint, _
            PictureBox3.Paint, _
            PictureBox2.Paint, _
            PictureBox1.Paint, _
            PictureBox25.Paint, _
            PictureBox26.Paint, _
            PictureBox27.Paint, _
            PictureBox28.Paint, _
            PictureBox29.Paint, _
            PictureBox30.Paint, _
            PictureBox31.Paint, _
            PictureBox32.Paint, _
            PictureBox17.Paint, _
            PictureBox18.Paint, _
            PictureBox19.Paint, _
            PictureBox20.Paint, _
            PictureBox21.Paint, _
            PictureBox22.Paint, _
            PictureBox23.Paint, _
            PictureBox24.Paint, _
            PictureBox9.Paint, _
            PictureBox10.Paint, _
            PictureBox11.Paint, _
            PictureBox12.Paint, _
            PictureBox13.Paint, _
            PictureBox14.Paint, _
            PictureBox15.Paint, _
            PictureBox16.Paint, _
            PictureBox81.Paint, _
            PictureBox82.Paint, _
            PictureBox83.Paint, _
            PictureBox84.Paint, _
            PictureBox85.Paint, _
            PictureBox86.Paint, _
            PictureBox87.Paint, _
            PictureBox88.Paint, _
            PictureBox89.Paint, _
            PictureBox90.Paint, _
            PictureBox91.Paint, _
            PictureBox92.Paint, _
            PictureBox93.Paint, _
            PictureBox94.Paint, _
            PictureBox95.Paint, _
            PictureBox96.Paint, _
            PictureBox65.Paint, _
            PictureBox66.Paint, _
            PictureBox67.Paint, _
            PictureBox68.Paint, _
            PictureBox69.Paint, _
            PictureBox70.Paint, _
            PictureBox71.Paint, _
            PictureBox72.Paint, _
            PictureBox73.Paint, _
            PictureBox74.Paint, _
            PictureBox75.Paint, _
            PictureBox76.Paint, _
            PictureBox77.Paint, _
            PictureBox78.Paint, _
            PictureBox79.Paint, _
            PictureBox80.Paint, _
            PictureBox49.Paint, _
            PictureBox50.Paint, _
            PictureBox51.Paint, _
            PictureBox52.Paint, _
            PictureBox53.Paint, _
            PictureBox54.Paint, _
            PictureBox55.Paint, _
            PictureBox56.Paint, _
            PictureBox57.Paint, _
            PictureBox58.Paint, _
            PictureBox59.Paint, _
            PictureBox60.Paint, _
            PictureBox61.Paint, _
            PictureBox62.Paint, _
            PictureBox63.Paint, _
            PictureBox64.Paint, _
            PictureBox33.Paint, _
            PictureBox34.Paint, _
            PictureBox35.Paint, _
            PictureBox36.Paint, _
            PictureBox37.Paint, _
            PictureBox38.Paint, _
            PictureBox39.Paint, _
            PictureBox40.Paint, _
            PictureBox41.Paint, _
            PictureBox42.Paint, _
            PictureBox43.Paint, _
            PictureBox44.Paint, _
            PictureBox45.Paint, _
            PictureBox46.Paint, _
            PictureBox47.Paint, _
            PictureBox48.Paint

        ' Draws an assigned knob's name on top of its background image; unused knobs show only the
        ' image.
        Dim b As PictureBox = sender
        Dim index As Integer = CInt(Val(b.Tag))
        ' Every repaint overwrites labelInf, so after a full tab repaint it shows the last box
        ' painted, not the selected one.
        labelInf.Text = b.Tag
        If knob(index).used Then
            ' The name is drawn at (5, 8) in knobFont. Text wider than the 90-pixel box is cut off
            ' at its edge.
            e.Graphics.DrawString(knob(index).name, knobFont, Brushes.Black, New PointF(5, 8))
        End If
    End Sub

    Private Sub set_image_On(ByVal PBox As PictureBox)
        PBox.BackgroundImage = PboxImageOn
    End Sub

    Private Sub set_image_Off(ByVal PBox As PictureBox)

        ' If setting the image fails, a message box appears instead of an exception.
        Try
            PBox.BackgroundImage = PboxImageOff
        Catch
            MsgBox("selectedKnob a knob first")
        End Try

    End Sub

    Private Sub TabPage1_Refresh()
        TabPage1.Refresh()
    End Sub

    ''' <summary>
    ''' A cancelled dialog keeps the current font, but the tab is repainted either way.
    ''' </summary>
    Private Sub ButtonFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFont.Click
        Dim dlgFont As New FontDialog
        If dlgFont.ShowDialog() = DialogResult.OK Then
            knobFont = dlgFont.Font
        End If
        ' Refreshing the tab repaints its child boxes too, so every name is redrawn in the new
        ' font.
        TabPage1_Refresh()
    End Sub

    Private Sub manualStopsList_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManualStopsList.SelectedIndexChanged
        manualStopsList_Action()
    End Sub

    ''' <summary>
    ''' Turns the selected knob into a manual rank named after the chosen list entry, then repaints
    ''' it.
    ''' </summary>
    Private Sub manualStopsList_Action()

        Dim stopName = ManualStopsList.SelectedItem
        Dim selKnob As PictureBox

        selKnob = selectedKnob
        If selKnob Is Nothing Then Exit Sub

        ' nbStopsUsed > 11 means 12 ranks are already placed. A choice equal to "* ERASE *" skips
        ' the limit. Because the assignment sits in the Else branch, a knob over the limit is
        ' never assigned, whether or not the message is shown.
        If Not register.registered And nbStopsUsed > 11 And (stopName <> "* ERASE *") Then
            If neverWarned Then
                MsgBox("The limit of unregistered version is 12 stops")
                neverWarned = False
                Exit Sub
            End If
        Else
            With knob(selectedKnobIndex)

                .used = True
                .name = stopName
                .isRank = True
                .isPedalRank = False
                .isCoupler = False
                .isTremulant = False

                ' Upper-casing comes first so that the folder name below is derived from the final
                ' name.
                If CheckBoxNameInCaps.Checked Then
                    .name = .name.ToUpper
                End If
                .folder = getFileName(.name)
                .subFolder = "Manuals"
                .manual = getManualNumber(selectedKnobIndex)
                .enclosureCode = getEnclosureCode(.manual)
                LabelManual.Text = .manual.ToString
                ' With a manual number of 2 and knob index 37, the code is 2000 + 200 + 37 = 2237.
                .stopcode = 2000 + (100 * .manual) + selectedKnobIndex
                ' Stores the box's position on the tab for this knob.
                .loc1 = selKnob.Location
                ' end of base rank setting

                Select Case selectedKnobIndex
                    ' Indices 0 to 16 take the pedal pipe count; every higher index takes the
                    ' manual count.
                    Case Is < 17
                        .numberOfPipes = pedalsNbrOfPipes
                    Case Else
                        .numberOfPipes = manualsNbrOfPipes
                End Select

                ' Both counters rise on every assignment that gets past the limit check.
                nbKnobsUsed = nbKnobsUsed + 1
                LabelKnobsUsed.Text = nbKnobsUsed.ToString

                nbStopsUsed = nbStopsUsed + 1
                LabelStopsUsed.Text = nbStopsUsed.ToString

                ' Refresh raises Paint at once, so the new name appears on the box.
                selKnob.Refresh()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same as the manual handler, except the knob is flagged as a pedal rank under "Pedals". The
    ''' limit message shows on every blocked attempt, not just once.
    ''' </summary>
    Private Sub PedalStopsList_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PedalStopsList.SelectedIndexChanged

        Dim stopName = PedalStopsList.SelectedItem
        Dim selKnob As PictureBox

        selKnob = selectedKnob
        If selKnob Is Nothing Then Exit Sub

        If Not register.registered And nbStopsUsed > 11 And (stopName <> "* ERASE *") Then
            MsgBox("Limit of unregistered version is 12 stops")
            Exit Sub
        End If
        With knob(selectedKnobIndex)
            .used = True
            .name = stopName
            .isRank = True
            ' isPedalRank is the flag that sets these knobs apart from manual ranks.
            .isPedalRank = True
            .isCoupler = False
            .isTremulant = False

            If CheckBoxNameInCaps.Checked Then
                .name = .name.ToUpper
            End If
            .folder = getFileName(.name)
            .subFolder = "Pedals"

            .manual = getManualNumber(selectedKnobIndex)

            .enclosureCode = getEnclosureCode(.manual)
            LabelManual.Text = .manual.ToString
            .stopcode = 2000 + (100 * .manual) + selectedKnobIndex
            .loc1 = selKnob.Location
            ' end of base rank setting

            Select Case selectedKnobIndex
                Case Is < 17
                    .numberOfPipes = pedalsNbrOfPipes
                ' A pedal stop on an index of 17 or above is still assigned, with the manual pipe
                ' count; the message only points this out.
                Case Else
                    .numberOfPipes = manualsNbrOfPipes
                    MsgBox("Please, notice this rank should be for pedals only")
            End Select

            nbKnobsUsed = nbKnobsUsed + 1
            LabelKnobsUsed.Text = nbKnobsUsed.ToString

            nbStopsUsed = nbStopsUsed + 1
            LabelStopsUsed.Text = nbStopsUsed.ToString

            selKnob.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Assigns a coupler, or the tremulant, to the selected knob. No stop limit applies, and only
    ''' nbKnobsUsed is increased.
    ''' </summary>
    Private Sub CouplersList_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CouplersList.SelectedIndexChanged

        Dim couplerName = CouplersList.SelectedItem
        Dim selKnob As PictureBox

        selKnob = selectedKnob
        If selKnob Is Nothing Then Exit Sub

        With knob(selectedKnobIndex)
            .used = True
            .name = couplerName
            .isRank = False
            .isPedalRank = False
            ' The compare runs before any upper-casing, so the caps option cannot change which
            ' flag is set.
            If couplerName <> "* Tremulant *" Then
                .isCoupler = True
                .isTremulant = False
            Else
                .isCoupler = False
                .isTremulant = True
            End If

            .loc1 = selKnob.Location

            If CheckBoxNameInCaps.Checked Then
                .name = .name.ToUpper
            End If
            ' The code is looked up from the name after the caps option has been applied.
            .couplerCode = getCouplerCode(.name)

            .manual = getManualNumber(selectedKnobIndex)
            LabelManual.Text = .manual.ToString
            nbKnobsUsed = nbKnobsUsed + 1
            LabelKnobsUsed.Text = nbKnobsUsed.ToString
            selKnob.Refresh()
        End With

    End Sub

    Private Sub ButtonInfos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInfos.Click
        Display_Infos()
    End Sub

    ''' <summary>
    ''' Lists every used knob in RTBox with its kind, codes, manual and both stored locations.
    ''' </summary>
    Private Sub Display_Infos()
        Dim infoString As String = ""
        Dim i As Integer

        ' Runs first so that each rank's isTremulated flag is current before it is printed.
        search_Tremulated_Stops()

        RTBox.Text = ""
        For i = 0 To 96
            With knob(i)
                If .used Then
                    ' Each entry starts on a new line with its index, for example "37 = RANK
                    ' MONTRE 8   Manuals/…", followed by its detail lines.
                    infoString = infoString & vbCrLf & i.ToString & " = "
                    If .isRank Then
                        infoString = infoString & "RANK " & .name.ToUpper & "   " & .subFolder & "/" & .folder

                        infoString = infoString & vbCrLf & "StopCode = " & .stopcode
                        ' IIf evaluates both string arguments, which are plain constants here.
                        infoString = infoString & vbCrLf & IIf(.isTremulated, "with tremulant", "no tremulant")
                    End If
                    If .isCoupler Then
                        infoString = infoString & "COUPLER " & .name.ToUpper & "   Coupler code : " & .couplerCode
                    End If
                    If .isTremulant Then
                        infoString = infoString & "TREMULANT    Tremulant code : " & .tremulantCode
                    End If

                    infoString = infoString & vbCrLf & "Manual = " & .manual

                    infoString = infoString & vbCrLf & "Location X1, Y1 = " & .loc1.X & ", " & .loc1.Y
                    ' Nothing in this file sets loc2, so it prints whatever value the record
                    ' holds.
                    infoString = infoString & vbCrLf & "Location X2, Y2 = " & .loc2.X & ", " & .loc2.Y
                    infoString = infoString & vbCrLf
                End If
            End With
        Next
        ' The text is built in full and assigned once, so the box updates a single time.
        RTBox.Text = infoString
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the radio button being unchecked and for the one being
    ''' checked, so one style switch calls changeKnobStyle twice.
    ''' </summary>
    Private Sub KnobStyle_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioYellow.CheckedChanged, RadioWood.CheckedChanged, RadioBlue.CheckedChanged
        changeKnobStyle()
    End Sub

End Class
