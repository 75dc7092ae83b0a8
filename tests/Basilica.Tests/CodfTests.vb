Imports System.Text.RegularExpressions

''' <summary>The CODF folder, creating, saving and reloading the CODF.</summary>
Public Class CodfTests
    Inherits FormTest

    Private folder As String

    <SetUp>
    Public Sub MakeFolder()
        ' A GUID in the name gives each test its own empty folder, which TearDown deletes along
        ' with its contents.
        folder = Path.Combine(Path.GetTempPath(), "basilica-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The saved CODF path is written to this file by the program, so it is queued for removal
        ' after the test.
        RemoveAfter(Path.Combine(fichiers.App_Path(), "customOrgansPath.txt"))
    End Sub

    <TearDown>
    Public Sub RemoveFolder()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Two stops on manual I, a pedal stop, a coupler and a tremulant, on two manuals.</summary>
    Private Sub SmallOrgan()
        F.NumericNbrOfManuals.Value = 2
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        Pick(Knob(18), F.ManualStopsList, "Bourdon 8")
        Pick(Knob(1), F.PedalStopsList, "Soubasse 16")
        Pick(Knob(48), F.CouplersList, "II to I 8ft")
        Pick(Knob(24), F.CouplersList, "* Tremulant *")
    End Sub

    Private Sub SavePath(path As String)
        F.TextBoxCodfPath.Text = path
        Press(F.ButtonSaveCodfPath)
    End Sub

    Private Function Saved() As String
        ' Where Save CODF is expected to write: the chosen folder plus the organ definition
        ' filename and the fixed extension.
        Return Path.Combine(folder, ODFcode.OrganDefinitionFilename & ".CustomOrgan_Hauptwerk_xml")
    End Function

    <Test>
    Public Sub SavePathIsWrittenAndReadBackByInitAll()
        SavePath(folder)
        ' The path file holds the folder on its first line.
        Assert.AreEqual(folder, File.ReadAllLines(Path.Combine(fichiers.App_Path(), "customOrgansPath.txt"))(0))
        F.TextBoxCodfPath.Text = "elsewhere"
        Press(F.ButtonInitAll)
        Assert.AreEqual(folder, F.TextBoxCodfPath.Text)
        ' Clearing the in-memory path forces the new form to take the folder from the path file
        ' during Main_Load.
        fichiers.customOrgansPath = ""
        Assert.AreEqual(folder, Fresh().TextBoxCodfPath.Text)
    End Sub

    <Test>
    Public Sub CreateCodfWritesEveryPartOfTheOrgan()
        SmallOrgan()
        Dim codf = CreateCodf()
        Assert.AreEqual("CODF Completed", F.LabelCodfInfo.Text)
        StringAssert.StartsWith("<?xml version=""1.0"" encoding=""UTF-8""?>", codf)
        StringAssert.Contains("<!-- 2 manuals -->", codf)
        ' With two manuals, three division blocks are expected, one of them named Pedalboard.
        Assert.AreEqual(3, Regex.Matches(codf, "<division>").Count)
        StringAssert.Contains("<Name>Pedalboard</Name>", codf)
        StringAssert.Contains("<Name>Keyboard 3</Name>", codf)
        StringAssert.Contains("<CouplerCode>1111</CouplerCode>" & vbLf & "<Name>Coupler: II to I 8ft</Name>", codf)
        StringAssert.Contains("<TremulantCode>1710</TremulantCode>", codf)
        StringAssert.Contains("<EnclosureCode>210</EnclosureCode>" & vbLf & "<Name>Enclosure Manual 1</Name>", codf)
        Assert.AreEqual(1, Regex.Matches(codf, "<enclosure>").Count)

        ' Each stop: its rank, the stoprank that joins them and the stop, with the same codes.
        Assert.AreEqual(3, Regex.Matches(codf, "<rank>").Count)
        ' Each tuple holds the expected rank ID, stop code, comment letter (P for pedal, R for
        ' manual) and sample folder.
        Dim expected = {Tuple.Create(1, 2001, "P", "Pedals/Soubasse_16", "N"), Tuple.Create(2, 2117, "R", "Manuals/Montre_8", "Y"), Tuple.Create(3, 2118, "R", "Manuals/Bourdon_8", "Y")}
        For Each r In expected
            ' The knob number is the last two digits of the stop code, for example 2117 Mod 100 =
            ' 17.
            Dim knobNumber = r.Item2 Mod 100
            ' Each rank starts with two comments, its kind and knob number and then the knob's
            ' name, followed by its RankID.
            StringAssert.Contains("<!--" & r.Item3 & "#ID " & knobNumber & "-->" & vbLf & "<!--" & ODFcode.knob(knobNumber).name & "-->" & vbLf & "<RankID>" & r.Item1 & "</RankID>", codf)
            StringAssert.Contains("<Samples_MainSampleFileFolder>" & r.Item4 & "<", codf)
            StringAssert.Contains("<StopCode>" & r.Item2 & "</StopCode>" & vbLf & "<RankTypeCode>1</RankTypeCode>" & vbLf & "<RankID>" & r.Item1 & "</RankID>", codf)
            StringAssert.Contains("<stop>" & vbLf & "<StopCode>" & r.Item2 & "</StopCode>" & vbLf & "<Name>" & r.Item1 & " " & ODFcode.knob(knobNumber).name & "</Name>", codf)
        Next
        ' Manual I holds the tremulant, so its ranks are tremulated and enclosed.
        Assert.AreEqual(2, Regex.Matches(codf, "<Trem_HasTremulant>Y<").Count)
        Assert.AreEqual(2, Regex.Matches(codf, "<Encl_IsEnclosed>Y</Encl_IsEnclosed>" & vbLf & "<Encl_EnclosureCode>210<").Count)
        StringAssert.EndsWith("</ObjectList>" & vbLf & "</Hauptwerk>" & vbLf, codf)
    End Sub

    <Test>
    Public Sub SaveCodfWritesTheFileOrSaysItFailed()
        SavePath(folder)
        SmallOrgan()
        Dim codf = CreateCodf()
        Press(F.ButtonSaveCodf)
        Assert.AreEqual("CODF Saved", F.LabelCodfInfo.Text)
        ' Mono writes plain text in ASCII, so the one non-ASCII character is left out of the comparison.
        Assert.AreEqual(codf.Replace("©", "?"), File.ReadAllText(Saved()).Replace(vbCr, ""))

        ' The target folder does not exist, so saving has to fail, and the program must not create
        ' the folder.
        SavePath(Path.Combine(folder, "missing"))
        Press(F.ButtonSaveCodf)
        Assert.AreEqual("Saving CODF failed", F.LabelCodfInfo.Text)
        Assert.IsFalse(Directory.Exists(Path.Combine(folder, "missing")))
    End Sub

    <Test>
    Public Sub ReloadPutsTheSavedKnobsBack()
        SavePath(folder)
        SmallOrgan()
        ' A SETUP value changed before saving, so the test can check that the reload restores it
        ' along with the knobs.
        F.NumericVolumeM2.Value = -3
        CreateCodf()
        Press(F.ButtonSaveCodf)
        ' Demo 1 overwrites the board and the manual count, so anything matching afterwards must
        ' have come from the reload.
        Press(F.ButtonDemo1)

        ' The file dialog is cancelled, so FOLDER/FILENAME is opened.
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonReloadCodf)))
        Assert.AreEqual(2D, F.NumericNbrOfManuals.Value)
        Assert.AreEqual(-3D, F.NumericVolumeM2.Value)
        ' Reloading brings back the pedal rank, both manual ranks and the coupler. The tremulant
        ' knob 24 is not among the used knobs after the reload.
        Assert.AreEqual({1, 17, 18, 48}, Enumerable.Range(0, 97).Where(Function(k) ODFcode.knob(k).used).ToArray())
        Assert.AreEqual("Montre 8", ODFcode.knob(17).name)
        Assert.AreEqual(2117, ODFcode.knob(17).stopcode)
        Assert.IsTrue(ODFcode.knob(1).isPedalRank And ODFcode.knob(48).isCoupler)
        Assert.AreEqual("Pedals", ODFcode.knob(1).subFolder)
        Assert.AreEqual("4", F.LabelKnobsUsed.Text)
        Assert.AreEqual("3", F.LabelStopsUsed.Text)

        ' A file cut short before its closing tag still reloads.
        File.WriteAllLines(Saved(), File.ReadAllLines(Saved()).Where(Function(l) l <> "</Hauptwerk>"))
        ' The board is cleared first, so the second reload has to rebuild every knob from the
        ' shortened file.
        Press(F.ButtonClearPBox)
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonReloadCodf)))
        Assert.AreEqual({1, 17, 18, 48}, Enumerable.Range(0, 97).Where(Function(k) ODFcode.knob(k).used).ToArray())
    End Sub

    <Test>
    Public Sub ReloadRefusesForeignFilesAndUnregisteredLargeOrgans()
        SavePath(folder)
        File.WriteAllLines(Saved(), {"<?xml version=""1.0""?>", "<Hauptwerk>", "<!-- made elsewhere -->", "</Hauptwerk>"})
        ' Two windows are closed: the file dialog, then the refusal message.
        Assert.AreEqual(2, WithDialogsClosed(Sub() Press(F.ButtonReloadCodf)))
        Assert.AreEqual("You can reload only CODF made with Basilica", Closed.Last())
        Assert.IsFalse(ODFcode.knob.Any(Function(k) k.used))

        ' Demo 3 has three manuals. Its CODF can be made and saved unregistered, but reloading it
        ' is refused.
        Press(F.ButtonDemo3)
        CreateCodf()
        Press(F.ButtonSaveCodf)
        Press(F.ButtonClearPBox)
        Assert.AreEqual(2, WithDialogsClosed(Sub() Press(F.ButtonReloadCodf)))
        StringAssert.StartsWith("Sorry but unregisterd version", Closed.Last())
        Assert.IsFalse(ODFcode.knob.Any(Function(k) k.used))

        ' The file from Demo 3 is still on disk, so registering alone lets the same reload succeed
        ' with just the file dialog.
        register.registered = True
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonReloadCodf)))
        Assert.AreEqual(3D, F.NumericNbrOfManuals.Value)
        Assert.AreEqual("Undamaris 8", ODFcode.knob(69).name)
        Assert.IsTrue(ODFcode.knob(74).isCoupler)
    End Sub

End Class
