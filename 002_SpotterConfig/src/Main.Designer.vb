Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TabSpotterConfig = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.chkUseCelcius = New System.Windows.Forms.CheckBox
        Me.btnHelp11 = New System.Windows.Forms.Button
        Me.lblDriversInPoints = New System.Windows.Forms.Label
        Me.udDriversInPoints = New System.Windows.Forms.NumericUpDown
        Me.lblBackgroundVolumeValue = New System.Windows.Forms.Label
        Me.lblBackgroundVolume = New System.Windows.Forms.Label
        Me.tbBackgroundVolume = New System.Windows.Forms.TrackBar
        Me.chkISISpotter = New System.Windows.Forms.CheckBox
        Me.btnBackgroundFile = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtBackgroundFile = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboPlayerProfile = New System.Windows.Forms.ComboBox
        Me.chkDynamicDriverNames = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboSoundPack = New System.Windows.Forms.ComboBox
        Me.chkVoiceCommands = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtVolumeDownKey = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtVolumeUpKey = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtNascarModeKey = New System.Windows.Forms.TextBox
        Me.lblSpotterEnableHotKey = New System.Windows.Forms.Label
        Me.txtSpotterEnableHotkey = New System.Windows.Forms.TextBox
        Me.lblVolumeValue = New System.Windows.Forms.Label
        Me.lblVolume = New System.Windows.Forms.Label
        Me.tbVolume = New System.Windows.Forms.TrackBar
        Me.chkNascarMode = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkAnalyzeLap = New System.Windows.Forms.CheckBox
        Me.udCheckMyBest = New System.Windows.Forms.DomainUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.udGapEveryLap = New System.Windows.Forms.NumericUpDown
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.udDriverMonitor = New System.Windows.Forms.DomainUpDown
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.btnHelp21 = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.udDelayCrush = New System.Windows.Forms.NumericUpDown
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.udTimeLapDiff = New System.Windows.Forms.NumericUpDown
        Me.Label37 = New System.Windows.Forms.Label
        Me.udRearDist = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.udWearDiff = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btnHelp22 = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.udTireWearHigh = New System.Windows.Forms.NumericUpDown
        Me.udTireWearLow = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnHelp24 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.udBrakeTempHigh = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.udBrakeTempGood = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.udBrakeTempLow = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnHelp23 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.udTireTempHigh = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.udTireTempGood = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.udTireTempLow = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnSRcpl = New System.Windows.Forms.Button
        Me.lblPTTWarning = New System.Windows.Forms.Label
        Me.chkPushToTalk = New System.Windows.Forms.CheckBox
        Me.chkMergeWithUserCommandFile = New System.Windows.Forms.CheckBox
        Me.btnEditUserCommandList = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnBrowsePilfiusCommandList = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPilfiusCommandList = New System.Windows.Forms.TextBox
        Me.btnBrowsePilfius = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtPilfiusPath = New System.Windows.Forms.TextBox
        Me.tvSpotterCommands = New System.Windows.Forms.TreeView
        Me.Label95 = New System.Windows.Forms.Label
        Me.tvFixedSpotterCommands = New System.Windows.Forms.TreeView
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.chkRadioDisturbence = New System.Windows.Forms.CheckBox
        Me.chkRadioNoise = New System.Windows.Forms.CheckBox
        Me.gbParametricEQ4 = New System.Windows.Forms.GroupBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.udParametricEQ4Gain = New System.Windows.Forms.NumericUpDown
        Me.udParametricEQ4Range = New System.Windows.Forms.NumericUpDown
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.udParametricEQ4Frequency = New System.Windows.Forms.NumericUpDown
        Me.Label94 = New System.Windows.Forms.Label
        Me.chkParametricEQ4Enabled = New System.Windows.Forms.CheckBox
        Me.gbParametricEQ3 = New System.Windows.Forms.GroupBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.udParametricEQ3Gain = New System.Windows.Forms.NumericUpDown
        Me.udParametricEQ3Range = New System.Windows.Forms.NumericUpDown
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.udParametricEQ3Frequency = New System.Windows.Forms.NumericUpDown
        Me.Label89 = New System.Windows.Forms.Label
        Me.chkParametricEQ3Enabled = New System.Windows.Forms.CheckBox
        Me.btnPlaySampleFile = New System.Windows.Forms.Button
        Me.Label82 = New System.Windows.Forms.Label
        Me.udDistorsion = New System.Windows.Forms.NumericUpDown
        Me.udGain = New System.Windows.Forms.NumericUpDown
        Me.gbParametricEQ2 = New System.Windows.Forms.GroupBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.udParametricEQ2Gain = New System.Windows.Forms.NumericUpDown
        Me.udParametricEQ2Range = New System.Windows.Forms.NumericUpDown
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.udParametricEQ2Frequency = New System.Windows.Forms.NumericUpDown
        Me.Label81 = New System.Windows.Forms.Label
        Me.chkParametricEQ2Enabled = New System.Windows.Forms.CheckBox
        Me.gbParametricEQ1 = New System.Windows.Forms.GroupBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.udParametricEQ1Gain = New System.Windows.Forms.NumericUpDown
        Me.udParametricEQ1Range = New System.Windows.Forms.NumericUpDown
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.udParametricEQ1Frequency = New System.Windows.Forms.NumericUpDown
        Me.Label76 = New System.Windows.Forms.Label
        Me.chkParametricEQ1Enabled = New System.Windows.Forms.CheckBox
        Me.gbHighPassFilter = New System.Windows.Forms.GroupBox
        Me.udHighPassFilterSlope = New System.Windows.Forms.NumericUpDown
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.udHighPassFilterFrequency = New System.Windows.Forms.NumericUpDown
        Me.Label73 = New System.Windows.Forms.Label
        Me.chkHighPassFilterEnabled = New System.Windows.Forms.CheckBox
        Me.gbLowPassFilter = New System.Windows.Forms.GroupBox
        Me.udLowPassFilterSlope = New System.Windows.Forms.NumericUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.udLowPassFilterFrequency = New System.Windows.Forms.NumericUpDown
        Me.Label68 = New System.Windows.Forms.Label
        Me.chkLowPassFilterEnabled = New System.Windows.Forms.CheckBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.llSupportForum = New System.Windows.Forms.LinkLabel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.btnHelp62 = New System.Windows.Forms.Button
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtTrackMismatchURL = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtCarMismatchURL = New System.Windows.Forms.TextBox
        Me.chkEnableTrackMismatch = New System.Windows.Forms.CheckBox
        Me.chkEnableCarMismatch = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btnHelp61 = New System.Windows.Forms.Button
        Me.txtrFactorVersion = New System.Windows.Forms.TextBox
        Me.optvOther = New System.Windows.Forms.RadioButton
        Me.optv1_255 = New System.Windows.Forms.RadioButton
        Me.optv1_250 = New System.Windows.Forms.RadioButton
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label103 = New System.Windows.Forms.Label
        Me.btnDeleteShortcut = New System.Windows.Forms.Button
        Me.btnAddShortcut = New System.Windows.Forms.Button
        Me.btnAddTeamspeak = New System.Windows.Forms.Button
        Me.btnAddrFactor = New System.Windows.Forms.Button
        Me.btnLaunchAll = New System.Windows.Forms.Button
        Me.lbApplications = New System.Windows.Forms.ListBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.btnLaunchrFactor = New System.Windows.Forms.Button
        Me.Label106 = New System.Windows.Forms.Label
        Me.txtrFactorServerPort = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.txtrFactorServerAddress = New System.Windows.Forms.TextBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.btnLaunchTeamspeak = New System.Windows.Forms.Button
        Me.Label102 = New System.Windows.Forms.Label
        Me.txtTeamspeakPassword = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.txtTeamspeakLoginName = New System.Windows.Forms.TextBox
        Me.txtTeamspeakNickname = New System.Windows.Forms.TextBox
        Me.txtTeamspeakServerPort = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.txtTeamspeakServerAddress = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.btnHelp81 = New System.Windows.Forms.Button
        Me.btnSaveSetupAs = New System.Windows.Forms.Button
        Me.btnSaveToSetup = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.PitStrat = New SpotterConfig.PitStrategy
        Me.Label51 = New System.Windows.Forms.Label
        Me.optGallons = New System.Windows.Forms.RadioButton
        Me.optLiters = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btnLoadInGameSetup = New System.Windows.Forms.Button
        Me.txtSelectedSetup = New System.Windows.Forms.TextBox
        Me.btnBrowseSetupFile = New System.Windows.Forms.Button
        Me.lblUOM7 = New System.Windows.Forms.Label
        Me.lblUOM6 = New System.Windows.Forms.Label
        Me.lblUOM5 = New System.Windows.Forms.Label
        Me.lblUOM4 = New System.Windows.Forms.Label
        Me.txtSetupPit3 = New System.Windows.Forms.TextBox
        Me.txtSetupPit2 = New System.Windows.Forms.TextBox
        Me.txtSetupPit1 = New System.Windows.Forms.TextBox
        Me.txtSetupPitstops = New System.Windows.Forms.TextBox
        Me.txtSetupInitialFuel = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.lblSelectedSetup = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblUOM3 = New System.Windows.Forms.Label
        Me.lblUOM2 = New System.Windows.Forms.Label
        Me.lblUOM1 = New System.Windows.Forms.Label
        Me.txtTotalFuelNeededAdjusted = New System.Windows.Forms.TextBox
        Me.udSafetyBuffer = New System.Windows.Forms.NumericUpDown
        Me.txtTotalFuelNeeded = New System.Windows.Forms.TextBox
        Me.udNbLapsInRace = New System.Windows.Forms.NumericUpDown
        Me.txtFuelConsumption = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.PilfiusFolderBrowseDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.PilfiusCommandsBrowseDialog = New System.Windows.Forms.OpenFileDialog
        Me.BackgroundFileBrowseDialog = New System.Windows.Forms.OpenFileDialog
        Me.tmrRefreshConsumption = New System.Windows.Forms.Timer(Me.components)
        Me.SetupFileBrowseDialog = New System.Windows.Forms.OpenFileDialog
        Me.SetupSaveDialog = New System.Windows.Forms.SaveFileDialog
        Me.cboSpotterProfile = New System.Windows.Forms.ComboBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.pbELDATIALogo = New System.Windows.Forms.PictureBox
        Me.lblActiveProfile = New System.Windows.Forms.Label
        Me.btnSetAsActive = New System.Windows.Forms.Button
        Me.btnCopyAs = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Label96 = New System.Windows.Forms.Label
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.lblActiveProfileName = New System.Windows.Forms.Label
        Me.TabSpotterConfig.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.udDriversInPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbBackgroundVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.udGapEveryLap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDelayCrush, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTimeLapDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udRearDist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.udWearDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTireWearHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTireWearLow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBrakeTempHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBrakeTempGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBrakeTempLow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTireTempHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTireTempGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTireTempLow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.gbParametricEQ4.SuspendLayout()
        CType(Me.udParametricEQ4Gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ4Range, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ4Frequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbParametricEQ3.SuspendLayout()
        CType(Me.udParametricEQ3Gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ3Range, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ3Frequency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDistorsion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbParametricEQ2.SuspendLayout()
        CType(Me.udParametricEQ2Gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ2Range, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ2Frequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbParametricEQ1.SuspendLayout()
        CType(Me.udParametricEQ1Gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ1Range, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParametricEQ1Frequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbHighPassFilter.SuspendLayout()
        CType(Me.udHighPassFilterSlope, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udHighPassFilterFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLowPassFilter.SuspendLayout()
        CType(Me.udLowPassFilterSlope, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLowPassFilterFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.udSafetyBuffer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udNbLapsInRace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbELDATIALogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabSpotterConfig
        '
        Me.TabSpotterConfig.AccessibleDescription = Nothing
        Me.TabSpotterConfig.AccessibleName = Nothing
        resources.ApplyResources(Me.TabSpotterConfig, "TabSpotterConfig")
        Me.TabSpotterConfig.BackgroundImage = Nothing
        Me.TabSpotterConfig.Controls.Add(Me.TabPage2)
        Me.TabSpotterConfig.Controls.Add(Me.TabPage4)
        Me.TabSpotterConfig.Controls.Add(Me.TabPage1)
        Me.TabSpotterConfig.Controls.Add(Me.TabPage3)
        Me.TabSpotterConfig.Controls.Add(Me.TabPage7)
        Me.TabSpotterConfig.Controls.Add(Me.TabPage6)
        Me.TabSpotterConfig.Controls.Add(Me.TabPage8)
        Me.TabSpotterConfig.Controls.Add(Me.TabPage5)
        Me.TabSpotterConfig.Font = Nothing
        Me.TabSpotterConfig.Multiline = True
        Me.TabSpotterConfig.Name = "TabSpotterConfig"
        Me.TabSpotterConfig.SelectedIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = Nothing
        Me.TabPage2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = Nothing
        Me.TabPage2.Controls.Add(Me.chkUseCelcius)
        Me.TabPage2.Controls.Add(Me.btnHelp11)
        Me.TabPage2.Controls.Add(Me.lblDriversInPoints)
        Me.TabPage2.Controls.Add(Me.udDriversInPoints)
        Me.TabPage2.Controls.Add(Me.lblBackgroundVolumeValue)
        Me.TabPage2.Controls.Add(Me.lblBackgroundVolume)
        Me.TabPage2.Controls.Add(Me.tbBackgroundVolume)
        Me.TabPage2.Controls.Add(Me.chkISISpotter)
        Me.TabPage2.Controls.Add(Me.btnBackgroundFile)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.txtBackgroundFile)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.cboPlayerProfile)
        Me.TabPage2.Controls.Add(Me.chkDynamicDriverNames)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.cboSoundPack)
        Me.TabPage2.Controls.Add(Me.chkVoiceCommands)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.lblVolumeValue)
        Me.TabPage2.Controls.Add(Me.lblVolume)
        Me.TabPage2.Controls.Add(Me.tbVolume)
        Me.TabPage2.Controls.Add(Me.chkNascarMode)
        Me.TabPage2.Font = Nothing
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chkUseCelcius
        '
        Me.chkUseCelcius.AccessibleDescription = Nothing
        Me.chkUseCelcius.AccessibleName = Nothing
        resources.ApplyResources(Me.chkUseCelcius, "chkUseCelcius")
        Me.chkUseCelcius.BackgroundImage = Nothing
        Me.chkUseCelcius.Font = Nothing
        Me.chkUseCelcius.Name = "chkUseCelcius"
        Me.chkUseCelcius.UseVisualStyleBackColor = True
        '
        'btnHelp11
        '
        Me.btnHelp11.AccessibleDescription = Nothing
        Me.btnHelp11.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp11, "btnHelp11")
        Me.btnHelp11.BackgroundImage = Nothing
        Me.btnHelp11.Font = Nothing
        Me.btnHelp11.Name = "btnHelp11"
        Me.btnHelp11.Tag = "Help11"
        Me.btnHelp11.UseVisualStyleBackColor = True
        '
        'lblDriversInPoints
        '
        Me.lblDriversInPoints.AccessibleDescription = Nothing
        Me.lblDriversInPoints.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDriversInPoints, "lblDriversInPoints")
        Me.lblDriversInPoints.Font = Nothing
        Me.lblDriversInPoints.Name = "lblDriversInPoints"
        '
        'udDriversInPoints
        '
        Me.udDriversInPoints.AccessibleDescription = Nothing
        Me.udDriversInPoints.AccessibleName = Nothing
        resources.ApplyResources(Me.udDriversInPoints, "udDriversInPoints")
        Me.udDriversInPoints.Font = Nothing
        Me.udDriversInPoints.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udDriversInPoints.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDriversInPoints.Name = "udDriversInPoints"
        Me.udDriversInPoints.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblBackgroundVolumeValue
        '
        Me.lblBackgroundVolumeValue.AccessibleDescription = Nothing
        Me.lblBackgroundVolumeValue.AccessibleName = Nothing
        resources.ApplyResources(Me.lblBackgroundVolumeValue, "lblBackgroundVolumeValue")
        Me.lblBackgroundVolumeValue.Font = Nothing
        Me.lblBackgroundVolumeValue.Name = "lblBackgroundVolumeValue"
        '
        'lblBackgroundVolume
        '
        Me.lblBackgroundVolume.AccessibleDescription = Nothing
        Me.lblBackgroundVolume.AccessibleName = Nothing
        resources.ApplyResources(Me.lblBackgroundVolume, "lblBackgroundVolume")
        Me.lblBackgroundVolume.Font = Nothing
        Me.lblBackgroundVolume.Name = "lblBackgroundVolume"
        '
        'tbBackgroundVolume
        '
        Me.tbBackgroundVolume.AccessibleDescription = Nothing
        Me.tbBackgroundVolume.AccessibleName = Nothing
        resources.ApplyResources(Me.tbBackgroundVolume, "tbBackgroundVolume")
        Me.tbBackgroundVolume.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tbBackgroundVolume.BackgroundImage = Nothing
        Me.tbBackgroundVolume.Font = Nothing
        Me.tbBackgroundVolume.Maximum = 255
        Me.tbBackgroundVolume.Name = "tbBackgroundVolume"
        Me.tbBackgroundVolume.TickFrequency = 13
        Me.tbBackgroundVolume.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'chkISISpotter
        '
        Me.chkISISpotter.AccessibleDescription = Nothing
        Me.chkISISpotter.AccessibleName = Nothing
        resources.ApplyResources(Me.chkISISpotter, "chkISISpotter")
        Me.chkISISpotter.BackgroundImage = Nothing
        Me.chkISISpotter.Font = Nothing
        Me.chkISISpotter.Name = "chkISISpotter"
        Me.chkISISpotter.UseVisualStyleBackColor = True
        '
        'btnBackgroundFile
        '
        Me.btnBackgroundFile.AccessibleDescription = Nothing
        Me.btnBackgroundFile.AccessibleName = Nothing
        resources.ApplyResources(Me.btnBackgroundFile, "btnBackgroundFile")
        Me.btnBackgroundFile.BackgroundImage = Nothing
        Me.btnBackgroundFile.Font = Nothing
        Me.btnBackgroundFile.Name = "btnBackgroundFile"
        Me.btnBackgroundFile.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = Nothing
        Me.Label34.AccessibleName = Nothing
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Font = Nothing
        Me.Label34.Name = "Label34"
        '
        'txtBackgroundFile
        '
        Me.txtBackgroundFile.AccessibleDescription = Nothing
        Me.txtBackgroundFile.AccessibleName = Nothing
        resources.ApplyResources(Me.txtBackgroundFile, "txtBackgroundFile")
        Me.txtBackgroundFile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtBackgroundFile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.txtBackgroundFile.BackgroundImage = Nothing
        Me.txtBackgroundFile.Font = Nothing
        Me.txtBackgroundFile.Name = "txtBackgroundFile"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Font = Nothing
        Me.Label16.Name = "Label16"
        '
        'cboPlayerProfile
        '
        Me.cboPlayerProfile.AccessibleDescription = Nothing
        Me.cboPlayerProfile.AccessibleName = Nothing
        resources.ApplyResources(Me.cboPlayerProfile, "cboPlayerProfile")
        Me.cboPlayerProfile.BackgroundImage = Nothing
        Me.cboPlayerProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlayerProfile.Font = Nothing
        Me.cboPlayerProfile.FormattingEnabled = True
        Me.cboPlayerProfile.Name = "cboPlayerProfile"
        '
        'chkDynamicDriverNames
        '
        Me.chkDynamicDriverNames.AccessibleDescription = Nothing
        Me.chkDynamicDriverNames.AccessibleName = Nothing
        resources.ApplyResources(Me.chkDynamicDriverNames, "chkDynamicDriverNames")
        Me.chkDynamicDriverNames.BackgroundImage = Nothing
        Me.chkDynamicDriverNames.Font = Nothing
        Me.chkDynamicDriverNames.Name = "chkDynamicDriverNames"
        Me.chkDynamicDriverNames.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'cboSoundPack
        '
        Me.cboSoundPack.AccessibleDescription = Nothing
        Me.cboSoundPack.AccessibleName = Nothing
        resources.ApplyResources(Me.cboSoundPack, "cboSoundPack")
        Me.cboSoundPack.BackgroundImage = Nothing
        Me.cboSoundPack.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSoundPack.Font = Nothing
        Me.cboSoundPack.FormattingEnabled = True
        Me.cboSoundPack.Name = "cboSoundPack"
        '
        'chkVoiceCommands
        '
        Me.chkVoiceCommands.AccessibleDescription = Nothing
        Me.chkVoiceCommands.AccessibleName = Nothing
        resources.ApplyResources(Me.chkVoiceCommands, "chkVoiceCommands")
        Me.chkVoiceCommands.BackgroundImage = Nothing
        Me.chkVoiceCommands.Font = Nothing
        Me.chkVoiceCommands.Name = "chkVoiceCommands"
        Me.chkVoiceCommands.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtVolumeDownKey)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtVolumeUpKey)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtNascarModeKey)
        Me.GroupBox1.Controls.Add(Me.lblSpotterEnableHotKey)
        Me.GroupBox1.Controls.Add(Me.txtSpotterEnableHotkey)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'txtVolumeDownKey
        '
        Me.txtVolumeDownKey.AccessibleDescription = Nothing
        Me.txtVolumeDownKey.AccessibleName = Nothing
        resources.ApplyResources(Me.txtVolumeDownKey, "txtVolumeDownKey")
        Me.txtVolumeDownKey.BackColor = System.Drawing.SystemColors.Control
        Me.txtVolumeDownKey.BackgroundImage = Nothing
        Me.txtVolumeDownKey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVolumeDownKey.Font = Nothing
        Me.txtVolumeDownKey.Name = "txtVolumeDownKey"
        Me.txtVolumeDownKey.ReadOnly = True
        Me.txtVolumeDownKey.TabStop = False
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'txtVolumeUpKey
        '
        Me.txtVolumeUpKey.AccessibleDescription = Nothing
        Me.txtVolumeUpKey.AccessibleName = Nothing
        resources.ApplyResources(Me.txtVolumeUpKey, "txtVolumeUpKey")
        Me.txtVolumeUpKey.BackgroundImage = Nothing
        Me.txtVolumeUpKey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVolumeUpKey.Font = Nothing
        Me.txtVolumeUpKey.Name = "txtVolumeUpKey"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'txtNascarModeKey
        '
        Me.txtNascarModeKey.AccessibleDescription = Nothing
        Me.txtNascarModeKey.AccessibleName = Nothing
        resources.ApplyResources(Me.txtNascarModeKey, "txtNascarModeKey")
        Me.txtNascarModeKey.BackgroundImage = Nothing
        Me.txtNascarModeKey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNascarModeKey.Font = Nothing
        Me.txtNascarModeKey.Name = "txtNascarModeKey"
        '
        'lblSpotterEnableHotKey
        '
        Me.lblSpotterEnableHotKey.AccessibleDescription = Nothing
        Me.lblSpotterEnableHotKey.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSpotterEnableHotKey, "lblSpotterEnableHotKey")
        Me.lblSpotterEnableHotKey.Font = Nothing
        Me.lblSpotterEnableHotKey.Name = "lblSpotterEnableHotKey"
        '
        'txtSpotterEnableHotkey
        '
        Me.txtSpotterEnableHotkey.AccessibleDescription = Nothing
        Me.txtSpotterEnableHotkey.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSpotterEnableHotkey, "txtSpotterEnableHotkey")
        Me.txtSpotterEnableHotkey.BackgroundImage = Nothing
        Me.txtSpotterEnableHotkey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSpotterEnableHotkey.Font = Nothing
        Me.txtSpotterEnableHotkey.Name = "txtSpotterEnableHotkey"
        '
        'lblVolumeValue
        '
        Me.lblVolumeValue.AccessibleDescription = Nothing
        Me.lblVolumeValue.AccessibleName = Nothing
        resources.ApplyResources(Me.lblVolumeValue, "lblVolumeValue")
        Me.lblVolumeValue.Font = Nothing
        Me.lblVolumeValue.Name = "lblVolumeValue"
        '
        'lblVolume
        '
        Me.lblVolume.AccessibleDescription = Nothing
        Me.lblVolume.AccessibleName = Nothing
        resources.ApplyResources(Me.lblVolume, "lblVolume")
        Me.lblVolume.Font = Nothing
        Me.lblVolume.Name = "lblVolume"
        '
        'tbVolume
        '
        Me.tbVolume.AccessibleDescription = Nothing
        Me.tbVolume.AccessibleName = Nothing
        resources.ApplyResources(Me.tbVolume, "tbVolume")
        Me.tbVolume.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tbVolume.BackgroundImage = Nothing
        Me.tbVolume.Font = Nothing
        Me.tbVolume.Maximum = 255
        Me.tbVolume.Name = "tbVolume"
        Me.tbVolume.TickFrequency = 13
        Me.tbVolume.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'chkNascarMode
        '
        Me.chkNascarMode.AccessibleDescription = Nothing
        Me.chkNascarMode.AccessibleName = Nothing
        resources.ApplyResources(Me.chkNascarMode, "chkNascarMode")
        Me.chkNascarMode.BackgroundImage = Nothing
        Me.chkNascarMode.Font = Nothing
        Me.chkNascarMode.Name = "chkNascarMode"
        Me.chkNascarMode.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.AccessibleDescription = Nothing
        Me.TabPage4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackgroundImage = Nothing
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Font = Nothing
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.chkAnalyzeLap)
        Me.GroupBox5.Controls.Add(Me.udCheckMyBest)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.udGapEveryLap)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.udDriverMonitor)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.PictureBox4)
        Me.GroupBox5.Controls.Add(Me.btnHelp21)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.udDelayCrush)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.udTimeLapDiff)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.udRearDist)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Font = Nothing
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'chkAnalyzeLap
        '
        Me.chkAnalyzeLap.AccessibleDescription = Nothing
        Me.chkAnalyzeLap.AccessibleName = Nothing
        resources.ApplyResources(Me.chkAnalyzeLap, "chkAnalyzeLap")
        Me.chkAnalyzeLap.BackgroundImage = Nothing
        Me.chkAnalyzeLap.Font = Nothing
        Me.chkAnalyzeLap.Name = "chkAnalyzeLap"
        Me.chkAnalyzeLap.UseVisualStyleBackColor = True
        '
        'udCheckMyBest
        '
        Me.udCheckMyBest.AccessibleDescription = Nothing
        Me.udCheckMyBest.AccessibleName = Nothing
        resources.ApplyResources(Me.udCheckMyBest, "udCheckMyBest")
        Me.udCheckMyBest.Font = Nothing
        Me.udCheckMyBest.Items.Add(resources.GetString("udCheckMyBest.Items"))
        Me.udCheckMyBest.Items.Add(resources.GetString("udCheckMyBest.Items1"))
        Me.udCheckMyBest.Name = "udCheckMyBest"
        Me.udCheckMyBest.ReadOnly = True
        '
        'Label64
        '
        Me.Label64.AccessibleDescription = Nothing
        Me.Label64.AccessibleName = Nothing
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Font = Nothing
        Me.Label64.Name = "Label64"
        '
        'udGapEveryLap
        '
        Me.udGapEveryLap.AccessibleDescription = Nothing
        Me.udGapEveryLap.AccessibleName = Nothing
        resources.ApplyResources(Me.udGapEveryLap, "udGapEveryLap")
        Me.udGapEveryLap.Font = Nothing
        Me.udGapEveryLap.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udGapEveryLap.Name = "udGapEveryLap"
        Me.udGapEveryLap.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label59
        '
        Me.Label59.AccessibleDescription = Nothing
        Me.Label59.AccessibleName = Nothing
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Font = Nothing
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        Me.Label60.AccessibleDescription = Nothing
        Me.Label60.AccessibleName = Nothing
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Font = Nothing
        Me.Label60.Name = "Label60"
        '
        'udDriverMonitor
        '
        Me.udDriverMonitor.AccessibleDescription = Nothing
        Me.udDriverMonitor.AccessibleName = Nothing
        resources.ApplyResources(Me.udDriverMonitor, "udDriverMonitor")
        Me.udDriverMonitor.Font = Nothing
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items1"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items2"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items3"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items4"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items5"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items6"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items7"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items8"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items9"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items10"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items11"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items12"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items13"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items14"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items15"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items16"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items17"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items18"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items19"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items20"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items21"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items22"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items23"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items24"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items25"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items26"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items27"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items28"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items29"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items30"))
        Me.udDriverMonitor.Items.Add(resources.GetString("udDriverMonitor.Items31"))
        Me.udDriverMonitor.Name = "udDriverMonitor"
        Me.udDriverMonitor.ReadOnly = True
        '
        'Label43
        '
        Me.Label43.AccessibleDescription = Nothing
        Me.Label43.AccessibleName = Nothing
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Font = Nothing
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        Me.Label44.AccessibleDescription = Nothing
        Me.Label44.AccessibleName = Nothing
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Font = Nothing
        Me.Label44.Name = "Label44"
        '
        'PictureBox4
        '
        Me.PictureBox4.AccessibleDescription = Nothing
        Me.PictureBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.BackgroundImage = Nothing
        Me.PictureBox4.Font = Nothing
        Me.PictureBox4.Image = My.Resources.Resources.P5252450
        Me.PictureBox4.ImageLocation = Nothing
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'btnHelp21
        '
        Me.btnHelp21.AccessibleDescription = Nothing
        Me.btnHelp21.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp21, "btnHelp21")
        Me.btnHelp21.BackgroundImage = Nothing
        Me.btnHelp21.Font = Nothing
        Me.btnHelp21.Name = "btnHelp21"
        Me.btnHelp21.Tag = "Help21"
        Me.btnHelp21.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AccessibleDescription = Nothing
        Me.Label40.AccessibleName = Nothing
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Font = Nothing
        Me.Label40.Name = "Label40"
        '
        'udDelayCrush
        '
        Me.udDelayCrush.AccessibleDescription = Nothing
        Me.udDelayCrush.AccessibleName = Nothing
        resources.ApplyResources(Me.udDelayCrush, "udDelayCrush")
        Me.udDelayCrush.DecimalPlaces = 1
        Me.udDelayCrush.Font = Nothing
        Me.udDelayCrush.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udDelayCrush.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udDelayCrush.Name = "udDelayCrush"
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = Nothing
        Me.Label39.AccessibleName = Nothing
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Font = Nothing
        Me.Label39.Name = "Label39"
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = Nothing
        Me.Label38.AccessibleName = Nothing
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Font = Nothing
        Me.Label38.Name = "Label38"
        '
        'udTimeLapDiff
        '
        Me.udTimeLapDiff.AccessibleDescription = Nothing
        Me.udTimeLapDiff.AccessibleName = Nothing
        resources.ApplyResources(Me.udTimeLapDiff, "udTimeLapDiff")
        Me.udTimeLapDiff.DecimalPlaces = 1
        Me.udTimeLapDiff.Font = Nothing
        Me.udTimeLapDiff.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udTimeLapDiff.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.udTimeLapDiff.Name = "udTimeLapDiff"
        '
        'Label37
        '
        Me.Label37.AccessibleDescription = Nothing
        Me.Label37.AccessibleName = Nothing
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Font = Nothing
        Me.Label37.Name = "Label37"
        '
        'udRearDist
        '
        Me.udRearDist.AccessibleDescription = Nothing
        Me.udRearDist.AccessibleName = Nothing
        resources.ApplyResources(Me.udRearDist, "udRearDist")
        Me.udRearDist.DecimalPlaces = 1
        Me.udRearDist.Font = Nothing
        Me.udRearDist.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udRearDist.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udRearDist.Name = "udRearDist"
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Font = Nothing
        Me.Label36.Name = "Label36"
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = Nothing
        Me.Label35.AccessibleName = Nothing
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Font = Nothing
        Me.Label35.Name = "Label35"
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.udWearDiff)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.btnHelp22)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.udTireWearHigh)
        Me.GroupBox4.Controls.Add(Me.udTireWearLow)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Font = Nothing
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label41
        '
        Me.Label41.AccessibleDescription = Nothing
        Me.Label41.AccessibleName = Nothing
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Font = Nothing
        Me.Label41.Name = "Label41"
        '
        'udWearDiff
        '
        Me.udWearDiff.AccessibleDescription = Nothing
        Me.udWearDiff.AccessibleName = Nothing
        resources.ApplyResources(Me.udWearDiff, "udWearDiff")
        Me.udWearDiff.Font = Nothing
        Me.udWearDiff.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udWearDiff.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udWearDiff.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udWearDiff.Name = "udWearDiff"
        Me.udWearDiff.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label42
        '
        Me.Label42.AccessibleDescription = Nothing
        Me.Label42.AccessibleName = Nothing
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Font = Nothing
        Me.Label42.Name = "Label42"
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = Nothing
        Me.PictureBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackgroundImage = Nothing
        Me.PictureBox3.Font = Nothing
        Me.PictureBox3.Image = My.Resources.Resources.Tire_wear
        Me.PictureBox3.ImageLocation = Nothing
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'btnHelp22
        '
        Me.btnHelp22.AccessibleDescription = Nothing
        Me.btnHelp22.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp22, "btnHelp22")
        Me.btnHelp22.BackgroundImage = Nothing
        Me.btnHelp22.Font = Nothing
        Me.btnHelp22.Name = "btnHelp22"
        Me.btnHelp22.Tag = "Help22"
        Me.btnHelp22.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Font = Nothing
        Me.Label32.Name = "Label32"
        '
        'Label33
        '
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Font = Nothing
        Me.Label33.Name = "Label33"
        '
        'udTireWearHigh
        '
        Me.udTireWearHigh.AccessibleDescription = Nothing
        Me.udTireWearHigh.AccessibleName = Nothing
        resources.ApplyResources(Me.udTireWearHigh, "udTireWearHigh")
        Me.udTireWearHigh.Font = Nothing
        Me.udTireWearHigh.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udTireWearHigh.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udTireWearHigh.Name = "udTireWearHigh"
        Me.udTireWearHigh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'udTireWearLow
        '
        Me.udTireWearLow.AccessibleDescription = Nothing
        Me.udTireWearLow.AccessibleName = Nothing
        resources.ApplyResources(Me.udTireWearLow, "udTireWearLow")
        Me.udTireWearLow.Font = Nothing
        Me.udTireWearLow.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udTireWearLow.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.udTireWearLow.Name = "udTireWearLow"
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Font = Nothing
        Me.Label31.Name = "Label31"
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Font = Nothing
        Me.Label30.Name = "Label30"
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.btnHelp24)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.udBrakeTempHigh)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.udBrakeTempGood)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.udBrakeTempLow)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.P050630
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'btnHelp24
        '
        Me.btnHelp24.AccessibleDescription = Nothing
        Me.btnHelp24.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp24, "btnHelp24")
        Me.btnHelp24.BackgroundImage = Nothing
        Me.btnHelp24.Font = Nothing
        Me.btnHelp24.Name = "btnHelp24"
        Me.btnHelp24.Tag = "Help24"
        Me.btnHelp24.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Font = Nothing
        Me.Label22.Name = "Label22"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
        '
        'udBrakeTempHigh
        '
        Me.udBrakeTempHigh.AccessibleDescription = Nothing
        Me.udBrakeTempHigh.AccessibleName = Nothing
        resources.ApplyResources(Me.udBrakeTempHigh, "udBrakeTempHigh")
        Me.udBrakeTempHigh.Font = Nothing
        Me.udBrakeTempHigh.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udBrakeTempHigh.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udBrakeTempHigh.Minimum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.udBrakeTempHigh.Name = "udBrakeTempHigh"
        Me.udBrakeTempHigh.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Font = Nothing
        Me.Label27.Name = "Label27"
        '
        'udBrakeTempGood
        '
        Me.udBrakeTempGood.AccessibleDescription = Nothing
        Me.udBrakeTempGood.AccessibleName = Nothing
        resources.ApplyResources(Me.udBrakeTempGood, "udBrakeTempGood")
        Me.udBrakeTempGood.Font = Nothing
        Me.udBrakeTempGood.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udBrakeTempGood.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udBrakeTempGood.Name = "udBrakeTempGood"
        Me.udBrakeTempGood.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Font = Nothing
        Me.Label28.Name = "Label28"
        '
        'udBrakeTempLow
        '
        Me.udBrakeTempLow.AccessibleDescription = Nothing
        Me.udBrakeTempLow.AccessibleName = Nothing
        resources.ApplyResources(Me.udBrakeTempLow, "udBrakeTempLow")
        Me.udBrakeTempLow.Font = Nothing
        Me.udBrakeTempLow.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udBrakeTempLow.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.udBrakeTempLow.Name = "udBrakeTempLow"
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Font = Nothing
        Me.Label29.Name = "Label29"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.btnHelp23)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.udTireTempHigh)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.udTireTempGood)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.udTireTempLow)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = Nothing
        Me.PictureBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BackgroundImage = Nothing
        Me.PictureBox2.Font = Nothing
        Me.PictureBox2.Image = My.Resources.Resources.Tire_temp
        Me.PictureBox2.ImageLocation = Nothing
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'btnHelp23
        '
        Me.btnHelp23.AccessibleDescription = Nothing
        Me.btnHelp23.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp23, "btnHelp23")
        Me.btnHelp23.BackgroundImage = Nothing
        Me.btnHelp23.Font = Nothing
        Me.btnHelp23.Name = "btnHelp23"
        Me.btnHelp23.Tag = "Help23"
        Me.btnHelp23.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Font = Nothing
        Me.Label26.Name = "Label26"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Font = Nothing
        Me.Label25.Name = "Label25"
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Font = Nothing
        Me.Label24.Name = "Label24"
        '
        'udTireTempHigh
        '
        Me.udTireTempHigh.AccessibleDescription = Nothing
        Me.udTireTempHigh.AccessibleName = Nothing
        resources.ApplyResources(Me.udTireTempHigh, "udTireTempHigh")
        Me.udTireTempHigh.Font = Nothing
        Me.udTireTempHigh.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udTireTempHigh.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udTireTempHigh.Minimum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.udTireTempHigh.Name = "udTireTempHigh"
        Me.udTireTempHigh.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Font = Nothing
        Me.Label21.Name = "Label21"
        '
        'udTireTempGood
        '
        Me.udTireTempGood.AccessibleDescription = Nothing
        Me.udTireTempGood.AccessibleName = Nothing
        resources.ApplyResources(Me.udTireTempGood, "udTireTempGood")
        Me.udTireTempGood.Font = Nothing
        Me.udTireTempGood.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udTireTempGood.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udTireTempGood.Name = "udTireTempGood"
        Me.udTireTempGood.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Font = Nothing
        Me.Label20.Name = "Label20"
        '
        'udTireTempLow
        '
        Me.udTireTempLow.AccessibleDescription = Nothing
        Me.udTireTempLow.AccessibleName = Nothing
        resources.ApplyResources(Me.udTireTempLow, "udTireTempLow")
        Me.udTireTempLow.Font = Nothing
        Me.udTireTempLow.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udTireTempLow.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.udTireTempLow.Name = "udTireTempLow"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = Nothing
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.LayoutPanel)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'LayoutPanel
        '
        Me.LayoutPanel.AccessibleDescription = Nothing
        Me.LayoutPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.LayoutPanel, "LayoutPanel")
        Me.LayoutPanel.BackgroundImage = Nothing
        Me.LayoutPanel.Font = Nothing
        Me.LayoutPanel.Name = "LayoutPanel"
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'Label58
        '
        Me.Label58.AccessibleDescription = Nothing
        Me.Label58.AccessibleName = Nothing
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.BackColor = System.Drawing.Color.LightGray
        Me.Label58.Font = Nothing
        Me.Label58.Name = "Label58"
        '
        'Label57
        '
        Me.Label57.AccessibleDescription = Nothing
        Me.Label57.AccessibleName = Nothing
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.BackColor = System.Drawing.Color.LightGray
        Me.Label57.Font = Nothing
        Me.Label57.Name = "Label57"
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleDescription = Nothing
        Me.TabPage3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackgroundImage = Nothing
        Me.TabPage3.Controls.Add(Me.btnSRcpl)
        Me.TabPage3.Controls.Add(Me.lblPTTWarning)
        Me.TabPage3.Controls.Add(Me.chkPushToTalk)
        Me.TabPage3.Controls.Add(Me.chkMergeWithUserCommandFile)
        Me.TabPage3.Controls.Add(Me.btnEditUserCommandList)
        Me.TabPage3.Controls.Add(Me.btnRemove)
        Me.TabPage3.Controls.Add(Me.btnAdd)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.btnBrowsePilfiusCommandList)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.txtPilfiusCommandList)
        Me.TabPage3.Controls.Add(Me.btnBrowsePilfius)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.txtPilfiusPath)
        Me.TabPage3.Controls.Add(Me.tvSpotterCommands)
        Me.TabPage3.Controls.Add(Me.Label95)
        Me.TabPage3.Controls.Add(Me.tvFixedSpotterCommands)
        Me.TabPage3.Font = Nothing
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnSRcpl
        '
        Me.btnSRcpl.AccessibleDescription = Nothing
        Me.btnSRcpl.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSRcpl, "btnSRcpl")
        Me.btnSRcpl.BackgroundImage = Nothing
        Me.btnSRcpl.Font = Nothing
        Me.btnSRcpl.Name = "btnSRcpl"
        Me.btnSRcpl.UseVisualStyleBackColor = True
        '
        'lblPTTWarning
        '
        Me.lblPTTWarning.AccessibleDescription = Nothing
        Me.lblPTTWarning.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPTTWarning, "lblPTTWarning")
        Me.lblPTTWarning.BackColor = System.Drawing.Color.Yellow
        Me.lblPTTWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPTTWarning.Font = Nothing
        Me.lblPTTWarning.Name = "lblPTTWarning"
        '
        'chkPushToTalk
        '
        Me.chkPushToTalk.AccessibleDescription = Nothing
        Me.chkPushToTalk.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPushToTalk, "chkPushToTalk")
        Me.chkPushToTalk.BackgroundImage = Nothing
        Me.chkPushToTalk.Font = Nothing
        Me.chkPushToTalk.Name = "chkPushToTalk"
        Me.chkPushToTalk.UseVisualStyleBackColor = True
        '
        'chkMergeWithUserCommandFile
        '
        Me.chkMergeWithUserCommandFile.AccessibleDescription = Nothing
        Me.chkMergeWithUserCommandFile.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMergeWithUserCommandFile, "chkMergeWithUserCommandFile")
        Me.chkMergeWithUserCommandFile.BackgroundImage = Nothing
        Me.chkMergeWithUserCommandFile.Font = Nothing
        Me.chkMergeWithUserCommandFile.Name = "chkMergeWithUserCommandFile"
        Me.chkMergeWithUserCommandFile.UseVisualStyleBackColor = True
        '
        'btnEditUserCommandList
        '
        Me.btnEditUserCommandList.AccessibleDescription = Nothing
        Me.btnEditUserCommandList.AccessibleName = Nothing
        resources.ApplyResources(Me.btnEditUserCommandList, "btnEditUserCommandList")
        Me.btnEditUserCommandList.BackgroundImage = Nothing
        Me.btnEditUserCommandList.Font = Nothing
        Me.btnEditUserCommandList.Name = "btnEditUserCommandList"
        Me.btnEditUserCommandList.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.AccessibleDescription = Nothing
        Me.btnRemove.AccessibleName = Nothing
        resources.ApplyResources(Me.btnRemove, "btnRemove")
        Me.btnRemove.BackgroundImage = Nothing
        Me.btnRemove.Font = Nothing
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleDescription = Nothing
        Me.btnAdd.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.BackgroundImage = Nothing
        Me.btnAdd.Font = Nothing
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        '
        'btnBrowsePilfiusCommandList
        '
        Me.btnBrowsePilfiusCommandList.AccessibleDescription = Nothing
        Me.btnBrowsePilfiusCommandList.AccessibleName = Nothing
        resources.ApplyResources(Me.btnBrowsePilfiusCommandList, "btnBrowsePilfiusCommandList")
        Me.btnBrowsePilfiusCommandList.BackgroundImage = Nothing
        Me.btnBrowsePilfiusCommandList.Font = Nothing
        Me.btnBrowsePilfiusCommandList.Name = "btnBrowsePilfiusCommandList"
        Me.btnBrowsePilfiusCommandList.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'txtPilfiusCommandList
        '
        Me.txtPilfiusCommandList.AccessibleDescription = Nothing
        Me.txtPilfiusCommandList.AccessibleName = Nothing
        resources.ApplyResources(Me.txtPilfiusCommandList, "txtPilfiusCommandList")
        Me.txtPilfiusCommandList.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPilfiusCommandList.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.txtPilfiusCommandList.BackgroundImage = Nothing
        Me.txtPilfiusCommandList.Font = Nothing
        Me.txtPilfiusCommandList.Name = "txtPilfiusCommandList"
        '
        'btnBrowsePilfius
        '
        Me.btnBrowsePilfius.AccessibleDescription = Nothing
        Me.btnBrowsePilfius.AccessibleName = Nothing
        resources.ApplyResources(Me.btnBrowsePilfius, "btnBrowsePilfius")
        Me.btnBrowsePilfius.BackgroundImage = Nothing
        Me.btnBrowsePilfius.Font = Nothing
        Me.btnBrowsePilfius.Name = "btnBrowsePilfius"
        Me.btnBrowsePilfius.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'txtPilfiusPath
        '
        Me.txtPilfiusPath.AccessibleDescription = Nothing
        Me.txtPilfiusPath.AccessibleName = Nothing
        resources.ApplyResources(Me.txtPilfiusPath, "txtPilfiusPath")
        Me.txtPilfiusPath.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPilfiusPath.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.txtPilfiusPath.BackgroundImage = Nothing
        Me.txtPilfiusPath.Font = Nothing
        Me.txtPilfiusPath.Name = "txtPilfiusPath"
        '
        'tvSpotterCommands
        '
        Me.tvSpotterCommands.AccessibleDescription = Nothing
        Me.tvSpotterCommands.AccessibleName = Nothing
        resources.ApplyResources(Me.tvSpotterCommands, "tvSpotterCommands")
        Me.tvSpotterCommands.BackgroundImage = Nothing
        Me.tvSpotterCommands.Font = Nothing
        Me.tvSpotterCommands.FullRowSelect = True
        Me.tvSpotterCommands.HideSelection = False
        Me.tvSpotterCommands.Name = "tvSpotterCommands"
        '
        'Label95
        '
        Me.Label95.AccessibleDescription = Nothing
        Me.Label95.AccessibleName = Nothing
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Font = Nothing
        Me.Label95.Name = "Label95"
        '
        'tvFixedSpotterCommands
        '
        Me.tvFixedSpotterCommands.AccessibleDescription = Nothing
        Me.tvFixedSpotterCommands.AccessibleName = Nothing
        resources.ApplyResources(Me.tvFixedSpotterCommands, "tvFixedSpotterCommands")
        Me.tvFixedSpotterCommands.BackgroundImage = Nothing
        Me.tvFixedSpotterCommands.Font = Nothing
        Me.tvFixedSpotterCommands.FullRowSelect = True
        Me.tvFixedSpotterCommands.HideSelection = False
        Me.tvFixedSpotterCommands.Name = "tvFixedSpotterCommands"
        '
        'TabPage7
        '
        Me.TabPage7.AccessibleDescription = Nothing
        Me.TabPage7.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.BackgroundImage = Nothing
        Me.TabPage7.Controls.Add(Me.chkRadioDisturbence)
        Me.TabPage7.Controls.Add(Me.chkRadioNoise)
        Me.TabPage7.Controls.Add(Me.gbParametricEQ4)
        Me.TabPage7.Controls.Add(Me.gbParametricEQ3)
        Me.TabPage7.Controls.Add(Me.btnPlaySampleFile)
        Me.TabPage7.Controls.Add(Me.Label82)
        Me.TabPage7.Controls.Add(Me.udDistorsion)
        Me.TabPage7.Controls.Add(Me.udGain)
        Me.TabPage7.Controls.Add(Me.gbParametricEQ2)
        Me.TabPage7.Controls.Add(Me.gbParametricEQ1)
        Me.TabPage7.Controls.Add(Me.gbHighPassFilter)
        Me.TabPage7.Controls.Add(Me.gbLowPassFilter)
        Me.TabPage7.Controls.Add(Me.Label67)
        Me.TabPage7.Controls.Add(Me.Label66)
        Me.TabPage7.Font = Nothing
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'chkRadioDisturbence
        '
        Me.chkRadioDisturbence.AccessibleDescription = Nothing
        Me.chkRadioDisturbence.AccessibleName = Nothing
        resources.ApplyResources(Me.chkRadioDisturbence, "chkRadioDisturbence")
        Me.chkRadioDisturbence.BackgroundImage = Nothing
        Me.chkRadioDisturbence.Font = Nothing
        Me.chkRadioDisturbence.Name = "chkRadioDisturbence"
        Me.chkRadioDisturbence.UseVisualStyleBackColor = True
        '
        'chkRadioNoise
        '
        Me.chkRadioNoise.AccessibleDescription = Nothing
        Me.chkRadioNoise.AccessibleName = Nothing
        resources.ApplyResources(Me.chkRadioNoise, "chkRadioNoise")
        Me.chkRadioNoise.BackgroundImage = Nothing
        Me.chkRadioNoise.Font = Nothing
        Me.chkRadioNoise.Name = "chkRadioNoise"
        Me.chkRadioNoise.UseVisualStyleBackColor = True
        '
        'gbParametricEQ4
        '
        Me.gbParametricEQ4.AccessibleDescription = Nothing
        Me.gbParametricEQ4.AccessibleName = Nothing
        resources.ApplyResources(Me.gbParametricEQ4, "gbParametricEQ4")
        Me.gbParametricEQ4.BackgroundImage = Nothing
        Me.gbParametricEQ4.Controls.Add(Me.Label90)
        Me.gbParametricEQ4.Controls.Add(Me.Label91)
        Me.gbParametricEQ4.Controls.Add(Me.udParametricEQ4Gain)
        Me.gbParametricEQ4.Controls.Add(Me.udParametricEQ4Range)
        Me.gbParametricEQ4.Controls.Add(Me.Label92)
        Me.gbParametricEQ4.Controls.Add(Me.Label93)
        Me.gbParametricEQ4.Controls.Add(Me.udParametricEQ4Frequency)
        Me.gbParametricEQ4.Controls.Add(Me.Label94)
        Me.gbParametricEQ4.Controls.Add(Me.chkParametricEQ4Enabled)
        Me.gbParametricEQ4.Font = Nothing
        Me.gbParametricEQ4.Name = "gbParametricEQ4"
        Me.gbParametricEQ4.TabStop = False
        '
        'Label90
        '
        Me.Label90.AccessibleDescription = Nothing
        Me.Label90.AccessibleName = Nothing
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Font = Nothing
        Me.Label90.Name = "Label90"
        '
        'Label91
        '
        Me.Label91.AccessibleDescription = Nothing
        Me.Label91.AccessibleName = Nothing
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Font = Nothing
        Me.Label91.Name = "Label91"
        '
        'udParametricEQ4Gain
        '
        Me.udParametricEQ4Gain.AccessibleDescription = Nothing
        Me.udParametricEQ4Gain.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ4Gain, "udParametricEQ4Gain")
        Me.udParametricEQ4Gain.DecimalPlaces = 1
        Me.udParametricEQ4Gain.Font = Nothing
        Me.udParametricEQ4Gain.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udParametricEQ4Gain.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.udParametricEQ4Gain.Name = "udParametricEQ4Gain"
        '
        'udParametricEQ4Range
        '
        Me.udParametricEQ4Range.AccessibleDescription = Nothing
        Me.udParametricEQ4Range.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ4Range, "udParametricEQ4Range")
        Me.udParametricEQ4Range.DecimalPlaces = 1
        Me.udParametricEQ4Range.Font = Nothing
        Me.udParametricEQ4Range.Maximum = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.udParametricEQ4Range.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udParametricEQ4Range.Name = "udParametricEQ4Range"
        Me.udParametricEQ4Range.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Label92
        '
        Me.Label92.AccessibleDescription = Nothing
        Me.Label92.AccessibleName = Nothing
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Font = Nothing
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        Me.Label93.AccessibleDescription = Nothing
        Me.Label93.AccessibleName = Nothing
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Font = Nothing
        Me.Label93.Name = "Label93"
        '
        'udParametricEQ4Frequency
        '
        Me.udParametricEQ4Frequency.AccessibleDescription = Nothing
        Me.udParametricEQ4Frequency.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ4Frequency, "udParametricEQ4Frequency")
        Me.udParametricEQ4Frequency.Font = Nothing
        Me.udParametricEQ4Frequency.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.udParametricEQ4Frequency.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udParametricEQ4Frequency.Name = "udParametricEQ4Frequency"
        Me.udParametricEQ4Frequency.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label94
        '
        Me.Label94.AccessibleDescription = Nothing
        Me.Label94.AccessibleName = Nothing
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Font = Nothing
        Me.Label94.Name = "Label94"
        '
        'chkParametricEQ4Enabled
        '
        Me.chkParametricEQ4Enabled.AccessibleDescription = Nothing
        Me.chkParametricEQ4Enabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkParametricEQ4Enabled, "chkParametricEQ4Enabled")
        Me.chkParametricEQ4Enabled.BackgroundImage = Nothing
        Me.chkParametricEQ4Enabled.Font = Nothing
        Me.chkParametricEQ4Enabled.Name = "chkParametricEQ4Enabled"
        Me.chkParametricEQ4Enabled.UseVisualStyleBackColor = True
        '
        'gbParametricEQ3
        '
        Me.gbParametricEQ3.AccessibleDescription = Nothing
        Me.gbParametricEQ3.AccessibleName = Nothing
        resources.ApplyResources(Me.gbParametricEQ3, "gbParametricEQ3")
        Me.gbParametricEQ3.BackgroundImage = Nothing
        Me.gbParametricEQ3.Controls.Add(Me.Label85)
        Me.gbParametricEQ3.Controls.Add(Me.Label86)
        Me.gbParametricEQ3.Controls.Add(Me.udParametricEQ3Gain)
        Me.gbParametricEQ3.Controls.Add(Me.udParametricEQ3Range)
        Me.gbParametricEQ3.Controls.Add(Me.Label87)
        Me.gbParametricEQ3.Controls.Add(Me.Label88)
        Me.gbParametricEQ3.Controls.Add(Me.udParametricEQ3Frequency)
        Me.gbParametricEQ3.Controls.Add(Me.Label89)
        Me.gbParametricEQ3.Controls.Add(Me.chkParametricEQ3Enabled)
        Me.gbParametricEQ3.Font = Nothing
        Me.gbParametricEQ3.Name = "gbParametricEQ3"
        Me.gbParametricEQ3.TabStop = False
        '
        'Label85
        '
        Me.Label85.AccessibleDescription = Nothing
        Me.Label85.AccessibleName = Nothing
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Font = Nothing
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        Me.Label86.AccessibleDescription = Nothing
        Me.Label86.AccessibleName = Nothing
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Font = Nothing
        Me.Label86.Name = "Label86"
        '
        'udParametricEQ3Gain
        '
        Me.udParametricEQ3Gain.AccessibleDescription = Nothing
        Me.udParametricEQ3Gain.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ3Gain, "udParametricEQ3Gain")
        Me.udParametricEQ3Gain.DecimalPlaces = 1
        Me.udParametricEQ3Gain.Font = Nothing
        Me.udParametricEQ3Gain.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udParametricEQ3Gain.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.udParametricEQ3Gain.Name = "udParametricEQ3Gain"
        '
        'udParametricEQ3Range
        '
        Me.udParametricEQ3Range.AccessibleDescription = Nothing
        Me.udParametricEQ3Range.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ3Range, "udParametricEQ3Range")
        Me.udParametricEQ3Range.DecimalPlaces = 1
        Me.udParametricEQ3Range.Font = Nothing
        Me.udParametricEQ3Range.Maximum = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.udParametricEQ3Range.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udParametricEQ3Range.Name = "udParametricEQ3Range"
        Me.udParametricEQ3Range.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Label87
        '
        Me.Label87.AccessibleDescription = Nothing
        Me.Label87.AccessibleName = Nothing
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Font = Nothing
        Me.Label87.Name = "Label87"
        '
        'Label88
        '
        Me.Label88.AccessibleDescription = Nothing
        Me.Label88.AccessibleName = Nothing
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Font = Nothing
        Me.Label88.Name = "Label88"
        '
        'udParametricEQ3Frequency
        '
        Me.udParametricEQ3Frequency.AccessibleDescription = Nothing
        Me.udParametricEQ3Frequency.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ3Frequency, "udParametricEQ3Frequency")
        Me.udParametricEQ3Frequency.Font = Nothing
        Me.udParametricEQ3Frequency.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.udParametricEQ3Frequency.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udParametricEQ3Frequency.Name = "udParametricEQ3Frequency"
        Me.udParametricEQ3Frequency.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label89
        '
        Me.Label89.AccessibleDescription = Nothing
        Me.Label89.AccessibleName = Nothing
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Font = Nothing
        Me.Label89.Name = "Label89"
        '
        'chkParametricEQ3Enabled
        '
        Me.chkParametricEQ3Enabled.AccessibleDescription = Nothing
        Me.chkParametricEQ3Enabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkParametricEQ3Enabled, "chkParametricEQ3Enabled")
        Me.chkParametricEQ3Enabled.BackgroundImage = Nothing
        Me.chkParametricEQ3Enabled.Font = Nothing
        Me.chkParametricEQ3Enabled.Name = "chkParametricEQ3Enabled"
        Me.chkParametricEQ3Enabled.UseVisualStyleBackColor = True
        '
        'btnPlaySampleFile
        '
        Me.btnPlaySampleFile.AccessibleDescription = Nothing
        Me.btnPlaySampleFile.AccessibleName = Nothing
        resources.ApplyResources(Me.btnPlaySampleFile, "btnPlaySampleFile")
        Me.btnPlaySampleFile.BackgroundImage = Nothing
        Me.btnPlaySampleFile.Font = Nothing
        Me.btnPlaySampleFile.Name = "btnPlaySampleFile"
        Me.btnPlaySampleFile.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AccessibleDescription = Nothing
        Me.Label82.AccessibleName = Nothing
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Font = Nothing
        Me.Label82.Name = "Label82"
        '
        'udDistorsion
        '
        Me.udDistorsion.AccessibleDescription = Nothing
        Me.udDistorsion.AccessibleName = Nothing
        resources.ApplyResources(Me.udDistorsion, "udDistorsion")
        Me.udDistorsion.Font = Nothing
        Me.udDistorsion.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udDistorsion.Name = "udDistorsion"
        '
        'udGain
        '
        Me.udGain.AccessibleDescription = Nothing
        Me.udGain.AccessibleName = Nothing
        resources.ApplyResources(Me.udGain, "udGain")
        Me.udGain.Font = Nothing
        Me.udGain.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udGain.Name = "udGain"
        '
        'gbParametricEQ2
        '
        Me.gbParametricEQ2.AccessibleDescription = Nothing
        Me.gbParametricEQ2.AccessibleName = Nothing
        resources.ApplyResources(Me.gbParametricEQ2, "gbParametricEQ2")
        Me.gbParametricEQ2.BackgroundImage = Nothing
        Me.gbParametricEQ2.Controls.Add(Me.Label84)
        Me.gbParametricEQ2.Controls.Add(Me.Label78)
        Me.gbParametricEQ2.Controls.Add(Me.udParametricEQ2Gain)
        Me.gbParametricEQ2.Controls.Add(Me.udParametricEQ2Range)
        Me.gbParametricEQ2.Controls.Add(Me.Label79)
        Me.gbParametricEQ2.Controls.Add(Me.Label80)
        Me.gbParametricEQ2.Controls.Add(Me.udParametricEQ2Frequency)
        Me.gbParametricEQ2.Controls.Add(Me.Label81)
        Me.gbParametricEQ2.Controls.Add(Me.chkParametricEQ2Enabled)
        Me.gbParametricEQ2.Font = Nothing
        Me.gbParametricEQ2.Name = "gbParametricEQ2"
        Me.gbParametricEQ2.TabStop = False
        '
        'Label84
        '
        Me.Label84.AccessibleDescription = Nothing
        Me.Label84.AccessibleName = Nothing
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Font = Nothing
        Me.Label84.Name = "Label84"
        '
        'Label78
        '
        Me.Label78.AccessibleDescription = Nothing
        Me.Label78.AccessibleName = Nothing
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Font = Nothing
        Me.Label78.Name = "Label78"
        '
        'udParametricEQ2Gain
        '
        Me.udParametricEQ2Gain.AccessibleDescription = Nothing
        Me.udParametricEQ2Gain.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ2Gain, "udParametricEQ2Gain")
        Me.udParametricEQ2Gain.DecimalPlaces = 1
        Me.udParametricEQ2Gain.Font = Nothing
        Me.udParametricEQ2Gain.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udParametricEQ2Gain.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.udParametricEQ2Gain.Name = "udParametricEQ2Gain"
        '
        'udParametricEQ2Range
        '
        Me.udParametricEQ2Range.AccessibleDescription = Nothing
        Me.udParametricEQ2Range.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ2Range, "udParametricEQ2Range")
        Me.udParametricEQ2Range.DecimalPlaces = 1
        Me.udParametricEQ2Range.Font = Nothing
        Me.udParametricEQ2Range.Maximum = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.udParametricEQ2Range.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udParametricEQ2Range.Name = "udParametricEQ2Range"
        Me.udParametricEQ2Range.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Label79
        '
        Me.Label79.AccessibleDescription = Nothing
        Me.Label79.AccessibleName = Nothing
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Font = Nothing
        Me.Label79.Name = "Label79"
        '
        'Label80
        '
        Me.Label80.AccessibleDescription = Nothing
        Me.Label80.AccessibleName = Nothing
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Font = Nothing
        Me.Label80.Name = "Label80"
        '
        'udParametricEQ2Frequency
        '
        Me.udParametricEQ2Frequency.AccessibleDescription = Nothing
        Me.udParametricEQ2Frequency.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ2Frequency, "udParametricEQ2Frequency")
        Me.udParametricEQ2Frequency.Font = Nothing
        Me.udParametricEQ2Frequency.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.udParametricEQ2Frequency.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udParametricEQ2Frequency.Name = "udParametricEQ2Frequency"
        Me.udParametricEQ2Frequency.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label81
        '
        Me.Label81.AccessibleDescription = Nothing
        Me.Label81.AccessibleName = Nothing
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Font = Nothing
        Me.Label81.Name = "Label81"
        '
        'chkParametricEQ2Enabled
        '
        Me.chkParametricEQ2Enabled.AccessibleDescription = Nothing
        Me.chkParametricEQ2Enabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkParametricEQ2Enabled, "chkParametricEQ2Enabled")
        Me.chkParametricEQ2Enabled.BackgroundImage = Nothing
        Me.chkParametricEQ2Enabled.Font = Nothing
        Me.chkParametricEQ2Enabled.Name = "chkParametricEQ2Enabled"
        Me.chkParametricEQ2Enabled.UseVisualStyleBackColor = True
        '
        'gbParametricEQ1
        '
        Me.gbParametricEQ1.AccessibleDescription = Nothing
        Me.gbParametricEQ1.AccessibleName = Nothing
        resources.ApplyResources(Me.gbParametricEQ1, "gbParametricEQ1")
        Me.gbParametricEQ1.BackgroundImage = Nothing
        Me.gbParametricEQ1.Controls.Add(Me.Label83)
        Me.gbParametricEQ1.Controls.Add(Me.Label77)
        Me.gbParametricEQ1.Controls.Add(Me.udParametricEQ1Gain)
        Me.gbParametricEQ1.Controls.Add(Me.udParametricEQ1Range)
        Me.gbParametricEQ1.Controls.Add(Me.Label74)
        Me.gbParametricEQ1.Controls.Add(Me.Label75)
        Me.gbParametricEQ1.Controls.Add(Me.udParametricEQ1Frequency)
        Me.gbParametricEQ1.Controls.Add(Me.Label76)
        Me.gbParametricEQ1.Controls.Add(Me.chkParametricEQ1Enabled)
        Me.gbParametricEQ1.Font = Nothing
        Me.gbParametricEQ1.Name = "gbParametricEQ1"
        Me.gbParametricEQ1.TabStop = False
        '
        'Label83
        '
        Me.Label83.AccessibleDescription = Nothing
        Me.Label83.AccessibleName = Nothing
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Font = Nothing
        Me.Label83.Name = "Label83"
        '
        'Label77
        '
        Me.Label77.AccessibleDescription = Nothing
        Me.Label77.AccessibleName = Nothing
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Font = Nothing
        Me.Label77.Name = "Label77"
        '
        'udParametricEQ1Gain
        '
        Me.udParametricEQ1Gain.AccessibleDescription = Nothing
        Me.udParametricEQ1Gain.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ1Gain, "udParametricEQ1Gain")
        Me.udParametricEQ1Gain.DecimalPlaces = 1
        Me.udParametricEQ1Gain.Font = Nothing
        Me.udParametricEQ1Gain.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udParametricEQ1Gain.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.udParametricEQ1Gain.Name = "udParametricEQ1Gain"
        '
        'udParametricEQ1Range
        '
        Me.udParametricEQ1Range.AccessibleDescription = Nothing
        Me.udParametricEQ1Range.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ1Range, "udParametricEQ1Range")
        Me.udParametricEQ1Range.DecimalPlaces = 1
        Me.udParametricEQ1Range.Font = Nothing
        Me.udParametricEQ1Range.Maximum = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.udParametricEQ1Range.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udParametricEQ1Range.Name = "udParametricEQ1Range"
        Me.udParametricEQ1Range.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Label74
        '
        Me.Label74.AccessibleDescription = Nothing
        Me.Label74.AccessibleName = Nothing
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Font = Nothing
        Me.Label74.Name = "Label74"
        '
        'Label75
        '
        Me.Label75.AccessibleDescription = Nothing
        Me.Label75.AccessibleName = Nothing
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Font = Nothing
        Me.Label75.Name = "Label75"
        '
        'udParametricEQ1Frequency
        '
        Me.udParametricEQ1Frequency.AccessibleDescription = Nothing
        Me.udParametricEQ1Frequency.AccessibleName = Nothing
        resources.ApplyResources(Me.udParametricEQ1Frequency, "udParametricEQ1Frequency")
        Me.udParametricEQ1Frequency.Font = Nothing
        Me.udParametricEQ1Frequency.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.udParametricEQ1Frequency.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udParametricEQ1Frequency.Name = "udParametricEQ1Frequency"
        Me.udParametricEQ1Frequency.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label76
        '
        Me.Label76.AccessibleDescription = Nothing
        Me.Label76.AccessibleName = Nothing
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Font = Nothing
        Me.Label76.Name = "Label76"
        '
        'chkParametricEQ1Enabled
        '
        Me.chkParametricEQ1Enabled.AccessibleDescription = Nothing
        Me.chkParametricEQ1Enabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkParametricEQ1Enabled, "chkParametricEQ1Enabled")
        Me.chkParametricEQ1Enabled.BackgroundImage = Nothing
        Me.chkParametricEQ1Enabled.Font = Nothing
        Me.chkParametricEQ1Enabled.Name = "chkParametricEQ1Enabled"
        Me.chkParametricEQ1Enabled.UseVisualStyleBackColor = True
        '
        'gbHighPassFilter
        '
        Me.gbHighPassFilter.AccessibleDescription = Nothing
        Me.gbHighPassFilter.AccessibleName = Nothing
        resources.ApplyResources(Me.gbHighPassFilter, "gbHighPassFilter")
        Me.gbHighPassFilter.BackgroundImage = Nothing
        Me.gbHighPassFilter.Controls.Add(Me.udHighPassFilterSlope)
        Me.gbHighPassFilter.Controls.Add(Me.Label71)
        Me.gbHighPassFilter.Controls.Add(Me.Label72)
        Me.gbHighPassFilter.Controls.Add(Me.udHighPassFilterFrequency)
        Me.gbHighPassFilter.Controls.Add(Me.Label73)
        Me.gbHighPassFilter.Controls.Add(Me.chkHighPassFilterEnabled)
        Me.gbHighPassFilter.Font = Nothing
        Me.gbHighPassFilter.Name = "gbHighPassFilter"
        Me.gbHighPassFilter.TabStop = False
        '
        'udHighPassFilterSlope
        '
        Me.udHighPassFilterSlope.AccessibleDescription = Nothing
        Me.udHighPassFilterSlope.AccessibleName = Nothing
        resources.ApplyResources(Me.udHighPassFilterSlope, "udHighPassFilterSlope")
        Me.udHighPassFilterSlope.Font = Nothing
        Me.udHighPassFilterSlope.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udHighPassFilterSlope.Name = "udHighPassFilterSlope"
        Me.udHighPassFilterSlope.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label71
        '
        Me.Label71.AccessibleDescription = Nothing
        Me.Label71.AccessibleName = Nothing
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Font = Nothing
        Me.Label71.Name = "Label71"
        '
        'Label72
        '
        Me.Label72.AccessibleDescription = Nothing
        Me.Label72.AccessibleName = Nothing
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Font = Nothing
        Me.Label72.Name = "Label72"
        '
        'udHighPassFilterFrequency
        '
        Me.udHighPassFilterFrequency.AccessibleDescription = Nothing
        Me.udHighPassFilterFrequency.AccessibleName = Nothing
        resources.ApplyResources(Me.udHighPassFilterFrequency, "udHighPassFilterFrequency")
        Me.udHighPassFilterFrequency.Font = Nothing
        Me.udHighPassFilterFrequency.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.udHighPassFilterFrequency.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udHighPassFilterFrequency.Name = "udHighPassFilterFrequency"
        Me.udHighPassFilterFrequency.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label73
        '
        Me.Label73.AccessibleDescription = Nothing
        Me.Label73.AccessibleName = Nothing
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Font = Nothing
        Me.Label73.Name = "Label73"
        '
        'chkHighPassFilterEnabled
        '
        Me.chkHighPassFilterEnabled.AccessibleDescription = Nothing
        Me.chkHighPassFilterEnabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkHighPassFilterEnabled, "chkHighPassFilterEnabled")
        Me.chkHighPassFilterEnabled.BackgroundImage = Nothing
        Me.chkHighPassFilterEnabled.Font = Nothing
        Me.chkHighPassFilterEnabled.Name = "chkHighPassFilterEnabled"
        Me.chkHighPassFilterEnabled.UseVisualStyleBackColor = True
        '
        'gbLowPassFilter
        '
        Me.gbLowPassFilter.AccessibleDescription = Nothing
        Me.gbLowPassFilter.AccessibleName = Nothing
        resources.ApplyResources(Me.gbLowPassFilter, "gbLowPassFilter")
        Me.gbLowPassFilter.BackgroundImage = Nothing
        Me.gbLowPassFilter.Controls.Add(Me.udLowPassFilterSlope)
        Me.gbLowPassFilter.Controls.Add(Me.Label70)
        Me.gbLowPassFilter.Controls.Add(Me.Label69)
        Me.gbLowPassFilter.Controls.Add(Me.udLowPassFilterFrequency)
        Me.gbLowPassFilter.Controls.Add(Me.Label68)
        Me.gbLowPassFilter.Controls.Add(Me.chkLowPassFilterEnabled)
        Me.gbLowPassFilter.Font = Nothing
        Me.gbLowPassFilter.Name = "gbLowPassFilter"
        Me.gbLowPassFilter.TabStop = False
        '
        'udLowPassFilterSlope
        '
        Me.udLowPassFilterSlope.AccessibleDescription = Nothing
        Me.udLowPassFilterSlope.AccessibleName = Nothing
        resources.ApplyResources(Me.udLowPassFilterSlope, "udLowPassFilterSlope")
        Me.udLowPassFilterSlope.Font = Nothing
        Me.udLowPassFilterSlope.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udLowPassFilterSlope.Name = "udLowPassFilterSlope"
        Me.udLowPassFilterSlope.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label70
        '
        Me.Label70.AccessibleDescription = Nothing
        Me.Label70.AccessibleName = Nothing
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Font = Nothing
        Me.Label70.Name = "Label70"
        '
        'Label69
        '
        Me.Label69.AccessibleDescription = Nothing
        Me.Label69.AccessibleName = Nothing
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Font = Nothing
        Me.Label69.Name = "Label69"
        '
        'udLowPassFilterFrequency
        '
        Me.udLowPassFilterFrequency.AccessibleDescription = Nothing
        Me.udLowPassFilterFrequency.AccessibleName = Nothing
        resources.ApplyResources(Me.udLowPassFilterFrequency, "udLowPassFilterFrequency")
        Me.udLowPassFilterFrequency.Font = Nothing
        Me.udLowPassFilterFrequency.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.udLowPassFilterFrequency.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udLowPassFilterFrequency.Name = "udLowPassFilterFrequency"
        Me.udLowPassFilterFrequency.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label68
        '
        Me.Label68.AccessibleDescription = Nothing
        Me.Label68.AccessibleName = Nothing
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Font = Nothing
        Me.Label68.Name = "Label68"
        '
        'chkLowPassFilterEnabled
        '
        Me.chkLowPassFilterEnabled.AccessibleDescription = Nothing
        Me.chkLowPassFilterEnabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkLowPassFilterEnabled, "chkLowPassFilterEnabled")
        Me.chkLowPassFilterEnabled.BackgroundImage = Nothing
        Me.chkLowPassFilterEnabled.Font = Nothing
        Me.chkLowPassFilterEnabled.Name = "chkLowPassFilterEnabled"
        Me.chkLowPassFilterEnabled.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AccessibleDescription = Nothing
        Me.Label67.AccessibleName = Nothing
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Font = Nothing
        Me.Label67.Name = "Label67"
        '
        'Label66
        '
        Me.Label66.AccessibleDescription = Nothing
        Me.Label66.AccessibleName = Nothing
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Font = Nothing
        Me.Label66.Name = "Label66"
        '
        'TabPage6
        '
        Me.TabPage6.AccessibleDescription = Nothing
        Me.TabPage6.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.BackgroundImage = Nothing
        Me.TabPage6.Controls.Add(Me.GroupBox11)
        Me.TabPage6.Controls.Add(Me.GroupBox10)
        Me.TabPage6.Controls.Add(Me.GroupBox9)
        Me.TabPage6.Font = Nothing
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.AccessibleDescription = Nothing
        Me.GroupBox11.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.BackgroundImage = Nothing
        Me.GroupBox11.Controls.Add(Me.llSupportForum)
        Me.GroupBox11.Font = Nothing
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'llSupportForum
        '
        Me.llSupportForum.AccessibleDescription = Nothing
        Me.llSupportForum.AccessibleName = Nothing
        resources.ApplyResources(Me.llSupportForum, "llSupportForum")
        Me.llSupportForum.Font = Nothing
        Me.llSupportForum.Name = "llSupportForum"
        Me.llSupportForum.TabStop = True
        Me.llSupportForum.Tag = "http://forum.example/index.php?showforum=35"
        '
        'GroupBox10
        '
        Me.GroupBox10.AccessibleDescription = Nothing
        Me.GroupBox10.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.BackgroundImage = Nothing
        Me.GroupBox10.Controls.Add(Me.btnHelp62)
        Me.GroupBox10.Controls.Add(Me.Label62)
        Me.GroupBox10.Controls.Add(Me.txtTrackMismatchURL)
        Me.GroupBox10.Controls.Add(Me.Label61)
        Me.GroupBox10.Controls.Add(Me.txtCarMismatchURL)
        Me.GroupBox10.Controls.Add(Me.chkEnableTrackMismatch)
        Me.GroupBox10.Controls.Add(Me.chkEnableCarMismatch)
        Me.GroupBox10.Font = Nothing
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'btnHelp62
        '
        Me.btnHelp62.AccessibleDescription = Nothing
        Me.btnHelp62.AccessibleName = Nothing
        Me.btnHelp62.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        resources.ApplyResources(Me.btnHelp62, "btnHelp62")
        Me.btnHelp62.BackgroundImage = Nothing
        Me.btnHelp62.Font = Nothing
        Me.btnHelp62.Name = "btnHelp62"
        Me.btnHelp62.Tag = "Help62"
        Me.btnHelp62.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AccessibleDescription = Nothing
        Me.Label62.AccessibleName = Nothing
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Font = Nothing
        Me.Label62.Name = "Label62"
        '
        'txtTrackMismatchURL
        '
        Me.txtTrackMismatchURL.AccessibleDescription = Nothing
        Me.txtTrackMismatchURL.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTrackMismatchURL, "txtTrackMismatchURL")
        Me.txtTrackMismatchURL.BackgroundImage = Nothing
        Me.txtTrackMismatchURL.Font = Nothing
        Me.txtTrackMismatchURL.Name = "txtTrackMismatchURL"
        '
        'Label61
        '
        Me.Label61.AccessibleDescription = Nothing
        Me.Label61.AccessibleName = Nothing
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Font = Nothing
        Me.Label61.Name = "Label61"
        '
        'txtCarMismatchURL
        '
        Me.txtCarMismatchURL.AccessibleDescription = Nothing
        Me.txtCarMismatchURL.AccessibleName = Nothing
        resources.ApplyResources(Me.txtCarMismatchURL, "txtCarMismatchURL")
        Me.txtCarMismatchURL.BackgroundImage = Nothing
        Me.txtCarMismatchURL.Font = Nothing
        Me.txtCarMismatchURL.Name = "txtCarMismatchURL"
        '
        'chkEnableTrackMismatch
        '
        Me.chkEnableTrackMismatch.AccessibleDescription = Nothing
        Me.chkEnableTrackMismatch.AccessibleName = Nothing
        resources.ApplyResources(Me.chkEnableTrackMismatch, "chkEnableTrackMismatch")
        Me.chkEnableTrackMismatch.BackgroundImage = Nothing
        Me.chkEnableTrackMismatch.Font = Nothing
        Me.chkEnableTrackMismatch.Name = "chkEnableTrackMismatch"
        Me.chkEnableTrackMismatch.UseVisualStyleBackColor = True
        '
        'chkEnableCarMismatch
        '
        Me.chkEnableCarMismatch.AccessibleDescription = Nothing
        Me.chkEnableCarMismatch.AccessibleName = Nothing
        resources.ApplyResources(Me.chkEnableCarMismatch, "chkEnableCarMismatch")
        Me.chkEnableCarMismatch.BackgroundImage = Nothing
        Me.chkEnableCarMismatch.Font = Nothing
        Me.chkEnableCarMismatch.Name = "chkEnableCarMismatch"
        Me.chkEnableCarMismatch.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.AccessibleDescription = Nothing
        Me.GroupBox9.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.BackgroundImage = Nothing
        Me.GroupBox9.Controls.Add(Me.btnHelp61)
        Me.GroupBox9.Controls.Add(Me.txtrFactorVersion)
        Me.GroupBox9.Controls.Add(Me.optvOther)
        Me.GroupBox9.Controls.Add(Me.optv1_255)
        Me.GroupBox9.Controls.Add(Me.optv1_250)
        Me.GroupBox9.Font = Nothing
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'btnHelp61
        '
        Me.btnHelp61.AccessibleDescription = Nothing
        Me.btnHelp61.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp61, "btnHelp61")
        Me.btnHelp61.BackgroundImage = Nothing
        Me.btnHelp61.Font = Nothing
        Me.btnHelp61.Name = "btnHelp61"
        Me.btnHelp61.Tag = "Help61"
        Me.btnHelp61.UseVisualStyleBackColor = True
        '
        'txtrFactorVersion
        '
        Me.txtrFactorVersion.AccessibleDescription = Nothing
        Me.txtrFactorVersion.AccessibleName = Nothing
        resources.ApplyResources(Me.txtrFactorVersion, "txtrFactorVersion")
        Me.txtrFactorVersion.BackgroundImage = Nothing
        Me.txtrFactorVersion.Font = Nothing
        Me.txtrFactorVersion.Name = "txtrFactorVersion"
        '
        'optvOther
        '
        Me.optvOther.AccessibleDescription = Nothing
        Me.optvOther.AccessibleName = Nothing
        resources.ApplyResources(Me.optvOther, "optvOther")
        Me.optvOther.BackgroundImage = Nothing
        Me.optvOther.Font = Nothing
        Me.optvOther.Name = "optvOther"
        Me.optvOther.UseVisualStyleBackColor = True
        '
        'optv1_255
        '
        Me.optv1_255.AccessibleDescription = Nothing
        Me.optv1_255.AccessibleName = Nothing
        resources.ApplyResources(Me.optv1_255, "optv1_255")
        Me.optv1_255.BackgroundImage = Nothing
        Me.optv1_255.Checked = True
        Me.optv1_255.Font = Nothing
        Me.optv1_255.Name = "optv1_255"
        Me.optv1_255.TabStop = True
        Me.optv1_255.UseVisualStyleBackColor = True
        '
        'optv1_250
        '
        Me.optv1_250.AccessibleDescription = Nothing
        Me.optv1_250.AccessibleName = Nothing
        resources.ApplyResources(Me.optv1_250, "optv1_250")
        Me.optv1_250.BackgroundImage = Nothing
        Me.optv1_250.Font = Nothing
        Me.optv1_250.Name = "optv1_250"
        Me.optv1_250.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.AccessibleDescription = Nothing
        Me.TabPage8.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.BackgroundImage = Nothing
        Me.TabPage8.Controls.Add(Me.Label103)
        Me.TabPage8.Controls.Add(Me.btnDeleteShortcut)
        Me.TabPage8.Controls.Add(Me.btnAddShortcut)
        Me.TabPage8.Controls.Add(Me.btnAddTeamspeak)
        Me.TabPage8.Controls.Add(Me.btnAddrFactor)
        Me.TabPage8.Controls.Add(Me.btnLaunchAll)
        Me.TabPage8.Controls.Add(Me.lbApplications)
        Me.TabPage8.Controls.Add(Me.GroupBox13)
        Me.TabPage8.Controls.Add(Me.GroupBox12)
        Me.TabPage8.Font = Nothing
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.AccessibleDescription = Nothing
        Me.Label103.AccessibleName = Nothing
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Font = Nothing
        Me.Label103.Name = "Label103"
        '
        'btnDeleteShortcut
        '
        Me.btnDeleteShortcut.AccessibleDescription = Nothing
        Me.btnDeleteShortcut.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDeleteShortcut, "btnDeleteShortcut")
        Me.btnDeleteShortcut.BackgroundImage = Nothing
        Me.btnDeleteShortcut.Font = Nothing
        Me.btnDeleteShortcut.Name = "btnDeleteShortcut"
        Me.btnDeleteShortcut.UseVisualStyleBackColor = True
        '
        'btnAddShortcut
        '
        Me.btnAddShortcut.AccessibleDescription = Nothing
        Me.btnAddShortcut.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAddShortcut, "btnAddShortcut")
        Me.btnAddShortcut.BackgroundImage = Nothing
        Me.btnAddShortcut.Font = Nothing
        Me.btnAddShortcut.Name = "btnAddShortcut"
        Me.btnAddShortcut.UseVisualStyleBackColor = True
        '
        'btnAddTeamspeak
        '
        Me.btnAddTeamspeak.AccessibleDescription = Nothing
        Me.btnAddTeamspeak.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAddTeamspeak, "btnAddTeamspeak")
        Me.btnAddTeamspeak.BackgroundImage = Nothing
        Me.btnAddTeamspeak.Font = Nothing
        Me.btnAddTeamspeak.Name = "btnAddTeamspeak"
        Me.btnAddTeamspeak.UseVisualStyleBackColor = True
        '
        'btnAddrFactor
        '
        Me.btnAddrFactor.AccessibleDescription = Nothing
        Me.btnAddrFactor.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAddrFactor, "btnAddrFactor")
        Me.btnAddrFactor.BackgroundImage = Nothing
        Me.btnAddrFactor.Font = Nothing
        Me.btnAddrFactor.Name = "btnAddrFactor"
        Me.btnAddrFactor.UseVisualStyleBackColor = True
        '
        'btnLaunchAll
        '
        Me.btnLaunchAll.AccessibleDescription = Nothing
        Me.btnLaunchAll.AccessibleName = Nothing
        resources.ApplyResources(Me.btnLaunchAll, "btnLaunchAll")
        Me.btnLaunchAll.BackgroundImage = Nothing
        Me.btnLaunchAll.Font = Nothing
        Me.btnLaunchAll.Name = "btnLaunchAll"
        Me.btnLaunchAll.UseVisualStyleBackColor = True
        '
        'lbApplications
        '
        Me.lbApplications.AccessibleDescription = Nothing
        Me.lbApplications.AccessibleName = Nothing
        resources.ApplyResources(Me.lbApplications, "lbApplications")
        Me.lbApplications.BackgroundImage = Nothing
        Me.lbApplications.Font = Nothing
        Me.lbApplications.FormattingEnabled = True
        Me.lbApplications.Name = "lbApplications"
        '
        'GroupBox13
        '
        Me.GroupBox13.AccessibleDescription = Nothing
        Me.GroupBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.BackgroundImage = Nothing
        Me.GroupBox13.Controls.Add(Me.btnLaunchrFactor)
        Me.GroupBox13.Controls.Add(Me.Label106)
        Me.GroupBox13.Controls.Add(Me.txtrFactorServerPort)
        Me.GroupBox13.Controls.Add(Me.Label107)
        Me.GroupBox13.Controls.Add(Me.txtrFactorServerAddress)
        Me.GroupBox13.Font = Nothing
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'btnLaunchrFactor
        '
        Me.btnLaunchrFactor.AccessibleDescription = Nothing
        Me.btnLaunchrFactor.AccessibleName = Nothing
        resources.ApplyResources(Me.btnLaunchrFactor, "btnLaunchrFactor")
        Me.btnLaunchrFactor.BackgroundImage = Nothing
        Me.btnLaunchrFactor.Font = Nothing
        Me.btnLaunchrFactor.Name = "btnLaunchrFactor"
        Me.btnLaunchrFactor.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.AccessibleDescription = Nothing
        Me.Label106.AccessibleName = Nothing
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Font = Nothing
        Me.Label106.Name = "Label106"
        '
        'txtrFactorServerPort
        '
        Me.txtrFactorServerPort.AccessibleDescription = Nothing
        Me.txtrFactorServerPort.AccessibleName = Nothing
        resources.ApplyResources(Me.txtrFactorServerPort, "txtrFactorServerPort")
        Me.txtrFactorServerPort.BackgroundImage = Nothing
        Me.txtrFactorServerPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "rFactorServerPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtrFactorServerPort.Font = Nothing
        Me.txtrFactorServerPort.Name = "txtrFactorServerPort"
        Me.txtrFactorServerPort.Text = My.MySettings.Default.rFactorServerPort
        '
        'Label107
        '
        Me.Label107.AccessibleDescription = Nothing
        Me.Label107.AccessibleName = Nothing
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Font = Nothing
        Me.Label107.Name = "Label107"
        '
        'txtrFactorServerAddress
        '
        Me.txtrFactorServerAddress.AccessibleDescription = Nothing
        Me.txtrFactorServerAddress.AccessibleName = Nothing
        resources.ApplyResources(Me.txtrFactorServerAddress, "txtrFactorServerAddress")
        Me.txtrFactorServerAddress.BackgroundImage = Nothing
        Me.txtrFactorServerAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "rFactorServerAddress", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtrFactorServerAddress.Font = Nothing
        Me.txtrFactorServerAddress.Name = "txtrFactorServerAddress"
        Me.txtrFactorServerAddress.Text = My.MySettings.Default.rFactorServerAddress
        '
        'GroupBox12
        '
        Me.GroupBox12.AccessibleDescription = Nothing
        Me.GroupBox12.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.BackgroundImage = Nothing
        Me.GroupBox12.Controls.Add(Me.btnLaunchTeamspeak)
        Me.GroupBox12.Controls.Add(Me.Label102)
        Me.GroupBox12.Controls.Add(Me.txtTeamspeakPassword)
        Me.GroupBox12.Controls.Add(Me.Label101)
        Me.GroupBox12.Controls.Add(Me.Label100)
        Me.GroupBox12.Controls.Add(Me.Label99)
        Me.GroupBox12.Controls.Add(Me.txtTeamspeakLoginName)
        Me.GroupBox12.Controls.Add(Me.txtTeamspeakNickname)
        Me.GroupBox12.Controls.Add(Me.txtTeamspeakServerPort)
        Me.GroupBox12.Controls.Add(Me.Label98)
        Me.GroupBox12.Controls.Add(Me.txtTeamspeakServerAddress)
        Me.GroupBox12.Font = Nothing
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'btnLaunchTeamspeak
        '
        Me.btnLaunchTeamspeak.AccessibleDescription = Nothing
        Me.btnLaunchTeamspeak.AccessibleName = Nothing
        resources.ApplyResources(Me.btnLaunchTeamspeak, "btnLaunchTeamspeak")
        Me.btnLaunchTeamspeak.BackgroundImage = Nothing
        Me.btnLaunchTeamspeak.Font = Nothing
        Me.btnLaunchTeamspeak.Name = "btnLaunchTeamspeak"
        Me.btnLaunchTeamspeak.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.AccessibleDescription = Nothing
        Me.Label102.AccessibleName = Nothing
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Font = Nothing
        Me.Label102.Name = "Label102"
        '
        'txtTeamspeakPassword
        '
        Me.txtTeamspeakPassword.AccessibleDescription = Nothing
        Me.txtTeamspeakPassword.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTeamspeakPassword, "txtTeamspeakPassword")
        Me.txtTeamspeakPassword.BackgroundImage = Nothing
        Me.txtTeamspeakPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TeamspeakPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtTeamspeakPassword.Font = Nothing
        Me.txtTeamspeakPassword.Name = "txtTeamspeakPassword"
        Me.txtTeamspeakPassword.Text = My.MySettings.Default.TeamspeakPassword
        '
        'Label101
        '
        Me.Label101.AccessibleDescription = Nothing
        Me.Label101.AccessibleName = Nothing
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Font = Nothing
        Me.Label101.Name = "Label101"
        '
        'Label100
        '
        Me.Label100.AccessibleDescription = Nothing
        Me.Label100.AccessibleName = Nothing
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Font = Nothing
        Me.Label100.Name = "Label100"
        '
        'Label99
        '
        Me.Label99.AccessibleDescription = Nothing
        Me.Label99.AccessibleName = Nothing
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Font = Nothing
        Me.Label99.Name = "Label99"
        '
        'txtTeamspeakLoginName
        '
        Me.txtTeamspeakLoginName.AccessibleDescription = Nothing
        Me.txtTeamspeakLoginName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTeamspeakLoginName, "txtTeamspeakLoginName")
        Me.txtTeamspeakLoginName.BackgroundImage = Nothing
        Me.txtTeamspeakLoginName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TeamspeakLoginName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtTeamspeakLoginName.Font = Nothing
        Me.txtTeamspeakLoginName.Name = "txtTeamspeakLoginName"
        Me.txtTeamspeakLoginName.Text = My.MySettings.Default.TeamspeakLoginName
        '
        'txtTeamspeakNickname
        '
        Me.txtTeamspeakNickname.AccessibleDescription = Nothing
        Me.txtTeamspeakNickname.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTeamspeakNickname, "txtTeamspeakNickname")
        Me.txtTeamspeakNickname.BackgroundImage = Nothing
        Me.txtTeamspeakNickname.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TeamspeakNickname", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtTeamspeakNickname.Font = Nothing
        Me.txtTeamspeakNickname.Name = "txtTeamspeakNickname"
        Me.txtTeamspeakNickname.Text = My.MySettings.Default.TeamspeakNickname
        '
        'txtTeamspeakServerPort
        '
        Me.txtTeamspeakServerPort.AccessibleDescription = Nothing
        Me.txtTeamspeakServerPort.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTeamspeakServerPort, "txtTeamspeakServerPort")
        Me.txtTeamspeakServerPort.BackgroundImage = Nothing
        Me.txtTeamspeakServerPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TeamspeakPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtTeamspeakServerPort.Font = Nothing
        Me.txtTeamspeakServerPort.Name = "txtTeamspeakServerPort"
        Me.txtTeamspeakServerPort.Text = My.MySettings.Default.TeamspeakPort
        '
        'Label98
        '
        Me.Label98.AccessibleDescription = Nothing
        Me.Label98.AccessibleName = Nothing
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Font = Nothing
        Me.Label98.Name = "Label98"
        '
        'txtTeamspeakServerAddress
        '
        Me.txtTeamspeakServerAddress.AccessibleDescription = Nothing
        Me.txtTeamspeakServerAddress.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTeamspeakServerAddress, "txtTeamspeakServerAddress")
        Me.txtTeamspeakServerAddress.BackgroundImage = Nothing
        Me.txtTeamspeakServerAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TeamspeakAddress", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtTeamspeakServerAddress.Font = Nothing
        Me.txtTeamspeakServerAddress.Name = "txtTeamspeakServerAddress"
        Me.txtTeamspeakServerAddress.Text = My.MySettings.Default.TeamspeakAddress
        '
        'TabPage5
        '
        Me.TabPage5.AccessibleDescription = Nothing
        Me.TabPage5.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.BackgroundImage = Nothing
        Me.TabPage5.Controls.Add(Me.btnHelp81)
        Me.TabPage5.Controls.Add(Me.btnSaveSetupAs)
        Me.TabPage5.Controls.Add(Me.btnSaveToSetup)
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Controls.Add(Me.Label51)
        Me.TabPage5.Controls.Add(Me.optGallons)
        Me.TabPage5.Controls.Add(Me.optLiters)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Font = Nothing
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'btnHelp81
        '
        Me.btnHelp81.AccessibleDescription = Nothing
        Me.btnHelp81.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp81, "btnHelp81")
        Me.btnHelp81.BackgroundImage = Nothing
        Me.btnHelp81.Font = Nothing
        Me.btnHelp81.Name = "btnHelp81"
        Me.btnHelp81.Tag = "Help81"
        Me.btnHelp81.UseVisualStyleBackColor = True
        '
        'btnSaveSetupAs
        '
        Me.btnSaveSetupAs.AccessibleDescription = Nothing
        Me.btnSaveSetupAs.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSaveSetupAs, "btnSaveSetupAs")
        Me.btnSaveSetupAs.BackgroundImage = Nothing
        Me.btnSaveSetupAs.Font = Nothing
        Me.btnSaveSetupAs.Name = "btnSaveSetupAs"
        Me.btnSaveSetupAs.UseVisualStyleBackColor = True
        '
        'btnSaveToSetup
        '
        Me.btnSaveToSetup.AccessibleDescription = Nothing
        Me.btnSaveToSetup.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSaveToSetup, "btnSaveToSetup")
        Me.btnSaveToSetup.BackgroundImage = Nothing
        Me.btnSaveToSetup.Font = Nothing
        Me.btnSaveToSetup.Name = "btnSaveToSetup"
        Me.btnSaveToSetup.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.AccessibleDescription = Nothing
        Me.GroupBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.BackgroundImage = Nothing
        Me.GroupBox8.Controls.Add(Me.PitStrat)
        Me.GroupBox8.Font = Nothing
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'PitStrat
        '
        Me.PitStrat.AccessibleDescription = Nothing
        Me.PitStrat.AccessibleName = Nothing
        resources.ApplyResources(Me.PitStrat, "PitStrat")
        Me.PitStrat.BackgroundImage = Nothing
        Me.PitStrat.Font = Nothing
        Me.PitStrat.Name = "PitStrat"
        Me.PitStrat.Pitstops = 0
        Me.PitStrat.RaceLaps = 1
        '
        'Label51
        '
        Me.Label51.AccessibleDescription = Nothing
        Me.Label51.AccessibleName = Nothing
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Font = Nothing
        Me.Label51.Name = "Label51"
        '
        'optGallons
        '
        Me.optGallons.AccessibleDescription = Nothing
        Me.optGallons.AccessibleName = Nothing
        resources.ApplyResources(Me.optGallons, "optGallons")
        Me.optGallons.BackgroundImage = Nothing
        Me.optGallons.Font = Nothing
        Me.optGallons.Name = "optGallons"
        Me.optGallons.UseVisualStyleBackColor = True
        '
        'optLiters
        '
        Me.optLiters.AccessibleDescription = Nothing
        Me.optLiters.AccessibleName = Nothing
        resources.ApplyResources(Me.optLiters, "optLiters")
        Me.optLiters.BackgroundImage = Nothing
        Me.optLiters.Checked = True
        Me.optLiters.Font = Nothing
        Me.optLiters.Name = "optLiters"
        Me.optLiters.TabStop = True
        Me.optLiters.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.AccessibleDescription = Nothing
        Me.GroupBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.BackgroundImage = Nothing
        Me.GroupBox7.Controls.Add(Me.btnLoadInGameSetup)
        Me.GroupBox7.Controls.Add(Me.txtSelectedSetup)
        Me.GroupBox7.Controls.Add(Me.btnBrowseSetupFile)
        Me.GroupBox7.Controls.Add(Me.lblUOM7)
        Me.GroupBox7.Controls.Add(Me.lblUOM6)
        Me.GroupBox7.Controls.Add(Me.lblUOM5)
        Me.GroupBox7.Controls.Add(Me.lblUOM4)
        Me.GroupBox7.Controls.Add(Me.txtSetupPit3)
        Me.GroupBox7.Controls.Add(Me.txtSetupPit2)
        Me.GroupBox7.Controls.Add(Me.txtSetupPit1)
        Me.GroupBox7.Controls.Add(Me.txtSetupPitstops)
        Me.GroupBox7.Controls.Add(Me.txtSetupInitialFuel)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.lblSelectedSetup)
        Me.GroupBox7.Font = Nothing
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'btnLoadInGameSetup
        '
        Me.btnLoadInGameSetup.AccessibleDescription = Nothing
        Me.btnLoadInGameSetup.AccessibleName = Nothing
        resources.ApplyResources(Me.btnLoadInGameSetup, "btnLoadInGameSetup")
        Me.btnLoadInGameSetup.BackgroundImage = Nothing
        Me.btnLoadInGameSetup.Font = Nothing
        Me.btnLoadInGameSetup.Name = "btnLoadInGameSetup"
        Me.btnLoadInGameSetup.UseVisualStyleBackColor = True
        '
        'txtSelectedSetup
        '
        Me.txtSelectedSetup.AccessibleDescription = Nothing
        Me.txtSelectedSetup.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSelectedSetup, "txtSelectedSetup")
        Me.txtSelectedSetup.BackgroundImage = Nothing
        Me.txtSelectedSetup.Font = Nothing
        Me.txtSelectedSetup.Name = "txtSelectedSetup"
        Me.txtSelectedSetup.ReadOnly = True
        '
        'btnBrowseSetupFile
        '
        Me.btnBrowseSetupFile.AccessibleDescription = Nothing
        Me.btnBrowseSetupFile.AccessibleName = Nothing
        resources.ApplyResources(Me.btnBrowseSetupFile, "btnBrowseSetupFile")
        Me.btnBrowseSetupFile.BackgroundImage = Nothing
        Me.btnBrowseSetupFile.Font = Nothing
        Me.btnBrowseSetupFile.Name = "btnBrowseSetupFile"
        Me.btnBrowseSetupFile.UseVisualStyleBackColor = True
        '
        'lblUOM7
        '
        Me.lblUOM7.AccessibleDescription = Nothing
        Me.lblUOM7.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUOM7, "lblUOM7")
        Me.lblUOM7.Font = Nothing
        Me.lblUOM7.Name = "lblUOM7"
        '
        'lblUOM6
        '
        Me.lblUOM6.AccessibleDescription = Nothing
        Me.lblUOM6.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUOM6, "lblUOM6")
        Me.lblUOM6.Font = Nothing
        Me.lblUOM6.Name = "lblUOM6"
        '
        'lblUOM5
        '
        Me.lblUOM5.AccessibleDescription = Nothing
        Me.lblUOM5.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUOM5, "lblUOM5")
        Me.lblUOM5.Font = Nothing
        Me.lblUOM5.Name = "lblUOM5"
        '
        'lblUOM4
        '
        Me.lblUOM4.AccessibleDescription = Nothing
        Me.lblUOM4.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUOM4, "lblUOM4")
        Me.lblUOM4.Font = Nothing
        Me.lblUOM4.Name = "lblUOM4"
        '
        'txtSetupPit3
        '
        Me.txtSetupPit3.AccessibleDescription = Nothing
        Me.txtSetupPit3.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSetupPit3, "txtSetupPit3")
        Me.txtSetupPit3.BackgroundImage = Nothing
        Me.txtSetupPit3.Font = Nothing
        Me.txtSetupPit3.Name = "txtSetupPit3"
        Me.txtSetupPit3.ReadOnly = True
        '
        'txtSetupPit2
        '
        Me.txtSetupPit2.AccessibleDescription = Nothing
        Me.txtSetupPit2.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSetupPit2, "txtSetupPit2")
        Me.txtSetupPit2.BackgroundImage = Nothing
        Me.txtSetupPit2.Font = Nothing
        Me.txtSetupPit2.Name = "txtSetupPit2"
        Me.txtSetupPit2.ReadOnly = True
        '
        'txtSetupPit1
        '
        Me.txtSetupPit1.AccessibleDescription = Nothing
        Me.txtSetupPit1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSetupPit1, "txtSetupPit1")
        Me.txtSetupPit1.BackgroundImage = Nothing
        Me.txtSetupPit1.Font = Nothing
        Me.txtSetupPit1.Name = "txtSetupPit1"
        Me.txtSetupPit1.ReadOnly = True
        '
        'txtSetupPitstops
        '
        Me.txtSetupPitstops.AccessibleDescription = Nothing
        Me.txtSetupPitstops.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSetupPitstops, "txtSetupPitstops")
        Me.txtSetupPitstops.BackgroundImage = Nothing
        Me.txtSetupPitstops.Font = Nothing
        Me.txtSetupPitstops.Name = "txtSetupPitstops"
        Me.txtSetupPitstops.ReadOnly = True
        '
        'txtSetupInitialFuel
        '
        Me.txtSetupInitialFuel.AccessibleDescription = Nothing
        Me.txtSetupInitialFuel.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSetupInitialFuel, "txtSetupInitialFuel")
        Me.txtSetupInitialFuel.BackgroundImage = Nothing
        Me.txtSetupInitialFuel.Font = Nothing
        Me.txtSetupInitialFuel.Name = "txtSetupInitialFuel"
        Me.txtSetupInitialFuel.ReadOnly = True
        '
        'Label56
        '
        Me.Label56.AccessibleDescription = Nothing
        Me.Label56.AccessibleName = Nothing
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Font = Nothing
        Me.Label56.Name = "Label56"
        '
        'Label55
        '
        Me.Label55.AccessibleDescription = Nothing
        Me.Label55.AccessibleName = Nothing
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Font = Nothing
        Me.Label55.Name = "Label55"
        '
        'Label54
        '
        Me.Label54.AccessibleDescription = Nothing
        Me.Label54.AccessibleName = Nothing
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Font = Nothing
        Me.Label54.Name = "Label54"
        '
        'Label53
        '
        Me.Label53.AccessibleDescription = Nothing
        Me.Label53.AccessibleName = Nothing
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Font = Nothing
        Me.Label53.Name = "Label53"
        '
        'Label52
        '
        Me.Label52.AccessibleDescription = Nothing
        Me.Label52.AccessibleName = Nothing
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Font = Nothing
        Me.Label52.Name = "Label52"
        '
        'lblSelectedSetup
        '
        Me.lblSelectedSetup.AccessibleDescription = Nothing
        Me.lblSelectedSetup.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSelectedSetup, "lblSelectedSetup")
        Me.lblSelectedSetup.Font = Nothing
        Me.lblSelectedSetup.Name = "lblSelectedSetup"
        '
        'GroupBox6
        '
        Me.GroupBox6.AccessibleDescription = Nothing
        Me.GroupBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.BackgroundImage = Nothing
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.lblUOM3)
        Me.GroupBox6.Controls.Add(Me.lblUOM2)
        Me.GroupBox6.Controls.Add(Me.lblUOM1)
        Me.GroupBox6.Controls.Add(Me.txtTotalFuelNeededAdjusted)
        Me.GroupBox6.Controls.Add(Me.udSafetyBuffer)
        Me.GroupBox6.Controls.Add(Me.txtTotalFuelNeeded)
        Me.GroupBox6.Controls.Add(Me.udNbLapsInRace)
        Me.GroupBox6.Controls.Add(Me.txtFuelConsumption)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Font = Nothing
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label50
        '
        Me.Label50.AccessibleDescription = Nothing
        Me.Label50.AccessibleName = Nothing
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Font = Nothing
        Me.Label50.Name = "Label50"
        '
        'lblUOM3
        '
        Me.lblUOM3.AccessibleDescription = Nothing
        Me.lblUOM3.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUOM3, "lblUOM3")
        Me.lblUOM3.Font = Nothing
        Me.lblUOM3.Name = "lblUOM3"
        '
        'lblUOM2
        '
        Me.lblUOM2.AccessibleDescription = Nothing
        Me.lblUOM2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUOM2, "lblUOM2")
        Me.lblUOM2.Font = Nothing
        Me.lblUOM2.Name = "lblUOM2"
        '
        'lblUOM1
        '
        Me.lblUOM1.AccessibleDescription = Nothing
        Me.lblUOM1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUOM1, "lblUOM1")
        Me.lblUOM1.Font = Nothing
        Me.lblUOM1.Name = "lblUOM1"
        '
        'txtTotalFuelNeededAdjusted
        '
        Me.txtTotalFuelNeededAdjusted.AccessibleDescription = Nothing
        Me.txtTotalFuelNeededAdjusted.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTotalFuelNeededAdjusted, "txtTotalFuelNeededAdjusted")
        Me.txtTotalFuelNeededAdjusted.BackgroundImage = Nothing
        Me.txtTotalFuelNeededAdjusted.Font = Nothing
        Me.txtTotalFuelNeededAdjusted.Name = "txtTotalFuelNeededAdjusted"
        Me.txtTotalFuelNeededAdjusted.ReadOnly = True
        '
        'udSafetyBuffer
        '
        Me.udSafetyBuffer.AccessibleDescription = Nothing
        Me.udSafetyBuffer.AccessibleName = Nothing
        resources.ApplyResources(Me.udSafetyBuffer, "udSafetyBuffer")
        Me.udSafetyBuffer.Font = Nothing
        Me.udSafetyBuffer.Name = "udSafetyBuffer"
        '
        'txtTotalFuelNeeded
        '
        Me.txtTotalFuelNeeded.AccessibleDescription = Nothing
        Me.txtTotalFuelNeeded.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTotalFuelNeeded, "txtTotalFuelNeeded")
        Me.txtTotalFuelNeeded.BackgroundImage = Nothing
        Me.txtTotalFuelNeeded.Font = Nothing
        Me.txtTotalFuelNeeded.Name = "txtTotalFuelNeeded"
        Me.txtTotalFuelNeeded.ReadOnly = True
        '
        'udNbLapsInRace
        '
        Me.udNbLapsInRace.AccessibleDescription = Nothing
        Me.udNbLapsInRace.AccessibleName = Nothing
        resources.ApplyResources(Me.udNbLapsInRace, "udNbLapsInRace")
        Me.udNbLapsInRace.Font = Nothing
        Me.udNbLapsInRace.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udNbLapsInRace.Name = "udNbLapsInRace"
        Me.udNbLapsInRace.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtFuelConsumption
        '
        Me.txtFuelConsumption.AccessibleDescription = Nothing
        Me.txtFuelConsumption.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFuelConsumption, "txtFuelConsumption")
        Me.txtFuelConsumption.BackgroundImage = Nothing
        Me.txtFuelConsumption.Font = Nothing
        Me.txtFuelConsumption.Name = "txtFuelConsumption"
        Me.txtFuelConsumption.ReadOnly = True
        '
        'Label49
        '
        Me.Label49.AccessibleDescription = Nothing
        Me.Label49.AccessibleName = Nothing
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Font = Nothing
        Me.Label49.Name = "Label49"
        '
        'Label45
        '
        Me.Label45.AccessibleDescription = Nothing
        Me.Label45.AccessibleName = Nothing
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Font = Nothing
        Me.Label45.Name = "Label45"
        '
        'Label48
        '
        Me.Label48.AccessibleDescription = Nothing
        Me.Label48.AccessibleName = Nothing
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Font = Nothing
        Me.Label48.Name = "Label48"
        '
        'Label46
        '
        Me.Label46.AccessibleDescription = Nothing
        Me.Label46.AccessibleName = Nothing
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Font = Nothing
        Me.Label46.Name = "Label46"
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Font = Nothing
        Me.Label47.Name = "Label47"
        '
        'btnSave
        '
        Me.btnSave.AccessibleDescription = Nothing
        Me.btnSave.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.BackgroundImage = Nothing
        Me.btnSave.Font = Nothing
        Me.btnSave.Name = "btnSave"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.BackgroundImage = Nothing
        Me.btnClose.Font = Nothing
        Me.btnClose.Name = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'PilfiusFolderBrowseDialog
        '
        resources.ApplyResources(Me.PilfiusFolderBrowseDialog, "PilfiusFolderBrowseDialog")
        Me.PilfiusFolderBrowseDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.PilfiusFolderBrowseDialog.ShowNewFolderButton = False
        '
        'PilfiusCommandsBrowseDialog
        '
        resources.ApplyResources(Me.PilfiusCommandsBrowseDialog, "PilfiusCommandsBrowseDialog")
        '
        'BackgroundFileBrowseDialog
        '
        resources.ApplyResources(Me.BackgroundFileBrowseDialog, "BackgroundFileBrowseDialog")
        '
        'tmrRefreshConsumption
        '
        Me.tmrRefreshConsumption.Interval = 1000
        '
        'SetupFileBrowseDialog
        '
        Me.SetupFileBrowseDialog.DefaultExt = "svm"
        resources.ApplyResources(Me.SetupFileBrowseDialog, "SetupFileBrowseDialog")
        '
        'SetupSaveDialog
        '
        Me.SetupSaveDialog.DefaultExt = "svm"
        resources.ApplyResources(Me.SetupSaveDialog, "SetupSaveDialog")
        '
        'cboSpotterProfile
        '
        Me.cboSpotterProfile.AccessibleDescription = Nothing
        Me.cboSpotterProfile.AccessibleName = Nothing
        resources.ApplyResources(Me.cboSpotterProfile, "cboSpotterProfile")
        Me.cboSpotterProfile.BackgroundImage = Nothing
        Me.cboSpotterProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpotterProfile.Font = Nothing
        Me.cboSpotterProfile.FormattingEnabled = True
        Me.cboSpotterProfile.Name = "cboSpotterProfile"
        '
        'Label65
        '
        Me.Label65.AccessibleDescription = Nothing
        Me.Label65.AccessibleName = Nothing
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Font = Nothing
        Me.Label65.Name = "Label65"
        '
        'pbELDATIALogo
        '
        Me.pbELDATIALogo.AccessibleDescription = Nothing
        Me.pbELDATIALogo.AccessibleName = Nothing
        resources.ApplyResources(Me.pbELDATIALogo, "pbELDATIALogo")
        Me.pbELDATIALogo.BackgroundImage = Nothing
        Me.pbELDATIALogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbELDATIALogo.Font = Nothing
        Me.pbELDATIALogo.Image = My.Resources.Resources.small_eldatia_logo
        Me.pbELDATIALogo.ImageLocation = Nothing
        Me.pbELDATIALogo.Name = "pbELDATIALogo"
        Me.pbELDATIALogo.TabStop = False
        '
        'lblActiveProfile
        '
        Me.lblActiveProfile.AccessibleDescription = Nothing
        Me.lblActiveProfile.AccessibleName = Nothing
        resources.ApplyResources(Me.lblActiveProfile, "lblActiveProfile")
        Me.lblActiveProfile.Font = Nothing
        Me.lblActiveProfile.Name = "lblActiveProfile"
        Me.lblActiveProfile.Tag = ""
        '
        'btnSetAsActive
        '
        Me.btnSetAsActive.AccessibleDescription = Nothing
        Me.btnSetAsActive.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSetAsActive, "btnSetAsActive")
        Me.btnSetAsActive.BackgroundImage = Nothing
        Me.btnSetAsActive.Font = Nothing
        Me.btnSetAsActive.Name = "btnSetAsActive"
        Me.btnSetAsActive.UseVisualStyleBackColor = True
        '
        'btnCopyAs
        '
        Me.btnCopyAs.AccessibleDescription = Nothing
        Me.btnCopyAs.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCopyAs, "btnCopyAs")
        Me.btnCopyAs.BackgroundImage = Nothing
        Me.btnCopyAs.Font = Nothing
        Me.btnCopyAs.Name = "btnCopyAs"
        Me.btnCopyAs.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleDescription = Nothing
        Me.btnDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.BackgroundImage = Nothing
        Me.btnDelete.Font = Nothing
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AccessibleDescription = Nothing
        Me.Label96.AccessibleName = Nothing
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Font = Nothing
        Me.Label96.Name = "Label96"
        '
        'cboLanguage
        '
        Me.cboLanguage.AccessibleDescription = Nothing
        Me.cboLanguage.AccessibleName = Nothing
        resources.ApplyResources(Me.cboLanguage, "cboLanguage")
        Me.cboLanguage.BackgroundImage = Nothing
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Font = Nothing
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Name = "cboLanguage"
        '
        'lblActiveProfileName
        '
        Me.lblActiveProfileName.AccessibleDescription = Nothing
        Me.lblActiveProfileName.AccessibleName = Nothing
        resources.ApplyResources(Me.lblActiveProfileName, "lblActiveProfileName")
        Me.lblActiveProfileName.Font = Nothing
        Me.lblActiveProfileName.Name = "lblActiveProfileName"
        '
        'Main
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.lblActiveProfileName)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCopyAs)
        Me.Controls.Add(Me.btnSetAsActive)
        Me.Controls.Add(Me.lblActiveProfile)
        Me.Controls.Add(Me.pbELDATIALogo)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.cboSpotterProfile)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabSpotterConfig)
        Me.Font = Nothing
        Me.Name = "Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.TabSpotterConfig.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.udDriversInPoints, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbBackgroundVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.udGapEveryLap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDelayCrush, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTimeLapDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udRearDist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.udWearDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTireWearHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTireWearLow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBrakeTempHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBrakeTempGood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBrakeTempLow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTireTempHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTireTempGood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTireTempLow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.gbParametricEQ4.ResumeLayout(False)
        Me.gbParametricEQ4.PerformLayout()
        CType(Me.udParametricEQ4Gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ4Range, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ4Frequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbParametricEQ3.ResumeLayout(False)
        Me.gbParametricEQ3.PerformLayout()
        CType(Me.udParametricEQ3Gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ3Range, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ3Frequency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDistorsion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbParametricEQ2.ResumeLayout(False)
        Me.gbParametricEQ2.PerformLayout()
        CType(Me.udParametricEQ2Gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ2Range, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ2Frequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbParametricEQ1.ResumeLayout(False)
        Me.gbParametricEQ1.PerformLayout()
        CType(Me.udParametricEQ1Gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ1Range, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParametricEQ1Frequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbHighPassFilter.ResumeLayout(False)
        Me.gbHighPassFilter.PerformLayout()
        CType(Me.udHighPassFilterSlope, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udHighPassFilterFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLowPassFilter.ResumeLayout(False)
        Me.gbLowPassFilter.PerformLayout()
        CType(Me.udLowPassFilterSlope, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLowPassFilterFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.udSafetyBuffer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udNbLapsInRace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbELDATIALogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
