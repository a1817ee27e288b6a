' Copies the spotter's settings between an INI file and the form's controls, and manages the
' voice-command list shown in a tree. The Initialize methods read the shared myIniFile into
' controls, and the Save methods write the controls into whatever IniFile they are given, so each
' key name and scale factor must match on both sides. The validation routines mark a bad path by
' turning its box yellow. If the form is already created they report the problem in a message box;
' otherwise they append it to the shared strLoadErrorMessageStack. Voice commands are edited as
' child nodes under top-level folder nodes and are written out per folder.
Imports System.IO
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports Microsoft.Win32


Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "InitializeControls"

    ''' <summary>
    ''' Loads the Audio section into the effect controls, using the same keys that SaveAudioEffects
    ''' writes. The parametric EQ bandwidths are read as strings and converted with CSng, so
    ''' fractional values survive; the EQ gains are stored as whole tenths.
    ''' </summary>
    Private Sub InitializeAudioEffects()

        'Filters settings loading

        udGain.Value = myIniFile.GetInteger("Audio", "GAIN", 0)
        udDistorsion.Value = myIniFile.GetInteger("Audio", "DISTORSION", 0)
        'Low pass filter
        chkLowPassFilterEnabled.Checked = myIniFile.GetBoolean("Audio", "LOWPASS_ACTIVE", False)
        ' For each frequency and slope, the control's own Minimum is passed as the fallback value,
        ' so the default always lies inside the control's range.
        udLowPassFilterFrequency.Value = myIniFile.GetInteger("Audio", "LOW_PASS_FREQUENCE", udLowPassFilterFrequency.Minimum)
        udLowPassFilterSlope.Value = myIniFile.GetInteger("Audio", "LOW_PASS_RESONANCE", udLowPassFilterSlope.Minimum)
        'High pass filter
        chkHighPassFilterEnabled.Checked = myIniFile.GetBoolean("Audio", "HIPASS_ACTIVE", False)
        udHighPassFilterFrequency.Value = myIniFile.GetInteger("Audio", "HI_PASS_FREQUENCE", udHighPassFilterFrequency.Minimum)
        udHighPassFilterSlope.Value = myIniFile.GetInteger("Audio", "HI_PASS_RESONANCE", udHighPassFilterSlope.Minimum)
        'Parametric Eq.1
        chkParametricEQ1Enabled.Checked = myIniFile.GetBoolean("Audio", "PEQ1_ACTIVE", False)
        udParametricEQ1Frequency.Value = myIniFile.GetInteger("Audio", "CENTER_PARAM_EQ1", udParametricEQ1Frequency.Minimum)
        udParametricEQ1Range.Value = CSng(myIniFile.GetString("Audio", "BANDWITH_PARAM_EQ1", udParametricEQ1Range.Minimum))
        ' Gain is kept in the file as an integer of tenths: a stored 35 becomes 3.5 here, and
        ' SaveAudioEffects multiplies by 10 to write 35 back.
        udParametricEQ1Gain.Value = myIniFile.GetInteger("Audio", "GAIN_PARAM_EQ1", udParametricEQ1Gain.Minimum) / 10
        'Parametric Eq.2
        chkParametricEQ2Enabled.Checked = myIniFile.GetBoolean("Audio", "PEQ2_ACTIVE", False)
        udParametricEQ2Frequency.Value = myIniFile.GetInteger("Audio", "CENTER_PARAM_EQ2", udParametricEQ2Frequency.Minimum)
        udParametricEQ2Range.Value = CSng(myIniFile.GetString("Audio", "BANDWITH_PARAM_EQ2", udParametricEQ2Range.Minimum))
        udParametricEQ2Gain.Value = myIniFile.GetInteger("Audio", "GAIN_PARAM_EQ2", udParametricEQ2Gain.Minimum) / 10
        'Parametric Eq.3
        chkParametricEQ3Enabled.Checked = myIniFile.GetBoolean("Audio", "PEQ3_ACTIVE", False)
        udParametricEQ3Frequency.Value = myIniFile.GetInteger("Audio", "CENTER_PARAM_EQ3", udParametricEQ3Frequency.Minimum)
        udParametricEQ3Range.Value = CSng(myIniFile.GetString("Audio", "BANDWITH_PARAM_EQ3", udParametricEQ3Range.Minimum))
        udParametricEQ3Gain.Value = myIniFile.GetInteger("Audio", "GAIN_PARAM_EQ3", udParametricEQ3Gain.Minimum) / 10
        'Parametric Eq.4
        chkParametricEQ4Enabled.Checked = myIniFile.GetBoolean("Audio", "PEQ4_ACTIVE", False)
        udParametricEQ4Frequency.Value = myIniFile.GetInteger("Audio", "CENTER_PARAM_EQ4", udParametricEQ4Frequency.Minimum)
        udParametricEQ4Range.Value = CSng(myIniFile.GetString("Audio", "BANDWITH_PARAM_EQ4", udParametricEQ4Range.Minimum))
        udParametricEQ4Gain.Value = myIniFile.GetInteger("Audio", "GAIN_PARAM_EQ4", udParametricEQ4Gain.Minimum) / 10

    End Sub

    ''' <summary>
    ''' Fills the General page in order: player profiles, flags, hotkeys, volumes, sound packs,
    ''' background file, behaviour values, tyre and brake thresholds, and the rFactor version. It
    ''' finishes by checking the background file. Many values are read as strings and assigned
    ''' straight to numeric controls, which relies on VB's implicit string-to-number conversion.
    ''' </summary>
    Private Sub InitializeGeneralSettings()
        Dim psProfiles As FileInfo
        Dim target As String
        Dim arFiles() As FileInfo
        Dim strPitFolderNotFoundMessage As String = Replace(My.Resources.messages.mb_PitFolderNotFound, "[AppStartupPath]", AppStartupPath)
        Dim strLastSoundPackUsed As String = ""
        Dim strLastRFVersionUsed As String = ""

        'player profile list
        cboPlayerProfile.Items.Clear()
        'get the files in the directory
        arFiles = My.Computer.FileSystem.GetDirectoryInfo(sUserDataFolder).GetFiles("*.plr", SearchOption.AllDirectories)
        ' Profile names are the .plr file names found anywhere under sUserDataFolder, with ".plr"
        ' or ".PLR" removed wherever it occurs; other casings of the extension are left in the
        ' name.
        For Each psProfiles In arFiles
            cboPlayerProfile.Items.Add(Replace(Replace(psProfiles.Name, ".plr", ""), ".PLR", ""))
        Next psProfiles
        'If the player profile list is not empty, select as selected the last profile used, or, the first in the list.
        If cboPlayerProfile.Items.Count > 0 Then
            'Get the last profile used and select it as selected in the combobox

            If My.Settings.LastProfileUsed <> "" And cboPlayerProfile.FindStringExact(My.Settings.LastProfileUsed) > -1 Then
                ' FindStringExact ignores case, so a saved name that differs only in case still
                ' selects its profile; an empty or unmatched name falls back to the first profile.
                cboPlayerProfile.SelectedIndex = cboPlayerProfile.FindStringExact(My.Settings.LastProfileUsed)
            Else
                cboPlayerProfile.SelectedIndex = 0
            End If

        End If

        'Load general settings page
        chkNascarMode.Checked = myIniFile.GetBoolean("Setting", "NascarMode", False)
        chkRadioNoise.Checked = myIniFile.GetBoolean("Setting", "Radio", False)
        chkRadioDisturbence.Checked = myIniFile.GetBoolean("Setting", "RADIO_DISTURBENCE", False)
        chkDynamicDriverNames.Checked = myIniFile.GetBoolean("Setting", "Dinamic_Drivers_Name", False)
        chkVoiceCommands.Checked = myIniFile.GetBoolean("Setting", "Voice_Command_Mode", False)
        ' When no value is present, the fallback is 8 drivers.
        udDriversInPoints.Value = myIniFile.GetInteger("Setting", "DRIVERS_IN_POINT", 8)
        chkUseCelcius.Checked = myIniFile.GetBoolean("Setting", "CELCIUS_TEMP", False)
        'Hotkeys
        txtSpotterEnableHotkey.Text = ""
        txtNascarModeKey.Text = ""
        txtVolumeUpKey.Text = ""
        ' Keys are saved in lower case; the boxes show them in upper case, as typed keys are, since
        ' Mono's CharacterCasing leaves text set by code as it is.
        txtSpotterEnableHotkey.Text = myIniFile.GetString("Setting", "SpotterKey", "").ToUpper()
        txtNascarModeKey.Text = myIniFile.GetString("Setting", "NascarKey", "").ToUpper()
        txtVolumeUpKey.Text = myIniFile.GetString("Setting", "Hotkey", "").ToUpper()
        ' Volume up and volume down share the single Hotkey key, so the down box always mirrors
        ' the up box.
        txtVolumeDownKey.Text = txtVolumeUpKey.Text
        'Volumes
        tbVolume.Value = myIniFile.GetInteger("Setting", "Volume", 0)
        tbBackgroundVolume.Value = myIniFile.GetInteger("Setting", "VOLUME_BCK", 0)
        'SoundPacks
        'Clears
        cboSoundPack.Items.Clear()
        'Search for the sound pack file. If it exists populate the comboBox, otherwise, show error messages
        If My.Computer.FileSystem.DirectoryExists(AppStartupPath & "\GameData\Sounds\PIT") Then
            ' Each top-level folder under GameData\Sounds\PIT counts as one sound pack. The saved
            ' pack is shown only if a folder with that name still exists; otherwise the combo is
            ' left blank.
            For Each target In My.Computer.FileSystem.GetDirectories(AppStartupPath & "\GameData\Sounds\PIT", FileIO.SearchOption.SearchTopLevelOnly, "*")
                'add the item to the list
                cboSoundPack.Items.Add(My.Computer.FileSystem.GetName(target))
            Next target
            'Get the last used sound pack and select it in the list if it exists in the settings
            strLastSoundPackUsed = myIniFile.GetString("Setting", "SoundPack", "")
            If cboSoundPack.FindStringExact(strLastSoundPackUsed) >= 0 Then cboSoundPack.Text = strLastSoundPackUsed
        Else
            'Show error message
            If Me.Created Then
                ' During loading no dialog is shown. Each message is queued with a leading
                ' newline, so the stacked text begins with a line break.
                MessageBox.Show(strPitFolderNotFoundMessage)
            Else
                strLoadErrorMessageStack = strLoadErrorMessageStack & ControlChars.NewLine & strPitFolderNotFoundMessage
            End If
        End If


        'Load background file info
        txtBackgroundFile.Text = myIniFile.GetString("Setting", "BACKGROUND_PATH", "")

        'Load behaviors settings
        udRearDist.Value = myIniFile.GetString("Setting", "REAR_DIST", "0")

        udTimeLapDiff.Value = myIniFile.GetString("Setting", "TIME_LAP_DIFF", "0")

        ' DELAY_CRUSH is stored in milliseconds and shown in seconds: "1500" becomes 1.5.
        udDelayCrush.Value = myIniFile.GetString("Setting", "DELAY_CRUSH", "0") / 1000

        'Loads the driver to monitor
        Dim iMonitoredIndex As Integer
        ' The stored monitor value counts back from the end of the item list. -1 selects the last
        ' item, 0 the second to last, and any n selects Count-2-n; with 10 items, a stored 3
        ' selects index 5. A stored value of Count-1 or more gives an index below zero, and the
        ' lookup on the following lines throws.
        iMonitoredIndex = myIniFile.GetInteger("Setting", "DRIVER_MONITOR", 0)
        Select Case iMonitoredIndex
            Case -1
                udDriverMonitor.SelectedIndex = udDriverMonitor.Items.Count - 1
            Case 0
                udDriverMonitor.SelectedIndex = udDriverMonitor.Items.Count - 2
            Case Else
                udDriverMonitor.SelectedIndex = udDriverMonitor.Items.Count - 2 - iMonitoredIndex
        End Select
        ' Copies the selected item's text into the control so that the displayed text agrees with
        ' SelectedIndex.
        udDriverMonitor.Text = udDriverMonitor.Items.Item(udDriverMonitor.SelectedIndex).ToString()

        udGapEveryLap.Value = myIniFile.GetInteger("Setting", "GAP_EVERY_LAP", 1)

        ' A true CHECK_MY_BEST, which is also the fallback, selects the first item; false selects
        ' the second.
        udCheckMyBest.SelectedIndex = IIf(myIniFile.GetBoolean("Setting", "CHECK_MY_BEST", True), 0, 1)

        chkAnalyzeLap.Checked = myIniFile.GetBoolean("Setting", "ANALIZE_LAP", True)

        'TireWear
        udTireWearLow.Value = (1 - myIniFile.GetString("Setting", "FIRST_ALERT_WEAR", "0")) * 100

        ' Wear thresholds are stored as the fraction of tyre left and shown as percent worn: a
        ' stored 0.3 displays as (1-0.3)*100 = 70. WEAR_DIFF and the temperature values below are
        ' plain fractions multiplied by 100, so the WEAR_DIFF fallback of 0.1 shows as 10.
        udTireWearHigh.Value = (1 - myIniFile.GetString("Setting", "ALERT_WEAR", "0")) * 100

        udWearDiff.Value = myIniFile.GetString("Setting", "WEAR_DIFF", "0.1") * 100


        'TireTemp Low
        udTireTempLow.Value = myIniFile.GetString("Setting", "LOW_TEMP_TIRE_CONTROL", "0") * 100

        'TireTemp Good
        udTireTempGood.Value = myIniFile.GetString("Setting", "GOOD_TEMP_TIRE_CONTROL", "0") * 100

        'TireTemp High
        udTireTempHigh.Value = myIniFile.GetString("Setting", "MAX_TEMP_TIRE_CONTROL", "0") * 100

        'BrakesTemp Low
        udBrakeTempLow.Value = myIniFile.GetString("Setting", "LOW_TEMP_BRAKE_CONTROL", "0") * 100

        'BrakesTemp Good
        udBrakeTempGood.Value = myIniFile.GetString("Setting", "GOOD_TEMP_BRAKE_CONTROL", "0") * 100

        'BrakesTemp High
        udBrakeTempHigh.Value = myIniFile.GetString("Setting", "MAX_TEMP_BRAKE_CONTROL", "0") * 100

        'rFactor version
        'Get the last used RFVersion and select it in the list if it exists in the settings
        strLastRFVersionUsed = myIniFile.GetString("Setting", "RF_VERSION", "rFactor v1.255")
        ' Only the two exact version strings select their fixed options. Any other text selects
        ' the Other option and fills the text box with every occurrence of srFactorVersionPrefix
        ' removed.
        Select Case strLastRFVersionUsed

            Case "rFactor v1.250"
                optv1_250.Checked = True

            Case "rFactor v1.255"
                optv1_255.Checked = True


            Case Else
                optvOther.Checked = True
                txtrFactorVersion.Text = Replace(strLastRFVersionUsed, srFactorVersionPrefix, "")

        End Select

        ' Runs last, after txtBackgroundFile has been filled from BACKGROUND_PATH above.
        ValidateBackgroundFile()

    End Sub

    ''' <summary>
    ''' The setup is read only when cboPlayerProfile has text. That combo is filled by
    ''' InitializeGeneralSettings, so if that method has not run, or no .plr files were found,
    ''' ReadSetup is skipped.
    ''' </summary>
    Private Sub InitializeFuelStrategy()

        udSafetyBuffer.Value = myIniFile.GetInteger("miscellaneous", "TOLLERANCE", 0)

        If cboPlayerProfile.Text <> "" Then ReadSetup("")

    End Sub

