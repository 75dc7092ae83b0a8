''' <summary>The INFOS tab, kept for the author only.</summary>
Public Class AuthorToolsTests
    Inherits FormTest

    <Test>
    Public Sub InfosTabIsKeptForTheAuthorOnly()
        ' Before any registration the author flag is False, so the second tab page is expected to
        ' have been disposed rather than just hidden.
        Assert.IsTrue(F.TabPage2.IsDisposed)
        register.author = True
        ' The author flag is read while the form loads, so it has to be set before a new form is
        ' made for the INFOS tab to survive.
        F = Fresh()
        Assert.IsFalse(F.TabPage2.IsDisposed)
        Assert.AreEqual("INFOS", F.TabControl.TabPages(1).Text)
    End Sub

    <Test>
    Public Sub InfosListsRanksCouplersAndTremulantsWithTheirCodes()
        ' The author flag has to be on before Fresh, or the INFOS tab and its buttons are gone.
        register.author = True
        F = Fresh()
        F.NumericNbrOfManuals.Value = 2
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        Pick(Knob(2), F.PedalStopsList, "Soubasse 16")
        Pick(Knob(48), F.CouplersList, "II to I 16ft")
        Pick(Knob(20), F.CouplersList, "* Tremulant *")
        Press(F.ButtonInfos)
        Dim infos = F.RTBox.Text.Replace(vbCr, "")
        ' 2117 is 2000 + 100 × manual 1 + knob 17. The tremulant on knob 20 sits in the same row
        ' of eight (17–24) as knob 17, so Montre 8 is listed "with tremulant". The pedal rank on
        ' knob 2 gets 2002 and "no tremulant".
        StringAssert.Contains("17 = RANK MONTRE 8   Manuals/Montre_8" & vbLf & "StopCode = 2117" & vbLf & "with tremulant" & vbLf & "Manual = 1", infos)
        StringAssert.Contains("2 = RANK SOUBASSE 16   Pedals/Soubasse_16" & vbLf & "StopCode = 2002" & vbLf & "no tremulant" & vbLf & "Manual = 0", infos)
        StringAssert.Contains("48 = COUPLER II TO I 16FT   Coupler code : 1110", infos)
        StringAssert.Contains("20 = TREMULANT    Tremulant code : 1710", infos)

        ' The demos' couplers get their codes too.
        Press(F.ButtonDemo3)
        ' INFOS is rebuilt from the current board, so after Demo 3 it has to be pressed again to
        ' list that demo's couplers.
        Press(F.ButtonInfos)
        StringAssert.Contains("74 = COUPLER III TO II 16FT   Coupler code : 1215", F.RTBox.Text)
    End Sub

    <Test>
    Public Sub JambListingHandlesGeneratorAndConverter()
        register.author = True
        F = Fresh()
        Pick(Knob(12), F.PedalStopsList, "Basse 8")
        Pick(Knob(50), F.ManualStopsList, "Montre 8")
        Pick(Knob(96), F.CouplersList, "I to Ped 8ft")
        Press(F.ButtonLocationJamb)
        ' CR is dropped and empty lines are removed, so each element is one used knob, listed in
        ' knob order.
        Dim lines = F.RTBox.Text.Replace(vbCr, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        CollectionAssert.AreEqual({"12  Basse 8   0   x=441   y=453", "50  Montre 8   3   x=217   y=560", "96  I to Ped 8ft   5   x=889   y=25"}, lines)

        Press(F.ButtonCreateHandles)
        Dim generated = F.RTBox.Text
        ' Counting commas counts the handles, so one handle is expected for each of the 96 knobs.
        Assert.AreEqual(96, generated.Split(","c).Length - 1)
        StringAssert.StartsWith("picturebox1.paint, _", generated)
        StringAssert.EndsWith("picturebox96.paint,", generated)

        F.RTBox.Text = "<a>" & vbLf & "<b x=""1"">"
        ' Each input line is wrapped as a txt += statement ending in VBCRLF. The inner quotes of
        ' the attribute are copied unchanged.
        Press(F.ButtonConvertXmlToVB)
        CollectionAssert.AreEqual({"txt += ""<a>"" & VBCRLF", "txt += ""<b x=""1"">"" & VBCRLF"}, F.RTBox.Lines)
    End Sub

End Class
