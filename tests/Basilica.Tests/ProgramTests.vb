''' <summary>Register, help and Init All.</summary>
Public Class ProgramTests
    Inherits FormTest

    <Test>
    Public Sub RegisterWritesTheLicenceFileAndAWrongKeyStaysUnregistered()
        ' The licence file is written next to the program and is queued for removal after the
        ' test.
        Dim licence = Path.Combine(Application.StartupPath, "licenseKey.txt")
        RemoveAfter(licence)
        F.TextBoxLogin.Text = "organist"
        F.TextBoxCode.Text = "12345"
        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonRegister)))
        StringAssert.StartsWith("For your validation to be effective", Closed.Last())
        ' The login is saved in upper case. The code is saved as typed.
        CollectionAssert.AreEqual({"ORGANIST", "12345"}, File.ReadAllLines(licence))

        ' The check reads the licence file again. The wrong key leaves the form unregistered and
        ' marks both boxes pink.
        register.check_if_registered()
        StringAssert.Contains("UNREGISTERED VERSION", F.Text)
        Assert.IsFalse(register.registered)
        Assert.AreEqual(Drawing.Color.LightPink, F.TextBoxLogin.BackColor)
        Assert.AreEqual(Drawing.Color.LightPink, F.TextBoxCode.BackColor)

        ' At the next start the saved login and the masked code are shown.
        F = Fresh()
        StringAssert.Contains("UNREGISTERED VERSION", F.Text)
        Assert.AreEqual("ORGANIST", F.TextBoxLogin.Text)
        ' The saved code is hidden by the system password character.
        Assert.IsTrue(F.TextBoxCode.UseSystemPasswordChar)

        Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonHowRegister)))
        StringAssert.StartsWith("To register Basilica", Closed.Last())
    End Sub

    <Test>
    Public Sub HelpButtonsLoadTheirFilesOrSayTheyAreMissing()
        Press(F.ButtonHelpEnglish)
        StringAssert.Contains("Clear last selected knob: turns off the knob you clicked last.", F.RTBoxHelp.Text)
        Press(F.ButtonHelpFrench)
        StringAssert.Contains("Clear last selected knob : éteint le dernier bouton cliqué.", F.RTBoxHelp.Text)

        Dim english = Path.Combine(fichiers.App_Path(), "help_english_004.rtf")
        ' The English help file is moved away to make it missing, and the Finally block moves it
        ' back even if an assert fails.
        File.Move(english, english & ".away")
        Try
            Assert.AreEqual(1, WithDialogsClosed(Sub() Press(F.ButtonHelpEnglish)))
            Assert.AreEqual("help_english_004.rtf not found", Closed.Last())
        Finally
            File.Move(english & ".away", english)
        End Try
    End Sub

    <Test>
    Public Sub InitAllSetsKnobsListsDivisionsAndFontsBack()
        ' The placed file adds one manual stop, so the rebuilt list is expected to hold 52 + 1
        ' entries and to drop "Extra".
        PlaceFile(Path.Combine(Application.StartupPath, "manualsNewStops.txt"), "Viole 4")
        Press(F.ButtonDemo2)
        F.NumericVolumeM1.Value = 5
        F.NumericNbrOfManuals.Value = 2
        F.NumNbrKeyManuals.Value = 54
        ODFcode.knobFont = New Drawing.Font("arial", 14)
        F.ManualStopsList.Items.Add("Extra")
        ODFcode.division(0).name = "Changed"

        Press(F.ButtonInitAll)
        ' Init All clears every flag and every name on every knob.
        Assert.IsFalse(ODFcode.knob.Any(Function(k) k.used Or k.isRank Or k.isCoupler Or k.isTremulant Or k.name <> ""))
        Assert.AreEqual(6, ODFcode.knob(96).manual)
        Assert.AreEqual("00", F.LabelKnobsUsed.Text & F.LabelStopsUsed.Text)
        Assert.AreEqual(52 + 1, F.ManualStopsList.Items.Count)
        Assert.AreEqual(71, F.CouplersList.Items.Count)
        Assert.AreEqual("Pedalboard", ODFcode.division(0).name)
        Assert.AreEqual(32, ODFcode.division(0).numberOfKeys)
        Assert.AreEqual("Keyboard 2", ODFcode.division(1).name)
        ' The 54 keys chosen before Init All survive on division 1, but its volume goes back to 0.
        Assert.AreEqual(54, ODFcode.division(1).numberOfKeys)
        Assert.AreEqual(0, ODFcode.division(1).volume)
        Assert.AreEqual(8, ODFcode.knobFont.Size)
        Assert.AreEqual(11, ODFcode.jambFont.Size)
        ' The swell boxes of both the first and the fifth manual are checked again.
        Assert.IsTrue(F.CheckBoxSwell_I.Checked And F.CheckBoxSwell_V.Checked)
        ' SETUP shows the manual count and volume that the CODF is written with.
        Assert.AreEqual(5, F.NumericNbrOfManuals.Value)
        Assert.AreEqual(0, F.NumericVolumeM1.Value)
        Assert.IsTrue(F.LabelManual5.Visible)
        StringAssert.Contains("<!-- 5 manuals -->" & vbLf & "<!-- Volume  0 -->" & vbLf & "<!-- Volume  0 -->", CreateCodf())
    End Sub

End Class