#End Region

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Only command nodes at level 1 are removed; folder nodes at level 0 stay. The AfterSelect
        ' handler below enables this button only for level-1 nodes.
        If tvSpotterCommands.SelectedNode.Level = 1 Then tvSpotterCommands.SelectedNode.Remove()
    End Sub

    Private Sub txtPilfiusPath_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPilfiusPath.Validated
        ValidatePilfiusPath()
    End Sub

    ''' <summary>
    ''' An existing folder restores the normal back colour. A missing folder on a created form is
    ''' replaced by the InstallLocation value from the sPilfiusRegKey key under LocalMachine, if
    ''' that key exists; without the key, the box turns yellow and an error is shown. During loading
    ''' the registry is not consulted: the box turns yellow and the message is queued.
    ''' </summary>
    Private Sub ValidatePilfiusPath()

        'This sub will apply the error background color to the control BackColor if the control value is not valid
        Dim strPilfiusPathNotFound As String = My.Resources.messages.mb_PilfiusPathNotFound
        Dim pilfiusPathRegistryKey As RegistryKey 'Contains the Regkey for the Pilfius path

        'Get the Reg key
        pilfiusPathRegistryKey = Registry.LocalMachine.OpenSubKey(sPilfiusRegKey)

        'Check is the path exists
        If Not My.Computer.FileSystem.DirectoryExists(txtPilfiusPath.Text) Then
            'value is not valid

            If Me.Created Then

                'get the value from the Reg key
                If (pilfiusPathRegistryKey IsNot Nothing) Then
                    ' The registry path is placed in the box as it is: it is not checked again
                    ' here, and the box keeps its current back colour.
                    txtPilfiusPath.Text = pilfiusPathRegistryKey.GetValue("InstallLocation").ToString()

                Else
                    txtPilfiusPath.BackColor = Color.Yellow
                    MessageBox.Show(strPilfiusPathNotFound, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                txtPilfiusPath.BackColor = Color.Yellow
                strLoadErrorMessageStack = strLoadErrorMessageStack & ControlChars.NewLine & strPilfiusPathNotFound
            End If

        Else
            ' txtSpotterEnableHotkey's back colour serves as the normal, valid colour.
            txtPilfiusPath.BackColor = txtSpotterEnableHotkey.BackColor

        End If

    End Sub

    ''' <summary>
    ''' An empty path only disables the edit button and skips every check. A non-empty path enables
    ''' the button even if the file is missing; a missing file turns the box yellow and is reported
    ''' or queued. An existing file that matches the core spotter's list is rejected with a dialog
    ''' and gets focus, even while the form is loading.
    ''' </summary>
    Private Sub ValidatePilfiusCommandList()

        Dim strPilfiusCommandListNotFound As String = My.Resources.messages.mb_UserCommandListNotFound

        'If the value is valid enable the button-validate:
        If (txtPilfiusCommandList.Text <> "") Then

            btnEditUserCommandList.Enabled = True
            'If the file is not found set the error backcolor and show the error dialog:

            If Not My.Computer.FileSystem.FileExists(txtPilfiusCommandList.Text) Then
                txtPilfiusCommandList.BackColor = Color.Yellow
                If Me.Created Then
                    MessageBox.Show(strPilfiusCommandListNotFound, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    strLoadErrorMessageStack = strLoadErrorMessageStack & ControlChars.NewLine & strPilfiusCommandListNotFound
                End If

            Else
                'Finally, check if the submited command list file is the same belonging to the core spotter:

                If txtPilfiusCommandList.Text.Replace("\", "/") = myIniFile.GetString("Setting", "COMMAND_PATH", AppStartupPath & "\SpotterAddon\SpotterCommand.lcl").Replace("\", "/") Then
                    ' The core spotter's own list, COMMAND_PATH or its default under SpotterAddon,
                    ' cannot serve as the user list. The test is a case-sensitive string match of
                    ' the two paths, with either separator.
                    MessageBox.Show(My.Resources.messages.mb_UserCommandListCannotBeUsed, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtPilfiusCommandList.BackColor = Color.Yellow
                    txtPilfiusCommandList.Focus()

                Else
                    txtPilfiusCommandList.BackColor = txtSpotterEnableHotkey.BackColor
                End If

            End If

        Else
            btnEditUserCommandList.Enabled = False

        End If

    End Sub

    Private Sub tvSpotterCommands_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvSpotterCommands.AfterSelect
        ' Keeps the Remove button disabled unless a command, not a folder, is selected.
        btnRemove.Enabled = (e.Node.Level = 1)
    End Sub

    Private Sub txtPilfiusCommandList_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPilfiusCommandList.Validated
        ValidatePilfiusCommandList()
    End Sub

    ''' <summary>
    ''' Writes the voice tool's path, the user list and two flags to the Setting section. Then, for
    ''' each folder node, it uses the node's Tag as the section name and replaces that section's
    ''' numbered Command keys with the folder's child nodes.
    ''' </summary>
    Private Sub SaveVoiceCommands(ByVal TargetFile As IniFile)

        TargetFile.WriteString("Setting", "PILFIUS", txtPilfiusPath.Text)
        TargetFile.WriteString("Setting", "COMMAND_BASE", txtPilfiusCommandList.Text)
        TargetFile.WriteBoolean("Setting", "USE_COMMAND_BASE", chkMergeWithUserCommandFile.Checked)
        TargetFile.WriteBoolean("Setting", "VOICE_PTT", chkPushToTalk.Checked)

        Dim iCmdIndex As Integer

        For Each Folder As TreeNode In tvSpotterCommands.Nodes

            If Folder.Level = 0 Then 'if the node is a topmost element, it is a folder entry.

                'Delete the former commands

                iCmdIndex = 1
                ' Old keys are blanked from Command1 upward until the "#END#" fallback comes back,
                ' so a shorter list leaves no stale entries. With Command1 to Command5 in the file
                ' and three nodes, keys 1 to 5 are blanked and 1 to 3 rewritten. Blanking stops at
                ' the first missing number.
                Do Until TargetFile.GetString(Folder.Tag, "Command" & iCmdIndex, "#END#") = "#END#"
                    TargetFile.WriteString(Folder.Tag, "Command" & iCmdIndex, Nothing)
                    iCmdIndex += 1
                Loop

                'Add the current ones

                iCmdIndex = 1
                ' Commands are renumbered from 1 in tree order, so a removed node closes the gap
                ' in the numbering.
                For Each Command As TreeNode In Folder.Nodes
                    TargetFile.WriteString(Folder.Tag, "Command" & iCmdIndex, Command.Text)
                    iCmdIndex += 1
                Next

            End If

        Next

    End Sub

    ''' <summary>
    ''' The dialog's category list holds the folder names. The folder of the selected node is
    ''' preselected: the node itself if it is a folder, otherwise its parent. On OK the command text
    ''' goes under the first folder whose text matches the chosen category. If no folder matches,
    ''' nothing is added, and duplicates are not checked.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        NewVoiceCommand.cboCategory.Items.Clear()

        For Each Folder As TreeNode In tvSpotterCommands.Nodes
            If Folder.Level = 0 Then NewVoiceCommand.cboCategory.Items.Add(Folder.Text)
        Next

        If tvSpotterCommands.SelectedNode IsNot Nothing Then
            If tvSpotterCommands.SelectedNode.Level = 0 Then
                NewVoiceCommand.cboCategory.Text = tvSpotterCommands.SelectedNode.Text
            Else
                NewVoiceCommand.cboCategory.Text = tvSpotterCommands.SelectedNode.Parent.Text
            End If
        End If

        NewVoiceCommand.ShowDialog()

        If NewVoiceCommand.DialogResult = Windows.Forms.DialogResult.OK Then

            For Each Folder As TreeNode In tvSpotterCommands.Nodes
                If Folder.Level = 0 And Folder.Text = NewVoiceCommand.cboCategory.Text Then
                    Folder.Nodes.Add(NewVoiceCommand.txtVoiceCommand.Text)
                    Exit For
                End If
            Next

            ' The dialog is disposed only after OK; after a cancel it is left undisposed.
            NewVoiceCommand.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' The dialog starts at the current folder when that folder exists. Its result is not checked,
    ''' so cancelling with a preset path applies that path again.
    ''' </summary>
    Private Sub btnBrowsePilfius_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePilfius.Click

        If My.Computer.FileSystem.DirectoryExists(txtPilfiusPath.Text) Then
            PilfiusFolderBrowseDialog.SelectedPath = txtPilfiusPath.Text
        End If

        PilfiusFolderBrowseDialog.Description = My.Resources.messages.bd_SelectPilfiusPath
        PilfiusFolderBrowseDialog.ShowDialog()

        If PilfiusFolderBrowseDialog.SelectedPath <> "" Then
            txtPilfiusPath.Text = PilfiusFolderBrowseDialog.SelectedPath
            ' Adds a trailing backslash so the path always ends in one: C:\Tools\X becomes
            ' C:\Tools\X\.
            If Not txtPilfiusPath.Text Like "*\" Then txtPilfiusPath.Text &= "\"
            ValidatePilfiusPath()
        End If

    End Sub

    ''' <summary>
    ''' The chosen file goes through the same core-list comparison as ValidatePilfiusCommandList; a
    ''' rejected file leaves the text box unchanged. Because the dialog result is not checked,
    ''' cancelling after a preset file name validates that file again.
    ''' </summary>
    Private Sub btnBrowsePilfiusCommandList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePilfiusCommandList.Click

        If My.Computer.FileSystem.FileExists(txtPilfiusCommandList.Text) Then
            PilfiusCommandsBrowseDialog.FileName = txtPilfiusCommandList.Text
        End If

        PilfiusCommandsBrowseDialog.Title = My.Resources.messages.bd_PilfiusCommandBrowseDialogTitle
        PilfiusCommandsBrowseDialog.Filter = My.Resources.messages.bd_PilfiusCommandBrowseDialogFilter
        PilfiusCommandsBrowseDialog.ShowDialog()

        If PilfiusCommandsBrowseDialog.FileName <> "" Then

            'Finally, check if the submited command list file is the same belonging to the core spotter:

            If PilfiusCommandsBrowseDialog.FileName.Replace("\", "/") <> myIniFile.GetString("Setting", "COMMAND_PATH", AppStartupPath & "\SpotterAddon\SpotterCommand.lcl").Replace("\", "/") Then
                txtPilfiusCommandList.Text = PilfiusCommandsBrowseDialog.FileName
                ValidatePilfiusCommandList()
            Else
                MessageBox.Show(My.Resources.messages.mb_UserCommandListCannotBeUsed, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the car and track mismatch switches, each with its URL text, to the mismatch section.
    ''' </summary>
    Private Sub SaveMismatchSettings(ByVal TargetFile As IniFile)

        TargetFile.WriteBoolean("mismatch", "MOD_MISMATCH_UTIL", chkEnableCarMismatch.Checked)
        TargetFile.WriteString("mismatch", "MOD_URL", txtCarMismatchURL.Text)

        TargetFile.WriteBoolean("mismatch", "TRACK_MISMATCH_UTIL", chkEnableTrackMismatch.Checked)
        TargetFile.WriteString("mismatch", "TRACK_URL", txtTrackMismatchURL.Text)

    End Sub

    ''' <summary>
    ''' Mirrors InitializeAudioEffects key for key. Bandwidth is written as a string so fractions
    ''' are kept, and each EQ gain is multiplied by 10: 3.5 is written as 35.
    ''' </summary>
    Private Sub SaveAudioEffects(ByVal TargetFile As IniFile)

        TargetFile.WriteInteger("Audio", "GAIN", udGain.Value)
        TargetFile.WriteInteger("Audio", "DISTORSION", udDistorsion.Value)
        'Low pass filter
        TargetFile.WriteBoolean("Audio", "LOWPASS_ACTIVE", chkLowPassFilterEnabled.Checked)
        TargetFile.WriteInteger("Audio", "LOW_PASS_FREQUENCE", udLowPassFilterFrequency.Value)
        TargetFile.WriteInteger("Audio", "LOW_PASS_RESONANCE", udLowPassFilterSlope.Value)
        'High pass filter
        TargetFile.WriteBoolean("Audio", "HIPASS_ACTIVE", chkHighPassFilterEnabled.Checked)
        TargetFile.WriteInteger("Audio", "HI_PASS_FREQUENCE", udHighPassFilterFrequency.Value)
        TargetFile.WriteInteger("Audio", "HI_PASS_RESONANCE", udHighPassFilterSlope.Value)
        'Param eq1
        TargetFile.WriteBoolean("Audio", "PEQ1_ACTIVE", chkParametricEQ1Enabled.Checked)
        TargetFile.WriteInteger("Audio", "CENTER_PARAM_EQ1", udParametricEQ1Frequency.Value)
        TargetFile.WriteString("Audio", "BANDWITH_PARAM_EQ1", udParametricEQ1Range.Value)
        TargetFile.WriteInteger("Audio", "GAIN_PARAM_EQ1", udParametricEQ1Gain.Value * 10)
        'Param eq2
        TargetFile.WriteBoolean("Audio", "PEQ2_ACTIVE", chkParametricEQ2Enabled.Checked)
        TargetFile.WriteInteger("Audio", "CENTER_PARAM_EQ2", udParametricEQ2Frequency.Value)
        TargetFile.WriteString("Audio", "BANDWITH_PARAM_EQ2", udParametricEQ2Range.Value)
        TargetFile.WriteInteger("Audio", "GAIN_PARAM_EQ2", udParametricEQ2Gain.Value * 10)
        'Param eq3
        TargetFile.WriteBoolean("Audio", "PEQ3_ACTIVE", chkParametricEQ3Enabled.Checked)
        TargetFile.WriteInteger("Audio", "CENTER_PARAM_EQ3", udParametricEQ3Frequency.Value)
        TargetFile.WriteString("Audio", "BANDWITH_PARAM_EQ3", udParametricEQ3Range.Value)
        TargetFile.WriteInteger("Audio", "GAIN_PARAM_EQ3", udParametricEQ3Gain.Value * 10)
        'Param eq4
        TargetFile.WriteBoolean("Audio", "PEQ4_ACTIVE", chkParametricEQ4Enabled.Checked)
        TargetFile.WriteInteger("Audio", "CENTER_PARAM_EQ4", udParametricEQ4Frequency.Value)
        TargetFile.WriteString("Audio", "BANDWITH_PARAM_EQ4", udParametricEQ4Range.Value)
        TargetFile.WriteInteger("Audio", "GAIN_PARAM_EQ4", udParametricEQ4Gain.Value * 10)

    End Sub


End Class
