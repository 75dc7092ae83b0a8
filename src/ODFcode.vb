''' <summary>
''' Builds an organ definition as XML text in the main form's rich text box, using the knob
''' descriptions that the form puts into the module-level knob array. The knob-driven prepare_
''' routines scan knob slots and copy each matching knob's fields into a parallel array at the same
''' index, except enclosures, which go by manual number. Each then calls a make_ routine that reads
''' that entry and appends one element. make_Header clears the box, so it has to run first; every
''' other writer appends, so the order of calls becomes the order of elements in the output. Most
''' element writers emit bare elements and leave the ObjectList wrapper to the caller, while the
''' header, general, required-package, display-page and keyboard-style writers include their own.
''' Stop codes, rank numbers, enclosure and tremulant codes, page IDs and control style IDs written
''' in one place must match those written in another, and only the shared arrays and call order keep
''' them in step.
''' </summary>
Module ODFcode

    ''' <summary>
    ''' One division per keyboard, indexed by manual number. Its volume is also the base level of
    ''' every rank on that manual.
    ''' </summary>
    Structure divisionStructure
        ''' <summary>
        ''' Written as DivisionCode. make_rank names a rank's windchest as its manual number plus
        ''' one, so the division that supplies manual m's ranks needs code m + 1; for example, ranks
        ''' on manual 2 point at code 3.
        ''' </summary>
        Dim code As Integer
        ''' <summary>
        ''' Name and shortName are copied into the division element as they stand, and nothing else
        ''' in this module reads them.
        ''' </summary>
        Dim name As String
        Dim shortName As String
        ''' <summary>
        ''' Written as NumberOfKeys and counted upward from the first key at note 36, so 61 keys end
        ''' at note 96 and 32 keys end at note 67.
        ''' </summary>
        Dim numberOfKeys As Integer
        ''' <summary>
        ''' Page ID for the keyboard's first display. It should be one of the pages that
        ''' make_CustomDisplayPage declares: 1, 2, 4, or 3 when needJamb2 is set.
        ''' </summary>
        Dim displayPage As Integer
        ''' <summary>
        ''' Keyboard style ID for the first display. It should match a KeyboardStyleID written to
        ''' the output.
        ''' </summary>
        Dim styleID As Integer
        Dim X As Integer
        Dim Y As Integer
        ''' <summary>
        ''' make_rank writes CInt(6 + volume) as the rank level before any folder adjustment. A
        ''' volume of 0 gives 6, and 1.5 gives CInt(7.5) = 8. The header also echoes divisions 0 to
        ''' 5 as comments.
        ''' </summary>
        Dim volume As Single
    End Structure

    ''' <summary>
    ''' The sound data for one rank, stored at its knob's index. ID is the consecutive rank number
    ''' written as RankID, not the index.
    ''' </summary>
    Structure rankStructure
        Dim ID As Integer
        ''' <summary>
        ''' Built as the rank number, a space and the knob name, so a third rank knob named "Bourdon
        ''' 8" becomes "3 Bourdon 8".
        ''' </summary>
        Dim name As String
        ''' <summary>
        ''' Indexes division for the starting level, and plus one it becomes the windchest division
        ''' code in make_rank. It has to lie in 0 to 6 or the division lookup throws.
        ''' </summary>
        Dim manual As Integer
        ''' <summary>
        ''' Sets NumberOfPipes and the last sample note, 36 + numberOfPipes - 1, so 56 pipes end at
        ''' note 91.
        ''' </summary>
        Dim numberOfPipes As Integer
        ''' <summary>
        ''' Holds the combined "subFolder/folder" path. make_rank writes it out and also compares it
        ''' against its fixed special cases.
        ''' </summary>
        Dim folder As String
        ''' <summary>
        ''' Copied from knob.isTremulated, not from isTremulant. It decides which of make_rank's two
        ''' tremulant blocks is written.
        ''' </summary>
        Dim hasTremulant As Boolean
        ''' <summary>
        ''' Written only when hasTremulant is True; otherwise make_rank leaves Trem_TremulantCode
        ''' empty.
        ''' </summary>
        Dim tremulantCode As Integer
        ''' <summary>
        ''' A snapshot of the knob's flag taken in prepare_ranks; make_rank reads only this copy.
        ''' </summary>
        Dim isEnclosed As Boolean
        ''' <summary>
        ''' make_rank ignores this unless isEnclosed is True, and then writes it as
        ''' Encl_EnclosureCode.
        ''' </summary>
        Dim enclosureCode As Integer
        ''' <summary>
        ''' "#ID " plus the knob index, for example "#ID 12". It is written only inside an XML
        ''' comment, so it has no effect on the organ data.
        ''' </summary>
        Dim knobNumber As String
        ''' <summary>
        ''' The raw knob name, written by make_rank as a second XML comment under the opening rank
        ''' tag.
        ''' </summary>
        Dim KnobName As String
        ''' <summary>
        ''' Read only by make_rank's trace comment, so changing it alters no rank setting.
        ''' </summary>
        Dim knobReloadCode As String
        ''' <summary>
        ''' make_rank writes vol36 as the level of both note 36 and note 96.
        ''' </summary>
        Dim vol36 As Single
        Dim vol96 As Single
    End Structure

    ''' <summary>
    ''' This links a stop to a rank. rankID must equal the ID that prepare_ranks gave the same knob.
    ''' </summary>
    Structure stoprankStructure
        ''' <summary>
        ''' Uses the same "number name" form as the rank it points at, as long as the two counts
        ''' agree.
        ''' </summary>
        Dim name As String
        ''' <summary>
        ''' Copied from the knob's stopcode. make_Stop writes the same code for that knob, and this
        ''' shared code ties the stop to this mapping.
        ''' </summary>
        Dim stopCode As Integer
        Dim rankID As Integer
        ''' <summary>
        ''' Written as NumberOfMappedDivisionKeys. The only value this module ever assigns is 61.
        ''' </summary>
        Dim numberOfKeys As Integer
    End Structure

    ''' <summary>
    ''' A stop knob drawn twice: position 1 on the console page, position 2 on the page whose ID is
    ''' held in jamb.
    ''' </summary>
    Structure stopStructure
        ''' <summary>
        ''' From knob.stopcode. The stoprank built from the same knob carries the same code.
        ''' </summary>
        Dim stopCode As Integer
        ''' <summary>
        ''' The rank number, a space and the knob name with any leading "#" kept, for example "4
        ''' #Flute".
        ''' </summary>
        Dim name As String
        Dim displayname As String
        ''' <summary>
        ''' The knob name with a leading "#" removed. It is shown on both displays of the stop.
        ''' </summary>
        Dim text As String
        ''' <summary>
        ''' prepare_stops sets this to buttonID and styleID2 to jambButtonID, so every stop shares
        ''' the same two control styles.
        ''' </summary>
        Dim styleID1 As Integer
        Dim x1 As Integer
        Dim y1 As Integer
        Dim styleID2 As Integer
        Dim x2 As Integer
        Dim y2 As Integer
        ''' <summary>
        ''' jamb becomes the second display's page ID, so it must be a page that
        ''' make_CustomDisplayPage declares.
        ''' </summary>
        Dim jamb As Integer
    End Structure

    ''' <summary>
    ''' Only the slots at coupler knob indices are filled; the other slots keep whatever they held
    ''' and are never written.
    ''' </summary>
    Structure couplerStructure
        ''' <summary>
        ''' Filled from Main.getCouplerCode, which is given the knob's name.
        ''' </summary>
        Dim couplerCode As Integer
        Dim name As String
        Dim styleID1 As Integer
        Dim x1 As Integer
        Dim y1 As Integer
        Dim styleID2 As Integer
        Dim x2 As Integer
        Dim y2 As Integer
        ''' <summary>
        ''' The knob's jamb rounded with CInt. It is written as the second display's page ID.
        ''' </summary>
        Dim jamb As Integer
        ''' <summary>
        ''' "#ID " plus the knob index. make_coupler puts "C" in front in its trace comment, giving
        ''' for example "C#ID 7".
        ''' </summary>
        Dim knobNumber As String
        ''' <summary>
        ''' The raw knob name, written as a separate XML comment after the knob number.
        ''' </summary>
        Dim KnobName As String
    End Structure
    ''' <summary>
    ''' x1 and y1 place the enclosure's control, drawn with style 3, on the console page.
    ''' </summary>
    Structure swellBoxStructure
        ''' <summary>
        ''' Filled from Main.getEnclosureCode for the manual number. Enclosed rank knobs on that
        ''' manual carry a code from the same lookup.
        ''' </summary>
        Dim enclosureCode As Integer
        ''' <summary>
        ''' Set to "Enclosure Manual " plus the manual number, and written as both Name and the
        ''' console text.
        ''' </summary>
        Dim name As String
        ''' <summary>
        ''' prepare_enclosures sets x1 to 940 for every manual; only y1 differs between manuals.
        ''' </summary>
        Dim x1 As Integer
        Dim y1 As Integer
    End Structure
    ''' <summary>
    ''' Filled at the index of each tremulant knob. Its manual field feeds both the code lookup and
    ''' the written name.
    ''' </summary>
    Structure tremulantStructure
        Dim tremulantCode As Integer
        Dim name As String
        Dim manual As Integer
        Dim styleID1 As Integer
        Dim x1 As Integer
        Dim y1 As Integer
        Dim styleID2 As Integer
        Dim x2 As Integer
        Dim y2 As Integer
        ''' <summary>
        ''' An integer page ID from CInt of the knob's jamb, used for the tremulant's second
        ''' display.
        ''' </summary>
        Dim jamb As Integer
    End Structure
    ''' <summary>
    ''' Only entries with isUsed set are written. page is the display page ID.
    ''' </summary>
    Structure labelStructure
        Dim isUsed As Boolean
        ''' <summary>
        ''' Written as the first display's page ID. Labels have no second display.
        ''' </summary>
        Dim page As Integer
        ''' <summary>
        ''' Name and text are written unchanged; text is what appears on the label image.
        ''' </summary>
        Dim name As String
        Dim text As String
        ''' <summary>
        ''' Pixel position of the label's style-13 image on its page.
        ''' </summary>
        Dim posX As Integer
        Dim posY As Integer
    End Structure
    ''' <summary>
    ''' jamb is the page ID of the strip's second display. The Singles are formatted by the current
    ''' culture.
    ''' </summary>
    Structure bandehStructure
        ''' <summary>
        ''' make_bandeH sets posX to 1 for every strip, so each strip starts one pixel from the
        ''' page's left edge.
        ''' </summary>
        Dim posX As Single
        ''' <summary>
        ''' The strip's vertical position, which make_bandeH chooses from nbrOfManuals.
        ''' </summary>
        Dim posY As Single
        ''' <summary>
        ''' Only 2 or 3 is ever assigned, naming the left or right jamb page.
        ''' </summary>
        Dim jamb As Single
    End Structure
    ''' <summary>
    ''' isEnclosed for manuals 1 to 5 is cleared and recomputed on every prepare_enclosures.
    ''' </summary>
    Structure manualStructure
        Dim name As String
        Dim isEnclosed As Boolean
        Dim nbrOfKeys As Integer
        Dim X1 As Integer
        Dim Y1 As Integer
    End Structure

    ''' <summary>
    ''' The form's description of one knob. loc1 is its console position and loc2 its jamb position.
    ''' subFolder and folder together give the sample folder.
    ''' </summary>
    Structure knobStructure
        Dim used As Boolean
        ''' <summary>
        ''' Drives prepare_enclosures, prepare_ranks, prepare_stopRanks and prepare_stops. Each rank
        ''' knob yields one rank, one stoprank and one stop element.
        ''' </summary>
        Dim isRank As Boolean
        ''' <summary>
        ''' Only chooses "P" instead of "R" in the rank's trace comment.
        ''' </summary>
        Dim isPedalRank As Boolean
        ''' <summary>
        ''' Selects the knob for prepare_couplers.
        ''' </summary>
        Dim isCoupler As Boolean
        ''' <summary>
        ''' Selects the knob for prepare_tremulants. It is separate from isTremulated, which marks a
        ''' rank that follows a tremulant.
        ''' </summary>
        Dim isTremulant As Boolean
        ''' <summary>
        ''' Copied into rank.hasTremulant by prepare_ranks.
        ''' </summary>
        Dim isTremulated As Boolean
        ''' <summary>
        ''' Overwritten by prepare_enclosures for rank knobs 1 to 96, so any earlier value on those
        ''' knobs never reaches the output.
        ''' </summary>
        Dim isEnclosed As Boolean
        ''' <summary>
        ''' Index into division, enclosure and manual, so valid values are 0 to 6. Only manuals 1 to
        ''' 5 can be enclosed.
        ''' </summary>
        Dim manual As Integer
        ''' <summary>
        ''' Shared by the stop and the stoprank built from this knob, which is what links the two
        ''' elements.
        ''' </summary>
        Dim stopcode As Integer
        ''' <summary>
        ''' Copied into the rank as is. prepare_tremulants does not read it and gets its code from
        ''' the manual instead.
        ''' </summary>
        Dim tremulantCode As Integer
        ''' <summary>
        ''' Written by prepare_enclosures only when the knob's manual has its swell box ticked;
        ''' otherwise it keeps whatever it held.
        ''' </summary>
        Dim enclosureCode As Integer
        Dim couplerCode As Integer
        Dim w As Integer
        Dim h As Integer
        Dim size As Size
        Dim loc1 As Point
        Dim loc2 As Point
        ''' <summary>
        ''' Every prepare routine that reads this rounds it with CInt, so 2.4 becomes page 2 and 2.6
        ''' becomes page 3.
        ''' </summary>
        Dim jamb As Single
        Dim color As Color
        ''' <summary>
        ''' Rank, stoprank and stop names are this text with the rank number in front. Couplers use
        ''' it without a number.
        ''' </summary>
        Dim name As String
        ''' <summary>
        ''' Copied to the rank, where it sets NumberOfPipes and the last sample note.
        ''' </summary>
        Dim numberOfPipes As Integer
        ''' <summary>
        ''' Joined after subFolder with "/" to form the rank's sample folder.
        ''' </summary>
        Dim folder As String
        Dim subFolder As String
        Dim transpo As Integer
    End Structure

    ''' <summary>
    ''' VB array bounds are inclusive, so knob(96) holds 97 knobs, 0 to 96. Coupler, tremulant,
    ''' rank, stopRank and stopknob have the same size so that a knob ID indexes all of them
    ''' directly.
    ''' </summary>
    Public knob(96) As knobStructure
    ''' <summary>
    ''' division, enclosure and manual hold indices 0 to 6. A knob on a manual above 6 throws
    ''' IndexOutOfRangeException in prepare_enclosures and prepare_ranks.
    ''' </summary>
    Public division(6) As divisionStructure
    ''' <summary>
    ''' Indexed by knob ID. Only the slots of coupler knobs are filled and written.
    ''' </summary>
    Public coupler(96) As couplerStructure
    ''' <summary>
    ''' Indexed by knob ID like coupler. Only tremulant knob slots are filled.
    ''' </summary>
    Public tremulant(96) As tremulantStructure
    ''' <summary>
    ''' label(20) holds 21 labels, 0 to 20, and prepare_labels scans all of them.
    ''' </summary>
    Public label(20) As labelStructure
    ''' <summary>
    ''' Five slots exist, but make_bandeH fills and writes only 0 to 3.
    ''' </summary>
    Public bandeH(4) As bandehStructure
    ''' <summary>
    ''' Indexed by manual number, unlike the knob-indexed arrays around it.
    ''' </summary>
    Public enclosure(6) As swellBoxStructure
    ''' <summary>
    ''' Indexed by knob ID, while the consecutive rank number sits in rank(i).ID.
    ''' </summary>
    Public rank(96) As rankStructure
    Public stopRank(96) As stoprankStructure
    ''' <summary>
    ''' Indexed by knob ID and filled only for rank knobs from 1 upward.
    ''' </summary>
    Public stopknob(96) As stopStructure
    ''' <summary>
    ''' This module uses only isEnclosed of entries 1 to 5.
    ''' </summary>
    Public manual(6) As manualStructure

    ''' <summary>
    ''' This value sets the strip heights in make_bandeH and is echoed in the header.
    ''' </summary>
    Public nbrOfManuals As Integer = 5
    ''' <summary>
    ''' Written as "images/" plus this name for stage 01 of the console button style; buttonOff
    ''' supplies stage 00.
    ''' </summary>
    Public buttonOn As String = "yellow90x30_on.bmp"
    Public buttonOff As String = "yellow90x30_off.bmp"
    ''' <summary>
    ''' Every stop, coupler and tremulant refers to these ControlStyleIDs. make_CustomDisplayObjects
    ''' writes the styles under the same variables. They must stay clear of 3, 12, 13 and 20, which
    ''' are fixed elsewhere.
    ''' </summary>
    Public buttonID As Integer = 5
    ''' <summary>
    ''' jambButtonOn, jambButtonOff and jambButtonMask are shared by all three jamb style variants,
    ''' so whichever variant is written uses the same files.
    ''' </summary>
    Public jambButtonOn As String = "knob72on.bmp"
    Public jambButtonOff As String = "knob72off.bmp"
    Public jambButtonMask As String = "knob72mask.bmp"
    ''' <summary>
    ''' Written as the ControlStyleID of the jamb style that the checked radio button selects.
    ''' </summary>
    Public jambButtonID As Integer = 6
    ''' <summary>
    ''' Read only by make_CustomDisplayPage, to decide whether page 3 is declared.
    ''' </summary>
    Public needJamb2 As Boolean = False
    Public nbrOfLabels As Integer = 0

    ''' <summary>
    ''' This is written into every tremulant's FrequencyHz, with a decimal point whatever the culture.
    ''' </summary>
    Public tremulantFrequency As Single = 5.2
    ''' <summary>
    ''' OrganDefinitionFilename is built from this ID once, when the module starts.
    ''' </summary>
    Public UniqueOrganID As String = "891512"
    ''' <summary>
    ''' Written as Name in the general section.
    ''' </summary>
    Public organName As String = "Basilica Organ"
    Public ShortName As String = "Basilica"
    ''' <summary>
    ''' With the defaults, this is the literal prefix followed by the ID in brackets.
    ''' </summary>
    Public OrganDefinitionFilename As String = "Basilica (" & UniqueOrganID & ")"
    ''' <summary>
    ''' Both reverb values are copied into every rank element.
    ''' </summary>
    Public reverbMode As Integer = 1
    ''' <summary>
    ''' Copied into each rank's decay-length tag. Together with reverbMode it is the same for all
    ''' ranks.
    ''' </summary>
    Public reverbTime As Integer = 0

    Public PboxImageOn As Image
    Public PboxImageOff As Image
    ''' <summary>
    ''' Its Name and truncated Size style the text on the console buttons.
    ''' </summary>
    Public knobFont As Font
    ''' <summary>
    ''' Used for the jamb style's text, and read only when a jamb radio button is checked.
    ''' </summary>
    Public jambFont As Font
    ''' <summary>
    ''' This is the exclusive upper bound of the random wind-flow value written for each rank.
    ''' </summary>
    Public maxFlow As Integer

    ''' <summary>
    ''' The coupler array is indexed by knob ID, so it is sparse. One coupler element is appended
    ''' per coupler knob, in ascending knob order.
    ''' </summary>
    Public Sub prepare_couplers()
        ' Index order sets output order: coupler knobs 3 and 10 produce their elements in that
        ' order, whatever order they were created in.
        For i As Integer = 0 To 96 ' start at zero : keep all knob ID
            If knob(i).isCoupler Then
                ' ------------------------------------------------------------------'
                coupler(i).name = knob(i).name
                ' The code comes from the main form's lookup by the knob's name. The same name
                ' also becomes the display texts and DisplayName.
                coupler(i).couplerCode = Main.getCouplerCode(knob(i).name)
                ' The console display reuses the stop style, so couplers are drawn with the same
                ' button image and font as stops.
                coupler(i).styleID1 = buttonID
                coupler(i).x1 = knob(i).loc1.X
                coupler(i).y1 = knob(i).loc1.Y
                ' A style with jambButtonID exists in the output only if a jamb radio button is
                ' checked when make_CustomDisplayObjects runs.
                coupler(i).styleID2 = jambButtonID
                ' jamb is written as the second display's page ID. CInt rounds the Single to the
                ' nearest integer with ties to even, so 2.5 becomes 2.
                coupler(i).jamb = CInt(knob(i).jamb)
                coupler(i).x2 = knob(i).loc2.X
                coupler(i).y2 = knob(i).loc2.Y
                ' ------------------------------------------------------------------'
                coupler(i).knobNumber = "#ID " & i.ToString
                coupler(i).KnobName = knob(i).name
                ' make_coupler reads coupler(i), so every field above must be filled before this
                ' call.
                make_coupler(i)
                ' The progress text shows the knob index, not a count of couplers written.
                Main.LabelCodfInfo.Text = "Writing Coupler " & i.ToString
                ' Refresh repaints at once. The loop runs on the UI thread without yielding, so
                ' without it the label would only show its last text after the loop ends.
                Main.LabelCodfInfo.Refresh()
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Like the couplers, the tremulants are stored at the knob's index and appended in ascending
    ''' knob order.
    ''' </summary>
    Public Sub prepare_tremulants()
        ' Every knob index from 0 is checked, as for couplers, so tremulants come out in knob
        ' order.
        For i As Integer = 0 To 96 ' start at zero : keep all knob ID
            If knob(i).isTremulant Then
                ' ------------------------------------------------------------------'
                tremulant(i).name = knob(i).name
                ' Stored for make_tremulant, which builds the Name from the manual number.
                tremulant(i).manual = knob(i).manual
                ' The code is looked up from the manual alone, not from the knob. Every tremulant
                ' knob on one manual therefore gets that manual's code, and make_tremulant names
                ' each one "Tremulant: " plus the manual number.
                tremulant(i).tremulantCode = Main.GetTremulantCode(knob(i).manual)
                ' The console display uses buttonID, the same style as stops and couplers.
                tremulant(i).styleID1 = buttonID
                tremulant(i).x1 = knob(i).loc1.X
                tremulant(i).y1 = knob(i).loc1.Y
                tremulant(i).styleID2 = jambButtonID
                ' CInt rounds ties to even, so a jamb of 2.5 gives page 2 and 3.5 gives page 4.
                tremulant(i).jamb = CInt(knob(i).jamb)
                tremulant(i).x2 = knob(i).loc2.X
                tremulant(i).y2 = knob(i).loc2.Y
                ' ------------------------------------------------------------------'
                make_tremulant(i)
                Main.LabelCodfInfo.Text = "Writing tremulant " & i.ToString
                Main.LabelCodfInfo.Refresh()
            End If
        Next i
    End Sub
    ''' <summary>
    ''' This must run before prepare_ranks. Each rank copies knob.isEnclosed and knob.enclosureCode
    ''' when it is prepared, so later changes here would not reach the ranks.
    ''' </summary>
    Public Sub prepare_enclosures()
        ' The label is set once before the scan and is not updated during it.
        Main.LabelCodfInfo.Text = "Preparing Enclosures "
        Main.LabelCodfInfo.Refresh()
        ' Only manuals 1 to 5 are reset and tested, so manual 0 and manual 6 never produce an
        ' enclosure here.
        manual(5).isEnclosed = False
        manual(4).isEnclosed = False
        manual(3).isEnclosed = False
        manual(2).isEnclosed = False
        manual(1).isEnclosed = False
        ' The scan starts at knob 1, so knob 0 is never marked enclosed.
        For i As Integer = 1 To 96
            ' Only rank knobs count here, so a tremulant or coupler knob on its own never gives
            ' its manual an enclosure.
            If knob(i).isRank Then
                ' Recomputed every time, so a rank follows a swell box that was unticked since.
                knob(i).isEnclosed = False
                ' A manual gets an enclosure only if its checkbox is ticked and at least one rank
                ' knob sits on it. Ticking the box for a manual without ranks writes nothing for
                ' that manual.
                If knob(i).manual = 5 And Main.CheckBoxSwell_V.Checked = True Then
                    knob(i).isEnclosed = True
                    manual(5).isEnclosed = True
                    ' The knob keeps this lookup's result, and the enclosure takes it on the next
                    ' line. When several rank knobs sit on manual 5, the last one scanned decides
                    ' the enclosure's code.
                    knob(i).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).enclosureCode = knob(i).enclosureCode
                    ' All swell controls sit at x 940, stacked 90 px apart with manual 5 at the
                    ' top: 5 at 20, 4 at 110, 3 at 200, 2 at 290 and 1 at 380.
                    enclosure(knob(i).manual).x1 = 940
                    enclosure(knob(i).manual).y1 = 20
                End If
                ' The five tests are separate Ifs, but a knob has only one manual number, so at
                ' most one branch runs for each knob.
                If knob(i).manual = 4 And Main.CheckBoxSwell_IV.Checked = True Then
                    ' For manuals 1 to 4, the enclosure's code comes from a second lookup with the
                    ' same manual number rather than from a copy of the knob's value.
                    manual(4).isEnclosed = True
                    knob(i).isEnclosed = True
                    knob(i).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).x1 = 940
                    enclosure(knob(i).manual).y1 = 110
                End If
                ' Each rank knob on a ticked manual rewrites that manual's enclosure with the same
                ' position, so the last knob scanned on that manual sets the stored code.
                If knob(i).manual = 3 And Main.CheckBoxSwell_III.Checked = True Then
                    manual(3).isEnclosed = True
                    knob(i).isEnclosed = True
                    knob(i).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).x1 = 940
                    enclosure(knob(i).manual).y1 = 200
                End If
                If knob(i).manual = 2 And Main.CheckBoxSwell_II.Checked = True Then
                    manual(2).isEnclosed = True
                    knob(i).isEnclosed = True
                    knob(i).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).x1 = 940
                    enclosure(knob(i).manual).y1 = 290
                End If
                ' A knob on manual 0 or 6 matches no branch, so it ends the scan with isEnclosed
                ' False whatever it held before.
                If knob(i).manual = 1 And Main.CheckBoxSwell_I.Checked = True Then
                    manual(1).isEnclosed = True
                    knob(i).isEnclosed = True
                    knob(i).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).enclosureCode = Main.getEnclosureCode(knob(i).manual)
                    enclosure(knob(i).manual).x1 = 940
                    enclosure(knob(i).manual).y1 = 380
                End If
                ' This runs for every rank knob, enclosed or not, so the name is also set for
                ' manuals whose box is off. Only the isEnclosed tests below decide what is
                ' written.
                enclosure(knob(i).manual).name = "Enclosure Manual " & knob(i).manual.ToString
            End If
        Next i
        ' Enclosures are written from manual 5 down to 1, the same top-to-bottom order as their
        ' controls.
        If manual(5).isEnclosed Then make_enclosure(5)
        If manual(4).isEnclosed Then make_enclosure(4)
        If manual(3).isEnclosed Then make_enclosure(3)
        If manual(2).isEnclosed Then make_enclosure(2)
        If manual(1).isEnclosed Then make_enclosure(1)
    End Sub
    ''' <summary>
    ''' One rank element is appended per rank knob, from knob 1 to 96.
    ''' </summary>
    Public Sub prepare_ranks()
        ' records real ranks and links them to knobID or stops
        Dim n As Integer = 0
        ' n counts rank knobs only, so RankIDs have no gaps. Rank knobs 4, 9 and 15 become ranks
        ' 1, 2 and 3, stored at rank(4), rank(9) and rank(15).
        For i As Integer = 1 To 96
            If knob(i).isRank Then
                n = n + 1
                ' ------------------------------------------------------------------'
                rank(i).ID = n
                ' The stoprank and the stop built from this knob get the same number-and-name
                ' form, so all three share one name when the counts agree.
                rank(i).name = n.ToString & " " & knob(i).name
                ' For example, subFolder "Manuals" and folder "Piccolo_1" give
                ' "Manuals/Piccolo_1". make_rank matches exactly this combined form.
                rank(i).folder = knob(i).subFolder & "/" & knob(i).folder
                ' The manual sets the starting level below and the windchest code that make_rank
                ' writes as manual + 1.
                rank(i).manual = knob(i).manual
                rank(i).numberOfPipes = knob(i).numberOfPipes
                ' The rank follows a tremulant when its knob is marked tremulated. The tremulant's
                ' own switch comes from a separate knob that sets isTremulant.
                rank(i).hasTremulant = knob(i).isTremulated
                rank(i).tremulantCode = knob(i).tremulantCode
                ' Both enclosure fields are copied even when isEnclosed is False; in that case
                ' make_rank writes an empty code and ignores this one.
                rank(i).isEnclosed = knob(i).isEnclosed
                rank(i).enclosureCode = knob(i).enclosureCode
                ' ------------------------------------------------------------------'
                ' used in debug or testing phase
                rank(i).knobNumber = "#ID " & i.ToString
                ' make_rank writes this as a second trace comment, so each rank in the output can
                ' be matched to its knob by name.
                rank(i).KnobName = knob(i).name
                ' "P" marks a pedal rank knob and "R" any other. make_rank puts the letter in
                ' front of the knob number in its trace comment.
                rank(i).knobReloadCode = IIf(knob(i).isPedalRank, "P", "R")
                ' The division is indexed by the manual number, so a rank's level starts from its
                ' own manual's volume.
                rank(i).vol36 = division(knob(i).manual).volume
                rank(i).vol96 = division(knob(i).manual).volume
                ' make_rank reads rank(i), so it is called only after all fields are set.
                make_rank(i)
                ' The progress text shows the knob index of the rank just written.
                Main.LabelCodfInfo.Text = "Writing Rank " & i.ToString
                Main.LabelCodfInfo.Refresh()
            End If
        Next
    End Sub
    ''' <summary>
    ''' One stoprank is appended per rank knob, linking its stop code to its rank number.
    ''' </summary>
    Public Sub prepare_stopRanks()
        ' n restarts at 0 on every call, so generating twice gives the same RankIDs both times.
        Dim n As Integer = 0
        For i As Integer = 0 To 96 ' start at zero : keep all knob ID
            If knob(i).isRank Then
                n = n + 1

                ' ------------------------------------------------------------------'
                stopRank(i).name = n.ToString & " " & knob(i).name
                stopRank(i).stopCode = knob(i).stopcode
                ' n has to equal the RankID that prepare_ranks gave this knob's rank. Both loops
                ' count rank knobs in ascending knob order. The two counts agree only while knob 0
                ' is not a rank, because prepare_ranks starts at 1.
                stopRank(i).rankID = n
                ' The mapping is fixed at 61 keys starting at note 36, so keys 36 to 96, whatever
                ' numberOfKeys the division has.
                stopRank(i).numberOfKeys = 61
                ' make_stoprank reads only stopRank(i), which is complete at this point.
                make_stoprank(i)
                Main.LabelCodfInfo.Text = "Writing SopRank " & i.ToString
                Main.LabelCodfInfo.Refresh()
            End If
        Next i
    End Sub
    ''' <summary>
    ''' One stop element is appended per rank knob, from knob 1 to 96, numbered the same way as the
    ''' ranks.
    ''' </summary>
    Public Sub prepare_stops()
        ' Counting from knob 1, exactly as prepare_ranks does, makes stop n and rank n come from
        ' the same knob.
        Dim n As Integer = 0
        For i As Integer = 1 To 96
            If knob(i).isRank Then
                n = n + 1

                ' ------------------------------------------------------------------'
                stopknob(i).name = n.ToString & " " & knob(i).name
                stopknob(i).displayname = n.ToString & " " & knob(i).name ' can be not the same 
                ' The stoprank built from this knob carries the same code, which is how the stop
                ' reaches its rank.
                stopknob(i).stopCode = knob(i).stopcode
                ' The default text is the full name. A name that is just "#" ends up as empty text
                ' after the strip below.
                stopknob(i).text = knob(i).name
                ' The leading "#" is dropped only from the on-screen text: "#Flute" shows as
                ' "Flute", while name and displayname keep the "#". A rank knob's name must not be
                ' empty, since Substring(0, 1) on "" throws ArgumentOutOfRangeException.
                If knob(i).name.Substring(0, 1) = "#" Then stopknob(i).text = knob(i).name.Substring(1, Len(knob(i).name) - 1)
                stopknob(i).styleID1 = buttonID
                stopknob(i).x1 = knob(i).loc1.X
                stopknob(i).y1 = knob(i).loc1.Y
                ' The jamb display uses jambButtonID, so it depends on a jamb style having been
                ' chosen.
                stopknob(i).styleID2 = jambButtonID
                ' The same CInt rounding as couplers and tremulants, so all three kinds of control
                ' land on the same page for the same jamb value.
                stopknob(i).jamb = CInt(knob(i).jamb)
                stopknob(i).x2 = knob(i).loc2.X
                stopknob(i).y2 = knob(i).loc2.Y
                ' ------------------------------------------------------------------'
                make_Stop(i)
                Main.LabelCodfInfo.Text = "Writing Stop " & i.ToString
                Main.LabelCodfInfo.Refresh()
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Labels are written in index order from 0 to UBound(label). Only entries with isUsed set
    ''' produce output.
    ''' </summary>
    Public Sub prepare_labels()
        For i As Integer = 0 To UBound(label)
            ' make_labels writes a bare customdisplaylabel, so the caller has to open and close an
            ' ObjectList around this loop. Unused slots are skipped without output.
            If label(i).isUsed Then make_labels(i)
        Next i
    End Sub
    ''' <summary>
    ''' This empties the text box, so it must be the first writer. Every other make_ routine appends
    ''' to what is already there.
    ''' </summary>
    Public Sub make_Header()
        ' Starting from an empty string discards any output left from an earlier generation.
        Main.RtbCODF.Text = ""
        ' The declaration states UTF-8. The actual encoding depends on how the text is later
        ' saved.
        Main.RtbCODF.Text += "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
        ' Opens the root element that every later ObjectList sits inside.
        Main.RtbCODF.Text += "<Hauptwerk FileFormat = ""CustomOrgan"" FileFormatVersion = ""4.0"">" & vbCrLf
        ' register.version is read from another module and appears only inside a comment.
        Main.RtbCODF.Text += "<!-- Basilica version " & register.version & " -->" & vbCrLf
        ' This is only an echo; the number of division elements depends on how many times
        ' make_Division is called.
        Main.RtbCODF.Text += "<!-- " & nbrOfManuals & " manuals -->" & vbCrLf
        ' Only divisions 0 to 5 are listed. Each Single is formatted by the current culture.
        Main.RtbCODF.Text += "<!-- Volume  " & division(0).volume & " -->" & vbCrLf
        Main.RtbCODF.Text += "<!-- Volume  " & division(1).volume & " -->" & vbCrLf
        Main.RtbCODF.Text += "<!-- Volume  " & division(2).volume & " -->" & vbCrLf
        Main.RtbCODF.Text += "<!-- Volume  " & division(3).volume & " -->" & vbCrLf
        Main.RtbCODF.Text += "<!-- Volume  " & division(4).volume & " -->" & vbCrLf
        Main.RtbCODF.Text += "<!-- Volume  " & division(5).volume & " -->" & vbCrLf
        Main.RtbCODF.Text += "<!-- copyright : Copyright © NOS 2014-->" & vbCrLf
        ' A blank line separates each section in the text; it has no meaning in the XML.
        Main.RtbCODF.Text += "" & vbCrLf
    End Sub
    ''' <summary>
    ''' Fixed organ-wide settings. The four Y/N flags follow the form's checkboxes.
    ''' </summary>
    Public Sub make_General()
        ' Opens the general section in its own ObjectList, so the caller adds no wrapper here.
        Main.RtbCODF.Text += "<ObjectList ObjectType = ""_general"">" & vbCrLf
        Main.RtbCODF.Text += "<_general>" & vbCrLf
        Main.RtbCODF.Text += "<Sys_ObjectID>1</Sys_ObjectID>" & vbCrLf
        ' Written as text, so the ID's digits go through exactly as stored, leading zeros
        ' included.
        Main.RtbCODF.Text += "<UniqueOrganID>" & UniqueOrganID & "</UniqueOrganID>" & vbCrLf
        Main.RtbCODF.Text += "<Name>" & organName & "</Name>" & vbCrLf
        Main.RtbCODF.Text += "<ShortName>" & ShortName & "</ShortName>" & vbCrLf
        ' Built from UniqueOrganID when the module starts. With the defaults it is the literal
        ' prefix followed by the ID in brackets.
        Main.RtbCODF.Text += "<OrganDefinitionFilenameExcludingExtension>" & OrganDefinitionFilename & "</OrganDefinitionFilenameExcludingExtension>" & vbCrLf
        Main.RtbCODF.Text += "<CurrentHauptwerkVersion>4</CurrentHauptwerkVersion>" & vbCrLf
        Main.RtbCODF.Text += "<SampleRateCode>2</SampleRateCode>" & vbCrLf
        Main.RtbCODF.Text += "<VisualAppearanceCode>1</VisualAppearanceCode>" & vbCrLf
        ' The same package number is written as a literal in make_required, the display pages, the
        ' samples and the image styles, so changing it means changing every copy.
        Main.RtbCODF.Text += "<CustomOrganInfo_InstallationPackageID>001512</CustomOrganInfo_InstallationPackageID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomOrganInfo_InfoFilename>infos.pdf</CustomOrganInfo_InfoFilename>" & vbCrLf
        ' Enclosure controls at x 940 and the knob positions from the form have to fit inside this
        ' 1024 by 680 console.
        Main.RtbCODF.Text += "<CustomDisplay_ConsoleWidthPixels>1024</CustomDisplay_ConsoleWidthPixels>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay_ConsoleHeightPixels>680</CustomDisplay_ConsoleHeightPixels>" & vbCrLf
        ' IIf returns an Object, which the concatenation turns into the text "Y" or "N".
        Main.RtbCODF.Text += "<CustomDisplay_EnableStdPages_Controls>" & IIf(Main.CheckBoxControls.Checked, "Y", "N") & "</CustomDisplay_EnableStdPages_Controls>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay_EnableStdPages_Keyboards>" & IIf(Main.CheckBoxKeyboards.Checked, "Y", "N") & "</CustomDisplay_EnableStdPages_Keyboards>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay_EnableStdPages_Wind>" & IIf(Main.CheckBoxWinds.Checked, "Y", "N") & "</CustomDisplay_EnableStdPages_Wind>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay_EnableStdPages_Enclosures>" & IIf(Main.CheckBoxEnclosures.Checked, "Y", "N") & "</CustomDisplay_EnableStdPages_Enclosures>" & vbCrLf
        ' Page 1 is the "Console" page from make_CustomDisplayPage. Stops, couplers, tremulants
        ' and enclosures all put their first display there.
        Main.RtbCODF.Text += "<CustomDisplay_DefaultDisplayPageID>1</CustomDisplay_DefaultDisplayPageID>" & vbCrLf
        ' The piston and setter fields of display 1 stay empty, and those of display 2 are empty
        ' or zero; nothing in this module fills them.
        Main.RtbCODF.Text += "<CustomDisplay1_Generals_NumberDisplayed></CustomDisplay1_Generals_NumberDisplayed>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_Generals_DisplayPageID></CustomDisplay1_Generals_DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_Generals_ControlStyleID></CustomDisplay1_Generals_ControlStyleID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_Generals_FirstDisplayedPistonPos_X></CustomDisplay1_Generals_FirstDisplayedPistonPos_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_Generals_FirstDisplayedPistonPos_Y></CustomDisplay1_Generals_FirstDisplayedPistonPos_Y>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_Generals_LastDisplayedPistonPos_X></CustomDisplay1_Generals_LastDisplayedPistonPos_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_Generals_LastDisplayedPistonPos_Y></CustomDisplay1_Generals_LastDisplayedPistonPos_Y>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_GeneralCancel_DisplayPageID></CustomDisplay1_GeneralCancel_DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_GeneralCancel_Text></CustomDisplay1_GeneralCancel_Text>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_GeneralCancel_ControlStyleID></CustomDisplay1_GeneralCancel_ControlStyleID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_GeneralCancel_PosPixels_X></CustomDisplay1_GeneralCancel_PosPixels_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_GeneralCancel_PosPixels_Y></CustomDisplay1_GeneralCancel_PosPixels_Y>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_SetterSwitch_DisplayPageID></CustomDisplay1_SetterSwitch_DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_SetterSwitch_Text></CustomDisplay1_SetterSwitch_Text>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_SetterSwitch_ControlStyleID></CustomDisplay1_SetterSwitch_ControlStyleID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_SetterSwitch_PosPixels_X></CustomDisplay1_SetterSwitch_PosPixels_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay1_SetterSwitch_PosPixels_Y></CustomDisplay1_SetterSwitch_PosPixels_Y>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_Generals_DisplayPageID></CustomDisplay2_Generals_DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_Generals_NumberDisplayed>0</CustomDisplay2_Generals_NumberDisplayed>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_Generals_ControlStyleID></CustomDisplay2_Generals_ControlStyleID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_Generals_FirstDisplayedPistonPos_X>0</CustomDisplay2_Generals_FirstDisplayedPistonPos_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_Generals_FirstDisplayedPistonPos_Y>0</CustomDisplay2_Generals_FirstDisplayedPistonPos_Y>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_Generals_LastDisplayedPistonPos_X>0</CustomDisplay2_Generals_LastDisplayedPistonPos_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_Generals_LastDisplayedPistonPos_Y>0</CustomDisplay2_Generals_LastDisplayedPistonPos_Y>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_GeneralCancel_DisplayPageID></CustomDisplay2_GeneralCancel_DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_GeneralCancel_Text></CustomDisplay2_GeneralCancel_Text>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_GeneralCancel_ControlStyleID></CustomDisplay2_GeneralCancel_ControlStyleID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_GeneralCancel_PosPixels_X>0</CustomDisplay2_GeneralCancel_PosPixels_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_GeneralCancel_PosPixels_Y>0</CustomDisplay2_GeneralCancel_PosPixels_Y>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_SetterSwitch_DisplayPageID></CustomDisplay2_SetterSwitch_DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_SetterSwitch_Text></CustomDisplay2_SetterSwitch_Text>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_SetterSwitch_ControlStyleID></CustomDisplay2_SetterSwitch_ControlStyleID>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_SetterSwitch_PosPixels_X>0</CustomDisplay2_SetterSwitch_PosPixels_X>" & vbCrLf
        Main.RtbCODF.Text += "<CustomDisplay2_SetterSwitch_PosPixels_Y>0</CustomDisplay2_SetterSwitch_PosPixels_Y>" & vbCrLf
        Main.RtbCODF.Text += "</_general>" & vbCrLf
        Main.RtbCODF.Text += "</ObjectList>" & vbCrLf
        Main.RtbCODF.Text += "" & vbCrLf
    End Sub
    ''' <summary>
    ''' Writes one fixed required-package entry in its own ObjectList, reading no module state and
    ''' no form control.
    ''' </summary>
    Public Sub make_required()
        Main.RtbCODF.Text += "<ObjectList ObjectType = ""requiredinstallationpackage"">" & vbCrLf
        Main.RtbCODF.Text += "<requiredinstallationpackage>" & vbCrLf
        ' The same package number that the other writers use for samples, images and backgrounds.
        Main.RtbCODF.Text += "<InstallationPackageID>001512</InstallationPackageID>" & vbCrLf
        Main.RtbCODF.Text += "<Name>BASILICA</Name>" & vbCrLf
        Main.RtbCODF.Text += "<ShortName>Basilica</ShortName>" & vbCrLf
        Main.RtbCODF.Text += "<PackageSupplierID>000051</PackageSupplierID>" & vbCrLf
        Main.RtbCODF.Text += "<SupplierName>Northfield Organ Studio</SupplierName>" & vbCrLf
        ' Written as literal text, so the current culture cannot change "1.00".
        Main.RtbCODF.Text += "<MinimumPackageVersion>1.00</MinimumPackageVersion>" & vbCrLf
        Main.RtbCODF.Text += "</requiredinstallationpackage>" & vbCrLf
        Main.RtbCODF.Text += "</ObjectList>" & vbCrLf
        Main.RtbCODF.Text += "" & vbCrLf
    End Sub
    ''' <summary>
    ''' Page IDs: 1 is the console, 2 the left jamb, 3 the right jamb (only with needJamb2), and 4
    ''' the background image page. Every jamb value on a knob or strip must name one of these.
    ''' </summary>
    Public Sub make_CustomDisplayPage()
        ' Each page carries its own DisplayPageID, so the order written here does not decide the
        ' IDs.
        Main.RtbCODF.Text += "<ObjectList ObjectType=""customdisplaypage"">" & vbCrLf
        Main.RtbCODF.Text += "<customdisplaypage>" & vbCrLf
        ' Page 4 has its own background image, while the console and jamb pages share
        ' Background-001.
        Main.RtbCODF.Text += "<DisplayPageID>4</DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<Name>BASILICA</Name>" & vbCrLf
        Main.RtbCODF.Text += "<BackgroundImageFilename>Images/Basilica.png</BackgroundImageFilename>" & vbCrLf
        Main.RtbCODF.Text += "<BackgroundImageFileInstallationPackageID>001512</BackgroundImageFileInstallationPackageID>" & vbCrLf
        Main.RtbCODF.Text += "</customdisplaypage>" & vbCrLf
        Main.RtbCODF.Text += "<customdisplaypage>" & vbCrLf
        ' Matches the default page ID written in make_General and the first-display page of every
        ' stop, coupler, tremulant and enclosure.
        Main.RtbCODF.Text += "<DisplayPageID>1</DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<Name>Console</Name>" & vbCrLf
        Main.RtbCODF.Text += "<BackgroundImageFilename>Images/Background-001.png</BackgroundImageFilename>" & vbCrLf
        Main.RtbCODF.Text += "<BackgroundImageFileInstallationPackageID>001512</BackgroundImageFileInstallationPackageID>" & vbCrLf
        Main.RtbCODF.Text += "</customdisplaypage>" & vbCrLf
        Main.RtbCODF.Text += "" & vbCrLf
        Main.RtbCODF.Text += "<customdisplaypage>" & vbCrLf
        ' Page 2 is always declared, so a jamb value of 2 is always a valid page.
        Main.RtbCODF.Text += "<DisplayPageID>2</DisplayPageID>" & vbCrLf
        Main.RtbCODF.Text += "<Name>Left Jamb</Name>" & vbCrLf
        Main.RtbCODF.Text += "<BackgroundImageFilename>Images/Background-001.png</BackgroundImageFilename>" & vbCrLf
        Main.RtbCODF.Text += "<BackgroundImageFileInstallationPackageID>001512</BackgroundImageFileInstallationPackageID>" & vbCrLf
        Main.RtbCODF.Text += "</customdisplaypage>" & vbCrLf

        ' Page 3 exists only when needJamb2 is set. Anything whose jamb is 3, including bandeH
        ' strips 2 and 3, points at this page.
        If needJamb2 Then
            Main.RtbCODF.Text += "" & vbCrLf
            Main.RtbCODF.Text += "<customdisplaypage>" & vbCrLf
            Main.RtbCODF.Text += "<DisplayPageID>3</DisplayPageID>" & vbCrLf
            Main.RtbCODF.Text += "<Name>Right Jamb</Name>" & vbCrLf
            Main.RtbCODF.Text += "<BackgroundImageFilename>Images/Background-001.png</BackgroundImageFilename>" & vbCrLf
            Main.RtbCODF.Text += "<BackgroundImageFileInstallationPackageID>001512</BackgroundImageFileInstallationPackageID>" & vbCrLf
            Main.RtbCODF.Text += "</customdisplaypage>" & vbCrLf
        End If

        ' Closes the single list holding pages 1, 2 and 4, and page 3 when it is declared.
        Main.RtbCODF.Text += "</ObjectList>" & vbCrLf
        Main.RtbCODF.Text += "" & vbCrLf

    End Sub
    ''' <summary>
    ''' This writes a single division element with no ObjectList around it; the caller supplies the
    ''' wrapper. The text is built in a local string and appended once, rather than rewriting the
    ''' box's text for every tag.
    ''' </summary>
    Public Sub make_Division(nbr As Integer)
        ' The label is set on every call, so with several divisions it shows the same text each
        ' time.
        Main.LabelCodfInfo.Text = "Writing Divisions"
        Main.LabelCodfInfo.Refresh()
        ' Each tag is added to line, and the box is written once at the end.
        Dim line As String = ""
        line += "<division>" & vbCrLf
        ' nbr indexes division directly, so it must be 0 to 6.
        line += "<DivisionCode>" & division(nbr).code & "</DivisionCode>" & vbCrLf
        line += "<Name>" & division(nbr).name & "</Name>" & vbCrLf
        line += "<ShortName>" & division(nbr).shortName & "</ShortName>" & vbCrLf
        ' The key count, counted upward from the first key at note 36.
        line += "<NumberOfKeys>" & division(nbr).numberOfKeys & "</NumberOfKeys>" & vbCrLf
        ' Note 36 is also the first pipe in make_rank and the first mapped key in make_stoprank.
        ' All three must change together.
        line += "<MIDINoteNumOfFirstKey>36</MIDINoteNumOfFirstKey>" & vbCrLf
        line += "<NumberOfKeyActionNodesIfDifferentFromNumberOfKeys>0</NumberOfKeyActionNodesIfDifferentFromNumberOfKeys>" & vbCrLf
        line += "<MIDINoteNumOfFirstKeyActionNodeIfDifferentFromFirstKey>0</MIDINoteNumOfFirstKeyActionNodeIfDifferentFromFirstKey>" & vbCrLf
        line += "<AccessibleForMIDIInputAndOutput>Y</AccessibleForMIDIInputAndOutput>" & vbCrLf
        ' The wind model values are the same literals for every division; only code, names, key
        ' count and keyboard placement vary between divisions.
        line += "<WindModel_EnableWindModel>Y</WindModel_EnableWindModel>" & vbCrLf
        line += "<WindModel_TotalResrvrAndWndchstVolMetresCubed>2</WindModel_TotalResrvrAndWndchstVolMetresCubed>" & vbCrLf
        line += "<WindModel_AreaOfReservoirTableMetresSquared>1.8</WindModel_AreaOfReservoirTableMetresSquared>" & vbCrLf
        line += "<WindModel_ResrvrBellowsPositiveDampingCoeff>25</WindModel_ResrvrBellowsPositiveDampingCoeff>" & vbCrLf
        line += "<WindModel_WindchestPressureDropPctAtMaxLoad>2</WindModel_WindchestPressureDropPctAtMaxLoad>" & vbCrLf
        ' The key-action noise rank fields are left empty, and random note choice is off.
        line += "<PercussiveEngagingKeyActionNoise_RankID></PercussiveEngagingKeyActionNoise_RankID>" & vbCrLf
        line += "<PercussiveEngagingKeyActionNoise_ChooseMIDINoteNumRandomly>N</PercussiveEngagingKeyActionNoise_ChooseMIDINoteNumRandomly>" & vbCrLf
        line += "<PercussiveDisengagingKeyActionNoise_RankID></PercussiveDisengagingKeyActionNoise_RankID>" & vbCrLf
        line += "<PercussiveDisengagingKeyActionNoise_ChooseMIDINoteNumRandomly>N</PercussiveDisengagingKeyActionNoise_ChooseMIDINoteNumRandomly>" & vbCrLf
        line += "<SustainingKeyActionNoise_RankID></SustainingKeyActionNoise_RankID>" & vbCrLf
        line += "<SustainingKeyActionNoise_ChooseMIDINoteNumberRandomly>N</SustainingKeyActionNoise_ChooseMIDINoteNumberRandomly>" & vbCrLf
        line += "<CustomDisplay1_Divisionals_DisplayPageID></CustomDisplay1_Divisionals_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay1_Divisionals_NumberDisplayed></CustomDisplay1_Divisionals_NumberDisplayed>" & vbCrLf
        line += "<CustomDisplay1_Divisionals_ControlStyleID></CustomDisplay1_Divisionals_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_Divisionals_FirstDisplayedPistonPos_X></CustomDisplay1_Divisionals_FirstDisplayedPistonPos_X>" & vbCrLf
        line += "<CustomDisplay1_Divisionals_FirstDisplayedPistonPos_Y></CustomDisplay1_Divisionals_FirstDisplayedPistonPos_Y>" & vbCrLf
        line += "<CustomDisplay1_Divisionals_LastDisplayedPistonPos_X></CustomDisplay1_Divisionals_LastDisplayedPistonPos_X>" & vbCrLf
        line += "<CustomDisplay1_Divisionals_LastDisplayedPistonPos_Y></CustomDisplay1_Divisionals_LastDisplayedPistonPos_Y>" & vbCrLf
        line += "<CustomDisplay1_DivisionalCancel_DisplayPageID></CustomDisplay1_DivisionalCancel_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay1_DivisionalCancel_Text></CustomDisplay1_DivisionalCancel_Text>" & vbCrLf
        line += "<CustomDisplay1_DivisionalCancel_ControlStyleID></CustomDisplay1_DivisionalCancel_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_DivisionalCancel_PosPixels_X></CustomDisplay1_DivisionalCancel_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_DivisionalCancel_PosPixels_Y></CustomDisplay1_DivisionalCancel_PosPixels_Y>" & vbCrLf
        ' The keyboard is drawn on page displayPage using keyboard style styleID. Style 1 is the
        ' only one make_Manual writes.
        line += "<CustomDisplay1_Keyboard_DisplayPageID>" & division(nbr).displayPage & "</CustomDisplay1_Keyboard_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay1_Keyboard_KeyboardStyleID>" & division(nbr).styleID & "</CustomDisplay1_Keyboard_KeyboardStyleID>" & vbCrLf
        ' Pixel position of the keyboard on displayPage.
        line += "<CustomDisplay1_Keyboard_PosPixels_X>" & division(nbr).X & "</CustomDisplay1_Keyboard_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_Keyboard_PosPixels_Y>" & division(nbr).Y & "</CustomDisplay1_Keyboard_PosPixels_Y>" & vbCrLf
        ' The second display gets no divisionals and no keyboard: its page and style fields are
        ' empty and its positions zero.
        line += "<CustomDisplay2_Divisionals_DisplayPageID></CustomDisplay2_Divisionals_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_Divisionals_NumberDisplayed>0</CustomDisplay2_Divisionals_NumberDisplayed>" & vbCrLf
        line += "<CustomDisplay2_Divisionals_ControlStyleID></CustomDisplay2_Divisionals_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_Divisionals_FirstDisplayedPistonPos_X>0</CustomDisplay2_Divisionals_FirstDisplayedPistonPos_X>" & vbCrLf
        line += "<CustomDisplay2_Divisionals_FirstDisplayedPistonPos_Y>0</CustomDisplay2_Divisionals_FirstDisplayedPistonPos_Y>" & vbCrLf
        line += "<CustomDisplay2_Divisionals_LastDisplayedPistonPos_X>0</CustomDisplay2_Divisionals_LastDisplayedPistonPos_X>" & vbCrLf
        line += "<CustomDisplay2_Divisionals_LastDisplayedPistonPos_Y>0</CustomDisplay2_Divisionals_LastDisplayedPistonPos_Y>" & vbCrLf
        line += "<CustomDisplay2_DivisionalCancel_DisplayPageID></CustomDisplay2_DivisionalCancel_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_DivisionalCancel_Text></CustomDisplay2_DivisionalCancel_Text>" & vbCrLf
        line += "<CustomDisplay2_DivisionalCancel_ControlStyleID></CustomDisplay2_DivisionalCancel_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_DivisionalCancel_PosPixels_X>0</CustomDisplay2_DivisionalCancel_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_DivisionalCancel_PosPixels_Y>0</CustomDisplay2_DivisionalCancel_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay2_Keyboard_DisplayPageID></CustomDisplay2_Keyboard_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_Keyboard_KeyboardStyleID></CustomDisplay2_Keyboard_KeyboardStyleID>" & vbCrLf
        line += "<CustomDisplay2_Keyboard_PosPixels_X>0</CustomDisplay2_Keyboard_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_Keyboard_PosPixels_Y>0</CustomDisplay2_Keyboard_PosPixels_Y>" & vbCrLf
        line += "</division>" & vbCrLf
        line += "" & vbCrLf
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' One keyboard style with ID 1, in its own ObjectList. Naturals are 12 px apart, so 61 keys
    ''' from C (36 naturals) span about 36 × 12 = 432 px.
    ''' </summary>
    Public Sub make_Manual()
        ' Unlike make_Division, this writes its own ObjectList, so it stands as a complete
        ' section.
        Main.RtbCODF.Text += "<ObjectList ObjectType = ""customdisplaykeyboardstyle"">" & vbCrLf
        Main.RtbCODF.Text += "<customdisplaykeyboardstyle>" & vbCrLf
        Main.RtbCODF.Text += "<Name>manual 1</Name>" & vbCrLf
        Main.RtbCODF.Text += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
        ' The ID that every division's styleID must name for its keyboard.
        Main.RtbCODF.Text += "<KeyboardStyleID>1</KeyboardStyleID>" & vbCrLf
        ' Every key image comes from the setman001 folder, and each key shape has up, down and
        ' mask images except where a mask is left empty.
        Main.RtbCODF.Text += "<KeyShapeImageFilename_CF_KeyUp>setman001/CFup.bmp</KeyShapeImageFilename_CF_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_CF_KeyDown>setman001/CFdown.bmp</KeyShapeImageFilename_CF_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_CF_Mask>setman001/CFmask.bmp</KeyShapeImageFilename_CF_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_D_KeyUp>setman001/Dup.bmp</KeyShapeImageFilename_D_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_D_KeyDown>setman001/Ddown.bmp</KeyShapeImageFilename_D_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_D_Mask>setman001/Dmask.bmp</KeyShapeImageFilename_D_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_EB_KeyUp>setman001/EBup.bmp</KeyShapeImageFilename_EB_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_EB_KeyDown>setman001/EBdown.bmp</KeyShapeImageFilename_EB_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_EB_Mask>setman001/EBmask.bmp</KeyShapeImageFilename_EB_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_G_KeyUp>setman001/Gup.bmp</KeyShapeImageFilename_G_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_G_KeyDown>setman001/Gdown.bmp</KeyShapeImageFilename_G_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_G_Mask>setman001/Gmask.bmp</KeyShapeImageFilename_G_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_A_KeyUp>setman001/Aup.bmp</KeyShapeImageFilename_A_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_A_KeyDown>setman001/Adown.bmp</KeyShapeImageFilename_A_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_A_Mask>setman001/Amask.bmp</KeyShapeImageFilename_A_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_Sharp_KeyUp>setman001/sharpup.bmp</KeyShapeImageFilename_Sharp_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_Sharp_KeyDown>setman001/Sharpdown.bmp</KeyShapeImageFilename_Sharp_KeyDown>" & vbCrLf
        ' The sharp and whole-natural masks are written empty.
        Main.RtbCODF.Text += "<KeyShapeImageFilename_Sharp_Mask></KeyShapeImageFilename_Sharp_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_WholeNatural_KeyUp>setman001/Wholeup.bmp</KeyShapeImageFilename_WholeNatural_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_WholeNatural_KeyDown>setman001/wholedown.bmp</KeyShapeImageFilename_WholeNatural_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_WholeNatural_Mask></KeyShapeImageFilename_WholeNatural_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_FirstKeyDA_KeyUp>setman001/FirstKeyDAup.bmp</KeyShapeImageFilename_FirstKeyDA_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_FirstKeyDA_KeyDown>setman001/FirstKeyDAdown.bmp</KeyShapeImageFilename_FirstKeyDA_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_FirstKeyDA_Mask>setman001/FirstKeyDAmask.bmp</KeyShapeImageFilename_FirstKeyDA_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_FirstKeyG_KeyUp>setman001/FirstKeyGup.bmp</KeyShapeImageFilename_FirstKeyG_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_FirstKeyG_KeyDown>setman001/FirstKeyGdown.bmp</KeyShapeImageFilename_FirstKeyG_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_FirstKeyG_Mask>setman001/FirstKeyGmask.bmp</KeyShapeImageFilename_FirstKeyG_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_LastKeyDG_KeyUp>setman001/LastKeyDGup.bmp</KeyShapeImageFilename_LastKeyDG_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_LastKeyDG_KeyDown>setman001/LastKeyDGdown.bmp</KeyShapeImageFilename_LastKeyDG_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_LastKeyDG_Mask>setman001/EBmask.bmp</KeyShapeImageFilename_LastKeyDG_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_LastKeyA_KeyUp>setman001/LastKeyAup.bmp</KeyShapeImageFilename_LastKeyA_KeyUp>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_LastKeyA_KeyDown>setman001/LastKeyAdown.bmp</KeyShapeImageFilename_LastKeyA_KeyDown>" & vbCrLf
        Main.RtbCODF.Text += "<KeyShapeImageFilename_LastKeyA_Mask>setman001/LastKeyAmask.bmp</KeyShapeImageFilename_LastKeyA_Mask>" & vbCrLf
        Main.RtbCODF.Text += "<HorizSpacingPixels_LeftOfNaturalFromLeftOfNatural>12</HorizSpacingPixels_LeftOfNaturalFromLeftOfNatural>" & vbCrLf
        ' From C, the C-sharp starts 8 px to the right and D starts 4 px after that sharp, 12 px
        ' in all, matching the natural spacing. F, F-sharp and G follow the same pattern.
        Main.RtbCODF.Text += "<HorizSpacingPixels_LeftOfCFSharpFromLeftOfCF>8</HorizSpacingPixels_LeftOfCFSharpFromLeftOfCF>" & vbCrLf
        ' From D, the D-sharp starts 10 px to the right and E starts 2 px after it, again 12 px.
        ' A, A-sharp and B follow the same pattern.
        Main.RtbCODF.Text += "<HorizSpacingPixels_LeftOfDASharpFromLeftOfDA>10</HorizSpacingPixels_LeftOfDASharpFromLeftOfDA>" & vbCrLf
        ' From G, the G-sharp starts 10 px to the right and A starts 2 px after it, 12 px from G
        ' to A.
        Main.RtbCODF.Text += "<HorizSpacingPixels_LeftOfGSharpFromLeftOfG>10</HorizSpacingPixels_LeftOfGSharpFromLeftOfG>" & vbCrLf
        Main.RtbCODF.Text += "<HorizSpacingPixels_LeftOfDGFromLeftOfCFSharp>4</HorizSpacingPixels_LeftOfDGFromLeftOfCFSharp>" & vbCrLf
        Main.RtbCODF.Text += "<HorizSpacingPixels_LeftOfEBFromLeftOfDASharp>2</HorizSpacingPixels_LeftOfEBFromLeftOfDASharp>" & vbCrLf
        Main.RtbCODF.Text += "<HorizSpacingPixels_LeftOfAFromLeftOfGSharp>2</HorizSpacingPixels_LeftOfAFromLeftOfGSharp>" & vbCrLf
        ' Naturals respond across their full 12 px width, from 0 to 12.
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_LeftX>" & vbCrLf
        ' Naturals respond only in rows 30 to 51, below the sharps, which cover rows 0 to 29.
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_TopY>30</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_TopY>" & vbCrLf
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_RightX>12</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_RightX>" & vbCrLf
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_BottomY>51</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Natural_BottomY>" & vbCrLf
        ' A sharp responds over 0 to 7 px across and 0 to 29 px down.
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_LeftX>" & vbCrLf
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_TopY>" & vbCrLf
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_RightX>7</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_RightX>" & vbCrLf
        Main.RtbCODF.Text += "<ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_BottomY>29</ClickableAreaPosPixelsRelativeToTopLeftOfKey_Sharp_BottomY>" & vbCrLf
        Main.RtbCODF.Text += "</customdisplaykeyboardstyle>" & vbCrLf
        Main.RtbCODF.Text += "</ObjectList>" & vbCrLf
        Main.RtbCODF.Text += "" & vbCrLf
    End Sub
    ''' <summary>
    ''' One coupler element is appended. The same name fills Name (prefixed "Coupler: "), both
    ''' display texts and DisplayName.
    ''' </summary>
    Public Sub make_coupler(nbr As Integer)
        ' The whole element is built in line and appended once at the end.
        Dim line As String = ""

        line += "<coupler>" & vbCrLf
        ' These XML comments carry the knob ID so that an element in the output can be traced back
        ' to its knob. A knob name containing "--" would produce an invalid XML comment.
        line += "<!--C" & coupler(nbr).knobNumber & "-->" & vbCrLf
        ' Names go into the XML without escaping, so a name containing & or < makes the document
        ' unreadable to an XML parser. The same applies to every name and text written in this
        ' module.
        line += "<!--" & coupler(nbr).KnobName & "-->" & vbCrLf
        line += "<CouplerCode>" & coupler(nbr).couplerCode & "</CouplerCode>" & vbCrLf
        line += "<Name>Coupler: " & coupler(nbr).name & "</Name>" & vbCrLf
        ' The first display is always on page 1, the console.
        line += "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay1_Text>" & coupler(nbr).name & "</CustomDisplay1_Text>" & vbCrLf
        ' buttonID, filled in by prepare_couplers.
        line += "<CustomDisplay1_ControlStyleID>" & coupler(nbr).styleID1 & "</CustomDisplay1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_X>" & coupler(nbr).x1 & "</CustomDisplay1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_Y>" & coupler(nbr).y1 & "</CustomDisplay1_PosPixels_Y>" & vbCrLf
        ' The alternate layout fields are empty or zero for both displays.
        line += "<CustomDisplay1_AlternateLayout1_ControlStyleID></CustomDisplay1_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_X>0</CustomDisplay1_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_Y>0</CustomDisplay1_AlternateLayout1_PosPixels_Y>" & vbCrLf
        ' The second display goes on the knob's jamb page.
        line += "<CustomDisplay2_DisplayPageID>" & coupler(nbr).jamb & "</CustomDisplay2_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_Text>" & coupler(nbr).name & "</CustomDisplay2_Text>" & vbCrLf
        line += "<CustomDisplay2_ControlStyleID>" & coupler(nbr).styleID2 & "</CustomDisplay2_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_X>" & coupler(nbr).x2 & "</CustomDisplay2_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_Y>" & coupler(nbr).y2 & "</CustomDisplay2_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_ControlStyleID></CustomDisplay2_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_X>0</CustomDisplay2_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_Y>0</CustomDisplay2_AlternateLayout1_PosPixels_Y>" & vbCrLf
        line += "<DisplayName>" & coupler(nbr).name & "</DisplayName>" & vbCrLf
        ' Couplers start disengaged, latch, and are stored in both divisional and general
        ' combinations.
        line += "<DefaultToEngaged>N</DefaultToEngaged>" & vbCrLf
        line += "<SwitchIsLatching>Y</SwitchIsLatching>" & vbCrLf
        line += "<StoreInDivisionalCombinations>Y</StoreInDivisionalCombinations>" & vbCrLf
        line += "<StoreInGeneralCombinations>Y</StoreInGeneralCombinations>" & vbCrLf
        line += "<AccessibleForMIDIInputAndOutput>Y</AccessibleForMIDIInputAndOutput>" & vbCrLf
        ' Every sound-effect rank field is left empty and its note is 0.
        line += "<PercussiveEngagingSoundEffect_RankID></PercussiveEngagingSoundEffect_RankID>" & vbCrLf
        line += "<PercussiveEngagingSoundEffect_MIDINoteNumber>0</PercussiveEngagingSoundEffect_MIDINoteNumber>" & vbCrLf
        line += "<PercussiveDisengagingSoundEffect_RankID></PercussiveDisengagingSoundEffect_RankID>" & vbCrLf
        line += "<PercussiveDisengagingSoundEffect_MIDINoteNumber>0</PercussiveDisengagingSoundEffect_MIDINoteNumber>" & vbCrLf
        line += "<SustainingSoundEffect_RankID></SustainingSoundEffect_RankID>" & vbCrLf
        line += "<SustainingSoundEffect_MIDINoteNumber>0</SustainingSoundEffect_MIDINoteNumber>" & vbCrLf
        ' The override, copy-state and custom coupler fields are written empty or zero, so nothing
        ' beyond the code and the switch settings is set for each coupler here.
        line += "<OverrideSourceDivisionToSpecifiedDivisionCode></OverrideSourceDivisionToSpecifiedDivisionCode>" & vbCrLf
        line += "<OverrideDestDivisionToSpecifiedDivisionCode></OverrideDestDivisionToSpecifiedDivisionCode>" & vbCrLf
        line += "<CoupleDestinationKeyboardRatherThanKeyAction>N</CoupleDestinationKeyboardRatherThanKeyAction>" & vbCrLf
        line += "<CouplerCodeFromWhichToCopyState></CouplerCodeFromWhichToCopyState>" & vbCrLf
        line += "<CustomCoupler_MIDINoteNumIncrementFromSourceToDest>0</CustomCoupler_MIDINoteNumIncrementFromSourceToDest>" & vbCrLf
        line += "<CustomCoupler_KeyActionTypeCode></CustomCoupler_KeyActionTypeCode>" & vbCrLf
        line += "<CustomCoupler_KeyActionEffectCode></CustomCoupler_KeyActionEffectCode>" & vbCrLf
        line += "<CustomCoupler_PipeMIDINoteNum036_PizzOrReitPeriodMs>0</CustomCoupler_PipeMIDINoteNum036_PizzOrReitPeriodMs>" & vbCrLf
        line += "<CustomCoupler_PipeMIDINoteNum096_PizzOrReitPeriodMs>0</CustomCoupler_PipeMIDINoteNum096_PizzOrReitPeriodMs>" & vbCrLf
        ' Ends with two line breaks, which leaves a blank line before the next element.
        line += "</coupler>" & vbCrLf & vbCrLf
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' The control uses style 3, written by make_customExpPedal. That style must be in the output
    ''' whenever an enclosure is.
    ''' </summary>
    Public Sub make_enclosure(nbr As Integer)
        Dim line As String = ""

        line += "<enclosure>" & vbCrLf
        ' Set in prepare_enclosures from Main.getEnclosureCode for this manual.
        line += "<EnclosureCode>" & enclosure(nbr).enclosureCode & "</EnclosureCode>" & vbCrLf
        ' "Enclosure Manual " plus the manual number, used as both Name and the console text.
        line += "<Name>" & enclosure(nbr).name & "</Name>" & vbCrLf
        line += "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay1_Text>" & enclosure(nbr).name & "</CustomDisplay1_Text>" & vbCrLf
        line += "<CustomDisplay1_ControlStyleID>3</CustomDisplay1_ControlStyleID>" & vbCrLf
        ' x is 940 for every enclosure, and y depends on the manual.
        line += "<CustomDisplay1_PosPixels_X>" & enclosure(nbr).x1 & "</CustomDisplay1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_Y>" & enclosure(nbr).y1 & "</CustomDisplay1_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_ControlStyleID></CustomDisplay1_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_X>0</CustomDisplay1_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_Y>0</CustomDisplay1_AlternateLayout1_PosPixels_Y>" & vbCrLf
        ' There is no second display, so enclosures appear only on the console page.
        line += "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_Text></CustomDisplay2_Text>" & vbCrLf
        line += "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_X>0</CustomDisplay2_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_Y>0</CustomDisplay2_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_ControlStyleID></CustomDisplay2_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_X>0</CustomDisplay2_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_Y>0</CustomDisplay2_AlternateLayout1_PosPixels_Y>" & vbCrLf
        line += "<EnableShutterInertiaModel>Y</EnableShutterInertiaModel>" & vbCrLf
        line += "<WindModel_Enable>Y</WindModel_Enable>" & vbCrLf
        line += "<WindModel_BoxPressureRisePctAtMaxLoadWhenClosed>2</WindModel_BoxPressureRisePctAtMaxLoadWhenClosed>" & vbCrLf
        line += "</enclosure>" & vbCrLf
        ' line already ends with vbCrLf, so two blank lines follow each enclosure.
        Main.RtbCODF.Text += line & vbCrLf & vbCrLf
    End Sub
    ''' <summary>
    ''' This writes bare customdisplaycontrolstyle elements; the caller supplies the ObjectList.
    ''' knobFont must be set, and jambFont too whenever a jamb style is chosen, or reading .Name
    ''' throws NullReferenceException.
    ''' </summary>
    Public Sub make_CustomDisplayObjects()
        ' All styles are built into line and appended together at the end.
        Dim line As String = ""
        line += "<customdisplaycontrolstyle>" & vbCrLf
        ' Console button style. Its 90 by 30 clickable area matches the 90x30 size in the buttonOn
        ' and buttonOff file names.
        line += "<ControlStyleID>" & buttonID & "</ControlStyleID>" & vbCrLf
        line += "<Name>organ-stops</Name>" & vbCrLf
        line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>90</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>30</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
        ' The console buttons have no transparency mask, unlike the jamb styles.
        line += "<Image_TransparencyMaskFilename></Image_TransparencyMaskFilename>" & vbCrLf
        ' Stage 00 is the buttonOff image and stage 01 the buttonOn image; stages 02 to 15 stay
        ' empty.
        line += "<Image_NumberOfStages>2</Image_NumberOfStages>" & vbCrLf
        line += "<Image_Stage00_ImageFilename>images/" & buttonOff & "</Image_Stage00_ImageFilename>" & vbCrLf
        line += "<Image_Stage01_ImageFilename>images/" & buttonOn & "</Image_Stage01_ImageFilename>" & vbCrLf
        line += "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>" & vbCrLf
        line += "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>" & vbCrLf
        line += "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>" & vbCrLf
        line += "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>" & vbCrLf
        line += "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>" & vbCrLf
        line += "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>" & vbCrLf
        line += "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>" & vbCrLf
        line += "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>" & vbCrLf
        line += "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>" & vbCrLf
        line += "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>" & vbCrLf
        line += "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>" & vbCrLf
        line += "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>" & vbCrLf
        line += "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>" & vbCrLf
        line += "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>" & vbCrLf
        line += "<Text_HasText>Y</Text_HasText>" & vbCrLf
        line += "<Text_Font_FaceName>" & knobFont.Name & "</Text_Font_FaceName>" & vbCrLf
        ' Int truncates, so a size of 9.75 is written as 9. Font.Size is in the font's own unit
        ' and is written here as pixels unchanged.
        line += "<Text_Font_HeightPixels>" & Int(knobFont.Size) & "</Text_Font_HeightPixels>" & vbCrLf
        line += "<Text_Font_WeightCode>2</Text_Font_WeightCode>" & vbCrLf
        line += "<Text_Font_IsItalic>N</Text_Font_IsItalic>" & vbCrLf
        line += "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>" & vbCrLf
        ' Dark text colour, red 10, green 10 and blue 40, shared by every button style in this
        ' routine.
        line += "<Text_RGBColour_Red>10</Text_RGBColour_Red>" & vbCrLf
        line += "<Text_RGBColour_Green>10</Text_RGBColour_Green>" & vbCrLf
        line += "<Text_RGBColour_Blue>40</Text_RGBColour_Blue>" & vbCrLf
        ' The text box runs from 5 to 85 across and 5 to 25 down, a 5 px inset inside the 90 by 30
        ' button.
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>5</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>5</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>85</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>25</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
        line += "</customdisplaycontrolstyle>" & vbCrLf
        line += "" & vbCrLf

        ' Exactly one of the four jamb style buttons should be checked. If none is, no style with
        ' jambButtonID is written, though every stop, coupler and tremulant names it for its
        ' second display. If several were checked, the ID would be written twice.
        If Main.RadioJambKnob72.Checked Then

            ' The 72 by 72 knob style, used when RadioJambKnob72 is checked.
            line += "<customdisplaycontrolstyle>" & vbCrLf
            line += "<ControlStyleID>" & jambButtonID & "</ControlStyleID>" & vbCrLf
            line += "<Name>jamb-stops</Name>" & vbCrLf
            line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>72</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>72</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
            ' The jamb styles use jambButtonMask as a transparency mask; the console style has
            ' none.
            line += "<Image_TransparencyMaskFilename>images/" & jambButtonMask & "</Image_TransparencyMaskFilename>" & vbCrLf
            line += "<Image_NumberOfStages>2</Image_NumberOfStages>" & vbCrLf
            line += "<Image_Stage00_ImageFilename>images/" & jambButtonOff & "</Image_Stage00_ImageFilename>" & vbCrLf
            line += "<Image_Stage01_ImageFilename>images/" & jambButtonOn & "</Image_Stage01_ImageFilename>" & vbCrLf
            line += "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>" & vbCrLf
            line += "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>" & vbCrLf
            line += "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>" & vbCrLf
            line += "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>" & vbCrLf
            line += "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>" & vbCrLf
            line += "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>" & vbCrLf
            line += "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>" & vbCrLf
            line += "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>" & vbCrLf
            line += "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>" & vbCrLf
            line += "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>" & vbCrLf
            line += "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>" & vbCrLf
            line += "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>" & vbCrLf
            line += "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>" & vbCrLf
            line += "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>" & vbCrLf
            line += "<Text_HasText>Y</Text_HasText>" & vbCrLf
            line += "<Text_Font_FaceName>" & jambFont.Name & "</Text_Font_FaceName>" & vbCrLf
            line += "<Text_Font_HeightPixels>" & Int(jambFont.Size) & "</Text_Font_HeightPixels>" & vbCrLf
            line += "<Text_Font_WeightCode>2</Text_Font_WeightCode>" & vbCrLf
            line += "<Text_Font_IsItalic>N</Text_Font_IsItalic>" & vbCrLf
            line += "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>" & vbCrLf
            line += "<Text_RGBColour_Red>10</Text_RGBColour_Red>" & vbCrLf
            line += "<Text_RGBColour_Green>10</Text_RGBColour_Green>" & vbCrLf
            line += "<Text_RGBColour_Blue>40</Text_RGBColour_Blue>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>5</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
            ' The text box runs from 5 to 65 across and 25 to 55 down inside the 72 by 72 knob.
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>25</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>65</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>55</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
            line += "</customdisplaycontrolstyle>" & vbCrLf & vbCrLf
        End If
        ' The 84x84 jamb style is used for both RadioJambKnob84 and RadioJambRoundKnob84.
        If Main.RadioJambKnob84.Checked Or Main.RadioJambRoundKnob84.Checked Then

            ' The 84 by 84 variant, reading the same jamb image variables as the 72 px style.
            line += "<customdisplaycontrolstyle>" & vbCrLf
            line += "<ControlStyleID>" & jambButtonID & "</ControlStyleID>" & vbCrLf
            line += "<Name>jamb-stops 84x84</Name>" & vbCrLf
            line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>84</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>84</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
            line += "<Image_TransparencyMaskFilename>images/" & jambButtonMask & "</Image_TransparencyMaskFilename>" & vbCrLf
            line += "<Image_NumberOfStages>2</Image_NumberOfStages>" & vbCrLf
            line += "<Image_Stage00_ImageFilename>images/" & jambButtonOff & "</Image_Stage00_ImageFilename>" & vbCrLf
            line += "<Image_Stage01_ImageFilename>images/" & jambButtonOn & "</Image_Stage01_ImageFilename>" & vbCrLf
            line += "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>" & vbCrLf
            line += "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>" & vbCrLf
            line += "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>" & vbCrLf
            line += "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>" & vbCrLf
            line += "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>" & vbCrLf
            line += "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>" & vbCrLf
            line += "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>" & vbCrLf
            line += "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>" & vbCrLf
            line += "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>" & vbCrLf
            line += "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>" & vbCrLf
            line += "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>" & vbCrLf
            line += "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>" & vbCrLf
            line += "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>" & vbCrLf
            line += "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>" & vbCrLf
            line += "<Text_HasText>Y</Text_HasText>" & vbCrLf
            line += "<Text_Font_FaceName>" & jambFont.Name & "</Text_Font_FaceName>" & vbCrLf
            line += "<Text_Font_HeightPixels>" & Int(jambFont.Size) & "</Text_Font_HeightPixels>" & vbCrLf
            line += "<Text_Font_WeightCode>2</Text_Font_WeightCode>" & vbCrLf
            line += "<Text_Font_IsItalic>N</Text_Font_IsItalic>" & vbCrLf
            line += "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>" & vbCrLf
            line += "<Text_RGBColour_Red>10</Text_RGBColour_Red>" & vbCrLf
            line += "<Text_RGBColour_Green>10</Text_RGBColour_Green>" & vbCrLf
            line += "<Text_RGBColour_Blue>40</Text_RGBColour_Blue>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>5</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>25</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
            ' The text box runs from 5 to 78 across and 25 to 65 down inside the 84 by 84 knob.
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>78</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>65</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
            line += "</customdisplaycontrolstyle>" & vbCrLf & vbCrLf
        End If

        ' The 80x100 tab style is used for RadioJambTab.
        If Main.RadioJambTab.Checked Then

            ' The 80 by 100 tab variant, which also reads the shared jamb image variables.
            line += "<customdisplaycontrolstyle>" & vbCrLf
            line += "<ControlStyleID>" & jambButtonID & "</ControlStyleID>" & vbCrLf
            line += "<Name>Tab-white80x100stops</Name>" & vbCrLf
            line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>80</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
            line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>100</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
            line += "<Image_TransparencyMaskFilename>images/" & jambButtonMask & "</Image_TransparencyMaskFilename>" & vbCrLf
            line += "<Image_NumberOfStages>2</Image_NumberOfStages>" & vbCrLf
            line += "<Image_Stage00_ImageFilename>images/" & jambButtonOff & "</Image_Stage00_ImageFilename>" & vbCrLf
            line += "<Image_Stage01_ImageFilename>images/" & jambButtonOn & "</Image_Stage01_ImageFilename>" & vbCrLf
            line += "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>" & vbCrLf
            line += "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>" & vbCrLf
            line += "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>" & vbCrLf
            line += "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>" & vbCrLf
            line += "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>" & vbCrLf
            line += "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>" & vbCrLf
            line += "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>" & vbCrLf
            line += "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>" & vbCrLf
            line += "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>" & vbCrLf
            line += "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>" & vbCrLf
            line += "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>" & vbCrLf
            line += "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>" & vbCrLf
            line += "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>" & vbCrLf
            line += "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>" & vbCrLf
            line += "<Text_HasText>Y</Text_HasText>" & vbCrLf
            line += "<Text_Font_FaceName>" & jambFont.Name & "</Text_Font_FaceName>" & vbCrLf
            line += "<Text_Font_HeightPixels>" & Int(jambFont.Size) & "</Text_Font_HeightPixels>" & vbCrLf
            line += "<Text_Font_WeightCode>2</Text_Font_WeightCode>" & vbCrLf
            line += "<Text_Font_IsItalic>N</Text_Font_IsItalic>" & vbCrLf
            line += "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>" & vbCrLf
            line += "<Text_RGBColour_Red>10</Text_RGBColour_Red>" & vbCrLf
            line += "<Text_RGBColour_Green>10</Text_RGBColour_Green>" & vbCrLf
            line += "<Text_RGBColour_Blue>40</Text_RGBColour_Blue>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>5</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>25</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
            ' The text box runs from 5 to 75 across and 25 to 70 down inside the 80 by 100 tab.
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>75</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
            line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>70</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
            line += "</customdisplaycontrolstyle>" & vbCrLf & vbCrLf
        End If


        ' Fixed IDs follow: make_labels uses 13 and make_bandeH uses 20. 12 is not referred to in
        ' this module.
        line += "<customdisplaycontrolstyle>" & vbCrLf
        ' Style 12, a 36 by 18 label image with white text.
        line += "<ControlStyleID>12</ControlStyleID>" & vbCrLf
        line += "<Name>Label 36x18</Name>" & vbCrLf
        line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>36</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>18</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
        line += "<Image_TransparencyMaskFilename></Image_TransparencyMaskFilename>" & vbCrLf
        line += "<Image_NumberOfStages>1</Image_NumberOfStages>" & vbCrLf
        line += "<Image_Stage00_ImageFilename>images/Label-001-36x18.png</Image_Stage00_ImageFilename>" & vbCrLf
        line += "<Image_Stage01_ImageFilename></Image_Stage01_ImageFilename>" & vbCrLf
        line += "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>" & vbCrLf
        line += "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>" & vbCrLf
        line += "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>" & vbCrLf
        line += "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>" & vbCrLf
        line += "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>" & vbCrLf
        line += "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>" & vbCrLf
        line += "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>" & vbCrLf
        line += "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>" & vbCrLf
        line += "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>" & vbCrLf
        line += "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>" & vbCrLf
        line += "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>" & vbCrLf
        line += "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>" & vbCrLf
        line += "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>" & vbCrLf
        line += "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>" & vbCrLf
        line += "<Text_HasText>Y</Text_HasText>" & vbCrLf
        ' The label styles fix Verdana at 10 px here and 12 px for style 13, rather than reading
        ' knobFont or jambFont.
        line += "<Text_Font_FaceName>Verdana</Text_Font_FaceName>" & vbCrLf
        line += "<Text_Font_HeightPixels>10</Text_Font_HeightPixels>" & vbCrLf
        line += "<Text_Font_WeightCode>2</Text_Font_WeightCode>" & vbCrLf
        line += "<Text_Font_IsItalic>N</Text_Font_IsItalic>" & vbCrLf
        line += "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>" & vbCrLf
        ' White text, 255 on every channel.
        line += "<Text_RGBColour_Red>255</Text_RGBColour_Red>" & vbCrLf
        line += "<Text_RGBColour_Green>255</Text_RGBColour_Green>" & vbCrLf
        line += "<Text_RGBColour_Blue>255</Text_RGBColour_Blue>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>2</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>2</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>34</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>16</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
        line += "</customdisplaycontrolstyle>" & vbCrLf
        line += "<customdisplaycontrolstyle>" & vbCrLf
        ' Style 13 is the one make_labels uses for every label.
        line += "<ControlStyleID>13</ControlStyleID>" & vbCrLf
        line += "<Name>Label 58x20</Name>" & vbCrLf
        line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>36</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>18</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
        line += "<Image_TransparencyMaskFilename></Image_TransparencyMaskFilename>" & vbCrLf
        line += "<Image_NumberOfStages>1</Image_NumberOfStages>" & vbCrLf
        line += "<Image_Stage00_ImageFilename>images/Label-001-58x20.png</Image_Stage00_ImageFilename>" & vbCrLf
        line += "<Image_Stage01_ImageFilename></Image_Stage01_ImageFilename>" & vbCrLf
        line += "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>" & vbCrLf
        line += "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>" & vbCrLf
        line += "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>" & vbCrLf
        line += "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>" & vbCrLf
        line += "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>" & vbCrLf
        line += "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>" & vbCrLf
        line += "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>" & vbCrLf
        line += "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>" & vbCrLf
        line += "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>" & vbCrLf
        line += "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>" & vbCrLf
        line += "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>" & vbCrLf
        line += "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>" & vbCrLf
        line += "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>" & vbCrLf
        line += "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>" & vbCrLf
        line += "<Text_HasText>Y</Text_HasText>" & vbCrLf
        line += "<Text_Font_FaceName>Verdana</Text_Font_FaceName>" & vbCrLf
        line += "<Text_Font_HeightPixels>12</Text_Font_HeightPixels>" & vbCrLf
        line += "<Text_Font_WeightCode>2</Text_Font_WeightCode>" & vbCrLf
        line += "<Text_Font_IsItalic>N</Text_Font_IsItalic>" & vbCrLf
        line += "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>" & vbCrLf
        line += "<Text_RGBColour_Red>255</Text_RGBColour_Red>" & vbCrLf
        line += "<Text_RGBColour_Green>255</Text_RGBColour_Green>" & vbCrLf
        line += "<Text_RGBColour_Blue>255</Text_RGBColour_Blue>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>2</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>2</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
        ' The text box runs from 2 to 56 across and 2 to 18 down.
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>56</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>18</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
        line += "</customdisplaycontrolstyle>" & vbCrLf


        line += "<customdisplaycontrolstyle>" & vbCrLf
        ' Style 20 is what make_bandeH names for its jamb strips.
        line += "<ControlStyleID>20</ControlStyleID>" & vbCrLf
        line += "<Name>Label BandeH</Name>" & vbCrLf
        line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
        ' The clickable area is written as zero by zero.
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
        line += "<Image_TransparencyMaskFilename></Image_TransparencyMaskFilename>" & vbCrLf
        line += "<Image_NumberOfStages>1</Image_NumberOfStages>" & vbCrLf
        ' A single image, BandeH.png, in one stage.
        line += "<Image_Stage00_ImageFilename>images/BandeH.png</Image_Stage00_ImageFilename>" & vbCrLf
        line += "<Image_Stage01_ImageFilename></Image_Stage01_ImageFilename>" & vbCrLf
        line += "<Image_Stage02_ImageFilename></Image_Stage02_ImageFilename>" & vbCrLf
        line += "<Image_Stage03_ImageFilename></Image_Stage03_ImageFilename>" & vbCrLf
        line += "<Image_Stage04_ImageFilename></Image_Stage04_ImageFilename>" & vbCrLf
        line += "<Image_Stage05_ImageFilename></Image_Stage05_ImageFilename>" & vbCrLf
        line += "<Image_Stage06_ImageFilename></Image_Stage06_ImageFilename>" & vbCrLf
        line += "<Image_Stage07_ImageFilename></Image_Stage07_ImageFilename>" & vbCrLf
        line += "<Image_Stage08_ImageFilename></Image_Stage08_ImageFilename>" & vbCrLf
        line += "<Image_Stage09_ImageFilename></Image_Stage09_ImageFilename>" & vbCrLf
        line += "<Image_Stage10_ImageFilename></Image_Stage10_ImageFilename>" & vbCrLf
        line += "<Image_Stage11_ImageFilename></Image_Stage11_ImageFilename>" & vbCrLf
        line += "<Image_Stage12_ImageFilename></Image_Stage12_ImageFilename>" & vbCrLf
        line += "<Image_Stage13_ImageFilename></Image_Stage13_ImageFilename>" & vbCrLf
        line += "<Image_Stage14_ImageFilename></Image_Stage14_ImageFilename>" & vbCrLf
        line += "<Image_Stage15_ImageFilename></Image_Stage15_ImageFilename>" & vbCrLf
        ' The strip has no text, so all text fields are left empty.
        line += "<Text_HasText>n</Text_HasText>" & vbCrLf
        line += "<Text_Font_FaceName></Text_Font_FaceName>" & vbCrLf
        line += "<Text_Font_HeightPixels></Text_Font_HeightPixels>" & vbCrLf
        line += "<Text_Font_WeightCode></Text_Font_WeightCode>" & vbCrLf
        line += "<Text_Font_IsItalic></Text_Font_IsItalic>" & vbCrLf
        line += "<Text_Font_IsUnderlined></Text_Font_IsUnderlined>" & vbCrLf
        line += "<Text_RGBColour_Red></Text_RGBColour_Red>" & vbCrLf
        line += "<Text_RGBColour_Green></Text_RGBColour_Green>" & vbCrLf
        line += "<Text_RGBColour_Blue></Text_RGBColour_Blue>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX></Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY></Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX></Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom></Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
        line += "</customdisplaycontrolstyle>" & vbCrLf
        ' One append covers every style built above.
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' Every label uses style 13, at its own page and position, with its text inserted as is.
    ''' </summary>
    Public Sub make_labels(nbr As Integer)
        Dim line As String = ""

        line += "<customdisplaylabel>" & vbCrLf
        ' Name and text are written unchanged.
        line += "<Name>" & label(nbr).name & "</Name>" & vbCrLf
        ' The page has to be one that make_CustomDisplayPage declares.
        line += "<CustomDisplay1_DisplayPageID>" & label(nbr).page & "</CustomDisplay1_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay1_Text>" & label(nbr).text & "</CustomDisplay1_Text>" & vbCrLf
        ' Style 13 is a fixed literal, not taken from any variable.
        line += "<CustomDisplay1_ControlStyleID>13</CustomDisplay1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_X>" & label(nbr).posX & "</CustomDisplay1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_Y>" & label(nbr).posY & "</CustomDisplay1_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_ControlStyleID></CustomDisplay1_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_X>0</CustomDisplay1_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_Y>0</CustomDisplay1_AlternateLayout1_PosPixels_Y>" & vbCrLf
        ' No second display is written for labels.
        line += "<CustomDisplay2_DisplayPageID></CustomDisplay2_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_Text></CustomDisplay2_Text>" & vbCrLf
        line += "<CustomDisplay2_ControlStyleID></CustomDisplay2_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_X>0</CustomDisplay2_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_Y>0</CustomDisplay2_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_ControlStyleID></CustomDisplay2_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_X>0</CustomDisplay2_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_Y>0</CustomDisplay2_AlternateLayout1_PosPixels_Y>" & vbCrLf
        line += "</customdisplaylabel>" & vbCrLf
        ' Labels follow one another without a blank line between them.
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' Four horizontal strips on the jamb pages, shown only on the second display; the
    ''' first-display fields stay empty. By default the strips sit at y 447 and 233 on page 2 and
    ''' again on page 3. With three manuals strip 1 moves to 126, with fewer than three it moves to
    ''' 447, and with two manuals strip 2 moves to 340.
    ''' </summary>
    Public Sub make_bandeH()
        ' All four strips are built into one string before a single append.
        Dim line As String = ""
        ' posX is 1 for every strip.
        bandeH(0).posX = 1
        bandeH(0).posY = 447
        bandeH(0).jamb = 2
        bandeH(1).posX = 1
        bandeH(1).posY = 233
        ' Strip 1 sits at 126 with three manuals, 447 with one or two, and 233 with four or more.
        ' The two Ifs cannot both run.
        If nbrOfManuals = 3 Then bandeH(1).posY = 126
        If nbrOfManuals < 3 Then bandeH(1).posY = 447
        bandeH(1).jamb = 2
        bandeH(2).posX = 1
        bandeH(2).posY = 447
        ' With two manuals, strip 2 moves to 340, so the strips sit at 447 and 447 on page 2 and
        ' at 340 and 233 on page 3.
        If nbrOfManuals = 2 Then bandeH(2).posY = 340
        ' Strips 2 and 3 name page 3.
        bandeH(2).jamb = 3
        bandeH(3).posX = 1
        bandeH(3).posY = 233
        bandeH(3).jamb = 3
        ' The names come out as "bande 0" to "bande 3". Slot 4 of bandeH is never written.
        For i As Integer = 0 To 3
            line += "<customdisplaylabel>" & vbCrLf
            ' The names come only from the loop index.
            line += "<Name>bande " & i.ToString & "</Name>" & vbCrLf
            line += "<CustomDisplay1_DisplayPageID></CustomDisplay1_DisplayPageID>" & vbCrLf
            line += "<CustomDisplay1_Text></CustomDisplay1_Text>" & vbCrLf
            line += "<CustomDisplay1_ControlStyleID></CustomDisplay1_ControlStyleID>" & vbCrLf
            line += "<CustomDisplay1_PosPixels_X></CustomDisplay1_PosPixels_X>" & vbCrLf
            line += "<CustomDisplay1_PosPixels_Y></CustomDisplay1_PosPixels_Y>" & vbCrLf
            line += "<CustomDisplay1_AlternateLayout1_ControlStyleID></CustomDisplay1_AlternateLayout1_ControlStyleID>" & vbCrLf
            line += "<CustomDisplay1_AlternateLayout1_PosPixels_X>0</CustomDisplay1_AlternateLayout1_PosPixels_X>" & vbCrLf
            line += "<CustomDisplay1_AlternateLayout1_PosPixels_Y>0</CustomDisplay1_AlternateLayout1_PosPixels_Y>" & vbCrLf
            ' jamb is a Single holding 2 or 3, which prints as "2" or "3".
            line += "<CustomDisplay2_DisplayPageID>" & bandeH(i).jamb & "</CustomDisplay2_DisplayPageID>" & vbCrLf
            line += "<CustomDisplay2_Text></CustomDisplay2_Text>" & vbCrLf
            ' Style 20 from make_CustomDisplayObjects.
            line += "<CustomDisplay2_ControlStyleID>20</CustomDisplay2_ControlStyleID>" & vbCrLf
            ' posX and posY hold whole numbers, so they print without decimals.
            line += "<CustomDisplay2_PosPixels_X>" & bandeH(i).posX & "</CustomDisplay2_PosPixels_X>" & vbCrLf
            line += "<CustomDisplay2_PosPixels_Y>" & bandeH(i).posY & "</CustomDisplay2_PosPixels_Y>" & vbCrLf
            line += "<CustomDisplay2_AlternateLayout1_ControlStyleID></CustomDisplay2_AlternateLayout1_ControlStyleID>" & vbCrLf
            line += "<CustomDisplay2_AlternateLayout1_PosPixels_X>0</CustomDisplay2_AlternateLayout1_PosPixels_X>" & vbCrLf
            line += "<CustomDisplay2_AlternateLayout1_PosPixels_Y>0</CustomDisplay2_AlternateLayout1_PosPixels_Y>" & vbCrLf
            line += "</customdisplaylabel>" & vbCrLf
        Next
        ' One append for all four strips.
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' This is style 3, with 16 images (stages 00 to 15), one per pedal position. make_enclosure
    ''' refers to it.
    ''' </summary>
    Public Sub make_customExpPedal()
        Dim line As String = ""

        line += "<customdisplaycontrolstyle>" & vbCrLf
        ' Style 3, which every enclosure names for its console control.
        line += "<ControlStyleID>3</ControlStyleID>" & vbCrLf
        line += "<Name>ExpressionPedal</Name>" & vbCrLf
        line += "<ImageFileInstallationPackageID>1512</ImageFileInstallationPackageID>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_LeftX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>0</ClickableAreaPosPixelsRelativeToTopLeftOfControl_TopY>" & vbCrLf
        ' Clickable area of 46 by 87.
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>46</ClickableAreaPosPixelsRelativeToTopLeftOfControl_RightX>" & vbCrLf
        line += "<ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>87</ClickableAreaPosPixelsRelativeToTopLeftOfControl_Bottom>" & vbCrLf
        line += "<Image_TransparencyMaskFilename></Image_TransparencyMaskFilename>" & vbCrLf
        ' Stage numbers start at 00 and file numbers at 01, so stage 00 uses expres01 and stage 15
        ' uses expres16.
        line += "<Image_NumberOfStages>16</Image_NumberOfStages>" & vbCrLf
        line += "<Image_Stage00_ImageFilename>images/expressionPedal/expres01.bmp</Image_Stage00_ImageFilename>" & vbCrLf
        line += "<Image_Stage01_ImageFilename>images/expressionPedal/expres02.bmp</Image_Stage01_ImageFilename>" & vbCrLf
        line += "<Image_Stage02_ImageFilename>images/expressionPedal/expres03.bmp</Image_Stage02_ImageFilename>" & vbCrLf
        line += "<Image_Stage03_ImageFilename>images/expressionPedal/expres04.bmp</Image_Stage03_ImageFilename>" & vbCrLf
        line += "<Image_Stage04_ImageFilename>images/expressionPedal/expres05.bmp</Image_Stage04_ImageFilename>" & vbCrLf
        line += "<Image_Stage05_ImageFilename>images/expressionPedal/expres06.bmp</Image_Stage05_ImageFilename>" & vbCrLf
        line += "<Image_Stage06_ImageFilename>images/expressionPedal/expres07.bmp</Image_Stage06_ImageFilename>" & vbCrLf
        line += "<Image_Stage07_ImageFilename>images/expressionPedal/expres08.bmp</Image_Stage07_ImageFilename>" & vbCrLf
        line += "<Image_Stage08_ImageFilename>images/expressionPedal/expres09.bmp</Image_Stage08_ImageFilename>" & vbCrLf
        line += "<Image_Stage09_ImageFilename>images/expressionPedal/expres10.bmp</Image_Stage09_ImageFilename>" & vbCrLf
        line += "<Image_Stage10_ImageFilename>images/expressionPedal/expres11.bmp</Image_Stage10_ImageFilename>" & vbCrLf
        line += "<Image_Stage11_ImageFilename>images/expressionPedal/expres12.bmp</Image_Stage11_ImageFilename>" & vbCrLf
        line += "<Image_Stage12_ImageFilename>images/expressionPedal/expres13.bmp</Image_Stage12_ImageFilename>" & vbCrLf
        line += "<Image_Stage13_ImageFilename>images/expressionPedal/expres14.bmp</Image_Stage13_ImageFilename>" & vbCrLf
        line += "<Image_Stage14_ImageFilename>images/expressionPedal/expres15.bmp</Image_Stage14_ImageFilename>" & vbCrLf
        line += "<Image_Stage15_ImageFilename>images/expressionPedal/expres16.bmp</Image_Stage15_ImageFilename>" & vbCrLf
        ' The pedal has no text, so its text fields are zeros, N or empty.
        line += "<Text_HasText>N</Text_HasText>" & vbCrLf
        line += "<Text_Font_FaceName></Text_Font_FaceName>" & vbCrLf
        line += "<Text_Font_HeightPixels>0</Text_Font_HeightPixels>" & vbCrLf
        line += "<Text_Font_WeightCode>0</Text_Font_WeightCode>" & vbCrLf
        line += "<Text_Font_IsItalic>N</Text_Font_IsItalic>" & vbCrLf
        line += "<Text_Font_IsUnderlined>N</Text_Font_IsUnderlined>" & vbCrLf
        line += "<Text_RGBColour_Red>0</Text_RGBColour_Red>" & vbCrLf
        line += "<Text_RGBColour_Green>0</Text_RGBColour_Green>" & vbCrLf
        line += "<Text_RGBColour_Blue>0</Text_RGBColour_Blue>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>0</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_LeftX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>0</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_TopY>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>0</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_RightX>" & vbCrLf
        line += "<Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>0</Text_BoundingBoxPosPixelsRelToTopLeftOfImage_Bottom>" & vbCrLf
        line += "</customdisplaycontrolstyle>" & vbCrLf & vbCrLf
        ' Appended with a trailing blank line.
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' One rank element is appended from rank(x), where x is the knob ID. Tuning, level and
    ''' harmonic shaping come from the folder special cases below.
    ''' </summary>
    Public Sub make_rank(x As Integer)
        ' c holds the tuning written for both ends of the rank. It stays 0 unless a folder case
        ' below changes it.
        Dim c As Integer = 0
        Dim line As String
        ' CInt rounds a Single to the nearest integer, with ties going to the even value. A
        ' division volume of -2.5 gives 6 + -2.5 = 3.5, which becomes 4. A volume of -3.5 gives
        ' 2.5, which becomes 2.
        Dim vol36 As Integer = CInt(6 + rank(x).vol36)
        ' a and b hold the upper-harmonic adjustments for notes 36 and 96. Both stay 0 for any
        ' folder without a special case.
        Dim a As Integer = 0
        Dim b As Integer = 0
        line = ""
        line += "<rank>" & vbCrLf
        ' This gives, for example, "R#ID 5" or "P#ID 12": the P/R code from prepare_ranks followed
        ' by the knob number.
        line += "<!--" & rank(x).knobReloadCode & rank(x).knobNumber & "-->" & vbCrLf
        ' The raw knob name, written as a trace comment.
        line += "<!--" & rank(x).KnobName & "-->" & vbCrLf
        ' The sequential rank number from prepare_ranks, which the matching stoprank names as its
        ' RankID.
        line += "<RankID>" & rank(x).ID & "</RankID>" & vbCrLf
        line += "<Name>" & rank(x).name & "</Name>" & vbCrLf
        line += "<NumberOfPipes>" & rank(x).numberOfPipes & "</NumberOfPipes>" & vbCrLf
        line += "<MIDINoteNumberOfFirstPipe>36</MIDINoteNumberOfFirstPipe>" & vbCrLf
        line += "<IsPercussive>N</IsPercussive>" & vbCrLf
        ' A literal package number, also written by make_General and make_required.
        line += "<Samples_InstallationPackageID>001512</Samples_InstallationPackageID>" & vbCrLf
        ' Some folders take their samples from another stop's folder and are then retuned,
        ' re-levelled or reshaped. The match uses the full "subFolder/folder" string exactly. Any
        ' other folder is written unchanged with c, a and b left at 0.
        Select Case rank(x).folder
            ' Tierce_315 uses the Tierce_135 samples one octave down and 3 dB quieter, with +1 dB
            ' on note 96's upper harmonics.
            Case "Manuals/Tierce_315"
                ' The tag counts in hundredths of a semitone. -1200 is 12 semitones, one octave
                ' down. The same c goes to note 36 and note 96, so the whole rank shifts evenly.
                c = -1200
                ' With a division volume of 0 this gives 6 - 3 = 3 dB.
                vol36 += -3
                ' Only note 96's upper harmonics change, by +1 dB; a stays 0 at note 36.
                b = 1
                line += "<Samples_MainSampleFileFolder>Manuals/Tierce_135</Samples_MainSampleFileFolder>" & vbCrLf
            ' Quinte_513 uses the Nasard_223 samples one octave down and 3 dB quieter.
            Case "Manuals/Quinte_513"
                c = -1200
                ' With a division volume of 2 this gives 6 + 2 = 8, then 8 - 3 = 5.
                vol36 = vol36 + (-3)
                line += "<Samples_MainSampleFileFolder>Manuals/Nasard_223</Samples_MainSampleFileFolder>" & vbCrLf
            ' Quintaton_8 uses the Quintaton_16 samples one octave up and 2 dB quieter.
            Case "Manuals/Quintaton_8"
                ' +1200 hundredths of a semitone is one octave up, applied to both ends of the
                ' rank.
                c = 1200
                ' With a division volume of 0 this gives 6 - 2 = 4.
                vol36 = vol36 + (-2)
                line += "<Samples_MainSampleFileFolder>Manuals/Quintaton_16</Samples_MainSampleFileFolder>" & vbCrLf
            ' Pedals/Basson_16 uses the manual Hautbois_8 samples one octave down and 1 dB louder.
            Case "Pedals/Basson_16"
                c = -1200
                ' With a division volume of 0 this gives 6 + 1 = 7.
                vol36 = vol36 + 1
                ' a applies to note 36 and b to note 96, so +2 and -2 tilt the upper harmonics in
                ' opposite directions across the rank.
                a = 2
                b = -2
                line += "<Samples_MainSampleFileFolder>Manuals/Hautbois_8</Samples_MainSampleFileFolder>" & vbCrLf
            ' Septade_117 keeps its own folder and only loses 6 dB.
            Case "Manuals/Septade_117"
                ' Same folder, level only: with a division volume of 0 this gives 6 - 6 = 0 dB.
                vol36 = vol36 + (-6)
                line += "<Samples_MainSampleFileFolder>" & rank(x).folder & "</Samples_MainSampleFileFolder>" & vbCrLf
            ' Piccolo_1 keeps its own folder. With a volume of 0 the level is 6 - 7 = -1.
            Case "Manuals/Piccolo_1"
                vol36 = vol36 + (-7)
                line += "<Samples_MainSampleFileFolder>" & rank(x).folder & "</Samples_MainSampleFileFolder>" & vbCrLf
            ' Fourniture_V keeps its own folder, goes up one octave and loses 5 dB.
            Case "Manuals/Fourniture_V"
                c = 1200
                ' With a volume of 0 this gives 6 - 5 = 1.
                vol36 = vol36 + (-5)
                ' b and a set the upper-harmonic level in dB at note 96 and note 36 respectively.
                b = -3
                a = -2
                line += "<Samples_MainSampleFileFolder>" & rank(x).folder & "</Samples_MainSampleFileFolder>" & vbCrLf
            Case Else
                line += "<Samples_MainSampleFileFolder>" & rank(x).folder & "</Samples_MainSampleFileFolder>" & vbCrLf
        End Select

        line += "<Samples_SamplesAreProtected>N</Samples_SamplesAreProtected>" & vbCrLf
        line += "<Samples_ReleaseSamplesStoredInSeparateFilesIfNotPercussive>n</Samples_ReleaseSamplesStoredInSeparateFilesIfNotPercussive>" & vbCrLf
        line += "<Samples_RelSampleFileFolderIfRelSamplesStoredInSeparateFiles></Samples_RelSampleFileFolderIfRelSamplesStoredInSeparateFiles>" & vbCrLf
        ' Pipe note n uses sample note n, with no offset.
        line += "<Samples_MIDINoteNumIncrementFromPipesToSamples>0</Samples_MIDINoteNumIncrementFromPipesToSamples>" & vbCrLf
        ' The first sample is note 36, the same note as the first pipe.
        line += "<Samples_SampleMIDINoteNumOfFirstAvailableSample>36</Samples_SampleMIDINoteNumOfFirstAvailableSample>" & vbCrLf
        ' The last sample note is that of the last pipe, so 61 pipes from note 36 give 96.
        line += "<Samples_SampleMIDINoteNumOfLastAvailableSample>" & (36 + rank(x).numberOfPipes - 1) & "</Samples_SampleMIDINoteNumOfLastAvailableSample>" & vbCrLf
        ' One sample for each semitone between the first and last sample notes.
        line += "<Samples_MIDINoteNumIncBetweenSamples>1</Samples_MIDINoteNumIncBetweenSamples>" & vbCrLf
        line += "<Samples_AssumeTunedToConcertPitchAndEqualTemp>Y</Samples_AssumeTunedToConcertPitchAndEqualTemp>" & vbCrLf
        line += "<Samples_RankBasePitch64ftHarmNumIfAssumedTunedToConcertPitch>8</Samples_RankBasePitch64ftHarmNumIfAssumedTunedToConcertPitch>" & vbCrLf
        line += "<Samples_AudioOutOptimalChannelFormatCode>1</Samples_AudioOutOptimalChannelFormatCode>" & vbCrLf
        line += "<Samples_AudioOutOptimalSampleResolutionCode>3</Samples_AudioOutOptimalSampleResolutionCode>" & vbCrLf
        line += "<Position_LayoutOfPipesOnWindchestCode>5</Position_LayoutOfPipesOnWindchestCode>" & vbCrLf
        ' The position fields are the same literals for every rank.
        line += "<Position_RankDistanceFromListenerMetres>1</Position_RankDistanceFromListenerMetres>" & vbCrLf
        ' + binds tighter than &, so manual + 1 is added before it is joined to the text. Manual 2
        ' is written as division code 3. The result names a division by its DivisionCode.
        line += "<WindSupply_DivisionCodeOfWindchest>" & rank(x).manual + 1 & "</WindSupply_DivisionCodeOfWindchest>" & vbCrLf
        ' Rnd returns a Single in [0, 1), so this is a fresh value in [0, maxFlow) for every rank.
        ' It is written with a decimal point whatever the culture. A maxFlow of 0 writes 0 for
        ' every rank.
        line += "<WindSupply_MaxFlowRandomisationPct>" & (Rnd() * maxFlow).ToString(System.Globalization.CultureInfo.InvariantCulture) & "</WindSupply_MaxFlowRandomisationPct>" & vbCrLf
        ' Both the note-36 and the note-96 level receive vol36, so the level adjustment is flat
        ' across the rank.
        line += "<Amp_PipeMIDINoteNum036_LevelAdjustDecibels>" & vol36 & "</Amp_PipeMIDINoteNum036_LevelAdjustDecibels>" & vbCrLf
        line += "<Amp_PipeMIDINoteNum096_LevelAdjustDecibels>" & vol36 & "</Amp_PipeMIDINoteNum096_LevelAdjustDecibels>" & vbCrLf
        ' The amplitude modulation depth adjustments are 0 at both ends.
        line += "<Amp_PipeMIDINoteNum036_WindModelModDepthAdjustDecibels>0</Amp_PipeMIDINoteNum036_WindModelModDepthAdjustDecibels>" & vbCrLf
        line += "<Amp_PipeMIDINoteNum096_WindModelModDepthAdjustDecibels>0</Amp_PipeMIDINoteNum096_WindModelModDepthAdjustDecibels>" & vbCrLf
        line += "<Amp_PipeMIDINoteNum036_TremulantModDepthAdjustDecibels>0</Amp_PipeMIDINoteNum036_TremulantModDepthAdjustDecibels>" & vbCrLf
        line += "<Amp_PipeMIDINoteNum096_TremulantModDepthAdjustDecibels>0</Amp_PipeMIDINoteNum096_TremulantModDepthAdjustDecibels>" & vbCrLf
        line += "<Pitch_RankBaseOutputPitch64ftHarmonicNum>8</Pitch_RankBaseOutputPitch64ftHarmonicNum>" & vbCrLf
        ' A literal, so the decimal point does not depend on culture.
        line += "<Pitch_MaxRandomTuningErrorHz>0.25</Pitch_MaxRandomTuningErrorHz>" & vbCrLf
        ' The same c goes to both ends of the rank, so the retuning is uniform.
        line += "<Pitch_PipeMIDINoteNum036_TuningAdjustPercentSemitones>" & c & "</Pitch_PipeMIDINoteNum036_TuningAdjustPercentSemitones>" & vbCrLf
        line += "<Pitch_PipeMIDINoteNum096_TuningAdjustPercentSemitones>" & c & "</Pitch_PipeMIDINoteNum096_TuningAdjustPercentSemitones>" & vbCrLf
        ' The wind-model pitch depth falls from 95 at note 36 to 80 at note 96.
        line += "<Pitch_PipeMIDINoteNum036_WindModelModDepthAdjustPercent>95</Pitch_PipeMIDINoteNum036_WindModelModDepthAdjustPercent>" & vbCrLf
        line += "<Pitch_PipeMIDINoteNum096_WindModelModDepthAdjustPercent>80</Pitch_PipeMIDINoteNum096_WindModelModDepthAdjustPercent>" & vbCrLf
        ' The tremulant pitch depth is 100 at both ends.
        line += "<Pitch_PipeMIDINoteNum036_TremulantModDepthAdjustPercent>100</Pitch_PipeMIDINoteNum036_TremulantModDepthAdjustPercent>" & vbCrLf
        line += "<Pitch_PipeMIDINoteNum096_TremulantModDepthAdjustPercent>100</Pitch_PipeMIDINoteNum096_TremulantModDepthAdjustPercent>" & vbCrLf
        ' a goes to note 36 here, and b to note 96 on the next line.
        line += "<HarmonicShaping_PipeMIDINoteNum036_3rdAndUpperHarmLvlAdjDb>" & a & "</HarmonicShaping_PipeMIDINoteNum036_3rdAndUpperHarmLvlAdjDb>" & vbCrLf
        line += "<HarmonicShaping_PipeMIDINoteNum096_3rdAndUpperHarmLvlAdjDb>" & b & "</HarmonicShaping_PipeMIDINoteNum096_3rdAndUpperHarmLvlAdjDb>" & vbCrLf
        line += "<HarmonicShaping_PipeMIDINoteNum036_WindModelModDepthAdjDb>0</HarmonicShaping_PipeMIDINoteNum036_WindModelModDepthAdjDb>" & vbCrLf
        ' The literal "0.5" is unaffected by culture.
        line += "<HarmonicShaping_PipeMIDINoteNum096_WindModelModDepthAdjDb>0.5</HarmonicShaping_PipeMIDINoteNum096_WindModelModDepthAdjDb>" & vbCrLf
        line += "<HarmonicShaping_PipeMIDINoteNum036_TremulantModDepthAdjDb>0</HarmonicShaping_PipeMIDINoteNum036_TremulantModDepthAdjDb>" & vbCrLf
        line += "<HarmonicShaping_PipeMIDINoteNum096_TremulantModDepthAdjDb>0</HarmonicShaping_PipeMIDINoteNum096_TremulantModDepthAdjDb>" & vbCrLf
        ' Both branches write the same tags; values are filled in only when the rank is enclosed.
        If rank(x).isEnclosed Then
            line += "<Encl_IsEnclosed>Y</Encl_IsEnclosed>" & vbCrLf
            ' This code should be an EnclosureCode that make_enclosure wrote. The rank took it
            ' from the knob in prepare_ranks.
            line += "<Encl_EnclosureCode>" & rank(x).enclosureCode & "</Encl_EnclosureCode>" & vbCrLf
            ' Int(Rnd() * 4) yields 0, 1, 2 or 3, drawn again for each enclosed rank. Two
            ' generations of the same organ therefore usually differ here.
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_OverallAttnDb>" & Int(Rnd() * 4) & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_OverallAttnDb>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MaxFreqHz>200</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MinFreqHz>1000</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MinFreqHz>" & vbCrLf
            ' + binds tighter than &, so 4 + Int(Rnd() * 4) is evaluated as a number first and
            ' gives 4 to 7 dB.
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_ExtraAttnAtMinDb>" & 4 + Int(Rnd() * 4) & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_ExtraAttnAtMinDb>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MaxFreqHz>100</Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MinFreqHz>8000</Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MinFreqHz>" & vbCrLf
            ' 1 + 0..3 gives 1 to 4 dB at note 96. Note 36 gets 0 to 3 dB.
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_OverallAttnDb>" & 1 + Int(Rnd() * 4) & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_OverallAttnDb>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MaxFreqHz>200</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MinFreqHz>1000</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MinFreqHz>" & vbCrLf
            ' 5 + Int(Rnd() * 6) gives 5 to 10 dB at note 96. Note 36 gets 4 to 7 dB.
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_ExtraAttnAtMinDb>" & 5 + Int(Rnd() * 6) & "</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_ExtraAttnAtMinDb>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MaxFreqHz>100</Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MinFreqHz>8000</Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MinFreqHz>" & vbCrLf
            line += "<Encl_MIDINoteNumOfFirstEnclosedPipeIfWholeRankNotEnclosed>0</Encl_MIDINoteNumOfFirstEnclosedPipeIfWholeRankNotEnclosed>" & vbCrLf
            line += "<Encl_MIDINoteNumOfLastEnclosedPipeIfWholeRankNotEnclosed>0</Encl_MIDINoteNumOfLastEnclosedPipeIfWholeRankNotEnclosed>" & vbCrLf
        Else
            ' An unenclosed rank gets an empty code and zeros in every filter field.
            line += "<Encl_IsEnclosed>N</Encl_IsEnclosed>" & vbCrLf
            line += "<Encl_EnclosureCode></Encl_EnclosureCode>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_OverallAttnDb>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_OverallAttnDb>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MaxFreqHz>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MinFreqHz>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_MinFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum036_ExtraAttnAtMinDb>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum036_ExtraAttnAtMinDb>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MaxFreqHz>0</Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MinFreqHz>0</Encl_FiltParamWhenOpenForPipeMIDINoteNum036_MinFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_OverallAttnDb>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_OverallAttnDb>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MaxFreqHz>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MinFreqHz>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_MinFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenClsdForPipeMIDINoteNum096_ExtraAttnAtMinDb>0</Encl_FiltParamWhenClsdForPipeMIDINoteNum096_ExtraAttnAtMinDb>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MaxFreqHz>0</Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MaxFreqHz>" & vbCrLf
            line += "<Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MinFreqHz>0</Encl_FiltParamWhenOpenForPipeMIDINoteNum096_MinFreqHz>" & vbCrLf
            line += "<Encl_MIDINoteNumOfFirstEnclosedPipeIfWholeRankNotEnclosed>0</Encl_MIDINoteNumOfFirstEnclosedPipeIfWholeRankNotEnclosed>" & vbCrLf
            line += "<Encl_MIDINoteNumOfLastEnclosedPipeIfWholeRankNotEnclosed>0</Encl_MIDINoteNumOfLastEnclosedPipeIfWholeRankNotEnclosed>" & vbCrLf
        End If
        ' Trem_TremulantCode comes from knob.tremulantCode via prepare_ranks, not from
        ' prepare_tremulants. The two must agree for the rank to follow a written tremulant.
        If rank(x).hasTremulant Then
            line += "<Trem_HasTremulant>Y</Trem_HasTremulant>" & vbCrLf
            line += "<Trem_TremulantCode>" & rank(x).tremulantCode & "</Trem_TremulantCode>" & vbCrLf
            line += "<Trem_SampleInstallationPackageID>1512</Trem_SampleInstallationPackageID>" & vbCrLf
            ' Every tremulated rank shares the tremulant001 waveform folder and package 1512.
            line += "<Trem_WaveformSampleFileFolder>tremulant001</Trem_WaveformSampleFileFolder>" & vbCrLf
            line += "<Trem_SamplesAreProtected>N</Trem_SamplesAreProtected>" & vbCrLf
            line += "<Trem_MIDINoteNumIncrementFromPipesToTremSamples>0</Trem_MIDINoteNumIncrementFromPipesToTremSamples>" & vbCrLf
            line += "<Trem_SampleMIDINoteNumberOfFirstAvailableTremSample>0</Trem_SampleMIDINoteNumberOfFirstAvailableTremSample>" & vbCrLf
            line += "<Trem_SampleMIDINoteNumberOfLastAvailableTremSample>0</Trem_SampleMIDINoteNumberOfLastAvailableTremSample>" & vbCrLf
            line += "<Trem_MIDINoteNumIncBetweenTremSamples>0</Trem_MIDINoteNumIncBetweenTremSamples>" & vbCrLf
            ' The depth randomisation is 10 when the rank is tremulated and 0 otherwise.
            line += "<Trem_MaxDepthRandomisationPct>10</Trem_MaxDepthRandomisationPct>" & vbCrLf
            line += "<Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed>0</Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed>" & vbCrLf
            line += "<Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed>0</Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed>" & vbCrLf
        Else
            ' Without a tremulant, the code, package and folder are empty.
            line += "<Trem_HasTremulant>N</Trem_HasTremulant>" & vbCrLf
            line += "<Trem_TremulantCode></Trem_TremulantCode>" & vbCrLf
            line += "<Trem_SampleInstallationPackageID></Trem_SampleInstallationPackageID>" & vbCrLf
            line += "<Trem_WaveformSampleFileFolder></Trem_WaveformSampleFileFolder>" & vbCrLf
            line += "<Trem_SamplesAreProtected>N</Trem_SamplesAreProtected>" & vbCrLf
            line += "<Trem_MIDINoteNumIncrementFromPipesToTremSamples>0</Trem_MIDINoteNumIncrementFromPipesToTremSamples>" & vbCrLf
            line += "<Trem_SampleMIDINoteNumberOfFirstAvailableTremSample>0</Trem_SampleMIDINoteNumberOfFirstAvailableTremSample>" & vbCrLf
            line += "<Trem_SampleMIDINoteNumberOfLastAvailableTremSample>0</Trem_SampleMIDINoteNumberOfLastAvailableTremSample>" & vbCrLf
            line += "<Trem_MIDINoteNumIncBetweenTremSamples>0</Trem_MIDINoteNumIncBetweenTremSamples>" & vbCrLf
            line += "<Trem_MaxDepthRandomisationPct>0</Trem_MaxDepthRandomisationPct>" & vbCrLf
            line += "<Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed>0</Trem_MIDINoteNumOfFirstTremmedPipeIfWholeRankNotTremmed>" & vbCrLf
            line += "<Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed>0</Trem_MIDINoteNumOfLastTremmedPipeIfWholeRankNotTremmed>" & vbCrLf
        End If
        ' reverbMode and reverbTime are module settings, so every rank gets the same truncation.
        line += "<ReverbTailTruncation_ModeCode>" & reverbMode & "</ReverbTailTruncation_ModeCode>" & vbCrLf
        line += "<ReverbTailTruncation_DecayLengthAsMsForMiddleCOn8FtStop>" & reverbTime & "</ReverbTailTruncation_DecayLengthAsMsForMiddleCOn8FtStop>" & vbCrLf

        line += "</rank>" & vbCrLf
        line += "" & vbCrLf
        ' One append per rank.
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' One stoprank is appended, mapping division keys from 36 onward onto rank RankID whenever
    ''' stop StopCode is drawn.
    ''' </summary>
    Public Sub make_stoprank(nbr As Integer)
        Dim line As String = ""

        line += "<stoprank>" & vbCrLf
        line += "<Name>" & stopRank(nbr).name & "</Name>" & vbCrLf
        ' The stop and its stoprank take stopcode from the same knob, so this StopCode matches the
        ' stop element that make_Stop writes for that knob.
        line += "<StopCode>" & stopRank(nbr).stopCode & "</StopCode>" & vbCrLf
        line += "<RankTypeCode>1</RankTypeCode>" & vbCrLf
        ' The rank count from prepare_stopRanks, which names the rank this stop plays.
        line += "<RankID>" & stopRank(nbr).rankID & "</RankID>" & vbCrLf
        line += "<ExternalRankID></ExternalRankID>" & vbCrLf
        ' There is no offset, so division key 36 plays rank note 36.
        line += "<MIDINoteNumIncrementFromDivisionToRank>0</MIDINoteNumIncrementFromDivisionToRank>" & vbCrLf
        ' The mapping starts at note 36, the division's first key.
        line += "<MIDINoteNumOfFirstMappedDivisionKey>36</MIDINoteNumOfFirstMappedDivisionKey>" & vbCrLf
        line += "<NumberOfMappedDivisionKeys>" & stopRank(nbr).numberOfKeys & "</NumberOfMappedDivisionKeys>" & vbCrLf
        line += "<ActionTypeCode>1</ActionTypeCode>" & vbCrLf
        line += "<ActionEffectCode>1</ActionEffectCode>" & vbCrLf
        line += "<PipeMIDINoteNum036_PizzOrReitPeriodMs>0</PipeMIDINoteNum036_PizzOrReitPeriodMs>" & vbCrLf
        line += "<PipeMIDINoteNum096_PizzOrReitPeriodMs>0</PipeMIDINoteNum096_PizzOrReitPeriodMs>" & vbCrLf
        ' The alternate rank fields are empty, so there is no switch to another rank.
        line += "<StopCodeToSwitchToAlternateRank></StopCodeToSwitchToAlternateRank>" & vbCrLf
        line += "<RetriggerNotesWhenSwitchingBetweenNormalAndAlternateRanks>N</RetriggerNotesWhenSwitchingBetweenNormalAndAlternateRanks>" & vbCrLf
        line += "<AlternateRankID></AlternateRankID>" & vbCrLf
        line += "<AlternateExternalRankID></AlternateExternalRankID>" & vbCrLf
        line += "</stoprank>" & vbCrLf
        line += "" & vbCrLf
        ' One append per stoprank.
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' One stop element is appended. Both displays show the text without the "#", while Name and
    ''' DisplayName keep the number prefix.
    ''' </summary>
    Public Sub make_Stop(nbr As Integer)
        Dim line As String = ""

        line += "<stop>" & vbCrLf
        ' The same code as the stoprank built from this knob.
        line += "<StopCode>" & stopknob(nbr).stopCode & "</StopCode>" & vbCrLf
        ' The number prefix and any "#" are kept, for example "4 #Flute".
        line += "<Name>" & stopknob(nbr).name & "</Name>" & vbCrLf
        line += "<DisplayName>" & stopknob(nbr).displayname & "</DisplayName>" & vbCrLf
        ' Stops start off, latch, and are stored in both divisional and general combinations.
        line += "<DefaultToEngaged>N</DefaultToEngaged>" & vbCrLf
        line += "<SwitchIsLatching>Y</SwitchIsLatching>" & vbCrLf
        line += "<StoreInDivisionalCombinations>Y</StoreInDivisionalCombinations>" & vbCrLf
        line += "<StoreInGeneralCombinations>Y</StoreInGeneralCombinations>" & vbCrLf
        line += "<AccessibleForMIDIInputAndOutput>Y</AccessibleForMIDIInputAndOutput>" & vbCrLf
        line += "<OverrideSourceDivisionToSpecifiedDivisionCode></OverrideSourceDivisionToSpecifiedDivisionCode>" & vbCrLf
        line += "<StopCodeFromWhichToCopyState></StopCodeFromWhichToCopyState>" & vbCrLf
        line += "<PercussiveEngagingSoundEffect_RankID></PercussiveEngagingSoundEffect_RankID>" & vbCrLf
        line += "<PercussiveEngagingSoundEffect_MIDINoteNumber>0</PercussiveEngagingSoundEffect_MIDINoteNumber>" & vbCrLf
        line += "<PercussiveDisengagingSoundEffect_RankID></PercussiveDisengagingSoundEffect_RankID>" & vbCrLf
        line += "<PercussiveDisengagingSoundEffect_MIDINoteNumber>0</PercussiveDisengagingSoundEffect_MIDINoteNumber>" & vbCrLf
        line += "<SustainingSoundEffect_RankID></SustainingSoundEffect_RankID>" & vbCrLf
        line += "<SustainingSoundEffect_MIDINoteNumber>0</SustainingSoundEffect_MIDINoteNumber>" & vbCrLf
        ' The first display is always on page 1.
        line += "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>" & vbCrLf
        ' The text without the "#" is used on both displays.
        line += "<CustomDisplay1_Text>" & stopknob(nbr).text & "</CustomDisplay1_Text>" & vbCrLf
        line += "<CustomDisplay1_ControlStyleID>" & stopknob(nbr).styleID1 & "</CustomDisplay1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_X>" & stopknob(nbr).x1 & "</CustomDisplay1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_Y>" & stopknob(nbr).y1 & "</CustomDisplay1_PosPixels_Y>" & vbCrLf
        ' The jamb page ID set in prepare_stops.
        line += "<CustomDisplay2_DisplayPageID>" & stopknob(nbr).jamb & "</CustomDisplay2_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_Text>" & stopknob(nbr).text & "</CustomDisplay2_Text>" & vbCrLf
        ' jambButtonID, the style that the chosen jamb radio button writes.
        line += "<CustomDisplay2_ControlStyleID>" & stopknob(nbr).styleID2 & "</CustomDisplay2_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_X>" & stopknob(nbr).x2 & "</CustomDisplay2_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_Y>" & stopknob(nbr).y2 & "</CustomDisplay2_PosPixels_Y>" & vbCrLf
        line += "</stop>" & vbCrLf
        line += "" & vbCrLf
        Main.RtbCODF.Text += line
    End Sub
    ''' <summary>
    ''' One tremulant element is appended. The name comes from the manual number, and the display
    ''' text is always "TREMULANT".
    ''' </summary>
    Public Sub make_tremulant(nbr As Integer)
        Dim line As String = ""

        line += "<tremulant>" & vbCrLf
        ' From Main.GetTremulantCode for the manual, filled in by prepare_tremulants.
        line += "<TremulantCode>" & tremulant(nbr).tremulantCode & "</TremulantCode>" & vbCrLf
        line += "<Name>Tremulant: " & tremulant(nbr).manual & "</Name>" & vbCrLf
        line += "<CustomDisplay1_DisplayPageID>1</CustomDisplay1_DisplayPageID>" & vbCrLf
        ' Fixed text on both displays and in DisplayName, rather than the knob name.
        line += "<CustomDisplay1_Text>TREMULANT</CustomDisplay1_Text>" & vbCrLf
        line += "<CustomDisplay1_ControlStyleID>" & tremulant(nbr).styleID1 & "</CustomDisplay1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_X>" & tremulant(nbr).x1 & "</CustomDisplay1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_PosPixels_Y>" & tremulant(nbr).y1 & "</CustomDisplay1_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_ControlStyleID></CustomDisplay1_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_X>0</CustomDisplay1_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay1_AlternateLayout1_PosPixels_Y>0</CustomDisplay1_AlternateLayout1_PosPixels_Y>" & vbCrLf
        ' The second display goes on the knob's jamb page.
        line += "<CustomDisplay2_DisplayPageID>" & tremulant(nbr).jamb & "</CustomDisplay2_DisplayPageID>" & vbCrLf
        line += "<CustomDisplay2_Text>TREMULANT</CustomDisplay2_Text>" & vbCrLf
        line += "<CustomDisplay2_ControlStyleID>" & tremulant(nbr).styleID2 & "</CustomDisplay2_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_X>" & tremulant(nbr).x2 & "</CustomDisplay2_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_PosPixels_Y>" & tremulant(nbr).y2 & "</CustomDisplay2_PosPixels_Y>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_ControlStyleID></CustomDisplay2_AlternateLayout1_ControlStyleID>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_X>0</CustomDisplay2_AlternateLayout1_PosPixels_X>" & vbCrLf
        line += "<CustomDisplay2_AlternateLayout1_PosPixels_Y>0</CustomDisplay2_AlternateLayout1_PosPixels_Y>" & vbCrLf
        line += "<DisplayName>TREMULANT</DisplayName>" & vbCrLf
        line += "<DefaultToEngaged>N</DefaultToEngaged>" & vbCrLf
        line += "<SwitchIsLatching>Y</SwitchIsLatching>" & vbCrLf
        line += "<StoreInDivisionalCombinations>Y</StoreInDivisionalCombinations>" & vbCrLf
        line += "<StoreInGeneralCombinations>Y</StoreInGeneralCombinations>" & vbCrLf
        line += "<AccessibleForMIDIInputAndOutput>Y</AccessibleForMIDIInputAndOutput>" & vbCrLf
        line += "<PercussiveEngagingSoundEffect_RankID></PercussiveEngagingSoundEffect_RankID>" & vbCrLf
        line += "<PercussiveEngagingSoundEffect_MIDINoteNumber>0</PercussiveEngagingSoundEffect_MIDINoteNumber>" & vbCrLf
        line += "<PercussiveDisengagingSoundEffect_RankID></PercussiveDisengagingSoundEffect_RankID>" & vbCrLf
        line += "<PercussiveDisengagingSoundEffect_MIDINoteNumber>0</PercussiveDisengagingSoundEffect_MIDINoteNumber>" & vbCrLf
        line += "<SustainingSoundEffect_RankID></SustainingSoundEffect_RankID>" & vbCrLf
        line += "<SustainingSoundEffect_MIDINoteNumber>0</SustainingSoundEffect_MIDINoteNumber>" & vbCrLf
        ' Empty, so no state is copied from another tremulant.
        line += "<TremulantCodeFromWhichToCopyState></TremulantCodeFromWhichToCopyState>" & vbCrLf
        ' Written with a decimal point whatever the culture, so 5.2 never comes out as "5,2".
        line += "<FrequencyHz>" & tremulantFrequency.ToString(System.Globalization.CultureInfo.InvariantCulture) & "</FrequencyHz>" & vbCrLf
        ' The frequency and depth randomisation are 15 each.
        line += "<MaxFrequencyRandomisationPct>15</MaxFrequencyRandomisationPct>" & vbCrLf
        line += "<MaxDepthRandomisationPct>15</MaxDepthRandomisationPct>" & vbCrLf
        ' Ends with a blank line, like couplers.
        line += "</tremulant>" & vbCrLf & vbCrLf
        Main.RtbCODF.Text += line
    End Sub
End Module
