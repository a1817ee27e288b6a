' Builds and wires up the configuration form: the constructor resolves folders and culture, makes
' sure the profile and config INI files exist, and fills the profile, language and shortcut lists.
' Saving goes the other way. SaveConfigs writes every settings group to myIniFile and also mirrors
' it into SpotterConfigIni when the edited profile is the active one. The Initialize routines read
' myIniFile back into the custom-message panel, the voice-command trees and the mismatch controls.
' These methods share AppStartupPath, so the constructor must run first.
Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays empty until the elevated-Windows check fills it, and is replaced by the UserData
    ''' folder under AppStartupPath when empty or missing.
    ''' </summary>
    Dim sUserDataFolder As String = ""
    Dim strLoadErrorMessageStack As String = ""
    Public Sub New()

        MyDefaultSetup = True

        sSpeechCplPath = ""
        Dim Progress As Integer

        ' AppStartupPath is the parent of the executable's folder, so every SpotterAddon path
        ' below sits beside that folder rather than inside it.
        AppStartupPath = My.Computer.FileSystem.GetDirectoryInfo(Application.StartupPath).Parent.FullName
        ' Progress counts completed steps and is shown as the trace index if anything throws. A
        ' failure inside InitializeComponent reports 4.
        Progress = 0
        Dim oSpeechRegKey As Microsoft.Win32.RegistryKey = Registry.LocalMachine.OpenSubKey(sSpeechCplRegKey)
        Try

            Progress += 1
            ' Only major versions above 5 are checked: "6.1.7601" splits to "6", which passes.
            If CInt(My.Computer.Info.OSVersion.Split(".")(0)) > 5 Then
                Dim oUserAccountControlKey As Microsoft.Win32.RegistryKey = Registry.LocalMachine.OpenSubKey(sUACRegKey)
                If Not oUserAccountControlKey Is Nothing Then
                    If oUserAccountControlKey.GetValue("EnableLUA") = 1 Then
                        ' With the account-control flag on, the user-data folder is taken from the
                        ' part of the AppData path before "\AppData", with the Documents userdata
                        ' subpath appended.
                        sUserDataFolder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Substring(0, My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.IndexOf("\AppData", 1)) & "\Documents\rFactor\userdata"
                    End If
                End If
            End If


            Progress += 1
            If sUserDataFolder = "" Or Not My.Computer.FileSystem.DirectoryExists(sUserDataFolder) Then
                sUserDataFolder = AppStartupPath & "\UserData"
            End If

            Progress += 1
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(My.Settings.UICulture)
            ' The UI language follows the saved setting, but number and date formatting are fixed
            ' to en-US, so values read and written keep one format whatever the user's locale.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
            ' Add any initialization after the InitializeComponent() call.
            Progress += 1
            InitializeComponent()

            Progress += 1
            ' The speech control-panel button stays visible only when the registry key exists and
            ' its "Speech" value names an existing file. That path is kept in the button's Tag.
            If Not oSpeechRegKey Is Nothing Then
                If My.Computer.FileSystem.FileExists(oSpeechRegKey.GetValue("Speech").ToString) Then
                    btnSRcpl.Tag = oSpeechRegKey.GetValue("Speech").ToString
                Else
                    btnSRcpl.Visible = False
                End If
            Else
                btnSRcpl.Visible = False
            End If

            Progress += 1
            If Not My.Computer.FileSystem.DirectoryExists(AppStartupPath & "\SpotterAddon\Profiles") Then My.Computer.FileSystem.CreateDirectory(AppStartupPath & "\SpotterAddon\Profiles")
            Progress += 1
            If Not My.Computer.FileSystem.FileExists(AppStartupPath & "\SpotterAddon\Profiles\Default.ini") Then
                Dim new_file = New IO.StreamWriter(AppStartupPath & "\SpotterAddon\Profiles\Default.ini")
                new_file.WriteLine(My.Resources._Default)
                new_file.Close()
                new_file = Nothing
            End If

            Progress += 1
            If Not My.Computer.FileSystem.FileExists(AppStartupPath & "\SpotterAddon\SpotterConfig.ini") Then My.Computer.FileSystem.CopyFile(AppStartupPath & "\SpotterAddon\Profiles\Default.ini", AppStartupPath & "\SpotterAddon\SpotterConfig.ini")

            Progress += 1
            ' An empty or stale active-profile setting falls back to "Default", whose file is
            ' guaranteed above.
            If My.Settings.ActiveSpotterProfile = "" Or Not My.Computer.FileSystem.FileExists(AppStartupPath & "\SpotterAddon\Profiles\" & My.Settings.ActiveSpotterProfile & ".ini") Then My.Settings.ActiveSpotterProfile = "Default"

            Progress += 1
            SpotterConfigIni = New IniFile(AppStartupPath & "\SpotterAddon\SpotterConfig.ini")
            Progress += 1
            Dim oProfiles() As System.IO.FileInfo = My.Computer.FileSystem.GetDirectoryInfo(AppStartupPath & "\SpotterAddon\Profiles").GetFiles("*.ini", SearchOption.TopDirectoryOnly)
            For Each Profile As System.IO.FileInfo In oProfiles
                ' Profile names are file names with ".ini" removed, for example "Default.ini"
                ' becomes "Default". Every ".ini" occurrence in the name is removed.
                cboSpotterProfile.Items.Add(Replace(Profile.Name, ".ini", ""))
            Next
            Progress += 1
            ' FindStringExact ignores case and gives -1 on no match, which leaves the combo with
            ' no selection.
            cboSpotterProfile.SelectedIndex = cboSpotterProfile.FindStringExact(My.Settings.ActiveSpotterProfile)
            lblActiveProfileName.Text = My.Settings.ActiveSpotterProfile

            Progress += 1
            ' COMMAND_PATH is refreshed on each start so the config always points at
            ' SpotterCommand.lcl under the current install folder.
            If Not SpotterConfigIni Is Nothing Then SpotterConfigIni.WriteString("Setting", "COMMAND_PATH", AppStartupPath & "\SpotterAddon\SpotterCommand.lcl")
            Progress += 1
            If Not myIniFile Is Nothing Then myIniFile.WriteString("Setting", "COMMAND_PATH", AppStartupPath & "\SpotterAddon\SpotterCommand.lcl")

            Progress += 1
            FillLanguageCombo()

            Progress += 1
            InitializeShortcuts()

            Progress += 1
            ' The factor is dblLitersConversion for liters and dblGallonsConversion otherwise.
            MyConversionFactor = IIf(optLiters.Checked, dblLitersConversion, dblGallonsConversion)
            Progress += 1
            tmrRefreshConsumption.Start()

            Progress += 1
            ' If a process named srFactorProcessName is already running, the last tab opens;
            ' otherwise the first tab opens.
            If Process.GetProcessesByName(srFactorProcessName).Length > 0 Then
                TabSpotterConfig.SelectTab(TabSpotterConfig.TabCount - 1)
            Else
                TabSpotterConfig.SelectTab(0)
            End If

        Catch ex As Exception
            ' The trace index in the message tells which numbered step above failed.
            MessageBox.Show(My.Resources.messages.mb_LoadError & vbNewLine & vbNewLine & ex.Message & vbNewLine & vbNewLine & "Trace Index = " & Progress, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveConfigs()

        MessageBox.Show(My.Resources.messages.mb_SettingsSaved, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Information, _
           MessageBoxDefaultButton.Button1)

    End Sub

    ''' <summary>
    ''' The edited profile is always saved. The live SpotterConfigIni is updated with the same five
    ''' groups only when that profile's short name equals the active profile.
    ''' </summary>
    Private Sub SaveConfigs()

        SaveCustomizableEvents(myIniFile)
        SaveVoiceCommands(myIniFile)
        SaveGeneralSettings(myIniFile)
        SaveAudioEffects(myIniFile)
        SaveMismatchSettings(myIniFile)
        If myIniFile.ShortFileName = My.Settings.ActiveSpotterProfile Then
            SaveCustomizableEvents(SpotterConfigIni)
            SaveVoiceCommands(SpotterConfigIni)
            SaveGeneralSettings(SpotterConfigIni)
            SaveAudioEffects(SpotterConfigIni)
            SaveMismatchSettings(SpotterConfigIni)
        End If

    End Sub

    Private Sub SaveCustomizableEvents(ByVal TargetFile As IniFile)
        ' Each control in LayoutPanel is treated as a CustomMessage. Its Name is the INI section,
        ' so unnamed controls are skipped.
        For Each oControl As CustomMessage In LayoutPanel.Controls
            If oControl.Name <> "" Then
                TargetFile.WriteBoolean(oControl.Name, "Enabled", oControl.EventEnabled)
                TargetFile.WriteInteger(oControl.Name, "Probability", oControl.EventProbability)
                TargetFile.WriteInteger(oControl.Name, "Priority", oControl.EventPriority)
                TargetFile.WriteInteger(oControl.Name, "Delay", oControl.EventDelay)
                TargetFile.WriteInteger(oControl.Name, "Session", oControl.Sessions)
            End If
        Next

    End Sub

    Private Sub tbVolume_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbVolume.ValueChanged
        ' The trackbar's raw value is shown as a percentage: 128 gives 128/255*100 = 50.2, rounded
        ' by CInt to "50%".
        lblVolumeValue.Text = CInt(tbVolume.Value / 255 * 100) & "%"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Rebuilds the custom-message panel from the "Type" section, one control per entry, with
    ''' defaults of disabled, probability 0, priority 2 and delay 1000.
    ''' </summary>
    Private Sub InitializeCustomMessages()
        Dim oMsgSections() As String = myIniFile.GetSectionData("Type")
        Dim cmMessage As CustomMessage
        ' Removing index 0 until the panel is empty clears old controls before the reload.
        Do While LayoutPanel.Controls.Count > 0
            LayoutPanel.Controls.RemoveAt(0)
        Loop

        For lCounter As Integer = 0 To UBound(oMsgSections)
            ' "=" in each entry becomes a space, so an entry "A=B" becomes section "A B" and
            ' resource key "cm_A_B".
            oMsgSections(lCounter) = Replace(oMsgSections(lCounter), "=", " ")
            cmMessage = New CustomMessage(oMsgSections(lCounter), My.Resources.messages.ResourceManager.GetString("cm_" & Replace(oMsgSections(lCounter), " ", "_")), myIniFile.GetBoolean(oMsgSections(lCounter), "Enabled", False), myIniFile.GetInteger(oMsgSections(lCounter), "Probability", 0), myIniFile.GetInteger(oMsgSections(lCounter), "Priority", 2), myIniFile.GetInteger(oMsgSections(lCounter), "Delay", 1000), myIniFile.GetInteger(oMsgSections(lCounter), "Session", 0), myIniFile.GetInteger(oMsgSections(lCounter), "sessionLock", 0))
            cmMessage.Name = oMsgSections(lCounter)
            ' Setting Parent is what adds the control to the panel.
            cmMessage.Parent = LayoutPanel

        Next

    End Sub


    Private Sub InitializeVoiceCommands()
        Dim oPilfiusRegKey As Microsoft.Win32.RegistryKey

        Dim oCommands() As String = myIniFile.GetSectionData("COMMAND LIST")
        Dim oNewNode As TreeNode
        oPilfiusRegKey = Registry.LocalMachine.OpenSubKey(sPilfiusRegKey)

        Dim oSpotterCommandFileReader As StreamReader = New StreamReader(AppStartupPath & "\SpotterAddon\SpotterCommand.lcl")
        Dim Reader As String
        txtPilfiusPath.Text = myIniFile.GetString("Setting", "PILFIUS", "")
        ' A missing folder in the INI is replaced by the registry InstallLocation, if that exists,
        ' and the new value is written back.
        If Not My.Computer.FileSystem.DirectoryExists(txtPilfiusPath.Text) Then
            If Not oPilfiusRegKey Is Nothing Then
                If My.Computer.FileSystem.DirectoryExists(oPilfiusRegKey.GetValue("InstallLocation").ToString) Then
                    txtPilfiusPath.Text = oPilfiusRegKey.GetValue("InstallLocation").ToString
                    myIniFile.WriteString("Setting", "PILFIUS", txtPilfiusPath.Text)

                End If
            End If
        End If
        ValidatePilfiusPath()
        txtPilfiusCommandList.Text = myIniFile.GetString("Setting", "COMMAND_BASE", "")
        If txtPilfiusCommandList.Text = "" And chkMergeWithUserCommandFile.Checked Then
            If Not My.Computer.FileSystem.FileExists(AppStartupPath & "\SpotterAddon\UserCommands.lcl") Then My.Computer.FileSystem.WriteAllText(AppStartupPath & "\SpotterAddon\UserCommands.lcl", "", True)
            txtPilfiusCommandList.Text = AppStartupPath & "\SpotterAddon\UserCommands.lcl"
            myIniFile.WriteString("Setting", "COMMAND_BASE", txtPilfiusCommandList.Text)

        End If
        ValidatePilfiusCommandList()
        chkMergeWithUserCommandFile.Checked = myIniFile.GetBoolean("Setting", "USE_COMMAND_BASE", False)
        ' The change handler is called directly so it runs for the loaded value even if Checked
        ' did not change.
        chkMergeWithUserCommandFile_CheckedChanged(Nothing, New System.EventArgs)

        chkPushToTalk.Checked = myIniFile.GetBoolean("Setting", "VOICE_PTT", False)
        tvSpotterCommands.Nodes.Clear()
        For lCounter As Integer = 0 To UBound(oCommands)
            ' Only the key before "=" is kept, for example "Fuel=1" gives "Fuel". The node text
            ' uses the "vc_" resource, or the raw key when none exists.
            oCommands(lCounter) = Split(oCommands(lCounter), "=")(0)
            oNewNode = New TreeNode(My.Resources.messages.ResourceManager.GetString("vc_" & oCommands(lCounter)))
            If oNewNode.Text = "" Then oNewNode.Text = oCommands(lCounter)
            oNewNode.Tag = "COMMANDS " & oCommands(lCounter)
            oNewNode.NodeFont = New Font(tvSpotterCommands.Font.FontFamily.Name, tvSpotterCommands.Font.Size, FontStyle.Underline)
            tvSpotterCommands.Nodes.Add(oNewNode)
            ' Keys command1, command2, … are read in order until one is missing, which returns the
            ' "#END#" sentinel. A gap in the numbering ends the list.
            Reader = myIniFile.GetString("COMMANDS " & oCommands(lCounter), "command" & oNewNode.Nodes.Count + 1, "#END#")
            Do While Reader <> "#END#"
                oNewNode.Nodes.Add("command" & oNewNode.Nodes.Count + 1, Reader)
                Reader = myIniFile.GetString("COMMANDS " & oCommands(lCounter), "command" & oNewNode.Nodes.Count + 1, "#END#")
            Loop

        Next
        tvSpotterCommands.ExpandAll()
        If tvSpotterCommands.Nodes.Count > 0 Then tvSpotterCommands.SelectedNode = tvSpotterCommands.Nodes(0)
        tvSpotterCommands.SelectedNode = Nothing
        tvFixedSpotterCommands.Nodes.Clear()
        oNewNode = New TreeNode(My.Resources.messages.ResourceManager.GetString("vc_Fuel_Commands"))
        If oNewNode.Text = "" Then oNewNode.Text = "Fuel Commands"
        oNewNode.Tag = "Fuel Commands"
        oNewNode.NodeFont = New Font(tvSpotterCommands.Font.FontFamily.Name, tvSpotterCommands.Font.Size, FontStyle.Underline)
        tvFixedSpotterCommands.Nodes.Add(oNewNode)
        Do While Not oSpotterCommandFileReader.EndOfStream
            Reader = oSpotterCommandFileReader.ReadLine
            ' Only lines of the form "COMMAND … laps" become children, with the "COMMAND " prefix
            ' removed, for example "COMMAND fuel for 5 laps" gives "fuel for 5 laps".
            If Reader Like "COMMAND * laps" Then
                oNewNode.Nodes.Add("command" & oNewNode.Nodes.Count + 1, Replace(Reader, "COMMAND ", ""))

            End If
        Loop

        tvFixedSpotterCommands.ExpandAll()
        tvFixedSpotterCommands.SelectedNode = tvFixedSpotterCommands.Nodes(0)
        tvFixedSpotterCommands.SelectedNode = Nothing
        oSpotterCommandFileReader.Close()

    End Sub

    Private Sub InitializeShortcuts()
        ' The launch sequence is pipe-separated and empty pieces are skipped, so "a||b" yields two
        ' entries and an empty setting yields none.
        Dim oShortCuts() As String = Split(My.Settings.LaunchAllSequence, "|")

        lbApplications.Items.Clear()
        For lCounter As Integer = 0 To UBound(oShortCuts)
            If oShortCuts(lCounter) <> "" Then lbApplications.Items.Add(oShortCuts(lCounter))

        Next
    End Sub

    ''' <summary>
    ''' Both URLs default to the same site when absent, and each URL box is editable only while its
    ''' matching checkbox is ticked.
    ''' </summary>
    Private Sub InitializeMismatchSettings()
        chkEnableCarMismatch.Checked = myIniFile.GetBoolean("mismatch", "MOD_MISMATCH_UTIL", False)
        txtCarMismatchURL.Text = myIniFile.GetString("mismatch", "MOD_URL", "http://www.rfactorcentral.com")
        chkEnableTrackMismatch.Checked = myIniFile.GetBoolean("mismatch", "TRACK_MISMATCH_UTIL", False)
        txtTrackMismatchURL.Text = myIniFile.GetString("mismatch", "TRACK_URL", "http://www.rfactorcentral.com")


        txtTrackMismatchURL.Enabled = chkEnableTrackMismatch.Checked
        txtCarMismatchURL.Enabled = chkEnableCarMismatch.Checked
    End Sub


End Class
