' Declares the configuration window's controls, dialogs, timer and one PitStrategy instance as
' WithEvents fields, together with the path fragments, registry key paths, unit factors and
' form-level state its methods share. The file and folder constants start with a backslash, so
' they form a valid path only when appended by plain concatenation to a folder that has no
' trailing separator, such as AppStartupPath. The registry constants are relative key paths with
' no hive, so they are opened beneath a base key from Microsoft.Win32. The IniFile references and
' the My* and sSpeechCplPath fields start as Nothing, zero or False. Any method that uses them has
' to run after something assigns them.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A TabControl shows its pages in the order of its TabPages collection. The field order here
    ''' (TabPage2 before TabPage1, TabPage8 last) has no effect on what the user sees.
    ''' </summary>
    Friend WithEvents TabSpotterConfig As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A FlowLayoutPanel places its children in the order of its Controls collection and ignores
    ''' their Location. Reordering or inserting controls inside it changes the layout, not their
    ''' coordinates.
    ''' </summary>
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkNascarMode As System.Windows.Forms.CheckBox
    Friend WithEvents lblVolumeValue As System.Windows.Forms.Label
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar.Value is an Integer limited to Minimum..Maximum. Assigning a value outside that
    ''' range throws ArgumentOutOfRangeException, so a volume read from settings must be clamped
    ''' before it is set. The same rule applies to tbBackgroundVolume.
    ''' </summary>
    Friend WithEvents tbVolume As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSpotterEnableHotKey As System.Windows.Forms.Label
    Friend WithEvents txtSpotterEnableHotkey As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' When nothing is chosen, SelectedIndex is -1 and SelectedItem is Nothing. Code that reads
    ''' cboSoundPack, cboPlayerProfile, cboSpotterProfile or cboLanguage after clearing or refilling
    ''' Items has to handle that case.
    ''' </summary>
    Friend WithEvents cboSoundPack As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtVolumeDownKey As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtVolumeUpKey As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNascarModeKey As System.Windows.Forms.TextBox
    Friend WithEvents chkVoiceCommands As System.Windows.Forms.CheckBox
    Friend WithEvents chkDynamicDriverNames As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboPlayerProfile As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnBrowsePilfiusCommandList As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPilfiusCommandList As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowsePilfius As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPilfiusPath As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TreeView.SelectedNode is Nothing when no node is selected. Any action on the selected
    ''' command, such as a removal, has to check for that first.
    ''' </summary>
    Friend WithEvents tvSpotterCommands As System.Windows.Forms.TreeView
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedPath only holds the user's choice when ShowDialog returns DialogResult.OK. On Cancel
    ''' it keeps its previous value, so the result must be checked before the path is copied into
    ''' txtPilfiusPath.
    ''' </summary>
    Friend WithEvents PilfiusFolderBrowseDialog As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' OpenFileDialog.FileName is only meaningful after ShowDialog returns OK. CheckFileExists is
    ''' True by default, so the dialog will not accept a name that does not exist. The same applies
    ''' to BackgroundFileBrowseDialog and SetupFileBrowseDialog.
    ''' </summary>
    Friend WithEvents PilfiusCommandsBrowseDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnBackgroundFile As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtBackgroundFile As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundFileBrowseDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal held within Minimum..Maximum. Setting it outside that range
    ''' throws ArgumentOutOfRangeException, and writing it to a settings file needs an explicit
    ''' conversion such as CInt or CDbl. The same holds for every ud-prefixed NumericUpDown on the
    ''' form.
    ''' </summary>
    Friend WithEvents udRearDist As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHelp22 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents udTireWearHigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents udTireWearLow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHelp24 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents udBrakeTempHigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents udBrakeTempGood As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents udBrakeTempLow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHelp23 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents udTireTempHigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents udTireTempGood As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents udTireTempLow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents udTimeLapDiff As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents udDelayCrush As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnHelp21 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents udWearDiff As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DomainUpDown returns text, not a number: SelectedItem is one of its Items and Text is the
    ''' displayed string. ReadOnly is False by default, so Text can hold a string the user typed
    ''' that is not in Items. The same holds for udCheckMyBest.
    ''' </summary>
    Friend WithEvents udDriverMonitor As System.Windows.Forms.DomainUpDown
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' can update the fuel text boxes directly. It stays idle until Enabled is set or Start is
    ''' called, and Interval is in milliseconds.
    ''' </summary>
    Friend WithEvents tmrRefreshConsumption As System.Windows.Forms.Timer
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalFuelNeededAdjusted As System.Windows.Forms.TextBox
    Friend WithEvents udSafetyBuffer As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtTotalFuelNeeded As System.Windows.Forms.TextBox
    Friend WithEvents udNbLapsInRace As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtFuelConsumption As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblUOM3 As System.Windows.Forms.Label
    Friend WithEvents lblUOM2 As System.Windows.Forms.Label
    Friend WithEvents lblUOM1 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons that share a parent uncheck one another automatically while AutoCheck is on.
    ''' optGallons and optLiters therefore represent one choice, and it matches one of the two
    ''' conversion constants declared below.
    ''' </summary>
    Friend WithEvents optGallons As System.Windows.Forms.RadioButton
    Friend WithEvents optLiters As System.Windows.Forms.RadioButton
    Friend WithEvents lblSelectedSetup As System.Windows.Forms.Label
    Friend WithEvents btnBrowseSetupFile As System.Windows.Forms.Button
    Friend WithEvents SetupFileBrowseDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkISISpotter As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' PitStrategy is a class from this project. Because the field is WithEvents, its events can be
    ''' handled with Handles clauses. Assigning a new instance moves those handlers to it, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents PitStrat As SpotterConfig.PitStrategy
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSetupPit3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSetupPit2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSetupPit1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSetupPitstops As System.Windows.Forms.TextBox
    Friend WithEvents txtSetupInitialFuel As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblUOM7 As System.Windows.Forms.Label
    Friend WithEvents lblUOM6 As System.Windows.Forms.Label
    Friend WithEvents lblUOM5 As System.Windows.Forms.Label
    Friend WithEvents lblUOM4 As System.Windows.Forms.Label
    Friend WithEvents txtSelectedSetup As System.Windows.Forms.TextBox
    Friend WithEvents btnEditUserCommandList As System.Windows.Forms.Button
    Friend WithEvents btnSaveToSetup As System.Windows.Forms.Button
    Friend WithEvents btnSaveSetupAs As System.Windows.Forms.Button
    ''' <summary>
    ''' SaveFileDialog has OverwritePrompt set to True by default, so choosing an existing setup
    ''' file asks for confirmation before OK is returned. Nothing is written until the code acts on
    ''' FileName.
    ''' </summary>
    Friend WithEvents SetupSaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkPushToTalk As System.Windows.Forms.CheckBox
    Friend WithEvents chkMergeWithUserCommandFile As System.Windows.Forms.CheckBox
    Friend WithEvents lblBackgroundVolumeValue As System.Windows.Forms.Label
    Friend WithEvents lblBackgroundVolume As System.Windows.Forms.Label
    Friend WithEvents tbBackgroundVolume As System.Windows.Forms.TrackBar
    Friend WithEvents lblDriversInPoints As System.Windows.Forms.Label
    Friend WithEvents udDriversInPoints As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents udGapEveryLap As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtrFactorVersion As System.Windows.Forms.TextBox
    Friend WithEvents optvOther As System.Windows.Forms.RadioButton
    Friend WithEvents optv1_255 As System.Windows.Forms.RadioButton
    Friend WithEvents optv1_250 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnableTrackMismatch As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableCarMismatch As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtTrackMismatchURL As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtCarMismatchURL As System.Windows.Forms.TextBox
    Friend WithEvents udCheckMyBest As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents chkAnalyzeLap As System.Windows.Forms.CheckBox
    Friend WithEvents btnHelp62 As System.Windows.Forms.Button
    Friend WithEvents btnHelp61 As System.Windows.Forms.Button
    Friend WithEvents btnHelp81 As System.Windows.Forms.Button
    Friend WithEvents btnHelp11 As System.Windows.Forms.Button
    Friend WithEvents btnLoadInGameSetup As System.Windows.Forms.Button
    Friend WithEvents cboSpotterProfile As System.Windows.Forms.ComboBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents gbLowPassFilter As System.Windows.Forms.GroupBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents chkLowPassFilterEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents udLowPassFilterFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents gbHighPassFilter As System.Windows.Forms.GroupBox
    Friend WithEvents udHighPassFilterSlope As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents udHighPassFilterFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents chkHighPassFilterEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents udLowPassFilterSlope As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents gbParametricEQ1 As System.Windows.Forms.GroupBox
    Friend WithEvents udParametricEQ1Range As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ1Frequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents chkParametricEQ1Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents gbParametricEQ2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ2Gain As System.Windows.Forms.NumericUpDown
    Friend WithEvents udParametricEQ2Range As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ2Frequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents chkParametricEQ2Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ1Gain As System.Windows.Forms.NumericUpDown
    Friend WithEvents udGain As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents udDistorsion As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents btnPlaySampleFile As System.Windows.Forms.Button
    ''' <summary>
    ''' The four parametric EQ groups have the same shape: an Enabled checkbox, Frequency, Range and
    ''' Gain. The fields are not declared in numeric order (EQ4 comes before EQ3), so code that
    ''' handles them must pair controls by the number in their names, not by position.
    ''' </summary>
    Friend WithEvents gbParametricEQ4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ4Gain As System.Windows.Forms.NumericUpDown
    Friend WithEvents udParametricEQ4Range As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ4Frequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents chkParametricEQ4Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents gbParametricEQ3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ3Gain As System.Windows.Forms.NumericUpDown
    Friend WithEvents udParametricEQ3Range As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents udParametricEQ3Frequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents chkParametricEQ3Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseCelcius As System.Windows.Forms.CheckBox
    Friend WithEvents tvFixedSpotterCommands As System.Windows.Forms.TreeView
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents pbELDATIALogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblActiveProfile As System.Windows.Forms.Label
    Friend WithEvents btnSetAsActive As System.Windows.Forms.Button
    Friend WithEvents btnCopyAs As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblPTTWarning As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents btnSRcpl As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A LinkLabel does not open anything by itself. It only raises LinkClicked, and the handler
    ''' decides what to launch.
    ''' </summary>
    Friend WithEvents llSupportForum As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents btnAddShortcut As System.Windows.Forms.Button
    Friend WithEvents btnAddTeamspeak As System.Windows.Forms.Button
    Friend WithEvents btnAddrFactor As System.Windows.Forms.Button
    Friend WithEvents btnLaunchAll As System.Windows.Forms.Button
    Friend WithEvents lbApplications As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btnLaunchrFactor As System.Windows.Forms.Button
    Friend WithEvents Label106 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox imposes no numeric format. Port values from txtrFactorServerPort and
    ''' txtTeamspeakServerPort arrive as strings and have to be parsed, with empty or non-numeric
    ''' text handled.
    ''' </summary>
    Friend WithEvents txtrFactorServerPort As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents txtrFactorServerAddress As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents btnLaunchTeamspeak As System.Windows.Forms.Button
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents txtTeamspeakPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents txtTeamspeakLoginName As System.Windows.Forms.TextBox
    Friend WithEvents txtTeamspeakNickname As System.Windows.Forms.TextBox
    Friend WithEvents txtTeamspeakServerPort As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtTeamspeakServerAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnDeleteShortcut As System.Windows.Forms.Button
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents lblActiveProfileName As System.Windows.Forms.Label
    Friend WithEvents chkRadioDisturbence As CheckBox
    Friend WithEvents chkRadioNoise As CheckBox

    ''' <summary>
    ''' Two independent IniFile references, both Nothing until assigned. Whichever methods read or
    ''' write settings can only run after the matching instance has been created.
    ''' </summary>
    Private myIniFile As IniFile
    Private SpotterConfigIni As IniFile
    ''' <summary>
    ''' Appended to a folder without a trailing separator, e.g. "D:\Sim" &amp; "\SpotterConfig.ini"
    ''' gives "D:\Sim\SpotterConfig.ini". Passed to Path.Combine, the leading backslash makes it
    ''' rooted, so the folder argument is discarded and the result is just "\SpotterConfig.ini".
    ''' </summary>
    Public Const IniFileName As String = "\SpotterConfig.ini"
    ''' <summary>
    ''' The folder fragments chain by concatenation: AppStartupPath &amp; SpotterAddonFolder &amp;
    ''' ProfilesFolder with a base of "D:\Sim" gives "D:\Sim\SpotterAddon\Profiles". They share the
    ''' Path.Combine caveat described for IniFileName.
    ''' </summary>
    Public Const SpotterAddonFolder As String = "\SpotterAddon"
    Public Const ProfilesFolder As String = "\Profiles"
    Public Const LanguagesFolder As String = "\Languages"
    ''' <summary>
    ''' The extension includes its dot, so a base name is joined directly, e.g. "English" &amp;
    ''' ".lng" gives "English.lng".
    ''' </summary>
    Public Const LanguageFileExtension As String = ".lng"
    ''' <summary>
    ''' A relative Uninstall key path, opened beneath a hive such as Registry.LocalMachine with
    ''' OpenSubKey. OpenSubKey returns Nothing when the key does not exist. On 64-bit Windows, a
    ''' 32-bit process is redirected to the 32-bit registry view, so the key may be visible in only
    ''' one view.
    ''' </summary>
    Private Const sPilfiusRegKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\PiLfIuS!_is1"
    ''' <summary>
    ''' Under this key Windows lists registered Control Panel applets as named string values whose
    ''' data are applet file paths. OpenSubKey returns Nothing if the key is absent, and GetValue
    ''' returns Nothing for a missing value name.
    ''' </summary>
    Private Const sSpeechCplRegKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Control Panel\Cpls"
    ''' <summary>
    ''' Windows keeps User Account Control policy values, such as EnableLUA, under this key. Reading
    ''' it beneath LocalMachine needs no elevation, but opening it for writing does.
    ''' </summary>
    Private Const sUACRegKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"
    ''' <summary>
    ''' Like IniFileName, these command-list names carry a leading backslash and are appended to a
    ''' folder by concatenation.
    ''' </summary>
    Private Const sSpotterCommandListFile As String = "\SpotterCommand.lcl"
    Private Const sDefaultUserCommandList As String = "\UserCommands.lcl"
    ''' <summary>
    ''' Unlike the other file constants, this name has no leading backslash. Joining it to a folder
    ''' needs a separator, e.g. Path.Combine("D:\Sim", "tempGarage.svm") gives
    ''' "D:\Sim\tempGarage.svm", while plain concatenation would give "D:\SimtempGarage.svm".
    ''' </summary>
    Private Const sDefaultSetup As String = "tempGarage.svm"
    ''' <summary>
    ''' A bare process name with no extension, which is the form Process.GetProcessesByName expects.
    ''' Adding ".exe" to it would match no running process.
    ''' </summary>
    Private Const srFactorProcessName As String = "rFactor"
    ''' <summary>
    ''' The prefix ends in "v" with no trailing space, so appending a version such as "1.255" runs
    ''' the number straight on after the "v".
    ''' </summary>
    Private Const srFactorVersionPrefix As String = "rFactor v"
    ''' <summary>
    ''' Litres to US gallons: multiply litres by this factor, e.g. 60 × 0.264172051 ≈ 15.85 gallons.
    ''' Dividing by it converts back, e.g. 15.85 / 0.264172051 ≈ 60 litres.
    ''' </summary>
    Private Const dblGallonsConversion As Double = 0.264172051
    ''' <summary>
    ''' An Integer 1 widens to Double when combined with MyConversionFactor, so multiplying by it
    ''' leaves litres unchanged, e.g. 60 × 1 = 60.
    ''' </summary>
    Private Const dblLitersConversion As Integer = 1
    ''' <summary>
    ''' Same Integer type as TrackBar.Value, so it can be copied to and from tbVolume without
    ''' conversion. It starts at 0.
    ''' </summary>
    Private MyVolume As Integer
    ''' <summary>
    ''' A Double that defaults to 0.0. Any fuel amount multiplied by it before a unit factor is
    ''' assigned comes out as 0, e.g. 60 × 0 = 0.
    ''' </summary>
    Private MyConversionFactor As Double
    ''' <summary>
    ''' Boolean field that defaults to False until a method sets it.
    ''' </summary>
    Private MyDefaultSetup As Boolean
    ''' <summary>
    ''' Nothing until assigned. Code that starts a process or builds a path from it has to check for
    ''' that first.
    ''' </summary>
    Private sSpeechCplPath As String
    ''' <summary>
    ''' Public and writable from outside this form. The backslash-prefixed constants assume it has
    ''' no trailing separator, which matches the form returned by Application.StartupPath.
    ''' </summary>
    Public AppStartupPath As String

End Class
