<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.mainVXMenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DataMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadAllMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadSettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadCallsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadCallInRangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FromToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBoxFromRange = New System.Windows.Forms.ToolStripComboBox
        Me.ToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBoxToRange = New System.Windows.Forms.ToolStripComboBox
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadDialToOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadAllMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadSettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadCallsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadDialToOpensMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SortMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ByApartmentNoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ByNameMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CallSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DialToOpenListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VXSerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.mainTabPage = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.commGroupBox = New System.Windows.Forms.GroupBox
        Me.PanelTypeLabel = New System.Windows.Forms.Label
        Me.offlinePictureBox = New System.Windows.Forms.PictureBox
        Me.onlinePictureBox = New System.Windows.Forms.PictureBox
        Me.commStatusLabel = New System.Windows.Forms.Label
        Me.commDetectButton = New System.Windows.Forms.Button
        Me.commRefreshButton = New System.Windows.Forms.Button
        Me.portsComboBox = New System.Windows.Forms.ComboBox
        Me.InfoGroupBox = New System.Windows.Forms.GroupBox
        Me.firmwareButton = New System.Windows.Forms.Button
        Me.FirmwareLabel = New System.Windows.Forms.Label
        Me.BalanceLabel = New System.Windows.Forms.Label
        Me.BalanceButton = New System.Windows.Forms.Button
        Me.signalStrengthGroupBox = New System.Windows.Forms.GroupBox
        Me.SignalLabel = New System.Windows.Forms.Label
        Me.SigButton = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.SigRec7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SigRec6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SigRec5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SigRec4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SigRec3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SigRec2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SigRec1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.mobileDisplayTextBox = New System.Windows.Forms.TextBox
        Me.mobileDigLabelE = New System.Windows.Forms.Label
        Me.mobileDigLabelD = New System.Windows.Forms.Label
        Me.mobileDigLabelC = New System.Windows.Forms.Label
        Me.mobileDigLabelB = New System.Windows.Forms.Label
        Me.mobileDigLabel0 = New System.Windows.Forms.Label
        Me.mobileDigLabelA = New System.Windows.Forms.Label
        Me.mobileDigLabel9 = New System.Windows.Forms.Label
        Me.mobileDigLabel8 = New System.Windows.Forms.Label
        Me.mobileDigLabel7 = New System.Windows.Forms.Label
        Me.mobileDigLabel6 = New System.Windows.Forms.Label
        Me.mobileDigLabel5 = New System.Windows.Forms.Label
        Me.mobileDigLabel4 = New System.Windows.Forms.Label
        Me.mobileDigLabel3 = New System.Windows.Forms.Label
        Me.mobileDigLabel2 = New System.Windows.Forms.Label
        Me.mobileDigLabel1 = New System.Windows.Forms.Label
        Me.mobilePictureBox = New System.Windows.Forms.PictureBox
        Me.settingsTabPage = New System.Windows.Forms.TabPage
        Me.TBGroupBox = New System.Windows.Forms.GroupBox
        Me.TBTimeOFF9 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON9 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeOFF8 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON8 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeOFF7 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON7 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeOFF6 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON6 = New System.Windows.Forms.DateTimePicker
        Me.TBOFFLabel1 = New System.Windows.Forms.Label
        Me.TBONLabel1 = New System.Windows.Forms.Label
        Me.TBTimeOFF5 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON5 = New System.Windows.Forms.DateTimePicker
        Me.TBLabel9 = New System.Windows.Forms.Label
        Me.TBLabel8 = New System.Windows.Forms.Label
        Me.TBLabel7 = New System.Windows.Forms.Label
        Me.TBLabel6 = New System.Windows.Forms.Label
        Me.TBLabel5 = New System.Windows.Forms.Label
        Me.TBTimeOFF4 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON4 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeOFF3 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON3 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeOFF2 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON2 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeOFF1 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON1 = New System.Windows.Forms.DateTimePicker
        Me.TBOFFLabel0 = New System.Windows.Forms.Label
        Me.TBONLabel0 = New System.Windows.Forms.Label
        Me.TBTimeOFF0 = New System.Windows.Forms.DateTimePicker
        Me.TBTimeON0 = New System.Windows.Forms.DateTimePicker
        Me.TBLabel4 = New System.Windows.Forms.Label
        Me.TBLabel3 = New System.Windows.Forms.Label
        Me.TBLabel2 = New System.Windows.Forms.Label
        Me.TBLabel1 = New System.Windows.Forms.Label
        Me.TBLabel0 = New System.Windows.Forms.Label
        Me.generalSettingsGroupBox = New System.Windows.Forms.GroupBox
        Me.TBSwitchedDisplay = New System.Windows.Forms.TextBox
        Me.LaSwitchedDisplay = New System.Windows.Forms.Label
        Me.TBDisplay = New System.Windows.Forms.TextBox
        Me.LaDisplay = New System.Windows.Forms.Label
        Me.CBLanguage = New System.Windows.Forms.ComboBox
        Me.LaLanguage = New System.Windows.Forms.Label
        Me.NUDDTMFTime = New System.Windows.Forms.NumericUpDown
        Me.LaDTMFTime = New System.Windows.Forms.Label
        Me.CBDTMFD1 = New System.Windows.Forms.ComboBox
        Me.CBDTMFP1 = New System.Windows.Forms.ComboBox
        Me.LaDTMFD1 = New System.Windows.Forms.Label
        Me.LaDTMFP1 = New System.Windows.Forms.Label
        Me.MicNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.MicVolumeLabel = New System.Windows.Forms.Label
        Me.SpeakerNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.SpeakerVolumeLabel = New System.Windows.Forms.Label
        Me.SpeechBoardModeComboBox = New System.Windows.Forms.ComboBox
        Me.SpeechBoardVolumeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.SpeechBoardModeLabel = New System.Windows.Forms.Label
        Me.SpeechBoardVolumeLabel = New System.Windows.Forms.Label
        Me.masterNumberTextBox = New System.Windows.Forms.TextBox
        Me.masterNumberLabel = New System.Windows.Forms.Label
        Me.balanceCheckTextBox = New System.Windows.Forms.TextBox
        Me.balanceCheckLabel = New System.Windows.Forms.Label
        Me.aux2MessageTextBox = New System.Windows.Forms.TextBox
        Me.aux2MessageLabel = New System.Windows.Forms.Label
        Me.masterCodeTextBox = New System.Windows.Forms.TextBox
        Me.masterCodeLabel = New System.Windows.Forms.Label
        Me.modesGroupBox = New System.Windows.Forms.GroupBox
        Me.CheckBoxSilentDialling = New System.Windows.Forms.CheckBox
        Me.CheckBoxExtendedDivert = New System.Windows.Forms.CheckBox
        Me.auxModeComboBox = New System.Windows.Forms.ComboBox
        Me.auxModeLabel = New System.Windows.Forms.Label
        Me.timesGroupBox = New System.Windows.Forms.GroupBox
        Me.relayTimeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.callTimeLabel = New System.Windows.Forms.Label
        Me.callTimeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.autoDialNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.relayTimeLabel = New System.Windows.Forms.Label
        Me.autoDialLabel = New System.Windows.Forms.Label
        Me.divertTimeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.auxTimeLabel = New System.Windows.Forms.Label
        Me.divertTimeLabel = New System.Windows.Forms.Label
        Me.auxTimeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.callSetupTabPage = New System.Windows.Forms.TabPage
        Me.TBNumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.TBNumericUpDown0 = New System.Windows.Forms.NumericUpDown
        Me.TBLabel = New System.Windows.Forms.Label
        Me.DTOLabel = New System.Windows.Forms.Label
        Me.OpenIDCheck9 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck8 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck7 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck6 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck5 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck4 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck3 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck2 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck1 = New System.Windows.Forms.CheckBox
        Me.OpenIDCheck0 = New System.Windows.Forms.CheckBox
        Me.accessCodeLabel = New System.Windows.Forms.Label
        Me.nameLabel = New System.Windows.Forms.Label
        Me.aptNoLabel = New System.Windows.Forms.Label
        Me.divertNoLabel = New System.Windows.Forms.Label
        Me.teleNoLabel = New System.Windows.Forms.Label
        Me.IDLabel = New System.Windows.Forms.Label
        Me.callSetupVScrollBar = New System.Windows.Forms.VScrollBar
        Me.accessCodeTextBox9 = New System.Windows.Forms.TextBox
        Me.nameTextBox9 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox9 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox9 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox9 = New System.Windows.Forms.TextBox
        Me.IDTextBox9 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox8 = New System.Windows.Forms.TextBox
        Me.nameTextBox8 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox8 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox8 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox8 = New System.Windows.Forms.TextBox
        Me.IDTextBox8 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox7 = New System.Windows.Forms.TextBox
        Me.nameTextBox7 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox7 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox7 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox7 = New System.Windows.Forms.TextBox
        Me.IDTextBox7 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox6 = New System.Windows.Forms.TextBox
        Me.nameTextBox6 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox6 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox6 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox6 = New System.Windows.Forms.TextBox
        Me.IDTextBox6 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox5 = New System.Windows.Forms.TextBox
        Me.nameTextBox5 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox5 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox5 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox5 = New System.Windows.Forms.TextBox
        Me.IDTextBox5 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox4 = New System.Windows.Forms.TextBox
        Me.nameTextBox4 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox4 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox4 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox4 = New System.Windows.Forms.TextBox
        Me.IDTextBox4 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox3 = New System.Windows.Forms.TextBox
        Me.nameTextBox3 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox3 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox3 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox3 = New System.Windows.Forms.TextBox
        Me.IDTextBox3 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox2 = New System.Windows.Forms.TextBox
        Me.nameTextBox2 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox2 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox2 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox2 = New System.Windows.Forms.TextBox
        Me.IDTextBox2 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox1 = New System.Windows.Forms.TextBox
        Me.nameTextBox1 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox1 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox1 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox1 = New System.Windows.Forms.TextBox
        Me.IDTextBox1 = New System.Windows.Forms.TextBox
        Me.accessCodeTextBox0 = New System.Windows.Forms.TextBox
        Me.nameTextBox0 = New System.Windows.Forms.TextBox
        Me.aptNoTextBox0 = New System.Windows.Forms.TextBox
        Me.divertNoTextBox0 = New System.Windows.Forms.TextBox
        Me.teleNoTextBox0 = New System.Windows.Forms.TextBox
        Me.IDTextBox0 = New System.Windows.Forms.TextBox
        Me.dialToOpenTabPage = New System.Windows.Forms.TabPage
        Me.LaNameNote = New System.Windows.Forms.Label
        Me.dialToOpenVScrollBar = New System.Windows.Forms.VScrollBar
        Me.openNameLabel = New System.Windows.Forms.Label
        Me.openTeleNoLabel = New System.Windows.Forms.Label
        Me.openIDLabel = New System.Windows.Forms.Label
        Me.openNameTextBox9 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox9 = New System.Windows.Forms.TextBox
        Me.openIDTextBox9 = New System.Windows.Forms.TextBox
        Me.openNameTextBox8 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox8 = New System.Windows.Forms.TextBox
        Me.openIDTextBox8 = New System.Windows.Forms.TextBox
        Me.openNameTextBox7 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox7 = New System.Windows.Forms.TextBox
        Me.openIDTextBox7 = New System.Windows.Forms.TextBox
        Me.openNameTextBox6 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox6 = New System.Windows.Forms.TextBox
        Me.openIDTextBox6 = New System.Windows.Forms.TextBox
        Me.openNameTextBox5 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox5 = New System.Windows.Forms.TextBox
        Me.openIDTextBox5 = New System.Windows.Forms.TextBox
        Me.openNameTextBox4 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox4 = New System.Windows.Forms.TextBox
        Me.openIDTextBox4 = New System.Windows.Forms.TextBox
        Me.openNameTextBox3 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox3 = New System.Windows.Forms.TextBox
        Me.openIDTextBox3 = New System.Windows.Forms.TextBox
        Me.openNameTextBox2 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox2 = New System.Windows.Forms.TextBox
        Me.openIDTextBox2 = New System.Windows.Forms.TextBox
        Me.openNameTextBox1 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox1 = New System.Windows.Forms.TextBox
        Me.openIDTextBox1 = New System.Windows.Forms.TextBox
        Me.openNameTextBox0 = New System.Windows.Forms.TextBox
        Me.openTeleNoTextBox0 = New System.Windows.Forms.TextBox
        Me.openIDTextBox0 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.datOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.datSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.infoToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.serialTimer = New System.Windows.Forms.Timer(Me.components)
        Me.updateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.backgroundTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.mainVXMenuStrip.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.mainTabPage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.commGroupBox.SuspendLayout()
        CType(Me.offlinePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.onlinePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoGroupBox.SuspendLayout()
        Me.signalStrengthGroupBox.SuspendLayout()
        CType(Me.mobilePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.settingsTabPage.SuspendLayout()
        Me.TBGroupBox.SuspendLayout()
        Me.generalSettingsGroupBox.SuspendLayout()
        CType(Me.NUDDTMFTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MicNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpeakerNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpeechBoardVolumeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.modesGroupBox.SuspendLayout()
        Me.timesGroupBox.SuspendLayout()
        CType(Me.relayTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.callTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.autoDialNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.divertTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.auxTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.callSetupTabPage.SuspendLayout()
        CType(Me.TBNumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBNumericUpDown0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dialToOpenTabPage.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainVXMenuStrip
        '
        Me.mainVXMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.DataMenuItem, Me.SortMenuItem, Me.LanguageToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.mainVXMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.mainVXMenuStrip.Name = "mainVXMenuStrip"
        Me.mainVXMenuStrip.Size = New System.Drawing.Size(794, 24)
        Me.mainVXMenuStrip.TabIndex = 0
        Me.mainVXMenuStrip.Text = "MenuStrip1"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.OpenMenuItem, Me.SaveMenuItem, Me.SaveAsMenuItem, Me.PrintMenuItem, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "&File"
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Name = "NewMenuItem"
        Me.NewMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.NewMenuItem.Text = "New"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.OpenMenuItem.Text = "Open"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.SaveMenuItem.Text = "Save"
        '
        'SaveAsMenuItem
        '
        Me.SaveAsMenuItem.Name = "SaveAsMenuItem"
        Me.SaveAsMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.SaveAsMenuItem.Text = "Save As"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.PrintMenuItem.Text = "Print"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'DataMenuItem
        '
        Me.DataMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadMenuItem, Me.DownloadMenuItem})
        Me.DataMenuItem.Name = "DataMenuItem"
        Me.DataMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataMenuItem.Text = "&Data"
        '
        'UploadMenuItem
        '
        Me.UploadMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadAllMenuItem, Me.UploadSettingsMenuItem, Me.UploadCallsMenuItem, Me.UploadCallInRangeToolStripMenuItem, Me.UploadDialToOpenMenuItem})
        Me.UploadMenuItem.Name = "UploadMenuItem"
        Me.UploadMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.UploadMenuItem.Text = "Upload"
        '
        'UploadAllMenuItem
        '
        Me.UploadAllMenuItem.Name = "UploadAllMenuItem"
        Me.UploadAllMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UploadAllMenuItem.Text = "Upload All"
        '
        'UploadSettingsMenuItem
        '
        Me.UploadSettingsMenuItem.Name = "UploadSettingsMenuItem"
        Me.UploadSettingsMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UploadSettingsMenuItem.Text = "Upload Settings"
        '
        'UploadCallsMenuItem
        '
        Me.UploadCallsMenuItem.Name = "UploadCallsMenuItem"
        Me.UploadCallsMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UploadCallsMenuItem.Text = "Upload All Calls"
        '
        'UploadCallInRangeToolStripMenuItem
        '
        Me.UploadCallInRangeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromToolStripMenuItem, Me.ToToolStripMenuItem, Me.StartToolStripMenuItem})
        Me.UploadCallInRangeToolStripMenuItem.Name = "UploadCallInRangeToolStripMenuItem"
        Me.UploadCallInRangeToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UploadCallInRangeToolStripMenuItem.Text = "Upload Call in Range"
        '
        'FromToolStripMenuItem
        '
        Me.FromToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBoxFromRange})
        Me.FromToolStripMenuItem.Name = "FromToolStripMenuItem"
        Me.FromToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.FromToolStripMenuItem.Text = "From"
        '
        'ToolStripComboBoxFromRange
        '
        Me.ToolStripComboBoxFromRange.Name = "ToolStripComboBoxFromRange"
        Me.ToolStripComboBoxFromRange.Size = New System.Drawing.Size(121, 23)
        '
        'ToToolStripMenuItem
        '
        Me.ToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBoxToRange})
        Me.ToToolStripMenuItem.Name = "ToToolStripMenuItem"
        Me.ToToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ToToolStripMenuItem.Text = "To"
        '
        'ToolStripComboBoxToRange
        '
        Me.ToolStripComboBoxToRange.Name = "ToolStripComboBoxToRange"
        Me.ToolStripComboBoxToRange.Size = New System.Drawing.Size(121, 23)
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'UploadDialToOpenMenuItem
        '
        Me.UploadDialToOpenMenuItem.Name = "UploadDialToOpenMenuItem"
        Me.UploadDialToOpenMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UploadDialToOpenMenuItem.Text = "Upload Dial To Opens"
        '
        'DownloadMenuItem
        '
        Me.DownloadMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadAllMenuItem, Me.DownloadSettingsMenuItem, Me.DownloadCallsMenuItem, Me.DownloadDialToOpensMenuItem})
        Me.DownloadMenuItem.Name = "DownloadMenuItem"
        Me.DownloadMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.DownloadMenuItem.Text = "Download"
        '
        'DownloadAllMenuItem
        '
        Me.DownloadAllMenuItem.Name = "DownloadAllMenuItem"
        Me.DownloadAllMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DownloadAllMenuItem.Text = "Download All"
        '
        'DownloadSettingsMenuItem
        '
        Me.DownloadSettingsMenuItem.Name = "DownloadSettingsMenuItem"
        Me.DownloadSettingsMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DownloadSettingsMenuItem.Text = "Download Settings"
        '
        'DownloadCallsMenuItem
        '
        Me.DownloadCallsMenuItem.Name = "DownloadCallsMenuItem"
        Me.DownloadCallsMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DownloadCallsMenuItem.Text = "Download Calls"
        '
        'DownloadDialToOpensMenuItem
        '
        Me.DownloadDialToOpensMenuItem.Name = "DownloadDialToOpensMenuItem"
        Me.DownloadDialToOpensMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DownloadDialToOpensMenuItem.Text = "Download Dial To Opens"
        '
        'SortMenuItem
        '
        Me.SortMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByApartmentNoMenuItem, Me.ByNameMenuItem})
        Me.SortMenuItem.Name = "SortMenuItem"
        Me.SortMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.SortMenuItem.Text = "Sort"
        '
        'ByApartmentNoMenuItem
        '
        Me.ByApartmentNoMenuItem.Name = "ByApartmentNoMenuItem"
        Me.ByApartmentNoMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ByApartmentNoMenuItem.Text = "By Apartment No."
        '
        'ByNameMenuItem
        '
        Me.ByNameMenuItem.Name = "ByNameMenuItem"
        Me.ByNameMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ByNameMenuItem.Text = "By name"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Checked = True
        Me.EnglishToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'FToolStripMenuItem
        '
        Me.FToolStripMenuItem.Name = "FToolStripMenuItem"
        Me.FToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        '
        'CallSetupToolStripMenuItem
        '
        Me.CallSetupToolStripMenuItem.Name = "CallSetupToolStripMenuItem"
        Me.CallSetupToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CallSetupToolStripMenuItem.Text = "Call Setup List"
        '
        'DialToOpenListToolStripMenuItem
        '
        Me.DialToOpenListToolStripMenuItem.Name = "DialToOpenListToolStripMenuItem"
        Me.DialToOpenListToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DialToOpenListToolStripMenuItem.Text = "Dial To Open List"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.mainTabPage)
        Me.TabControl1.Controls.Add(Me.settingsTabPage)
        Me.TabControl1.Controls.Add(Me.callSetupTabPage)
        Me.TabControl1.Controls.Add(Me.dialToOpenTabPage)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(794, 544)
        Me.TabControl1.TabIndex = 3
        '
        'mainTabPage
        '
        Me.mainTabPage.BackColor = System.Drawing.Color.White
        Me.mainTabPage.Controls.Add(Me.GroupBox1)
        Me.mainTabPage.Controls.Add(Me.commGroupBox)
        Me.mainTabPage.Controls.Add(Me.InfoGroupBox)
        Me.mainTabPage.Controls.Add(Me.signalStrengthGroupBox)
        Me.mainTabPage.Controls.Add(Me.mobileDisplayTextBox)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelE)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelD)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelC)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelB)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel0)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabelA)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel9)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel8)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel7)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel6)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel5)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel4)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel3)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel2)
        Me.mainTabPage.Controls.Add(Me.mobileDigLabel1)
        Me.mainTabPage.Controls.Add(Me.mobilePictureBox)
        Me.mainTabPage.Location = New System.Drawing.Point(4, 22)
        Me.mainTabPage.Name = "mainTabPage"
        Me.mainTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.mainTabPage.Size = New System.Drawing.Size(786, 518)
        Me.mainTabPage.TabIndex = 0
        Me.mainTabPage.Text = "MAIN"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 316)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(371, 153)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Fenmenex_Logo_FINAL250W
        Me.PictureBox1.Location = New System.Drawing.Point(77, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(219, 132)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'commGroupBox
        '
        Me.commGroupBox.Controls.Add(Me.PanelTypeLabel)
        Me.commGroupBox.Controls.Add(Me.offlinePictureBox)
        Me.commGroupBox.Controls.Add(Me.onlinePictureBox)
        Me.commGroupBox.Controls.Add(Me.commStatusLabel)
        Me.commGroupBox.Controls.Add(Me.commDetectButton)
        Me.commGroupBox.Controls.Add(Me.commRefreshButton)
        Me.commGroupBox.Controls.Add(Me.portsComboBox)
        Me.commGroupBox.Location = New System.Drawing.Point(9, 178)
        Me.commGroupBox.Name = "commGroupBox"
        Me.commGroupBox.Size = New System.Drawing.Size(372, 132)
        Me.commGroupBox.TabIndex = 19
        Me.commGroupBox.TabStop = False
        Me.commGroupBox.Text = "Communication Port Setup"
        '
        'PanelTypeLabel
        '
        Me.PanelTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTypeLabel.Location = New System.Drawing.Point(7, 76)
        Me.PanelTypeLabel.Name = "PanelTypeLabel"
        Me.PanelTypeLabel.Size = New System.Drawing.Size(146, 23)
        Me.PanelTypeLabel.TabIndex = 6
        Me.PanelTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'offlinePictureBox
        '
        Me.offlinePictureBox.Image = CType(resources.GetObject("offlinePictureBox.Image"), System.Drawing.Image)
        Me.offlinePictureBox.Location = New System.Drawing.Point(296, 35)
        Me.offlinePictureBox.Name = "offlinePictureBox"
        Me.offlinePictureBox.Size = New System.Drawing.Size(48, 48)
        Me.offlinePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.offlinePictureBox.TabIndex = 5
        Me.offlinePictureBox.TabStop = False
        '
        'onlinePictureBox
        '
        Me.onlinePictureBox.Image = CType(resources.GetObject("onlinePictureBox.Image"), System.Drawing.Image)
        Me.onlinePictureBox.Location = New System.Drawing.Point(296, 35)
        Me.onlinePictureBox.Name = "onlinePictureBox"
        Me.onlinePictureBox.Size = New System.Drawing.Size(48, 48)
        Me.onlinePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.onlinePictureBox.TabIndex = 4
        Me.onlinePictureBox.TabStop = False
        Me.onlinePictureBox.Visible = False
        '
        'commStatusLabel
        '
        Me.commStatusLabel.Location = New System.Drawing.Point(296, 16)
        Me.commStatusLabel.Name = "commStatusLabel"
        Me.commStatusLabel.Size = New System.Drawing.Size(48, 13)
        Me.commStatusLabel.TabIndex = 3
        Me.commStatusLabel.Text = "Status"
        Me.commStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'commDetectButton
        '
        Me.commDetectButton.Location = New System.Drawing.Point(159, 76)
        Me.commDetectButton.Name = "commDetectButton"
        Me.commDetectButton.Size = New System.Drawing.Size(122, 23)
        Me.commDetectButton.TabIndex = 2
        Me.commDetectButton.Text = "Auto Detect"
        Me.commDetectButton.UseVisualStyleBackColor = True
        '
        'commRefreshButton
        '
        Me.commRefreshButton.Location = New System.Drawing.Point(159, 26)
        Me.commRefreshButton.Name = "commRefreshButton"
        Me.commRefreshButton.Size = New System.Drawing.Size(122, 23)
        Me.commRefreshButton.TabIndex = 1
        Me.commRefreshButton.Text = "Refresh List"
        Me.commRefreshButton.UseVisualStyleBackColor = True
        '
        'portsComboBox
        '
        Me.portsComboBox.FormattingEnabled = True
        Me.portsComboBox.Location = New System.Drawing.Point(6, 28)
        Me.portsComboBox.Name = "portsComboBox"
        Me.portsComboBox.Size = New System.Drawing.Size(104, 21)
        Me.portsComboBox.TabIndex = 0
        '
        'InfoGroupBox
        '
        Me.InfoGroupBox.Controls.Add(Me.firmwareButton)
        Me.InfoGroupBox.Controls.Add(Me.FirmwareLabel)
        Me.InfoGroupBox.Controls.Add(Me.BalanceLabel)
        Me.InfoGroupBox.Controls.Add(Me.BalanceButton)
        Me.InfoGroupBox.Location = New System.Drawing.Point(202, 23)
        Me.InfoGroupBox.Name = "InfoGroupBox"
        Me.InfoGroupBox.Size = New System.Drawing.Size(179, 149)
        Me.InfoGroupBox.TabIndex = 18
        Me.InfoGroupBox.TabStop = False
        '
        'firmwareButton
        '
        Me.firmwareButton.Location = New System.Drawing.Point(35, 104)
        Me.firmwareButton.Name = "firmwareButton"
        Me.firmwareButton.Size = New System.Drawing.Size(116, 23)
        Me.firmwareButton.TabIndex = 3
        Me.firmwareButton.Text = "Check Firmware"
        Me.firmwareButton.UseVisualStyleBackColor = True
        '
        'FirmwareLabel
        '
        Me.FirmwareLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FirmwareLabel.Location = New System.Drawing.Point(35, 80)
        Me.FirmwareLabel.Name = "FirmwareLabel"
        Me.FirmwareLabel.Size = New System.Drawing.Size(116, 21)
        Me.FirmwareLabel.TabIndex = 2
        '
        'BalanceLabel
        '
        Me.BalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BalanceLabel.Location = New System.Drawing.Point(35, 16)
        Me.BalanceLabel.Name = "BalanceLabel"
        Me.BalanceLabel.Size = New System.Drawing.Size(116, 21)
        Me.BalanceLabel.TabIndex = 1
        '
        'BalanceButton
        '
        Me.BalanceButton.Location = New System.Drawing.Point(35, 40)
        Me.BalanceButton.Name = "BalanceButton"
        Me.BalanceButton.Size = New System.Drawing.Size(116, 23)
        Me.BalanceButton.TabIndex = 0
        Me.BalanceButton.Text = "Check Balance"
        Me.BalanceButton.UseVisualStyleBackColor = True
        '
        'signalStrengthGroupBox
        '
        Me.signalStrengthGroupBox.Controls.Add(Me.SignalLabel)
        Me.signalStrengthGroupBox.Controls.Add(Me.SigButton)
        Me.signalStrengthGroupBox.Controls.Add(Me.ShapeContainer1)
        Me.signalStrengthGroupBox.Location = New System.Drawing.Point(9, 23)
        Me.signalStrengthGroupBox.Name = "signalStrengthGroupBox"
        Me.signalStrengthGroupBox.Size = New System.Drawing.Size(176, 149)
        Me.signalStrengthGroupBox.TabIndex = 17
        Me.signalStrengthGroupBox.TabStop = False
        Me.signalStrengthGroupBox.Text = "Signal Strength"
        '
        'SignalLabel
        '
        Me.SignalLabel.Location = New System.Drawing.Point(42, 92)
        Me.SignalLabel.Name = "SignalLabel"
        Me.SignalLabel.Size = New System.Drawing.Size(89, 26)
        Me.SignalLabel.TabIndex = 2
        Me.SignalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SigButton
        '
        Me.SigButton.Location = New System.Drawing.Point(43, 121)
        Me.SigButton.Name = "SigButton"
        Me.SigButton.Size = New System.Drawing.Size(88, 23)
        Me.SigButton.TabIndex = 1
        Me.SigButton.Text = "Update"
        Me.SigButton.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SigRec7, Me.SigRec6, Me.SigRec5, Me.SigRec4, Me.SigRec3, Me.SigRec2, Me.SigRec1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(170, 130)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'SigRec7
        '
        Me.SigRec7.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec7.Location = New System.Drawing.Point(98, 7)
        Me.SigRec7.Name = "SigRec7"
        Me.SigRec7.Size = New System.Drawing.Size(8, 64)
        '
        'SigRec6
        '
        Me.SigRec6.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec6.Location = New System.Drawing.Point(90, 15)
        Me.SigRec6.Name = "SigRec6"
        Me.SigRec6.Size = New System.Drawing.Size(8, 56)
        '
        'SigRec5
        '
        Me.SigRec5.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec5.Location = New System.Drawing.Point(82, 23)
        Me.SigRec5.Name = "RectangleShape4"
        Me.SigRec5.Size = New System.Drawing.Size(8, 48)
        '
        'SigRec4
        '
        Me.SigRec4.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec4.Location = New System.Drawing.Point(74, 31)
        Me.SigRec4.Name = "SigRec4"
        Me.SigRec4.Size = New System.Drawing.Size(8, 40)
        '
        'SigRec3
        '
        Me.SigRec3.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec3.Location = New System.Drawing.Point(66, 39)
        Me.SigRec3.Name = "RectangleShape2"
        Me.SigRec3.Size = New System.Drawing.Size(8, 32)
        '
        'SigRec2
        '
        Me.SigRec2.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec2.Location = New System.Drawing.Point(58, 47)
        Me.SigRec2.Name = "SigRec2"
        Me.SigRec2.Size = New System.Drawing.Size(8, 24)
        '
        'SigRec1
        '
        Me.SigRec1.FillColor = System.Drawing.SystemColors.ScrollBar
        Me.SigRec1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SigRec1.Location = New System.Drawing.Point(50, 55)
        Me.SigRec1.Name = "SigRec1"
        Me.SigRec1.Size = New System.Drawing.Size(8, 16)
        '
        'mobileDisplayTextBox
        '
        Me.mobileDisplayTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDisplayTextBox.Location = New System.Drawing.Point(526, 49)
        Me.mobileDisplayTextBox.Multiline = True
        Me.mobileDisplayTextBox.Name = "mobileDisplayTextBox"
        Me.mobileDisplayTextBox.ReadOnly = True
        Me.mobileDisplayTextBox.Size = New System.Drawing.Size(151, 212)
        Me.mobileDisplayTextBox.TabIndex = 16
        '
        'mobileDigLabelE
        '
        Me.mobileDigLabelE.BackColor = System.Drawing.Color.Transparent
        Me.mobileDigLabelE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelE.ForeColor = System.Drawing.Color.Red
        Me.mobileDigLabelE.Location = New System.Drawing.Point(652, 314)
        Me.mobileDigLabelE.Name = "mobileDigLabelE"
        Me.mobileDigLabelE.Size = New System.Drawing.Size(21, 13)
        Me.mobileDigLabelE.TabIndex = 15
        Me.mobileDigLabelE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelD
        '
        Me.mobileDigLabelD.BackColor = System.Drawing.Color.Transparent
        Me.mobileDigLabelD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelD.ForeColor = System.Drawing.Color.Red
        Me.mobileDigLabelD.Location = New System.Drawing.Point(533, 314)
        Me.mobileDigLabelD.Name = "mobileDigLabelD"
        Me.mobileDigLabelD.Size = New System.Drawing.Size(21, 13)
        Me.mobileDigLabelD.TabIndex = 14
        Me.mobileDigLabelD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelC
        '
        Me.mobileDigLabelC.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabelC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelC.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabelC.Location = New System.Drawing.Point(652, 299)
        Me.mobileDigLabelC.Name = "mobileDigLabelC"
        Me.mobileDigLabelC.Size = New System.Drawing.Size(11, 11)
        Me.mobileDigLabelC.TabIndex = 13
        Me.mobileDigLabelC.Text = "C"
        Me.mobileDigLabelC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelB
        '
        Me.mobileDigLabelB.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabelB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelB.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabelB.Location = New System.Drawing.Point(628, 412)
        Me.mobileDigLabelB.Name = "mobileDigLabelB"
        Me.mobileDigLabelB.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabelB.TabIndex = 12
        Me.mobileDigLabelB.Text = "#"
        Me.mobileDigLabelB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel0
        '
        Me.mobileDigLabel0.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel0.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel0.Location = New System.Drawing.Point(580, 412)
        Me.mobileDigLabel0.Name = "mobileDigLabel0"
        Me.mobileDigLabel0.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel0.TabIndex = 11
        Me.mobileDigLabel0.Text = "0"
        Me.mobileDigLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabelA
        '
        Me.mobileDigLabelA.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabelA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabelA.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabelA.Location = New System.Drawing.Point(533, 412)
        Me.mobileDigLabelA.Name = "mobileDigLabelA"
        Me.mobileDigLabelA.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabelA.TabIndex = 10
        Me.mobileDigLabelA.Text = "*"
        Me.mobileDigLabelA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel9
        '
        Me.mobileDigLabel9.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel9.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel9.Location = New System.Drawing.Point(628, 389)
        Me.mobileDigLabel9.Name = "mobileDigLabel9"
        Me.mobileDigLabel9.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel9.TabIndex = 9
        Me.mobileDigLabel9.Text = "9"
        Me.mobileDigLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel8
        '
        Me.mobileDigLabel8.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel8.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel8.Location = New System.Drawing.Point(580, 389)
        Me.mobileDigLabel8.Name = "mobileDigLabel8"
        Me.mobileDigLabel8.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel8.TabIndex = 8
        Me.mobileDigLabel8.Text = "8"
        Me.mobileDigLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel7
        '
        Me.mobileDigLabel7.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel7.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel7.Location = New System.Drawing.Point(533, 389)
        Me.mobileDigLabel7.Name = "mobileDigLabel7"
        Me.mobileDigLabel7.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel7.TabIndex = 7
        Me.mobileDigLabel7.Text = "7"
        Me.mobileDigLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel6
        '
        Me.mobileDigLabel6.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel6.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel6.Location = New System.Drawing.Point(628, 367)
        Me.mobileDigLabel6.Name = "mobileDigLabel6"
        Me.mobileDigLabel6.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel6.TabIndex = 6
        Me.mobileDigLabel6.Text = "6"
        Me.mobileDigLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel5
        '
        Me.mobileDigLabel5.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel5.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel5.Location = New System.Drawing.Point(580, 367)
        Me.mobileDigLabel5.Name = "mobileDigLabel5"
        Me.mobileDigLabel5.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel5.TabIndex = 5
        Me.mobileDigLabel5.Text = "5"
        Me.mobileDigLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel4
        '
        Me.mobileDigLabel4.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel4.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel4.Location = New System.Drawing.Point(533, 367)
        Me.mobileDigLabel4.Name = "mobileDigLabel4"
        Me.mobileDigLabel4.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel4.TabIndex = 4
        Me.mobileDigLabel4.Text = "4"
        Me.mobileDigLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel3
        '
        Me.mobileDigLabel3.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel3.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel3.Location = New System.Drawing.Point(628, 344)
        Me.mobileDigLabel3.Name = "mobileDigLabel3"
        Me.mobileDigLabel3.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel3.TabIndex = 3
        Me.mobileDigLabel3.Text = "3"
        Me.mobileDigLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel2
        '
        Me.mobileDigLabel2.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel2.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel2.Location = New System.Drawing.Point(580, 344)
        Me.mobileDigLabel2.Name = "mobileDigLabel2"
        Me.mobileDigLabel2.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel2.TabIndex = 2
        Me.mobileDigLabel2.Text = "2"
        Me.mobileDigLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobileDigLabel1
        '
        Me.mobileDigLabel1.BackColor = System.Drawing.Color.Black
        Me.mobileDigLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mobileDigLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobileDigLabel1.ForeColor = System.Drawing.Color.White
        Me.mobileDigLabel1.Location = New System.Drawing.Point(533, 344)
        Me.mobileDigLabel1.Name = "mobileDigLabel1"
        Me.mobileDigLabel1.Size = New System.Drawing.Size(44, 13)
        Me.mobileDigLabel1.TabIndex = 1
        Me.mobileDigLabel1.Text = "1"
        Me.mobileDigLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobilePictureBox
        '
        Me.mobilePictureBox.BackColor = System.Drawing.Color.White
        Me.mobilePictureBox.BackgroundImage = My.Resources.Resources.Mobile600
        Me.mobilePictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mobilePictureBox.Location = New System.Drawing.Point(427, 7)
        Me.mobilePictureBox.Name = "mobilePictureBox"
        Me.mobilePictureBox.Size = New System.Drawing.Size(351, 458)
        Me.mobilePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mobilePictureBox.TabIndex = 0
        Me.mobilePictureBox.TabStop = False
        '
        'settingsTabPage
        '
        Me.settingsTabPage.BackColor = System.Drawing.Color.White
        Me.settingsTabPage.Controls.Add(Me.TBGroupBox)
        Me.settingsTabPage.Controls.Add(Me.generalSettingsGroupBox)
        Me.settingsTabPage.Controls.Add(Me.modesGroupBox)
        Me.settingsTabPage.Controls.Add(Me.timesGroupBox)
        Me.settingsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.settingsTabPage.Name = "settingsTabPage"
        Me.settingsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.settingsTabPage.Size = New System.Drawing.Size(786, 518)
        Me.settingsTabPage.TabIndex = 1
        Me.settingsTabPage.Text = "SETTINGS"
        '
        'TBGroupBox
        '
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF9)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON9)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF8)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON8)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF7)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON7)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF6)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON6)
        Me.TBGroupBox.Controls.Add(Me.TBOFFLabel1)
        Me.TBGroupBox.Controls.Add(Me.TBONLabel1)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF5)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON5)
        Me.TBGroupBox.Controls.Add(Me.TBLabel9)
        Me.TBGroupBox.Controls.Add(Me.TBLabel8)
        Me.TBGroupBox.Controls.Add(Me.TBLabel7)
        Me.TBGroupBox.Controls.Add(Me.TBLabel6)
        Me.TBGroupBox.Controls.Add(Me.TBLabel5)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF4)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON4)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF3)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON3)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF2)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON2)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF1)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON1)
        Me.TBGroupBox.Controls.Add(Me.TBOFFLabel0)
        Me.TBGroupBox.Controls.Add(Me.TBONLabel0)
        Me.TBGroupBox.Controls.Add(Me.TBTimeOFF0)
        Me.TBGroupBox.Controls.Add(Me.TBTimeON0)
        Me.TBGroupBox.Controls.Add(Me.TBLabel4)
        Me.TBGroupBox.Controls.Add(Me.TBLabel3)
        Me.TBGroupBox.Controls.Add(Me.TBLabel2)
        Me.TBGroupBox.Controls.Add(Me.TBLabel1)
        Me.TBGroupBox.Controls.Add(Me.TBLabel0)
        Me.TBGroupBox.Location = New System.Drawing.Point(19, 311)
        Me.TBGroupBox.Name = "TBGroupBox"
        Me.TBGroupBox.Size = New System.Drawing.Size(372, 186)
        Me.TBGroupBox.TabIndex = 17
        Me.TBGroupBox.TabStop = False
        Me.TBGroupBox.Text = "Time Bands"
        '
        'TBTimeOFF9
        '
        Me.TBTimeOFF9.CustomFormat = "HH:mm"
        Me.TBTimeOFF9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF9.Location = New System.Drawing.Point(287, 150)
        Me.TBTimeOFF9.Name = "TBTimeOFF9"
        Me.TBTimeOFF9.ShowUpDown = True
        Me.TBTimeOFF9.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF9.TabIndex = 33
        Me.TBTimeOFF9.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON9
        '
        Me.TBTimeON9.CustomFormat = "HH:mm"
        Me.TBTimeON9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON9.Location = New System.Drawing.Point(220, 150)
        Me.TBTimeON9.Name = "TBTimeON9"
        Me.TBTimeON9.ShowUpDown = True
        Me.TBTimeON9.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON9.TabIndex = 32
        Me.TBTimeON9.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF8
        '
        Me.TBTimeOFF8.CustomFormat = "HH:mm"
        Me.TBTimeOFF8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF8.Location = New System.Drawing.Point(287, 123)
        Me.TBTimeOFF8.Name = "TBTimeOFF8"
        Me.TBTimeOFF8.ShowUpDown = True
        Me.TBTimeOFF8.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF8.TabIndex = 31
        Me.TBTimeOFF8.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON8
        '
        Me.TBTimeON8.CustomFormat = "HH:mm"
        Me.TBTimeON8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON8.Location = New System.Drawing.Point(220, 123)
        Me.TBTimeON8.Name = "TBTimeON8"
        Me.TBTimeON8.ShowUpDown = True
        Me.TBTimeON8.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON8.TabIndex = 30
        Me.TBTimeON8.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF7
        '
        Me.TBTimeOFF7.CustomFormat = "HH:mm"
        Me.TBTimeOFF7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF7.Location = New System.Drawing.Point(287, 97)
        Me.TBTimeOFF7.Name = "TBTimeOFF7"
        Me.TBTimeOFF7.ShowUpDown = True
        Me.TBTimeOFF7.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF7.TabIndex = 29
        Me.TBTimeOFF7.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON7
        '
        Me.TBTimeON7.CustomFormat = "HH:mm"
        Me.TBTimeON7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON7.Location = New System.Drawing.Point(220, 97)
        Me.TBTimeON7.Name = "TBTimeON7"
        Me.TBTimeON7.ShowUpDown = True
        Me.TBTimeON7.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON7.TabIndex = 28
        Me.TBTimeON7.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF6
        '
        Me.TBTimeOFF6.CustomFormat = "HH:mm"
        Me.TBTimeOFF6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF6.Location = New System.Drawing.Point(287, 71)
        Me.TBTimeOFF6.Name = "TBTimeOFF6"
        Me.TBTimeOFF6.ShowUpDown = True
        Me.TBTimeOFF6.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF6.TabIndex = 27
        Me.TBTimeOFF6.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON6
        '
        Me.TBTimeON6.CustomFormat = "HH:mm"
        Me.TBTimeON6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON6.Location = New System.Drawing.Point(220, 71)
        Me.TBTimeON6.Name = "TBTimeON6"
        Me.TBTimeON6.ShowUpDown = True
        Me.TBTimeON6.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON6.TabIndex = 26
        Me.TBTimeON6.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBOFFLabel1
        '
        Me.TBOFFLabel1.AutoSize = True
        Me.TBOFFLabel1.Location = New System.Drawing.Point(295, 29)
        Me.TBOFFLabel1.Name = "TBOFFLabel1"
        Me.TBOFFLabel1.Size = New System.Drawing.Size(27, 13)
        Me.TBOFFLabel1.TabIndex = 25
        Me.TBOFFLabel1.Text = "OFF"
        '
        'TBONLabel1
        '
        Me.TBONLabel1.AutoSize = True
        Me.TBONLabel1.Location = New System.Drawing.Point(228, 29)
        Me.TBONLabel1.Name = "TBONLabel1"
        Me.TBONLabel1.Size = New System.Drawing.Size(23, 13)
        Me.TBONLabel1.TabIndex = 24
        Me.TBONLabel1.Text = "ON"
        '
        'TBTimeOFF5
        '
        Me.TBTimeOFF5.CustomFormat = "HH:mm"
        Me.TBTimeOFF5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF5.Location = New System.Drawing.Point(287, 45)
        Me.TBTimeOFF5.Name = "TBTimeOFF5"
        Me.TBTimeOFF5.ShowUpDown = True
        Me.TBTimeOFF5.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF5.TabIndex = 23
        Me.TBTimeOFF5.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON5
        '
        Me.TBTimeON5.CustomFormat = "HH:mm"
        Me.TBTimeON5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON5.Location = New System.Drawing.Point(220, 45)
        Me.TBTimeON5.Name = "TBTimeON5"
        Me.TBTimeON5.ShowUpDown = True
        Me.TBTimeON5.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON5.TabIndex = 22
        Me.TBTimeON5.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBLabel9
        '
        Me.TBLabel9.AutoSize = True
        Me.TBLabel9.Location = New System.Drawing.Point(200, 156)
        Me.TBLabel9.Name = "TBLabel9"
        Me.TBLabel9.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel9.TabIndex = 21
        Me.TBLabel9.Text = "9"
        '
        'TBLabel8
        '
        Me.TBLabel8.AutoSize = True
        Me.TBLabel8.Location = New System.Drawing.Point(200, 129)
        Me.TBLabel8.Name = "TBLabel8"
        Me.TBLabel8.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel8.TabIndex = 20
        Me.TBLabel8.Text = "8"
        '
        'TBLabel7
        '
        Me.TBLabel7.AutoSize = True
        Me.TBLabel7.Location = New System.Drawing.Point(200, 103)
        Me.TBLabel7.Name = "TBLabel7"
        Me.TBLabel7.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel7.TabIndex = 19
        Me.TBLabel7.Text = "7"
        '
        'TBLabel6
        '
        Me.TBLabel6.AutoSize = True
        Me.TBLabel6.Location = New System.Drawing.Point(200, 77)
        Me.TBLabel6.Name = "TBLabel6"
        Me.TBLabel6.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel6.TabIndex = 18
        Me.TBLabel6.Text = "6"
        '
        'TBLabel5
        '
        Me.TBLabel5.AutoSize = True
        Me.TBLabel5.Location = New System.Drawing.Point(200, 51)
        Me.TBLabel5.Name = "TBLabel5"
        Me.TBLabel5.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel5.TabIndex = 17
        Me.TBLabel5.Text = "5"
        '
        'TBTimeOFF4
        '
        Me.TBTimeOFF4.CustomFormat = "HH:mm"
        Me.TBTimeOFF4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF4.Location = New System.Drawing.Point(93, 151)
        Me.TBTimeOFF4.Name = "TBTimeOFF4"
        Me.TBTimeOFF4.ShowUpDown = True
        Me.TBTimeOFF4.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF4.TabIndex = 16
        Me.TBTimeOFF4.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON4
        '
        Me.TBTimeON4.CustomFormat = "HH:mm"
        Me.TBTimeON4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON4.Location = New System.Drawing.Point(26, 151)
        Me.TBTimeON4.Name = "TBTimeON4"
        Me.TBTimeON4.ShowUpDown = True
        Me.TBTimeON4.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON4.TabIndex = 15
        Me.TBTimeON4.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF3
        '
        Me.TBTimeOFF3.CustomFormat = "HH:mm"
        Me.TBTimeOFF3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF3.Location = New System.Drawing.Point(93, 124)
        Me.TBTimeOFF3.Name = "TBTimeOFF3"
        Me.TBTimeOFF3.ShowUpDown = True
        Me.TBTimeOFF3.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF3.TabIndex = 14
        Me.TBTimeOFF3.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON3
        '
        Me.TBTimeON3.CustomFormat = "HH:mm"
        Me.TBTimeON3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON3.Location = New System.Drawing.Point(26, 124)
        Me.TBTimeON3.Name = "TBTimeON3"
        Me.TBTimeON3.ShowUpDown = True
        Me.TBTimeON3.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON3.TabIndex = 13
        Me.TBTimeON3.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF2
        '
        Me.TBTimeOFF2.CustomFormat = "HH:mm"
        Me.TBTimeOFF2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF2.Location = New System.Drawing.Point(93, 98)
        Me.TBTimeOFF2.Name = "TBTimeOFF2"
        Me.TBTimeOFF2.ShowUpDown = True
        Me.TBTimeOFF2.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF2.TabIndex = 12
        Me.TBTimeOFF2.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON2
        '
        Me.TBTimeON2.CustomFormat = "HH:mm"
        Me.TBTimeON2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON2.Location = New System.Drawing.Point(26, 98)
        Me.TBTimeON2.Name = "TBTimeON2"
        Me.TBTimeON2.ShowUpDown = True
        Me.TBTimeON2.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON2.TabIndex = 11
        Me.TBTimeON2.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBTimeOFF1
        '
        Me.TBTimeOFF1.CustomFormat = "HH:mm"
        Me.TBTimeOFF1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF1.Location = New System.Drawing.Point(93, 72)
        Me.TBTimeOFF1.Name = "TBTimeOFF1"
        Me.TBTimeOFF1.ShowUpDown = True
        Me.TBTimeOFF1.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF1.TabIndex = 10
        Me.TBTimeOFF1.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON1
        '
        Me.TBTimeON1.CustomFormat = "HH:mm"
        Me.TBTimeON1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON1.Location = New System.Drawing.Point(26, 72)
        Me.TBTimeON1.Name = "TBTimeON1"
        Me.TBTimeON1.ShowUpDown = True
        Me.TBTimeON1.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON1.TabIndex = 9
        Me.TBTimeON1.Value = New Date(2011, 3, 23, 0, 0, 0, 0)
        '
        'TBOFFLabel0
        '
        Me.TBOFFLabel0.AutoSize = True
        Me.TBOFFLabel0.Location = New System.Drawing.Point(101, 30)
        Me.TBOFFLabel0.Name = "TBOFFLabel0"
        Me.TBOFFLabel0.Size = New System.Drawing.Size(27, 13)
        Me.TBOFFLabel0.TabIndex = 8
        Me.TBOFFLabel0.Text = "OFF"
        '
        'TBONLabel0
        '
        Me.TBONLabel0.AutoSize = True
        Me.TBONLabel0.Location = New System.Drawing.Point(34, 30)
        Me.TBONLabel0.Name = "TBONLabel0"
        Me.TBONLabel0.Size = New System.Drawing.Size(23, 13)
        Me.TBONLabel0.TabIndex = 7
        Me.TBONLabel0.Text = "ON"
        '
        'TBTimeOFF0
        '
        Me.TBTimeOFF0.CustomFormat = "HH:mm"
        Me.TBTimeOFF0.Enabled = False
        Me.TBTimeOFF0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeOFF0.Location = New System.Drawing.Point(93, 46)
        Me.TBTimeOFF0.Name = "TBTimeOFF0"
        Me.TBTimeOFF0.ShowUpDown = True
        Me.TBTimeOFF0.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeOFF0.TabIndex = 6
        Me.TBTimeOFF0.Value = New Date(2011, 3, 23, 23, 59, 0, 0)
        '
        'TBTimeON0
        '
        Me.TBTimeON0.CustomFormat = "HH:mm"
        Me.TBTimeON0.Enabled = False
        Me.TBTimeON0.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TBTimeON0.Location = New System.Drawing.Point(26, 46)
        Me.TBTimeON0.Name = "TBTimeON0"
        Me.TBTimeON0.ShowUpDown = True
        Me.TBTimeON0.Size = New System.Drawing.Size(50, 20)
        Me.TBTimeON0.TabIndex = 5
        Me.TBTimeON0.Value = New Date(2011, 3, 24, 0, 0, 0, 0)
        '
        'TBLabel4
        '
        Me.TBLabel4.AutoSize = True
        Me.TBLabel4.Location = New System.Drawing.Point(6, 157)
        Me.TBLabel4.Name = "TBLabel4"
        Me.TBLabel4.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel4.TabIndex = 4
        Me.TBLabel4.Text = "4"
        '
        'TBLabel3
        '
        Me.TBLabel3.AutoSize = True
        Me.TBLabel3.Location = New System.Drawing.Point(6, 130)
        Me.TBLabel3.Name = "TBLabel3"
        Me.TBLabel3.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel3.TabIndex = 3
        Me.TBLabel3.Text = "3"
        '
        'TBLabel2
        '
        Me.TBLabel2.AutoSize = True
        Me.TBLabel2.Location = New System.Drawing.Point(6, 104)
        Me.TBLabel2.Name = "TBLabel2"
        Me.TBLabel2.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel2.TabIndex = 2
        Me.TBLabel2.Text = "2"
        '
        'TBLabel1
        '
        Me.TBLabel1.AutoSize = True
        Me.TBLabel1.Location = New System.Drawing.Point(6, 78)
        Me.TBLabel1.Name = "TBLabel1"
        Me.TBLabel1.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel1.TabIndex = 1
        Me.TBLabel1.Text = "1"
        '
        'TBLabel0
        '
        Me.TBLabel0.AutoSize = True
        Me.TBLabel0.Location = New System.Drawing.Point(6, 52)
        Me.TBLabel0.Name = "TBLabel0"
        Me.TBLabel0.Size = New System.Drawing.Size(13, 13)
        Me.TBLabel0.TabIndex = 0
        Me.TBLabel0.Text = "0"
        '
        'generalSettingsGroupBox
        '
        Me.generalSettingsGroupBox.Controls.Add(Me.TBSwitchedDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaSwitchedDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.TBDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDisplay)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBLanguage)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaLanguage)
        Me.generalSettingsGroupBox.Controls.Add(Me.NUDDTMFTime)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDTMFTime)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBDTMFD1)
        Me.generalSettingsGroupBox.Controls.Add(Me.CBDTMFP1)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDTMFD1)
        Me.generalSettingsGroupBox.Controls.Add(Me.LaDTMFP1)
        Me.generalSettingsGroupBox.Controls.Add(Me.MicNumericUpDown)
        Me.generalSettingsGroupBox.Controls.Add(Me.MicVolumeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeakerNumericUpDown)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeakerVolumeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardModeComboBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardVolumeNumericUpDown)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardModeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.SpeechBoardVolumeLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterNumberTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterNumberLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.balanceCheckTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.balanceCheckLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux2MessageTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.aux2MessageLabel)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterCodeTextBox)
        Me.generalSettingsGroupBox.Controls.Add(Me.masterCodeLabel)
        Me.generalSettingsGroupBox.Location = New System.Drawing.Point(417, 21)
        Me.generalSettingsGroupBox.Name = "generalSettingsGroupBox"
        Me.generalSettingsGroupBox.Size = New System.Drawing.Size(350, 476)
        Me.generalSettingsGroupBox.TabIndex = 16
        Me.generalSettingsGroupBox.TabStop = False
        Me.generalSettingsGroupBox.Text = "General Settings"
        '
        'TBSwitchedDisplay
        '
        Me.TBSwitchedDisplay.Location = New System.Drawing.Point(165, 415)
        Me.TBSwitchedDisplay.MaxLength = 16
        Me.TBSwitchedDisplay.Name = "TBSwitchedDisplay"
        Me.TBSwitchedDisplay.Size = New System.Drawing.Size(109, 20)
        Me.TBSwitchedDisplay.TabIndex = 30
        '
        'LaSwitchedDisplay
        '
        Me.LaSwitchedDisplay.AutoSize = True
        Me.LaSwitchedDisplay.Location = New System.Drawing.Point(14, 420)
        Me.LaSwitchedDisplay.Name = "LaSwitchedDisplay"
        Me.LaSwitchedDisplay.Size = New System.Drawing.Size(134, 13)
        Me.LaSwitchedDisplay.TabIndex = 29
        Me.LaSwitchedDisplay.Text = "Switched display message:"
        '
        'TBDisplay
        '
        Me.TBDisplay.Location = New System.Drawing.Point(165, 385)
        Me.TBDisplay.MaxLength = 16
        Me.TBDisplay.Name = "TBDisplay"
        Me.TBDisplay.Size = New System.Drawing.Size(109, 20)
        Me.TBDisplay.TabIndex = 28
        Me.TBDisplay.Text = "  ENTER NUMBER"
        '
        'LaDisplay
        '
        Me.LaDisplay.AutoSize = True
        Me.LaDisplay.Location = New System.Drawing.Point(14, 396)
        Me.LaDisplay.Name = "LaDisplay"
        Me.LaDisplay.Size = New System.Drawing.Size(72, 13)
        Me.LaDisplay.TabIndex = 27
        Me.LaDisplay.Text = "Display line 1:"
        '
        'CBLanguage
        '
        Me.CBLanguage.FormattingEnabled = True
        Me.CBLanguage.Items.AddRange(New Object() {"English", "Italian"})
        Me.CBLanguage.Location = New System.Drawing.Point(165, 354)
        Me.CBLanguage.Name = "CBLanguage"
        Me.CBLanguage.Size = New System.Drawing.Size(121, 21)
        Me.CBLanguage.TabIndex = 26
        Me.CBLanguage.Visible = False
        '
        'LaLanguage
        '
        Me.LaLanguage.Location = New System.Drawing.Point(14, 352)
        Me.LaLanguage.Name = "LaLanguage"
        Me.LaLanguage.Size = New System.Drawing.Size(125, 33)
        Me.LaLanguage.TabIndex = 25
        Me.LaLanguage.Text = "Language:"
        Me.LaLanguage.Visible = False
        '
        'NUDDTMFTime
        '
        Me.NUDDTMFTime.Location = New System.Drawing.Point(165, 324)
        Me.NUDDTMFTime.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NUDDTMFTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDTMFTime.Name = "NUDDTMFTime"
        Me.NUDDTMFTime.Size = New System.Drawing.Size(55, 20)
        Me.NUDDTMFTime.TabIndex = 24
        Me.NUDDTMFTime.Value = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUDDTMFTime.Visible = False
        '
        'LaDTMFTime
        '
        Me.LaDTMFTime.Location = New System.Drawing.Point(16, 308)
        Me.LaDTMFTime.Name = "LaDTMFTime"
        Me.LaDTMFTime.Size = New System.Drawing.Size(125, 33)
        Me.LaDTMFTime.TabIndex = 23
        Me.LaDTMFTime.Text = "DTMF tone after answer delay"
        Me.LaDTMFTime.Visible = False
        '
        'CBDTMFD1
        '
        Me.CBDTMFD1.FormattingEnabled = True
        Me.CBDTMFD1.Items.AddRange(New Object() {"None", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CBDTMFD1.Location = New System.Drawing.Point(165, 293)
        Me.CBDTMFD1.Name = "CBDTMFD1"
        Me.CBDTMFD1.Size = New System.Drawing.Size(121, 21)
        Me.CBDTMFD1.TabIndex = 22
        Me.CBDTMFD1.Visible = False
        '
        'CBDTMFP1
        '
        Me.CBDTMFP1.FormattingEnabled = True
        Me.CBDTMFP1.Items.AddRange(New Object() {"None", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CBDTMFP1.Location = New System.Drawing.Point(165, 262)
        Me.CBDTMFP1.Name = "CBDTMFP1"
        Me.CBDTMFP1.Size = New System.Drawing.Size(121, 21)
        Me.CBDTMFP1.TabIndex = 21
        Me.CBDTMFP1.Visible = False
        '
        'LaDTMFD1
        '
        Me.LaDTMFD1.Location = New System.Drawing.Point(14, 264)
        Me.LaDTMFD1.Name = "LaDTMFD1"
        Me.LaDTMFD1.Size = New System.Drawing.Size(125, 33)
        Me.LaDTMFD1.TabIndex = 20
        Me.LaDTMFD1.Text = "DTMF tone after answer button 1 divert"
        Me.LaDTMFD1.Visible = False
        '
        'LaDTMFP1
        '
        Me.LaDTMFP1.Location = New System.Drawing.Point(14, 220)
        Me.LaDTMFP1.Name = "LaDTMFP1"
        Me.LaDTMFP1.Size = New System.Drawing.Size(125, 33)
        Me.LaDTMFP1.TabIndex = 19
        Me.LaDTMFP1.Text = "DTMF tone after answer button 1 primary"
        Me.LaDTMFP1.Visible = False
        '
        'MicNumericUpDown
        '
        Me.MicNumericUpDown.Location = New System.Drawing.Point(165, 232)
        Me.MicNumericUpDown.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.MicNumericUpDown.Name = "MicNumericUpDown"
        Me.MicNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.MicNumericUpDown.TabIndex = 18
        Me.MicNumericUpDown.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'MicVolumeLabel
        '
        Me.MicVolumeLabel.AutoSize = True
        Me.MicVolumeLabel.Location = New System.Drawing.Point(14, 196)
        Me.MicVolumeLabel.Name = "MicVolumeLabel"
        Me.MicVolumeLabel.Size = New System.Drawing.Size(101, 13)
        Me.MicVolumeLabel.TabIndex = 17
        Me.MicVolumeLabel.Text = "Microphone Volume"
        '
        'SpeakerNumericUpDown
        '
        Me.SpeakerNumericUpDown.Location = New System.Drawing.Point(165, 202)
        Me.SpeakerNumericUpDown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.SpeakerNumericUpDown.Name = "SpeakerNumericUpDown"
        Me.SpeakerNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.SpeakerNumericUpDown.TabIndex = 16
        Me.SpeakerNumericUpDown.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'SpeakerVolumeLabel
        '
        Me.SpeakerVolumeLabel.AutoSize = True
        Me.SpeakerVolumeLabel.Location = New System.Drawing.Point(14, 172)
        Me.SpeakerVolumeLabel.Name = "SpeakerVolumeLabel"
        Me.SpeakerVolumeLabel.Size = New System.Drawing.Size(85, 13)
        Me.SpeakerVolumeLabel.TabIndex = 15
        Me.SpeakerVolumeLabel.Text = "Speaker Volume"
        '
        'SpeechBoardModeComboBox
        '
        Me.SpeechBoardModeComboBox.FormattingEnabled = True
        Me.SpeechBoardModeComboBox.Items.AddRange(New Object() {"No Speech playback", "Speak individual numbers", "Speak whole numbers"})
        Me.SpeechBoardModeComboBox.Location = New System.Drawing.Point(165, 171)
        Me.SpeechBoardModeComboBox.Name = "SpeechBoardModeComboBox"
        Me.SpeechBoardModeComboBox.Size = New System.Drawing.Size(180, 21)
        Me.SpeechBoardModeComboBox.TabIndex = 14
        '
        'SpeechBoardVolumeNumericUpDown
        '
        Me.SpeechBoardVolumeNumericUpDown.Location = New System.Drawing.Point(165, 141)
        Me.SpeechBoardVolumeNumericUpDown.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.SpeechBoardVolumeNumericUpDown.Name = "SpeechBoardVolumeNumericUpDown"
        Me.SpeechBoardVolumeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.SpeechBoardVolumeNumericUpDown.TabIndex = 10
        Me.SpeechBoardVolumeNumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'SpeechBoardModeLabel
        '
        Me.SpeechBoardModeLabel.AutoSize = True
        Me.SpeechBoardModeLabel.Location = New System.Drawing.Point(14, 148)
        Me.SpeechBoardModeLabel.Name = "SpeechBoardModeLabel"
        Me.SpeechBoardModeLabel.Size = New System.Drawing.Size(108, 13)
        Me.SpeechBoardModeLabel.TabIndex = 9
        Me.SpeechBoardModeLabel.Text = "Speech Board Mode:"
        '
        'SpeechBoardVolumeLabel
        '
        Me.SpeechBoardVolumeLabel.AutoSize = True
        Me.SpeechBoardVolumeLabel.Location = New System.Drawing.Point(14, 124)
        Me.SpeechBoardVolumeLabel.Name = "SpeechBoardVolumeLabel"
        Me.SpeechBoardVolumeLabel.Size = New System.Drawing.Size(116, 13)
        Me.SpeechBoardVolumeLabel.TabIndex = 8
        Me.SpeechBoardVolumeLabel.Text = "Speech Board Volume:"
        '
        'masterNumberTextBox
        '
        Me.masterNumberTextBox.Location = New System.Drawing.Point(165, 81)
        Me.masterNumberTextBox.MaxLength = 32
        Me.masterNumberTextBox.Name = "masterNumberTextBox"
        Me.masterNumberTextBox.Size = New System.Drawing.Size(100, 20)
        Me.masterNumberTextBox.TabIndex = 7
        '
        'masterNumberLabel
        '
        Me.masterNumberLabel.AutoSize = True
        Me.masterNumberLabel.Location = New System.Drawing.Point(14, 76)
        Me.masterNumberLabel.Name = "masterNumberLabel"
        Me.masterNumberLabel.Size = New System.Drawing.Size(113, 13)
        Me.masterNumberLabel.TabIndex = 6
        Me.masterNumberLabel.Text = "Master Telephone No:"
        '
        'balanceCheckTextBox
        '
        Me.balanceCheckTextBox.Location = New System.Drawing.Point(165, 51)
        Me.balanceCheckTextBox.MaxLength = 16
        Me.balanceCheckTextBox.Name = "balanceCheckTextBox"
        Me.balanceCheckTextBox.Size = New System.Drawing.Size(100, 20)
        Me.balanceCheckTextBox.TabIndex = 5
        '
        'balanceCheckLabel
        '
        Me.balanceCheckLabel.AutoSize = True
        Me.balanceCheckLabel.Location = New System.Drawing.Point(14, 52)
        Me.balanceCheckLabel.Name = "balanceCheckLabel"
        Me.balanceCheckLabel.Size = New System.Drawing.Size(113, 13)
        Me.balanceCheckLabel.TabIndex = 4
        Me.balanceCheckLabel.Text = "Balance Check String:"
        '
        'aux2MessageTextBox
        '
        Me.aux2MessageTextBox.Location = New System.Drawing.Point(165, 111)
        Me.aux2MessageTextBox.MaxLength = 32
        Me.aux2MessageTextBox.Name = "aux2MessageTextBox"
        Me.aux2MessageTextBox.Size = New System.Drawing.Size(100, 20)
        Me.aux2MessageTextBox.TabIndex = 3
        Me.aux2MessageTextBox.Text = "AuxTriggered"
        '
        'aux2MessageLabel
        '
        Me.aux2MessageLabel.AutoSize = True
        Me.aux2MessageLabel.Location = New System.Drawing.Point(14, 100)
        Me.aux2MessageLabel.Name = "aux2MessageLabel"
        Me.aux2MessageLabel.Size = New System.Drawing.Size(84, 13)
        Me.aux2MessageLabel.TabIndex = 2
        Me.aux2MessageLabel.Text = "AUX2 Message:"
        '
        'masterCodeTextBox
        '
        Me.masterCodeTextBox.Location = New System.Drawing.Point(167, 21)
        Me.masterCodeTextBox.MaxLength = 4
        Me.masterCodeTextBox.Name = "masterCodeTextBox"
        Me.masterCodeTextBox.Size = New System.Drawing.Size(53, 20)
        Me.masterCodeTextBox.TabIndex = 1
        Me.masterCodeTextBox.Text = "1111"
        '
        'masterCodeLabel
        '
        Me.masterCodeLabel.AutoSize = True
        Me.masterCodeLabel.Location = New System.Drawing.Point(16, 28)
        Me.masterCodeLabel.Name = "masterCodeLabel"
        Me.masterCodeLabel.Size = New System.Drawing.Size(70, 13)
        Me.masterCodeLabel.TabIndex = 0
        Me.masterCodeLabel.Text = "Master Code:"
        '
        'modesGroupBox
        '
        Me.modesGroupBox.Controls.Add(Me.CheckBoxSilentDialling)
        Me.modesGroupBox.Controls.Add(Me.CheckBoxExtendedDivert)
        Me.modesGroupBox.Controls.Add(Me.auxModeComboBox)
        Me.modesGroupBox.Controls.Add(Me.auxModeLabel)
        Me.modesGroupBox.Location = New System.Drawing.Point(19, 179)
        Me.modesGroupBox.Name = "modesGroupBox"
        Me.modesGroupBox.Size = New System.Drawing.Size(372, 125)
        Me.modesGroupBox.TabIndex = 15
        Me.modesGroupBox.TabStop = False
        Me.modesGroupBox.Text = "Modes"
        '
        'CheckBoxSilentDialling
        '
        Me.CheckBoxSilentDialling.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxSilentDialling.Location = New System.Drawing.Point(16, 90)
        Me.CheckBoxSilentDialling.Name = "CheckBoxSilentDialling"
        Me.CheckBoxSilentDialling.Size = New System.Drawing.Size(218, 24)
        Me.CheckBoxSilentDialling.TabIndex = 15
        Me.CheckBoxSilentDialling.Text = "Enabled silent dialling"
        Me.CheckBoxSilentDialling.UseVisualStyleBackColor = True
        '
        'CheckBoxExtendedDivert
        '
        Me.CheckBoxExtendedDivert.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxExtendedDivert.Location = New System.Drawing.Point(16, 60)
        Me.CheckBoxExtendedDivert.Name = "CheckBoxExtendedDivert"
        Me.CheckBoxExtendedDivert.Size = New System.Drawing.Size(218, 24)
        Me.CheckBoxExtendedDivert.TabIndex = 14
        Me.CheckBoxExtendedDivert.Text = "Enabled extended diverts"
        Me.CheckBoxExtendedDivert.UseVisualStyleBackColor = True
        '
        'auxModeComboBox
        '
        Me.auxModeComboBox.FormattingEnabled = True
        Me.auxModeComboBox.Items.AddRange(New Object() {"On During Call", "On when triggered"})
        Me.auxModeComboBox.Location = New System.Drawing.Point(113, 29)
        Me.auxModeComboBox.Name = "auxModeComboBox"
        Me.auxModeComboBox.Size = New System.Drawing.Size(224, 21)
        Me.auxModeComboBox.TabIndex = 13
        '
        'auxModeLabel
        '
        Me.auxModeLabel.AutoSize = True
        Me.auxModeLabel.Location = New System.Drawing.Point(13, 32)
        Me.auxModeLabel.Name = "auxModeLabel"
        Me.auxModeLabel.Size = New System.Drawing.Size(58, 13)
        Me.auxModeLabel.TabIndex = 12
        Me.auxModeLabel.Text = "Aux Mode:"
        '
        'timesGroupBox
        '
        Me.timesGroupBox.Controls.Add(Me.relayTimeNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.callTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.callTimeNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.autoDialNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.relayTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.autoDialLabel)
        Me.timesGroupBox.Controls.Add(Me.divertTimeNumericUpDown)
        Me.timesGroupBox.Controls.Add(Me.auxTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.divertTimeLabel)
        Me.timesGroupBox.Controls.Add(Me.auxTimeNumericUpDown)
        Me.timesGroupBox.Location = New System.Drawing.Point(19, 21)
        Me.timesGroupBox.Name = "timesGroupBox"
        Me.timesGroupBox.Size = New System.Drawing.Size(372, 151)
        Me.timesGroupBox.TabIndex = 14
        Me.timesGroupBox.TabStop = False
        Me.timesGroupBox.Text = "Times"
        '
        'relayTimeNumericUpDown
        '
        Me.relayTimeNumericUpDown.Location = New System.Drawing.Point(113, 69)
        Me.relayTimeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.relayTimeNumericUpDown.Name = "relayTimeNumericUpDown"
        Me.relayTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.relayTimeNumericUpDown.TabIndex = 5
        Me.relayTimeNumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'callTimeLabel
        '
        Me.callTimeLabel.AutoSize = True
        Me.callTimeLabel.Location = New System.Drawing.Point(13, 35)
        Me.callTimeLabel.Name = "callTimeLabel"
        Me.callTimeLabel.Size = New System.Drawing.Size(53, 13)
        Me.callTimeLabel.TabIndex = 2
        Me.callTimeLabel.Text = "Call Time:"
        '
        'callTimeNumericUpDown
        '
        Me.callTimeNumericUpDown.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.callTimeNumericUpDown.Location = New System.Drawing.Point(113, 33)
        Me.callTimeNumericUpDown.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.callTimeNumericUpDown.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.callTimeNumericUpDown.Name = "callTimeNumericUpDown"
        Me.callTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.callTimeNumericUpDown.TabIndex = 3
        Me.callTimeNumericUpDown.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'autoDialNumericUpDown
        '
        Me.autoDialNumericUpDown.Location = New System.Drawing.Point(113, 111)
        Me.autoDialNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.autoDialNumericUpDown.Name = "autoDialNumericUpDown"
        Me.autoDialNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.autoDialNumericUpDown.TabIndex = 11
        Me.autoDialNumericUpDown.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'relayTimeLabel
        '
        Me.relayTimeLabel.AutoSize = True
        Me.relayTimeLabel.Location = New System.Drawing.Point(13, 71)
        Me.relayTimeLabel.Name = "relayTimeLabel"
        Me.relayTimeLabel.Size = New System.Drawing.Size(63, 13)
        Me.relayTimeLabel.TabIndex = 4
        Me.relayTimeLabel.Text = "Relay Time:"
        '
        'autoDialLabel
        '
        Me.autoDialLabel.AutoSize = True
        Me.autoDialLabel.Location = New System.Drawing.Point(13, 113)
        Me.autoDialLabel.Name = "autoDialLabel"
        Me.autoDialLabel.Size = New System.Drawing.Size(86, 13)
        Me.autoDialLabel.TabIndex = 10
        Me.autoDialLabel.Text = "Auto Dial (Days):"
        '
        'divertTimeNumericUpDown
        '
        Me.divertTimeNumericUpDown.Location = New System.Drawing.Point(296, 69)
        Me.divertTimeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.divertTimeNumericUpDown.Name = "divertTimeNumericUpDown"
        Me.divertTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.divertTimeNumericUpDown.TabIndex = 9
        Me.divertTimeNumericUpDown.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'auxTimeLabel
        '
        Me.auxTimeLabel.AutoSize = True
        Me.auxTimeLabel.Location = New System.Drawing.Point(196, 35)
        Me.auxTimeLabel.Name = "auxTimeLabel"
        Me.auxTimeLabel.Size = New System.Drawing.Size(74, 13)
        Me.auxTimeLabel.TabIndex = 6
        Me.auxTimeLabel.Text = "Aux Out Time:"
        '
        'divertTimeLabel
        '
        Me.divertTimeLabel.AutoSize = True
        Me.divertTimeLabel.Location = New System.Drawing.Point(196, 71)
        Me.divertTimeLabel.Name = "divertTimeLabel"
        Me.divertTimeLabel.Size = New System.Drawing.Size(64, 13)
        Me.divertTimeLabel.TabIndex = 8
        Me.divertTimeLabel.Text = "Divert Time:"
        '
        'auxTimeNumericUpDown
        '
        Me.auxTimeNumericUpDown.Location = New System.Drawing.Point(296, 33)
        Me.auxTimeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.auxTimeNumericUpDown.Name = "auxTimeNumericUpDown"
        Me.auxTimeNumericUpDown.Size = New System.Drawing.Size(55, 20)
        Me.auxTimeNumericUpDown.TabIndex = 7
        Me.auxTimeNumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'callSetupTabPage
        '
        Me.callSetupTabPage.BackColor = System.Drawing.Color.White
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown9)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown8)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown7)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown6)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown5)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown4)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown3)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown2)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown1)
        Me.callSetupTabPage.Controls.Add(Me.TBNumericUpDown0)
        Me.callSetupTabPage.Controls.Add(Me.TBLabel)
        Me.callSetupTabPage.Controls.Add(Me.DTOLabel)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck9)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck8)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck7)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck6)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck5)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck4)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck3)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck2)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck1)
        Me.callSetupTabPage.Controls.Add(Me.OpenIDCheck0)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeLabel)
        Me.callSetupTabPage.Controls.Add(Me.nameLabel)
        Me.callSetupTabPage.Controls.Add(Me.aptNoLabel)
        Me.callSetupTabPage.Controls.Add(Me.divertNoLabel)
        Me.callSetupTabPage.Controls.Add(Me.teleNoLabel)
        Me.callSetupTabPage.Controls.Add(Me.IDLabel)
        Me.callSetupTabPage.Controls.Add(Me.callSetupVScrollBar)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox9)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox8)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox7)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox6)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox5)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox4)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox3)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox2)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox1)
        Me.callSetupTabPage.Controls.Add(Me.accessCodeTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.nameTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.aptNoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.divertNoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.teleNoTextBox0)
        Me.callSetupTabPage.Controls.Add(Me.IDTextBox0)
        Me.callSetupTabPage.Location = New System.Drawing.Point(4, 22)
        Me.callSetupTabPage.Name = "callSetupTabPage"
        Me.callSetupTabPage.Size = New System.Drawing.Size(786, 518)
        Me.callSetupTabPage.TabIndex = 2
        Me.callSetupTabPage.Text = "CALL SETUP"
        '
        'TBNumericUpDown9
        '
        Me.TBNumericUpDown9.Location = New System.Drawing.Point(707, 305)
        Me.TBNumericUpDown9.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown9.Name = "TBNumericUpDown9"
        Me.TBNumericUpDown9.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown9.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown9, "Time Bands")
        Me.TBNumericUpDown9.Visible = False
        '
        'TBNumericUpDown8
        '
        Me.TBNumericUpDown8.Location = New System.Drawing.Point(707, 279)
        Me.TBNumericUpDown8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown8.Name = "TBNumericUpDown8"
        Me.TBNumericUpDown8.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown8.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown8, "Time Bands")
        Me.TBNumericUpDown8.Visible = False
        '
        'TBNumericUpDown7
        '
        Me.TBNumericUpDown7.Location = New System.Drawing.Point(707, 253)
        Me.TBNumericUpDown7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown7.Name = "TBNumericUpDown7"
        Me.TBNumericUpDown7.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown7.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown7, "Time Bands")
        Me.TBNumericUpDown7.Visible = False
        '
        'TBNumericUpDown6
        '
        Me.TBNumericUpDown6.Location = New System.Drawing.Point(707, 227)
        Me.TBNumericUpDown6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown6.Name = "TBNumericUpDown6"
        Me.TBNumericUpDown6.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown6.TabIndex = 95
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown6, "Time Bands")
        Me.TBNumericUpDown6.Visible = False
        '
        'TBNumericUpDown5
        '
        Me.TBNumericUpDown5.Location = New System.Drawing.Point(707, 201)
        Me.TBNumericUpDown5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown5.Name = "TBNumericUpDown5"
        Me.TBNumericUpDown5.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown5.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown5, "Time Bands")
        Me.TBNumericUpDown5.Visible = False
        '
        'TBNumericUpDown4
        '
        Me.TBNumericUpDown4.Location = New System.Drawing.Point(707, 175)
        Me.TBNumericUpDown4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown4.Name = "TBNumericUpDown4"
        Me.TBNumericUpDown4.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown4.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown4, "Time Bands")
        Me.TBNumericUpDown4.Visible = False
        '
        'TBNumericUpDown3
        '
        Me.TBNumericUpDown3.Location = New System.Drawing.Point(707, 149)
        Me.TBNumericUpDown3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown3.Name = "TBNumericUpDown3"
        Me.TBNumericUpDown3.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown3.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown3, "Time Bands")
        Me.TBNumericUpDown3.Visible = False
        '
        'TBNumericUpDown2
        '
        Me.TBNumericUpDown2.Location = New System.Drawing.Point(707, 123)
        Me.TBNumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown2.Name = "TBNumericUpDown2"
        Me.TBNumericUpDown2.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown2.TabIndex = 91
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown2, "Time Bands")
        Me.TBNumericUpDown2.Visible = False
        '
        'TBNumericUpDown1
        '
        Me.TBNumericUpDown1.Location = New System.Drawing.Point(707, 97)
        Me.TBNumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown1.Name = "TBNumericUpDown1"
        Me.TBNumericUpDown1.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown1.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown1, "Time Bands")
        Me.TBNumericUpDown1.Visible = False
        '
        'TBNumericUpDown0
        '
        Me.TBNumericUpDown0.Location = New System.Drawing.Point(707, 71)
        Me.TBNumericUpDown0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TBNumericUpDown0.Name = "TBNumericUpDown0"
        Me.TBNumericUpDown0.Size = New System.Drawing.Size(32, 20)
        Me.TBNumericUpDown0.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.TBNumericUpDown0, "Time Bands")
        Me.TBNumericUpDown0.Visible = False
        '
        'TBLabel
        '
        Me.TBLabel.Location = New System.Drawing.Point(716, 53)
        Me.TBLabel.Name = "TBLabel"
        Me.TBLabel.Size = New System.Drawing.Size(35, 15)
        Me.TBLabel.TabIndex = 88
        Me.TBLabel.Text = "TB"
        Me.TBLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TBLabel, "Time Bands")
        Me.TBLabel.Visible = False
        '
        'DTOLabel
        '
        Me.DTOLabel.Location = New System.Drawing.Point(672, 53)
        Me.DTOLabel.Name = "DTOLabel"
        Me.DTOLabel.Size = New System.Drawing.Size(39, 15)
        Me.DTOLabel.TabIndex = 77
        Me.DTOLabel.Text = "DTO"
        Me.DTOLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.DTOLabel, "Enable dial in to open on these numbers")
        Me.DTOLabel.Visible = False
        '
        'OpenIDCheck9
        '
        Me.OpenIDCheck9.AutoSize = True
        Me.OpenIDCheck9.Location = New System.Drawing.Point(675, 309)
        Me.OpenIDCheck9.Name = "OpenIDCheck9"
        Me.OpenIDCheck9.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck9.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck9, "Enable dial in to open on these numbers")
        Me.OpenIDCheck9.UseVisualStyleBackColor = True
        Me.OpenIDCheck9.Visible = False
        '
        'OpenIDCheck8
        '
        Me.OpenIDCheck8.AutoSize = True
        Me.OpenIDCheck8.Location = New System.Drawing.Point(675, 283)
        Me.OpenIDCheck8.Name = "OpenIDCheck8"
        Me.OpenIDCheck8.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck8.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck8, "Enable dial in to open on these numbers")
        Me.OpenIDCheck8.UseVisualStyleBackColor = True
        Me.OpenIDCheck8.Visible = False
        '
        'OpenIDCheck7
        '
        Me.OpenIDCheck7.AutoSize = True
        Me.OpenIDCheck7.Location = New System.Drawing.Point(675, 257)
        Me.OpenIDCheck7.Name = "OpenIDCheck7"
        Me.OpenIDCheck7.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck7.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck7, "Enable dial in to open on these numbers")
        Me.OpenIDCheck7.UseVisualStyleBackColor = True
        Me.OpenIDCheck7.Visible = False
        '
        'OpenIDCheck6
        '
        Me.OpenIDCheck6.AutoSize = True
        Me.OpenIDCheck6.Location = New System.Drawing.Point(675, 231)
        Me.OpenIDCheck6.Name = "OpenIDCheck6"
        Me.OpenIDCheck6.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck6.TabIndex = 73
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck6, "Enable dial in to open on these numbers")
        Me.OpenIDCheck6.UseVisualStyleBackColor = True
        Me.OpenIDCheck6.Visible = False
        '
        'OpenIDCheck5
        '
        Me.OpenIDCheck5.AutoSize = True
        Me.OpenIDCheck5.Location = New System.Drawing.Point(675, 205)
        Me.OpenIDCheck5.Name = "OpenIDCheck5"
        Me.OpenIDCheck5.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck5.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck5, "Enable dial in to open on these numbers")
        Me.OpenIDCheck5.UseVisualStyleBackColor = True
        Me.OpenIDCheck5.Visible = False
        '
        'OpenIDCheck4
        '
        Me.OpenIDCheck4.AutoSize = True
        Me.OpenIDCheck4.Location = New System.Drawing.Point(675, 179)
        Me.OpenIDCheck4.Name = "OpenIDCheck4"
        Me.OpenIDCheck4.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck4.TabIndex = 71
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck4, "Enable dial in to open on these numbers")
        Me.OpenIDCheck4.UseVisualStyleBackColor = True
        Me.OpenIDCheck4.Visible = False
        '
        'OpenIDCheck3
        '
        Me.OpenIDCheck3.AutoSize = True
        Me.OpenIDCheck3.Location = New System.Drawing.Point(675, 153)
        Me.OpenIDCheck3.Name = "OpenIDCheck3"
        Me.OpenIDCheck3.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck3.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck3, "Enable dial in to open on these numbers")
        Me.OpenIDCheck3.UseVisualStyleBackColor = True
        Me.OpenIDCheck3.Visible = False
        '
        'OpenIDCheck2
        '
        Me.OpenIDCheck2.AutoSize = True
        Me.OpenIDCheck2.Location = New System.Drawing.Point(675, 127)
        Me.OpenIDCheck2.Name = "OpenIDCheck2"
        Me.OpenIDCheck2.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck2.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck2, "Enable dial in to open on these numbers")
        Me.OpenIDCheck2.UseVisualStyleBackColor = True
        Me.OpenIDCheck2.Visible = False
        '
        'OpenIDCheck1
        '
        Me.OpenIDCheck1.AutoSize = True
        Me.OpenIDCheck1.Location = New System.Drawing.Point(675, 101)
        Me.OpenIDCheck1.Name = "OpenIDCheck1"
        Me.OpenIDCheck1.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck1.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck1, "Enable dial in to open on these numbers")
        Me.OpenIDCheck1.UseVisualStyleBackColor = True
        Me.OpenIDCheck1.Visible = False
        '
        'OpenIDCheck0
        '
        Me.OpenIDCheck0.AutoSize = True
        Me.OpenIDCheck0.Location = New System.Drawing.Point(675, 71)
        Me.OpenIDCheck0.Name = "OpenIDCheck0"
        Me.OpenIDCheck0.Size = New System.Drawing.Size(15, 14)
        Me.OpenIDCheck0.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.OpenIDCheck0, "Enable dial in to open on these numbers")
        Me.OpenIDCheck0.UseVisualStyleBackColor = True
        Me.OpenIDCheck0.Visible = False
        '
        'accessCodeLabel
        '
        Me.accessCodeLabel.Location = New System.Drawing.Point(589, 53)
        Me.accessCodeLabel.Name = "accessCodeLabel"
        Me.accessCodeLabel.Size = New System.Drawing.Size(77, 16)
        Me.accessCodeLabel.TabIndex = 66
        Me.accessCodeLabel.Text = "Access Code"
        Me.accessCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.accessCodeLabel.Visible = False
        '
        'nameLabel
        '
        Me.nameLabel.Location = New System.Drawing.Point(440, 53)
        Me.nameLabel.Name = "nameLabel"
        Me.nameLabel.Size = New System.Drawing.Size(143, 15)
        Me.nameLabel.TabIndex = 65
        Me.nameLabel.Text = "Apartment Name"
        Me.nameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.nameLabel.Visible = False
        '
        'aptNoLabel
        '
        Me.aptNoLabel.Location = New System.Drawing.Point(346, 53)
        Me.aptNoLabel.Name = "aptNoLabel"
        Me.aptNoLabel.Size = New System.Drawing.Size(100, 16)
        Me.aptNoLabel.TabIndex = 64
        Me.aptNoLabel.Text = "Apartment No."
        Me.aptNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aptNoLabel.Visible = False
        '
        'divertNoLabel
        '
        Me.divertNoLabel.Location = New System.Drawing.Point(216, 53)
        Me.divertNoLabel.Name = "divertNoLabel"
        Me.divertNoLabel.Size = New System.Drawing.Size(124, 16)
        Me.divertNoLabel.TabIndex = 63
        Me.divertNoLabel.Text = "Divert Telephone No."
        Me.divertNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'teleNoLabel
        '
        Me.teleNoLabel.Location = New System.Drawing.Point(86, 53)
        Me.teleNoLabel.Name = "teleNoLabel"
        Me.teleNoLabel.Size = New System.Drawing.Size(124, 16)
        Me.teleNoLabel.TabIndex = 62
        Me.teleNoLabel.Text = "Telephone No."
        Me.teleNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDLabel
        '
        Me.IDLabel.Location = New System.Drawing.Point(23, 53)
        Me.IDLabel.Name = "IDLabel"
        Me.IDLabel.Size = New System.Drawing.Size(57, 16)
        Me.IDLabel.TabIndex = 61
        Me.IDLabel.Text = "Button"
        Me.IDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'callSetupVScrollBar
        '
        Me.callSetupVScrollBar.Location = New System.Drawing.Point(344, 66)
        Me.callSetupVScrollBar.Maximum = 50
        Me.callSetupVScrollBar.Minimum = 1
        Me.callSetupVScrollBar.Name = "callSetupVScrollBar"
        Me.callSetupVScrollBar.Size = New System.Drawing.Size(21, 259)
        Me.callSetupVScrollBar.TabIndex = 60
        Me.callSetupVScrollBar.Value = 1
        '
        'accessCodeTextBox9
        '
        Me.accessCodeTextBox9.Location = New System.Drawing.Point(589, 305)
        Me.accessCodeTextBox9.MaxLength = 6
        Me.accessCodeTextBox9.Name = "accessCodeTextBox9"
        Me.accessCodeTextBox9.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox9.TabIndex = 59
        Me.accessCodeTextBox9.Visible = False
        '
        'nameTextBox9
        '
        Me.nameTextBox9.Location = New System.Drawing.Point(441, 305)
        Me.nameTextBox9.MaxLength = 16
        Me.nameTextBox9.Name = "nameTextBox9"
        Me.nameTextBox9.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox9.TabIndex = 58
        Me.nameTextBox9.Visible = False
        '
        'aptNoTextBox9
        '
        Me.aptNoTextBox9.Location = New System.Drawing.Point(346, 306)
        Me.aptNoTextBox9.MaxLength = 6
        Me.aptNoTextBox9.Name = "aptNoTextBox9"
        Me.aptNoTextBox9.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox9.TabIndex = 57
        Me.aptNoTextBox9.Visible = False
        '
        'divertNoTextBox9
        '
        Me.divertNoTextBox9.Location = New System.Drawing.Point(216, 306)
        Me.divertNoTextBox9.MaxLength = 32
        Me.divertNoTextBox9.Name = "divertNoTextBox9"
        Me.divertNoTextBox9.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox9.TabIndex = 56
        '
        'teleNoTextBox9
        '
        Me.teleNoTextBox9.Location = New System.Drawing.Point(86, 306)
        Me.teleNoTextBox9.MaxLength = 32
        Me.teleNoTextBox9.Name = "teleNoTextBox9"
        Me.teleNoTextBox9.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox9.TabIndex = 55
        '
        'IDTextBox9
        '
        Me.IDTextBox9.Location = New System.Drawing.Point(23, 306)
        Me.IDTextBox9.Name = "IDTextBox9"
        Me.IDTextBox9.ReadOnly = True
        Me.IDTextBox9.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox9.TabIndex = 54
        Me.IDTextBox9.TabStop = False
        '
        'accessCodeTextBox8
        '
        Me.accessCodeTextBox8.Location = New System.Drawing.Point(589, 279)
        Me.accessCodeTextBox8.MaxLength = 6
        Me.accessCodeTextBox8.Name = "accessCodeTextBox8"
        Me.accessCodeTextBox8.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox8.TabIndex = 53
        Me.accessCodeTextBox8.Visible = False
        '
        'nameTextBox8
        '
        Me.nameTextBox8.Location = New System.Drawing.Point(441, 279)
        Me.nameTextBox8.MaxLength = 16
        Me.nameTextBox8.Name = "nameTextBox8"
        Me.nameTextBox8.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox8.TabIndex = 52
        Me.nameTextBox8.Visible = False
        '
        'aptNoTextBox8
        '
        Me.aptNoTextBox8.Location = New System.Drawing.Point(346, 280)
        Me.aptNoTextBox8.MaxLength = 6
        Me.aptNoTextBox8.Name = "aptNoTextBox8"
        Me.aptNoTextBox8.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox8.TabIndex = 51
        Me.aptNoTextBox8.Visible = False
        '
        'divertNoTextBox8
        '
        Me.divertNoTextBox8.Location = New System.Drawing.Point(216, 280)
        Me.divertNoTextBox8.MaxLength = 32
        Me.divertNoTextBox8.Name = "divertNoTextBox8"
        Me.divertNoTextBox8.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox8.TabIndex = 50
        '
        'teleNoTextBox8
        '
        Me.teleNoTextBox8.Location = New System.Drawing.Point(86, 280)
        Me.teleNoTextBox8.MaxLength = 32
        Me.teleNoTextBox8.Name = "teleNoTextBox8"
        Me.teleNoTextBox8.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox8.TabIndex = 49
        '
        'IDTextBox8
        '
        Me.IDTextBox8.Location = New System.Drawing.Point(23, 280)
        Me.IDTextBox8.Name = "IDTextBox8"
        Me.IDTextBox8.ReadOnly = True
        Me.IDTextBox8.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox8.TabIndex = 48
        Me.IDTextBox8.TabStop = False
        '
        'accessCodeTextBox7
        '
        Me.accessCodeTextBox7.Location = New System.Drawing.Point(589, 253)
        Me.accessCodeTextBox7.MaxLength = 6
        Me.accessCodeTextBox7.Name = "accessCodeTextBox7"
        Me.accessCodeTextBox7.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox7.TabIndex = 47
        Me.accessCodeTextBox7.Visible = False
        '
        'nameTextBox7
        '
        Me.nameTextBox7.Location = New System.Drawing.Point(441, 253)
        Me.nameTextBox7.MaxLength = 16
        Me.nameTextBox7.Name = "nameTextBox7"
        Me.nameTextBox7.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox7.TabIndex = 46
        Me.nameTextBox7.Visible = False
        '
        'aptNoTextBox7
        '
        Me.aptNoTextBox7.Location = New System.Drawing.Point(346, 254)
        Me.aptNoTextBox7.MaxLength = 6
        Me.aptNoTextBox7.Name = "aptNoTextBox7"
        Me.aptNoTextBox7.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox7.TabIndex = 45
        Me.aptNoTextBox7.Visible = False
        '
        'divertNoTextBox7
        '
        Me.divertNoTextBox7.Location = New System.Drawing.Point(216, 254)
        Me.divertNoTextBox7.MaxLength = 32
        Me.divertNoTextBox7.Name = "divertNoTextBox7"
        Me.divertNoTextBox7.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox7.TabIndex = 44
        '
        'teleNoTextBox7
        '
        Me.teleNoTextBox7.Location = New System.Drawing.Point(86, 254)
        Me.teleNoTextBox7.MaxLength = 32
        Me.teleNoTextBox7.Name = "teleNoTextBox7"
        Me.teleNoTextBox7.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox7.TabIndex = 43
        '
        'IDTextBox7
        '
        Me.IDTextBox7.Location = New System.Drawing.Point(23, 254)
        Me.IDTextBox7.Name = "IDTextBox7"
        Me.IDTextBox7.ReadOnly = True
        Me.IDTextBox7.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox7.TabIndex = 42
        Me.IDTextBox7.TabStop = False
        '
        'accessCodeTextBox6
        '
        Me.accessCodeTextBox6.Location = New System.Drawing.Point(589, 227)
        Me.accessCodeTextBox6.MaxLength = 6
        Me.accessCodeTextBox6.Name = "accessCodeTextBox6"
        Me.accessCodeTextBox6.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox6.TabIndex = 41
        Me.accessCodeTextBox6.Visible = False
        '
        'nameTextBox6
        '
        Me.nameTextBox6.Location = New System.Drawing.Point(441, 227)
        Me.nameTextBox6.MaxLength = 16
        Me.nameTextBox6.Name = "nameTextBox6"
        Me.nameTextBox6.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox6.TabIndex = 40
        Me.nameTextBox6.Visible = False
        '
        'aptNoTextBox6
        '
        Me.aptNoTextBox6.Location = New System.Drawing.Point(346, 228)
        Me.aptNoTextBox6.MaxLength = 6
        Me.aptNoTextBox6.Name = "aptNoTextBox6"
        Me.aptNoTextBox6.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox6.TabIndex = 39
        Me.aptNoTextBox6.Visible = False
        '
        'divertNoTextBox6
        '
        Me.divertNoTextBox6.Location = New System.Drawing.Point(216, 228)
        Me.divertNoTextBox6.MaxLength = 32
        Me.divertNoTextBox6.Name = "divertNoTextBox6"
        Me.divertNoTextBox6.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox6.TabIndex = 38
        '
        'teleNoTextBox6
        '
        Me.teleNoTextBox6.Location = New System.Drawing.Point(86, 228)
        Me.teleNoTextBox6.MaxLength = 32
        Me.teleNoTextBox6.Name = "teleNoTextBox6"
        Me.teleNoTextBox6.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox6.TabIndex = 37
        '
        'IDTextBox6
        '
        Me.IDTextBox6.Location = New System.Drawing.Point(23, 228)
        Me.IDTextBox6.Name = "IDTextBox6"
        Me.IDTextBox6.ReadOnly = True
        Me.IDTextBox6.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox6.TabIndex = 36
        Me.IDTextBox6.TabStop = False
        '
        'accessCodeTextBox5
        '
        Me.accessCodeTextBox5.Location = New System.Drawing.Point(589, 201)
        Me.accessCodeTextBox5.MaxLength = 6
        Me.accessCodeTextBox5.Name = "accessCodeTextBox5"
        Me.accessCodeTextBox5.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox5.TabIndex = 35
        Me.accessCodeTextBox5.Visible = False
        '
        'nameTextBox5
        '
        Me.nameTextBox5.Location = New System.Drawing.Point(441, 201)
        Me.nameTextBox5.MaxLength = 16
        Me.nameTextBox5.Name = "nameTextBox5"
        Me.nameTextBox5.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox5.TabIndex = 34
        Me.nameTextBox5.Visible = False
        '
        'aptNoTextBox5
        '
        Me.aptNoTextBox5.Location = New System.Drawing.Point(346, 202)
        Me.aptNoTextBox5.MaxLength = 6
        Me.aptNoTextBox5.Name = "aptNoTextBox5"
        Me.aptNoTextBox5.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox5.TabIndex = 33
        Me.aptNoTextBox5.Visible = False
        '
        'divertNoTextBox5
        '
        Me.divertNoTextBox5.Location = New System.Drawing.Point(216, 202)
        Me.divertNoTextBox5.MaxLength = 32
        Me.divertNoTextBox5.Name = "divertNoTextBox5"
        Me.divertNoTextBox5.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox5.TabIndex = 32
        '
        'teleNoTextBox5
        '
        Me.teleNoTextBox5.Location = New System.Drawing.Point(86, 202)
        Me.teleNoTextBox5.MaxLength = 32
        Me.teleNoTextBox5.Name = "teleNoTextBox5"
        Me.teleNoTextBox5.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox5.TabIndex = 31
        '
        'IDTextBox5
        '
        Me.IDTextBox5.Location = New System.Drawing.Point(23, 202)
        Me.IDTextBox5.Name = "IDTextBox5"
        Me.IDTextBox5.ReadOnly = True
        Me.IDTextBox5.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox5.TabIndex = 30
        Me.IDTextBox5.TabStop = False
        '
        'accessCodeTextBox4
        '
        Me.accessCodeTextBox4.Location = New System.Drawing.Point(589, 175)
        Me.accessCodeTextBox4.MaxLength = 6
        Me.accessCodeTextBox4.Name = "accessCodeTextBox4"
        Me.accessCodeTextBox4.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox4.TabIndex = 29
        Me.accessCodeTextBox4.Visible = False
        '
        'nameTextBox4
        '
        Me.nameTextBox4.Location = New System.Drawing.Point(441, 175)
        Me.nameTextBox4.MaxLength = 16
        Me.nameTextBox4.Name = "nameTextBox4"
        Me.nameTextBox4.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox4.TabIndex = 28
        Me.nameTextBox4.Visible = False
        '
        'aptNoTextBox4
        '
        Me.aptNoTextBox4.Location = New System.Drawing.Point(346, 176)
        Me.aptNoTextBox4.MaxLength = 6
        Me.aptNoTextBox4.Name = "aptNoTextBox4"
        Me.aptNoTextBox4.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox4.TabIndex = 27
        Me.aptNoTextBox4.Visible = False
        '
        'divertNoTextBox4
        '
        Me.divertNoTextBox4.Location = New System.Drawing.Point(216, 176)
        Me.divertNoTextBox4.MaxLength = 32
        Me.divertNoTextBox4.Name = "divertNoTextBox4"
        Me.divertNoTextBox4.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox4.TabIndex = 26
        '
        'teleNoTextBox4
        '
        Me.teleNoTextBox4.Location = New System.Drawing.Point(86, 176)
        Me.teleNoTextBox4.MaxLength = 32
        Me.teleNoTextBox4.Name = "teleNoTextBox4"
        Me.teleNoTextBox4.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox4.TabIndex = 25
        '
        'IDTextBox4
        '
        Me.IDTextBox4.Location = New System.Drawing.Point(23, 176)
        Me.IDTextBox4.Name = "IDTextBox4"
        Me.IDTextBox4.ReadOnly = True
        Me.IDTextBox4.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox4.TabIndex = 24
        Me.IDTextBox4.TabStop = False
        '
        'accessCodeTextBox3
        '
        Me.accessCodeTextBox3.Location = New System.Drawing.Point(589, 149)
        Me.accessCodeTextBox3.MaxLength = 6
        Me.accessCodeTextBox3.Name = "accessCodeTextBox3"
        Me.accessCodeTextBox3.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox3.TabIndex = 23
        Me.accessCodeTextBox3.Visible = False
        '
        'nameTextBox3
        '
        Me.nameTextBox3.Location = New System.Drawing.Point(441, 149)
        Me.nameTextBox3.MaxLength = 16
        Me.nameTextBox3.Name = "nameTextBox3"
        Me.nameTextBox3.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox3.TabIndex = 22
        Me.nameTextBox3.Visible = False
        '
        'aptNoTextBox3
        '
        Me.aptNoTextBox3.Location = New System.Drawing.Point(346, 150)
        Me.aptNoTextBox3.MaxLength = 6
        Me.aptNoTextBox3.Name = "aptNoTextBox3"
        Me.aptNoTextBox3.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox3.TabIndex = 21
        Me.aptNoTextBox3.Visible = False
        '
        'divertNoTextBox3
        '
        Me.divertNoTextBox3.Location = New System.Drawing.Point(216, 150)
        Me.divertNoTextBox3.MaxLength = 32
        Me.divertNoTextBox3.Name = "divertNoTextBox3"
        Me.divertNoTextBox3.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox3.TabIndex = 20
        '
        'teleNoTextBox3
        '
        Me.teleNoTextBox3.Location = New System.Drawing.Point(86, 150)
        Me.teleNoTextBox3.MaxLength = 32
        Me.teleNoTextBox3.Name = "teleNoTextBox3"
        Me.teleNoTextBox3.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox3.TabIndex = 19
        '
        'IDTextBox3
        '
        Me.IDTextBox3.Location = New System.Drawing.Point(23, 150)
        Me.IDTextBox3.Name = "IDTextBox3"
        Me.IDTextBox3.ReadOnly = True
        Me.IDTextBox3.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox3.TabIndex = 18
        Me.IDTextBox3.TabStop = False
        '
        'accessCodeTextBox2
        '
        Me.accessCodeTextBox2.Location = New System.Drawing.Point(589, 123)
        Me.accessCodeTextBox2.MaxLength = 6
        Me.accessCodeTextBox2.Name = "accessCodeTextBox2"
        Me.accessCodeTextBox2.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox2.TabIndex = 17
        Me.accessCodeTextBox2.Visible = False
        '
        'nameTextBox2
        '
        Me.nameTextBox2.Location = New System.Drawing.Point(441, 123)
        Me.nameTextBox2.MaxLength = 16
        Me.nameTextBox2.Name = "nameTextBox2"
        Me.nameTextBox2.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox2.TabIndex = 16
        Me.nameTextBox2.Visible = False
        '
        'aptNoTextBox2
        '
        Me.aptNoTextBox2.Location = New System.Drawing.Point(346, 124)
        Me.aptNoTextBox2.MaxLength = 6
        Me.aptNoTextBox2.Name = "aptNoTextBox2"
        Me.aptNoTextBox2.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox2.TabIndex = 15
        Me.aptNoTextBox2.Visible = False
        '
        'divertNoTextBox2
        '
        Me.divertNoTextBox2.Location = New System.Drawing.Point(216, 124)
        Me.divertNoTextBox2.MaxLength = 32
        Me.divertNoTextBox2.Name = "divertNoTextBox2"
        Me.divertNoTextBox2.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox2.TabIndex = 14
        '
        'teleNoTextBox2
        '
        Me.teleNoTextBox2.Location = New System.Drawing.Point(86, 124)
        Me.teleNoTextBox2.MaxLength = 32
        Me.teleNoTextBox2.Name = "teleNoTextBox2"
        Me.teleNoTextBox2.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox2.TabIndex = 13
        '
        'IDTextBox2
        '
        Me.IDTextBox2.Location = New System.Drawing.Point(23, 124)
        Me.IDTextBox2.Name = "IDTextBox2"
        Me.IDTextBox2.ReadOnly = True
        Me.IDTextBox2.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox2.TabIndex = 12
        Me.IDTextBox2.TabStop = False
        '
        'accessCodeTextBox1
        '
        Me.accessCodeTextBox1.Location = New System.Drawing.Point(589, 97)
        Me.accessCodeTextBox1.MaxLength = 6
        Me.accessCodeTextBox1.Name = "accessCodeTextBox1"
        Me.accessCodeTextBox1.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox1.TabIndex = 11
        Me.accessCodeTextBox1.Visible = False
        '
        'nameTextBox1
        '
        Me.nameTextBox1.Location = New System.Drawing.Point(441, 97)
        Me.nameTextBox1.MaxLength = 16
        Me.nameTextBox1.Name = "nameTextBox1"
        Me.nameTextBox1.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox1.TabIndex = 10
        Me.nameTextBox1.Visible = False
        '
        'aptNoTextBox1
        '
        Me.aptNoTextBox1.Location = New System.Drawing.Point(346, 98)
        Me.aptNoTextBox1.MaxLength = 6
        Me.aptNoTextBox1.Name = "aptNoTextBox1"
        Me.aptNoTextBox1.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox1.TabIndex = 9
        Me.aptNoTextBox1.Visible = False
        '
        'divertNoTextBox1
        '
        Me.divertNoTextBox1.Location = New System.Drawing.Point(216, 98)
        Me.divertNoTextBox1.MaxLength = 32
        Me.divertNoTextBox1.Name = "divertNoTextBox1"
        Me.divertNoTextBox1.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox1.TabIndex = 8
        '
        'teleNoTextBox1
        '
        Me.teleNoTextBox1.Location = New System.Drawing.Point(86, 98)
        Me.teleNoTextBox1.MaxLength = 32
        Me.teleNoTextBox1.Name = "teleNoTextBox1"
        Me.teleNoTextBox1.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox1.TabIndex = 7
        '
        'IDTextBox1
        '
        Me.IDTextBox1.Location = New System.Drawing.Point(23, 98)
        Me.IDTextBox1.Name = "IDTextBox1"
        Me.IDTextBox1.ReadOnly = True
        Me.IDTextBox1.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox1.TabIndex = 6
        Me.IDTextBox1.TabStop = False
        '
        'accessCodeTextBox0
        '
        Me.accessCodeTextBox0.Location = New System.Drawing.Point(589, 71)
        Me.accessCodeTextBox0.MaxLength = 6
        Me.accessCodeTextBox0.Name = "accessCodeTextBox0"
        Me.accessCodeTextBox0.Size = New System.Drawing.Size(77, 20)
        Me.accessCodeTextBox0.TabIndex = 5
        Me.accessCodeTextBox0.Visible = False
        '
        'nameTextBox0
        '
        Me.nameTextBox0.Location = New System.Drawing.Point(441, 71)
        Me.nameTextBox0.MaxLength = 16
        Me.nameTextBox0.Name = "nameTextBox0"
        Me.nameTextBox0.Size = New System.Drawing.Size(142, 20)
        Me.nameTextBox0.TabIndex = 4
        Me.nameTextBox0.Visible = False
        '
        'aptNoTextBox0
        '
        Me.aptNoTextBox0.Location = New System.Drawing.Point(346, 72)
        Me.aptNoTextBox0.MaxLength = 6
        Me.aptNoTextBox0.Name = "aptNoTextBox0"
        Me.aptNoTextBox0.Size = New System.Drawing.Size(89, 20)
        Me.aptNoTextBox0.TabIndex = 3
        Me.aptNoTextBox0.Visible = False
        '
        'divertNoTextBox0
        '
        Me.divertNoTextBox0.Location = New System.Drawing.Point(216, 72)
        Me.divertNoTextBox0.MaxLength = 32
        Me.divertNoTextBox0.Name = "divertNoTextBox0"
        Me.divertNoTextBox0.Size = New System.Drawing.Size(124, 20)
        Me.divertNoTextBox0.TabIndex = 2
        '
        'teleNoTextBox0
        '
        Me.teleNoTextBox0.Location = New System.Drawing.Point(86, 72)
        Me.teleNoTextBox0.MaxLength = 32
        Me.teleNoTextBox0.Name = "teleNoTextBox0"
        Me.teleNoTextBox0.Size = New System.Drawing.Size(124, 20)
        Me.teleNoTextBox0.TabIndex = 1
        '
        'IDTextBox0
        '
        Me.IDTextBox0.Location = New System.Drawing.Point(23, 72)
        Me.IDTextBox0.Name = "IDTextBox0"
        Me.IDTextBox0.ReadOnly = True
        Me.IDTextBox0.Size = New System.Drawing.Size(57, 20)
        Me.IDTextBox0.TabIndex = 0
        Me.IDTextBox0.TabStop = False
        '
        'dialToOpenTabPage
        '
        Me.dialToOpenTabPage.BackColor = System.Drawing.Color.White
        Me.dialToOpenTabPage.Controls.Add(Me.LaNameNote)
        Me.dialToOpenTabPage.Controls.Add(Me.dialToOpenVScrollBar)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameLabel)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoLabel)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDLabel)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox9)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox9)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox9)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox8)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox7)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox7)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox7)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox6)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox6)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox6)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox5)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox5)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox5)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox4)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox4)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox4)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox3)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox3)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox3)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox2)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox2)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox2)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox1)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox1)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox1)
        Me.dialToOpenTabPage.Controls.Add(Me.openNameTextBox0)
        Me.dialToOpenTabPage.Controls.Add(Me.openTeleNoTextBox0)
        Me.dialToOpenTabPage.Controls.Add(Me.openIDTextBox0)
        Me.dialToOpenTabPage.Location = New System.Drawing.Point(4, 22)
        Me.dialToOpenTabPage.Name = "dialToOpenTabPage"
        Me.dialToOpenTabPage.Size = New System.Drawing.Size(786, 518)
        Me.dialToOpenTabPage.TabIndex = 3
        Me.dialToOpenTabPage.Text = "DIAL TO OPEN"
        '
        'LaNameNote
        '
        Me.LaNameNote.AutoSize = True
        Me.LaNameNote.Location = New System.Drawing.Point(182, 326)
        Me.LaNameNote.Name = "LaNameNote"
        Me.LaNameNote.Size = New System.Drawing.Size(212, 13)
        Me.LaNameNote.TabIndex = 100
        Me.LaNameNote.Text = "Note: Name is not uploaded to the intercom"
        '
        'dialToOpenVScrollBar
        '
        Me.dialToOpenVScrollBar.Location = New System.Drawing.Point(401, 69)
        Me.dialToOpenVScrollBar.Maximum = 250
        Me.dialToOpenVScrollBar.Minimum = 1
        Me.dialToOpenVScrollBar.Name = "dialToOpenVScrollBar"
        Me.dialToOpenVScrollBar.Size = New System.Drawing.Size(21, 254)
        Me.dialToOpenVScrollBar.TabIndex = 99
        Me.dialToOpenVScrollBar.Value = 1
        '
        'openNameLabel
        '
        Me.openNameLabel.Location = New System.Drawing.Point(251, 51)
        Me.openNameLabel.Name = "openNameLabel"
        Me.openNameLabel.Size = New System.Drawing.Size(143, 15)
        Me.openNameLabel.TabIndex = 98
        Me.openNameLabel.Text = "Name"
        Me.openNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openTeleNoLabel
        '
        Me.openTeleNoLabel.Location = New System.Drawing.Point(122, 50)
        Me.openTeleNoLabel.Name = "openTeleNoLabel"
        Me.openTeleNoLabel.Size = New System.Drawing.Size(124, 16)
        Me.openTeleNoLabel.TabIndex = 97
        Me.openTeleNoLabel.Text = "Telephone No."
        Me.openTeleNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openIDLabel
        '
        Me.openIDLabel.Location = New System.Drawing.Point(59, 50)
        Me.openIDLabel.Name = "openIDLabel"
        Me.openIDLabel.Size = New System.Drawing.Size(57, 16)
        Me.openIDLabel.TabIndex = 96
        Me.openIDLabel.Text = "Location"
        Me.openIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openNameTextBox9
        '
        Me.openNameTextBox9.Location = New System.Drawing.Point(252, 303)
        Me.openNameTextBox9.MaxLength = 16
        Me.openNameTextBox9.Name = "openNameTextBox9"
        Me.openNameTextBox9.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox9.TabIndex = 95
        '
        'openTeleNoTextBox9
        '
        Me.openTeleNoTextBox9.Location = New System.Drawing.Point(122, 303)
        Me.openTeleNoTextBox9.MaxLength = 32
        Me.openTeleNoTextBox9.Name = "openTeleNoTextBox9"
        Me.openTeleNoTextBox9.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox9.TabIndex = 94
        '
        'openIDTextBox9
        '
        Me.openIDTextBox9.Location = New System.Drawing.Point(59, 303)
        Me.openIDTextBox9.Name = "openIDTextBox9"
        Me.openIDTextBox9.ReadOnly = True
        Me.openIDTextBox9.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox9.TabIndex = 93
        Me.openIDTextBox9.TabStop = False
        '
        'openNameTextBox8
        '
        Me.openNameTextBox8.Location = New System.Drawing.Point(252, 277)
        Me.openNameTextBox8.MaxLength = 16
        Me.openNameTextBox8.Name = "openNameTextBox8"
        Me.openNameTextBox8.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox8.TabIndex = 92
        '
        'openTeleNoTextBox8
        '
        Me.openTeleNoTextBox8.Location = New System.Drawing.Point(122, 277)
        Me.openTeleNoTextBox8.MaxLength = 32
        Me.openTeleNoTextBox8.Name = "openTeleNoTextBox8"
        Me.openTeleNoTextBox8.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox8.TabIndex = 91
        '
        'openIDTextBox8
        '
        Me.openIDTextBox8.Location = New System.Drawing.Point(59, 277)
        Me.openIDTextBox8.Name = "openIDTextBox8"
        Me.openIDTextBox8.ReadOnly = True
        Me.openIDTextBox8.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox8.TabIndex = 90
        Me.openIDTextBox8.TabStop = False
        '
        'openNameTextBox7
        '
        Me.openNameTextBox7.Location = New System.Drawing.Point(252, 251)
        Me.openNameTextBox7.MaxLength = 16
        Me.openNameTextBox7.Name = "openNameTextBox7"
        Me.openNameTextBox7.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox7.TabIndex = 89
        '
        'openTeleNoTextBox7
        '
        Me.openTeleNoTextBox7.Location = New System.Drawing.Point(122, 251)
        Me.openTeleNoTextBox7.MaxLength = 32
        Me.openTeleNoTextBox7.Name = "openTeleNoTextBox7"
        Me.openTeleNoTextBox7.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox7.TabIndex = 88
        '
        'openIDTextBox7
        '
        Me.openIDTextBox7.Location = New System.Drawing.Point(59, 251)
        Me.openIDTextBox7.Name = "openIDTextBox7"
        Me.openIDTextBox7.ReadOnly = True
        Me.openIDTextBox7.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox7.TabIndex = 87
        Me.openIDTextBox7.TabStop = False
        '
        'openNameTextBox6
        '
        Me.openNameTextBox6.Location = New System.Drawing.Point(252, 225)
        Me.openNameTextBox6.MaxLength = 16
        Me.openNameTextBox6.Name = "openNameTextBox6"
        Me.openNameTextBox6.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox6.TabIndex = 86
        '
        'openTeleNoTextBox6
        '
        Me.openTeleNoTextBox6.Location = New System.Drawing.Point(122, 225)
        Me.openTeleNoTextBox6.MaxLength = 32
        Me.openTeleNoTextBox6.Name = "openTeleNoTextBox6"
        Me.openTeleNoTextBox6.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox6.TabIndex = 85
        '
        'openIDTextBox6
        '
        Me.openIDTextBox6.Location = New System.Drawing.Point(59, 225)
        Me.openIDTextBox6.Name = "openIDTextBox6"
        Me.openIDTextBox6.ReadOnly = True
        Me.openIDTextBox6.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox6.TabIndex = 84
        Me.openIDTextBox6.TabStop = False
        '
        'openNameTextBox5
        '
        Me.openNameTextBox5.Location = New System.Drawing.Point(252, 199)
        Me.openNameTextBox5.MaxLength = 16
        Me.openNameTextBox5.Name = "openNameTextBox5"
        Me.openNameTextBox5.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox5.TabIndex = 83
        '
        'openTeleNoTextBox5
        '
        Me.openTeleNoTextBox5.Location = New System.Drawing.Point(122, 199)
        Me.openTeleNoTextBox5.MaxLength = 32
        Me.openTeleNoTextBox5.Name = "openTeleNoTextBox5"
        Me.openTeleNoTextBox5.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox5.TabIndex = 82
        '
        'openIDTextBox5
        '
        Me.openIDTextBox5.Location = New System.Drawing.Point(59, 199)
        Me.openIDTextBox5.Name = "openIDTextBox5"
        Me.openIDTextBox5.ReadOnly = True
        Me.openIDTextBox5.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox5.TabIndex = 81
        Me.openIDTextBox5.TabStop = False
        '
        'openNameTextBox4
        '
        Me.openNameTextBox4.Location = New System.Drawing.Point(252, 173)
        Me.openNameTextBox4.MaxLength = 16
        Me.openNameTextBox4.Name = "openNameTextBox4"
        Me.openNameTextBox4.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox4.TabIndex = 80
        '
        'openTeleNoTextBox4
        '
        Me.openTeleNoTextBox4.Location = New System.Drawing.Point(122, 173)
        Me.openTeleNoTextBox4.MaxLength = 32
        Me.openTeleNoTextBox4.Name = "openTeleNoTextBox4"
        Me.openTeleNoTextBox4.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox4.TabIndex = 79
        '
        'openIDTextBox4
        '
        Me.openIDTextBox4.Location = New System.Drawing.Point(59, 173)
        Me.openIDTextBox4.Name = "openIDTextBox4"
        Me.openIDTextBox4.ReadOnly = True
        Me.openIDTextBox4.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox4.TabIndex = 78
        Me.openIDTextBox4.TabStop = False
        '
        'openNameTextBox3
        '
        Me.openNameTextBox3.Location = New System.Drawing.Point(252, 147)
        Me.openNameTextBox3.MaxLength = 16
        Me.openNameTextBox3.Name = "openNameTextBox3"
        Me.openNameTextBox3.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox3.TabIndex = 77
        '
        'openTeleNoTextBox3
        '
        Me.openTeleNoTextBox3.Location = New System.Drawing.Point(122, 147)
        Me.openTeleNoTextBox3.MaxLength = 32
        Me.openTeleNoTextBox3.Name = "openTeleNoTextBox3"
        Me.openTeleNoTextBox3.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox3.TabIndex = 76
        '
        'openIDTextBox3
        '
        Me.openIDTextBox3.Location = New System.Drawing.Point(59, 147)
        Me.openIDTextBox3.Name = "openIDTextBox3"
        Me.openIDTextBox3.ReadOnly = True
        Me.openIDTextBox3.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox3.TabIndex = 75
        Me.openIDTextBox3.TabStop = False
        '
        'openNameTextBox2
        '
        Me.openNameTextBox2.Location = New System.Drawing.Point(252, 121)
        Me.openNameTextBox2.MaxLength = 16
        Me.openNameTextBox2.Name = "openNameTextBox2"
        Me.openNameTextBox2.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox2.TabIndex = 74
        '
        'openTeleNoTextBox2
        '
        Me.openTeleNoTextBox2.Location = New System.Drawing.Point(122, 121)
        Me.openTeleNoTextBox2.MaxLength = 32
        Me.openTeleNoTextBox2.Name = "openTeleNoTextBox2"
        Me.openTeleNoTextBox2.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox2.TabIndex = 73
        '
        'openIDTextBox2
        '
        Me.openIDTextBox2.Location = New System.Drawing.Point(59, 121)
        Me.openIDTextBox2.Name = "openIDTextBox2"
        Me.openIDTextBox2.ReadOnly = True
        Me.openIDTextBox2.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox2.TabIndex = 72
        Me.openIDTextBox2.TabStop = False
        '
        'openNameTextBox1
        '
        Me.openNameTextBox1.Location = New System.Drawing.Point(252, 95)
        Me.openNameTextBox1.MaxLength = 16
        Me.openNameTextBox1.Name = "openNameTextBox1"
        Me.openNameTextBox1.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox1.TabIndex = 71
        '
        'openTeleNoTextBox1
        '
        Me.openTeleNoTextBox1.Location = New System.Drawing.Point(122, 95)
        Me.openTeleNoTextBox1.MaxLength = 32
        Me.openTeleNoTextBox1.Name = "openTeleNoTextBox1"
        Me.openTeleNoTextBox1.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox1.TabIndex = 70
        '
        'openIDTextBox1
        '
        Me.openIDTextBox1.Location = New System.Drawing.Point(59, 95)
        Me.openIDTextBox1.Name = "openIDTextBox1"
        Me.openIDTextBox1.ReadOnly = True
        Me.openIDTextBox1.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox1.TabIndex = 69
        Me.openIDTextBox1.TabStop = False
        '
        'openNameTextBox0
        '
        Me.openNameTextBox0.Location = New System.Drawing.Point(252, 69)
        Me.openNameTextBox0.MaxLength = 16
        Me.openNameTextBox0.Name = "openNameTextBox0"
        Me.openNameTextBox0.Size = New System.Drawing.Size(142, 20)
        Me.openNameTextBox0.TabIndex = 68
        '
        'openTeleNoTextBox0
        '
        Me.openTeleNoTextBox0.Location = New System.Drawing.Point(122, 69)
        Me.openTeleNoTextBox0.MaxLength = 32
        Me.openTeleNoTextBox0.Name = "openTeleNoTextBox0"
        Me.openTeleNoTextBox0.Size = New System.Drawing.Size(124, 20)
        Me.openTeleNoTextBox0.TabIndex = 67
        '
        'openIDTextBox0
        '
        Me.openIDTextBox0.Location = New System.Drawing.Point(59, 69)
        Me.openIDTextBox0.Name = "openIDTextBox0"
        Me.openIDTextBox0.ReadOnly = True
        Me.openIDTextBox0.Size = New System.Drawing.Size(57, 20)
        Me.openIDTextBox0.TabIndex = 66
        Me.openIDTextBox0.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(629, 41)
        Me.TextBox1.MaxLength = 6
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 5
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(481, 41)
        Me.TextBox2.MaxLength = 16
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(142, 20)
        Me.TextBox2.TabIndex = 4
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(374, 42)
        Me.TextBox3.MaxLength = 6
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(244, 42)
        Me.TextBox4.MaxLength = 32
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(124, 20)
        Me.TextBox4.TabIndex = 2
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(114, 42)
        Me.TextBox5.MaxLength = 32
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(124, 20)
        Me.TextBox5.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(51, 42)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(57, 20)
        Me.TextBox6.TabIndex = 0
        '
        'datOpenFileDialog
        '
        Me.datOpenFileDialog.Filter = "dat Files|*.dat|All Files|*.*"
        Me.datOpenFileDialog.Title = "OPEN FENMENEX GSM DATA FILE"
        '
        'datSaveFileDialog
        '
        Me.datSaveFileDialog.DefaultExt = "dat"
        Me.datSaveFileDialog.Filter = "dat Files|*.dat|All Files|*.*"
        Me.datSaveFileDialog.Title = "SAVE FENMENEX GSM DATA FILE"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripProgressBar1, Me.infoToolStripStatusLabel, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 546)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(794, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.AutoSize = False
        Me.ToolStripStatusLabel.Image = My.Resources.Resources.Red
        Me.ToolStripStatusLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel.Text = "OFF LINE"
        Me.ToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(300, 16)
        '
        'infoToolStripStatusLabel
        '
        Me.infoToolStripStatusLabel.Name = "infoToolStripStatusLabel"
        Me.infoToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        Me.infoToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'serialTimer
        '
        Me.serialTimer.Interval = 1000
        '
        'updateTimer
        '
        Me.updateTimer.Enabled = True
        Me.updateTimer.Interval = 1000
        '
        'backgroundTimer
        '
        Me.backgroundTimer.Enabled = True
        Me.backgroundTimer.Interval = 5000
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'mainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.mainVXMenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mainVXMenuStrip
        Me.Name = "mainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FENMENEX GSM INTERCOM"
        Me.mainVXMenuStrip.ResumeLayout(False)
        Me.mainVXMenuStrip.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.mainTabPage.ResumeLayout(False)
        Me.mainTabPage.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.commGroupBox.ResumeLayout(False)
        Me.commGroupBox.PerformLayout()
        CType(Me.offlinePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.onlinePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoGroupBox.ResumeLayout(False)
        Me.signalStrengthGroupBox.ResumeLayout(False)
        CType(Me.mobilePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.settingsTabPage.ResumeLayout(False)
        Me.TBGroupBox.ResumeLayout(False)
        Me.TBGroupBox.PerformLayout()
        Me.generalSettingsGroupBox.ResumeLayout(False)
        Me.generalSettingsGroupBox.PerformLayout()
        CType(Me.NUDDTMFTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MicNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpeakerNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpeechBoardVolumeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.modesGroupBox.ResumeLayout(False)
        Me.modesGroupBox.PerformLayout()
        Me.timesGroupBox.ResumeLayout(False)
        Me.timesGroupBox.PerformLayout()
        CType(Me.relayTimeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.callTimeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.autoDialNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.divertTimeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.auxTimeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.callSetupTabPage.ResumeLayout(False)
        Me.callSetupTabPage.PerformLayout()
        CType(Me.TBNumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBNumericUpDown0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dialToOpenTabPage.ResumeLayout(False)
        Me.dialToOpenTabPage.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mainVXMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents VXSerialPort As System.IO.Ports.SerialPort
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents mainTabPage As System.Windows.Forms.TabPage
    Friend WithEvents settingsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents callSetupTabPage As System.Windows.Forms.TabPage
    Friend WithEvents dialToOpenTabPage As System.Windows.Forms.TabPage
    Friend WithEvents callTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents callTimeLabel As System.Windows.Forms.Label
    Friend WithEvents auxTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents auxTimeLabel As System.Windows.Forms.Label
    Friend WithEvents relayTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents relayTimeLabel As System.Windows.Forms.Label
    Friend WithEvents divertTimeLabel As System.Windows.Forms.Label
    Friend WithEvents auxModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents auxModeLabel As System.Windows.Forms.Label
    Friend WithEvents autoDialNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents autoDialLabel As System.Windows.Forms.Label
    Friend WithEvents divertTimeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents timesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents modesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents generalSettingsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents masterCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents masterCodeLabel As System.Windows.Forms.Label
    Friend WithEvents masterNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents masterNumberLabel As System.Windows.Forms.Label
    Friend WithEvents balanceCheckTextBox As System.Windows.Forms.TextBox
    Friend WithEvents balanceCheckLabel As System.Windows.Forms.Label
    Friend WithEvents aux2MessageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents aux2MessageLabel As System.Windows.Forms.Label
    Friend WithEvents IDTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox

    Friend WithEvents accessCodeTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents accessCodeTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox5 As System.Windows.Forms.TextBox

    Friend WithEvents accessCodeTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents aptNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents divertNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents teleNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents IDTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents callSetupVScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents teleNoLabel As System.Windows.Forms.Label
    Friend WithEvents IDLabel As System.Windows.Forms.Label
    Friend WithEvents accessCodeLabel As System.Windows.Forms.Label
    Friend WithEvents nameLabel As System.Windows.Forms.Label
    Friend WithEvents aptNoLabel As System.Windows.Forms.Label
    Friend WithEvents divertNoLabel As System.Windows.Forms.Label
    Friend WithEvents openNameLabel As System.Windows.Forms.Label
    Friend WithEvents openTeleNoLabel As System.Windows.Forms.Label
    Friend WithEvents openIDLabel As System.Windows.Forms.Label
    Friend WithEvents openNameTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents openNameTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openTeleNoTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents openIDTextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents dialToOpenVScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CallSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DialToOpenListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents datOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents datSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mobilePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents infoToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadSettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadCallsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadDialToOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadSettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadCallsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadDialToOpensMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mobileDigLabel2 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel3 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelA As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel9 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel8 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel7 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel6 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel5 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel4 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelB As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel0 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelC As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabel1 As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelD As System.Windows.Forms.Label
    Friend WithEvents mobileDigLabelE As System.Windows.Forms.Label
    Friend WithEvents mobileDisplayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents signalStrengthGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents SigRec1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigRec5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SigButton As System.Windows.Forms.Button
    Friend WithEvents InfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SignalLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceButton As System.Windows.Forms.Button
    Friend WithEvents commGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents offlinePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents onlinePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents commStatusLabel As System.Windows.Forms.Label
    Friend WithEvents commDetectButton As System.Windows.Forms.Button
    Friend WithEvents commRefreshButton As System.Windows.Forms.Button
    Friend WithEvents portsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents serialTimer As System.Windows.Forms.Timer
    Friend WithEvents firmwareButton As System.Windows.Forms.Button
    Friend WithEvents FirmwareLabel As System.Windows.Forms.Label
    Friend WithEvents updateTimer As System.Windows.Forms.Timer
    Friend WithEvents backgroundTimer As System.Windows.Forms.Timer
    Friend WithEvents LaNameNote As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DTOLabel As System.Windows.Forms.Label
    Friend WithEvents OpenIDCheck9 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck8 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck7 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck6 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck5 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck4 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenIDCheck0 As System.Windows.Forms.CheckBox
    Friend WithEvents SpeechBoardModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SpeechBoardVolumeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SpeechBoardModeLabel As System.Windows.Forms.Label
    Friend WithEvents SpeechBoardVolumeLabel As System.Windows.Forms.Label
    Friend WithEvents UploadCallInRangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBoxFromRange As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBoxToRange As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByApartmentNoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByNameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelTypeLabel As System.Windows.Forms.Label
    Friend WithEvents TBLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TBNumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBNumericUpDown0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TBLabel4 As System.Windows.Forms.Label
    Friend WithEvents TBLabel3 As System.Windows.Forms.Label
    Friend WithEvents TBLabel2 As System.Windows.Forms.Label
    Friend WithEvents TBLabel1 As System.Windows.Forms.Label
    Friend WithEvents TBLabel0 As System.Windows.Forms.Label
    Friend WithEvents TBTimeON0 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF0 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBOFFLabel0 As System.Windows.Forms.Label
    Friend WithEvents TBONLabel0 As System.Windows.Forms.Label
    Friend WithEvents TBTimeOFF9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeOFF6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBOFFLabel1 As System.Windows.Forms.Label
    Friend WithEvents TBONLabel1 As System.Windows.Forms.Label
    Friend WithEvents TBTimeOFF5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTimeON5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBLabel9 As System.Windows.Forms.Label
    Friend WithEvents TBLabel8 As System.Windows.Forms.Label
    Friend WithEvents TBLabel7 As System.Windows.Forms.Label
    Friend WithEvents TBLabel6 As System.Windows.Forms.Label
    Friend WithEvents TBLabel5 As System.Windows.Forms.Label
    Friend WithEvents MicNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents MicVolumeLabel As System.Windows.Forms.Label
    Friend WithEvents SpeakerNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SpeakerVolumeLabel As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSilentDialling As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxExtendedDivert As System.Windows.Forms.CheckBox
    Friend WithEvents CBDTMFD1 As System.Windows.Forms.ComboBox
    Friend WithEvents CBDTMFP1 As System.Windows.Forms.ComboBox
    Friend WithEvents LaDTMFD1 As System.Windows.Forms.Label
    Friend WithEvents LaDTMFP1 As System.Windows.Forms.Label
    Friend WithEvents NUDDTMFTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LaDTMFTime As System.Windows.Forms.Label
    Friend WithEvents TBSwitchedDisplay As System.Windows.Forms.TextBox
    Friend WithEvents LaSwitchedDisplay As System.Windows.Forms.Label
    Friend WithEvents TBDisplay As System.Windows.Forms.TextBox
    Friend WithEvents LaDisplay As System.Windows.Forms.Label
    Friend WithEvents CBLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents LaLanguage As System.Windows.Forms.Label
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
