Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub SaveGeneralSettings(ByVal TargetFile As IniFile)
        Dim strRFVersion As String = ""

        'Setting
        TargetFile.WriteBoolean("Setting", "NascarMode", chkNascarMode.Checked)
        TargetFile.WriteBoolean("Setting", "Radio", chkRadioNoise.Checked)
        TargetFile.WriteBoolean("Setting", "RADIO_DISTURBENCE", chkRadioDisturbence.Checked)
        TargetFile.WriteBoolean("Setting", "Dinamic_Drivers_Name", chkDynamicDriverNames.Checked)
        TargetFile.WriteBoolean("Setting", "Voice_Command_Mode", chkVoiceCommands.Checked)
        TargetFile.WriteInteger("Setting", "DRIVERS_IN_POINT", udDriversInPoints.Value)
        TargetFile.WriteBoolean("Setting", "CELCIUS_TEMP", chkUseCelcius.Checked)
        ' Hotkeys are saved in lower case.
        TargetFile.WriteString("Setting", "SpotterKey", txtSpotterEnableHotkey.Text.ToLower())
        TargetFile.WriteString("Setting", "NascarKey", txtNascarModeKey.Text.ToLower())
        TargetFile.WriteString("Setting", "Hotkey", txtVolumeUpKey.Text.ToLower())
        TargetFile.WriteInteger("Setting", "Volume", tbVolume.Value)
        TargetFile.WriteInteger("Setting", "VOLUME_BCK", tbBackgroundVolume.Value)
        TargetFile.WriteString("Setting", "SoundPack", cboSoundPack.Text)
        TargetFile.WriteString("Setting", "BACKGROUND_PATH", txtBackgroundFile.Text)

        TargetFile.WriteString("Setting", "REAR_DIST", udRearDist.Value)
        TargetFile.WriteString("Setting", "TIME_LAP_DIFF", udTimeLapDiff.Value)
        ' The stored value is 1000 times the control value, so 2.5 is written as 2500.
        TargetFile.WriteString("Setting", "DELAY_CRUSH", udDelayCrush.Value * 1000)

        'DRIVER MONITOR
        Select Case udDriverMonitor.SelectedIndex
            ' The last two list entries are special and must stay last: the final one is saved as
            ' -1 and the one before it as 0. Any other entry's text is saved as the number, so it
            ' must be numeric.
            Case (udDriverMonitor.Items.Count - 1)
                TargetFile.WriteInteger("Setting", "DRIVER_MONITOR", -1)
            Case (udDriverMonitor.Items.Count - 2)
                TargetFile.WriteInteger("Setting", "DRIVER_MONITOR", 0)
            Case Else
                TargetFile.WriteInteger("Setting", "DRIVER_MONITOR", udDriverMonitor.Text)
        End Select

        TargetFile.WriteInteger("Setting", "GAP_EVERY_LAP", udGapEveryLap.Value)
        ' This is true only when the first entry is selected.
        TargetFile.WriteBoolean("Setting", "CHECK_MY_BEST", (udCheckMyBest.SelectedIndex = 0))
        TargetFile.WriteBoolean("Setting", "ANALIZE_LAP", chkAnalyzeLap.Checked)

        'TIRE-WEAR AND BRAKE CONTROLS
        TargetFile.WriteString("Setting", "FIRST_ALERT_WEAR", 1 - (udTireWearLow.Value / 100))
        TargetFile.WriteString("Setting", "ALERT_WEAR", 1 - (udTireWearHigh.Value / 100))
        ' The remaining limits are stored as fractions, so 5 is written as 0.05 and 85 as 0.85.
        ' Numbers passed to WriteString become text with the current culture's decimal separator.
        TargetFile.WriteString("Setting", "WEAR_DIFF", (udWearDiff.Value / 100))

        TargetFile.WriteString("Setting", "LOW_TEMP_TIRE_CONTROL", (udTireTempLow.Value / 100))
        TargetFile.WriteString("Setting", "GOOD_TEMP_TIRE_CONTROL", (udTireTempGood.Value / 100))
        TargetFile.WriteString("Setting", "MAX_TEMP_TIRE_CONTROL", (udTireTempHigh.Value / 100))

        TargetFile.WriteString("Setting", "LOW_TEMP_BRAKE_CONTROL", (udBrakeTempLow.Value / 100))
        TargetFile.WriteString("Setting", "GOOD_TEMP_BRAKE_CONTROL", (udBrakeTempGood.Value / 100))
        TargetFile.WriteString("Setting", "MAX_TEMP_BRAKE_CONTROL", (udBrakeTempHigh.Value / 100))

        If optv1_250.Checked Then
            strRFVersion = "1.250"
        ElseIf optv1_255.Checked Then
            strRFVersion = "1.255"
        Else
            ' Only the first prefix and the first "v" are removed, and the prefix is always added
            ' back at save, so the stored value carries exactly one prefix. For example, "v1.3"
            ' becomes "1.3".
            strRFVersion = Trim(Replace(Replace(txtrFactorVersion.Text, srFactorVersionPrefix, "", 1, 1), "v", "", 1, 1))
        End If
        TargetFile.WriteString("Setting", "RF_VERSION", srFactorVersionPrefix & strRFVersion)
    End Sub

    Private Sub txtVolumeUpKey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVolumeUpKey.Click
        txtVolumeUpKey.SelectAll()
    End Sub

    Private Sub txtVolumeUpKey_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVolumeUpKey.GotFocus
        txtVolumeUpKey.SelectAll()
    End Sub

    Private Sub txtVolumeUpKey_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVolumeUpKey.TextChanged
        ' A key already used by one of the other two hotkeys is refused. Undo restores the
        ' previous text, which raises TextChanged again with a value that passes. Under Mono a key
        ' typed over the selected one is undone in two steps, the first leaving the box empty.
        If txtVolumeUpKey.Text <> "" And ((txtVolumeUpKey.Text = txtSpotterEnableHotkey.Text Or txtVolumeUpKey.Text = txtNascarModeKey.Text)) Then
            MessageBox.Show(My.Resources.messages.mb_KeyAlreadyUsed, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtVolumeUpKey.Undo()
            If txtVolumeUpKey.Text = "" Then txtVolumeUpKey.Undo()
        Else
            ' Only the volume-up key drives the volume-down box. A rejected key never reaches it.
            txtVolumeDownKey.Text = txtVolumeUpKey.Text
        End If
        ' Everything is selected again so the next keypress replaces the whole key rather than
        ' appending to it.
        txtVolumeUpKey.SelectAll()
    End Sub

    Private Sub txtSpotterEnableHotkey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSpotterEnableHotkey.Click
        txtSpotterEnableHotkey.SelectAll()
    End Sub

    Private Sub txtSpotterEnableHotkey_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSpotterEnableHotkey.GotFocus
        txtSpotterEnableHotkey.SelectAll()
    End Sub

    Private Sub txtNascarModeKey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNascarModeKey.Click
        txtNascarModeKey.SelectAll()
    End Sub

    Private Sub txtNascarModeKey_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNascarModeKey.GotFocus
        txtNascarModeKey.SelectAll()
    End Sub

    Private Sub txtNascarModeKey_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNascarModeKey.TextChanged
        If txtNascarModeKey.Text <> "" And ((txtNascarModeKey.Text = txtVolumeUpKey.Text Or txtNascarModeKey.Text = txtSpotterEnableHotkey.Text)) Then
            MessageBox.Show(My.Resources.messages.mb_KeyAlreadyUsed, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNascarModeKey.Undo()
            If txtNascarModeKey.Text = "" Then txtNascarModeKey.Undo()
        End If
        txtNascarModeKey.SelectAll()
    End Sub

    Private Sub txtSpotterEnableHotkey_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSpotterEnableHotkey.TextChanged
        If txtSpotterEnableHotkey.Text <> "" And ((txtSpotterEnableHotkey.Text = txtVolumeUpKey.Text Or txtSpotterEnableHotkey.Text = txtNascarModeKey.Text)) Then
            MessageBox.Show(My.Resources.messages.mb_KeyAlreadyUsed, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSpotterEnableHotkey.Undo()
            If txtSpotterEnableHotkey.Text = "" Then txtSpotterEnableHotkey.Undo()
        End If
        txtSpotterEnableHotkey.SelectAll()
    End Sub

    Private Sub udTireTempLow_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udTireTempLow.ValueChanged
        ' This keeps low strictly below good. When low reaches good, good is pushed up by one
        ' increment. Setting Value outside a control's Minimum or Maximum throws, so the ranges
        ' must leave room for that step.
        If udTireTempGood.Value < (udTireTempLow.Value + 1) Then
            udTireTempGood.Value = udTireTempLow.Value + udTireTempGood.Increment
        End If
    End Sub

    Private Sub udTireTempGood_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udTireTempGood.ValueChanged
        ' When low is pushed down, the low handler runs again, finds the gap and stops.
        If udTireTempLow.Value > (udTireTempGood.Value - 1) Then
            udTireTempLow.Value = udTireTempGood.Value - udTireTempLow.Increment
        End If
    End Sub

    Private Sub udTireWearLow_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udTireWearLow.ValueChanged
        ' When low catches up with high, high is moved one increment above low.
        If udTireWearHigh.Value < (udTireWearLow.Value + 1) Then
            udTireWearHigh.Value = udTireWearLow.Value + udTireWearHigh.Increment
        End If
    End Sub

    Private Sub udTireWearHigh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udTireWearHigh.ValueChanged
        If udTireWearLow.Value > (udTireWearHigh.Value - 1) Then
            udTireWearLow.Value = udTireWearHigh.Value - udTireWearLow.Increment
        End If
    End Sub

    Private Sub txtBackgroundFile_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBackgroundFile.Validated
        ValidateBackgroundFile()
    End Sub

    Private Sub ValidateBackgroundFile()
        Dim strErrMessage As String = My.Resources.messages.mb_BackgroundFileNotFound

        ' An empty path counts as valid.
        If txtBackgroundFile.Text <> "" And Not My.Computer.FileSystem.FileExists(txtBackgroundFile.Text) Then
            txtBackgroundFile.BackColor = Color.Yellow
            ' During load the form is not yet created, so errors are collected in the load message
            ' stack instead of being shown one at a time.
            If Me.Created Then
                MessageBox.Show(strErrMessage, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                strLoadErrorMessageStack &= vbNewLine & strErrMessage
            End If
        Else
            ' The hotkey box's colour serves as the normal background.
            txtBackgroundFile.BackColor = txtSpotterEnableHotkey.BackColor
        End If
    End Sub

    Private Sub btnBackgroundFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackgroundFile.Click
        If My.Computer.FileSystem.FileExists(txtBackgroundFile.Text) Then BackgroundFileBrowseDialog.FileName = txtBackgroundFile.Text
        BackgroundFileBrowseDialog.Title = My.Resources.messages.bd_BackgroundFileBrowseDialogTitle
        BackgroundFileBrowseDialog.Filter = My.Resources.messages.bd_BackgroundFileBrowseDialogFilter
        BackgroundFileBrowseDialog.ShowDialog()
        If BackgroundFileBrowseDialog.FileName <> "" Then
            txtBackgroundFile.Text = BackgroundFileBrowseDialog.FileName
            ValidateBackgroundFile()
        End If
    End Sub

    Private Sub chkVoiceCommands_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVoiceCommands.CheckedChanged
        If chkVoiceCommands.Checked Then
            chkDynamicDriverNames.Enabled = True
        Else
            ' Dynamic names need voice commands, so turning those off also clears this option.
            chkDynamicDriverNames.Enabled = False
            chkDynamicDriverNames.Checked = False
        End If
    End Sub

    Private Sub UpDownControls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    udRearDist.KeyPress, udTimeLapDiff.KeyPress, udDelayCrush.KeyPress, udDriverMonitor.KeyPress, udGapEveryLap.KeyPress, udCheckMyBest.KeyPress, udWearDiff.KeyPress, udTireWearLow.KeyPress, udTireWearHigh.KeyPress, udTireTempLow.KeyPress, udTireTempGood.KeyPress, udTireTempHigh.KeyPress, udBrakeTempLow.KeyPress, udBrakeTempGood.KeyPress, udBrakeTempHigh.KeyPress
        ' Typed characters are discarded, so values change only through the spin buttons and their
        ' ValueChanged rules.
        e.Handled = True
    End Sub

    Private Sub udBrakeTempLow_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udBrakeTempLow.ValueChanged
        ' Brake temperatures follow the same rule as tyre temperatures: low stays strictly below
        ' good.
        If udBrakeTempGood.Value < (udBrakeTempLow.Value + 1) Then
            udBrakeTempGood.Value = udBrakeTempLow.Value + udBrakeTempGood.Increment
        End If
    End Sub

    Private Sub udBrakeTempGood_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udBrakeTempGood.ValueChanged
        If udBrakeTempLow.Value > (udBrakeTempGood.Value - 1) Then
            udBrakeTempLow.Value = udBrakeTempGood.Value - udBrakeTempLow.Increment
        End If
    End Sub

    Private Sub tmrRefreshConsumption_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefreshConsumption.Tick
        RefreshConsumption()
    End Sub

    Private Sub RefreshConsumption()
        'Refresh Fuel Consumption
        If SpotterConfigIni IsNot Nothing Then
            ' Commas become dots before CDbl, which parses with the current culture. A missing key
            ' gives -1. With factor 1, "2,5" shows as "2.50".
            txtFuelConsumption.Text = String.Format("{0:0.00}", CDbl(Replace(SpotterConfigIni.GetString("miscellaneous", "AVARAGELAP", -1), ",", ".")) * MyConversionFactor)
        End If
    End Sub

    Private Sub txtFuelConsumption_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuelConsumption.TextChanged
        RefreshFuelConsumption()
        RefreshPitStrategy()
    End Sub

    Private Sub RefreshFuelConsumption()
        If txtFuelConsumption.Text <> "" Then
            ' Example: 2.50 per lap over 50 laps gives 125.00. Rounding happens at each step, so
            ' the later figures are computed from the rounded text.
            txtTotalFuelNeeded.Text = String.Format("{0:0.00}", Math.Round(txtFuelConsumption.Text * udNbLapsInRace.Value, 2))
            ' The buffer is a percentage, so 125.00 with a 10 buffer gives 137.50.
            txtTotalFuelNeededAdjusted.Text = String.Format("{0:0.00}", Math.Round(txtTotalFuelNeeded.Text * (1 + udSafetyBuffer.Value / 100), 2))
            ' The per-lap figure includes the buffer: 137.50 / 50 = 2.75.
            PitStrat.FuelLapMultiplier = txtTotalFuelNeededAdjusted.Text / udNbLapsInRace.Value
        End If
    End Sub

    Private Sub udNbLapsInRace_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udNbLapsInRace.ValueChanged
        RefreshFuelConsumption()
        ' The fuel figures are refreshed before the lap count is passed to the pit strategy.
        PitStrat.RaceLaps = udNbLapsInRace.Value
    End Sub

    Private Sub udSafetyBuffer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udSafetyBuffer.ValueChanged
        ' The buffer is written to the ini file at once, not when the form is saved.
        myIniFile.WriteInteger("miscellaneous", "TOLLERANCE", udSafetyBuffer.Value)
        RefreshFuelConsumption()
        RefreshPitStrategy()
    End Sub

    Private Sub btnBrowseSetupFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseSetupFile.Click
        If cboPlayerProfile.SelectedIndex >= 0 Then SetupFileBrowseDialog.InitialDirectory = GetProfileFolder(sUserDataFolder, cboPlayerProfile.Text)
        SetupFileBrowseDialog.Title = My.Resources.messages.bd_SetupFileBrowseDialogTitle
        SetupFileBrowseDialog.Filter = My.Resources.messages.bd_SetupFileBrowseDialogFilter
        SetupFileBrowseDialog.ShowDialog()
        If SetupFileBrowseDialog.FileName <> "" Then
            ReadSetup(SetupFileBrowseDialog.FileName)
        End If
    End Sub

    Private Sub cboPlayerProfile_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPlayerProfile.SelectedIndexChanged
        If cboPlayerProfile.SelectedIndex >= 0 Then
            Dim plrFile As String = GetProfileFolder(sUserDataFolder, cboPlayerProfile.Text) & "\" & cboPlayerProfile.Text & ".plr"

            If My.Computer.FileSystem.FileExists(plrFile) Then
                Dim plr As New IniFile(plrFile)
                chkISISpotter.Visible = True
                ' A missing key returns "#error#", which leaves the box checked. Only "0" counts
                ' as off.
                chkISISpotter.Checked = plr.GetString("Sound Options", "Sound Detail", "#error#") <> "0"

                ' The profile is remembered only when its .plr file exists.
                My.Settings.LastProfileUsed = cboPlayerProfile.Text
                My.Settings.Save()

                CheckPLRFileForSpotterValues(plr, False)
            End If
        End If
    End Sub

    Private Sub chkISISpotter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkISISpotter.CheckedChanged
        If cboPlayerProfile.SelectedIndex >= 0 Then
            Dim plrFile As String = GetProfileFolder(sUserDataFolder, cboPlayerProfile.Text) & "\" & cboPlayerProfile.Text & ".plr"

            If My.Computer.FileSystem.FileExists(plrFile) Then
                Dim plr As New IniFile(plrFile)
                ' The literal writes the value with its surrounding double quotes, for example
                ' "2".
                plr.WriteString("Sound Options", "Sound Detail", IIf(chkISISpotter.Checked, """2""", """0"""))
            End If
        End If
    End Sub

    Private Sub optLiters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLiters.CheckedChanged
        If optLiters.Checked Then
            MyConversionFactor = dblLitersConversion  'Define current conversion rate
            RefreshConsumption()
            PitStrat.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Liters

            lblUOM1.Text = "L"
            lblUOM2.Text = "L"
            lblUOM3.Text = "L"
            lblUOM4.Text = "L"
            lblUOM5.Text = "L"
            lblUOM6.Text = "L"
            lblUOM7.Text = "L"

            If cboPlayerProfile.Text <> "" Then
                ' The box holds either a setup path or the in-game message text, and the .svm
                ' pattern tells them apart. Reading the setup again redisplays the fuel figures in
                ' the new unit.
                If txtSelectedSetup.Text Like "*.svm" Then
                    ReadSetup(txtSelectedSetup.Text)
                Else
                    ReadSetup()
                End If
            End If
        End If
    End Sub

    Private Sub optGallons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGallons.CheckedChanged
        If optGallons.Checked Then
            ' Values stored in litres are multiplied by this factor for display and divided by it
            ' when saved.
            MyConversionFactor = dblGallonsConversion  'Define current conversion rate
            RefreshConsumption()
            PitStrat.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Gallons

            lblUOM1.Text = "G"
            lblUOM2.Text = "G"
            lblUOM3.Text = "G"
            lblUOM4.Text = "G"
            lblUOM5.Text = "G"
            lblUOM6.Text = "G"
            lblUOM7.Text = "G"

            If cboPlayerProfile.Text <> "" Then
                If txtSelectedSetup.Text Like "*.svm" Then
                    ReadSetup(txtSelectedSetup.Text)
                Else
                    ReadSetup()
                End If
            End If
        End If
    End Sub

    Private Sub RefreshPitStrategy()
        If txtTotalFuelNeededAdjusted.Text <> "" Then
            PitStrat.FuelLapMultiplier = txtTotalFuelNeededAdjusted.Text / udNbLapsInRace.Value
            PitStrat.RaceLaps = udNbLapsInRace.Value
        End If
    End Sub

    Private Sub TabSpotterConfig_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabSpotterConfig.Selecting
        btnSave.Visible = TabSpotterConfig.SelectedIndex < (TabSpotterConfig.TabCount - 2)
    End Sub

    Private Function GetProfileFolder(ByVal sRootFolder As String, ByVal sProfileName As String) As String
        ' The whole user data tree is searched on every call.
        Dim fileFolders() As IO.FileInfo = My.Computer.FileSystem.GetDirectoryInfo(sUserDataFolder).GetFiles(sProfileName & ".plr", IO.SearchOption.AllDirectories)

        For Each fileFolder As IO.FileInfo In fileFolders
            ' The name is compared ignoring case, and only a file named exactly as the profile
            ' plus .plr is accepted. An empty string means no folder was found, and the callers'
            ' FileExists checks then fail.
            If fileFolder.Name.ToUpper = (sProfileName & ".plr").ToUpper Then Return fileFolder.DirectoryName
        Next
        Return ""
    End Function

    Private Sub ReadSetup(Optional ByVal SetupPath As String = "")
        Dim UsingWorkingGarageSetup As Boolean = False
        Dim RaceGarageSetup As IniFile

        ' With no path, the profile's tempGarage.svm is used. If the file is missing, nothing on
        ' the form changes.
        If SetupPath = "" Then
            SetupPath = GetProfileFolder(sUserDataFolder, cboPlayerProfile.Text) & "\tempGarage.svm"
            UsingWorkingGarageSetup = True
        End If
        If My.Computer.FileSystem.FileExists(SetupPath) Then
            ' For the in-game working setup a message is shown instead of the path, so later code
            ' must not treat this text as a path.
            txtSelectedSetup.Text = IIf(UsingWorkingGarageSetup, My.Resources.messages.SetupCurrentlyLoadedInGame, SetupPath)
            RaceGarageSetup = New IniFile(SetupPath)

            Dim strTemp As String
            strTemp = RaceGarageSetup.GetString("General", "FuelSetting", "0")
            If strTemp.IndexOf("/") >= 1 Then strTemp = strTemp.Substring(0, strTemp.IndexOf("/"))
            ' Only the text before the first slash is parsed, so "60//note" gives 60; a slash at
            ' position 0 is not cut. Multiplying by the factor turns the stored litres into the
            ' selected unit.
            txtSetupInitialFuel.Text = String.Format("{0:0.00}", CDbl(strTemp) * MyConversionFactor)

            strTemp = RaceGarageSetup.GetString("General", "NumPitstopsSetting", "0")
            If strTemp.IndexOf("/") >= 1 Then strTemp = strTemp.Substring(0, strTemp.IndexOf("/"))
            txtSetupPitstops.Text = strTemp

            ' Each pit field is filled only up to the pitstop count. The rest are disabled and
            ' show NA. CDbl throws if the count text is not numeric.
            If CDbl(txtSetupPitstops.Text) > 0 Then
                strTemp = RaceGarageSetup.GetString("General", "Pitstop1Setting", "0")
                If strTemp.IndexOf("/") >= 1 Then strTemp = strTemp.Substring(0, strTemp.IndexOf("/"))
                txtSetupPit1.Text = String.Format("{0:0.00}", CDbl(strTemp) * MyConversionFactor)
                txtSetupPit1.Enabled = True
            Else
                txtSetupPit1.Enabled = False
                txtSetupPit1.Text = My.Resources.messages.NA
            End If
            If CDbl(txtSetupPitstops.Text) > 1 Then
                strTemp = RaceGarageSetup.GetString("General", "Pitstop2Setting", "0")
                If strTemp.IndexOf("/") >= 1 Then strTemp = strTemp.Substring(0, strTemp.IndexOf("/"))
                txtSetupPit2.Text = String.Format("{0:0.00}", CDbl(strTemp) * MyConversionFactor)
                txtSetupPit2.Enabled = True
            Else
                txtSetupPit2.Enabled = False
                txtSetupPit2.Text = My.Resources.messages.NA
            End If
            If CDbl(txtSetupPitstops.Text) > 2 Then
                strTemp = RaceGarageSetup.GetString("General", "Pitstop3Setting", "0")
                If strTemp.IndexOf("/") >= 1 Then strTemp = strTemp.Substring(0, strTemp.IndexOf("/"))
                txtSetupPit3.Text = String.Format("{0:0.00}", CDbl(strTemp) * MyConversionFactor)
                txtSetupPit3.Enabled = True
            Else
                txtSetupPit3.Enabled = False
                txtSetupPit3.Text = My.Resources.messages.NA
            End If
        End If
    End Sub

    Private Sub SaveSetup(Optional ByVal SetupPath As String = "")
        Dim UsingWorkingGarageSetup As Boolean = False
        Dim RaceGarageSetup As IniFile

        If SetupPath = "" Then
            SetupPath = GetProfileFolder(sUserDataFolder, cboPlayerProfile.Text) & "\tempGarage.svm"
            UsingWorkingGarageSetup = True
        End If
        If My.Computer.FileSystem.FileExists(SetupPath) Then
            RaceGarageSetup = New IniFile(SetupPath)
            ' The form shows the selected unit, but setup files hold litres, so the value is
            ' divided back and rounded up; with litres, 41.2 is written as 42.
            RaceGarageSetup.WriteString("General", "FuelSetting", Math.Ceiling(PitStrat.InitialFuel / MyConversionFactor))
            RaceGarageSetup.WriteString("General", "NumPitstopsSetting", PitStrat.Pitstops)
            RaceGarageSetup.WriteString("General", "//Pitstop1Setting", Nothing)
            RaceGarageSetup.WriteString("General", "Pitstop1Setting", Nothing)
            RaceGarageSetup.WriteString("General", "//Pitstop2Setting", Nothing)
            RaceGarageSetup.WriteString("General", "Pitstop2Setting", Nothing)
            RaceGarageSetup.WriteString("General", "//Pitstop3Setting", Nothing)
            RaceGarageSetup.WriteString("General", "Pitstop3Setting", Nothing)
            ' Unused stops are written under the "//" form of the key with 0. ReadSetup reads only
            ' the plain keys.
            If PitStrat.Pitstops > 0 Then
                RaceGarageSetup.WriteString("General", "Pitstop1Setting", Math.Ceiling(PitStrat.Pit1Fuel / MyConversionFactor))
            Else
                RaceGarageSetup.WriteString("General", "//Pitstop1Setting", "0")
            End If
            If PitStrat.Pitstops > 1 Then
                RaceGarageSetup.WriteString("General", "Pitstop2Setting", Math.Ceiling(PitStrat.Pit2Fuel / MyConversionFactor))
            Else
                RaceGarageSetup.WriteString("General", "//Pitstop2Setting", "0")
            End If
            If PitStrat.Pitstops > 2 Then
                RaceGarageSetup.WriteString("General", "Pitstop3Setting", Math.Ceiling(PitStrat.Pit3Fuel / MyConversionFactor))
            Else
                RaceGarageSetup.WriteString("General", "//Pitstop3Setting", "0")
            End If
        Else
            ' The [SetupPath] placeholder in the message is replaced with the path that was tried.
            MessageBox.Show(Replace(My.Resources.messages.mb_SetupFileNotFound, "[SetupPath]", SetupPath), My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnEditUserCommandList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditUserCommandList.Click
        ' Quotes are removed so the list fits inside a single pair on the command line. The path
        ' box must end with a backslash, because the program name is appended directly.
        Dim sPilfiusCommandList As String = txtPilfiusCommandList.Text.Replace("""", "")
        ' Shell waits until the program exits before returning.
        Shell(txtPilfiusPath.Text & "Pilfius!.exe -list:""" & sPilfiusCommandList & """", AppWinStyle.NormalFocus, True)
    End Sub

    Private Sub btnSaveToSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveToSetup.Click
        If txtSelectedSetup.Text Like "*.svm" Then
            SaveSetup(txtSelectedSetup.Text)
        Else
            SaveSetup()
        End If
    End Sub

    Private Sub btnSaveSetupAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSetupAs.Click
        Dim SourceSetupFile As String

        If txtSelectedSetup.Text Like "*.svm" Then
            ' This uses the folder part of the selected setup path.
            SetupSaveDialog.InitialDirectory = My.Computer.FileSystem.GetParentPath(txtSelectedSetup.Text)
            SourceSetupFile = txtSelectedSetup.Text
        Else
            SetupSaveDialog.InitialDirectory = GetProfileFolder(sUserDataFolder, cboPlayerProfile.Text) & "\Settings"
            SourceSetupFile = GetProfileFolder(sUserDataFolder, cboPlayerProfile.Text) & "\tempGarage.svm"
        End If
        SetupSaveDialog.FileName = ""
        SetupSaveDialog.Filter = My.Resources.messages.bd_SetupSaveDialogFilter
        SetupSaveDialog.ShowDialog()
        If SetupSaveDialog.FileName <> "" Then
            ' The source is copied over the chosen file first, because SaveSetup writes only the
            ' fuel keys and does nothing if the file does not exist; everything else in the setup
            ' comes from the copy.
            My.Computer.FileSystem.CopyFile(SourceSetupFile, SetupSaveDialog.FileName, True)
            SaveSetup(SetupSaveDialog.FileName)
        End If
    End Sub

    Private Sub tbBackgroundVolume_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBackgroundVolume.ValueChanged
        ' The trackbar runs from 0 to 255 and is shown as a percentage: 128 shows as 50%.
        lblBackgroundVolumeValue.Text = CInt((tbBackgroundVolume.Value / 255) * 100) & "%"
    End Sub

End Class
