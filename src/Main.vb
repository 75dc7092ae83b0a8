' Declares the form's controls as WithEvents fields, so that Handles clauses elsewhere in this
' class can bind to their events, and runs the form's startup work on load. On load,
' register.check_if_registered is called before any register fields are read. If register.author
' is false, the author-only tab page is removed. The stored license user and key are then copied
' into the registration text boxes. init_all is called last, once the registration state and the
' tab set are settled.
Partial Public Class Main

    ''' <summary>
    ''' WithEvents is what allows a Handles clause on a method of this class to subscribe to a
    ''' control's events. Friend scope lets other code in the same assembly reach these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents TextBoxShortName As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFilename As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxReverb As System.Windows.Forms.CheckBox
    Friend WithEvents NumericReverb As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents NumericMaxFlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LabelRegister As System.Windows.Forms.Label
    Friend WithEvents ButtonRegister As System.Windows.Forms.Button
    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLogin As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents RTBoxHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonHelpEnglish As System.Windows.Forms.Button
    Friend WithEvents ButtonClearLastKnob As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents numTremulantFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonDemo1 As System.Windows.Forms.Button
    Friend WithEvents ButtonDemo2 As System.Windows.Forms.Button
    Friend WithEvents ButtonDemo3 As System.Windows.Forms.Button
    Friend WithEvents ButtonHowRegister As System.Windows.Forms.Button
    Friend WithEvents PictureBox103 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioBlue As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxWinds As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyboards As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxControls As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEnclosures As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonDemo4 As System.Windows.Forms.Button
    Friend WithEvents ButtonHelpFrench As System.Windows.Forms.Button
    Friend WithEvents ButtonReloadCodf As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonInitAll As System.Windows.Forms.Button
    Friend WithEvents numericVolumePed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumericVolumeM4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents NumericVolumeM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents NumericVolumeM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents NumericVolumeM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents NumericVolumeM5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents RadioTremEntireManual As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTremRowOnly As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Runs once when the form loads, before it is first shown. The order of the steps below
    ''' matters, because each one depends on state set by the step before it.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Called ahead of the reads of register.author, licenseUser and licenseKey below, so those
        ' reads follow the check.
        register.check_if_registered()
        If Not register.author Then
            ' Disposing a tab page also removes it from its parent tab control, so users who are
            ' not the author never see this page. Any later code that touches TabPage2 or its
            ' child controls has to allow for it being disposed.
            TabPage2.Dispose()
        End If

        TextBoxLogin.Text = register.licenseUser
        ' A stored key is shown masked by the system password character. When the key is empty,
        ' the box stays unmasked, so a newly typed code is visible while it is entered.
        If register.licenseKey <> "" Then
            TextBoxCode.UseSystemPasswordChar = True
            TextBoxCode.Text = register.licenseKey
        Else
            TextBoxCode.UseSystemPasswordChar = False
        End If

        ' init_all runs last, after the registration boxes are filled and TabPage2 may already
        ' have been removed.
        init_all()

    End Sub

End Class
