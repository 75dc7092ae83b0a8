''' <summary>The SETUP tab.</summary>
Public Class SetupTests
    Inherits FormTest

    <Test>
    Public Sub ManualCountMovesTheRowsAndTheSwellBoxes()
        ' With two manuals, the rows for manuals 3 to 5 are hidden.
        F.NumericNbrOfManuals.Value = 2
        Assert.IsFalse(F.LabelManual3.Visible Or F.LabelManual4.Visible Or F.LabelManual5.Visible)
        ' The pedal row moves with the manual count: its top is 294 with two manuals and 420 with
        ' five.
        Assert.AreEqual(294, Knob(1).Top)
        Assert.AreEqual(294 - 34 - 42, Knob(17).Top)
        ' The stop list is placed 70 pixels below the pedal row.
        Assert.AreEqual(294 + 70, F.ManualStopsList.Top)
        Assert.IsTrue(F.CheckBoxSwell_II.Enabled And F.CheckBoxSwell_II.Checked)
        ' Swell boxes beyond the manual count are disabled and unchecked.
        Assert.IsFalse(F.CheckBoxSwell_III.Enabled Or F.CheckBoxSwell_III.Checked)
        Assert.IsFalse(F.CheckBoxSwell_V.Enabled)

        F.NumericNbrOfManuals.Value = 5
        Assert.IsTrue(F.LabelManual5.Visible And F.CheckBoxSwell_V.Enabled)
        Assert.AreEqual(420, Knob(1).Top)
        ' With five manuals, knob 96 on the top row sits near the top of the tab.
        Assert.AreEqual(6, Knob(96).Top)
    End Sub

    <Test>
    Public Sub KeysPerManualAndPedalReachTheStopsPickedAfterwards()
        ' The key counts are set before the picks because each knob takes its pipe count when it
        ' is picked.
        F.NumNbrKeyManuals.Value = 56
        F.NumNbrKeyPedals.Value = 30
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        Pick(Knob(1), F.PedalStopsList, "Soubasse 16")
        Assert.AreEqual(56, ODFcode.knob(17).numberOfPipes)
        Assert.AreEqual(30, ODFcode.knob(1).numberOfPipes)
        Dim codf = CreateCodf()
        StringAssert.Contains("<NumberOfPipes>56</NumberOfPipes>", codf)
        ' The last sample is that of the last pipe, from note 36.
        StringAssert.Contains("<Samples_SampleMIDINoteNumOfLastAvailableSample>91<", codf)
        ' The manual rank ends at 36 + 56 − 1 = 91, and the pedal rank at 36 + 30 − 1 = 65.
        StringAssert.Contains("<Samples_SampleMIDINoteNumOfLastAvailableSample>65<", codf)
    End Sub

    <Test>
    Public Sub KnobStyleSwapsTheImagesOfUsedAndUnusedKnobs()
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        ' The blue On image is kept so the test can check that the yellow style loads a different
        ' image object.
        Dim blueOn = Knob(17).BackgroundImage
        F.RadioYellow.Checked = True
        Assert.AreNotSame(blueOn, ODFcode.PboxImageOn)
        ' Switching style reassigns the images of knobs already on the board, both the used knob
        ' 17 and the unused knob 18.
        Assert.AreSame(ODFcode.PboxImageOn, Knob(17).BackgroundImage)
        Assert.AreSame(ODFcode.PboxImageOff, Knob(18).BackgroundImage)
        Assert.AreEqual("yellow90x30_on.bmp", ODFcode.buttonOn)
        F.RadioWood.Checked = True
        Assert.AreEqual("button90xx30Wood.bmp", ODFcode.buttonOff)
        Assert.AreSame(ODFcode.PboxImageOff, Knob(18).BackgroundImage)
    End Sub

    <Test>
    Public Sub ReverbSwitchSetsTheValuesWrittenIntoEachRank()
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        F.NumericReverb.Value = 200
        F.CheckBoxReverb.Checked = True
        Dim codf = CreateCodf()
        ' With the reverb box checked, the mode code is 2 and the chosen length, 200, is written.
        StringAssert.Contains("<ReverbTailTruncation_ModeCode>2</ReverbTailTruncation_ModeCode>", codf)
        StringAssert.Contains("<ReverbTailTruncation_DecayLengthAsMsForMiddleCOn8FtStop>200<", codf)

        F.CheckBoxReverb.Checked = False
        F.NumericReverb.Value = 300
        codf = CreateCodf()
        ' With the box unchecked, the mode code is 1 and the length is written as 0, even though
        ' the numeric box shows 300.
        StringAssert.Contains("<ReverbTailTruncation_ModeCode>1</ReverbTailTruncation_ModeCode>", codf)
        StringAssert.Contains("<ReverbTailTruncation_DecayLengthAsMsForMiddleCOn8FtStop>0<", codf)
    End Sub

    <Test>
    Public Sub SwellBoxDecidesTheEnclosureAndTheEnclosedRanks()
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        Dim codf = CreateCodf()
        StringAssert.Contains("<EnclosureCode>210</EnclosureCode>", codf)
        StringAssert.Contains("<Encl_IsEnclosed>Y</Encl_IsEnclosed>" & vbLf & "<Encl_EnclosureCode>210<", codf)

        F.CheckBoxSwell_I.Checked = False
        codf = CreateCodf()
        StringAssert.DoesNotContain("<enclosure>", codf)
        StringAssert.Contains("<Encl_IsEnclosed>N</Encl_IsEnclosed>", codf)

        ' Knob 60 goes from manual 3 to manual 1 when the count drops to 4; its rank follows.
        F.CheckBoxSwell_I.Checked = True
        Pick(Knob(60), F.ManualStopsList, "Bourdon 8")
        F.NumericNbrOfManuals.Value = 4
        codf = CreateCodf()
        ' Two ranks are expected under enclosure 210: knob 17 and knob 60.
        Assert.AreEqual(2, Regex.Matches(codf, "<Encl_EnclosureCode>210<").Count)
    End Sub

    <Test>
    Public Sub SetupValuesAppearInTheCodf()
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        Pick(Knob(24), F.CouplersList, "* Tremulant *")
        F.NumericVolumeM1.Value = -4
        F.numericVolumePed.Value = 3
        F.NumericMaxFlow.Value = 0
        F.numTremulantFrequency.Value = 6.5D
        F.NumericUniqueOrganID.Value = 812345
        F.TextBoxOrganName.Text = "Test Organ"
        F.TextBoxShortName.Text = "Test"
        F.RadioJambKnob84.Checked = True
        ' The jamb font dialog is cancelled, so the jamb size stays at 11.
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonJambFont)))
        Assert.AreEqual("11", F.LabelJambFontSize.Text)
        F.CheckBoxWinds.Checked = True
        ' Decimals are written with a point whatever the culture.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Dim codf As String
        Try
            codf = CreateCodf()
        Finally
            ' The original culture is restored in Finally so that later tests keep it.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' The pedal volume comment is written before the volume comment of manual 1.
        StringAssert.Contains("<!-- Volume  3 -->" & vbLf & "<!-- Volume  -4 -->", codf)
        StringAssert.Contains("<Amp_PipeMIDINoteNum036_LevelAdjustDecibels>2<", codf)
        StringAssert.Contains("<WindSupply_MaxFlowRandomisationPct>0<", codf)
        StringAssert.Contains("<FrequencyHz>6.5</FrequencyHz>", codf)
        StringAssert.Contains("<UniqueOrganID>812345</UniqueOrganID>", codf)
        StringAssert.Contains("<Name>Test Organ</Name>", codf)
        StringAssert.Contains("<ShortName>Test</ShortName>", codf)
        ' With no filename entered, the filename is built from "Basilica" and the organ ID in
        ' brackets.
        StringAssert.Contains("<OrganDefinitionFilenameExcludingExtension>Basilica (812345)<", codf)
        StringAssert.Contains("<CustomDisplay_EnableStdPages_Wind>Y<", codf)
        StringAssert.Contains("knob84on.bmp", codf)
        StringAssert.Contains("<Text_Font_FaceName>" & ODFcode.jambFont.Name & "</Text_Font_FaceName>" & vbLf & "<Text_Font_HeightPixels>11<", codf)
        StringAssert.Contains("<CustomDisplay2_ControlStyleID>7</CustomDisplay2_ControlStyleID>", codf)

        F.TextBoxFilename.Text = "My organ"
        ' A typed filename replaces the built one.
        StringAssert.Contains("<OrganDefinitionFilenameExcludingExtension>My organ<", CreateCodf())
    End Sub

End Class
