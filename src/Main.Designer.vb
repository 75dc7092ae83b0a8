<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ButtonDemo4 = New System.Windows.Forms.Button
        Me.ButtonDemo3 = New System.Windows.Forms.Button
        Me.ButtonDemo2 = New System.Windows.Forms.Button
        Me.ButtonDemo1 = New System.Windows.Forms.Button
        Me.ButtonClearLastKnob = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.LabelManual = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CouplersList = New System.Windows.Forms.ListBox
        Me.LabelListCoupler = New System.Windows.Forms.Label
        Me.labelInf = New System.Windows.Forms.Label
        Me.CheckBoxNameInCaps = New System.Windows.Forms.CheckBox
        Me.PictureBox81 = New System.Windows.Forms.PictureBox
        Me.PictureBox82 = New System.Windows.Forms.PictureBox
        Me.PictureBox83 = New System.Windows.Forms.PictureBox
        Me.PictureBox84 = New System.Windows.Forms.PictureBox
        Me.PictureBox85 = New System.Windows.Forms.PictureBox
        Me.PictureBox86 = New System.Windows.Forms.PictureBox
        Me.PictureBox87 = New System.Windows.Forms.PictureBox
        Me.PictureBox88 = New System.Windows.Forms.PictureBox
        Me.PictureBox89 = New System.Windows.Forms.PictureBox
        Me.PictureBox90 = New System.Windows.Forms.PictureBox
        Me.PictureBox91 = New System.Windows.Forms.PictureBox
        Me.PictureBox92 = New System.Windows.Forms.PictureBox
        Me.PictureBox93 = New System.Windows.Forms.PictureBox
        Me.PictureBox94 = New System.Windows.Forms.PictureBox
        Me.PictureBox95 = New System.Windows.Forms.PictureBox
        Me.PictureBox96 = New System.Windows.Forms.PictureBox
        Me.PictureBox65 = New System.Windows.Forms.PictureBox
        Me.PictureBox66 = New System.Windows.Forms.PictureBox
        Me.PictureBox67 = New System.Windows.Forms.PictureBox
        Me.PictureBox68 = New System.Windows.Forms.PictureBox
        Me.PictureBox69 = New System.Windows.Forms.PictureBox
        Me.PictureBox70 = New System.Windows.Forms.PictureBox
        Me.PictureBox71 = New System.Windows.Forms.PictureBox
        Me.PictureBox72 = New System.Windows.Forms.PictureBox
        Me.PictureBox73 = New System.Windows.Forms.PictureBox
        Me.PictureBox74 = New System.Windows.Forms.PictureBox
        Me.PictureBox75 = New System.Windows.Forms.PictureBox
        Me.PictureBox76 = New System.Windows.Forms.PictureBox
        Me.PictureBox77 = New System.Windows.Forms.PictureBox
        Me.PictureBox78 = New System.Windows.Forms.PictureBox
        Me.PictureBox79 = New System.Windows.Forms.PictureBox
        Me.PictureBox80 = New System.Windows.Forms.PictureBox
        Me.PictureBox49 = New System.Windows.Forms.PictureBox
        Me.PictureBox50 = New System.Windows.Forms.PictureBox
        Me.PictureBox51 = New System.Windows.Forms.PictureBox
        Me.PictureBox52 = New System.Windows.Forms.PictureBox
        Me.PictureBox53 = New System.Windows.Forms.PictureBox
        Me.PictureBox54 = New System.Windows.Forms.PictureBox
        Me.PictureBox55 = New System.Windows.Forms.PictureBox
        Me.PictureBox56 = New System.Windows.Forms.PictureBox
        Me.PictureBox57 = New System.Windows.Forms.PictureBox
        Me.PictureBox58 = New System.Windows.Forms.PictureBox
        Me.PictureBox59 = New System.Windows.Forms.PictureBox
        Me.PictureBox60 = New System.Windows.Forms.PictureBox
        Me.PictureBox61 = New System.Windows.Forms.PictureBox
        Me.PictureBox62 = New System.Windows.Forms.PictureBox
        Me.PictureBox63 = New System.Windows.Forms.PictureBox
        Me.PictureBox64 = New System.Windows.Forms.PictureBox
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.PictureBox34 = New System.Windows.Forms.PictureBox
        Me.PictureBox35 = New System.Windows.Forms.PictureBox
        Me.PictureBox36 = New System.Windows.Forms.PictureBox
        Me.PictureBox37 = New System.Windows.Forms.PictureBox
        Me.PictureBox38 = New System.Windows.Forms.PictureBox
        Me.PictureBox39 = New System.Windows.Forms.PictureBox
        Me.PictureBox40 = New System.Windows.Forms.PictureBox
        Me.PictureBox41 = New System.Windows.Forms.PictureBox
        Me.PictureBox42 = New System.Windows.Forms.PictureBox
        Me.PictureBox43 = New System.Windows.Forms.PictureBox
        Me.PictureBox44 = New System.Windows.Forms.PictureBox
        Me.PictureBox45 = New System.Windows.Forms.PictureBox
        Me.PictureBox46 = New System.Windows.Forms.PictureBox
        Me.PictureBox47 = New System.Windows.Forms.PictureBox
        Me.PictureBox48 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PedalStopsList = New System.Windows.Forms.ListBox
        Me.LabelListPedal = New System.Windows.Forms.Label
        Me.LabelPedals = New System.Windows.Forms.Label
        Me.LabelManual1 = New System.Windows.Forms.Label
        Me.LabelListStop = New System.Windows.Forms.Label
        Me.LabelManual2 = New System.Windows.Forms.Label
        Me.LabelManual3 = New System.Windows.Forms.Label
        Me.LabelManual4 = New System.Windows.Forms.Label
        Me.LabelManual5 = New System.Windows.Forms.Label
        Me.ManualStopsList = New System.Windows.Forms.ListBox
        Me.ButtonFont = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ButtonLocationJamb = New System.Windows.Forms.Button
        Me.ButtonConvertXmlToVB = New System.Windows.Forms.Button
        Me.ButtonCreateHandles = New System.Windows.Forms.Button
        Me.ButtonInfos = New System.Windows.Forms.Button
        Me.RTBox = New System.Windows.Forms.RichTextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.CheckBoxEnclosures = New System.Windows.Forms.CheckBox
        Me.CheckBoxWinds = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyboards = New System.Windows.Forms.CheckBox
        Me.CheckBoxControls = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.numTremulantFrequency = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.ButtonHowRegister = New System.Windows.Forms.Button
        Me.ButtonRegister = New System.Windows.Forms.Button
        Me.TextBoxCode = New System.Windows.Forms.TextBox
        Me.TextBoxLogin = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.LabelRegister = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.NumericMaxFlow = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.TextBoxFilename = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBoxShortName = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBoxOrganName = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.NumericUniqueOrganID = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.ButtonSaveCodfPath = New System.Windows.Forms.Button
        Me.TextBoxCodfPath = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.CheckBoxSwell_I = New System.Windows.Forms.CheckBox
        Me.CheckBoxSwell_II = New System.Windows.Forms.CheckBox
        Me.CheckBoxSwell_III = New System.Windows.Forms.CheckBox
        Me.CheckBoxSwell_IV = New System.Windows.Forms.CheckBox
        Me.CheckBoxSwell_V = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LabelJambFontSize = New System.Windows.Forms.Label
        Me.LabelJambFontName = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ButtonJambFont = New System.Windows.Forms.Button
        Me.RadioJambTab = New System.Windows.Forms.RadioButton
        Me.RadioJambRoundKnob84 = New System.Windows.Forms.RadioButton
        Me.RadioJambKnob84 = New System.Windows.Forms.RadioButton
        Me.RadioJambKnob72 = New System.Windows.Forms.RadioButton
        Me.PictureBox102 = New System.Windows.Forms.PictureBox
        Me.PictureBox101 = New System.Windows.Forms.PictureBox
        Me.PictureBox100 = New System.Windows.Forms.PictureBox
        Me.PictureBox99 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RadioBlue = New System.Windows.Forms.RadioButton
        Me.PictureBox103 = New System.Windows.Forms.PictureBox
        Me.PictureBox98 = New System.Windows.Forms.PictureBox
        Me.PictureBox97 = New System.Windows.Forms.PictureBox
        Me.RadioYellow = New System.Windows.Forms.RadioButton
        Me.RadioWood = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.NumericReverb = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.CheckBoxReverb = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.NumericVolumeM5 = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.NumericVolumeM4 = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.NumericVolumeM1 = New System.Windows.Forms.NumericUpDown
        Me.Label33 = New System.Windows.Forms.Label
        Me.NumericVolumeM2 = New System.Windows.Forms.NumericUpDown
        Me.Label32 = New System.Windows.Forms.Label
        Me.NumericVolumeM3 = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.numericVolumePed = New System.Windows.Forms.NumericUpDown
        Me.Label26 = New System.Windows.Forms.Label
        Me.NumNbrKeyPedals = New System.Windows.Forms.NumericUpDown
        Me.NumNbrKeyManuals = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericNbrOfManuals = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ButtonSaveCodf = New System.Windows.Forms.Button
        Me.LabelCodfInfo = New System.Windows.Forms.Label
        Me.ButtonCreateCODF = New System.Windows.Forms.Button
        Me.RtbCODF = New System.Windows.Forms.RichTextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.ButtonHelpFrench = New System.Windows.Forms.Button
        Me.ButtonHelpEnglish = New System.Windows.Forms.Button
        Me.RTBoxHelp = New System.Windows.Forms.RichTextBox
        Me.ButtonRandomFill = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelKnobsUsed = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelStopsUsed = New System.Windows.Forms.Label
        Me.NumericAlea = New System.Windows.Forms.NumericUpDown
        Me.ButtonClearPBox = New System.Windows.Forms.Button
        Me.ButtonRandomFillHalf = New System.Windows.Forms.Button
        Me.ButtonReloadCodf = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ButtonInitAll = New System.Windows.Forms.Button
        Me.RadioTremRowOnly = New System.Windows.Forms.RadioButton
        Me.RadioTremEntireManual = New System.Windows.Forms.RadioButton
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.numTremulantFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericMaxFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUniqueOrganID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox99, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox97, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericReverb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericVolumeM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericVolumeM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericVolumeM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericVolumeM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericVolumeM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numericVolumePed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNbrKeyPedals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNbrKeyManuals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericNbrOfManuals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.NumericAlea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabControl.Location = New System.Drawing.Point(6, 49)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(998, 669)
        Me.TabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Background_001
        Me.TabPage1.Controls.Add(Me.ButtonDemo4)
        Me.TabPage1.Controls.Add(Me.ButtonDemo3)
        Me.TabPage1.Controls.Add(Me.ButtonDemo2)
        Me.TabPage1.Controls.Add(Me.ButtonDemo1)
        Me.TabPage1.Controls.Add(Me.ButtonClearLastKnob)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.LabelManual)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.CouplersList)
        Me.TabPage1.Controls.Add(Me.LabelListCoupler)
        Me.TabPage1.Controls.Add(Me.labelInf)
        Me.TabPage1.Controls.Add(Me.CheckBoxNameInCaps)
        Me.TabPage1.Controls.Add(Me.PictureBox81)
        Me.TabPage1.Controls.Add(Me.PictureBox82)
        Me.TabPage1.Controls.Add(Me.PictureBox83)
        Me.TabPage1.Controls.Add(Me.PictureBox84)
        Me.TabPage1.Controls.Add(Me.PictureBox85)
        Me.TabPage1.Controls.Add(Me.PictureBox86)
        Me.TabPage1.Controls.Add(Me.PictureBox87)
        Me.TabPage1.Controls.Add(Me.PictureBox88)
        Me.TabPage1.Controls.Add(Me.PictureBox89)
        Me.TabPage1.Controls.Add(Me.PictureBox90)
        Me.TabPage1.Controls.Add(Me.PictureBox91)
        Me.TabPage1.Controls.Add(Me.PictureBox92)
        Me.TabPage1.Controls.Add(Me.PictureBox93)
        Me.TabPage1.Controls.Add(Me.PictureBox94)
        Me.TabPage1.Controls.Add(Me.PictureBox95)
        Me.TabPage1.Controls.Add(Me.PictureBox96)
        Me.TabPage1.Controls.Add(Me.PictureBox65)
        Me.TabPage1.Controls.Add(Me.PictureBox66)
        Me.TabPage1.Controls.Add(Me.PictureBox67)
        Me.TabPage1.Controls.Add(Me.PictureBox68)
        Me.TabPage1.Controls.Add(Me.PictureBox69)
        Me.TabPage1.Controls.Add(Me.PictureBox70)
        Me.TabPage1.Controls.Add(Me.PictureBox71)
        Me.TabPage1.Controls.Add(Me.PictureBox72)
        Me.TabPage1.Controls.Add(Me.PictureBox73)
        Me.TabPage1.Controls.Add(Me.PictureBox74)
        Me.TabPage1.Controls.Add(Me.PictureBox75)
        Me.TabPage1.Controls.Add(Me.PictureBox76)
        Me.TabPage1.Controls.Add(Me.PictureBox77)
        Me.TabPage1.Controls.Add(Me.PictureBox78)
        Me.TabPage1.Controls.Add(Me.PictureBox79)
        Me.TabPage1.Controls.Add(Me.PictureBox80)
        Me.TabPage1.Controls.Add(Me.PictureBox49)
        Me.TabPage1.Controls.Add(Me.PictureBox50)
        Me.TabPage1.Controls.Add(Me.PictureBox51)
        Me.TabPage1.Controls.Add(Me.PictureBox52)
        Me.TabPage1.Controls.Add(Me.PictureBox53)
        Me.TabPage1.Controls.Add(Me.PictureBox54)
        Me.TabPage1.Controls.Add(Me.PictureBox55)
        Me.TabPage1.Controls.Add(Me.PictureBox56)
        Me.TabPage1.Controls.Add(Me.PictureBox57)
        Me.TabPage1.Controls.Add(Me.PictureBox58)
        Me.TabPage1.Controls.Add(Me.PictureBox59)
        Me.TabPage1.Controls.Add(Me.PictureBox60)
        Me.TabPage1.Controls.Add(Me.PictureBox61)
        Me.TabPage1.Controls.Add(Me.PictureBox62)
        Me.TabPage1.Controls.Add(Me.PictureBox63)
        Me.TabPage1.Controls.Add(Me.PictureBox64)
        Me.TabPage1.Controls.Add(Me.PictureBox33)
        Me.TabPage1.Controls.Add(Me.PictureBox34)
        Me.TabPage1.Controls.Add(Me.PictureBox35)
        Me.TabPage1.Controls.Add(Me.PictureBox36)
        Me.TabPage1.Controls.Add(Me.PictureBox37)
        Me.TabPage1.Controls.Add(Me.PictureBox38)
        Me.TabPage1.Controls.Add(Me.PictureBox39)
        Me.TabPage1.Controls.Add(Me.PictureBox40)
        Me.TabPage1.Controls.Add(Me.PictureBox41)
        Me.TabPage1.Controls.Add(Me.PictureBox42)
        Me.TabPage1.Controls.Add(Me.PictureBox43)
        Me.TabPage1.Controls.Add(Me.PictureBox44)
        Me.TabPage1.Controls.Add(Me.PictureBox45)
        Me.TabPage1.Controls.Add(Me.PictureBox46)
        Me.TabPage1.Controls.Add(Me.PictureBox47)
        Me.TabPage1.Controls.Add(Me.PictureBox48)
        Me.TabPage1.Controls.Add(Me.PictureBox25)
        Me.TabPage1.Controls.Add(Me.PictureBox26)
        Me.TabPage1.Controls.Add(Me.PictureBox27)
        Me.TabPage1.Controls.Add(Me.PictureBox28)
        Me.TabPage1.Controls.Add(Me.PictureBox29)
        Me.TabPage1.Controls.Add(Me.PictureBox30)
        Me.TabPage1.Controls.Add(Me.PictureBox31)
        Me.TabPage1.Controls.Add(Me.PictureBox32)
        Me.TabPage1.Controls.Add(Me.PictureBox17)
        Me.TabPage1.Controls.Add(Me.PictureBox18)
        Me.TabPage1.Controls.Add(Me.PictureBox19)
        Me.TabPage1.Controls.Add(Me.PictureBox20)
        Me.TabPage1.Controls.Add(Me.PictureBox21)
        Me.TabPage1.Controls.Add(Me.PictureBox22)
        Me.TabPage1.Controls.Add(Me.PictureBox23)
        Me.TabPage1.Controls.Add(Me.PictureBox24)
        Me.TabPage1.Controls.Add(Me.PictureBox9)
        Me.TabPage1.Controls.Add(Me.PictureBox10)
        Me.TabPage1.Controls.Add(Me.PictureBox11)
        Me.TabPage1.Controls.Add(Me.PictureBox12)
        Me.TabPage1.Controls.Add(Me.PictureBox13)
        Me.TabPage1.Controls.Add(Me.PictureBox14)
        Me.TabPage1.Controls.Add(Me.PictureBox15)
        Me.TabPage1.Controls.Add(Me.PictureBox16)
        Me.TabPage1.Controls.Add(Me.PictureBox8)
        Me.TabPage1.Controls.Add(Me.PictureBox7)
        Me.TabPage1.Controls.Add(Me.PictureBox6)
        Me.TabPage1.Controls.Add(Me.PictureBox5)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.PictureBox3)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.PedalStopsList)
        Me.TabPage1.Controls.Add(Me.LabelListPedal)
        Me.TabPage1.Controls.Add(Me.LabelPedals)
        Me.TabPage1.Controls.Add(Me.LabelManual1)
        Me.TabPage1.Controls.Add(Me.LabelListStop)
        Me.TabPage1.Controls.Add(Me.LabelManual2)
        Me.TabPage1.Controls.Add(Me.LabelManual3)
        Me.TabPage1.Controls.Add(Me.LabelManual4)
        Me.TabPage1.Controls.Add(Me.LabelManual5)
        Me.TabPage1.Controls.Add(Me.ManualStopsList)
        Me.TabPage1.Controls.Add(Me.ButtonFont)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(990, 643)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'ButtonDemo4
        '
        Me.ButtonDemo4.Location = New System.Drawing.Point(885, 366)
        Me.ButtonDemo4.Name = "ButtonDemo4"
        Me.ButtonDemo4.Size = New System.Drawing.Size(58, 32)
        Me.ButtonDemo4.TabIndex = 125
        Me.ButtonDemo4.Text = "Demo 4"
        Me.ButtonDemo4.UseVisualStyleBackColor = True
        '
        'ButtonDemo3
        '
        Me.ButtonDemo3.Location = New System.Drawing.Point(885, 327)
        Me.ButtonDemo3.Name = "ButtonDemo3"
        Me.ButtonDemo3.Size = New System.Drawing.Size(58, 32)
        Me.ButtonDemo3.TabIndex = 124
        Me.ButtonDemo3.Text = "Demo 3"
        Me.ButtonDemo3.UseVisualStyleBackColor = True
        '
        'ButtonDemo2
        '
        Me.ButtonDemo2.Location = New System.Drawing.Point(885, 289)
        Me.ButtonDemo2.Name = "ButtonDemo2"
        Me.ButtonDemo2.Size = New System.Drawing.Size(58, 32)
        Me.ButtonDemo2.TabIndex = 123
        Me.ButtonDemo2.Text = "Demo 2"
        Me.ButtonDemo2.UseVisualStyleBackColor = True
        '
        'ButtonDemo1
        '
        Me.ButtonDemo1.Location = New System.Drawing.Point(885, 250)
        Me.ButtonDemo1.Name = "ButtonDemo1"
        Me.ButtonDemo1.Size = New System.Drawing.Size(58, 32)
        Me.ButtonDemo1.TabIndex = 122
        Me.ButtonDemo1.Text = "Demo 1"
        Me.ButtonDemo1.UseVisualStyleBackColor = True
        '
        'ButtonClearLastKnob
        '
        Me.ButtonClearLastKnob.Location = New System.Drawing.Point(738, 468)
        Me.ButtonClearLastKnob.Name = "ButtonClearLastKnob"
        Me.ButtonClearLastKnob.Size = New System.Drawing.Size(116, 41)
        Me.ButtonClearLastKnob.TabIndex = 121
        Me.ButtonClearLastKnob.Text = "Clear last selected knob"
        Me.ButtonClearLastKnob.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(862, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 20)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "Manual"
        '
        'LabelManual
        '
        Me.LabelManual.AutoSize = True
        Me.LabelManual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelManual.Location = New System.Drawing.Point(929, 50)
        Me.LabelManual.Name = "LabelManual"
        Me.LabelManual.Size = New System.Drawing.Size(35, 22)
        Me.LabelManual.TabIndex = 119
        Me.LabelManual.Text = "Ma"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(862, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Knob"
        '
        'CouplersList
        '
        Me.CouplersList.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CouplersList.FormattingEnabled = True
        Me.CouplersList.ItemHeight = 17
        Me.CouplersList.Location = New System.Drawing.Point(418, 490)
        Me.CouplersList.Name = "CouplersList"
        Me.CouplersList.Size = New System.Drawing.Size(157, 140)
        Me.CouplersList.Sorted = True
        Me.CouplersList.TabIndex = 117
        '
        'LabelListCoupler
        '
        Me.LabelListCoupler.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelListCoupler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelListCoupler.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelListCoupler.Location = New System.Drawing.Point(418, 468)
        Me.LabelListCoupler.Name = "LabelListCoupler"
        Me.LabelListCoupler.Size = New System.Drawing.Size(157, 18)
        Me.LabelListCoupler.TabIndex = 116
        Me.LabelListCoupler.Text = "Couplers + Trem."
        Me.LabelListCoupler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelInf
        '
        Me.labelInf.AutoSize = True
        Me.labelInf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelInf.Location = New System.Drawing.Point(929, 12)
        Me.labelInf.Name = "labelInf"
        Me.labelInf.Size = New System.Drawing.Size(31, 22)
        Me.labelInf.TabIndex = 1
        Me.labelInf.Text = "inf"
        '
        'CheckBoxNameInCaps
        '
        Me.CheckBoxNameInCaps.AutoSize = True
        Me.CheckBoxNameInCaps.Location = New System.Drawing.Point(876, 171)
        Me.CheckBoxNameInCaps.Name = "CheckBoxNameInCaps"
        Me.CheckBoxNameInCaps.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxNameInCaps.TabIndex = 115
        Me.CheckBoxNameInCaps.Text = "Names in Caps"
        Me.CheckBoxNameInCaps.UseVisualStyleBackColor = True
        '
        'PictureBox81
        '
        Me.PictureBox81.Location = New System.Drawing.Point(92, 43)
        Me.PictureBox81.Name = "PictureBox81"
        Me.PictureBox81.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox81.TabIndex = 114
        Me.PictureBox81.TabStop = False
        '
        'PictureBox82
        '
        Me.PictureBox82.Location = New System.Drawing.Point(187, 43)
        Me.PictureBox82.Name = "PictureBox82"
        Me.PictureBox82.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox82.TabIndex = 113
        Me.PictureBox82.TabStop = False
        '
        'PictureBox83
        '
        Me.PictureBox83.Location = New System.Drawing.Point(284, 43)
        Me.PictureBox83.Name = "PictureBox83"
        Me.PictureBox83.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox83.TabIndex = 112
        Me.PictureBox83.TabStop = False
        '
        'PictureBox84
        '
        Me.PictureBox84.Location = New System.Drawing.Point(380, 43)
        Me.PictureBox84.Name = "PictureBox84"
        Me.PictureBox84.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox84.TabIndex = 111
        Me.PictureBox84.TabStop = False
        '
        'PictureBox85
        '
        Me.PictureBox85.Location = New System.Drawing.Point(476, 43)
        Me.PictureBox85.Name = "PictureBox85"
        Me.PictureBox85.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox85.TabIndex = 110
        Me.PictureBox85.TabStop = False
        '
        'PictureBox86
        '
        Me.PictureBox86.Location = New System.Drawing.Point(572, 43)
        Me.PictureBox86.Name = "PictureBox86"
        Me.PictureBox86.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox86.TabIndex = 109
        Me.PictureBox86.TabStop = False
        '
        'PictureBox87
        '
        Me.PictureBox87.Location = New System.Drawing.Point(668, 43)
        Me.PictureBox87.Name = "PictureBox87"
        Me.PictureBox87.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox87.TabIndex = 108
        Me.PictureBox87.TabStop = False
        '
        'PictureBox88
        '
        Me.PictureBox88.Location = New System.Drawing.Point(764, 43)
        Me.PictureBox88.Name = "PictureBox88"
        Me.PictureBox88.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox88.TabIndex = 107
        Me.PictureBox88.TabStop = False
        '
        'PictureBox89
        '
        Me.PictureBox89.Location = New System.Drawing.Point(92, 9)
        Me.PictureBox89.Name = "PictureBox89"
        Me.PictureBox89.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox89.TabIndex = 106
        Me.PictureBox89.TabStop = False
        '
        'PictureBox90
        '
        Me.PictureBox90.Location = New System.Drawing.Point(187, 9)
        Me.PictureBox90.Name = "PictureBox90"
        Me.PictureBox90.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox90.TabIndex = 105
        Me.PictureBox90.TabStop = False
        '
        'PictureBox91
        '
        Me.PictureBox91.Location = New System.Drawing.Point(284, 9)
        Me.PictureBox91.Name = "PictureBox91"
        Me.PictureBox91.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox91.TabIndex = 104
        Me.PictureBox91.TabStop = False
        '
        'PictureBox92
        '
        Me.PictureBox92.Location = New System.Drawing.Point(380, 9)
        Me.PictureBox92.Name = "PictureBox92"
        Me.PictureBox92.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox92.TabIndex = 103
        Me.PictureBox92.TabStop = False
        '
        'PictureBox93
        '
        Me.PictureBox93.Location = New System.Drawing.Point(476, 9)
        Me.PictureBox93.Name = "PictureBox93"
        Me.PictureBox93.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox93.TabIndex = 102
        Me.PictureBox93.TabStop = False
        '
        'PictureBox94
        '
        Me.PictureBox94.Location = New System.Drawing.Point(572, 9)
        Me.PictureBox94.Name = "PictureBox94"
        Me.PictureBox94.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox94.TabIndex = 101
        Me.PictureBox94.TabStop = False
        '
        'PictureBox95
        '
        Me.PictureBox95.Location = New System.Drawing.Point(668, 9)
        Me.PictureBox95.Name = "PictureBox95"
        Me.PictureBox95.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox95.TabIndex = 100
        Me.PictureBox95.TabStop = False
        '
        'PictureBox96
        '
        Me.PictureBox96.Location = New System.Drawing.Point(764, 9)
        Me.PictureBox96.Name = "PictureBox96"
        Me.PictureBox96.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox96.TabIndex = 99
        Me.PictureBox96.TabStop = False
        '
        'PictureBox65
        '
        Me.PictureBox65.Location = New System.Drawing.Point(92, 115)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox65.TabIndex = 98
        Me.PictureBox65.TabStop = False
        '
        'PictureBox66
        '
        Me.PictureBox66.Location = New System.Drawing.Point(187, 115)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox66.TabIndex = 97
        Me.PictureBox66.TabStop = False
        '
        'PictureBox67
        '
        Me.PictureBox67.Location = New System.Drawing.Point(284, 115)
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox67.TabIndex = 96
        Me.PictureBox67.TabStop = False
        '
        'PictureBox68
        '
        Me.PictureBox68.Location = New System.Drawing.Point(380, 115)
        Me.PictureBox68.Name = "PictureBox68"
        Me.PictureBox68.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox68.TabIndex = 95
        Me.PictureBox68.TabStop = False
        '
        'PictureBox69
        '
        Me.PictureBox69.Location = New System.Drawing.Point(476, 115)
        Me.PictureBox69.Name = "PictureBox69"
        Me.PictureBox69.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox69.TabIndex = 94
        Me.PictureBox69.TabStop = False
        '
        'PictureBox70
        '
        Me.PictureBox70.Location = New System.Drawing.Point(572, 115)
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox70.TabIndex = 93
        Me.PictureBox70.TabStop = False
        '
        'PictureBox71
        '
        Me.PictureBox71.Location = New System.Drawing.Point(668, 115)
        Me.PictureBox71.Name = "PictureBox71"
        Me.PictureBox71.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox71.TabIndex = 92
        Me.PictureBox71.TabStop = False
        '
        'PictureBox72
        '
        Me.PictureBox72.Location = New System.Drawing.Point(764, 115)
        Me.PictureBox72.Name = "PictureBox72"
        Me.PictureBox72.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox72.TabIndex = 91
        Me.PictureBox72.TabStop = False
        '
        'PictureBox73
        '
        Me.PictureBox73.Location = New System.Drawing.Point(92, 79)
        Me.PictureBox73.Name = "PictureBox73"
        Me.PictureBox73.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox73.TabIndex = 90
        Me.PictureBox73.TabStop = False
        '
        'PictureBox74
        '
        Me.PictureBox74.Location = New System.Drawing.Point(187, 79)
        Me.PictureBox74.Name = "PictureBox74"
        Me.PictureBox74.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox74.TabIndex = 89
        Me.PictureBox74.TabStop = False
        '
        'PictureBox75
        '
        Me.PictureBox75.Location = New System.Drawing.Point(284, 79)
        Me.PictureBox75.Name = "PictureBox75"
        Me.PictureBox75.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox75.TabIndex = 88
        Me.PictureBox75.TabStop = False
        '
        'PictureBox76
        '
        Me.PictureBox76.Location = New System.Drawing.Point(380, 79)
        Me.PictureBox76.Name = "PictureBox76"
        Me.PictureBox76.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox76.TabIndex = 87
        Me.PictureBox76.TabStop = False
        '
        'PictureBox77
        '
        Me.PictureBox77.Location = New System.Drawing.Point(476, 79)
        Me.PictureBox77.Name = "PictureBox77"
        Me.PictureBox77.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox77.TabIndex = 86
        Me.PictureBox77.TabStop = False
        '
        'PictureBox78
        '
        Me.PictureBox78.Location = New System.Drawing.Point(572, 79)
        Me.PictureBox78.Name = "PictureBox78"
        Me.PictureBox78.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox78.TabIndex = 85
        Me.PictureBox78.TabStop = False
        '
        'PictureBox79
        '
        Me.PictureBox79.Location = New System.Drawing.Point(668, 79)
        Me.PictureBox79.Name = "PictureBox79"
        Me.PictureBox79.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox79.TabIndex = 84
        Me.PictureBox79.TabStop = False
        '
        'PictureBox80
        '
        Me.PictureBox80.Location = New System.Drawing.Point(764, 79)
        Me.PictureBox80.Name = "PictureBox80"
        Me.PictureBox80.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox80.TabIndex = 83
        Me.PictureBox80.TabStop = False
        '
        'PictureBox49
        '
        Me.PictureBox49.Location = New System.Drawing.Point(92, 183)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox49.TabIndex = 82
        Me.PictureBox49.TabStop = False
        '
        'PictureBox50
        '
        Me.PictureBox50.Location = New System.Drawing.Point(187, 183)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox50.TabIndex = 81
        Me.PictureBox50.TabStop = False
        '
        'PictureBox51
        '
        Me.PictureBox51.Location = New System.Drawing.Point(284, 183)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox51.TabIndex = 80
        Me.PictureBox51.TabStop = False
        '
        'PictureBox52
        '
        Me.PictureBox52.Location = New System.Drawing.Point(380, 183)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox52.TabIndex = 79
        Me.PictureBox52.TabStop = False
        '
        'PictureBox53
        '
        Me.PictureBox53.Location = New System.Drawing.Point(476, 183)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox53.TabIndex = 78
        Me.PictureBox53.TabStop = False
        '
        'PictureBox54
        '
        Me.PictureBox54.Location = New System.Drawing.Point(572, 183)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox54.TabIndex = 77
        Me.PictureBox54.TabStop = False
        '
        'PictureBox55
        '
        Me.PictureBox55.Location = New System.Drawing.Point(668, 183)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox55.TabIndex = 76
        Me.PictureBox55.TabStop = False
        '
        'PictureBox56
        '
        Me.PictureBox56.Location = New System.Drawing.Point(764, 183)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox56.TabIndex = 75
        Me.PictureBox56.TabStop = False
        '
        'PictureBox57
        '
        Me.PictureBox57.Location = New System.Drawing.Point(92, 149)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox57.TabIndex = 74
        Me.PictureBox57.TabStop = False
        '
        'PictureBox58
        '
        Me.PictureBox58.Location = New System.Drawing.Point(187, 149)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox58.TabIndex = 73
        Me.PictureBox58.TabStop = False
        '
        'PictureBox59
        '
        Me.PictureBox59.Location = New System.Drawing.Point(284, 149)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox59.TabIndex = 72
        Me.PictureBox59.TabStop = False
        '
        'PictureBox60
        '
        Me.PictureBox60.Location = New System.Drawing.Point(380, 149)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox60.TabIndex = 71
        Me.PictureBox60.TabStop = False
        '
        'PictureBox61
        '
        Me.PictureBox61.Location = New System.Drawing.Point(476, 149)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox61.TabIndex = 70
        Me.PictureBox61.TabStop = False
        '
        'PictureBox62
        '
        Me.PictureBox62.Location = New System.Drawing.Point(572, 149)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox62.TabIndex = 69
        Me.PictureBox62.TabStop = False
        '
        'PictureBox63
        '
        Me.PictureBox63.Location = New System.Drawing.Point(668, 149)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox63.TabIndex = 68
        Me.PictureBox63.TabStop = False
        '
        'PictureBox64
        '
        Me.PictureBox64.Location = New System.Drawing.Point(764, 149)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox64.TabIndex = 67
        Me.PictureBox64.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.Location = New System.Drawing.Point(92, 253)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox33.TabIndex = 66
        Me.PictureBox33.TabStop = False
        '
        'PictureBox34
        '
        Me.PictureBox34.Location = New System.Drawing.Point(188, 253)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox34.TabIndex = 65
        Me.PictureBox34.TabStop = False
        '
        'PictureBox35
        '
        Me.PictureBox35.Location = New System.Drawing.Point(284, 253)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox35.TabIndex = 64
        Me.PictureBox35.TabStop = False
        '
        'PictureBox36
        '
        Me.PictureBox36.Location = New System.Drawing.Point(380, 253)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox36.TabIndex = 63
        Me.PictureBox36.TabStop = False
        '
        'PictureBox37
        '
        Me.PictureBox37.Location = New System.Drawing.Point(476, 253)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox37.TabIndex = 62
        Me.PictureBox37.TabStop = False
        '
        'PictureBox38
        '
        Me.PictureBox38.Location = New System.Drawing.Point(572, 253)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox38.TabIndex = 61
        Me.PictureBox38.TabStop = False
        '
        'PictureBox39
        '
        Me.PictureBox39.Location = New System.Drawing.Point(668, 253)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox39.TabIndex = 60
        Me.PictureBox39.TabStop = False
        '
        'PictureBox40
        '
        Me.PictureBox40.Location = New System.Drawing.Point(764, 253)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox40.TabIndex = 59
        Me.PictureBox40.TabStop = False
        '
        'PictureBox41
        '
        Me.PictureBox41.Location = New System.Drawing.Point(92, 219)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox41.TabIndex = 58
        Me.PictureBox41.TabStop = False
        '
        'PictureBox42
        '
        Me.PictureBox42.Location = New System.Drawing.Point(188, 219)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox42.TabIndex = 57
        Me.PictureBox42.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.Location = New System.Drawing.Point(284, 219)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox43.TabIndex = 56
        Me.PictureBox43.TabStop = False
        '
        'PictureBox44
        '
        Me.PictureBox44.Location = New System.Drawing.Point(380, 219)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox44.TabIndex = 55
        Me.PictureBox44.TabStop = False
        '
        'PictureBox45
        '
        Me.PictureBox45.Location = New System.Drawing.Point(476, 219)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox45.TabIndex = 54
        Me.PictureBox45.TabStop = False
        '
        'PictureBox46
        '
        Me.PictureBox46.Location = New System.Drawing.Point(572, 219)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox46.TabIndex = 53
        Me.PictureBox46.TabStop = False
        '
        'PictureBox47
        '
        Me.PictureBox47.Location = New System.Drawing.Point(668, 219)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox47.TabIndex = 52
        Me.PictureBox47.TabStop = False
        '
        'PictureBox48
        '
        Me.PictureBox48.Location = New System.Drawing.Point(764, 219)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox48.TabIndex = 51
        Me.PictureBox48.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.Location = New System.Drawing.Point(92, 289)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox25.TabIndex = 50
        Me.PictureBox25.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.Location = New System.Drawing.Point(188, 289)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox26.TabIndex = 49
        Me.PictureBox26.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.Location = New System.Drawing.Point(284, 289)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox27.TabIndex = 48
        Me.PictureBox27.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.Location = New System.Drawing.Point(380, 289)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox28.TabIndex = 47
        Me.PictureBox28.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.Location = New System.Drawing.Point(476, 289)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox29.TabIndex = 46
        Me.PictureBox29.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Location = New System.Drawing.Point(572, 289)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox30.TabIndex = 45
        Me.PictureBox30.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.Location = New System.Drawing.Point(668, 289)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox31.TabIndex = 44
        Me.PictureBox31.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.Location = New System.Drawing.Point(764, 289)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox32.TabIndex = 43
        Me.PictureBox32.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Location = New System.Drawing.Point(92, 323)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox17.TabIndex = 42
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(188, 323)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox18.TabIndex = 41
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(284, 323)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox19.TabIndex = 40
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Location = New System.Drawing.Point(380, 323)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox20.TabIndex = 39
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Location = New System.Drawing.Point(476, 323)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox21.TabIndex = 38
        Me.PictureBox21.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Location = New System.Drawing.Point(572, 323)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox22.TabIndex = 37
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Location = New System.Drawing.Point(668, 323)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox23.TabIndex = 36
        Me.PictureBox23.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.Location = New System.Drawing.Point(764, 323)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox24.TabIndex = 35
        Me.PictureBox24.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(92, 359)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox9.TabIndex = 33
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(188, 359)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox10.TabIndex = 32
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(284, 359)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox11.TabIndex = 31
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(380, 359)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox12.TabIndex = 30
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(476, 359)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox13.TabIndex = 29
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(572, 359)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox14.TabIndex = 28
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(668, 359)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox15.TabIndex = 27
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(764, 359)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox16.TabIndex = 26
        Me.PictureBox16.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(764, 393)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox8.TabIndex = 24
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(668, 393)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox7.TabIndex = 23
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(572, 393)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox6.TabIndex = 22
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(476, 393)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox5.TabIndex = 21
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(380, 393)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox4.TabIndex = 20
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(284, 393)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox3.TabIndex = 19
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(187, 393)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(92, 393)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'PedalStopsList
        '
        Me.PedalStopsList.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PedalStopsList.FormattingEnabled = True
        Me.PedalStopsList.ItemHeight = 17
        Me.PedalStopsList.Location = New System.Drawing.Point(255, 490)
        Me.PedalStopsList.Name = "PedalStopsList"
        Me.PedalStopsList.Size = New System.Drawing.Size(157, 140)
        Me.PedalStopsList.Sorted = True
        Me.PedalStopsList.TabIndex = 14
        '
        'LabelListPedal
        '
        Me.LabelListPedal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelListPedal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelListPedal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelListPedal.Location = New System.Drawing.Point(255, 468)
        Me.LabelListPedal.Name = "LabelListPedal"
        Me.LabelListPedal.Size = New System.Drawing.Size(157, 18)
        Me.LabelListPedal.TabIndex = 13
        Me.LabelListPedal.Text = "Pedals  "
        Me.LabelListPedal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPedals
        '
        Me.LabelPedals.AutoSize = True
        Me.LabelPedals.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelPedals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPedals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPedals.Location = New System.Drawing.Point(11, 380)
        Me.LabelPedals.Name = "LabelPedals"
        Me.LabelPedals.Size = New System.Drawing.Size(59, 18)
        Me.LabelPedals.TabIndex = 11
        Me.LabelPedals.Text = "Pedals"
        '
        'LabelManual1
        '
        Me.LabelManual1.AutoSize = True
        Me.LabelManual1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelManual1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelManual1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelManual1.Location = New System.Drawing.Point(11, 310)
        Me.LabelManual1.Name = "LabelManual1"
        Me.LabelManual1.Size = New System.Drawing.Size(68, 18)
        Me.LabelManual1.TabIndex = 10
        Me.LabelManual1.Text = "Manual I"
        '
        'LabelListStop
        '
        Me.LabelListStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelListStop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelListStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelListStop.Location = New System.Drawing.Point(92, 468)
        Me.LabelListStop.Name = "LabelListStop"
        Me.LabelListStop.Size = New System.Drawing.Size(157, 18)
        Me.LabelListStop.TabIndex = 9
        Me.LabelListStop.Text = "Manuals Stops"
        Me.LabelListStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelManual2
        '
        Me.LabelManual2.AutoSize = True
        Me.LabelManual2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelManual2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelManual2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelManual2.Location = New System.Drawing.Point(9, 240)
        Me.LabelManual2.Name = "LabelManual2"
        Me.LabelManual2.Size = New System.Drawing.Size(72, 18)
        Me.LabelManual2.TabIndex = 8
        Me.LabelManual2.Text = "Manual II"
        '
        'LabelManual3
        '
        Me.LabelManual3.AutoSize = True
        Me.LabelManual3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelManual3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelManual3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelManual3.Location = New System.Drawing.Point(9, 170)
        Me.LabelManual3.Name = "LabelManual3"
        Me.LabelManual3.Size = New System.Drawing.Size(76, 18)
        Me.LabelManual3.TabIndex = 7
        Me.LabelManual3.Text = "Manual III"
        '
        'LabelManual4
        '
        Me.LabelManual4.AutoSize = True
        Me.LabelManual4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelManual4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelManual4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelManual4.Location = New System.Drawing.Point(9, 100)
        Me.LabelManual4.Name = "LabelManual4"
        Me.LabelManual4.Size = New System.Drawing.Size(78, 18)
        Me.LabelManual4.TabIndex = 6
        Me.LabelManual4.Text = "Manual IV"
        '
        'LabelManual5
        '
        Me.LabelManual5.AutoSize = True
        Me.LabelManual5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelManual5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelManual5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelManual5.Location = New System.Drawing.Point(9, 30)
        Me.LabelManual5.Name = "LabelManual5"
        Me.LabelManual5.Size = New System.Drawing.Size(74, 18)
        Me.LabelManual5.TabIndex = 5
        Me.LabelManual5.Text = "Manual V"
        '
        'ManualStopsList
        '
        Me.ManualStopsList.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualStopsList.FormattingEnabled = True
        Me.ManualStopsList.ItemHeight = 17
        Me.ManualStopsList.Location = New System.Drawing.Point(92, 490)
        Me.ManualStopsList.Name = "ManualStopsList"
        Me.ManualStopsList.Size = New System.Drawing.Size(157, 140)
        Me.ManualStopsList.Sorted = True
        Me.ManualStopsList.TabIndex = 4
        '
        'ButtonFont
        '
        Me.ButtonFont.Location = New System.Drawing.Point(876, 137)
        Me.ButtonFont.Name = "ButtonFont"
        Me.ButtonFont.Size = New System.Drawing.Size(83, 20)
        Me.ButtonFont.TabIndex = 3
        Me.ButtonFont.Text = "Select Font"
        Me.ButtonFont.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.ButtonLocationJamb)
        Me.TabPage2.Controls.Add(Me.ButtonConvertXmlToVB)
        Me.TabPage2.Controls.Add(Me.ButtonCreateHandles)
        Me.TabPage2.Controls.Add(Me.ButtonInfos)
        Me.TabPage2.Controls.Add(Me.RTBox)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(990, 643)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.ToolTipText = "<<"
        '
        'ButtonLocationJamb
        '
        Me.ButtonLocationJamb.Location = New System.Drawing.Point(308, 32)
        Me.ButtonLocationJamb.Name = "ButtonLocationJamb"
        Me.ButtonLocationJamb.Size = New System.Drawing.Size(140, 26)
        Me.ButtonLocationJamb.TabIndex = 4
        Me.ButtonLocationJamb.Text = "Locations Jambs"
        Me.ButtonLocationJamb.UseVisualStyleBackColor = True
        '
        'ButtonConvertXmlToVB
        '
        Me.ButtonConvertXmlToVB.Location = New System.Drawing.Point(438, 77)
        Me.ButtonConvertXmlToVB.Name = "ButtonConvertXmlToVB"
        Me.ButtonConvertXmlToVB.Size = New System.Drawing.Size(146, 22)
        Me.ButtonConvertXmlToVB.TabIndex = 3
        Me.ButtonConvertXmlToVB.Text = "Convert XML to VB"
        Me.ButtonConvertXmlToVB.UseVisualStyleBackColor = True
        '
        'ButtonCreateHandles
        '
        Me.ButtonCreateHandles.Location = New System.Drawing.Point(301, 77)
        Me.ButtonCreateHandles.Name = "ButtonCreateHandles"
        Me.ButtonCreateHandles.Size = New System.Drawing.Size(112, 22)
        Me.ButtonCreateHandles.TabIndex = 2
        Me.ButtonCreateHandles.Text = "Create Handles"
        Me.ButtonCreateHandles.UseVisualStyleBackColor = True
        '
        'ButtonInfos
        '
        Me.ButtonInfos.Location = New System.Drawing.Point(103, 77)
        Me.ButtonInfos.Name = "ButtonInfos"
        Me.ButtonInfos.Size = New System.Drawing.Size(75, 23)
        Me.ButtonInfos.TabIndex = 1
        Me.ButtonInfos.Text = "Infos"
        Me.ButtonInfos.UseVisualStyleBackColor = True
        '
        'RTBox
        '
        Me.RTBox.Location = New System.Drawing.Point(22, 137)
        Me.RTBox.Name = "RTBox"
        Me.RTBox.Size = New System.Drawing.Size(946, 405)
        Me.RTBox.TabIndex = 0
        Me.RTBox.Text = ""
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Background_001
        Me.TabPage3.Controls.Add(Me.Panel10)
        Me.TabPage3.Controls.Add(Me.Panel9)
        Me.TabPage3.Controls.Add(Me.Panel8)
        Me.TabPage3.Controls.Add(Me.Panel7)
        Me.TabPage3.Controls.Add(Me.Panel6)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(990, 643)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "SETUP"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.CheckBoxEnclosures)
        Me.Panel10.Controls.Add(Me.CheckBoxWinds)
        Me.Panel10.Controls.Add(Me.CheckBoxKeyboards)
        Me.Panel10.Controls.Add(Me.CheckBoxControls)
        Me.Panel10.Controls.Add(Me.Label30)
        Me.Panel10.Location = New System.Drawing.Point(231, 453)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(184, 166)
        Me.Panel10.TabIndex = 11
        '
        'CheckBoxEnclosures
        '
        Me.CheckBoxEnclosures.AutoSize = True
        Me.CheckBoxEnclosures.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEnclosures.Location = New System.Drawing.Point(17, 127)
        Me.CheckBoxEnclosures.Name = "CheckBoxEnclosures"
        Me.CheckBoxEnclosures.Size = New System.Drawing.Size(102, 22)
        Me.CheckBoxEnclosures.TabIndex = 7
        Me.CheckBoxEnclosures.Text = "Enclosures"
        Me.CheckBoxEnclosures.UseVisualStyleBackColor = True
        '
        'CheckBoxWinds
        '
        Me.CheckBoxWinds.AutoSize = True
        Me.CheckBoxWinds.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWinds.Location = New System.Drawing.Point(17, 100)
        Me.CheckBoxWinds.Name = "CheckBoxWinds"
        Me.CheckBoxWinds.Size = New System.Drawing.Size(69, 22)
        Me.CheckBoxWinds.TabIndex = 6
        Me.CheckBoxWinds.Text = "Winds"
        Me.CheckBoxWinds.UseVisualStyleBackColor = True
        '
        'CheckBoxKeyboards
        '
        Me.CheckBoxKeyboards.AutoSize = True
        Me.CheckBoxKeyboards.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxKeyboards.Location = New System.Drawing.Point(17, 74)
        Me.CheckBoxKeyboards.Name = "CheckBoxKeyboards"
        Me.CheckBoxKeyboards.Size = New System.Drawing.Size(98, 22)
        Me.CheckBoxKeyboards.TabIndex = 5
        Me.CheckBoxKeyboards.Text = "Keyboards"
        Me.CheckBoxKeyboards.UseVisualStyleBackColor = True
        '
        'CheckBoxControls
        '
        Me.CheckBoxControls.AutoSize = True
        Me.CheckBoxControls.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxControls.Location = New System.Drawing.Point(17, 49)
        Me.CheckBoxControls.Name = "CheckBoxControls"
        Me.CheckBoxControls.Size = New System.Drawing.Size(84, 22)
        Me.CheckBoxControls.TabIndex = 4
        Me.CheckBoxControls.Text = "Controls"
        Me.CheckBoxControls.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(147, 16)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "PAGES DISPLAYED"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.RadioTremEntireManual)
        Me.Panel9.Controls.Add(Me.RadioTremRowOnly)
        Me.Panel9.Controls.Add(Me.numTremulantFrequency)
        Me.Panel9.Controls.Add(Me.Label28)
        Me.Panel9.Controls.Add(Me.Label29)
        Me.Panel9.Location = New System.Drawing.Point(15, 453)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(210, 166)
        Me.Panel9.TabIndex = 10
        '
        'numTremulantFrequency
        '
        Me.numTremulantFrequency.DecimalPlaces = 1
        Me.numTremulantFrequency.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numTremulantFrequency.Location = New System.Drawing.Point(135, 49)
        Me.numTremulantFrequency.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numTremulantFrequency.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTremulantFrequency.Name = "numTremulantFrequency"
        Me.numTremulantFrequency.Size = New System.Drawing.Size(52, 20)
        Me.numTremulantFrequency.TabIndex = 12
        Me.numTremulantFrequency.Value = New Decimal(New Integer() {52, 0, 0, 65536})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(17, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(99, 16)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Frequency (Hz)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(13, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(111, 16)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "TREMULANTS"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.ButtonHowRegister)
        Me.Panel8.Controls.Add(Me.ButtonRegister)
        Me.Panel8.Controls.Add(Me.TextBoxCode)
        Me.Panel8.Controls.Add(Me.TextBoxLogin)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.Label25)
        Me.Panel8.Controls.Add(Me.LabelRegister)
        Me.Panel8.Location = New System.Drawing.Point(769, 453)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(203, 166)
        Me.Panel8.TabIndex = 9
        '
        'ButtonHowRegister
        '
        Me.ButtonHowRegister.Location = New System.Drawing.Point(21, 36)
        Me.ButtonHowRegister.Name = "ButtonHowRegister"
        Me.ButtonHowRegister.Size = New System.Drawing.Size(122, 20)
        Me.ButtonHowRegister.TabIndex = 16
        Me.ButtonHowRegister.Text = "How Can I register ?"
        Me.ButtonHowRegister.UseVisualStyleBackColor = True
        '
        'ButtonRegister
        '
        Me.ButtonRegister.Location = New System.Drawing.Point(101, 125)
        Me.ButtonRegister.Name = "ButtonRegister"
        Me.ButtonRegister.Size = New System.Drawing.Size(79, 26)
        Me.ButtonRegister.TabIndex = 15
        Me.ButtonRegister.Text = "Validate"
        Me.ButtonRegister.UseVisualStyleBackColor = True
        '
        'TextBoxCode
        '
        Me.TextBoxCode.Location = New System.Drawing.Point(69, 99)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(114, 20)
        Me.TextBoxCode.TabIndex = 14
        '
        'TextBoxLogin
        '
        Me.TextBoxLogin.Location = New System.Drawing.Point(69, 71)
        Me.TextBoxLogin.Name = "TextBoxLogin"
        Me.TextBoxLogin.Size = New System.Drawing.Size(114, 20)
        Me.TextBoxLogin.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(17, 100)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 16)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Code"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(17, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 16)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Login"
        '
        'LabelRegister
        '
        Me.LabelRegister.AutoSize = True
        Me.LabelRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegister.Location = New System.Drawing.Point(13, 14)
        Me.LabelRegister.Name = "LabelRegister"
        Me.LabelRegister.Size = New System.Drawing.Size(85, 16)
        Me.LabelRegister.TabIndex = 3
        Me.LabelRegister.Text = "REGISTER"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.NumericMaxFlow)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Location = New System.Drawing.Point(770, 269)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(203, 166)
        Me.Panel7.TabIndex = 8
        '
        'NumericMaxFlow
        '
        Me.NumericMaxFlow.Location = New System.Drawing.Point(136, 75)
        Me.NumericMaxFlow.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericMaxFlow.Name = "NumericMaxFlow"
        Me.NumericMaxFlow.Size = New System.Drawing.Size(43, 20)
        Me.NumericMaxFlow.TabIndex = 12
        Me.NumericMaxFlow.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(13, 76)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 16)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Max Flow (%)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(13, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(111, 16)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "WIND SUPPLY"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.TextBoxFilename)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Controls.Add(Me.TextBoxShortName)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.TextBoxOrganName)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.NumericUniqueOrganID)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.ButtonSaveCodfPath)
        Me.Panel6.Controls.Add(Me.TextBoxCodfPath)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Location = New System.Drawing.Point(568, 27)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(405, 224)
        Me.Panel6.TabIndex = 7
        '
        'TextBoxFilename
        '
        Me.TextBoxFilename.Location = New System.Drawing.Point(177, 184)
        Me.TextBoxFilename.Name = "TextBoxFilename"
        Me.TextBoxFilename.Size = New System.Drawing.Size(207, 20)
        Me.TextBoxFilename.TabIndex = 15
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(19, 188)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(156, 16)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "OrganDefinitionFilename"
        '
        'TextBoxShortName
        '
        Me.TextBoxShortName.Location = New System.Drawing.Point(197, 156)
        Me.TextBoxShortName.Name = "TextBoxShortName"
        Me.TextBoxShortName.Size = New System.Drawing.Size(187, 20)
        Me.TextBoxShortName.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(19, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(119, 16)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Organ Short Name"
        '
        'TextBoxOrganName
        '
        Me.TextBoxOrganName.Location = New System.Drawing.Point(120, 125)
        Me.TextBoxOrganName.Name = "TextBoxOrganName"
        Me.TextBoxOrganName.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxOrganName.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(19, 128)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 16)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Organ Name"
        '
        'NumericUniqueOrganID
        '
        Me.NumericUniqueOrganID.Location = New System.Drawing.Point(143, 97)
        Me.NumericUniqueOrganID.Maximum = New Decimal(New Integer() {899999, 0, 0, 0})
        Me.NumericUniqueOrganID.Minimum = New Decimal(New Integer() {800000, 0, 0, 0})
        Me.NumericUniqueOrganID.Name = "NumericUniqueOrganID"
        Me.NumericUniqueOrganID.Size = New System.Drawing.Size(71, 20)
        Me.NumericUniqueOrganID.TabIndex = 9
        Me.NumericUniqueOrganID.Value = New Decimal(New Integer() {891512, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(19, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(107, 16)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Unique Organ ID"
        '
        'ButtonSaveCodfPath
        '
        Me.ButtonSaveCodfPath.Location = New System.Drawing.Point(274, 40)
        Me.ButtonSaveCodfPath.Name = "ButtonSaveCodfPath"
        Me.ButtonSaveCodfPath.Size = New System.Drawing.Size(90, 21)
        Me.ButtonSaveCodfPath.TabIndex = 7
        Me.ButtonSaveCodfPath.Text = "Save this path"
        Me.ButtonSaveCodfPath.UseVisualStyleBackColor = True
        '
        'TextBoxCodfPath
        '
        Me.TextBoxCodfPath.Location = New System.Drawing.Point(15, 65)
        Me.TextBoxCodfPath.Name = "TextBoxCodfPath"
        Me.TextBoxCodfPath.Size = New System.Drawing.Size(369, 20)
        Me.TextBoxCodfPath.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(14, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(144, 16)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Path to Custom Organs"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(14, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 16)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "GENERAL"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel5.Controls.Add(Me.CheckBoxSwell_I)
        Me.Panel5.Controls.Add(Me.CheckBoxSwell_II)
        Me.Panel5.Controls.Add(Me.CheckBoxSwell_III)
        Me.Panel5.Controls.Add(Me.CheckBoxSwell_IV)
        Me.Panel5.Controls.Add(Me.CheckBoxSwell_V)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Location = New System.Drawing.Point(421, 27)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(141, 224)
        Me.Panel5.TabIndex = 6
        '
        'CheckBoxSwell_I
        '
        Me.CheckBoxSwell_I.AutoSize = True
        Me.CheckBoxSwell_I.Checked = True
        Me.CheckBoxSwell_I.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSwell_I.Location = New System.Drawing.Point(31, 151)
        Me.CheckBoxSwell_I.Name = "CheckBoxSwell_I"
        Me.CheckBoxSwell_I.Size = New System.Drawing.Size(67, 17)
        Me.CheckBoxSwell_I.TabIndex = 7
        Me.CheckBoxSwell_I.Text = "Manual I"
        Me.CheckBoxSwell_I.UseVisualStyleBackColor = True
        '
        'CheckBoxSwell_II
        '
        Me.CheckBoxSwell_II.AutoSize = True
        Me.CheckBoxSwell_II.Checked = True
        Me.CheckBoxSwell_II.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSwell_II.Location = New System.Drawing.Point(31, 128)
        Me.CheckBoxSwell_II.Name = "CheckBoxSwell_II"
        Me.CheckBoxSwell_II.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxSwell_II.TabIndex = 6
        Me.CheckBoxSwell_II.Text = "Manual II"
        Me.CheckBoxSwell_II.UseVisualStyleBackColor = True
        '
        'CheckBoxSwell_III
        '
        Me.CheckBoxSwell_III.AutoSize = True
        Me.CheckBoxSwell_III.Checked = True
        Me.CheckBoxSwell_III.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSwell_III.Location = New System.Drawing.Point(31, 105)
        Me.CheckBoxSwell_III.Name = "CheckBoxSwell_III"
        Me.CheckBoxSwell_III.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxSwell_III.TabIndex = 5
        Me.CheckBoxSwell_III.Text = "Manual III"
        Me.CheckBoxSwell_III.UseVisualStyleBackColor = True
        '
        'CheckBoxSwell_IV
        '
        Me.CheckBoxSwell_IV.AutoSize = True
        Me.CheckBoxSwell_IV.Checked = True
        Me.CheckBoxSwell_IV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSwell_IV.Location = New System.Drawing.Point(31, 82)
        Me.CheckBoxSwell_IV.Name = "CheckBoxSwell_IV"
        Me.CheckBoxSwell_IV.Size = New System.Drawing.Size(74, 17)
        Me.CheckBoxSwell_IV.TabIndex = 4
        Me.CheckBoxSwell_IV.Text = "Manual IV"
        Me.CheckBoxSwell_IV.UseVisualStyleBackColor = True
        '
        'CheckBoxSwell_V
        '
        Me.CheckBoxSwell_V.AutoSize = True
        Me.CheckBoxSwell_V.Checked = True
        Me.CheckBoxSwell_V.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSwell_V.Location = New System.Drawing.Point(31, 59)
        Me.CheckBoxSwell_V.Name = "CheckBoxSwell_V"
        Me.CheckBoxSwell_V.Size = New System.Drawing.Size(71, 17)
        Me.CheckBoxSwell_V.TabIndex = 3
        Me.CheckBoxSwell_V.Text = "Manual V"
        Me.CheckBoxSwell_V.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(14, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 16)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "SWELL BOXES"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.LabelJambFontSize)
        Me.Panel4.Controls.Add(Me.LabelJambFontName)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.ButtonJambFont)
        Me.Panel4.Controls.Add(Me.RadioJambTab)
        Me.Panel4.Controls.Add(Me.RadioJambRoundKnob84)
        Me.Panel4.Controls.Add(Me.RadioJambKnob84)
        Me.Panel4.Controls.Add(Me.RadioJambKnob72)
        Me.Panel4.Controls.Add(Me.PictureBox102)
        Me.Panel4.Controls.Add(Me.PictureBox101)
        Me.Panel4.Controls.Add(Me.PictureBox100)
        Me.Panel4.Controls.Add(Me.PictureBox99)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(231, 269)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(533, 166)
        Me.Panel4.TabIndex = 5
        '
        'LabelJambFontSize
        '
        Me.LabelJambFontSize.AutoSize = True
        Me.LabelJambFontSize.BackColor = System.Drawing.Color.White
        Me.LabelJambFontSize.Location = New System.Drawing.Point(412, 124)
        Me.LabelJambFontSize.Name = "LabelJambFontSize"
        Me.LabelJambFontSize.Size = New System.Drawing.Size(45, 13)
        Me.LabelJambFontSize.TabIndex = 16
        Me.LabelJambFontSize.Text = "Label15"
        '
        'LabelJambFontName
        '
        Me.LabelJambFontName.AutoSize = True
        Me.LabelJambFontName.BackColor = System.Drawing.Color.White
        Me.LabelJambFontName.Location = New System.Drawing.Point(412, 76)
        Me.LabelJambFontName.Name = "LabelJambFontName"
        Me.LabelJambFontName.Size = New System.Drawing.Size(45, 13)
        Me.LabelJambFontName.TabIndex = 15
        Me.LabelJambFontName.Text = "Label15"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(367, 124)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Size"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(367, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Name"
        '
        'ButtonJambFont
        '
        Me.ButtonJambFont.Location = New System.Drawing.Point(394, 26)
        Me.ButtonJambFont.Name = "ButtonJambFont"
        Me.ButtonJambFont.Size = New System.Drawing.Size(73, 32)
        Me.ButtonJambFont.TabIndex = 12
        Me.ButtonJambFont.Text = "Select Font"
        Me.ButtonJambFont.UseVisualStyleBackColor = True
        '
        'RadioJambTab
        '
        Me.RadioJambTab.AutoSize = True
        Me.RadioJambTab.Checked = True
        Me.RadioJambTab.Location = New System.Drawing.Point(282, 143)
        Me.RadioJambTab.Name = "RadioJambTab"
        Me.RadioJambTab.Size = New System.Drawing.Size(66, 17)
        Me.RadioJambTab.TabIndex = 11
        Me.RadioJambTab.TabStop = True
        Me.RadioJambTab.Text = "80 x 100"
        Me.RadioJambTab.UseVisualStyleBackColor = True
        '
        'RadioJambRoundKnob84
        '
        Me.RadioJambRoundKnob84.AutoSize = True
        Me.RadioJambRoundKnob84.Location = New System.Drawing.Point(193, 143)
        Me.RadioJambRoundKnob84.Name = "RadioJambRoundKnob84"
        Me.RadioJambRoundKnob84.Size = New System.Drawing.Size(60, 17)
        Me.RadioJambRoundKnob84.TabIndex = 10
        Me.RadioJambRoundKnob84.TabStop = True
        Me.RadioJambRoundKnob84.Text = "84 x 84"
        Me.RadioJambRoundKnob84.UseVisualStyleBackColor = True
        '
        'RadioJambKnob84
        '
        Me.RadioJambKnob84.AutoSize = True
        Me.RadioJambKnob84.Location = New System.Drawing.Point(104, 143)
        Me.RadioJambKnob84.Name = "RadioJambKnob84"
        Me.RadioJambKnob84.Size = New System.Drawing.Size(60, 17)
        Me.RadioJambKnob84.TabIndex = 9
        Me.RadioJambKnob84.TabStop = True
        Me.RadioJambKnob84.Text = "84 x 84"
        Me.RadioJambKnob84.UseVisualStyleBackColor = True
        '
        'RadioJambKnob72
        '
        Me.RadioJambKnob72.AutoSize = True
        Me.RadioJambKnob72.Location = New System.Drawing.Point(17, 143)
        Me.RadioJambKnob72.Name = "RadioJambKnob72"
        Me.RadioJambKnob72.Size = New System.Drawing.Size(60, 17)
        Me.RadioJambKnob72.TabIndex = 8
        Me.RadioJambKnob72.Text = "72 x 72"
        Me.RadioJambKnob72.UseVisualStyleBackColor = True
        '
        'PictureBox102
        '
        Me.PictureBox102.BackgroundImage = My.Resources.Resources.Tab80x100_White_Off
        Me.PictureBox102.Location = New System.Drawing.Point(272, 37)
        Me.PictureBox102.Name = "PictureBox102"
        Me.PictureBox102.Size = New System.Drawing.Size(80, 100)
        Me.PictureBox102.TabIndex = 7
        Me.PictureBox102.TabStop = False
        '
        'PictureBox101
        '
        Me.PictureBox101.BackgroundImage = My.Resources.Resources.Stop84x84_Off
        Me.PictureBox101.Location = New System.Drawing.Point(182, 37)
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.Size = New System.Drawing.Size(84, 84)
        Me.PictureBox101.TabIndex = 6
        Me.PictureBox101.TabStop = False
        '
        'PictureBox100
        '
        Me.PictureBox100.BackgroundImage = My.Resources.Resources.knob84off
        Me.PictureBox100.Location = New System.Drawing.Point(92, 37)
        Me.PictureBox100.Name = "PictureBox100"
        Me.PictureBox100.Size = New System.Drawing.Size(84, 84)
        Me.PictureBox100.TabIndex = 5
        Me.PictureBox100.TabStop = False
        '
        'PictureBox99
        '
        Me.PictureBox99.BackgroundImage = My.Resources.Resources.knob72off
        Me.PictureBox99.Location = New System.Drawing.Point(14, 37)
        Me.PictureBox99.Name = "PictureBox99"
        Me.PictureBox99.Size = New System.Drawing.Size(72, 72)
        Me.PictureBox99.TabIndex = 4
        Me.PictureBox99.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "JAMBS"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RadioBlue)
        Me.Panel3.Controls.Add(Me.PictureBox103)
        Me.Panel3.Controls.Add(Me.PictureBox98)
        Me.Panel3.Controls.Add(Me.PictureBox97)
        Me.Panel3.Controls.Add(Me.RadioYellow)
        Me.Panel3.Controls.Add(Me.RadioWood)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(231, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(184, 223)
        Me.Panel3.TabIndex = 4
        '
        'RadioBlue
        '
        Me.RadioBlue.AutoSize = True
        Me.RadioBlue.Checked = True
        Me.RadioBlue.Location = New System.Drawing.Point(16, 179)
        Me.RadioBlue.Name = "RadioBlue"
        Me.RadioBlue.Size = New System.Drawing.Size(46, 17)
        Me.RadioBlue.TabIndex = 9
        Me.RadioBlue.TabStop = True
        Me.RadioBlue.Text = "Blue"
        Me.RadioBlue.UseVisualStyleBackColor = True
        '
        'PictureBox103
        '
        Me.PictureBox103.BackgroundImage = My.Resources.Resources.blue90x30_off
        Me.PictureBox103.Location = New System.Drawing.Point(75, 173)
        Me.PictureBox103.Name = "PictureBox103"
        Me.PictureBox103.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox103.TabIndex = 8
        Me.PictureBox103.TabStop = False
        '
        'PictureBox98
        '
        Me.PictureBox98.BackgroundImage = My.Resources.Resources.yellow90x30_off
        Me.PictureBox98.Location = New System.Drawing.Point(75, 112)
        Me.PictureBox98.Name = "PictureBox98"
        Me.PictureBox98.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox98.TabIndex = 7
        Me.PictureBox98.TabStop = False
        '
        'PictureBox97
        '
        Me.PictureBox97.BackgroundImage = My.Resources.Resources.button90xx30wood
        Me.PictureBox97.Location = New System.Drawing.Point(77, 49)
        Me.PictureBox97.Name = "PictureBox97"
        Me.PictureBox97.Size = New System.Drawing.Size(90, 30)
        Me.PictureBox97.TabIndex = 6
        Me.PictureBox97.TabStop = False
        '
        'RadioYellow
        '
        Me.RadioYellow.AutoSize = True
        Me.RadioYellow.Location = New System.Drawing.Point(17, 117)
        Me.RadioYellow.Name = "RadioYellow"
        Me.RadioYellow.Size = New System.Drawing.Size(56, 17)
        Me.RadioYellow.TabIndex = 5
        Me.RadioYellow.Text = "Yellow"
        Me.RadioYellow.UseVisualStyleBackColor = True
        '
        'RadioWood
        '
        Me.RadioWood.AutoSize = True
        Me.RadioWood.Location = New System.Drawing.Point(17, 54)
        Me.RadioWood.Name = "RadioWood"
        Me.RadioWood.Size = New System.Drawing.Size(54, 17)
        Me.RadioWood.TabIndex = 4
        Me.RadioWood.Text = "Wood"
        Me.RadioWood.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "KNOBS"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.NumericReverb)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.CheckBoxReverb)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Location = New System.Drawing.Point(15, 330)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(210, 105)
        Me.Panel2.TabIndex = 3
        '
        'NumericReverb
        '
        Me.NumericReverb.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NumericReverb.Location = New System.Drawing.Point(113, 71)
        Me.NumericReverb.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericReverb.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericReverb.Name = "NumericReverb"
        Me.NumericReverb.Size = New System.Drawing.Size(66, 20)
        Me.NumericReverb.TabIndex = 12
        Me.NumericReverb.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 16)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "Length (ms)"
        '
        'CheckBoxReverb
        '
        Me.CheckBoxReverb.AutoSize = True
        Me.CheckBoxReverb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxReverb.Location = New System.Drawing.Point(16, 41)
        Me.CheckBoxReverb.Name = "CheckBoxReverb"
        Me.CheckBoxReverb.Size = New System.Drawing.Size(184, 20)
        Me.CheckBoxReverb.TabIndex = 4
        Me.CheckBoxReverb.Text = "Apply reverb tail truncation"
        Me.CheckBoxReverb.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(13, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 16)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "REVERB"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel1.Controls.Add(Me.NumericVolumeM5)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.NumericVolumeM4)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.NumericVolumeM1)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.NumericVolumeM2)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.NumericVolumeM3)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.numericVolumePed)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.NumNbrKeyPedals)
        Me.Panel1.Controls.Add(Me.NumNbrKeyManuals)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.NumericNbrOfManuals)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(15, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(210, 292)
        Me.Panel1.TabIndex = 2
        '
        'NumericVolumeM5
        '
        Me.NumericVolumeM5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericVolumeM5.Location = New System.Drawing.Point(139, 89)
        Me.NumericVolumeM5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericVolumeM5.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.NumericVolumeM5.Name = "NumericVolumeM5"
        Me.NumericVolumeM5.Size = New System.Drawing.Size(49, 22)
        Me.NumericVolumeM5.TabIndex = 18
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(19, 91)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(98, 16)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Volume Man. V"
        '
        'NumericVolumeM4
        '
        Me.NumericVolumeM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericVolumeM4.Location = New System.Drawing.Point(139, 115)
        Me.NumericVolumeM4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericVolumeM4.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.NumericVolumeM4.Name = "NumericVolumeM4"
        Me.NumericVolumeM4.Size = New System.Drawing.Size(49, 22)
        Me.NumericVolumeM4.TabIndex = 16
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(19, 117)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 16)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "Volume Man. IV"
        '
        'NumericVolumeM1
        '
        Me.NumericVolumeM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericVolumeM1.Location = New System.Drawing.Point(139, 187)
        Me.NumericVolumeM1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericVolumeM1.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.NumericVolumeM1.Name = "NumericVolumeM1"
        Me.NumericVolumeM1.Size = New System.Drawing.Size(49, 22)
        Me.NumericVolumeM1.TabIndex = 14
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(19, 189)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 16)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Volume Man. I"
        '
        'NumericVolumeM2
        '
        Me.NumericVolumeM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericVolumeM2.Location = New System.Drawing.Point(139, 163)
        Me.NumericVolumeM2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericVolumeM2.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.NumericVolumeM2.Name = "NumericVolumeM2"
        Me.NumericVolumeM2.Size = New System.Drawing.Size(49, 22)
        Me.NumericVolumeM2.TabIndex = 12
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(19, 165)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 16)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Volume Man. II"
        '
        'NumericVolumeM3
        '
        Me.NumericVolumeM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericVolumeM3.Location = New System.Drawing.Point(139, 139)
        Me.NumericVolumeM3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericVolumeM3.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.NumericVolumeM3.Name = "NumericVolumeM3"
        Me.NumericVolumeM3.Size = New System.Drawing.Size(49, 22)
        Me.NumericVolumeM3.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(19, 141)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(98, 16)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Volume Man. III"
        '
        'numericVolumePed
        '
        Me.numericVolumePed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numericVolumePed.Location = New System.Drawing.Point(139, 261)
        Me.numericVolumePed.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numericVolumePed.Minimum = New Decimal(New Integer() {9, 0, 0, -2147483648})
        Me.numericVolumePed.Name = "numericVolumePed"
        Me.numericVolumePed.Size = New System.Drawing.Size(49, 22)
        Me.numericVolumePed.TabIndex = 8
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(19, 263)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 16)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Volume Pedals"
        '
        'NumNbrKeyPedals
        '
        Me.NumNbrKeyPedals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNbrKeyPedals.Location = New System.Drawing.Point(139, 237)
        Me.NumNbrKeyPedals.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.NumNbrKeyPedals.Minimum = New Decimal(New Integer() {13, 0, 0, 0})
        Me.NumNbrKeyPedals.Name = "NumNbrKeyPedals"
        Me.NumNbrKeyPedals.Size = New System.Drawing.Size(49, 22)
        Me.NumNbrKeyPedals.TabIndex = 6
        Me.NumNbrKeyPedals.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'NumNbrKeyManuals
        '
        Me.NumNbrKeyManuals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNbrKeyManuals.Location = New System.Drawing.Point(139, 58)
        Me.NumNbrKeyManuals.Maximum = New Decimal(New Integer() {61, 0, 0, 0})
        Me.NumNbrKeyManuals.Minimum = New Decimal(New Integer() {49, 0, 0, 0})
        Me.NumNbrKeyManuals.Name = "NumNbrKeyManuals"
        Me.NumNbrKeyManuals.Size = New System.Drawing.Size(49, 22)
        Me.NumNbrKeyManuals.TabIndex = 4
        Me.NumNbrKeyManuals.Value = New Decimal(New Integer() {61, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(19, 239)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Number of Keys"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 16)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Number of Keys"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "PEDALS"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "MANUALS"
        '
        'NumericNbrOfManuals
        '
        Me.NumericNbrOfManuals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericNbrOfManuals.Location = New System.Drawing.Point(147, 32)
        Me.NumericNbrOfManuals.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericNbrOfManuals.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericNbrOfManuals.Name = "NumericNbrOfManuals"
        Me.NumericNbrOfManuals.Size = New System.Drawing.Size(41, 22)
        Me.NumericNbrOfManuals.TabIndex = 1
        Me.NumericNbrOfManuals.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Number of Manuals"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Background_001
        Me.TabPage4.Controls.Add(Me.ButtonSaveCodf)
        Me.TabPage4.Controls.Add(Me.LabelCodfInfo)
        Me.TabPage4.Controls.Add(Me.ButtonCreateCODF)
        Me.TabPage4.Controls.Add(Me.RtbCODF)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(990, 643)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "CODF"
        '
        'ButtonSaveCodf
        '
        Me.ButtonSaveCodf.Location = New System.Drawing.Point(854, 32)
        Me.ButtonSaveCodf.Name = "ButtonSaveCodf"
        Me.ButtonSaveCodf.Size = New System.Drawing.Size(86, 25)
        Me.ButtonSaveCodf.TabIndex = 9
        Me.ButtonSaveCodf.Text = "Save CODF"
        Me.ButtonSaveCodf.UseVisualStyleBackColor = True
        '
        'LabelCodfInfo
        '
        Me.LabelCodfInfo.AutoSize = True
        Me.LabelCodfInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCodfInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCodfInfo.Location = New System.Drawing.Point(351, 32)
        Me.LabelCodfInfo.Name = "LabelCodfInfo"
        Me.LabelCodfInfo.Size = New System.Drawing.Size(157, 26)
        Me.LabelCodfInfo.TabIndex = 8
        Me.LabelCodfInfo.Text = "CODF progress"
        '
        'ButtonCreateCODF
        '
        Me.ButtonCreateCODF.Location = New System.Drawing.Point(750, 32)
        Me.ButtonCreateCODF.Name = "ButtonCreateCODF"
        Me.ButtonCreateCODF.Size = New System.Drawing.Size(86, 25)
        Me.ButtonCreateCODF.TabIndex = 1
        Me.ButtonCreateCODF.Text = "Create CODF"
        Me.ButtonCreateCODF.UseVisualStyleBackColor = True
        '
        'RtbCODF
        '
        Me.RtbCODF.Location = New System.Drawing.Point(17, 83)
        Me.RtbCODF.Name = "RtbCODF"
        Me.RtbCODF.Size = New System.Drawing.Size(960, 538)
        Me.RtbCODF.TabIndex = 0
        Me.RtbCODF.Text = ""
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Background_001
        Me.TabPage5.Controls.Add(Me.ButtonHelpFrench)
        Me.TabPage5.Controls.Add(Me.ButtonHelpEnglish)
        Me.TabPage5.Controls.Add(Me.RTBoxHelp)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(990, 643)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "HELP"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ButtonHelpFrench
        '
        Me.ButtonHelpFrench.Location = New System.Drawing.Point(524, 15)
        Me.ButtonHelpFrench.Name = "ButtonHelpFrench"
        Me.ButtonHelpFrench.Size = New System.Drawing.Size(66, 22)
        Me.ButtonHelpFrench.TabIndex = 3
        Me.ButtonHelpFrench.Text = "Français"
        Me.ButtonHelpFrench.UseVisualStyleBackColor = True
        '
        'ButtonHelpEnglish
        '
        Me.ButtonHelpEnglish.Location = New System.Drawing.Point(438, 15)
        Me.ButtonHelpEnglish.Name = "ButtonHelpEnglish"
        Me.ButtonHelpEnglish.Size = New System.Drawing.Size(66, 22)
        Me.ButtonHelpEnglish.TabIndex = 2
        Me.ButtonHelpEnglish.Text = "English"
        Me.ButtonHelpEnglish.UseVisualStyleBackColor = True
        '
        'RTBoxHelp
        '
        Me.RTBoxHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTBoxHelp.Location = New System.Drawing.Point(15, 52)
        Me.RTBoxHelp.Name = "RTBoxHelp"
        Me.RTBoxHelp.Size = New System.Drawing.Size(960, 538)
        Me.RTBoxHelp.TabIndex = 1
        Me.RTBoxHelp.Text = ""
        '
        'ButtonRandomFill
        '
        Me.ButtonRandomFill.Location = New System.Drawing.Point(390, 9)
        Me.ButtonRandomFill.Name = "ButtonRandomFill"
        Me.ButtonRandomFill.Size = New System.Drawing.Size(90, 20)
        Me.ButtonRandomFill.TabIndex = 5
        Me.ButtonRandomFill.Text = "Random fill"
        Me.ButtonRandomFill.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(710, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Number of Knobs used"
        '
        'LabelKnobsUsed
        '
        Me.LabelKnobsUsed.AutoSize = True
        Me.LabelKnobsUsed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelKnobsUsed.Location = New System.Drawing.Point(830, 8)
        Me.LabelKnobsUsed.Name = "LabelKnobsUsed"
        Me.LabelKnobsUsed.Size = New System.Drawing.Size(15, 15)
        Me.LabelKnobsUsed.TabIndex = 2
        Me.LabelKnobsUsed.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(710, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Number of Stops  used"
        '
        'LabelStopsUsed
        '
        Me.LabelStopsUsed.AutoSize = True
        Me.LabelStopsUsed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelStopsUsed.Location = New System.Drawing.Point(831, 32)
        Me.LabelStopsUsed.Name = "LabelStopsUsed"
        Me.LabelStopsUsed.Size = New System.Drawing.Size(15, 15)
        Me.LabelStopsUsed.TabIndex = 4
        Me.LabelStopsUsed.Text = "0"
        '
        'NumericAlea
        '
        Me.NumericAlea.Increment = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericAlea.Location = New System.Drawing.Point(486, 22)
        Me.NumericAlea.Maximum = New Decimal(New Integer() {96, 0, 0, 0})
        Me.NumericAlea.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericAlea.Name = "NumericAlea"
        Me.NumericAlea.Size = New System.Drawing.Size(37, 20)
        Me.NumericAlea.TabIndex = 6
        Me.NumericAlea.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'ButtonClearPBox
        '
        Me.ButtonClearPBox.Location = New System.Drawing.Point(582, 19)
        Me.ButtonClearPBox.Name = "ButtonClearPBox"
        Me.ButtonClearPBox.Size = New System.Drawing.Size(80, 23)
        Me.ButtonClearPBox.TabIndex = 7
        Me.ButtonClearPBox.Text = "Clear Buttons"
        Me.ButtonClearPBox.UseVisualStyleBackColor = True
        '
        'ButtonRandomFillHalf
        '
        Me.ButtonRandomFillHalf.Location = New System.Drawing.Point(390, 31)
        Me.ButtonRandomFillHalf.Name = "ButtonRandomFillHalf"
        Me.ButtonRandomFillHalf.Size = New System.Drawing.Size(90, 20)
        Me.ButtonRandomFillHalf.TabIndex = 8
        Me.ButtonRandomFillHalf.Text = "Random fill 1/2"
        Me.ButtonRandomFillHalf.UseVisualStyleBackColor = True
        '
        'ButtonReloadCodf
        '
        Me.ButtonReloadCodf.Location = New System.Drawing.Point(197, 16)
        Me.ButtonReloadCodf.Name = "ButtonReloadCodf"
        Me.ButtonReloadCodf.Size = New System.Drawing.Size(83, 23)
        Me.ButtonReloadCodf.TabIndex = 9
        Me.ButtonReloadCodf.Text = "Reload CODF"
        Me.ButtonReloadCodf.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ButtonInitAll
        '
        Me.ButtonInitAll.Location = New System.Drawing.Point(102, 16)
        Me.ButtonInitAll.Name = "ButtonInitAll"
        Me.ButtonInitAll.Size = New System.Drawing.Size(75, 23)
        Me.ButtonInitAll.TabIndex = 10
        Me.ButtonInitAll.Text = "Init All"
        Me.ButtonInitAll.UseVisualStyleBackColor = True
        '
        'RadioTremRowOnly
        '
        Me.RadioTremRowOnly.AutoSize = True
        Me.RadioTremRowOnly.Location = New System.Drawing.Point(23, 90)
        Me.RadioTremRowOnly.Name = "RadioTremRowOnly"
        Me.RadioTremRowOnly.Size = New System.Drawing.Size(147, 17)
        Me.RadioTremRowOnly.TabIndex = 13
        Me.RadioTremRowOnly.TabStop = True
        Me.RadioTremRowOnly.Text = "Only for the horizontal row"
        Me.RadioTremRowOnly.UseVisualStyleBackColor = True
        '
        'RadioTremEntireManual
        '
        Me.RadioTremEntireManual.AutoSize = True
        Me.RadioTremEntireManual.Checked = True
        Me.RadioTremEntireManual.Location = New System.Drawing.Point(23, 113)
        Me.RadioTremEntireManual.Name = "RadioTremEntireManual"
        Me.RadioTremEntireManual.Size = New System.Drawing.Size(124, 17)
        Me.RadioTremEntireManual.TabIndex = 14
        Me.RadioTremEntireManual.TabStop = True
        Me.RadioTremEntireManual.Text = "For the entire manual"
        Me.RadioTremEntireManual.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.ButtonInitAll)
        Me.Controls.Add(Me.ButtonReloadCodf)
        Me.Controls.Add(Me.ButtonRandomFillHalf)
        Me.Controls.Add(Me.ButtonClearPBox)
        Me.Controls.Add(Me.NumericAlea)
        Me.Controls.Add(Me.ButtonRandomFill)
        Me.Controls.Add(Me.LabelStopsUsed)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelKnobsUsed)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TabControl)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BASILICA Organ Builder"
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.numTremulantFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.NumericMaxFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NumericUniqueOrganID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox99, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox97, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumericReverb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericVolumeM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericVolumeM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericVolumeM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericVolumeM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericVolumeM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numericVolumePed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNbrKeyPedals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNbrKeyManuals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericNbrOfManuals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.NumericAlea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
