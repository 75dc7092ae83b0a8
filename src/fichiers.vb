''' <summary>
''' Stores a folder path for custom organ files in a one-line text file next to the program, and
''' reloads a saved organ definition file into the main form. readCustomOrganPath fills the shared
''' customOrgansPath. saveCodfPath writes it back, and reload_CODF uses it as the default folder and
''' file location, so the path should be read before a reload. reload_CODF checks a header comment,
''' restores the manual count and six division volumes, then walks comment lines carrying knob IDs
''' and names. getPictureBox finds the control matching each ID, which is passed to the form's
''' assignment methods.
''' </summary>
Module fichiers




    ''' <summary>
    ''' Shared by all three file routines; stays unset if the path file cannot be read.
    ''' </summary>
    Public customOrgansPath As String

    Function App_Path() As String
        ' Callers append a file name straight onto this result without adding a separator.
        App_Path = AppDomain.CurrentDomain.BaseDirectory
    End Function

    Public Sub readCustomOrganPath(ByVal fichier As String)
        Dim sortie_fichier As System.IO.StreamReader

        Try
            ' Only the first line is used, and any failure such as a missing file is silently
            ' ignored.
            sortie_fichier = New System.IO.StreamReader(App_Path() + fichier)
            customOrgansPath = sortie_fichier.ReadLine
            sortie_fichier.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub saveCodfPath(ByVal fichier As String)
        Dim sortie_fichier As System.IO.StreamWriter

        Try
            ' Creating the writer overwrites the file, so it only ever holds the current path.
            sortie_fichier = New System.IO.StreamWriter(App_Path() + fichier)
            sortie_fichier.WriteLine(customOrgansPath)
            sortie_fichier.Close()
        Catch ex As Exception
            MsgBox("Error : I cannot write your CODF path in the file" & App_Path() & fichier)
        End Try
    End Sub

    Public Sub reload_CODF()
        Dim input_filename, linedata, knobName, CurrentKnobID, typeOfObject As String
        Dim CODF_file As System.IO.StreamReader
        Dim f As Integer
        Dim assignedControl As PictureBox

        '--- reading the CODF file ---
        linedata = "start"
        typeOfObject = ""
        ' This default is opened only if the dialog is cancelled, since OK replaces it with the
        ' chosen file.
        input_filename = customOrgansPath & "/"
        input_filename &= OrganDefinitionFilename
        input_filename &= ".CustomOrgan_Hauptwerk_xml"
        Main.OpenFileDialog1.Title = "Open a CODF made by Basilica"
        Main.OpenFileDialog1.DefaultExt = ".CustomOrgan_Hauptwerk_xml"
        Main.OpenFileDialog1.FileName = OrganDefinitionFilename
        Main.OpenFileDialog1.InitialDirectory = customOrgansPath    ' CustomOrganPath
        Main.OpenFileDialog1.Filter = "CustomOrgan|*.CustomOrgan_Hauptwerk_xml|All files (*.*)|*.*"
        Main.OpenFileDialog1.FilterIndex = 1
        If Main.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            input_filename = Main.OpenFileDialog1.FileName
        End If

        Main.RtbCODF.Text = ""
        ' The reader is opened outside the Try, so an open failure reaches the caller instead of
        ' the Finally block.
        CODF_file = New System.IO.StreamReader(input_filename)
        Try
            ' The first two lines are skipped, and the third must start with the generator's
            ' version comment.
            linedata = CODF_file.ReadLine()
            linedata = CODF_file.ReadLine()
            linedata = CODF_file.ReadLine()
            If Left(linedata, Len("<!-- Basilica version ")) <> "<!-- Basilica version " Then
                MsgBox("You can reload only CODF made with Basilica")
                CODF_file.Close()
                Exit Sub
            End If
            linedata = CODF_file.ReadLine()
            ' Val reads the number at the start of the last 13 characters and gives 0 when there
            ' is none, in which case the control keeps its current value.
            nbrOfManuals = Val(Right(linedata, 13))
            If nbrOfManuals > 0 Then
                Main.NumericNbrOfManuals.Value = nbrOfManuals
            End If
            If nbrOfManuals > 2 And register.registered = False Then
                MsgBox("Sorry but unregisterd version of Basilica can only reload organs with 1 or 2 manuals")
                CODF_file.Close()
                Exit Sub
            End If
            ' load volumes
            For f = 0 To 5
                ' Six lines are consumed whatever they contain, and a line without the volume tag
                ' leaves that division's volume unchanged.
                linedata = CODF_file.ReadLine()
                If Left(linedata, 11) = "<!-- Volume" Then
                    division(f).volume = Val(Right(linedata, 6))
                End If
            Next
            ' Division 0 feeds the pedal control and divisions 1 to 5 feed manuals 1 to 5.
            Main.numericVolumePed.Value = division(0).volume
            Main.NumericVolumeM1.Value = division(1).volume
            Main.NumericVolumeM2.Value = division(2).volume
            Main.NumericVolumeM3.Value = division(3).volume
            Main.NumericVolumeM4.Value = division(4).volume
            Main.NumericVolumeM5.Value = division(5).volume


            ' The loop ends on an exact "</Hauptwerk>" line, or at the end of the file, where ReadLine
            ' returns Nothing.
            While linedata IsNot Nothing AndAlso linedata <> "</Hauptwerk>"
                linedata = CODF_file.ReadLine()
                If Left(linedata, 8) = "<!--R#ID" Or Left(linedata, 8) = "<!--P#ID" Or Left(linedata, 8) = "<!--C#ID" Then
                    ' The character at index 4 is the object type letter: R, P or C.
                    typeOfObject = linedata.Substring(4, 1)
                    Main.RtbCODF.Text &= linedata & vbCrLf
                    Main.RtbCODF.Text &= typeOfObject & vbCrLf
                    ' The two characters at index 9 hold the knob ID, and Val then ToString drops
                    ' a leading zero, so "07" becomes "7".
                    CurrentKnobID = linedata.Substring(9, 2)
                    CurrentKnobID = Val(CurrentKnobID).ToString
                    Main.RtbCODF.Text &= CurrentKnobID & vbCrLf

                    linedata = CODF_file.ReadLine()

                    ' The name line loses its first 4 and last 3 characters, so a 20-character
                    ' line yields a 13-character name.
                    knobName = linedata.Substring(4, Len(linedata) - 7)
                    Main.RtbCODF.Text &= knobName & vbCrLf

                    If typeOfObject = "R" Then
                        assignedControl = getPictureBox(CurrentKnobID)
                        If assignedControl Is Nothing Then
                            ' A knob ID with no matching control is skipped, and the loop moves on
                            ' to the next line.
                            Continue While
                        End If
                        Main.assignReloadStop(assignedControl, knobName, typeOfObject)
                    End If

                    If typeOfObject = "P" Then
                        assignedControl = getPictureBox(CurrentKnobID)
                        If assignedControl Is Nothing Then
                            Continue While
                        End If
                        Main.assignReloadStop(assignedControl, knobName, typeOfObject)
                    End If

                    If typeOfObject = "C" Then
                        assignedControl = getPictureBox(CurrentKnobID)
                        If assignedControl Is Nothing Then
                            Continue While
                        End If
                        Main.assignCoupler(assignedControl, knobName)
                    End If
                End If

            End While
        Finally
            ' Closes the reader on every exit path, including the early Exit Sub returns.
            CODF_file.Close()
        End Try
    End Sub

    Public Function getPictureBox(ByVal knobID As String) As PictureBox
        Dim KnobNo As Integer
        KnobNo = Val(knobID)

        For Each c As Control In Main.TabPage1.Controls
            ' Only direct children of TabPage1 are searched, and the first picture box whose Tag
            ' equals the number is returned.
            If TypeOf c Is PictureBox AndAlso c.Tag = KnobNo Then
                Return c
            End If
        Next
        Return Nothing
    End Function

End Module
