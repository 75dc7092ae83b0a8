''' <summary>The knob board on the STOPS &amp; COUPLERS tab.</summary>
Public Class KnobBoardTests
    Inherits FormTest

    <Test>
    Public Sub KnobTakesStopPedalCouplerAndTremulant()
        ' One knob of each kind: a manual stop, a pedal stop, a coupler and a tremulant.
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        Pick(Knob(2), F.PedalStopsList, "Soubasse 16")
        Pick(Knob(48), F.CouplersList, "II to I 8ft")
        Pick(Knob(24), F.CouplersList, "* Tremulant *")

        With ODFcode.knob(17)
            Assert.IsTrue(.used And .isRank And Not .isPedalRank)
            Assert.AreEqual("Montre 8", .name)
            Assert.AreEqual("Manuals/Montre_8", .subFolder & "/" & .folder)
            ' The stop code is 2000 + 100 × the knob's manual + the knob number. Knob 17 is on
            ' manual 1, which gives 2117.
            Assert.AreEqual(2000 + 100 * 1 + 17, .stopcode)
        End With
        With ODFcode.knob(2)
            Assert.IsTrue(.isRank And .isPedalRank)
            ' Pedal knob 2 is on manual 0, so its code is 2000 + 0 + 2.
            Assert.AreEqual(2002, .stopcode)
        End With
        Assert.IsTrue(ODFcode.knob(48).isCoupler And Not ODFcode.knob(48).isRank)
        Assert.IsTrue(ODFcode.knob(24).isTremulant And Not ODFcode.knob(24).isCoupler)
        ' All four picks count as knobs, but only the two ranks count as stops.
        Assert.AreEqual("4", F.LabelKnobsUsed.Text)
        Assert.AreEqual("2", F.LabelStopsUsed.Text)
        Assert.AreSame(ODFcode.PboxImageOn, Knob(17).BackgroundImage)
    End Sub

    <Test>
    Public Sub UnregisteredBoardRefusesTheThirteenthStop()
        For k = 17 To 28
            ' Items(k Mod 2) alternates between the first two list entries, so the same name is
            ' placed on several knobs.
            Pick(Knob(k), F.ManualStopsList, F.ManualStopsList.Items(k Mod 2))
        Next
        ' This is the thirteenth stop. An unregistered board leaves knob 29 unused and keeps the
        ' stop count at 12.
        Pick(Knob(29), F.ManualStopsList, F.ManualStopsList.Items(2))
        Assert.IsFalse(ODFcode.knob(29).used)
        Assert.AreEqual("12", F.LabelStopsUsed.Text)

        ' The pedal list says why, every time.
        Assert.AreEqual(1, WithDialogsClosed(Sub() Pick(Knob(3), F.PedalStopsList, "Basse 8")))
        Assert.IsFalse(ODFcode.knob(3).used)
        ' The refusals leave the twelve earlier stops untouched.
        Assert.IsTrue(ODFcode.knob(28).used)

        ' A registered board takes it.
        register.registered = True
        Pick(Knob(29), F.ManualStopsList, F.ManualStopsList.Items(3))
        Assert.AreEqual("13", F.LabelStopsUsed.Text)
    End Sub

    <Test>
    Public Sub PedalStopOnAManualKnobIsWarnedButPlaced()
        ' Knob 40 is on a manual row. Placing a pedal stop there raises one warning, but the knob
        ' still becomes a used pedal rank.
        Assert.AreEqual(1, WithDialogsClosed(Sub() Pick(Knob(40), F.PedalStopsList, "Bombarde 16")))
        Assert.IsTrue(ODFcode.knob(40).used And ODFcode.knob(40).isPedalRank)
    End Sub

    <Test>
    Public Sub ClearLastSelectedKnobDropsTheCountersOnce()
        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        Pick(Knob(48), F.CouplersList, "I to Ped 8ft")
        ' Clicking knob 17 again makes it the last selected knob, which is what the clear button
        ' acts on.
        Press(Knob(17))
        Press(F.ButtonClearLastKnob)
        Assert.IsFalse(ODFcode.knob(17).used Or ODFcode.knob(17).isRank)
        Assert.AreEqual("1", F.LabelKnobsUsed.Text)
        Assert.AreEqual("0", F.LabelStopsUsed.Text)
        Assert.AreSame(ODFcode.PboxImageOff, Knob(17).BackgroundImage)

        ' Clearing a knob that is already off must not lower the knob counter a second time.
        Press(F.ButtonClearLastKnob)
        Assert.AreEqual("1", F.LabelKnobsUsed.Text)

        ' A coupler takes back the knob counter only.
        Press(Knob(48))
        Press(F.ButtonClearLastKnob)
        Assert.AreEqual("0", F.LabelKnobsUsed.Text)
        Assert.AreEqual("0", F.LabelStopsUsed.Text)
    End Sub

    <Test>
    Public Sub ClearButtonsTurnsEveryKnobOff()
        Press(F.ButtonDemo2)
        Press(F.ButtonClearPBox)
        ' Every flag is reset on every knob, and both counters show zero.
        Assert.IsFalse(ODFcode.knob.Any(Function(k) k.used Or k.isRank Or k.isCoupler Or k.isTremulant))
        Assert.AreEqual("00", F.LabelKnobsUsed.Text & F.LabelStopsUsed.Text)
        Assert.IsTrue(F.TabPage1.Controls.OfType(Of PictureBox)().All(Function(b) b.BackgroundImage Is ODFcode.PboxImageOff))
    End Sub

    <Test>
    Public Sub RandomFillUsesOnlyKnobsUpToTheCount()
        register.registered = True
        ' The random fill count limits the fill to knobs 1 to 24.
        F.NumericAlea.Value = 24
        Press(F.ButtonRandomFill)
        Dim used = Enumerable.Range(1, 96).Where(Function(k) ODFcode.knob(k).used).ToList()
        Assert.IsTrue(used.All(Function(k) k <= 24 And ODFcode.knob(k).isRank))
        Assert.Greater(used.Count, 18)
        ' Every name should come from the first 45 manual entries. A name missing from the manual
        ' list has IndexOf −1, which also passes.
        Assert.IsTrue(used.All(Function(k) F.ManualStopsList.Items.IndexOf(ODFcode.knob(k).name) < 45))

        ' The half fill replaces the board, and fewer than all 24 knobs end up used.
        Press(F.ButtonRandomFillHalf)
        used = Enumerable.Range(1, 96).Where(Function(k) ODFcode.knob(k).used).ToList()
        Assert.IsTrue(used.All(Function(k) k <= 24))
        Assert.Less(used.Count, 24)
        ' The random fills place only ranks, so the stop counter equals the number of used knobs.
        Assert.AreEqual(used.Count.ToString, F.LabelStopsUsed.Text)
    End Sub

    <Test>
    Public Sub UnregisteredRandomFillStopsAtTwelveWithOneMessage()
        F.NumericAlea.Value = 96
        ' Asking for 96 stops while unregistered stops at 12 and shows the limit message once, not
        ' once per refused knob.
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonRandomFill)))
        Assert.AreEqual("The limit of unregistered version is 12 stops", Closed.Last())
        Assert.AreEqual("12", F.LabelStopsUsed.Text)
        Assert.AreEqual(12, ODFcode.knob.Count(Function(k) k.used))
    End Sub

    <Test>
    Public Sub DemosLayOutTheirManualsStopsAndCouplers()
        Press(F.ButtonDemo1)
        Assert.AreEqual(1D, F.NumericNbrOfManuals.Value)
        Assert.AreEqual("Bombarde 16", ODFcode.knob(1).name)
        Assert.IsTrue(ODFcode.knob(48).isCoupler)
        ' Demo 1 has 31 knobs, of which 30 are stops.
        Assert.AreEqual("30", F.LabelStopsUsed.Text)
        Assert.AreEqual("31", F.LabelKnobsUsed.Text)

        Press(F.ButtonDemo2)
        Assert.AreEqual(2D, F.NumericNbrOfManuals.Value)
        Assert.AreEqual("Basson 16", ODFcode.knob(50).name)
        ' With two manuals, knob 50 belongs to manual 2.
        Assert.AreEqual(2, ODFcode.knob(50).manual)
        Assert.IsTrue(ODFcode.knob(69).isCoupler)

        Press(F.ButtonDemo3)
        Assert.AreEqual(3D, F.NumericNbrOfManuals.Value)
        Assert.AreEqual("Undamaris 8", ODFcode.knob(69).name)
        Assert.IsTrue(ODFcode.knob(69).isRank And ODFcode.knob(74).isCoupler)
        Assert.AreEqual(3, ODFcode.knob(69).manual)

        ' Demo 4 is for registered versions only.
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonDemo4)))
        Assert.AreEqual("Registered version only", Closed.Last())
        ' The refused Demo 4 leaves Demo 3's manual count and knobs in place.
        Assert.AreEqual(3D, F.NumericNbrOfManuals.Value)
        Assert.AreEqual("Undamaris 8", ODFcode.knob(69).name)
        register.registered = True
        Press(F.ButtonDemo4)
        Assert.AreEqual(4D, F.NumericNbrOfManuals.Value)
        Assert.AreEqual("Piccolo 1", ODFcode.knob(64).name)
        Assert.AreEqual(3, ODFcode.knob(64).manual)
    End Sub

    <Test>
    Public Sub NamesInCapsAndACancelledFontChoice()
        ' The current font object is kept so the test can check that cancelling the dialog keeps
        ' that same instance.
        Dim font = ODFcode.knobFont
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonFont)))
        Assert.AreSame(font, ODFcode.knobFont)

        Pick(Knob(17), F.ManualStopsList, "Montre 8")
        ' Caps applies only to later picks, so Montre 8 on knob 17 keeps its case.
        F.CheckBoxNameInCaps.Checked = True
        Pick(Knob(18), F.ManualStopsList, "Bourdon 8")
        Pick(Knob(19), F.CouplersList, "I to Ped 8ft")
        Assert.AreEqual("Montre 8", ODFcode.knob(17).name)
        Assert.AreEqual("BOURDON 8", ODFcode.knob(18).name)
        ' The folder name is the capitalised name with the space turned into an underscore.
        Assert.AreEqual("BOURDON_8", ODFcode.knob(18).folder)
        Assert.AreEqual("I TO PED 8FT", ODFcode.knob(19).name)
        Assert.AreEqual(1006, ODFcode.knob(19).couplerCode)
    End Sub

End Class
