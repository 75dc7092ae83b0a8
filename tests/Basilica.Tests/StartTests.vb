''' <summary>The program's start.</summary>
Public Class StartTests
    Inherits FormTest

    <Test>
    Public Sub StartShowsDemoTitleTabsKnobsAndListsWithAddedStops()
        ' The blank line and the line starting with ";" are skipped, so the manual list grows by
        ' two to 52 + 2.
        PlaceFile(Path.Combine(Application.StartupPath, "manualsNewStops.txt"), "Viole 4", "", "; a comment", "Quintadena 8")
        ' The line starting with ";" is skipped, so only Violone 16 is added, giving 13 + 1.
        PlaceFile(Path.Combine(Application.StartupPath, "pedalsNewStops.txt"), "Violone 16", ";Violone 8")
        ' The stop files are read while the form loads, so a new form is needed after placing
        ' them.
        F = Fresh()

        StringAssert.Contains("DEMO VERSION", F.Text)
        Dim tabs = F.TabControl.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray()
        CollectionAssert.AreEqual({"STOPS & COUPLERS", "SETUP", "CODF", "HELP"}, tabs)

        Dim knobs = F.TabPage1.Controls.OfType(Of PictureBox)().ToList()
        Assert.AreEqual(96, knobs.Count)
        Assert.AreEqual(5D, F.NumericNbrOfManuals.Value)
        Assert.IsTrue({F.LabelManual5, F.LabelManual4, F.LabelManual3, F.LabelManual2, F.LabelManual1}.All(Function(l) l.Visible))
        ' Twelve rows of eight, the pedal row at the bottom.
        Dim rows = Enumerable.Range(0, 12).Select(Function(r) Knob(8 * r + 1).Top).ToList()
        ' Each row's top equals the list sorted descending with no duplicates, so every row sits
        ' strictly above the one before it.
        CollectionAssert.AreEqual(rows.OrderByDescending(Function(y) y).Distinct(), rows)
        ' Knob k is in row (k − 1) \ 8. For example, knob 17 is in row 2.
        Assert.IsTrue(Enumerable.Range(1, 96).All(Function(k) Knob(k).Top = rows((k - 1) \ 8)))
        Assert.IsTrue(knobs.All(Function(k) k.BackgroundImage Is ODFcode.PboxImageOff))

        Assert.AreEqual(52 + 2, F.ManualStopsList.Items.Count)
        Assert.IsTrue(F.ManualStopsList.Items.Contains("Viole 4") And F.ManualStopsList.Items.Contains("Quintadena 8"))
        Assert.IsFalse(F.ManualStopsList.Items.Contains(""))
        Assert.AreEqual(13 + 1, F.PedalStopsList.Items.Count)
        Assert.IsTrue(F.PedalStopsList.Items.Contains("Violone 16"))
        Assert.AreEqual(71, F.CouplersList.Items.Count)
        ' At start no knob is used, so both counters show 0.
        Assert.AreEqual("00", F.LabelKnobsUsed.Text & F.LabelStopsUsed.Text)
    End Sub

End Class
