' Holds the setup-tab handlers of the main form and the routines that build and save the CODF
' text. Most value-changed and click handlers copy a control's value into class-level fields such
' as nbrOfManuals, reverbTime or division(i).volume, and the generation routines read those fields
' later. Changing the number of manuals runs validate_swellBox and then gestion_des_boxes, which
' lays out the knob picture boxes on TabPage1 and gives each one a Tag holding its number;
' changeKnobStyle later uses that Tag to index knob. ButtonCreateCODF_Click appends the whole
' document to RtbCODF section by section, and ButtonSaveCodf_Click then writes that text to a file
' under customOrgansPath.
Imports System.IO

Partial Public Class Main

    ''' <summary>
    ''' Declared WithEvents so that NumericNbrOfManuals_ValueChanged can attach to it with a Handles
    ''' clause; its value drives nbrOfManuals and so the whole knob layout.
    ''' </summary>
    Friend WithEvents NumericNbrOfManuals As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Takes the on/off bitmap file names and images from whichever colour radio button is checked,
    ''' then repaints every knob picture box on TabPage1. If none of the three is checked, the
    ''' previous names and images are kept. The file name and the resource image are set together,
    ''' so both must change when a style is added.
    ''' </summary>
    Sub changeKnobStyle()
        If RadioYellow.Checked Then
            buttonOn = "yellow90x30_on.bmp"
            buttonOff = "yellow90x30_off.bmp"
            PboxImageOn = My.Resources.yellow90x30_on
            PboxImageOff = My.Resources.yellow90x30_off
        End If

        If RadioBlue.Checked Then
            buttonOn = "blue90x30_on.bmp"
            buttonOff = "blue90x30_off.bmp"
            PboxImageOn = My.Resources.blue90x30_on
            PboxImageOff = My.Resources.blue90x30_off
        End If

        If RadioWood.Checked Then
            buttonOn = "button90xx30LightWood.bmp"
            buttonOff = "button90xx30Wood.bmp"
            PboxImageOn = My.Resources.button90xx30lightWood
            PboxImageOff = My.Resources.button90xx30wood
        End If

        Dim k As Integer = 0
        ' Each PictureBox's Tag must already hold its knob number, which gestion_des_boxes sets
        ' from the control name, and that number must lie within the bounds of knob.
        For Each ctrl As Control In TabPage1.Controls
            If TypeOf ctrl Is PictureBox Then
                k = ctrl.Tag

                ' Knobs marked used get the on image and all others the off image, so calling this
                ' again after knob states change refreshes the look.
                If knob(k).used Then
                    ctrl.BackgroundImage = PboxImageOn
                Else
                    ctrl.BackgroundImage = PboxImageOff
                End If

            End If
        Next
    End Sub


    ''' <summary>
    ''' nbrOfManuals is set first because validate_swellBox and gestion_des_boxes both read it. The
    ''' swell boxes are cleared before the layout is redone.
    ''' </summary>
    Private Sub NumericNbrOfManuals_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericNbrOfManuals.ValueChanged
        nbrOfManuals = NumericNbrOfManuals.Value
        validate_swellBox()
        gestion_des_boxes()
    End Sub

    Private Sub NumNbrKeyManuals_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumNbrKeyManuals.ValueChanged
        manualsNbrOfPipes = NumNbrKeyManuals.Value
    End Sub

    Private Sub NumNbrKeyPedals_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumNbrKeyPedals.ValueChanged
        pedalsNbrOfPipes = NumNbrKeyPedals.Value
    End Sub


    ''' <summary>
    ''' Unchecks and disables the swell boxes for manuals above nbrOfManuals. With 3 manuals, boxes
    ''' V and IV are unchecked and disabled, while III and II keep their state and are enabled.
    ''' Unchecking comes first, so a disabled box is never left checked.
    ''' </summary>
    Private Sub validate_swellBox()
        If nbrOfManuals < 5 Then CheckBoxSwell_V.Checked = False
        If nbrOfManuals < 4 Then CheckBoxSwell_IV.Checked = False
        If nbrOfManuals < 3 Then CheckBoxSwell_III.Checked = False
        If nbrOfManuals < 2 Then CheckBoxSwell_II.Checked = False

        ' V tests = 5 while the others test >=, so any count other than 5 disables V.
        CheckBoxSwell_V.Enabled = (nbrOfManuals = 5)
        CheckBoxSwell_IV.Enabled = (nbrOfManuals >= 4)
        CheckBoxSwell_III.Enabled = (nbrOfManuals >= 3)
        CheckBoxSwell_II.Enabled = (nbrOfManuals >= 2)

    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, jambFont is unchanged, but both labels are still refreshed from
    ''' it, so they always show the font currently held.
    ''' </summary>
    Private Sub ButtonJambFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJambFont.Click
        Dim dlgFont As New FontDialog

        If dlgFont.ShowDialog = Windows.Forms.DialogResult.OK Then
            jambFont = dlgFont.Font

        End If

        LabelJambFontName.Text = jambFont.Name
        LabelJambFontName.Font = jambFont
        LabelJambFontSize.Text = jambFont.Size.ToString
    End Sub

    ''' <summary>
    ''' Checked gives reverbMode 2 and copies the current NumericReverb value. Unchecked gives
    ''' reverbMode 1, forces reverbTime to 0 and disables the spinner, so the three always change
    ''' together.
    ''' </summary>
    Private Sub CheckBoxReverb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxReverb.CheckedChanged
        If CheckBoxReverb.Checked Then
            reverbMode = 2
            NumericReverb.Enabled = True
            reverbTime = NumericReverb.Value
        Else
            reverbMode = 1
            NumericReverb.Enabled = False
            reverbTime = 0
        End If
    End Sub

    Private Sub NumericReverb_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericReverb.ValueChanged
        ' The guard keeps reverbTime at 0 while reverb is unchecked, even if the spinner's value
        ' is changed by code.
        If CheckBoxReverb.Checked Then
            reverbTime = NumericReverb.Value
        End If
    End Sub


    Private Sub NumericMaxFlow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericMaxFlow.ValueChanged
        maxFlow = NumericMaxFlow.Value
    End Sub


    Private Sub numTremulantFrequency_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTremulantFrequency.ValueChanged
        tremulantFrequency = numTremulantFrequency.Value
    End Sub

    Private Sub VolumePed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numericVolumePed.ValueChanged
        ' Index 0 is the pedal volume and 1 to 5 the manuals. This matches the make_Division loop
        ' from 0 to nbrOfManuals in ButtonCreateCODF_Click.
        division(0).volume = numericVolumePed.Value

    End Sub

    Private Sub VolumeM1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericVolumeM1.ValueChanged
        division(1).volume = NumericVolumeM1.Value

    End Sub

    Private Sub VolumeM2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericVolumeM2.ValueChanged
        division(2).volume = NumericVolumeM2.Value

    End Sub

    Private Sub VolumeM3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericVolumeM3.ValueChanged
        division(3).volume = NumericVolumeM3.Value

    End Sub
    Private Sub VolumeM4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericVolumeM4.ValueChanged
        division(4).volume = NumericVolumeM4.Value

    End Sub
    Private Sub VolumeM5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericVolumeM5.ValueChanged
        division(5).volume = NumericVolumeM5.Value

    End Sub

    Private Sub Button_Save_CODF_Path(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveCodfPath.Click
        ' The text is stored before saveCodfPath is called so the new value is the one written;
        ' ButtonSaveCodf_Click builds its output path from customOrgansPath.
        customOrgansPath = TextBoxCodfPath.Text
        saveCodfPath("customOrgansPath.txt")
    End Sub


    ' >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>  Production du fichier CODF <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<

    Private Sub NumericUniqueOrganID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUniqueOrganID.ValueChanged
        ' Setting TextBoxFilename raises TextBoxFilename_TextChanged, which also updates
        ' OrganDefinitionFilename, so a file name typed by hand is replaced on the next ID change.
        ' For ID 2010 the name becomes "Basilica (2010)".
        UniqueOrganID = NumericUniqueOrganID.Value
        TextBoxFilename.Text = "Basilica (" + UniqueOrganID.ToString + ")"
    End Sub

    Private Sub TextBoxOrganName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOrganName.TextChanged
        organName = TextBoxOrganName.Text
    End Sub

    Private Sub TextBoxShortName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxShortName.TextChanged
        ShortName = TextBoxShortName.Text
    End Sub

    Private Sub TextBoxFilename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFilename.TextChanged
        OrganDefinitionFilename = TextBoxFilename.Text
    End Sub

    ''' <summary>
    ''' Writes the login in upper case and the numeric value of the code, one per line, replacing
    ''' any existing licenseFile. Val reads only the leading number, so "123abc" is stored as 123
    ''' and text with no leading number as 0. The restart message is shown whether or not the write
    ''' succeeded.
    ''' </summary>
    Private Sub ButtonRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRegister.Click
        Try
            Dim writeFile As New StreamWriter(licenseFile)
            writeFile.WriteLine(TextBoxLogin.Text.ToUpper)
            writeFile.WriteLine(Val(TextBoxCode.Text))
            writeFile.Close()
        Catch
            MsgBox("Basilica cannot create the license file in its directory")
        End Try

        MsgBox("For your validation to be effective, please leave the program and restart it.")

    End Sub

    Private Sub ButtonCreateCODF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCreateCODF.Click
        Dim i As Integer

        ' Refresh paints the label at once because the build below runs on the UI thread, and
        ' nothing else is painted until it returns.
        LabelCodfInfo.Text = "Please Wait"
        LabelCodfInfo.Refresh()

        compute_location_in_jambs()
        search_Tremulated_Stops()
        make_Header()
        make_General()
        make_required()
        make_CustomDisplayPage()


        ' Each section is wrapped here in an ObjectList open and close tag naming its object type.
        ' The sections appear in the output in the order of these calls.
        RtbCODF.Text &= "<ObjectList ObjectType = " & Chr(34) & "division" & Chr(34) & ">" & vbCrLf
        ' The loop runs from 0 to nbrOfManuals inclusive, so 3 manuals give divisions 0, 1, 2 and
        ' 3.
        For i = 0 To nbrOfManuals
            make_Division(i)
        Next
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        make_Manual()
        ' Both the custom display objects and the expression pedal are written inside this single
        ' customdisplaycontrolstyle list.
        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "customdisplaycontrolstyle" & Chr(34) & ">" & vbCrLf
        make_CustomDisplayObjects()
        make_customExpPedal()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "coupler" & Chr(34) & ">" & vbCrLf
        prepare_couplers()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "tremulant" & Chr(34) & ">" & vbCrLf
        prepare_tremulants()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "enclosure" & Chr(34) & ">" & vbCrLf
        prepare_enclosures()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "rank" & Chr(34) & ">" & vbCrLf
        prepare_ranks()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "stoprank" & Chr(34) & ">" & vbCrLf
        prepare_stopRanks()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "stop" & Chr(34) & ">" & vbCrLf
        prepare_stops()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        ' This list holds the output of both prepare_labels and make_bandeH.
        RtbCODF.Text &= "<ObjectList ObjectType=" & Chr(34) & "customdisplaylabel" & Chr(34) & ">" & vbCrLf
        prepare_labels()
        make_bandeH()
        RtbCODF.Text &= "</ObjectList>" & vbCrLf

        ' Closes the Hauptwerk element, and nothing is appended after it, so this must stay the
        ' last write.
        RtbCODF.Text &= "</Hauptwerk>" & vbCrLf


        LabelCodfInfo.Text = "CODF Completed"
        LabelCodfInfo.Refresh()

    End Sub

    Private Sub ButtonSaveCodf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveCodf.Click
        Dim CODFfilename As String

        ' The path is built with a "/" separator and a fixed extension, and
        ' OrganDefinitionFilename is used as typed, without passing through getFileName. For
        ' example, "D:\Organs" and "Basilica (2010)" give "D:\Organs/Basilica
        ' (2010).CustomOrgan_Hauptwerk_xml".
        CODFfilename = customOrgansPath & "/"
        CODFfilename &= OrganDefinitionFilename
        CODFfilename &= ".CustomOrgan_Hauptwerk_xml"

        Try
            ' PlainText saves the box's text without RTF markup, so the file holds the generated
            ' text exactly. Any exception only changes the status label.
            RtbCODF.SaveFile(CODFfilename, RichTextBoxStreamType.PlainText)
            LabelCodfInfo.Text = "CODF Saved"
        Catch
            LabelCodfInfo.Text = "Saving CODF failed"
        End Try
    End Sub

    ''' <summary>
    ''' Repositions the manual labels, the three lists and the knob picture boxes for the current
    ''' nbrOfManuals. limite is the Y of the lowest knob row (knobs 1 to 8), and every other row is
    ''' placed by subtracting fixed steps from it.
    ''' </summary>
    Sub gestion_des_boxes()
        Dim j As Integer = 0
        Dim pts As Point
        Dim size As Size
        Dim pb As PictureBox

        ' The value 424 stays only when nbrOfManuals is outside 1 to 5.
        Dim limite As Integer = 424

        Select Case nbrOfManuals
            Case 5 : limite = 420
            Case 4 : limite = 344
            Case 3 : limite = 336

            Case 2 : limite = 294

            Case 1 : limite = 286
        End Select

        Select Case nbrOfManuals
            Case 5
                LabelManual5.Visible = True
                LabelManual5.Location = New Point(10, 10)
                LabelManual4.Visible = True
                LabelManual4.Location = New Point(10, 86)
                LabelManual3.Visible = True
                LabelManual3.Location = New Point(10, 160)
                LabelManual2.Visible = True
                LabelManual2.Location = New Point(10, 238)
                LabelManual1.Location = New Point(10, 314)
                LabelPedals.Location = New Point(10, 390)

            Case 4
                LabelManual5.Visible = False
                LabelManual4.Visible = True
                LabelManual4.Location = New Point(10, 10)
                LabelManual3.Visible = True
                LabelManual3.Location = New Point(10, 86)
                LabelManual2.Visible = True
                LabelManual2.Location = New Point(10, 160)
                LabelManual1.Location = New Point(10, 238)
                LabelPedals.Location = New Point(10, 314)

            Case 3
                LabelManual5.Visible = False
                LabelManual4.Visible = False
                LabelManual3.Visible = True
                LabelManual3.Location = New Point(10, 10)
                LabelManual2.Visible = True
                LabelManual2.Location = New Point(10, 86)
                LabelManual1.Location = New Point(10, 196)
                LabelPedals.Location = New Point(10, 306)

            Case 2
                LabelManual5.Visible = False
                LabelManual4.Visible = False
                LabelManual3.Visible = False
                LabelManual2.Visible = True
                LabelManual2.Location = New Point(10, 10)
                LabelManual1.Visible = True
                LabelManual1.Location = New Point(10, 120)
                LabelPedals.Location = New Point(10, 264)

            Case 1
                LabelManual5.Visible = False
                LabelManual4.Visible = False
                LabelManual3.Visible = False
                LabelManual2.Visible = False
                LabelManual1.Location = New Point(10, 10)
                LabelPedals.Location = New Point(10, 256)

        End Select

        ' Labels sit 50 pixels and lists 70 pixels below limite, and the list height is 560 -
        ' limite, so the lists always end at Y 630. With 3 manuals, limite is 336, the labels go
        ' to 386, the lists to 406, and the height is 224.
        pts = LabelListStop.Location
        pts.Y = limite + 50
        LabelListStop.Location = pts

        pts = LabelListPedal.Location
        pts.Y = limite + 50
        LabelListPedal.Location = pts

        pts = LabelListCoupler.Location
        pts.Y = limite + 50
        LabelListCoupler.Location = pts


        pts = ManualStopsList.Location
        pts.Y = limite + 70
        ManualStopsList.Location = pts

        pts = PedalStopsList.Location
        pts.Y = limite + 70
        PedalStopsList.Location = pts

        pts = CouplersList.Location
        pts.Y = limite + 70
        CouplersList.Location = pts

        ' mise a l'echelle

        size = ManualStopsList.Size
        size.Height = 560 - limite
        ManualStopsList.Size = size

        size = PedalStopsList.Size
        size.Height = 560 - limite
        PedalStopsList.Size = size


        size = CouplersList.Size
        size.Height = 560 - limite
        CouplersList.Size = size


        For Each ctrlr As Control In TabPage1.Controls
            If TypeOf ctrlr Is PictureBox Then
                pb = ctrlr
                ' The Tag is the name after its first 10 characters, the length of "picturebox",
                ' so "picturebox17" gets Tag "17". A PictureBox name shorter than 10 characters
                ' makes Substring throw.
                pb.Tag = pb.Name.Substring(10, Len(pb.Name) - 10)
                j = Val(pb.Tag)
                pts = pb.Location
                ' Knobs come in rows of eight by number. Rows up to 32 sit at fixed offsets from
                ' limite, while higher rows subtract steps of 34 or 42 in an order that depends on
                ' nbrOfManuals. With 3 manuals (limite 336), knob 17 goes to 336 - 76 = 260 and
                ' knob 41 to 336 - 186 = 150. Numbers outside 1 to 96 are left where they are.
                Select Case j
                    Case 1 To 8 'manuel 5
                        pts.Y = limite
                        pb.Location = pts
                    Case 9 To 16
                        pts.Y = limite - 34
                        pb.Location = pts
                    Case 17 To 24
                        pts.Y = limite - 34 - 42
                        pb.Location = pts

                    Case 25 To 32
                        pts.Y = limite - 34 - 42 - 34
                        pb.Location = pts


                    Case 33 To 40
                        If nbrOfManuals <= 3 Then
                            pts.Y = limite - 34 - 42 - 34 - 34
                            pb.Location = pts
                        End If

                        If nbrOfManuals >= 4 Then
                            pts.Y = limite - 34 - 42 - 34 - 42
                            pb.Location = pts
                        End If

                    Case 41 To 48
                        If nbrOfManuals <= 2 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34
                            pb.Location = pts
                        End If

                        If nbrOfManuals = 3 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 42
                            pb.Location = pts

                        End If

                        If nbrOfManuals >= 4 Then
                            pts.Y = limite - 34 - 42 - 34 - 42 - 34
                            pb.Location = pts
                        End If

                    Case 49 To 56
                        If nbrOfManuals = 1 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 34
                            pb.Location = pts
                        End If

                        If nbrOfManuals = 2 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 42
                            pb.Location = pts
                        End If

                        If nbrOfManuals = 3 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 42 - 34
                            pb.Location = pts
                        End If

                        If nbrOfManuals >= 4 Then
                            pts.Y = limite - 34 - 42 - 34 - 42 - 34 - 42
                            pb.Location = pts
                        End If

                    Case 57 To 64
                        If nbrOfManuals = 1 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 34 - 34
                            pb.Location = pts
                        End If

                        ' This runs for every box from 57 to 64 whatever nbrOfManuals is, so each
                        ' relayout sets those knobs' manual to 1.
                        knob(j).manual = 1
                        If nbrOfManuals = 2 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 42 - 34
                            pb.Location = pts
                        End If

                        If nbrOfManuals = 3 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 42 - 34 - 34
                            pb.Location = pts
                        End If

                        If nbrOfManuals >= 4 Then
                            pts.Y = limite - 34 - 42 - 34 - 42 - 34 - 42 - 34
                            pb.Location = pts
                        End If

                    Case 65 To 72
                        If nbrOfManuals = 1 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 34 - 34 - 34
                            pb.Location = pts
                        End If
                        If nbrOfManuals = 2 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 42 - 34 - 34
                            pb.Location = pts
                        End If
                        If nbrOfManuals = 3 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 42 - 34 - 34 - 42
                            pb.Location = pts
                        End If
                        If nbrOfManuals >= 4 Then
                            pts.Y = limite - 34 - 42 - 34 - 42 - 34 - 42 - 34 - 42
                            pb.Location = pts
                        End If

                    Case 73 To 80
                        If nbrOfManuals = 1 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 34 - 34 - 34 - 34
                            pb.Location = pts
                        End If
                        If nbrOfManuals = 2 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 34 - 42 - 34 - 34 - 34
                            pb.Location = pts
                        End If
                        If nbrOfManuals = 3 Then
                            pts.Y = limite - 34 - 42 - 34 - 34 - 42 - 34 - 34 - 42 - 34
                            pb.Location = pts
                        End If
                        ' For 4 and 5 manuals the steps come in a different order but both total
                        ' 338, so this row lands at the same Y for either count.
                        If nbrOfManuals = 4 Then
                            pts.Y = limite - 34 - 42 - 34 - 42 - 34 - 42 - 34 - 34 - 42
                            pb.Location = pts
                        End If
                        If nbrOfManuals = 5 Then
                            pts.Y = limite - 34 - 42 - 34 - 42 - 34 - 42 - 34 - 42 - 34
                            pb.Location = pts
                        End If

                    ' Rows 81 to 96 use the same offsets for any manual count: 380 and 414 above
                    ' limite. With 5 manuals (limite 420), they land at 40 and 6.
                    Case 81 To 88  'pedales tirettes
                        pts.Y = limite - 34 - 42 - 34 - 42 - 34 - 42 - 34 - 42 - 34 - 42
                        pb.Location = pts

                    Case 89 To 96 'pedales pistons
                        pts.Y = limite - 34 - 42 - 34 - 42 - 34 - 42 - 34 - 42 - 34 - 42 - 34
                        pb.Location = pts
                End Select
            End If

        Next


    End Sub


    Private Sub ButtonClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearPBox.Click
        clear_pBoxes()
    End Sub

    ''' <summary>
    ''' Fills RTBox with the text "picturebox1.paint," through "picturebox96.paint,". Because i Mod
    ''' 6 is 0 at i = 0, 6, 12 and so on, " _" and a new line follow boxes 1, 7, 13 and so on.
    ''' </summary>
    Private Sub Create_handle(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCreateHandles.Click
        Dim i As Integer

        RTBox.Text = ""
        For i = 0 To 95
            RTBox.Text &= "picturebox" & i + 1 & ".paint,"
            If (i Mod 6) = 0 Then RTBox.Text &= " _" & vbCrLf
        Next
    End Sub

    ''' <summary>
    ''' Turns each line of RTBox into a VB statement that appends that line, in quotes, plus VBCRLF
    ''' to txt; for example, &lt;a/&gt; becomes txt += "&lt;a/&gt;" &amp; VBCRLF. An empty box gives
    ''' no lines, so the loop does not run.
    ''' </summary>
    Private Sub XML_to_VB_convert(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonConvertXmlToVB.Click
        Dim i As Integer
        Dim x() As String

        x = RTBox.Lines
        For i = LBound(x) To UBound(x)
            x(i) = "txt += " & Chr(34) & x(i) & Chr(34) & " & VBCRLF"
            ' x already holds every line changed so far, so writing it back on each pass gives the
            ' same final text as a single write after the loop.
            RTBox.Lines = x
        Next

    End Sub

    Function getFileName(ByVal name As String) As String
        ' Only spaces, "/" and "-" are handled, and every other character passes unchanged. "Main
        ' Organ - A/B" becomes "Main_Organ__AB".
        name = Replace(name, " ", "_")
        name = Replace(name, "/", "")
        name = Replace(name, "-", "")
        getFileName = name
    End Function
End Class
