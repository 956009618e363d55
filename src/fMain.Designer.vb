Imports System.IO.Ports

Partial Class fMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.gbScanning = New System.Windows.Forms.GroupBox()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cmdDummy = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdAZ = New System.Windows.Forms.Button()
        Me.cmdServiceTimeReset = New System.Windows.Forms.Button()
        Me.cmdEEPROM = New System.Windows.Forms.Button()
        Me.lblLED = New System.Windows.Forms.Label()
        Me.gb00 = New System.Windows.Forms.GroupBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TabPageMain = New System.Windows.Forms.TabPage()
        Me.TabPageACV = New System.Windows.Forms.TabPage()
        Me.TabPageAI = New System.Windows.Forms.TabPage()
        Me.TabPageAlarm = New System.Windows.Forms.TabPage()
        Me.TabPageDiag = New System.Windows.Forms.TabPage()
        Me.TabPageSchema = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblMC00 = New System.Windows.Forms.Label()
        Me.txtIn00 = New System.Windows.Forms.TextBox()
        Me.lblMC01 = New System.Windows.Forms.Label()
        Me.txtIn01 = New System.Windows.Forms.TextBox()
        Me.lblMC02 = New System.Windows.Forms.Label()
        Me.txtIn02 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opt00 = New System.Windows.Forms.RadioButton()
        Me.lblMC03 = New System.Windows.Forms.Label()
        Me.opt01 = New System.Windows.Forms.RadioButton()
        Me.lblMC04 = New System.Windows.Forms.Label()
        Me.opt02 = New System.Windows.Forms.RadioButton()
        Me.lblMC05 = New System.Windows.Forms.Label()
        Me.opt03 = New System.Windows.Forms.RadioButton()
        Me.lblMC06 = New System.Windows.Forms.Label()
        Me.opt04 = New System.Windows.Forms.RadioButton()
        Me.lblMC07 = New System.Windows.Forms.Label()
        Me.opt05 = New System.Windows.Forms.RadioButton()
        Me.lblMC08 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.opt06 = New System.Windows.Forms.RadioButton()
        Me.opt07 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblMC09 = New System.Windows.Forms.Label()
        Me.txtIn03 = New System.Windows.Forms.TextBox()
        Me.txtIn04 = New System.Windows.Forms.TextBox()
        Me.txtIn05 = New System.Windows.Forms.TextBox()
        Me.txtIn44 = New System.Windows.Forms.TextBox()
        Me.lblUnit00 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMC10 = New System.Windows.Forms.Label()
        Me.txtIn06 = New System.Windows.Forms.TextBox()
        Me.txtIn07 = New System.Windows.Forms.TextBox()
        Me.txtIn08 = New System.Windows.Forms.TextBox()
        Me.txtIn45 = New System.Windows.Forms.TextBox()
        Me.lblUnit01 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblMC11 = New System.Windows.Forms.Label()
        Me.txtIn09 = New System.Windows.Forms.TextBox()
        Me.txtIn10 = New System.Windows.Forms.TextBox()
        Me.txtIn11 = New System.Windows.Forms.TextBox()
        Me.txtIn46 = New System.Windows.Forms.TextBox()
        Me.lblUnit02 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblMC12 = New System.Windows.Forms.Label()
        Me.txtIn12 = New System.Windows.Forms.TextBox()
        Me.txtIn13 = New System.Windows.Forms.TextBox()
        Me.txtIn14 = New System.Windows.Forms.TextBox()
        Me.txtIn47 = New System.Windows.Forms.TextBox()
        Me.lblUnit03 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblMC13 = New System.Windows.Forms.Label()
        Me.txtIn15 = New System.Windows.Forms.TextBox()
        Me.txtIn16 = New System.Windows.Forms.TextBox()
        Me.txtIn17 = New System.Windows.Forms.TextBox()
        Me.lblUnit04 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblMC14 = New System.Windows.Forms.Label()
        Me.txtIn18 = New System.Windows.Forms.TextBox()
        Me.txtIn19 = New System.Windows.Forms.TextBox()
        Me.txtIn20 = New System.Windows.Forms.TextBox()
        Me.txtIn48 = New System.Windows.Forms.TextBox()
        Me.lblUnit05 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMC15 = New System.Windows.Forms.Label()
        Me.txtIn21 = New System.Windows.Forms.TextBox()
        Me.txtIn22 = New System.Windows.Forms.TextBox()
        Me.txtIn23 = New System.Windows.Forms.TextBox()
        Me.txtIn49 = New System.Windows.Forms.TextBox()
        Me.lblUnit06 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.gbTFM = New System.Windows.Forms.GroupBox()
        Me.chk01 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.opt08 = New System.Windows.Forms.RadioButton()
        Me.opt09 = New System.Windows.Forms.RadioButton()
        Me.chk02 = New System.Windows.Forms.CheckBox()
        Me.chk03 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opt10 = New System.Windows.Forms.RadioButton()
        Me.opt11 = New System.Windows.Forms.RadioButton()
        Me.chk04 = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtIn24 = New System.Windows.Forms.TextBox()
        Me.txtOffset = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtIn25 = New System.Windows.Forms.TextBox()
        Me.txtIn26 = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.chk13 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtIn29 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtIn33 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chk05 = New System.Windows.Forms.CheckBox()
        Me.chk09 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtIn30 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtIn34 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.chk06 = New System.Windows.Forms.CheckBox()
        Me.chk10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtIn31 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtIn35 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chk07 = New System.Windows.Forms.CheckBox()
        Me.chk11 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtIn32 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtIn36 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.chk08 = New System.Windows.Forms.CheckBox()
        Me.chk12 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtIn27 = New System.Windows.Forms.TextBox()
        Me.txtIn28 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtIn42 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblDI01 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblDI02 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblDI03 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblDO1 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lblDO2 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblDO3 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblDO4 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblDO5 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblAlarm = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblMDTfault = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtIn39 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtIn40 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtIn37 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtIn38 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtIn41 = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtIn43 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lblLastUser = New System.Windows.Forms.Label()
        Me.lblActive = New System.Windows.Forms.Label()
        Me.lblNotActive = New System.Windows.Forms.Label()
        Me.lblMV1 = New System.Windows.Forms.Label()
        Me.lblMV2 = New System.Windows.Forms.Label()
        Me.lblDoorOpen = New System.Windows.Forms.Label()
        Me.lblDoorClosed = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.opt12 = New System.Windows.Forms.RadioButton()
        Me.opt13 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.opt14 = New System.Windows.Forms.RadioButton()
        Me.opt15 = New System.Windows.Forms.RadioButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txt00 = New System.Windows.Forms.TextBox()
        Me.txt01 = New System.Windows.Forms.TextBox()
        Me.txt02 = New System.Windows.Forms.TextBox()
        Me.txt03 = New System.Windows.Forms.TextBox()
        Me.txt04 = New System.Windows.Forms.TextBox()
        Me.txt05 = New System.Windows.Forms.TextBox()
        Me.txt06 = New System.Windows.Forms.TextBox()
        Me.txt07 = New System.Windows.Forms.TextBox()
        Me.txt08 = New System.Windows.Forms.TextBox()
        Me.txt09 = New System.Windows.Forms.TextBox()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.txt11 = New System.Windows.Forms.TextBox()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.txt13 = New System.Windows.Forms.TextBox()
        Me.txt14 = New System.Windows.Forms.TextBox()
        Me.txt15 = New System.Windows.Forms.TextBox()
        Me.txt16 = New System.Windows.Forms.TextBox()
        Me.txt17 = New System.Windows.Forms.TextBox()
        Me.txt18 = New System.Windows.Forms.TextBox()
        Me.txt19 = New System.Windows.Forms.TextBox()
        Me.txt20 = New System.Windows.Forms.TextBox()
        Me.txt21 = New System.Windows.Forms.TextBox()
        Me.txt22 = New System.Windows.Forms.TextBox()
        Me.txt23 = New System.Windows.Forms.TextBox()
        Me.txt24 = New System.Windows.Forms.TextBox()
        Me.txt25 = New System.Windows.Forms.TextBox()
        Me.txt26 = New System.Windows.Forms.TextBox()
        Me.txt27 = New System.Windows.Forms.TextBox()
        Me.txt28 = New System.Windows.Forms.TextBox()
        Me.txt29 = New System.Windows.Forms.TextBox()
        Me.txt30 = New System.Windows.Forms.TextBox()
        Me.txt31 = New System.Windows.Forms.TextBox()
        Me.txt32 = New System.Windows.Forms.TextBox()
        Me.txt33 = New System.Windows.Forms.TextBox()
        Me.txt34 = New System.Windows.Forms.TextBox()
        Me.txt35 = New System.Windows.Forms.TextBox()
        Me.txt36 = New System.Windows.Forms.TextBox()
        Me.txt37 = New System.Windows.Forms.TextBox()
        Me.txt38 = New System.Windows.Forms.TextBox()
        Me.txt39 = New System.Windows.Forms.TextBox()
        Me.txt40 = New System.Windows.Forms.TextBox()
        Me.txt41 = New System.Windows.Forms.TextBox()
        Me.txt42 = New System.Windows.Forms.TextBox()
        Me.txt43 = New System.Windows.Forms.TextBox()
        Me.txt44 = New System.Windows.Forms.TextBox()
        Me.txt45 = New System.Windows.Forms.TextBox()
        Me.txt46 = New System.Windows.Forms.TextBox()
        Me.txt47 = New System.Windows.Forms.TextBox()
        Me.txt48 = New System.Windows.Forms.TextBox()
        Me.txt49 = New System.Windows.Forms.TextBox()
        Me.txt50 = New System.Windows.Forms.TextBox()
        Me.txt51 = New System.Windows.Forms.TextBox()
        Me.txt52 = New System.Windows.Forms.TextBox()
        Me.txt53 = New System.Windows.Forms.TextBox()
        Me.txt54 = New System.Windows.Forms.TextBox()
        Me.txt55 = New System.Windows.Forms.TextBox()
        Me.txt56 = New System.Windows.Forms.TextBox()
        Me.txt57 = New System.Windows.Forms.TextBox()
        Me.txt58 = New System.Windows.Forms.TextBox()
        Me.txt59 = New System.Windows.Forms.TextBox()
        Me.txt60 = New System.Windows.Forms.TextBox()
        Me.txt61 = New System.Windows.Forms.TextBox()
        Me.txt62 = New System.Windows.Forms.TextBox()
        Me.txt63 = New System.Windows.Forms.TextBox()
        Me.txt64 = New System.Windows.Forms.TextBox()
        Me.txt65 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMILanguageDE = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMILanguageEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIVolumeFlowUnitls = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIVolumeFlowUnitmh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeComportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsslbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslbl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslbl3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslbl4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslbl5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslbl6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.t_Interval = New System.Windows.Forms.Timer(Me.components)
        Me.t_TimeOut = New System.Windows.Forms.Timer(Me.components)
        Me.t_Led = New System.Windows.Forms.Timer(Me.components)
        Me.t_StatusText = New System.Windows.Forms.Timer(Me.components)
        Me.t_stop = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveParametersToolStripMenuItem, Me.LoadParametersToolStripMenuItem, Me.ToolStripSeparator1, Me.EndToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        '
        'SaveParametersToolStripMenuItem
        '
        Me.SaveParametersToolStripMenuItem.Enabled = False
        Me.SaveParametersToolStripMenuItem.Name = "SaveParametersToolStripMenuItem"
        '
        'LoadParametersToolStripMenuItem
        '
        Me.LoadParametersToolStripMenuItem.Enabled = False
        Me.LoadParametersToolStripMenuItem.Name = "LoadParametersToolStripMenuItem"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'EndToolStripMenuItem
        '
        Me.EndToolStripMenuItem.Name = "EndToolStripMenuItem"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMILanguageDE, Me.TSMILanguageEN, Me.ToolStripSeparator2, Me.TSMIVolumeFlowUnitls, Me.TSMIVolumeFlowUnitmh, Me.ChangeComportToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        '
        'TSMILanguageDE
        '
        Me.TSMILanguageDE.Name = "TSMILanguageDE"
        '
        'TSMILanguageEN
        '
        Me.TSMILanguageEN.Name = "TSMILanguageEN"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'TSMIVolumeFlowUnitls
        '
        Me.TSMIVolumeFlowUnitls.Name = "TSMIVolumeFlowUnitls"
        '
        'TSMIVolumeFlowUnitmh
        '
        Me.TSMIVolumeFlowUnitmh.Name = "TSMIVolumeFlowUnitmh"
        '
        'ChangeComportToolStripMenuItem
        '
        Me.ChangeComportToolStripMenuItem.Name = "ChangeComportToolStripMenuItem"
        '
        'gbScanning
        '
        Me.gbScanning.Controls.Add(Me.Label37)
        Me.gbScanning.Location = New System.Drawing.Point(6, 27)
        Me.gbScanning.Name = "gbScanning"
        Me.gbScanning.Size = New System.Drawing.Size(776, 500)
        Me.gbScanning.TabIndex = 1
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPageMain)
        Me.TabControl.Controls.Add(Me.TabPageACV)
        Me.TabControl.Controls.Add(Me.TabPageAI)
        Me.TabControl.Controls.Add(Me.TabPageAlarm)
        Me.TabControl.Controls.Add(Me.TabPageDiag)
        Me.TabControl.Controls.Add(Me.TabPageSchema)
        Me.TabControl.Location = New System.Drawing.Point(6, 27)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Size = New System.Drawing.Size(776, 500)
        Me.TabControl.TabIndex = 2
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(12, 535)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(100, 28)
        Me.cmdStart.TabIndex = 3
        Me.cmdStart.Text = "start"
        '
        'cmdApply
        '
        Me.cmdApply.Enabled = False
        Me.cmdApply.Location = New System.Drawing.Point(118, 535)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(100, 28)
        Me.cmdApply.TabIndex = 4
        '
        'cmdDummy
        '
        Me.cmdDummy.Location = New System.Drawing.Point(118, 535)
        Me.cmdDummy.Name = "cmdDummy"
        Me.cmdDummy.Size = New System.Drawing.Size(100, 28)
        Me.cmdDummy.TabIndex = 5
        Me.cmdDummy.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Enabled = False
        Me.cmdCancel.Location = New System.Drawing.Point(224, 535)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 28)
        Me.cmdCancel.TabIndex = 6
        '
        'cmdAZ
        '
        Me.cmdAZ.Enabled = False
        Me.cmdAZ.Location = New System.Drawing.Point(330, 535)
        Me.cmdAZ.Name = "cmdAZ"
        Me.cmdAZ.Size = New System.Drawing.Size(100, 28)
        Me.cmdAZ.TabIndex = 7
        '
        'cmdServiceTimeReset
        '
        Me.cmdServiceTimeReset.Enabled = False
        Me.cmdServiceTimeReset.Location = New System.Drawing.Point(436, 535)
        Me.cmdServiceTimeReset.Name = "cmdServiceTimeReset"
        Me.cmdServiceTimeReset.Size = New System.Drawing.Size(150, 28)
        Me.cmdServiceTimeReset.TabIndex = 8
        '
        'cmdEEPROM
        '
        Me.cmdEEPROM.Location = New System.Drawing.Point(592, 535)
        Me.cmdEEPROM.Name = "cmdEEPROM"
        Me.cmdEEPROM.Size = New System.Drawing.Size(110, 28)
        Me.cmdEEPROM.TabIndex = 9
        Me.cmdEEPROM.Text = "Clear EEPROM"
        Me.cmdEEPROM.Visible = False
        '
        'lblLED
        '
        Me.lblLED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLED.Location = New System.Drawing.Point(740, 539)
        Me.lblLED.Name = "lblLED"
        Me.lblLED.Size = New System.Drawing.Size(20, 20)
        Me.lblLED.TabIndex = 10
        '
        'gb00
        '
        Me.gb00.Controls.Add(Me.txt00)
        Me.gb00.Controls.Add(Me.txt01)
        Me.gb00.Controls.Add(Me.txt02)
        Me.gb00.Controls.Add(Me.txt03)
        Me.gb00.Controls.Add(Me.txt04)
        Me.gb00.Controls.Add(Me.txt05)
        Me.gb00.Controls.Add(Me.txt06)
        Me.gb00.Controls.Add(Me.txt07)
        Me.gb00.Controls.Add(Me.txt08)
        Me.gb00.Controls.Add(Me.txt09)
        Me.gb00.Controls.Add(Me.txt10)
        Me.gb00.Controls.Add(Me.txt11)
        Me.gb00.Controls.Add(Me.txt12)
        Me.gb00.Controls.Add(Me.txt13)
        Me.gb00.Controls.Add(Me.txt14)
        Me.gb00.Controls.Add(Me.txt15)
        Me.gb00.Controls.Add(Me.txt16)
        Me.gb00.Controls.Add(Me.txt17)
        Me.gb00.Controls.Add(Me.txt18)
        Me.gb00.Controls.Add(Me.txt19)
        Me.gb00.Controls.Add(Me.txt20)
        Me.gb00.Controls.Add(Me.txt21)
        Me.gb00.Controls.Add(Me.txt22)
        Me.gb00.Controls.Add(Me.txt23)
        Me.gb00.Controls.Add(Me.txt24)
        Me.gb00.Controls.Add(Me.txt25)
        Me.gb00.Controls.Add(Me.txt26)
        Me.gb00.Controls.Add(Me.txt27)
        Me.gb00.Controls.Add(Me.txt28)
        Me.gb00.Controls.Add(Me.txt29)
        Me.gb00.Controls.Add(Me.txt30)
        Me.gb00.Controls.Add(Me.txt31)
        Me.gb00.Controls.Add(Me.txt32)
        Me.gb00.Controls.Add(Me.txt33)
        Me.gb00.Controls.Add(Me.txt34)
        Me.gb00.Controls.Add(Me.txt35)
        Me.gb00.Controls.Add(Me.txt36)
        Me.gb00.Controls.Add(Me.txt37)
        Me.gb00.Controls.Add(Me.txt38)
        Me.gb00.Controls.Add(Me.txt39)
        Me.gb00.Controls.Add(Me.txt40)
        Me.gb00.Controls.Add(Me.txt41)
        Me.gb00.Controls.Add(Me.txt42)
        Me.gb00.Controls.Add(Me.txt43)
        Me.gb00.Controls.Add(Me.txt44)
        Me.gb00.Controls.Add(Me.txt45)
        Me.gb00.Controls.Add(Me.txt46)
        Me.gb00.Controls.Add(Me.txt47)
        Me.gb00.Controls.Add(Me.txt48)
        Me.gb00.Controls.Add(Me.txt49)
        Me.gb00.Controls.Add(Me.txt50)
        Me.gb00.Controls.Add(Me.txt51)
        Me.gb00.Controls.Add(Me.txt52)
        Me.gb00.Controls.Add(Me.txt53)
        Me.gb00.Controls.Add(Me.txt54)
        Me.gb00.Controls.Add(Me.txt55)
        Me.gb00.Controls.Add(Me.txt56)
        Me.gb00.Controls.Add(Me.txt57)
        Me.gb00.Controls.Add(Me.txt58)
        Me.gb00.Controls.Add(Me.txt59)
        Me.gb00.Controls.Add(Me.txt60)
        Me.gb00.Controls.Add(Me.txt61)
        Me.gb00.Controls.Add(Me.txt62)
        Me.gb00.Controls.Add(Me.txt63)
        Me.gb00.Controls.Add(Me.txt64)
        Me.gb00.Controls.Add(Me.txt65)
        Me.gb00.Controls.Add(Me.TextBox1)
        Me.gb00.Location = New System.Drawing.Point(800, 27)
        Me.gb00.Name = "gb00"
        Me.gb00.Size = New System.Drawing.Size(200, 530)
        Me.gb00.TabIndex = 11
        Me.gb00.Text = "Registers"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslbl1, Me.tsslbl2, Me.tsslbl3, Me.tsslbl4, Me.tsslbl5, Me.tsslbl6})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 616)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 12
        '
        'tsslbl1
        '
        Me.tsslbl1.Name = "tsslbl1"
        '
        'tsslbl2
        '
        Me.tsslbl2.Name = "tsslbl2"
        '
        'tsslbl3
        '
        Me.tsslbl3.Name = "tsslbl3"
        '
        'tsslbl4
        '
        Me.tsslbl4.Name = "tsslbl4"
        '
        'tsslbl5
        '
        Me.tsslbl5.Name = "tsslbl5"
        '
        'tsslbl6
        '
        Me.tsslbl6.Name = "tsslbl6"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(250, 220)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(280, 30)
        Me.Label37.TabIndex = 0
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPageMain
        '
        Me.TabPageMain.Controls.Add(Me.GroupBox1)
        Me.TabPageMain.Controls.Add(Me.GroupBox2)
        Me.TabPageMain.Controls.Add(Me.GroupBox3)
        Me.TabPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMain.Name = "TabPageMain"
        Me.TabPageMain.Size = New System.Drawing.Size(768, 474)
        Me.TabPageMain.TabIndex = 0
        '
        'TabPageACV
        '
        Me.TabPageACV.Controls.Add(Me.Label3)
        Me.TabPageACV.Controls.Add(Me.Label7)
        Me.TabPageACV.Controls.Add(Me.Label8)
        Me.TabPageACV.Controls.Add(Me.Label16)
        Me.TabPageACV.Controls.Add(Me.lblMC09)
        Me.TabPageACV.Controls.Add(Me.txtIn03)
        Me.TabPageACV.Controls.Add(Me.txtIn04)
        Me.TabPageACV.Controls.Add(Me.txtIn05)
        Me.TabPageACV.Controls.Add(Me.txtIn44)
        Me.TabPageACV.Controls.Add(Me.lblUnit00)
        Me.TabPageACV.Controls.Add(Me.Label2)
        Me.TabPageACV.Controls.Add(Me.lblMC10)
        Me.TabPageACV.Controls.Add(Me.txtIn06)
        Me.TabPageACV.Controls.Add(Me.txtIn07)
        Me.TabPageACV.Controls.Add(Me.txtIn08)
        Me.TabPageACV.Controls.Add(Me.txtIn45)
        Me.TabPageACV.Controls.Add(Me.lblUnit01)
        Me.TabPageACV.Controls.Add(Me.Label5)
        Me.TabPageACV.Controls.Add(Me.lblMC11)
        Me.TabPageACV.Controls.Add(Me.txtIn09)
        Me.TabPageACV.Controls.Add(Me.txtIn10)
        Me.TabPageACV.Controls.Add(Me.txtIn11)
        Me.TabPageACV.Controls.Add(Me.txtIn46)
        Me.TabPageACV.Controls.Add(Me.lblUnit02)
        Me.TabPageACV.Controls.Add(Me.Label6)
        Me.TabPageACV.Controls.Add(Me.lblMC12)
        Me.TabPageACV.Controls.Add(Me.txtIn12)
        Me.TabPageACV.Controls.Add(Me.txtIn13)
        Me.TabPageACV.Controls.Add(Me.txtIn14)
        Me.TabPageACV.Controls.Add(Me.txtIn47)
        Me.TabPageACV.Controls.Add(Me.lblUnit03)
        Me.TabPageACV.Controls.Add(Me.Label10)
        Me.TabPageACV.Controls.Add(Me.lblMC13)
        Me.TabPageACV.Controls.Add(Me.txtIn15)
        Me.TabPageACV.Controls.Add(Me.txtIn16)
        Me.TabPageACV.Controls.Add(Me.txtIn17)
        Me.TabPageACV.Controls.Add(Me.lblUnit04)
        Me.TabPageACV.Controls.Add(Me.Label11)
        Me.TabPageACV.Controls.Add(Me.lblMC14)
        Me.TabPageACV.Controls.Add(Me.txtIn18)
        Me.TabPageACV.Controls.Add(Me.txtIn19)
        Me.TabPageACV.Controls.Add(Me.txtIn20)
        Me.TabPageACV.Controls.Add(Me.txtIn48)
        Me.TabPageACV.Controls.Add(Me.lblUnit05)
        Me.TabPageACV.Controls.Add(Me.Label13)
        Me.TabPageACV.Controls.Add(Me.lblMC15)
        Me.TabPageACV.Controls.Add(Me.txtIn21)
        Me.TabPageACV.Controls.Add(Me.txtIn22)
        Me.TabPageACV.Controls.Add(Me.txtIn23)
        Me.TabPageACV.Controls.Add(Me.txtIn49)
        Me.TabPageACV.Controls.Add(Me.lblUnit06)
        Me.TabPageACV.Controls.Add(Me.Label14)
        Me.TabPageACV.Location = New System.Drawing.Point(4, 22)
        Me.TabPageACV.Name = "TabPageACV"
        Me.TabPageACV.Size = New System.Drawing.Size(768, 474)
        Me.TabPageACV.TabIndex = 1
        '
        'TabPageAI
        '
        Me.TabPageAI.Controls.Add(Me.gbTFM)
        Me.TabPageAI.Controls.Add(Me.PictureBox2)
        Me.TabPageAI.Controls.Add(Me.Label71)
        Me.TabPageAI.Controls.Add(Me.Label73)
        Me.TabPageAI.Controls.Add(Me.txtIn24)
        Me.TabPageAI.Controls.Add(Me.txtOffset)
        Me.TabPageAI.Controls.Add(Me.Label74)
        Me.TabPageAI.Controls.Add(Me.Label75)
        Me.TabPageAI.Controls.Add(Me.txtIn25)
        Me.TabPageAI.Controls.Add(Me.txtIn26)
        Me.TabPageAI.Controls.Add(Me.GroupBox11)
        Me.TabPageAI.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAI.Name = "TabPageAI"
        Me.TabPageAI.Size = New System.Drawing.Size(768, 474)
        Me.TabPageAI.TabIndex = 2
        '
        'TabPageAlarm
        '
        Me.TabPageAlarm.Controls.Add(Me.GroupBox6)
        Me.TabPageAlarm.Controls.Add(Me.GroupBox8)
        Me.TabPageAlarm.Controls.Add(Me.GroupBox7)
        Me.TabPageAlarm.Controls.Add(Me.GroupBox9)
        Me.TabPageAlarm.Controls.Add(Me.Label12)
        Me.TabPageAlarm.Controls.Add(Me.txtIn27)
        Me.TabPageAlarm.Controls.Add(Me.txtIn28)
        Me.TabPageAlarm.Controls.Add(Me.Label18)
        Me.TabPageAlarm.Controls.Add(Me.txtIn42)
        Me.TabPageAlarm.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAlarm.Name = "TabPageAlarm"
        Me.TabPageAlarm.Size = New System.Drawing.Size(768, 474)
        Me.TabPageAlarm.TabIndex = 3
        '
        'TabPageDiag
        '
        Me.TabPageDiag.Controls.Add(Me.GroupBox4)
        Me.TabPageDiag.Controls.Add(Me.GroupBox5)
        Me.TabPageDiag.Controls.Add(Me.GroupBox12)
        Me.TabPageDiag.Controls.Add(Me.GroupBox10)
        Me.TabPageDiag.Controls.Add(Me.GroupBox13)
        Me.TabPageDiag.Controls.Add(Me.lblActive)
        Me.TabPageDiag.Controls.Add(Me.lblNotActive)
        Me.TabPageDiag.Controls.Add(Me.lblMV1)
        Me.TabPageDiag.Controls.Add(Me.lblMV2)
        Me.TabPageDiag.Controls.Add(Me.lblDoorOpen)
        Me.TabPageDiag.Controls.Add(Me.lblDoorClosed)
        Me.TabPageDiag.Controls.Add(Me.Label53)
        Me.TabPageDiag.Controls.Add(Me.Label56)
        Me.TabPageDiag.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDiag.Name = "TabPageDiag"
        Me.TabPageDiag.Size = New System.Drawing.Size(768, 474)
        Me.TabPageDiag.TabIndex = 4
        '
        'TabPageSchema
        '
        Me.TabPageSchema.Controls.Add(Me.Label19)
        Me.TabPageSchema.Controls.Add(Me.GroupBox14)
        Me.TabPageSchema.Controls.Add(Me.Label1)
        Me.TabPageSchema.Controls.Add(Me.GroupBox15)
        Me.TabPageSchema.Controls.Add(Me.PictureBox3)
        Me.TabPageSchema.Controls.Add(Me.Label76)
        Me.TabPageSchema.Controls.Add(Me.Label77)
        Me.TabPageSchema.Controls.Add(Me.Label78)
        Me.TabPageSchema.Controls.Add(Me.Label79)
        Me.TabPageSchema.Controls.Add(Me.Label80)
        Me.TabPageSchema.Controls.Add(Me.Label81)
        Me.TabPageSchema.Controls.Add(Me.Label82)
        Me.TabPageSchema.Controls.Add(Me.Label83)
        Me.TabPageSchema.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSchema.Name = "TabPageSchema"
        Me.TabPageSchema.Size = New System.Drawing.Size(768, 474)
        Me.TabPageSchema.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblMC00)
        Me.GroupBox1.Controls.Add(Me.txtIn00)
        Me.GroupBox1.Controls.Add(Me.lblMC01)
        Me.GroupBox1.Controls.Add(Me.txtIn01)
        Me.GroupBox1.Controls.Add(Me.lblMC02)
        Me.GroupBox1.Controls.Add(Me.txtIn02)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 120)
        Me.GroupBox1.TabIndex = 0
        '
        'lblMC00
        '
        Me.lblMC00.Location = New System.Drawing.Point(10, 27)
        Me.lblMC00.Name = "lblMC00"
        Me.lblMC00.Size = New System.Drawing.Size(130, 20)
        Me.lblMC00.TabIndex = 0
        '
        'txtIn00
        '
        Me.txtIn00.Location = New System.Drawing.Point(150, 25)
        Me.txtIn00.Name = "txtIn00"
        Me.txtIn00.Size = New System.Drawing.Size(190, 20)
        Me.txtIn00.TabIndex = 1
        '
        'lblMC01
        '
        Me.lblMC01.Location = New System.Drawing.Point(10, 57)
        Me.lblMC01.Name = "lblMC01"
        Me.lblMC01.Size = New System.Drawing.Size(130, 20)
        Me.lblMC01.TabIndex = 2
        '
        'txtIn01
        '
        Me.txtIn01.Location = New System.Drawing.Point(150, 55)
        Me.txtIn01.Name = "txtIn01"
        Me.txtIn01.Size = New System.Drawing.Size(190, 20)
        Me.txtIn01.TabIndex = 3
        '
        'lblMC02
        '
        Me.lblMC02.Location = New System.Drawing.Point(10, 87)
        Me.lblMC02.Name = "lblMC02"
        Me.lblMC02.Size = New System.Drawing.Size(130, 20)
        Me.lblMC02.TabIndex = 4
        '
        'txtIn02
        '
        Me.txtIn02.Location = New System.Drawing.Point(150, 85)
        Me.txtIn02.Name = "txtIn02"
        Me.txtIn02.Size = New System.Drawing.Size(190, 20)
        Me.txtIn02.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opt00)
        Me.GroupBox2.Controls.Add(Me.lblMC03)
        Me.GroupBox2.Controls.Add(Me.opt01)
        Me.GroupBox2.Controls.Add(Me.lblMC04)
        Me.GroupBox2.Controls.Add(Me.opt02)
        Me.GroupBox2.Controls.Add(Me.lblMC05)
        Me.GroupBox2.Controls.Add(Me.opt03)
        Me.GroupBox2.Controls.Add(Me.lblMC06)
        Me.GroupBox2.Controls.Add(Me.opt04)
        Me.GroupBox2.Controls.Add(Me.lblMC07)
        Me.GroupBox2.Controls.Add(Me.opt05)
        Me.GroupBox2.Controls.Add(Me.lblMC08)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 200)
        Me.GroupBox2.TabIndex = 1
        '
        'opt00
        '
        Me.opt00.Location = New System.Drawing.Point(10, 24)
        Me.opt00.Name = "opt00"
        Me.opt00.Size = New System.Drawing.Size(20, 20)
        Me.opt00.TabIndex = 0
        '
        'lblMC03
        '
        Me.lblMC03.Location = New System.Drawing.Point(35, 27)
        Me.lblMC03.Name = "lblMC03"
        Me.lblMC03.Size = New System.Drawing.Size(200, 20)
        Me.lblMC03.TabIndex = 1
        '
        'opt01
        '
        Me.opt01.Location = New System.Drawing.Point(10, 52)
        Me.opt01.Name = "opt01"
        Me.opt01.Size = New System.Drawing.Size(20, 20)
        Me.opt01.TabIndex = 2
        '
        'lblMC04
        '
        Me.lblMC04.Location = New System.Drawing.Point(35, 55)
        Me.lblMC04.Name = "lblMC04"
        Me.lblMC04.Size = New System.Drawing.Size(200, 20)
        Me.lblMC04.TabIndex = 3
        '
        'opt02
        '
        Me.opt02.Location = New System.Drawing.Point(10, 80)
        Me.opt02.Name = "opt02"
        Me.opt02.Size = New System.Drawing.Size(20, 20)
        Me.opt02.TabIndex = 4
        '
        'lblMC05
        '
        Me.lblMC05.Location = New System.Drawing.Point(35, 83)
        Me.lblMC05.Name = "lblMC05"
        Me.lblMC05.Size = New System.Drawing.Size(200, 20)
        Me.lblMC05.TabIndex = 5
        '
        'opt03
        '
        Me.opt03.Location = New System.Drawing.Point(10, 108)
        Me.opt03.Name = "opt03"
        Me.opt03.Size = New System.Drawing.Size(20, 20)
        Me.opt03.TabIndex = 6
        '
        'lblMC06
        '
        Me.lblMC06.Location = New System.Drawing.Point(35, 111)
        Me.lblMC06.Name = "lblMC06"
        Me.lblMC06.Size = New System.Drawing.Size(200, 20)
        Me.lblMC06.TabIndex = 7
        '
        'opt04
        '
        Me.opt04.Location = New System.Drawing.Point(10, 136)
        Me.opt04.Name = "opt04"
        Me.opt04.Size = New System.Drawing.Size(20, 20)
        Me.opt04.TabIndex = 8
        '
        'lblMC07
        '
        Me.lblMC07.Location = New System.Drawing.Point(35, 139)
        Me.lblMC07.Name = "lblMC07"
        Me.lblMC07.Size = New System.Drawing.Size(200, 20)
        Me.lblMC07.TabIndex = 9
        '
        'opt05
        '
        Me.opt05.Location = New System.Drawing.Point(10, 164)
        Me.opt05.Name = "opt05"
        Me.opt05.Size = New System.Drawing.Size(20, 20)
        Me.opt05.TabIndex = 10
        '
        'lblMC08
        '
        Me.lblMC08.Location = New System.Drawing.Point(35, 167)
        Me.lblMC08.Name = "lblMC08"
        Me.lblMC08.Size = New System.Drawing.Size(200, 20)
        Me.lblMC08.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Controls.Add(Me.opt06)
        Me.GroupBox3.Controls.Add(Me.opt07)
        Me.GroupBox3.Location = New System.Drawing.Point(390, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 120)
        Me.GroupBox3.TabIndex = 2
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(10, 25)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(330, 20)
        Me.Label72.TabIndex = 0
        '
        'opt06
        '
        Me.opt06.Location = New System.Drawing.Point(10, 50)
        Me.opt06.Name = "opt06"
        Me.opt06.Size = New System.Drawing.Size(200, 22)
        Me.opt06.TabIndex = 1
        '
        'opt07
        '
        Me.opt07.Location = New System.Drawing.Point(10, 80)
        Me.opt07.Name = "opt07"
        Me.opt07.Size = New System.Drawing.Size(200, 22)
        Me.opt07.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 20)
        Me.Label3.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(270, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(360, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(430, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 20)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Register"
        '
        'lblMC09
        '
        Me.lblMC09.Location = New System.Drawing.Point(12, 47)
        Me.lblMC09.Name = "lblMC09"
        Me.lblMC09.Size = New System.Drawing.Size(250, 20)
        Me.lblMC09.TabIndex = 4
        '
        'txtIn03
        '
        Me.txtIn03.Location = New System.Drawing.Point(270, 45)
        Me.txtIn03.Name = "txtIn03"
        Me.txtIn03.Size = New System.Drawing.Size(80, 20)
        Me.txtIn03.TabIndex = 5
        '
        'txtIn04
        '
        Me.txtIn04.Location = New System.Drawing.Point(270, 45)
        Me.txtIn04.Name = "txtIn04"
        Me.txtIn04.Size = New System.Drawing.Size(80, 20)
        Me.txtIn04.TabIndex = 6
        '
        'txtIn05
        '
        Me.txtIn05.Location = New System.Drawing.Point(270, 45)
        Me.txtIn05.Name = "txtIn05"
        Me.txtIn05.Size = New System.Drawing.Size(80, 20)
        Me.txtIn05.TabIndex = 7
        '
        'txtIn44
        '
        Me.txtIn44.Location = New System.Drawing.Point(270, 45)
        Me.txtIn44.Name = "txtIn44"
        Me.txtIn44.Size = New System.Drawing.Size(80, 20)
        Me.txtIn44.TabIndex = 8
        '
        'lblUnit00
        '
        Me.lblUnit00.Location = New System.Drawing.Point(360, 47)
        Me.lblUnit00.Name = "lblUnit00"
        Me.lblUnit00.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit00.TabIndex = 9
        Me.lblUnit00.Text = "l/s"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(430, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "27"
        '
        'lblMC10
        '
        Me.lblMC10.Location = New System.Drawing.Point(12, 82)
        Me.lblMC10.Name = "lblMC10"
        Me.lblMC10.Size = New System.Drawing.Size(250, 20)
        Me.lblMC10.TabIndex = 11
        '
        'txtIn06
        '
        Me.txtIn06.Location = New System.Drawing.Point(270, 80)
        Me.txtIn06.Name = "txtIn06"
        Me.txtIn06.Size = New System.Drawing.Size(80, 20)
        Me.txtIn06.TabIndex = 12
        '
        'txtIn07
        '
        Me.txtIn07.Location = New System.Drawing.Point(270, 80)
        Me.txtIn07.Name = "txtIn07"
        Me.txtIn07.Size = New System.Drawing.Size(80, 20)
        Me.txtIn07.TabIndex = 13
        '
        'txtIn08
        '
        Me.txtIn08.Location = New System.Drawing.Point(270, 80)
        Me.txtIn08.Name = "txtIn08"
        Me.txtIn08.Size = New System.Drawing.Size(80, 20)
        Me.txtIn08.TabIndex = 14
        '
        'txtIn45
        '
        Me.txtIn45.Location = New System.Drawing.Point(270, 80)
        Me.txtIn45.Name = "txtIn45"
        Me.txtIn45.Size = New System.Drawing.Size(80, 20)
        Me.txtIn45.TabIndex = 15
        '
        'lblUnit01
        '
        Me.lblUnit01.Location = New System.Drawing.Point(360, 82)
        Me.lblUnit01.Name = "lblUnit01"
        Me.lblUnit01.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit01.TabIndex = 16
        Me.lblUnit01.Text = "l/s"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(430, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "30"
        '
        'lblMC11
        '
        Me.lblMC11.Location = New System.Drawing.Point(12, 117)
        Me.lblMC11.Name = "lblMC11"
        Me.lblMC11.Size = New System.Drawing.Size(250, 20)
        Me.lblMC11.TabIndex = 18
        '
        'txtIn09
        '
        Me.txtIn09.Location = New System.Drawing.Point(270, 115)
        Me.txtIn09.Name = "txtIn09"
        Me.txtIn09.Size = New System.Drawing.Size(80, 20)
        Me.txtIn09.TabIndex = 19
        '
        'txtIn10
        '
        Me.txtIn10.Location = New System.Drawing.Point(270, 115)
        Me.txtIn10.Name = "txtIn10"
        Me.txtIn10.Size = New System.Drawing.Size(80, 20)
        Me.txtIn10.TabIndex = 20
        '
        'txtIn11
        '
        Me.txtIn11.Location = New System.Drawing.Point(270, 115)
        Me.txtIn11.Name = "txtIn11"
        Me.txtIn11.Size = New System.Drawing.Size(80, 20)
        Me.txtIn11.TabIndex = 21
        '
        'txtIn46
        '
        Me.txtIn46.Location = New System.Drawing.Point(270, 115)
        Me.txtIn46.Name = "txtIn46"
        Me.txtIn46.Size = New System.Drawing.Size(80, 20)
        Me.txtIn46.TabIndex = 22
        '
        'lblUnit02
        '
        Me.lblUnit02.Location = New System.Drawing.Point(360, 117)
        Me.lblUnit02.Name = "lblUnit02"
        Me.lblUnit02.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit02.TabIndex = 23
        Me.lblUnit02.Text = "l/s"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(430, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 20)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "33"
        '
        'lblMC12
        '
        Me.lblMC12.Location = New System.Drawing.Point(12, 152)
        Me.lblMC12.Name = "lblMC12"
        Me.lblMC12.Size = New System.Drawing.Size(250, 20)
        Me.lblMC12.TabIndex = 25
        '
        'txtIn12
        '
        Me.txtIn12.Location = New System.Drawing.Point(270, 150)
        Me.txtIn12.Name = "txtIn12"
        Me.txtIn12.Size = New System.Drawing.Size(80, 20)
        Me.txtIn12.TabIndex = 26
        '
        'txtIn13
        '
        Me.txtIn13.Location = New System.Drawing.Point(270, 150)
        Me.txtIn13.Name = "txtIn13"
        Me.txtIn13.Size = New System.Drawing.Size(80, 20)
        Me.txtIn13.TabIndex = 27
        '
        'txtIn14
        '
        Me.txtIn14.Location = New System.Drawing.Point(270, 150)
        Me.txtIn14.Name = "txtIn14"
        Me.txtIn14.Size = New System.Drawing.Size(80, 20)
        Me.txtIn14.TabIndex = 28
        '
        'txtIn47
        '
        Me.txtIn47.Location = New System.Drawing.Point(270, 150)
        Me.txtIn47.Name = "txtIn47"
        Me.txtIn47.Size = New System.Drawing.Size(80, 20)
        Me.txtIn47.TabIndex = 29
        '
        'lblUnit03
        '
        Me.lblUnit03.Location = New System.Drawing.Point(360, 152)
        Me.lblUnit03.Name = "lblUnit03"
        Me.lblUnit03.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit03.TabIndex = 30
        Me.lblUnit03.Text = "l/s"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(430, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "36"
        '
        'lblMC13
        '
        Me.lblMC13.Location = New System.Drawing.Point(12, 187)
        Me.lblMC13.Name = "lblMC13"
        Me.lblMC13.Size = New System.Drawing.Size(250, 20)
        Me.lblMC13.TabIndex = 32
        '
        'txtIn15
        '
        Me.txtIn15.Location = New System.Drawing.Point(270, 185)
        Me.txtIn15.Name = "txtIn15"
        Me.txtIn15.ReadOnly = True
        Me.txtIn15.Size = New System.Drawing.Size(80, 20)
        Me.txtIn15.TabIndex = 33
        '
        'txtIn16
        '
        Me.txtIn16.Location = New System.Drawing.Point(270, 185)
        Me.txtIn16.Name = "txtIn16"
        Me.txtIn16.ReadOnly = True
        Me.txtIn16.Size = New System.Drawing.Size(80, 20)
        Me.txtIn16.TabIndex = 34
        '
        'txtIn17
        '
        Me.txtIn17.Location = New System.Drawing.Point(270, 185)
        Me.txtIn17.Name = "txtIn17"
        Me.txtIn17.ReadOnly = True
        Me.txtIn17.Size = New System.Drawing.Size(80, 20)
        Me.txtIn17.TabIndex = 35
        '
        'lblUnit04
        '
        Me.lblUnit04.Location = New System.Drawing.Point(360, 187)
        Me.lblUnit04.Name = "lblUnit04"
        Me.lblUnit04.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit04.TabIndex = 36
        Me.lblUnit04.Text = "l/s"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(430, 187)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "-"
        '
        'lblMC14
        '
        Me.lblMC14.Location = New System.Drawing.Point(12, 222)
        Me.lblMC14.Name = "lblMC14"
        Me.lblMC14.Size = New System.Drawing.Size(250, 20)
        Me.lblMC14.TabIndex = 38
        '
        'txtIn18
        '
        Me.txtIn18.Location = New System.Drawing.Point(270, 220)
        Me.txtIn18.Name = "txtIn18"
        Me.txtIn18.Size = New System.Drawing.Size(80, 20)
        Me.txtIn18.TabIndex = 39
        '
        'txtIn19
        '
        Me.txtIn19.Location = New System.Drawing.Point(270, 220)
        Me.txtIn19.Name = "txtIn19"
        Me.txtIn19.Size = New System.Drawing.Size(80, 20)
        Me.txtIn19.TabIndex = 40
        '
        'txtIn20
        '
        Me.txtIn20.Location = New System.Drawing.Point(270, 220)
        Me.txtIn20.Name = "txtIn20"
        Me.txtIn20.Size = New System.Drawing.Size(80, 20)
        Me.txtIn20.TabIndex = 41
        '
        'txtIn48
        '
        Me.txtIn48.Location = New System.Drawing.Point(270, 220)
        Me.txtIn48.Name = "txtIn48"
        Me.txtIn48.Size = New System.Drawing.Size(80, 20)
        Me.txtIn48.TabIndex = 42
        '
        'lblUnit05
        '
        Me.lblUnit05.Location = New System.Drawing.Point(360, 222)
        Me.lblUnit05.Name = "lblUnit05"
        Me.lblUnit05.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit05.TabIndex = 43
        Me.lblUnit05.Text = "l/s"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(430, 222)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 20)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "41"
        '
        'lblMC15
        '
        Me.lblMC15.Location = New System.Drawing.Point(12, 257)
        Me.lblMC15.Name = "lblMC15"
        Me.lblMC15.Size = New System.Drawing.Size(250, 20)
        Me.lblMC15.TabIndex = 45
        '
        'txtIn21
        '
        Me.txtIn21.Location = New System.Drawing.Point(270, 255)
        Me.txtIn21.Name = "txtIn21"
        Me.txtIn21.Size = New System.Drawing.Size(80, 20)
        Me.txtIn21.TabIndex = 46
        '
        'txtIn22
        '
        Me.txtIn22.Location = New System.Drawing.Point(270, 255)
        Me.txtIn22.Name = "txtIn22"
        Me.txtIn22.Size = New System.Drawing.Size(80, 20)
        Me.txtIn22.TabIndex = 47
        '
        'txtIn23
        '
        Me.txtIn23.Location = New System.Drawing.Point(270, 255)
        Me.txtIn23.Name = "txtIn23"
        Me.txtIn23.Size = New System.Drawing.Size(80, 20)
        Me.txtIn23.TabIndex = 48
        '
        'txtIn49
        '
        Me.txtIn49.Location = New System.Drawing.Point(270, 255)
        Me.txtIn49.Name = "txtIn49"
        Me.txtIn49.Size = New System.Drawing.Size(80, 20)
        Me.txtIn49.TabIndex = 49
        '
        'lblUnit06
        '
        Me.lblUnit06.Location = New System.Drawing.Point(360, 257)
        Me.lblUnit06.Name = "lblUnit06"
        Me.lblUnit06.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit06.TabIndex = 50
        Me.lblUnit06.Text = "l/s"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(430, 257)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 20)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "44"
        '
        'gbTFM
        '
        Me.gbTFM.Controls.Add(Me.chk01)
        Me.gbTFM.Controls.Add(Me.Label15)
        Me.gbTFM.Controls.Add(Me.Panel1)
        Me.gbTFM.Controls.Add(Me.chk02)
        Me.gbTFM.Controls.Add(Me.chk03)
        Me.gbTFM.Controls.Add(Me.Label17)
        Me.gbTFM.Controls.Add(Me.Panel2)
        Me.gbTFM.Controls.Add(Me.chk04)
        Me.gbTFM.Location = New System.Drawing.Point(12, 12)
        Me.gbTFM.Name = "gbTFM"
        Me.gbTFM.Size = New System.Drawing.Size(360, 240)
        Me.gbTFM.TabIndex = 0
        '
        'chk01
        '
        Me.chk01.Location = New System.Drawing.Point(10, 22)
        Me.chk01.Name = "chk01"
        Me.chk01.Size = New System.Drawing.Size(330, 22)
        Me.chk01.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.opt08)
        Me.Panel1.Controls.Add(Me.opt09)
        Me.Panel1.Location = New System.Drawing.Point(120, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 50)
        Me.Panel1.TabIndex = 2
        '
        'opt08
        '
        Me.opt08.Location = New System.Drawing.Point(3, 3)
        Me.opt08.Name = "opt08"
        Me.opt08.Size = New System.Drawing.Size(200, 22)
        Me.opt08.TabIndex = 0
        '
        'opt09
        '
        Me.opt09.Location = New System.Drawing.Point(3, 25)
        Me.opt09.Name = "opt09"
        Me.opt09.Size = New System.Drawing.Size(200, 22)
        Me.opt09.TabIndex = 1
        '
        'chk02
        '
        Me.chk02.Location = New System.Drawing.Point(10, 104)
        Me.chk02.Name = "chk02"
        Me.chk02.Size = New System.Drawing.Size(330, 22)
        Me.chk02.TabIndex = 3
        '
        'chk03
        '
        Me.chk03.Location = New System.Drawing.Point(10, 130)
        Me.chk03.Name = "chk03"
        Me.chk03.Size = New System.Drawing.Size(330, 22)
        Me.chk03.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 20)
        Me.Label17.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.opt10)
        Me.Panel2.Controls.Add(Me.opt11)
        Me.Panel2.Location = New System.Drawing.Point(120, 156)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 50)
        Me.Panel2.TabIndex = 6
        '
        'opt10
        '
        Me.opt10.Location = New System.Drawing.Point(3, 3)
        Me.opt10.Name = "opt10"
        Me.opt10.Size = New System.Drawing.Size(200, 22)
        Me.opt10.TabIndex = 0
        '
        'opt11
        '
        Me.opt11.Location = New System.Drawing.Point(3, 25)
        Me.opt11.Name = "opt11"
        Me.opt11.Size = New System.Drawing.Size(200, 22)
        Me.opt11.TabIndex = 1
        '
        'chk04
        '
        Me.chk04.Location = New System.Drawing.Point(10, 210)
        Me.chk04.Name = "chk04"
        Me.chk04.Size = New System.Drawing.Size(330, 22)
        Me.chk04.TabIndex = 7
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(390, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(150, 100)
        Me.PictureBox2.TabIndex = 1
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(390, 125)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(230, 20)
        Me.Label71.TabIndex = 2
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(390, 145)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(230, 20)
        Me.Label73.TabIndex = 3
        '
        'txtIn24
        '
        Me.txtIn24.Location = New System.Drawing.Point(630, 123)
        Me.txtIn24.Name = "txtIn24"
        Me.txtIn24.Size = New System.Drawing.Size(80, 20)
        Me.txtIn24.TabIndex = 4
        '
        'txtOffset
        '
        Me.txtOffset.Location = New System.Drawing.Point(630, 123)
        Me.txtOffset.Name = "txtOffset"
        Me.txtOffset.Size = New System.Drawing.Size(80, 20)
        Me.txtOffset.TabIndex = 5
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(390, 175)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(230, 20)
        Me.Label74.TabIndex = 6
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(390, 197)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(230, 20)
        Me.Label75.TabIndex = 7
        '
        'txtIn25
        '
        Me.txtIn25.Location = New System.Drawing.Point(630, 195)
        Me.txtIn25.Name = "txtIn25"
        Me.txtIn25.Size = New System.Drawing.Size(80, 20)
        Me.txtIn25.TabIndex = 8
        '
        'txtIn26
        '
        Me.txtIn26.Location = New System.Drawing.Point(630, 225)
        Me.txtIn26.Name = "txtIn26"
        Me.txtIn26.Size = New System.Drawing.Size(80, 20)
        Me.txtIn26.TabIndex = 9
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label65)
        Me.GroupBox11.Controls.Add(Me.Label66)
        Me.GroupBox11.Controls.Add(Me.Label67)
        Me.GroupBox11.Controls.Add(Me.Label68)
        Me.GroupBox11.Controls.Add(Me.chk13)
        Me.GroupBox11.Location = New System.Drawing.Point(12, 265)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(360, 150)
        Me.GroupBox11.TabIndex = 10
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(10, 25)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(330, 20)
        Me.Label65.TabIndex = 0
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(10, 50)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(330, 20)
        Me.Label66.TabIndex = 1
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(10, 75)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(330, 20)
        Me.Label67.TabIndex = 2
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(10, 100)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(330, 20)
        Me.Label68.TabIndex = 3
        '
        'chk13
        '
        Me.chk13.Location = New System.Drawing.Point(10, 122)
        Me.chk13.Name = "chk13"
        Me.chk13.Size = New System.Drawing.Size(330, 22)
        Me.chk13.TabIndex = 4
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.txtIn29)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.txtIn33)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.chk05)
        Me.GroupBox6.Controls.Add(Me.chk09)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(360, 115)
        Me.GroupBox6.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(190, 20)
        Me.Label20.TabIndex = 0
        '
        'txtIn29
        '
        Me.txtIn29.Location = New System.Drawing.Point(200, 25)
        Me.txtIn29.Name = "txtIn29"
        Me.txtIn29.Size = New System.Drawing.Size(70, 20)
        Me.txtIn29.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(275, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 20)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "s"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(190, 20)
        Me.Label22.TabIndex = 3
        '
        'txtIn33
        '
        Me.txtIn33.Location = New System.Drawing.Point(200, 53)
        Me.txtIn33.Name = "txtIn33"
        Me.txtIn33.Size = New System.Drawing.Size(70, 20)
        Me.txtIn33.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(275, 55)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 20)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "s"
        '
        'chk05
        '
        Me.chk05.Location = New System.Drawing.Point(10, 82)
        Me.chk05.Name = "chk05"
        Me.chk05.Size = New System.Drawing.Size(160, 22)
        Me.chk05.TabIndex = 6
        '
        'chk09
        '
        Me.chk09.Location = New System.Drawing.Point(180, 82)
        Me.chk09.Name = "chk09"
        Me.chk09.Size = New System.Drawing.Size(160, 22)
        Me.chk09.TabIndex = 7
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.txtIn30)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.txtIn34)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.chk06)
        Me.GroupBox8.Controls.Add(Me.chk10)
        Me.GroupBox8.Location = New System.Drawing.Point(390, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(360, 115)
        Me.GroupBox8.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 27)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(190, 20)
        Me.Label24.TabIndex = 0
        '
        'txtIn30
        '
        Me.txtIn30.Location = New System.Drawing.Point(200, 25)
        Me.txtIn30.Name = "txtIn30"
        Me.txtIn30.Size = New System.Drawing.Size(70, 20)
        Me.txtIn30.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(275, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 20)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "s"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(190, 20)
        Me.Label25.TabIndex = 3
        '
        'txtIn34
        '
        Me.txtIn34.Location = New System.Drawing.Point(200, 53)
        Me.txtIn34.Name = "txtIn34"
        Me.txtIn34.Size = New System.Drawing.Size(70, 20)
        Me.txtIn34.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(275, 55)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 20)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "s"
        '
        'chk06
        '
        Me.chk06.Location = New System.Drawing.Point(10, 82)
        Me.chk06.Name = "chk06"
        Me.chk06.Size = New System.Drawing.Size(160, 22)
        Me.chk06.TabIndex = 6
        '
        'chk10
        '
        Me.chk10.Location = New System.Drawing.Point(180, 82)
        Me.chk10.Name = "chk10"
        Me.chk10.Size = New System.Drawing.Size(160, 22)
        Me.chk10.TabIndex = 7
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.txtIn31)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.txtIn35)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.chk07)
        Me.GroupBox7.Controls.Add(Me.chk11)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 135)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(360, 115)
        Me.GroupBox7.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 27)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(190, 20)
        Me.Label28.TabIndex = 0
        '
        'txtIn31
        '
        Me.txtIn31.Location = New System.Drawing.Point(200, 25)
        Me.txtIn31.Name = "txtIn31"
        Me.txtIn31.Size = New System.Drawing.Size(70, 20)
        Me.txtIn31.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(275, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 20)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "s"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(10, 55)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(190, 20)
        Me.Label29.TabIndex = 3
        '
        'txtIn35
        '
        Me.txtIn35.Location = New System.Drawing.Point(200, 53)
        Me.txtIn35.Name = "txtIn35"
        Me.txtIn35.Size = New System.Drawing.Size(70, 20)
        Me.txtIn35.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(275, 55)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 20)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "s"
        '
        'chk07
        '
        Me.chk07.Location = New System.Drawing.Point(10, 82)
        Me.chk07.Name = "chk07"
        Me.chk07.Size = New System.Drawing.Size(160, 22)
        Me.chk07.TabIndex = 6
        '
        'chk11
        '
        Me.chk11.Location = New System.Drawing.Point(180, 82)
        Me.chk11.Name = "chk11"
        Me.chk11.Size = New System.Drawing.Size(160, 22)
        Me.chk11.TabIndex = 7
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.txtIn32)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.txtIn36)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.chk08)
        Me.GroupBox9.Controls.Add(Me.chk12)
        Me.GroupBox9.Location = New System.Drawing.Point(390, 135)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(360, 115)
        Me.GroupBox9.TabIndex = 3
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(10, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(190, 20)
        Me.Label34.TabIndex = 0
        '
        'txtIn32
        '
        Me.txtIn32.Location = New System.Drawing.Point(200, 25)
        Me.txtIn32.Name = "txtIn32"
        Me.txtIn32.Size = New System.Drawing.Size(70, 20)
        Me.txtIn32.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(275, 27)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(30, 20)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "s"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(10, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(190, 20)
        Me.Label32.TabIndex = 3
        '
        'txtIn36
        '
        Me.txtIn36.Location = New System.Drawing.Point(200, 53)
        Me.txtIn36.Name = "txtIn36"
        Me.txtIn36.Size = New System.Drawing.Size(70, 20)
        Me.txtIn36.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(275, 55)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(30, 20)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "s"
        '
        'chk08
        '
        Me.chk08.Location = New System.Drawing.Point(10, 82)
        Me.chk08.Name = "chk08"
        Me.chk08.Size = New System.Drawing.Size(160, 22)
        Me.chk08.TabIndex = 6
        '
        'chk12
        '
        Me.chk12.Location = New System.Drawing.Point(180, 82)
        Me.chk12.Name = "chk12"
        Me.chk12.Size = New System.Drawing.Size(160, 22)
        Me.chk12.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(230, 20)
        Me.Label12.TabIndex = 4
        '
        'txtIn27
        '
        Me.txtIn27.Location = New System.Drawing.Point(250, 270)
        Me.txtIn27.Name = "txtIn27"
        Me.txtIn27.Size = New System.Drawing.Size(70, 20)
        Me.txtIn27.TabIndex = 5
        '
        'txtIn28
        '
        Me.txtIn28.Location = New System.Drawing.Point(330, 270)
        Me.txtIn28.Name = "txtIn28"
        Me.txtIn28.Size = New System.Drawing.Size(70, 20)
        Me.txtIn28.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(12, 302)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(230, 20)
        Me.Label18.TabIndex = 7
        '
        'txtIn42
        '
        Me.txtIn42.Location = New System.Drawing.Point(250, 300)
        Me.txtIn42.Name = "txtIn42"
        Me.txtIn42.Size = New System.Drawing.Size(70, 20)
        Me.txtIn42.TabIndex = 8
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.lblDI01)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.lblDI02)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.lblDI03)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(360, 105)
        Me.GroupBox4.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(10, 25)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label36.TabIndex = 0
        '
        'lblDI01
        '
        Me.lblDI01.Location = New System.Drawing.Point(170, 25)
        Me.lblDI01.Name = "lblDI01"
        Me.lblDI01.Size = New System.Drawing.Size(170, 20)
        Me.lblDI01.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(10, 50)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.Label38.TabIndex = 2
        '
        'lblDI02
        '
        Me.lblDI02.Location = New System.Drawing.Point(170, 50)
        Me.lblDI02.Name = "lblDI02"
        Me.lblDI02.Size = New System.Drawing.Size(170, 20)
        Me.lblDI02.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 75)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 20)
        Me.Label40.TabIndex = 4
        '
        'lblDI03
        '
        Me.lblDI03.Location = New System.Drawing.Point(170, 75)
        Me.lblDI03.Name = "lblDI03"
        Me.lblDI03.Size = New System.Drawing.Size(170, 20)
        Me.lblDI03.TabIndex = 5
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.lblDO1)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.lblDO2)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.lblDO3)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.lblDO4)
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.lblDO5)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 125)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(360, 155)
        Me.GroupBox5.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(150, 20)
        Me.Label42.TabIndex = 0
        '
        'lblDO1
        '
        Me.lblDO1.Location = New System.Drawing.Point(170, 25)
        Me.lblDO1.Name = "lblDO1"
        Me.lblDO1.Size = New System.Drawing.Size(170, 20)
        Me.lblDO1.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(10, 50)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 20)
        Me.Label43.TabIndex = 2
        '
        'lblDO2
        '
        Me.lblDO2.Location = New System.Drawing.Point(170, 50)
        Me.lblDO2.Name = "lblDO2"
        Me.lblDO2.Size = New System.Drawing.Size(170, 20)
        Me.lblDO2.TabIndex = 3
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(10, 75)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(150, 20)
        Me.Label44.TabIndex = 4
        '
        'lblDO3
        '
        Me.lblDO3.Location = New System.Drawing.Point(170, 75)
        Me.lblDO3.Name = "lblDO3"
        Me.lblDO3.Size = New System.Drawing.Size(170, 20)
        Me.lblDO3.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 100)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(150, 20)
        Me.Label48.TabIndex = 6
        '
        'lblDO4
        '
        Me.lblDO4.Location = New System.Drawing.Point(170, 100)
        Me.lblDO4.Name = "lblDO4"
        Me.lblDO4.Size = New System.Drawing.Size(170, 20)
        Me.lblDO4.TabIndex = 7
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(10, 125)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label49.TabIndex = 8
        '
        'lblDO5
        '
        Me.lblDO5.Location = New System.Drawing.Point(170, 125)
        Me.lblDO5.Name = "lblDO5"
        Me.lblDO5.Size = New System.Drawing.Size(170, 20)
        Me.lblDO5.TabIndex = 9
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.lblAlarm)
        Me.GroupBox12.Controls.Add(Me.Label55)
        Me.GroupBox12.Controls.Add(Me.lblMDTfault)
        Me.GroupBox12.Location = New System.Drawing.Point(390, 12)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(360, 80)
        Me.GroupBox12.TabIndex = 2
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(10, 25)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 20)
        Me.Label54.TabIndex = 0
        '
        'lblAlarm
        '
        Me.lblAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarm.Location = New System.Drawing.Point(170, 23)
        Me.lblAlarm.Name = "lblAlarm"
        Me.lblAlarm.Size = New System.Drawing.Size(60, 20)
        Me.lblAlarm.TabIndex = 1
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(10, 50)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(150, 20)
        Me.Label55.TabIndex = 2
        '
        'lblMDTfault
        '
        Me.lblMDTfault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMDTfault.Location = New System.Drawing.Point(170, 48)
        Me.lblMDTfault.Name = "lblMDTfault"
        Me.lblMDTfault.Size = New System.Drawing.Size(60, 20)
        Me.lblMDTfault.TabIndex = 3
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label9)
        Me.GroupBox10.Controls.Add(Me.Label57)
        Me.GroupBox10.Controls.Add(Me.txtIn39)
        Me.GroupBox10.Controls.Add(Me.Label58)
        Me.GroupBox10.Controls.Add(Me.Label59)
        Me.GroupBox10.Controls.Add(Me.txtIn40)
        Me.GroupBox10.Controls.Add(Me.Label60)
        Me.GroupBox10.Controls.Add(Me.Label61)
        Me.GroupBox10.Controls.Add(Me.txtIn37)
        Me.GroupBox10.Controls.Add(Me.Label63)
        Me.GroupBox10.Controls.Add(Me.Label62)
        Me.GroupBox10.Controls.Add(Me.txtIn38)
        Me.GroupBox10.Controls.Add(Me.Label64)
        Me.GroupBox10.Controls.Add(Me.Label41)
        Me.GroupBox10.Controls.Add(Me.txtIn41)
        Me.GroupBox10.Location = New System.Drawing.Point(390, 100)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(360, 175)
        Me.GroupBox10.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(330, 20)
        Me.Label9.TabIndex = 0
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(10, 47)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(150, 20)
        Me.Label57.TabIndex = 1
        '
        'txtIn39
        '
        Me.txtIn39.Location = New System.Drawing.Point(170, 45)
        Me.txtIn39.Name = "txtIn39"
        Me.txtIn39.ReadOnly = True
        Me.txtIn39.Size = New System.Drawing.Size(70, 20)
        Me.txtIn39.TabIndex = 2
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(245, 47)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(30, 20)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "V"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(10, 72)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 20)
        Me.Label59.TabIndex = 4
        '
        'txtIn40
        '
        Me.txtIn40.Location = New System.Drawing.Point(170, 70)
        Me.txtIn40.Name = "txtIn40"
        Me.txtIn40.ReadOnly = True
        Me.txtIn40.Size = New System.Drawing.Size(70, 20)
        Me.txtIn40.TabIndex = 5
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(245, 72)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(30, 20)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "V"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(10, 97)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(150, 20)
        Me.Label61.TabIndex = 7
        '
        'txtIn37
        '
        Me.txtIn37.Location = New System.Drawing.Point(170, 95)
        Me.txtIn37.Name = "txtIn37"
        Me.txtIn37.ReadOnly = True
        Me.txtIn37.Size = New System.Drawing.Size(70, 20)
        Me.txtIn37.TabIndex = 8
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(245, 97)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(30, 20)
        Me.Label63.TabIndex = 9
        Me.Label63.Text = "V"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(10, 122)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(150, 20)
        Me.Label62.TabIndex = 10
        '
        'txtIn38
        '
        Me.txtIn38.Location = New System.Drawing.Point(170, 120)
        Me.txtIn38.Name = "txtIn38"
        Me.txtIn38.ReadOnly = True
        Me.txtIn38.Size = New System.Drawing.Size(70, 20)
        Me.txtIn38.TabIndex = 11
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(245, 122)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(30, 20)
        Me.Label64.TabIndex = 12
        Me.Label64.Text = "V"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 147)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 20)
        Me.Label41.TabIndex = 13
        '
        'txtIn41
        '
        Me.txtIn41.Location = New System.Drawing.Point(170, 145)
        Me.txtIn41.Name = "txtIn41"
        Me.txtIn41.ReadOnly = True
        Me.txtIn41.Size = New System.Drawing.Size(70, 20)
        Me.txtIn41.TabIndex = 14
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label69)
        Me.GroupBox13.Controls.Add(Me.txtIn43)
        Me.GroupBox13.Controls.Add(Me.Label70)
        Me.GroupBox13.Controls.Add(Me.lblLastUser)
        Me.GroupBox13.Location = New System.Drawing.Point(390, 283)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(360, 80)
        Me.GroupBox13.TabIndex = 4
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(10, 25)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(150, 20)
        Me.Label69.TabIndex = 0
        '
        'txtIn43
        '
        Me.txtIn43.Location = New System.Drawing.Point(170, 23)
        Me.txtIn43.Name = "txtIn43"
        Me.txtIn43.ReadOnly = True
        Me.txtIn43.Size = New System.Drawing.Size(70, 20)
        Me.txtIn43.TabIndex = 1
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(10, 50)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(150, 20)
        Me.Label70.TabIndex = 2
        '
        'lblLastUser
        '
        Me.lblLastUser.Location = New System.Drawing.Point(170, 50)
        Me.lblLastUser.Name = "lblLastUser"
        Me.lblLastUser.Size = New System.Drawing.Size(170, 20)
        Me.lblLastUser.TabIndex = 3
        '
        'lblActive
        '
        Me.lblActive.Location = New System.Drawing.Point(12, 300)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Size = New System.Drawing.Size(85, 20)
        Me.lblActive.TabIndex = 5
        Me.lblActive.Visible = False
        '
        'lblNotActive
        '
        Me.lblNotActive.Location = New System.Drawing.Point(102, 300)
        Me.lblNotActive.Name = "lblNotActive"
        Me.lblNotActive.Size = New System.Drawing.Size(85, 20)
        Me.lblNotActive.TabIndex = 6
        Me.lblNotActive.Visible = False
        '
        'lblMV1
        '
        Me.lblMV1.Location = New System.Drawing.Point(192, 300)
        Me.lblMV1.Name = "lblMV1"
        Me.lblMV1.Size = New System.Drawing.Size(85, 20)
        Me.lblMV1.TabIndex = 7
        Me.lblMV1.Visible = False
        '
        'lblMV2
        '
        Me.lblMV2.Location = New System.Drawing.Point(282, 300)
        Me.lblMV2.Name = "lblMV2"
        Me.lblMV2.Size = New System.Drawing.Size(85, 20)
        Me.lblMV2.TabIndex = 8
        Me.lblMV2.Visible = False
        '
        'lblDoorOpen
        '
        Me.lblDoorOpen.Location = New System.Drawing.Point(12, 325)
        Me.lblDoorOpen.Name = "lblDoorOpen"
        Me.lblDoorOpen.Size = New System.Drawing.Size(85, 20)
        Me.lblDoorOpen.TabIndex = 9
        Me.lblDoorOpen.Visible = False
        '
        'lblDoorClosed
        '
        Me.lblDoorClosed.Location = New System.Drawing.Point(102, 325)
        Me.lblDoorClosed.Name = "lblDoorClosed"
        Me.lblDoorClosed.Size = New System.Drawing.Size(85, 20)
        Me.lblDoorClosed.TabIndex = 10
        Me.lblDoorClosed.Visible = False
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(192, 325)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(85, 20)
        Me.Label53.TabIndex = 11
        Me.Label53.Visible = False
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(282, 325)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(85, 20)
        Me.Label56.TabIndex = 12
        Me.Label56.Visible = False
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(12, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(400, 18)
        Me.Label19.TabIndex = 0
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.PictureBox1)
        Me.GroupBox14.Controls.Add(Me.Label45)
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.Label39)
        Me.GroupBox14.Controls.Add(Me.opt12)
        Me.GroupBox14.Controls.Add(Me.opt13)
        Me.GroupBox14.Location = New System.Drawing.Point(12, 22)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(740, 180)
        Me.GroupBox14.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(10, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(260, 155)
        Me.PictureBox1.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(286, 35)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(120, 20)
        Me.Label45.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(420, 35)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(100, 20)
        Me.Label47.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(420, 136)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 20)
        Me.Label50.TabIndex = 3
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(561, 141)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 20)
        Me.Label39.TabIndex = 4
        '
        'opt12
        '
        Me.opt12.Location = New System.Drawing.Point(561, 70)
        Me.opt12.Name = "opt12"
        Me.opt12.Size = New System.Drawing.Size(170, 22)
        Me.opt12.TabIndex = 5
        '
        'opt13
        '
        Me.opt13.Location = New System.Drawing.Point(561, 98)
        Me.opt13.Name = "opt13"
        Me.opt13.Size = New System.Drawing.Size(170, 22)
        Me.opt13.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 206)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 18)
        Me.Label1.TabIndex = 2
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.PictureBox4)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.Label51)
        Me.GroupBox15.Controls.Add(Me.Label52)
        Me.GroupBox15.Controls.Add(Me.Label4)
        Me.GroupBox15.Controls.Add(Me.opt14)
        Me.GroupBox15.Controls.Add(Me.opt15)
        Me.GroupBox15.Location = New System.Drawing.Point(12, 224)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(740, 180)
        Me.GroupBox15.TabIndex = 3
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(10, 18)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(260, 155)
        Me.PictureBox4.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(286, 35)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(120, 20)
        Me.Label46.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(420, 35)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(100, 20)
        Me.Label51.TabIndex = 2
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(420, 136)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 20)
        Me.Label52.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(561, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 4
        '
        'opt14
        '
        Me.opt14.Location = New System.Drawing.Point(561, 70)
        Me.opt14.Name = "opt14"
        Me.opt14.Size = New System.Drawing.Size(170, 22)
        Me.opt14.TabIndex = 5
        '
        'opt15
        '
        Me.opt15.Location = New System.Drawing.Point(561, 98)
        Me.opt15.Name = "opt15"
        Me.opt15.Size = New System.Drawing.Size(170, 22)
        Me.opt15.TabIndex = 6
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(12, 410)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(740, 30)
        Me.PictureBox3.TabIndex = 4
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(20, 445)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(80, 20)
        Me.Label76.TabIndex = 5
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(110, 445)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(80, 20)
        Me.Label77.TabIndex = 6
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(200, 445)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(80, 20)
        Me.Label78.TabIndex = 7
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(290, 445)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(80, 20)
        Me.Label79.TabIndex = 8
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(380, 445)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(80, 20)
        Me.Label80.TabIndex = 9
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(470, 445)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(80, 20)
        Me.Label81.TabIndex = 10
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(560, 445)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(80, 20)
        Me.Label82.TabIndex = 11
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(650, 445)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(80, 20)
        Me.Label83.TabIndex = 12
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt00
        '
        Me.txt00.Location = New System.Drawing.Point(6, 18)
        Me.txt00.Name = "txt00"
        Me.txt00.Size = New System.Drawing.Size(60, 20)
        Me.txt00.TabIndex = 0
        '
        'txt01
        '
        Me.txt01.Location = New System.Drawing.Point(6, 40)
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(60, 20)
        Me.txt01.TabIndex = 1
        '
        'txt02
        '
        Me.txt02.Location = New System.Drawing.Point(6, 62)
        Me.txt02.Name = "txt02"
        Me.txt02.Size = New System.Drawing.Size(60, 20)
        Me.txt02.TabIndex = 2
        '
        'txt03
        '
        Me.txt03.Location = New System.Drawing.Point(6, 84)
        Me.txt03.Name = "txt03"
        Me.txt03.Size = New System.Drawing.Size(60, 20)
        Me.txt03.TabIndex = 3
        '
        'txt04
        '
        Me.txt04.Location = New System.Drawing.Point(6, 106)
        Me.txt04.Name = "txt04"
        Me.txt04.Size = New System.Drawing.Size(60, 20)
        Me.txt04.TabIndex = 4
        '
        'txt05
        '
        Me.txt05.Location = New System.Drawing.Point(6, 128)
        Me.txt05.Name = "txt05"
        Me.txt05.Size = New System.Drawing.Size(60, 20)
        Me.txt05.TabIndex = 5
        '
        'txt06
        '
        Me.txt06.Location = New System.Drawing.Point(6, 150)
        Me.txt06.Name = "txt06"
        Me.txt06.Size = New System.Drawing.Size(60, 20)
        Me.txt06.TabIndex = 6
        '
        'txt07
        '
        Me.txt07.Location = New System.Drawing.Point(6, 172)
        Me.txt07.Name = "txt07"
        Me.txt07.Size = New System.Drawing.Size(60, 20)
        Me.txt07.TabIndex = 7
        '
        'txt08
        '
        Me.txt08.Location = New System.Drawing.Point(6, 194)
        Me.txt08.Name = "txt08"
        Me.txt08.Size = New System.Drawing.Size(60, 20)
        Me.txt08.TabIndex = 8
        '
        'txt09
        '
        Me.txt09.Location = New System.Drawing.Point(6, 216)
        Me.txt09.Name = "txt09"
        Me.txt09.Size = New System.Drawing.Size(60, 20)
        Me.txt09.TabIndex = 9
        '
        'txt10
        '
        Me.txt10.Location = New System.Drawing.Point(6, 238)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(60, 20)
        Me.txt10.TabIndex = 10
        '
        'txt11
        '
        Me.txt11.Location = New System.Drawing.Point(6, 260)
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(60, 20)
        Me.txt11.TabIndex = 11
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(6, 282)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(60, 20)
        Me.txt12.TabIndex = 12
        '
        'txt13
        '
        Me.txt13.Location = New System.Drawing.Point(6, 304)
        Me.txt13.Name = "txt13"
        Me.txt13.Size = New System.Drawing.Size(60, 20)
        Me.txt13.TabIndex = 13
        '
        'txt14
        '
        Me.txt14.Location = New System.Drawing.Point(6, 326)
        Me.txt14.Name = "txt14"
        Me.txt14.Size = New System.Drawing.Size(60, 20)
        Me.txt14.TabIndex = 14
        '
        'txt15
        '
        Me.txt15.Location = New System.Drawing.Point(6, 348)
        Me.txt15.Name = "txt15"
        Me.txt15.Size = New System.Drawing.Size(60, 20)
        Me.txt15.TabIndex = 15
        '
        'txt16
        '
        Me.txt16.Location = New System.Drawing.Point(6, 370)
        Me.txt16.Name = "txt16"
        Me.txt16.Size = New System.Drawing.Size(60, 20)
        Me.txt16.TabIndex = 16
        '
        'txt17
        '
        Me.txt17.Location = New System.Drawing.Point(6, 392)
        Me.txt17.Name = "txt17"
        Me.txt17.Size = New System.Drawing.Size(60, 20)
        Me.txt17.TabIndex = 17
        '
        'txt18
        '
        Me.txt18.Location = New System.Drawing.Point(6, 414)
        Me.txt18.Name = "txt18"
        Me.txt18.Size = New System.Drawing.Size(60, 20)
        Me.txt18.TabIndex = 18
        '
        'txt19
        '
        Me.txt19.Location = New System.Drawing.Point(6, 436)
        Me.txt19.Name = "txt19"
        Me.txt19.Size = New System.Drawing.Size(60, 20)
        Me.txt19.TabIndex = 19
        '
        'txt20
        '
        Me.txt20.Location = New System.Drawing.Point(6, 458)
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(60, 20)
        Me.txt20.TabIndex = 20
        '
        'txt21
        '
        Me.txt21.Location = New System.Drawing.Point(6, 480)
        Me.txt21.Name = "txt21"
        Me.txt21.Size = New System.Drawing.Size(60, 20)
        Me.txt21.TabIndex = 21
        '
        'txt22
        '
        Me.txt22.Location = New System.Drawing.Point(70, 18)
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(60, 20)
        Me.txt22.TabIndex = 22
        '
        'txt23
        '
        Me.txt23.Location = New System.Drawing.Point(70, 40)
        Me.txt23.Name = "txt23"
        Me.txt23.Size = New System.Drawing.Size(60, 20)
        Me.txt23.TabIndex = 23
        '
        'txt24
        '
        Me.txt24.Location = New System.Drawing.Point(70, 62)
        Me.txt24.Name = "txt24"
        Me.txt24.Size = New System.Drawing.Size(60, 20)
        Me.txt24.TabIndex = 24
        '
        'txt25
        '
        Me.txt25.Location = New System.Drawing.Point(70, 84)
        Me.txt25.Name = "txt25"
        Me.txt25.Size = New System.Drawing.Size(60, 20)
        Me.txt25.TabIndex = 25
        '
        'txt26
        '
        Me.txt26.Location = New System.Drawing.Point(70, 106)
        Me.txt26.Name = "txt26"
        Me.txt26.Size = New System.Drawing.Size(60, 20)
        Me.txt26.TabIndex = 26
        '
        'txt27
        '
        Me.txt27.Location = New System.Drawing.Point(70, 128)
        Me.txt27.Name = "txt27"
        Me.txt27.Size = New System.Drawing.Size(60, 20)
        Me.txt27.TabIndex = 27
        '
        'txt28
        '
        Me.txt28.Location = New System.Drawing.Point(70, 150)
        Me.txt28.Name = "txt28"
        Me.txt28.Size = New System.Drawing.Size(60, 20)
        Me.txt28.TabIndex = 28
        '
        'txt29
        '
        Me.txt29.Location = New System.Drawing.Point(70, 172)
        Me.txt29.Name = "txt29"
        Me.txt29.Size = New System.Drawing.Size(60, 20)
        Me.txt29.TabIndex = 29
        '
        'txt30
        '
        Me.txt30.Location = New System.Drawing.Point(70, 194)
        Me.txt30.Name = "txt30"
        Me.txt30.Size = New System.Drawing.Size(60, 20)
        Me.txt30.TabIndex = 30
        '
        'txt31
        '
        Me.txt31.Location = New System.Drawing.Point(70, 216)
        Me.txt31.Name = "txt31"
        Me.txt31.Size = New System.Drawing.Size(60, 20)
        Me.txt31.TabIndex = 31
        '
        'txt32
        '
        Me.txt32.Location = New System.Drawing.Point(70, 238)
        Me.txt32.Name = "txt32"
        Me.txt32.Size = New System.Drawing.Size(60, 20)
        Me.txt32.TabIndex = 32
        '
        'txt33
        '
        Me.txt33.Location = New System.Drawing.Point(70, 260)
        Me.txt33.Name = "txt33"
        Me.txt33.Size = New System.Drawing.Size(60, 20)
        Me.txt33.TabIndex = 33
        '
        'txt34
        '
        Me.txt34.Location = New System.Drawing.Point(70, 282)
        Me.txt34.Name = "txt34"
        Me.txt34.Size = New System.Drawing.Size(60, 20)
        Me.txt34.TabIndex = 34
        '
        'txt35
        '
        Me.txt35.Location = New System.Drawing.Point(70, 304)
        Me.txt35.Name = "txt35"
        Me.txt35.Size = New System.Drawing.Size(60, 20)
        Me.txt35.TabIndex = 35
        '
        'txt36
        '
        Me.txt36.Location = New System.Drawing.Point(70, 326)
        Me.txt36.Name = "txt36"
        Me.txt36.Size = New System.Drawing.Size(60, 20)
        Me.txt36.TabIndex = 36
        '
        'txt37
        '
        Me.txt37.Location = New System.Drawing.Point(70, 348)
        Me.txt37.Name = "txt37"
        Me.txt37.Size = New System.Drawing.Size(60, 20)
        Me.txt37.TabIndex = 37
        '
        'txt38
        '
        Me.txt38.Location = New System.Drawing.Point(70, 370)
        Me.txt38.Name = "txt38"
        Me.txt38.Size = New System.Drawing.Size(60, 20)
        Me.txt38.TabIndex = 38
        '
        'txt39
        '
        Me.txt39.Location = New System.Drawing.Point(70, 392)
        Me.txt39.Name = "txt39"
        Me.txt39.Size = New System.Drawing.Size(60, 20)
        Me.txt39.TabIndex = 39
        '
        'txt40
        '
        Me.txt40.Location = New System.Drawing.Point(70, 414)
        Me.txt40.Name = "txt40"
        Me.txt40.Size = New System.Drawing.Size(60, 20)
        Me.txt40.TabIndex = 40
        '
        'txt41
        '
        Me.txt41.Location = New System.Drawing.Point(70, 436)
        Me.txt41.Name = "txt41"
        Me.txt41.Size = New System.Drawing.Size(60, 20)
        Me.txt41.TabIndex = 41
        '
        'txt42
        '
        Me.txt42.Location = New System.Drawing.Point(70, 458)
        Me.txt42.Name = "txt42"
        Me.txt42.Size = New System.Drawing.Size(60, 20)
        Me.txt42.TabIndex = 42
        '
        'txt43
        '
        Me.txt43.Location = New System.Drawing.Point(70, 480)
        Me.txt43.Name = "txt43"
        Me.txt43.Size = New System.Drawing.Size(60, 20)
        Me.txt43.TabIndex = 43
        '
        'txt44
        '
        Me.txt44.Location = New System.Drawing.Point(134, 18)
        Me.txt44.Name = "txt44"
        Me.txt44.Size = New System.Drawing.Size(60, 20)
        Me.txt44.TabIndex = 44
        '
        'txt45
        '
        Me.txt45.Location = New System.Drawing.Point(134, 40)
        Me.txt45.Name = "txt45"
        Me.txt45.Size = New System.Drawing.Size(60, 20)
        Me.txt45.TabIndex = 45
        '
        'txt46
        '
        Me.txt46.Location = New System.Drawing.Point(134, 62)
        Me.txt46.Name = "txt46"
        Me.txt46.Size = New System.Drawing.Size(60, 20)
        Me.txt46.TabIndex = 46
        '
        'txt47
        '
        Me.txt47.Location = New System.Drawing.Point(134, 84)
        Me.txt47.Name = "txt47"
        Me.txt47.Size = New System.Drawing.Size(60, 20)
        Me.txt47.TabIndex = 47
        '
        'txt48
        '
        Me.txt48.Location = New System.Drawing.Point(134, 106)
        Me.txt48.Name = "txt48"
        Me.txt48.Size = New System.Drawing.Size(60, 20)
        Me.txt48.TabIndex = 48
        '
        'txt49
        '
        Me.txt49.Location = New System.Drawing.Point(134, 128)
        Me.txt49.Name = "txt49"
        Me.txt49.Size = New System.Drawing.Size(60, 20)
        Me.txt49.TabIndex = 49
        '
        'txt50
        '
        Me.txt50.Location = New System.Drawing.Point(134, 150)
        Me.txt50.Name = "txt50"
        Me.txt50.Size = New System.Drawing.Size(60, 20)
        Me.txt50.TabIndex = 50
        '
        'txt51
        '
        Me.txt51.Location = New System.Drawing.Point(134, 172)
        Me.txt51.Name = "txt51"
        Me.txt51.Size = New System.Drawing.Size(60, 20)
        Me.txt51.TabIndex = 51
        '
        'txt52
        '
        Me.txt52.Location = New System.Drawing.Point(134, 194)
        Me.txt52.Name = "txt52"
        Me.txt52.Size = New System.Drawing.Size(60, 20)
        Me.txt52.TabIndex = 52
        '
        'txt53
        '
        Me.txt53.Location = New System.Drawing.Point(134, 216)
        Me.txt53.Name = "txt53"
        Me.txt53.Size = New System.Drawing.Size(60, 20)
        Me.txt53.TabIndex = 53
        '
        'txt54
        '
        Me.txt54.Location = New System.Drawing.Point(134, 238)
        Me.txt54.Name = "txt54"
        Me.txt54.Size = New System.Drawing.Size(60, 20)
        Me.txt54.TabIndex = 54
        '
        'txt55
        '
        Me.txt55.Location = New System.Drawing.Point(134, 260)
        Me.txt55.Name = "txt55"
        Me.txt55.Size = New System.Drawing.Size(60, 20)
        Me.txt55.TabIndex = 55
        '
        'txt56
        '
        Me.txt56.Location = New System.Drawing.Point(134, 282)
        Me.txt56.Name = "txt56"
        Me.txt56.Size = New System.Drawing.Size(60, 20)
        Me.txt56.TabIndex = 56
        '
        'txt57
        '
        Me.txt57.Location = New System.Drawing.Point(134, 304)
        Me.txt57.Name = "txt57"
        Me.txt57.Size = New System.Drawing.Size(60, 20)
        Me.txt57.TabIndex = 57
        '
        'txt58
        '
        Me.txt58.Location = New System.Drawing.Point(134, 326)
        Me.txt58.Name = "txt58"
        Me.txt58.Size = New System.Drawing.Size(60, 20)
        Me.txt58.TabIndex = 58
        '
        'txt59
        '
        Me.txt59.Location = New System.Drawing.Point(134, 348)
        Me.txt59.Name = "txt59"
        Me.txt59.Size = New System.Drawing.Size(60, 20)
        Me.txt59.TabIndex = 59
        '
        'txt60
        '
        Me.txt60.Location = New System.Drawing.Point(134, 370)
        Me.txt60.Name = "txt60"
        Me.txt60.Size = New System.Drawing.Size(60, 20)
        Me.txt60.TabIndex = 60
        '
        'txt61
        '
        Me.txt61.Location = New System.Drawing.Point(134, 392)
        Me.txt61.Name = "txt61"
        Me.txt61.Size = New System.Drawing.Size(60, 20)
        Me.txt61.TabIndex = 61
        '
        'txt62
        '
        Me.txt62.Location = New System.Drawing.Point(134, 414)
        Me.txt62.Name = "txt62"
        Me.txt62.Size = New System.Drawing.Size(60, 20)
        Me.txt62.TabIndex = 62
        '
        'txt63
        '
        Me.txt63.Location = New System.Drawing.Point(134, 436)
        Me.txt63.Name = "txt63"
        Me.txt63.Size = New System.Drawing.Size(60, 20)
        Me.txt63.TabIndex = 63
        '
        'txt64
        '
        Me.txt64.Location = New System.Drawing.Point(134, 458)
        Me.txt64.Name = "txt64"
        Me.txt64.Size = New System.Drawing.Size(60, 20)
        Me.txt64.TabIndex = 64
        '
        'txt65
        '
        Me.txt65.Location = New System.Drawing.Point(134, 480)
        Me.txt65.Name = "txt65"
        Me.txt65.Size = New System.Drawing.Size(60, 20)
        Me.txt65.TabIndex = 65
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 502)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(188, 20)
        Me.TextBox1.TabIndex = 66
        '
        't_stop
        '
        Me.t_stop.Interval = 200
        '
        'SFD / OFD
        '
        Me.components.Add(Me.SFD)
        Me.components.Add(Me.OFD)
        '
        'fMain
        '
        Me.ClientSize = New System.Drawing.Size(784, 638)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gbScanning)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.cmdDummy)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdAZ)
        Me.Controls.Add(Me.cmdServiceTimeReset)
        Me.Controls.Add(Me.cmdEEPROM)
        Me.Controls.Add(Me.lblLED)
        Me.Controls.Add(Me.gb00)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "fMain"
        Me.Text = "IxnoVia"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblLED As System.Windows.Forms.Label
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents t_Interval As System.Windows.Forms.Timer
    Friend WithEvents t_TimeOut As System.Windows.Forms.Timer
    Friend WithEvents t_Led As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents t_stop As System.Windows.Forms.Timer
    Friend WithEvents cmdAZ As System.Windows.Forms.Button
    Friend WithEvents cmdServiceTimeReset As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslbl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents gb00 As System.Windows.Forms.GroupBox
    Friend WithEvents txt51 As System.Windows.Forms.TextBox
    Friend WithEvents txt25 As System.Windows.Forms.TextBox
    Friend WithEvents txt50 As System.Windows.Forms.TextBox
    Friend WithEvents txt24 As System.Windows.Forms.TextBox
    Friend WithEvents txt38 As System.Windows.Forms.TextBox
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents txt49 As System.Windows.Forms.TextBox
    Friend WithEvents txt23 As System.Windows.Forms.TextBox
    Friend WithEvents txt37 As System.Windows.Forms.TextBox
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents txt48 As System.Windows.Forms.TextBox
    Friend WithEvents txt22 As System.Windows.Forms.TextBox
    Friend WithEvents txt36 As System.Windows.Forms.TextBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents txt47 As System.Windows.Forms.TextBox
    Friend WithEvents txt21 As System.Windows.Forms.TextBox
    Friend WithEvents txt35 As System.Windows.Forms.TextBox
    Friend WithEvents txt09 As System.Windows.Forms.TextBox
    Friend WithEvents txt46 As System.Windows.Forms.TextBox
    Friend WithEvents txt20 As System.Windows.Forms.TextBox
    Friend WithEvents txt34 As System.Windows.Forms.TextBox
    Friend WithEvents txt08 As System.Windows.Forms.TextBox
    Friend WithEvents txt45 As System.Windows.Forms.TextBox
    Friend WithEvents txt19 As System.Windows.Forms.TextBox
    Friend WithEvents txt59 As System.Windows.Forms.TextBox
    Friend WithEvents txt33 As System.Windows.Forms.TextBox
    Friend WithEvents txt07 As System.Windows.Forms.TextBox
    Friend WithEvents txt44 As System.Windows.Forms.TextBox
End Class
