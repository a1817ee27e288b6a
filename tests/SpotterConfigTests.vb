Imports System.Reflection
Imports SpotterConfig
Imports Messages = SpotterConfig.My.Resources.messages

''' <summary>
''' The settings program's jobs, driven through its main form as the program starts it, in a
''' stand-in game folder (see InGame and MainFormTests).
''' </summary>
Public Class SpotterConfigTests
    Inherits MainFormTests

    <Fact>
    Public Sub C1_FirstStartCreatesTheDefaultProfileAndLoadsIt()
        ' The rest of the body runs only when RunInGame returns False.
        If RunInGame(Me, "SpotterConfig") Then Return
        ' Removing the config and resetting the settings make Main start as on a first run.
        File.Delete(Game("\SpotterAddon\SpotterConfig.ini"))
        SpotterConfig.My.MySettings.Default.Reset()
        ' Started before the form is created, so it is already running while Main loads.
        tmrAnswer.Start()
        ' Reading Main from My.Forms creates the form on first access, and its loading does the
        ' first-run work checked below.
        Dim oMain As Main = SpotterConfig.My.MyProject.Forms.Main

        Assert.True(File.Exists(Game("\SpotterAddon\Profiles\Default.ini")))
        ' The default profile's 8 points are also written to the active config.
        Assert.Equal("8", Setting("\SpotterAddon\SpotterConfig.ini", "Setting", "DRIVERS_IN_POINT"))
        Assert.Equal("Default", oMain.cboSpotterProfile.Text)
        Assert.Equal(8D, oMain.udDriversInPoints.Value)
        ' There is one custom message row per message, 28 in all.
        Assert.Equal(28, oMain.LayoutPanel.Controls.Count)
        ' There is only one message. The load errors share one box, each on its own line after a
        ' line break, and here the only error is the path not found.
        Assert.Equal(New String() {Messages.mb_ErrorsInValuesDetected.Replace("[LoadErrorMessageStack]", vbNewLine & Messages.mb_PilfiusPathNotFound)}, oShown)
    End Sub

    <Fact>
    Public Sub C2_GeneralSettingsAndTheInGameSpotterBoxAreSaved()
        If RunInGame(Me, "SpotterConfig") Then Return
        ' With no arguments Main opens the last used profile, Player, as the asserts show.
        Dim oMain As Main = StartMain()
        Assert.Equal("Standard", oMain.cboSoundPack.Items(0))
        Assert.Equal("Player", SpotterConfig.My.MySettings.Default.LastProfileUsed)
        Assert.True(oMain.chkISISpotter.Checked)

        oMain.tbVolume.Value = 128
        oMain.chkVoiceCommands.Checked = False
        oMain.chkISISpotter.Checked = False
        ' Click picks the tab and then the button, so Save acts with that page shown.
        Click(oMain, oMain.TabPage2, oMain.btnSave)

        ' The volume slider at 128 shows as 50%.
        Assert.Equal("50%", oMain.lblVolumeValue.Text)
        ' Turning voice commands off also disables dynamic driver names.
        Assert.False(oMain.chkDynamicDriverNames.Enabled)
        ' Unchecking the in-game spotter box writes "0" into the second line of the player profile
        ' file.
        Assert.Equal("""0""", File.ReadAllLines(Game("\UserData\Player\Player.plr"))(1).Split("="c)(1))
        ' Save writes the same values to the profile and to the active config, so both files are
        ' checked.
        For Each sFile As String In {"\SpotterAddon\Profiles\Default.ini", "\SpotterAddon\SpotterConfig.ini"}
            Assert.Equal("128", Setting(sFile, "Setting", "Volume"))
            Assert.Equal("0", Setting(sFile, "Setting", "Voice_Command_Mode"))
        Next
        Assert.Equal({Messages.mb_SettingsSaved}, oShown)
    End Sub

    <Fact>
    Public Sub AHotkeyUsedTwiceIsRefused()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        ' Giving volume up the spotter hotkey's key is refused with one message.
        oMain.txtVolumeUpKey.Text = oMain.txtSpotterEnableHotkey.Text
        Assert.Equal({Messages.mb_KeyAlreadyUsed}, oShown)
        ' Volume down follows volume up: after the refusal it still shows V, and after w below it
        ' shows w.
        Assert.Equal("V", oMain.txtVolumeDownKey.Text)

        oMain.txtVolumeUpKey.Text = "w"
        Assert.Equal("w", oMain.txtVolumeDownKey.Text)
        ' w is now held by volume up and down, so this key is refused too and a second message
        ' follows.
        oMain.txtNascarModeKey.Text = "w"
        Assert.Equal(2, oShown.Count)
    End Sub

    <Fact>
    Public Sub AKeyTypedOverTheSelectedOneIsRefusedWhenALoadedHotkeyHoldsIt()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        ' SendKeys types into the active window, so the form is activated and the box focused
        ' first.
        oMain.Activate()
        ' The default profile holds the spotter key as s.
        oMain.txtNascarModeKey.Focus()
        ' A real key press goes through the key handler, not through the Text setter as in the
        ' test above.
        SendKeys.SendWait("s")
        Application.DoEvents()
        Assert.Equal({Messages.mb_KeyAlreadyUsed}, oShown)
        ' The box keeps its upper-case key, while Save writes it in lower case.
        Assert.Equal("N", oMain.txtNascarModeKey.Text)

        Click(oMain, oMain.TabPage2, oMain.btnSave)
        Assert.Equal("n", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "NascarKey"))
    End Sub

    <Fact>
    Public Sub C3_BehaviourValuesLoadConvertedAndSaveBack()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        ' Loaded values are shown converted; the crush delay is shown in seconds and saved times
        ' 1000, as 2.5 becoming 2500 below confirms.
        Assert.Equal(2D, oMain.udDelayCrush.Value)
        Assert.Equal(80D, oMain.udTireWearHigh.Value)
        Assert.Equal(0, oMain.udCheckMyBest.SelectedIndex)
        Assert.Equal(30, oMain.udDriverMonitor.SelectedIndex)

        Dim oKey As New KeyPressEventArgs("5"c)
        ' OnKeyPress is protected, so it is invoked by reflection. Handled being True means the
        ' digit typed into the rear distance box is dropped.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oMain.udRearDist, {oKey})
        Assert.True(oKey.Handled)

        oMain.udDelayCrush.Value = 2.5D
        oMain.udDriverMonitor.SelectedIndex = 5
        oMain.udCheckMyBest.SelectedIndex = 1
        Click(oMain, oMain.TabPage4, oMain.btnSave)
        Assert.Equal(2500D, CDec(Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "DELAY_CRUSH")))
        ' Driver monitor index 5 is saved as 25, and check-my-best index 1 is saved as 0.
        Assert.Equal("25", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "DRIVER_MONITOR"))
        Assert.Equal("0", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "CHECK_MY_BEST"))
        ' With the high wear limit left at 80, the saved wear alert is 0.2.
        Assert.Equal("0.2", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "ALERT_WEAR"))

        ' The last index, 31, is saved as -1.
        oMain.udDriverMonitor.SelectedIndex = 31
        Click(oMain, oMain.TabPage4, oMain.btnSave)
        Assert.Equal("-1", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "DRIVER_MONITOR"))
    End Sub

    <Fact>
    Public Sub AKeyTypedIntoAListBoxLeavesItOnOneOfItsItems()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        oMain.TabSpotterConfig.SelectedTab = oMain.TabPage4
        oMain.Activate()
        oMain.udDriverMonitor.Focus()
        ' A key that no item starts with still leaves the list on an item: x gives None and n
        ' gives No, and both are saved as 0.
        SendKeys.SendWait("x")
        oMain.udCheckMyBest.Focus()
        SendKeys.SendWait("n")
        Click(oMain, oMain.TabPage4, oMain.btnSave)
        Assert.Equal({"None", "No"}, {oMain.udDriverMonitor.Text, oMain.udCheckMyBest.Text})
        Assert.Equal("0", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "DRIVER_MONITOR"))
        Assert.Equal("0", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "CHECK_MY_BEST"))
    End Sub

    <Fact>
    Public Sub LimitsAreKeptInOrderWithTheirNeighbours()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        oMain.udTireTempLow.Value = oMain.udTireTempGood.Value
        ' Setting the low tyre temperature up to the good one pushes good to low + 10.
        Assert.Equal(oMain.udTireTempLow.Value + 10, oMain.udTireTempGood.Value)
        oMain.udBrakeTempGood.Value = oMain.udBrakeTempLow.Value
        ' Lowering the good brake temperature to the low one pushes low down to good - 10.
        Assert.Equal(oMain.udBrakeTempGood.Value - 10, oMain.udBrakeTempLow.Value)
        oMain.udTireWearLow.Value = oMain.udTireWearHigh.Value
        Assert.Equal(oMain.udTireWearLow.Value + 10, oMain.udTireWearHigh.Value)
        ' Raising low wear to high pushes high up by 10; lowering high to low then still leaves
        ' low below high.
        oMain.udTireWearHigh.Value = oMain.udTireWearLow.Value
        Assert.True(oMain.udTireWearLow.Value < oMain.udTireWearHigh.Value)
    End Sub

    <Fact>
    Public Sub C4_CustomMessageRowsAreSavedToTheirSections()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        ' The row is found by its control name, which is also its section name in the profile.
        Dim oRow As CustomMessage = CType(oMain.LayoutPanel.Controls("out 1"), CustomMessage)
        Assert.Equal(Messages.cm_out_1, oRow.lblMessageName.Text)

        oRow.udProbability.Value = 70
        oRow.udPriority.SelectedIndex = 4
        oRow.udDelay.Value = 2500
        Click(oMain, oMain.TabPage1, oMain.btnSave)
        ' The probability of 70 is saved as 3, while priority index 4 and the 2500 delay are saved
        ' as they are.
        Assert.Equal("3", Setting("\SpotterAddon\Profiles\Default.ini", "out 1", "Probability"))
        Assert.Equal("4", Setting("\SpotterAddon\Profiles\Default.ini", "out 1", "Priority"))
        Assert.Equal("2500", Setting("\SpotterAddon\Profiles\Default.ini", "out 1", "Delay"))
    End Sub

    <Fact>
    Public Sub C5_VoiceCommandsAreAddedRemovedAndSaved()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        ' Each top node's Tag holds its section name, and the call node lists the spotter's call
        ' names.
        Dim oCall As TreeNode = oMain.tvSpotterCommands.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "COMMANDS call")
        Assert.Equal({"spotter", "crew chief"}, oCall.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Contains("fourty laps", oMain.tvFixedSpotterCommands.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

        OnDialog = Sub(oDialog)
                       Dim oNew As NewVoiceCommand = CType(oDialog, NewVoiceCommand)
                       oNew.txtVoiceCommand.Text = "crew chief"
                       ' OnValidating is protected. Validating a command that is already in the
                       ' list clears the box and shows a message.
                       GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oNew.txtVoiceCommand, {New ComponentModel.CancelEventArgs()})
                       Assert.Equal("", oNew.txtVoiceCommand.Text)
                       oNew.txtVoiceCommand.Text = "box box"
                       ' OK adds the new command under the call node selected below.
                       oNew.btnOK.PerformClick()
                   End Sub
        oMain.TabSpotterConfig.SelectedTab = oMain.TabPage3
        ' The first name, spotter, is removed, so crew chief moves to the first place.
        oMain.tvSpotterCommands.SelectedNode = oCall.Nodes(0)
        oMain.btnRemove.PerformClick()
        oMain.tvSpotterCommands.SelectedNode = oCall
        oMain.btnAdd.PerformClick()
        Click(oMain, oMain.TabPage3, oMain.btnSave)

        ' oShown(1) is the second message shown, the duplicate warning.
        Assert.Equal("The voice command entered already exists.", oShown(1))
        Assert.Equal("crew chief", Setting("\SpotterAddon\Profiles\Default.ini", "COMMANDS call", "Command1"))
        Assert.Equal("box box", Setting("\SpotterAddon\Profiles\Default.ini", "COMMANDS call", "Command2"))
        ' The list still has two names after one removal and one addition, so no third key is
        ' written.
        Assert.Equal("#missing#", Setting("\SpotterAddon\Profiles\Default.ini", "COMMANDS call", "Command3"))
    End Sub

    <Fact>
    Public Sub RemoveIsOffUntilACommandIsSelected()
        If RunInGame(Me, "SpotterConfig") Then Return
        Directory.CreateDirectory(Game("\SpotterAddon\Profiles"))
        ' A second profile is made from the built-in default text.
        File.WriteAllText(Game("\SpotterAddon\Profiles\Race.ini"), SpotterConfig.My.Resources._Default)
        Dim oMain As Main = StartMain()
        oMain.TabSpotterConfig.SelectedTab = oMain.TabPage3
        Assert.False(oMain.btnRemove.Enabled)
        ' Selecting a command node enables Remove.
        oMain.tvSpotterCommands.SelectedNode = oMain.tvSpotterCommands.Nodes(0).Nodes(0)
        Assert.True(oMain.btnRemove.Enabled)

        ' The answer is No to the save question on switching, and loading Race disables Remove
        ' again.
        AnswerWith = DialogResult.No
        oMain.cboSpotterProfile.SelectedIndex = oMain.cboSpotterProfile.FindStringExact("Race")
        Assert.False(oMain.btnRemove.Enabled)
    End Sub

    <Fact>
    Public Sub TheSpottersOwnListIsRefusedAsTheUserList_WithEitherSeparator()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        oMain.chkMergeWithUserCommandFile.Checked = True
        ' Forward slashes are given to check that the refusal does not depend on the separator.
        oMain.txtPilfiusCommandList.Text = Game("/SpotterAddon/SpotterCommand.lcl")
        ' OnValidated is protected; running it is what checks the path.
        GetType(Control).GetMethod("OnValidated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oMain.txtPilfiusCommandList, {EventArgs.Empty})
        Assert.Equal({Messages.mb_UserCommandListCannotBeUsed}, oShown)
    End Sub

    <Fact>
    Public Sub C5_TheUserListIsMergedAndEditedInTheCommandTool()
        If RunInGame(Me, "SpotterConfig") Then Return
        Directory.CreateDirectory(Game("\Pilfius"))
        ' The copied program records its command line in a log beside it, which the assertion
        ' below reads.
        File.Copy(Path.Combine(RepoRoot, "stubs", "programs", "Pilfius!.exe"), Game("\Pilfius\Pilfius!.exe"))
        Dim oMain As Main = StartMain()
        oMain.TabSpotterConfig.SelectedTab = oMain.TabPage3
        oMain.txtPilfiusPath.Text = Game("\Pilfius\")
        ' Setting the path and turning merging on creates the user command list in SpotterAddon.
        oMain.chkMergeWithUserCommandFile.Checked = True
        ' Turning push-to-talk on shows the warning label.
        oMain.chkPushToTalk.Checked = True
        Assert.True(File.Exists(Game("\SpotterAddon\UserCommands.lcl")))
        Assert.True(oMain.lblPTTWarning.Visible)

        Click(oMain, oMain.TabPage3, oMain.btnEditUserCommandList)
        ' Edit starts the program in the path with -list: followed by the user list's path.
        Assert.Equal("-list:" & Game("\SpotterAddon\UserCommands.lcl"), File.ReadAllText(Game("\Pilfius\Pilfius.log")).Trim())
    End Sub

    <Fact>
    Public Sub C6_TheSampleIsPlayedWithTheAudioSettings()
        If RunInGame(Me, "SpotterConfig") Then Return
        ' The copied audio program logs its arguments, which are read below.
        File.Copy(Path.Combine(RepoRoot, "stubs", "programs", "AudioFiles.exe"), Game("\SpotterAddon\AudioFiles.exe"))
        Dim oMain As Main = StartMain()
        oMain.cboSoundPack.Text = "Standard"
        oMain.udGain.Value = 5
        oMain.chkHighPassFilterEnabled.Checked = True
        oMain.udParametricEQ1Gain.Value = 1.5D
        ' The sample is played before the save, with the sound pack, gain and filter values taken
        ' from the screen.
        Click(oMain, oMain.TabPage7, oMain.btnPlaySampleFile)
        Click(oMain, oMain.TabPage7, oMain.btnSave)

        Dim sArgs As String = File.ReadAllText(Game("\SpotterAddon\AudioFiles.log")).Trim()
        ' Backslashes are turned to slashes so the path part matches; the rest of the line is the
        ' audio values in the order the program takes them.
        Assert.EndsWith("Standard/blank.mp3 -1 0 0 0 0 0 5 300 10 5000 10 0 200 250 1 0 1000 1 0 4000 1 0 8000 1 200", sArgs.Replace("\", "/"))
        Assert.Equal("1", Setting("\SpotterAddon\Profiles\Default.ini", "Audio", "HIPASS_ACTIVE"))
        ' The EQ gain of 1.5 is saved as 15, ten times its value.
        Assert.Equal("15", Setting("\SpotterAddon\Profiles\Default.ini", "Audio", "GAIN_PARAM_EQ1"))
    End Sub

    <Fact>
    Public Sub C7_GameVersionAndMismatchUtilitiesAreSaved()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        ' The first version option is chosen by default, and the mismatch address stays off until
        ' its box is ticked.
        Assert.True(oMain.optv1_255.Checked)
        Assert.False(oMain.txtCarMismatchURL.Enabled)
        oMain.optvOther.Checked = True
        oMain.txtrFactorVersion.Text = "v1.3"
        oMain.chkEnableCarMismatch.Checked = True
        Assert.True(oMain.txtrFactorVersion.Enabled And oMain.txtCarMismatchURL.Enabled)
        Click(oMain, oMain.TabPage6, oMain.btnSave)
        ' The typed version is saved after the game's name.
        Assert.Equal("rFactor v1.3", Setting("\SpotterAddon\Profiles\Default.ini", "Setting", "RF_VERSION"))
        Assert.Equal("1", Setting("\SpotterAddon\Profiles\Default.ini", "mismatch", "MOD_MISMATCH_UTIL"))
    End Sub

    <Fact>
    Public Sub C8_TheLauncherKeepsItsListAndServerFields()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain()
        OnDialog = Sub(oDialog)
                       ' The shortcut dialog gets a command and is closed with OK.
                       CType(oDialog, NewShortcut).txtDOSCommand.Text = "true"
                       CType(oDialog, NewShortcut).btnOK.PerformClick()
                   End Sub
        Click(oMain, oMain.TabPage8, oMain.btnAddTeamspeak)
        Click(oMain, oMain.TabPage8, oMain.btnAddrFactor)
        Click(oMain, oMain.TabPage8, oMain.btnAddShortcut)
        ' Index 0 is the first entry added, which the delete removes.
        oMain.lbApplications.SelectedIndex = 0
        Click(oMain, oMain.TabPage8, oMain.btnDeleteShortcut)
        ' The remaining entries are joined with "|" in the order they were added.
        Assert.Equal("rFactor|true", SpotterConfig.My.MySettings.Default.LaunchAllSequence)

        oMain.txtrFactorServerAddress.Text = "localhost"
        oMain.txtrFactorServerPort.Text = "34297"
        ' Launch All stores the server address in the settings. It launches the game entry as an
        ' address built from a scheme, host and port, which cannot start here, so its message is
        ' shown.
        Click(oMain, oMain.TabPage8, oMain.btnLaunchAll)
        Assert.Equal("localhost", SpotterConfig.My.MySettings.Default.rFactorServerAddress)
        Assert.Contains(Messages.mb_UnableToStartApplication.Replace("[ApplicationName]", "rFactor://localhost:34297"), oShown)
    End Sub

    <Fact>
    Public Sub C9_FuelTotalsFollowConsumptionLapsBufferAndUnit()
        If RunInGame(Me, "SpotterConfig") Then Return
        ' The average is written with a comma, which Main reads as a decimal point, as the 2.50
        ' below shows.
        Call New IniFile(Game("\SpotterAddon\SpotterConfig.ini")).WriteString("miscellaneous", "AVARAGELAP", "2,5")
        Dim oMain As Main = StartMain()
        Dim dStop As Date = Now.AddSeconds(3)
        ' Waits up to three seconds for Main to fill the box from the config.
        Do While oMain.txtFuelConsumption.Text <> "2.50" And Now < dStop
            Application.DoEvents()
        Loop
        oMain.udNbLapsInRace.Value = 10
        ' 10 laps x 2.5 = 25.00, and the 10% buffer makes 27.50.
        Assert.Equal("25.00", oMain.txtTotalFuelNeeded.Text)
        Assert.Equal("27.50", oMain.txtTotalFuelNeededAdjusted.Text)
        Assert.Equal("60.00", oMain.txtSetupInitialFuel.Text)
        ' With no third stop, that row shows the not-available text.
        Assert.Equal(Messages.NA, oMain.txtSetupPit3.Text)

        oMain.optGallons.Checked = True
        ' Switching to gallons converts at about 3.785 litres a gallon: 2.5 becomes 0.66 and 60
        ' becomes 15.85.
        Assert.Equal("0.66", oMain.txtFuelConsumption.Text)
        Assert.Equal("15.85", oMain.txtSetupInitialFuel.Text)
    End Sub

    <Fact>
    Public Sub C10_AProfileIsSelectedAndDeleted()
        If RunInGame(Me, "SpotterConfig") Then Return
        Directory.CreateDirectory(Game("\SpotterAddon\Profiles"))
        ' Race differs from Default only in the points, so loading it can be seen in that control.
        File.WriteAllText(Game("\SpotterAddon\Profiles\Race.ini"), SpotterConfig.My.Resources._Default.Replace("DRIVERS_IN_POINT=8", "DRIVERS_IN_POINT=20"))
        Dim oMain As Main = StartMain()
        ' Delete is off while Default is loaded.
        Assert.False(oMain.btnDelete.Enabled)

        AnswerWith = DialogResult.No
        oMain.cboSpotterProfile.SelectedIndex = oMain.cboSpotterProfile.FindStringExact("Race")
        Assert.Equal(20D, oMain.udDriversInPoints.Value)
        Assert.True(oMain.btnDelete.Enabled)
        AnswerWith = DialogResult.Yes
        oShown.Clear()
        ' Yes confirms the deletion.
        oMain.btnDelete.PerformClick()
        Assert.False(File.Exists(Game("\SpotterAddon\Profiles\Race.ini")))
        ' After the deletion Default is loaded, and it is the only profile left.
        Assert.Equal("Default", oMain.cboSpotterProfile.Text)
        Assert.Equal(1, oMain.cboSpotterProfile.Items.Count)
        ' The Default profile's own load message follows; no message of a missing profile.
        Assert.Equal({Messages.mb_ProfileDeletionConfirmation.Replace("[ProfileName]", """Race"""), Messages.mb_PilfiusPathNotFound}, oShown)
    End Sub

    <Fact>
    Public Sub TheActiveProfileCannotBeDeleted()
        If RunInGame(Me, "SpotterConfig") Then Return
        Directory.CreateDirectory(Game("\SpotterAddon\Profiles"))
        File.WriteAllText(Game("\SpotterAddon\Profiles\Race.ini"), SpotterConfig.My.Resources._Default.Replace("DRIVERS_IN_POINT=8", "DRIVERS_IN_POINT=20"))
        Dim oMain As Main = StartMain()
        AnswerWith = DialogResult.No
        oMain.cboSpotterProfile.SelectedIndex = oMain.cboSpotterProfile.FindStringExact("Race")
        ' Setting Race active stores its name in the settings, copies its values into the active
        ' config and disables Delete for it.
        oMain.btnSetAsActive.PerformClick()
        Assert.Equal("Race", SpotterConfig.My.MySettings.Default.ActiveSpotterProfile)
        Assert.False(oMain.btnDelete.Enabled)
        Assert.Equal("20", Setting("\SpotterAddon\SpotterConfig.ini", "Setting", "DRIVERS_IN_POINT"))
    End Sub

    <Fact>
    Public Sub C13_TheLogoOpensTheWebSiteAndCloseEnds()
        If RunInGame(Me, "SpotterConfig") Then Return
        My.Computer.FileSystem.CopyDirectory(Path.Combine(RepoRoot, "stubs", "programs"), Game("\programs"))
        ' The copied programs go first in PATH, joined with ":" as on Unix. The browser that the
        ' logo opens is then the copied one, which logs the address.
        Environment.SetEnvironmentVariable("PATH", Game("/programs") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim oMain As Main = StartMain()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oMain.pbELDATIALogo, {EventArgs.Empty})
        ' The browser runs as its own process, so the test waits before reading its log.
        Threading.Thread.Sleep(500)
        Assert.Equal("http://www.speedclub.example", File.ReadAllText(Game("/programs/iexplore.log")).Trim())

        ' Close disposes the form and saves the settings; Reload reads them back from storage to
        ' prove they were written.
        oMain.btnClose.PerformClick()
        Assert.True(oMain.IsDisposed)
        SpotterConfig.My.MySettings.Default.Reload()
        Assert.Equal("Player", SpotterConfig.My.MySettings.Default.LastProfileUsed)
        Assert.Equal("en-US", SpotterConfig.My.MySettings.Default.UICulture)
    End Sub
End Class
