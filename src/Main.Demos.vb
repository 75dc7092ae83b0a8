' Holds the click handlers that build preset organ layouts and the helpers that turn a picture box
' into a stop or a coupler knob. Each demo handler sets the manual count, calls clear_pBoxes, then
' calls assignStop or assignCoupler once per box. Those helpers take the knob index from the box's
' Tag, switch its image on, fill that entry of the shared knob array, and raise the nbKnobsUsed
' and nbStopsUsed counters and their labels. The clear-last-knob handler reverses those counter
' changes for the selected knob. The reload handler clears the screen and boxes before handing off
' to fichiers.reload_CODF.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Text
Imports System.Drawing
Imports System.Threading

Partial Public Class Main

    ''' <summary>
    ''' Value type with a Boolean flag and a name string; because it is a Structure, assigning one
    ''' to another copies both fields.
    ''' </summary>
    Structure manualStructure
        Dim used As Boolean
        Dim name As String
    End Structure

    Private Sub Button_Clear_Last_Knob(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearLastKnob.Click
        ' The image is switched off even when the knob is not marked used; only the counters and
        ' flags below depend on used.
        set_image_Off(selectedKnob)
        If knob(selectedKnobIndex).used Then
            knob(selectedKnobIndex).used = False
            ' Only ranks lower the stop counter, matching assignStop, which raises both counters,
            ' and assignCoupler, which raises only the knob counter.
            If knob(selectedKnobIndex).isRank = True Then
                nbStopsUsed = nbStopsUsed - 1
                LabelStopsUsed.Text = nbStopsUsed.ToString
            End If
            ' These flags are reset only after the isRank test above, which needs the old value.
            ' Name, folder and codes are left in place and are overwritten when the knob is next
            ' assigned.
            knob(selectedKnobIndex).isRank = False
            knob(selectedKnobIndex).isCoupler = False
            knob(selectedKnobIndex).isTremulant = False
            nbKnobsUsed = nbKnobsUsed - 1
            LabelKnobsUsed.Text = nbKnobsUsed.ToString
        End If
    End Sub

    '*********** SELF DEMO ************************************
    Private Sub ButtonDemo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDemo1.Click
        ' The manual count is set and clear_pBoxes runs before any assignment, so neither can undo
        ' the knobs set below. Which knob entry each box fills comes from its Tag, not from the
        ' number in the control name.
        NumericNbrOfManuals.Value = 1
        clear_pBoxes()
        ' This layout makes 30 assignStop calls and one assignCoupler call. nbStopsUsed therefore
        ' rises by 30 and nbKnobsUsed by 31 on top of whatever clear_pBoxes leaves.
        assignStop(PictureBox1, "Bombarde 16")
        assignStop(PictureBox2, "Principal 16")
        assignStop(PictureBox3, "Soubasse 16")
        assignStop(PictureBox4, "Trompette 8")
        assignStop(PictureBox5, "Basse 8")
        assignStop(PictureBox6, "Bourdon 8")
        assignStop(PictureBox17, "Bourdon 16")
        assignStop(PictureBox18, "Montre 16")
        assignStop(PictureBox19, "Bourdon 8")
        assignStop(PictureBox20, "Montre 8")
        assignStop(PictureBox21, "Flute Cheminee 8")
        assignStop(PictureBox22, "Cromorne 8")
        assignStop(PictureBox23, "Cor de Chamois 8")
        assignStop(PictureBox24, "Gambe 8")
        assignStop(PictureBox25, "Celeste 8")
        assignStop(PictureBox26, "Hautbois 8")
        assignStop(PictureBox27, "Trompette 8")
        assignStop(PictureBox28, "Prestant 4")
        assignStop(PictureBox29, "Cor de Chamois 4")
        assignStop(PictureBox30, "Flute Fuseau 4")
        assignStop(PictureBox31, "Flute Harm. 4")
        assignStop(PictureBox32, "Clairon 4")
        assignStop(PictureBox38, "Cornet III")
        assignStop(PictureBox34, "Doublette 2")
        assignStop(PictureBox33, "Quinte 2-2/3")
        assignStop(PictureBox37, "Larigot 1-1/3")
        assignStop(PictureBox40, "Cymbale III")
        assignStop(PictureBox35, "Flute Con. 2")
        assignStop(PictureBox36, "Tierce 1-3/5")
        assignStop(PictureBox39, "Mixture IV")
        assignCoupler(PictureBox48, "I to Ped 8ft")
    End Sub

    '*********** SELF DEMO ************************************
    Private Sub ButtonDemo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDemo2.Click
        ' The two-manual layout makes 43 stop calls and 5 coupler calls, so nbKnobsUsed rises by
        ' 48 and nbStopsUsed by 43.
        NumericNbrOfManuals.Value = 2
        clear_pBoxes()
        assignStop(PictureBox1, "Bombarde 16")
        assignStop(PictureBox2, "Principal 16")
        assignStop(PictureBox3, "Soubasse 16")
        assignStop(PictureBox4, "Trompette 8")
        assignStop(PictureBox5, "Basse 8")
        assignStop(PictureBox6, "Bourdon 8")
        assignStop(PictureBox7, "Prestant 4")
        assignStop(PictureBox8, "Clairon 4")
        assignStop(PictureBox17, "Trompette 16")
        assignStop(PictureBox18, "Montre 16")
        assignStop(PictureBox19, "Bourdon 8")
        assignStop(PictureBox20, "Montre 8")
        assignStop(PictureBox21, "Flute Cheminee 8")
        assignStop(PictureBox22, "Cromorne 8")
        assignStop(PictureBox23, "Cor de Chamois 8")
        assignStop(PictureBox27, "Trompette 8")
        assignStop(PictureBox28, "Prestant 4")
        assignStop(PictureBox29, "Cor de Chamois 4")
        assignStop(PictureBox30, "Flute Fuseau 4")
        assignStop(PictureBox31, "Flute Harm. 4")
        assignStop(PictureBox32, "Clairon 4")
        assignStop(PictureBox38, "Cornet III")
        assignStop(PictureBox34, "Doublette 2")
        assignStop(PictureBox33, "Quinte 2-2/3")
        assignStop(PictureBox37, "Larigot 1-1/3")
        assignStop(PictureBox40, "Cymbale III")
        assignStop(PictureBox35, "Flute Con. 2")
        assignStop(PictureBox36, "Tierce 1-3/5")
        assignStop(PictureBox39, "Mixture IV")
        assignStop(PictureBox50, "Basson 16")
        assignStop(PictureBox49, "Bourdon 16")
        assignStop(PictureBox51, "Flute Douce 8")
        assignStop(PictureBox52, "Gambe 8")
        assignStop(PictureBox55, "Quintaton 8")
        assignStop(PictureBox53, "Celeste 8")
        assignStop(PictureBox58, "Hautbois 8")
        assignStop(PictureBox57, "Voix Humaine 8")
        assignStop(PictureBox54, "Tuba 8")
        assignStop(PictureBox59, "Flute Trav. 4")
        assignStop(PictureBox60, "Clairon 4")
        assignStop(PictureBox63, "Larigot 1-1/3")
        assignStop(PictureBox61, "Flute Con. 2")
        assignStop(PictureBox62, "Tierce 1-3/5")
        assignCoupler(PictureBox48, "I to Ped 8ft")
        ' PictureBox69 to PictureBox72 become couplers here but PictureBox69 to PictureBox71
        ' become stops in the three-manual layout. A box's role depends only on which helper is
        ' called for it.
        assignCoupler(PictureBox72, "II to Ped 8ft")
        assignCoupler(PictureBox71, "II to I 4ft")
        assignCoupler(PictureBox70, "II to I 8ft")
        assignCoupler(PictureBox69, "II to I 16ft")
    End Sub

    '*********** SELF DEMO ************************************
    Private Sub ButtonDemo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDemo3.Click
        ' The three-manual layout makes 52 stop calls and 12 coupler calls. PictureBox24 is a
        ' coupler here though the first layout made it a stop.
        NumericNbrOfManuals.Value = 3
        clear_pBoxes()
        assignStop(PictureBox1, "Principal 32")
        assignStop(PictureBox2, "Bombarde 16")
        assignStop(PictureBox3, "Principal 16")
        assignStop(PictureBox4, "Soubasse 16")
        assignStop(PictureBox5, "Trompette 8")
        assignStop(PictureBox6, "Basse 8")
        assignStop(PictureBox7, "Bourdon 8")
        assignStop(PictureBox8, "Prestant 4")
        assignStop(PictureBox9, "Clairon 4")
        assignStop(PictureBox17, "Trompette 16")
        assignStop(PictureBox18, "Montre 16")
        assignStop(PictureBox19, "Bourdon 8")
        assignStop(PictureBox20, "Montre 8")
        assignStop(PictureBox21, "Flute Cheminee 8")
        assignStop(PictureBox22, "Cromorne 8")
        assignStop(PictureBox23, "Cor de Chamois 8")
        assignStop(PictureBox25, "Dulciane 8")
        assignStop(PictureBox27, "Trompette 8")
        assignStop(PictureBox28, "Prestant 4")
        assignStop(PictureBox29, "Cor de Chamois 4")
        assignStop(PictureBox30, "Flute Fuseau 4")
        assignStop(PictureBox31, "Flute Harm. 4")
        assignStop(PictureBox32, "Clairon 4")
        assignStop(PictureBox38, "Cornet III")
        assignStop(PictureBox34, "Doublette 2")
        assignStop(PictureBox33, "Quinte 2-2/3")
        assignStop(PictureBox37, "Larigot 1-1/3")
        assignStop(PictureBox40, "Cymbale III")
        assignStop(PictureBox35, "Flute Con. 2")
        assignStop(PictureBox36, "Tierce 1-3/5")
        assignStop(PictureBox39, "Mixture IV")
        assignStop(PictureBox50, "Basson 16")
        assignStop(PictureBox49, "Bourdon 16")
        assignStop(PictureBox51, "Flute Douce 8")
        assignStop(PictureBox52, "Gambe 8")
        assignStop(PictureBox55, "Quintaton 8")
        assignStop(PictureBox53, "Celeste 8")
        assignStop(PictureBox58, "Hautbois 8")
        assignStop(PictureBox57, "Voix Humaine 8")
        assignStop(PictureBox54, "Tuba 8")
        assignStop(PictureBox59, "Flute Trav. 4")
        assignStop(PictureBox60, "Clairon 4")
        assignStop(PictureBox63, "Larigot 1-1/3")
        assignStop(PictureBox61, "Flute Con. 2")
        assignStop(PictureBox62, "Tierce 1-3/5")
        assignStop(PictureBox65, "Gambe 16")
        assignStop(PictureBox66, "Flute Cheminee 8")
        assignStop(PictureBox67, "Clarinette 8")
        assignStop(PictureBox68, "Salicional 8")
        assignStop(PictureBox69, "Undamaris 8")
        assignStop(PictureBox70, "Flute fuseau 4")
        assignStop(PictureBox71, "Sesquialtera")
        assignCoupler(PictureBox24, "I to Ped 8ft")
        assignCoupler(PictureBox48, "II to Ped 8ft")
        assignCoupler(PictureBox47, "II to I 4ft")
        assignCoupler(PictureBox46, "II to I 8ft")
        assignCoupler(PictureBox45, "II to I 16ft")
        assignCoupler(PictureBox80, "III to Ped")
        assignCoupler(PictureBox79, "III to I 4ft")
        assignCoupler(PictureBox78, "III to I 8ft")
        assignCoupler(PictureBox77, "III to I 16ft")
        assignCoupler(PictureBox76, "III to II 4ft")
        assignCoupler(PictureBox75, "III to II 8ft")
        assignCoupler(PictureBox74, "III to II 16ft")
    End Sub

    ''' <summary>
    ''' The four-manual layout loads only when registered is nonzero;
    ''' otherwise it shows a message and changes nothing.
    ''' </summary>
    Private Sub ButtonDemo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDemo4.Click
        If registered = 0 Then
            MsgBox("Registered version only")
            Exit Sub
        End If
        ' Past the check, the four-manual layout makes 54 stop calls and 10 coupler calls.
        NumericNbrOfManuals.Value = 4
        clear_pBoxes()
        assignStop(PictureBox1, "Principal 32")
        assignStop(PictureBox2, "Bombarde 16")
        assignStop(PictureBox3, "Principal 16")
        assignStop(PictureBox4, "Soubasse 16")
        assignStop(PictureBox5, "Trompette 8")
        assignStop(PictureBox6, "Basse 8")
        assignStop(PictureBox7, "Bourdon 8")
        assignStop(PictureBox8, "Prestant 4")
        assignStop(PictureBox9, "Clairon 4")
        assignStop(PictureBox17, "Trompette 16")
        assignStop(PictureBox18, "Montre 16")
        assignStop(PictureBox19, "Bourdon 8")
        assignStop(PictureBox20, "Montre 8")
        assignStop(PictureBox21, "Flute Cheminee 8")
        assignStop(PictureBox22, "Cromorne 8")
        assignStop(PictureBox23, "Cor de Chamois 8")
        assignStop(PictureBox25, "Dulciane 8")
        assignStop(PictureBox26, "Trompette 8")
        assignStop(PictureBox27, "Fourniture V")
        assignStop(PictureBox28, "Prestant 4")
        assignStop(PictureBox29, "Cor de Chamois 4")
        assignStop(PictureBox30, "Flute Fuseau 4")
        assignStop(PictureBox31, "Flute Harm. 4")
        assignStop(PictureBox32, "Clairon 4")
        assignStop(PictureBox38, "Cornet III")
        assignStop(PictureBox34, "Doublette 2")
        assignStop(PictureBox33, "Quinte 2-2/3")
        assignStop(PictureBox37, "Larigot 1-1/3")
        assignStop(PictureBox40, "Cymbale III")
        assignStop(PictureBox35, "Flute Con. 2")
        assignStop(PictureBox36, "Tierce 1-3/5")
        assignStop(PictureBox39, "Mixture IV")
        assignStop(PictureBox41, "Bourdon 16")
        assignStop(PictureBox42, "Basson 16")
        assignStop(PictureBox43, "Flute Douce 8")
        assignStop(PictureBox44, "Gambe 8")
        assignStop(PictureBox53, "Celeste 8")
        assignStop(PictureBox54, "Tuba 8")
        assignStop(PictureBox55, "Septade 1-1/7")
        assignStop(PictureBox57, "Voix Humaine 8")
        assignStop(PictureBox58, "Hautbois 8")
        assignStop(PictureBox59, "Flute Trav. 4")
        assignStop(PictureBox60, "Clairon 4")
        assignStop(PictureBox61, "Flute Con. 2")
        assignStop(PictureBox62, "Tierce 1-3/5")
        assignStop(PictureBox63, "Larigot 1-1/3")
        assignStop(PictureBox64, "Piccolo 1")
        assignStop(PictureBox65, "Gambe 16")
        assignStop(PictureBox66, "Flute Cheminee 8")
        assignStop(PictureBox67, "Clarinette 8")
        assignStop(PictureBox68, "Salicional 8")
        assignStop(PictureBox69, "Undamaris 8")
        assignStop(PictureBox70, "Flute fuseau 4")
        assignStop(PictureBox71, "Sesquialtera")
        assignCoupler(PictureBox24, "I to Ped 8ft")
        assignCoupler(PictureBox48, "II to Ped 8ft")
        assignCoupler(PictureBox47, "II to I 4ft")
        assignCoupler(PictureBox46, "II to I 8ft")
        assignCoupler(PictureBox45, "II to I 16ft")
        assignCoupler(PictureBox56, "III to I 8ft")
        assignCoupler(PictureBox80, "IV to Ped 8ft")
        assignCoupler(PictureBox79, "IV to I 8ft")
        assignCoupler(PictureBox78, "IV to II 8ft")
        assignCoupler(PictureBox77, "IV to III 8ft")
    End Sub

    ''' <summary>
    ''' Turns one picture box into a rank knob and fills every field of its knob entry needed later:
    ''' name, folder, manual, enclosure code, stop code, location, subfolder and pipe count. It does
    ''' not test used first, so a second call on the same box adds to both counters again.
    ''' </summary>
    Public Sub assignStop(ByVal pbox As System.Windows.Forms.PictureBox, ByVal stopName As String)
        Dim knobIndex As Integer
        ' This implicit Object-to-Integer conversion compiles only because Option Strict is Off. A
        ' Tag that cannot be read as a number throws at runtime.
        knobIndex = pbox.Tag

        set_image_On(pbox)
        knob(knobIndex).used = True
        knob(knobIndex).name = stopName
        knob(knobIndex).isRank = True
        knob(knobIndex).isCoupler = False
        knob(knobIndex).isTremulant = False
        ' The name is uppercased before getFileName runs, so the folder is derived from the
        ' uppercased name when the box is ticked.
        If CheckBoxNameInCaps.Checked Then
            knob(knobIndex).name = knob(knobIndex).name.ToUpper
        End If
        knob(knobIndex).folder = getFileName(knob(knobIndex).name)
        ' The manual is found before enclosureCode and stopcode, since both are computed from it.
        knob(knobIndex).manual = getManualNumber(knobIndex)
        knob(knobIndex).enclosureCode = getEnclosureCode(knob(knobIndex).manual)
        LabelManual.Text = knob(knobIndex).manual.ToString
        ' The manual fills the hundreds place and knobIndex is added on top. For example, manual 1
        ' and knob 17 give 2000 + 100 + 17 = 2117, and manual 0 with knob 5 gives 2005.
        knob(knobIndex).stopcode = 2000 + 100 * (knob(knobIndex).manual) + knobIndex
        knob(knobIndex).loc1 = pbox.Location

        ' Pedal or manual status comes from the knob index alone: indices up to 16 take the pedal
        ' subfolder and pedal pipe count, and larger ones the manual values.
        Select Case (knobIndex)
            Case Is <= 16
                knob(knobIndex).subFolder = "Pedals"
                knob(knobIndex).numberOfPipes = pedalsNbrOfPipes
                knob(knobIndex).isPedalRank = True
            Case Else
                knob(knobIndex).subFolder = "Manuals"
                knob(knobIndex).numberOfPipes = manualsNbrOfPipes
        End Select

        nbKnobsUsed = nbKnobsUsed + 1
        LabelKnobsUsed.Text = nbKnobsUsed.ToString
        nbStopsUsed = nbStopsUsed + 1
        LabelStopsUsed.Text = nbStopsUsed.ToString

        pbox.Refresh()
    End Sub

    ''' <summary>
    ''' Does the same work as assignStop, but pedal status comes from knobCode instead of the index.
    ''' Only the exact string "P" marks a pedal rank; any other value, including an empty one, gives
    ''' a manual rank.
    ''' </summary>
    Public Sub assignReloadStop(ByVal pbox As System.Windows.Forms.PictureBox, ByVal stopName As String, ByVal knobCode As String)
        Dim knobIndex As Integer
        knobIndex = pbox.Tag

        set_image_On(pbox)
        knob(knobIndex).used = True
        knob(knobIndex).name = stopName
        knob(knobIndex).isRank = True
        knob(knobIndex).isPedalRank = (knobCode = "P")
        knob(knobIndex).isCoupler = False
        knob(knobIndex).isTremulant = False
        If CheckBoxNameInCaps.Checked Then
            knob(knobIndex).name = knob(knobIndex).name.ToUpper
        End If
        knob(knobIndex).folder = getFileName(knob(knobIndex).name)
        knob(knobIndex).manual = getManualNumber(knobIndex)
        ' The pipe count here follows the computed manual number: manual 0 takes the pedal count
        ' and every other manual takes the manual count. The subfolder below follows isPedalRank,
        ' so the two can be decided from different inputs.
        Select Case (knob(knobIndex).manual)
            Case 0
                knob(knobIndex).numberOfPipes = pedalsNbrOfPipes
            Case Else
                knob(knobIndex).numberOfPipes = manualsNbrOfPipes
        End Select
        knob(knobIndex).enclosureCode = getEnclosureCode(knob(knobIndex).manual)
        LabelManual.Text = knob(knobIndex).manual.ToString
        knob(knobIndex).stopcode = 2000 + 100 * (knob(knobIndex).manual) + knobIndex
        knob(knobIndex).loc1 = pbox.Location

        ' The two cases cover both Boolean values, so a subfolder is always assigned.
        Select Case (knob(knobIndex).isPedalRank)
            Case Is = False
                knob(knobIndex).subFolder = "Manuals"
            Case Is = True
                knob(knobIndex).subFolder = "Pedals"
        End Select
        nbKnobsUsed = nbKnobsUsed + 1
        LabelKnobsUsed.Text = nbKnobsUsed.ToString
        nbStopsUsed = nbStopsUsed + 1
        LabelStopsUsed.Text = nbStopsUsed.ToString
        pbox.Refresh()
    End Sub

    ''' <summary>
    ''' Marks the box as a coupler. It computes no folder, enclosure code or stop code, and raises
    ''' only nbKnobsUsed, which is why clearing a coupler leaves the stop counter alone.
    ''' </summary>
    Public Sub assignCoupler(ByVal pbox As System.Windows.Forms.PictureBox, ByVal couplerName As String)
        Dim knobIndex As Integer
        knobIndex = pbox.Tag

        set_image_On(pbox)
        knob(knobIndex).used = True
        knob(knobIndex).name = couplerName
        knob(knobIndex).isRank = False
        knob(knobIndex).isCoupler = True
        knob(knobIndex).isTremulant = False
        If CheckBoxNameInCaps.Checked Then
            knob(knobIndex).name = knob(knobIndex).name.ToUpper
        End If
        ' getCouplerCode receives the name after optional uppercasing, so it sees the uppercased
        ' text when the caps box is ticked.
        knob(knobIndex).couplerCode = getCouplerCode(knob(knobIndex).name)
        knob(knobIndex).manual = getManualNumber(knobIndex)
        ' The manual label is blanked for couplers, while the stop helpers show the computed
        ' manual number there.
        LabelManual.Text = ""
        knob(knobIndex).loc1 = pbox.Location
        nbKnobsUsed = nbKnobsUsed + 1
        LabelKnobsUsed.Text = nbKnobsUsed.ToString
        ' Refresh repaints the box at once, so each knob appears as it is set during a long demo
        ' sequence.
        pbox.Refresh()
    End Sub

    ''' <summary>
    ''' Shows a fixed message in English and French; it changes no state.
    ''' </summary>
    Private Sub ButtonHowRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHowRegister.Click
        MsgBox("To register Basilica, please send 30 € to my Paypal account : ORGANSALES@MAIL.EXAMPLE " & vbCrLf & _
               "You will receive within 2 or 3 days your login and password" & vbCrLf & _
               "Pour obtenir une version enregistrée, merci d'envoyer 30 € sur mon compte Paypal : ORGANSALES@MAIL.EXAMPLE " & vbCrLf & _
               "Vous receevrez sous 3 jours maximum votre login et mot de passe.")

    End Sub
    Private Sub ButtonReloadCodf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReloadCodf.Click
        ' The code view and info label are emptied and the boxes cleared before reload_CODF runs,
        ' so nothing the reload writes to them is erased afterward.
        RtbCODF.Text = ""
        LabelCodfInfo.Text = ""
        clear_pBoxes()
        fichiers.reload_CODF()
    End Sub

    Private Sub ButtonInitAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInitAll.Click
        ' The handler adds no state of its own and delegates entirely to init_all.
        init_all()
    End Sub

End Class
