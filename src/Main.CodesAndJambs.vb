' Turns coupler names and manual numbers into numeric codes, maps drawstop positions 1 to 96 onto
' manuals and jamb pixel coordinates, fills the stop panel at random, marks tremulated stops and
' loads the help text. All of it works on the shared knob array, indexed by each PictureBox's Tag,
' together with form fields such as nbrOfManuals, selectedKnob and needJamb2. The random fills
' call clear_pBoxes first so every knob starts unused, and search_Tremulated_Stops clears earlier
' tremulant marks before rebuilding them. Knob positions run in rows of eight: 1 to 48 go to jamb
' 2 and 49 to 96 to jamb 3, with the pedal on 81 to 96.
Partial Public Class Main


    ''' <summary>
    ''' Codes follow the table's own pattern: 1, then the target manual as the hundreds digit (0 for
    ''' Ped), then source×5 plus 0 for 16ft, 1 for 8ft or Uni.Off, 2 for 4ft, 3 for Bass and 4 for
    ''' Melody, with Ped as source 0. Example: "III to II 4ft" is 1000 + 2×100 + 3×5 + 2 = 1217.
    ''' Text is matched to the Couplers list's entry whatever its case, so a name put in capitals
    ''' keeps its code; anything else returns 0.
    ''' </summary>
    Function getCouplerCode(ByVal txt As String) As Integer
        Dim code As Integer
        ' Each list entry that equals the text when case is ignored replaces it, so the Select
        ' below sees the list's own spelling. Text absent from the list passes through unchanged
        ' and still matches a Case if it is spelled exactly.
        For Each entry As String In CouplersList.Items
            If String.Compare(entry, txt, True) = 0 Then txt = entry
        Next
        Select Case txt
            Case "Ped to I 16ft" : code = 1100
            Case "Ped to I 8ft" : code = 1101
            Case "Ped to I 4ft" : code = 1102
            Case "Ped to II 16ft" : code = 1200
            Case "Ped to II 8ft" : code = 1201
            Case "Ped to II 4ft" : code = 1202
            Case "Ped to III 16ft" : code = 1300
            Case "Ped to III 8ft" : code = 1301
            Case "Ped to III 4ft" : code = 1302
            Case "I to Ped 16ft" : code = 1005
            Case "I to Ped 8ft" : code = 1006
            Case "I to Ped 4ft" : code = 1007
            Case "II to Ped 16ft" : code = 1010
            Case "II to Ped 8ft" : code = 1011
            Case "II to Ped 4ft" : code = 1012
            Case "III to Ped 16ft" : code = 1015
            Case "III to Ped 8ft" : code = 1016
            Case "III to Ped 4ft" : code = 1017
            Case "IV to Ped 8ft" : code = 1021
            Case "V to Ped 8ft" : code = 1026
            Case "I to I 16ft" : code = 1105
            Case "I to I Uni.Off" : code = 1106
            Case "I to I 4ft" : code = 1107
            Case "II to I 16ft" : code = 1110
            Case "II to I 8ft" : code = 1111
            Case "II to I 4ft" : code = 1112
            Case "II to II 16ft" : code = 1210
            Case "II to II Uni.Off" : code = 1211
            Case "II to II 4ft" : code = 1212
            Case "III to I 16ft" : code = 1115
            Case "III to I 8ft" : code = 1116
            Case "III to I 4ft" : code = 1117
            Case "III to I Melody" : code = 1119
            Case "III to II 16ft" : code = 1215
            Case "III to II 8ft" : code = 1216
            Case "III to II 4ft" : code = 1217
            Case "III to III 16ft" : code = 1315
            Case "III to III Uni.Off" : code = 1316
            Case "III to III 4ft" : code = 1317
            Case "IV to I 16ft" : code = 1120
            Case "IV to I 8ft" : code = 1121
            Case "IV to I 4ft" : code = 1122
            Case "IV to I Melody" : code = 1124
            Case "IV to II 16ft" : code = 1220
            Case "IV to II 8ft" : code = 1221
            Case "IV to II 4ft" : code = 1222
            Case "IV to III 16ft" : code = 1320
            Case "IV to III 8ft" : code = 1321
            Case "IV to III 4ft" : code = 1322
            Case "IV to IV 16ft" : code = 1420
            Case "IV to IV Uni.Off" : code = 1421
            Case "IV to IV 4ft" : code = 1422
            Case "V to I 16ft" : code = 1125
            Case "V to I 8ft" : code = 1126
            Case "V to I 4ft" : code = 1127
            Case "V to I Melody" : code = 1129
            Case "V to II 16ft" : code = 1225
            Case "V to II 8ft" : code = 1226
            Case "V to II 4ft" : code = 1227
            Case "V to III 16ft" : code = 1325
            Case "V to III 8ft" : code = 1326
            Case "V to III 4ft" : code = 1327
            Case "V to IV 16ft" : code = 1425
            Case "V to IV 8ft" : code = 1426
            Case "V to IV 4ft" : code = 1427
            Case "I to Ped Bass" : code = 1008
            Case "II to Ped Bass" : code = 1013
            Case "III to Ped Bass" : code = 1018
            Case "IV to Ped Bass" : code = 1023
            Case "V to Ped Bass" : code = 1028
        End Select
        Return code
    End Function

    ''' <summary>
    ''' Codes are ten apart per manual, starting from 1700 for manual 0, so manual 2 gives 1720.
    ''' search_Tremulated_Stops stores this code on every knob it marks as tremulated.
    ''' </summary>
    Function GetTremulantCode(ByVal manual As Integer) As Integer
        Return 1700 + manual * 10
    End Function

    ''' <summary>
    ''' Manual 0 gives 200, and manual 5, the pedal value from getManualNumber, gives 250.
    ''' </summary>
    Function getEnclosureCode(ByVal manual As Integer) As Integer
        'Must return 210 for manual 1
        'Must return 220 for manual 2
        ' 3 digits

        Return 200 + manual * 10
    End Function

    ''' <summary>
    ''' Rows of knobs 33 to 80 move along the manual scale with nbrOfManuals. Example: idx 45 gives
    ''' 1 with two manuals and 2 with three; idx 70 gives 3 with three manuals and 4 with four.
    ''' </summary>
    Function getManualNumber(ByVal idx As Integer) As Integer
        'Manual I    = 0
        'Manual II   = 1
        'Manual III  = 2
        'Manual IV   = 3
        'Manual V    = 4
        'Pedal       = 5

        If idx >= 1 AndAlso idx <= 16 Then
            Return 0
        End If

        If idx >= 17 AndAlso idx <= 32 Then
            Return 1
        End If

        If idx >= 33 AndAlso idx <= 40 Then
            If nbrOfManuals <= 3 Then Return 1
            If nbrOfManuals >= 4 Then Return 2
        ElseIf idx >= 41 AndAlso idx <= 48 Then
            If nbrOfManuals <= 2 Then Return 1
            If nbrOfManuals >= 3 Then Return 2
        ElseIf idx >= 49 AndAlso idx <= 64 Then
            ' Within 49 to 80, an nbrOfManuals below 1 matches none of these tests and falls
            ' through to -1.
            If nbrOfManuals = 1 Then Return 1
            If nbrOfManuals = 2 Then Return 2
            If nbrOfManuals = 3 Then Return 2
            If nbrOfManuals >= 4 Then Return 3
        ElseIf idx >= 65 AndAlso idx <= 80 Then
            If nbrOfManuals = 1 Then Return 1
            If nbrOfManuals = 2 Then Return 2
            If nbrOfManuals = 3 Then Return 3
            If nbrOfManuals >= 4 Then Return 4
        ElseIf idx >= 81 AndAlso idx <= 96 Then
            Return 5
        End If

        ' Reached for any idx outside 1 to 96, including 0.
        Return -1
    End Function

    ''' <summary>
    ''' Gives each knob whose Tag is at most the NumericAlea value a random stop from the first 45
    ''' entries of ManualStopsList; knobs above that limit stay cleared.
    ''' </summary>
    Private Sub ButtonRandomFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRandomFill.Click
        neverWarned = True
        Dim t As Integer
        Dim ctrl As System.Windows.Forms.Control

        Dim j As Integer = 0
        Dim upper As Integer = Convert.ToInt32(NumericAlea.Value)
        ' Every knob and both counters are reset first, so a fill never adds to an earlier layout.
        clear_pBoxes()


        For Each ctrl In Me.TabPage1.Controls
            If TypeOf ctrl Is PictureBox Then
                j = ctrl.Tag
                If j <= upper Then
                    knob(j).used = False
                    set_image_On(ctrl)
                    ' selectedKnob and selectedKnobIndex are set before the list index changes,
                    ' and used was cleared above, so the check below leaves the On image only if
                    ' knob(j).used became True after the selection.
                    selectedKnob = ctrl
                    selectedKnobIndex = j
                    ' Rnd() is below 1, so t runs from 0 to 44; the list needs at least 45
                    ' entries, or setting SelectedIndex throws.
                    t = Int(Rnd() * 45)
                    ManualStopsList.SelectedIndex = t
                    If knob(j).used = False Then set_image_Off(ctrl)
                End If
            End If
        Next

    End Sub

    Private Sub ButtonRandomFillHalf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRandomFillHalf.Click
        neverWarned = True
        Dim s As Integer
        Dim t As Integer
        Dim ctrl As System.Windows.Forms.Control

        Dim j As Integer = 0
        Dim upper As Integer = Convert.ToInt32(NumericAlea.Value)
        clear_pBoxes()

        For Each ctrl In Me.TabPage1.Controls
            If TypeOf ctrl Is PictureBox Then
                j = ctrl.Tag
                If j <= upper Then
                    ' s is 0 or 1, so each eligible knob is filled at roughly even odds, and the
                    ' rest stay empty after clear_pBoxes.
                    s = Int(Rnd() * 2)
                    If s = 0 Then
                        knob(j).used = False
                        set_image_On(ctrl)
                        selectedKnob = ctrl
                        selectedKnobIndex = j
                        t = Int(Rnd() * 45)
                        ManualStopsList.SelectedIndex = t
                        If knob(j).used = False Then set_image_Off(ctrl)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the counters and their labels, and clears every role flag on each knob that has a
    ''' PictureBox on TabPage1, but leaves tremulantCode, loc2 and jamb as they were. needJamb2 goes
    ''' back to False until compute_drawstops_location sets it again.
    ''' </summary>
    Sub clear_pBoxes()
        Dim j As Integer
        Dim ctrl As Control
        nbKnobsUsed = 0
        LabelKnobsUsed.Text = nbKnobsUsed
        nbStopsUsed = 0
        LabelStopsUsed.Text = nbStopsUsed

        For Each ctrl In Me.TabPage1.Controls
            If TypeOf ctrl Is PictureBox Then
                j = ctrl.Tag
                knob(j).used = False
                knob(j).isRank = False
                knob(j).isPedalRank = False
                knob(j).isCoupler = False
                knob(j).isTremulant = False
                knob(j).isTremulated = False
                set_image_Off(ctrl)
            End If
        Next
        needJamb2 = False
    End Sub

    Private Sub clear_tremulated_stops()
        Dim i As Integer
        ' Covers positions 1 to 96 only; knob 0 keeps its values.
        For i = 1 To 96
            knob(i).isTremulated = False
            knob(i).tremulantCode = 0
        Next
    End Sub

    Sub search_Tremulated_Stops()
        Dim j As Integer
        Dim i As Integer
        Dim tremFound As Boolean
        Dim m As Integer
        Dim n As Integer
        Dim k As Integer

        clear_tremulated_stops()

        ' Search for each tremulant start knob
        For j = 1 To 96 Step 8
            tremFound = False
            For i = 0 To 7
                If knob(j + i).isTremulant = True Then
                    tremFound = True
                    m = knob(j + i).manual

                    ' The tremulant's whole row is marked, each knob with a code from its own
                    ' manual field, not from m. Example: a tremulant at 12 marks knobs 9 to 16,
                    ' and each gets 1700 if its manual is 0.
                    For n = 0 To 7
                        knob(j + n).isTremulated = tremFound
                        knob(j + n).tremulantCode = GetTremulantCode(knob(j + n).manual)
                    Next

                    ' With this option, every knob from 1 to 96 that shares the tremulant's manual
                    ' is marked too, in any row or jamb.
                    If (RadioTremEntireManual.Checked) Then
                        For k = 1 To 96
                            If (knob(k).manual = m) Then
                                knob(k).isTremulated = True
                                knob(k).tremulantCode = GetTremulantCode(knob(k).manual)
                            End If
                        Next
                    End If
                End If
            Next
        Next

    End Sub


    Sub compute_drawstops_location()
        Dim Pos As Integer
        Dim Y As Integer

        Dim sweep As Integer = 105
        set_jamb_buttons()
        ' needJamb2 becomes True after any layout, even when no knob from 49 to 96 is used.
        needJamb2 = True


        '==================================================
        ' First jamb
        '==================================================

        sweep = 105
        ' Each row has eight columns 112 pixels apart starting at X = 105, and rows rise by 107
        ' pixels from Y = 560. Unused knobs keep their old loc2 and jamb but still advance sweep,
        ' so every position has a fixed column. Example: Pos 11 is third in the 9 to 16 row, so X
        ' = 105 + 2 × 112 = 329 and Y = 453.
        Y = 560
        For Pos = 1 To 8
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 2
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 453
        For Pos = 9 To 16
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 2
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 346
        For Pos = 17 To 24
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 2
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 239
        For Pos = 25 To 32
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 2
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 132
        For Pos = 33 To 40
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 2
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 25
        For Pos = 41 To 48
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 2
            End If
            sweep += 112
        Next

        '==================================================
        ' Second jamb
        '==================================================
        sweep = 105
        Y = 560
        ' Positions 49 to 96 repeat the same grid on jamb 3, so Pos 96 lands at X = 889, Y = 25.
        For Pos = 49 To 56
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 3
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 453
        For Pos = 57 To 64
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 3
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 346
        For Pos = 65 To 72
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 3
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 239
        For Pos = 73 To 80
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 3
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 132
        For Pos = 81 To 88
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 3
            End If
            sweep += 112
        Next

        sweep = 105
        Y = 25
        For Pos = 89 To 96
            If knob(Pos).used = True Then
                knob(Pos).loc2.X = sweep
                knob(Pos).loc2.Y = Y
                knob(Pos).jamb = 3
            End If
            sweep += 112
        Next
    End Sub

    ''' <summary>
    ''' Each checked radio sets the three bitmap names and an ID from 6 to 9. If none is checked the
    ''' previous values stay, and a later test overrides an earlier one.
    ''' </summary>
    Sub set_jamb_buttons()
        If RadioJambKnob72.Checked = True Then
            jambButtonOn = "knob72on.bmp"
            jambButtonOff = "knob72off.bmp"
            jambButtonMask = "knob72mask.bmp"
            jambButtonID = 6
        End If

        If RadioJambKnob84.Checked = True Then
            jambButtonOn = "knob84on.bmp"
            jambButtonOff = "knob84off.bmp"
            jambButtonMask = "knob84mask.bmp"
            jambButtonID = 7
        End If

        If RadioJambRoundKnob84.Checked = True Then
            jambButtonOn = "roundknob84on.bmp"
            jambButtonOff = "roundknob84off.bmp"
            jambButtonMask = "roundknob84mask.bmp"
            jambButtonID = 8
        End If

        If RadioJambTab.Checked = True Then
            jambButtonOn = "tab-white-on.bmp"
            jambButtonOff = "tab-white-off.bmp"
            jambButtonMask = "tab-white-mask.bmp"
            jambButtonID = 9
        End If

    End Sub

    Sub compute_location_in_jambs()
        ' knob locations are given in pixels
        ' Compute knobs location on left hand jamb and right hand jamb
        compute_drawstops_location()
    End Sub

    ''' <summary>
    ''' Recomputes the coordinates first, then lists each used knob from 0 to 96 as index, name,
    ''' manual, x and y.
    ''' </summary>
    Private Sub ButtonLocationJamb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLocationJamb.Click
        Dim j As Integer
        compute_location_in_jambs()
        RTBox.Text = ""
        'This table associates a drawstop knob with the organ manual it belongs to
        '        Manual I    = 0
        '        Manual II   = 1
        '        Manual III  = 2
        '        Manual IV   = 3
        '        Manual V    = 4
        '        Pedal       = 5

        For j = 0 To 96
            If (knob(j).used = True) Then
                RTBox.Text = RTBox.Text + j.ToString + "  " + knob(j).name + "   " + CStr(knob(j).manual) + "   x=" + knob(j).loc2.X.ToString + "   y=" + knob(j).loc2.Y.ToString
                RTBox.Text = RTBox.Text + vbCrLf
            End If
        Next

    End Sub
    Private Sub ButtonHelpEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelpEnglish.Click
        load_english_help()
    End Sub

    Private Sub load_english_help()

        Dim s As String = ""

        Try
            s = "help_english_004.rtf"
            ' The file name is appended to fichiers.App_Path() with no separator added here. Any
            ' exception from LoadFile, not only a missing file, shows the same message.
            RTBoxHelp.LoadFile(fichiers.App_Path() + s)
        Catch
            MsgBox(s + " not found")
        End Try

    End Sub

    Private Sub ButtonHelpFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelpFrench.Click
        Dim s As String = ""


        Try
            s = "help_french_004.rtf"
            ' Loads the file the same way as load_english_help, but inline and with a French
            ' message.
            RTBoxHelp.LoadFile(fichiers.App_Path() + s)
        Catch
            MsgBox("Fichier " + s + " non trouvé")
        End Try

    End Sub


End Class
