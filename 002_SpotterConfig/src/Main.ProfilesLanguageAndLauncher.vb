' Drives the spotter configuration form: help lookups, option toggles, previewing a sound-pack
' sample through an external audio utility, switching, copying and deleting spotter profiles,
' changing the UI language, and a launcher for the game, Teamspeak and other programs. The loaded
' profile lives in myIniFile: choosing a profile in the combo replaces it, and LoadIniFile then
' fills the form from it. Deleting or copying a profile ends by changing the combo selection, so
' that same handler reloads. My.Settings carries the active profile name, the UI culture and the
' launch list, which is kept as one "|"-joined string that mirrors lbApplications.
Option Strict Off
Option Explicit On 

Imports System.Globalization


Partial Public Class Main
    Inherits Form

#Region "Help buttons"
    ''' <summary>
    ''' Each help button's Tag names the section to show. The help file follows the UI culture
    ''' setting, so for "fr-FR" it is AppStartupPath\SpotterAddon\fr-FR\fr-FR.hlp. A missing file
    ''' gives an error box that includes the path. A file without that section gives a warning.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
    btnHelp11.Click, btnHelp21.Click, btnHelp22.Click, btnHelp23.Click, btnHelp24.Click, btnHelp61.Click, btnHelp62.Click, btnHelp81.Click
        Dim MyButton As Button = CType(sender, Button)
        Dim myHelp As Help
        Dim HelpFileToOpen As String = AppStartupPath & "\SpotterAddon\" & My.Settings.UICulture & "\" & My.Settings.UICulture & ".hlp"

        If My.Computer.FileSystem.FileExists(HelpFileToOpen) Then
            myHelp = New Help(HelpFileToOpen, CStr(MyButton.Tag))
            If myHelp.HelpSectionIsDefined Then
                myHelp.Show()
            Else
                MessageBox.Show(My.Resources.messages.mb_NoHelpDefinedForSection, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' The Help form was already built to test for the section, so it is closed here
                ' instead of being shown.
                myHelp.Close()
            End If
        Else
            MessageBox.Show(My.Resources.messages.mb_HelpFileNotFound + " " + HelpFileToOpen, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Shared by the three version options. The free-text version box is usable only while the
    ''' "other" option is checked, and it takes focus then so the user can type at once.
    ''' </summary>
    Private Sub rFactorVersionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optv1_250.CheckedChanged, optv1_255.CheckedChanged, optvOther.CheckedChanged
        txtrFactorVersion.Enabled = optvOther.Checked
        If txtrFactorVersion.Enabled Then txtrFactorVersion.Focus()
    End Sub

#Region "Handlers"

    Private Sub chkEnableCarMismatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableCarMismatch.CheckedChanged
        txtCarMismatchURL.Enabled = chkEnableCarMismatch.Checked
    End Sub

    Private Sub chkEnableTrackMismatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableTrackMismatch.CheckedChanged
        txtTrackMismatchURL.Enabled = chkEnableTrackMismatch.Checked
    End Sub

    Private Sub btnLoadInGameSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadInGameSetup.Click
        ReadSetup("")
    End Sub

#Region "Play sample"

    ''' <summary>
    ''' Picks one mp3 at random from the selected pack under GameData\Sounds\PIT and plays it
    ''' through AudioFiles.exe with the current effect settings. A missing pack folder does nothing.
    ''' An empty folder or a missing utility shows an error.
    ''' </summary>
    Private Sub btnPlaySampleFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlaySampleFile.Click
        Dim SoundFilePath As String = AppStartupPath & "\GameData\Sounds\PIT\" & cboSoundPack.Text

        Dim RandomFileNumber As Integer
        Dim myProcess As New Process
        Dim myRandom As New System.Random(DateTime.Now.Millisecond)
        Dim SampleFile As String

        If My.Computer.FileSystem.DirectoryExists(SoundFilePath) Then
            ' Under Option Strict Off the count is used as a Boolean: zero files is False and any
            ' positive count is True.
            If My.Computer.FileSystem.GetFiles(SoundFilePath, FileIO.SearchOption.SearchTopLevelOnly, "*.mp3").Count Then
                ' Random.Next(n) returns 0 to n-1, so with 5 files the index is 0 to 4.
                RandomFileNumber = myRandom.Next(My.Computer.FileSystem.GetFiles(SoundFilePath, FileIO.SearchOption.SearchTopLevelOnly, "*.mp3").Count)
                SampleFile = My.Computer.FileSystem.GetFiles(SoundFilePath, FileIO.SearchOption.SearchTopLevelOnly, "*.mp3").Item(RandomFileNumber)

                If My.Computer.FileSystem.FileExists(AppStartupPath & "\SpotterAddon\AudioFiles.exe") Then
                    myProcess.StartInfo.FileName = AppStartupPath & "\SpotterAddon\AudioFiles.exe"
                    ' The arguments are positional and space-separated: the quoted path, six
                    ' enable flags, then gain, filter, distortion and EQ values, with volume last.
                    ' Order alone tells them apart. CInt of a Boolean gives -1 when checked and 0
                    ' when not. Slopes are sent times 10 and EQ gains times 100, so a slope of 2
                    ' becomes 20 and an EQ gain of 3 becomes 300. EQ ranges go as doubles in the
                    ' current culture's number format.
                    myProcess.StartInfo.Arguments = _
                    Chr(34) & SampleFile & Chr(34) & " " & _
                    CInt(chkHighPassFilterEnabled.Checked) & " " & _
                    CInt(chkLowPassFilterEnabled.Checked) & " " & _
                    CInt(chkParametricEQ1Enabled.Checked) & " " & _
                    CInt(chkParametricEQ2Enabled.Checked) & " " & _
                    CInt(chkParametricEQ3Enabled.Checked) & " " & _
                    CInt(chkParametricEQ4Enabled.Checked) & " " & _
                    Convert.ToInt32(udGain.Value) & " " & _
                    Convert.ToInt32(udHighPassFilterFrequency.Value) & " " & _
                    Convert.ToInt32(udHighPassFilterSlope.Value) * 10 & " " & _
                    Convert.ToInt32(udLowPassFilterFrequency.Value) & " " & _
                    Convert.ToInt32(udLowPassFilterSlope.Value) * 10 & " " & _
                    Convert.ToInt32(udDistorsion.Value) & " " & _
                    Convert.ToInt32(udParametricEQ1Gain.Value) * 100 & " " & _
                    Convert.ToInt32(udParametricEQ1Frequency.Value) & " " & _
                    Convert.ToDouble(udParametricEQ1Range.Value) & " " & _
                    Convert.ToInt32(udParametricEQ2Gain.Value) * 100 & " " & _
                    Convert.ToInt32(udParametricEQ2Frequency.Value) & " " & _
                    Convert.ToDouble(udParametricEQ2Range.Value) & " " & _
                    Convert.ToInt32(udParametricEQ3Gain.Value) * 100 & " " & _
                    Convert.ToInt32(udParametricEQ3Frequency.Value) & " " & _
                    Convert.ToDouble(udParametricEQ3Range.Value) & " " & _
                    Convert.ToInt32(udParametricEQ4Gain.Value) * 100 & " " & _
                    Convert.ToInt32(udParametricEQ4Frequency.Value) & " " & _
                    Convert.ToDouble(udParametricEQ4Range.Value) & " " & _
                    CStr(tbVolume.Value)
                    myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                    myProcess.Start()
                    ' The button is disabled before the wait so it cannot be pressed again.
                    ' WaitForExit holds the UI thread until the preview ends, and only then is the
                    ' button re-enabled.
                    btnPlaySampleFile.Enabled = False
                    myProcess.WaitForExit()
                    btnPlaySampleFile.Enabled = True
                    myProcess = Nothing
                Else
                    ' The [FileName] placeholder in the message is replaced by the utility's full
                    ' path.
                    MessageBox.Show(Replace(My.Resources.messages.mb_PreviewUtilityNotFound, "[FileName]", AppStartupPath & "\SpotterAddon\AudioFiles.exe"), My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show(My.Resources.messages.mb_NoFilesInSoundPack, My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The warning label is visible only while push-to-talk is checked.
    ''' </summary>
    Private Sub chkPushToTalk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPushToTalk.CheckedChanged
        lblPTTWarning.Visible = chkPushToTalk.Checked
    End Sub

    ''' <summary>
    ''' Stores the loaded profile's short name as the active profile and saves. Delete is turned off
    ''' because the active profile is never deletable, the same rule applied when a profile is
    ''' selected.
    ''' </summary>
    Private Sub btnSetAsActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetAsActive.Click
        My.Settings.ActiveSpotterProfile = myIniFile.ShortFileName
        lblActiveProfileName.Text = My.Settings.ActiveSpotterProfile
        SaveConfigs()
        btnDelete.Enabled = False
    End Sub

    Private Function ProfileIsDirty() As Boolean
        Return 1
    End Function

    ''' <summary>
    ''' Also runs while the form is being set up, when MyBase.Created is False; then no save prompt
    ''' appears, and a missing profile file ends the application. Once the form exists, the user is
    ''' asked about saving the current profile before myIniFile is replaced.
    ''' </summary>
    Private Sub cboSpotterProfile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSpotterProfile.SelectedIndexChanged
        Dim UserAnswer As Integer

        If MyBase.Created Then
            If ProfileIsDirty() And My.Computer.FileSystem.FileExists(myIniFile.FileName) Then
                ' The DialogResult is compared with MsgBoxResult values. Under Option Strict Off
                ' they match by number, since both enums give Yes, No and Cancel the same values.
                UserAnswer = MessageBox.Show(Replace(My.Resources.messages.mb_SaveChangesToProfile, "[ProfileName]", myIniFile.ShortFileName), My.Resources.messages.mb_Title, MessageBoxButtons.YesNoCancel)
                ' Yes saves before switching and No discards. Cancel returns before the selected
                ' profile is loaded, so the previous profile stays in myIniFile; the list shows it
                ' again, selected while the handler is off so that nothing is asked twice.
                Select Case UserAnswer
                    Case MsgBoxResult.Yes
                        SaveConfigs()
                    Case MsgBoxResult.No
                    Case MsgBoxResult.Cancel
                        RemoveHandler cboSpotterProfile.SelectedIndexChanged, AddressOf cboSpotterProfile_SelectedIndexChanged
                        cboSpotterProfile.SelectedIndex = cboSpotterProfile.FindStringExact(myIniFile.ShortFileName)
                        AddHandler cboSpotterProfile.SelectedIndexChanged, AddressOf cboSpotterProfile_SelectedIndexChanged
                        Exit Sub
                End Select
            End If
        End If

        ' The path comes from the combo text, so "Race" maps to
        ' AppStartupPath\SpotterAddon\Profiles\Race.ini. If the file exists, the tabs and the copy
        ' and activate buttons are enabled, and a new IniFile replaces myIniFile before
        ' LoadIniFile reads it into the controls. If it does not, those controls are disabled.
        If My.Computer.FileSystem.FileExists(AppStartupPath & "\SpotterAddon\Profiles\" & cboSpotterProfile.Text & ".ini") Then
            TabSpotterConfig.Enabled = True
            btnCopyAs.Enabled = True
            btnSetAsActive.Enabled = True
            myIniFile = Nothing
            myIniFile = New IniFile(AppStartupPath & "\SpotterAddon\Profiles\" & cboSpotterProfile.Text & ".ini")
            LoadIniFile()
        Else
            TabSpotterConfig.Enabled = False
            btnCopyAs.Enabled = False
            btnSetAsActive.Enabled = False
            MessageBox.Show(Replace(My.Resources.messages.mb_ProfileIniNotFound, "[ProfileIniPath]", AppStartupPath & "\SpotterAddon\Profiles\" & cboSpotterProfile.Text & ".ini"), My.Resources.messages.mb_Title, MessageBoxButtons.OK)
            ' During startup there is no loaded profile to fall back on, so the application exits.
            If Not MyBase.Created Then Application.Exit()
        End If

        ' Delete is offered only for a profile that is neither "Default" nor the active one, by
        ' exact, case-sensitive text comparison.
        btnDelete.Enabled = (cboSpotterProfile.Text <> "Default") And (cboSpotterProfile.Text <> My.Settings.ActiveSpotterProfile)
    End Sub

    ''' <summary>
    ''' Fills the form from myIniFile by running the six Initialize steps in a fixed order.
    ''' ErrorIndex is raised before each call, so it names the step that failed. For example, "Trace
    ''' Index = 3" means InitializeVoiceCommands threw, and 6 covers InitializeFuelStrategy and the
    ''' reporting after it.
    ''' </summary>
    Private Sub LoadIniFile()
        Dim ErrorIndex As Integer

        ErrorIndex = 0

        Try
            ErrorIndex += 1
            InitializeGeneralSettings()
            ErrorIndex += 1
            InitializeCustomMessages()
            ErrorIndex += 1
            InitializeVoiceCommands()
            ErrorIndex += 1
            InitializeAudioEffects()
            ErrorIndex += 1
            InitializeMismatchSettings()
            ErrorIndex += 1
            InitializeFuelStrategy()

            ' Value errors gathered in strLoadErrorMessageStack are shown together in one box. The
            ' stack is then cleared so the next load starts empty.
            If strLoadErrorMessageStack <> "" Then
                MessageBox.Show(Replace(My.Resources.messages.mb_ErrorsInValuesDetected, "[LoadErrorMessageStack]", strLoadErrorMessageStack), My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                strLoadErrorMessageStack = ""
            End If

        Catch ex As Exception
            MessageBox.Show(My.Resources.messages.mb_LoadError & vbNewLine & vbNewLine & ex.Message() & vbNewLine & vbNewLine & "Trace Index = " & CStr(ErrorIndex), My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' After a Yes, the profile's ini file is deleted and its entry is removed from the list.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MessageBox.Show(Replace(My.Resources.messages.mb_ProfileDeletionConfirmation, "[ProfileName]", Chr(34) & cboSpotterProfile.Text & Chr(34)), My.Resources.messages.mb_Title, MessageBoxButtons.YesNo) = DialogResult.Yes Then
            My.Computer.FileSystem.DeleteFile(myIniFile.FileName)
            ' Under Mono, removing the selected entry raises SelectedIndexChanged with no profile
            ' name, so the entry goes while the handler is off.
            RemoveHandler cboSpotterProfile.SelectedIndexChanged, AddressOf cboSpotterProfile_SelectedIndexChanged
            cboSpotterProfile.Items.RemoveAt(cboSpotterProfile.SelectedIndex)
            AddHandler cboSpotterProfile.SelectedIndexChanged, AddressOf cboSpotterProfile_SelectedIndexChanged
            ' Re-selecting the active profile raises SelectedIndexChanged again, which reloads it
            ' into myIniFile. The deleted file no longer exists, so that handler's save prompt is
            ' skipped.
            cboSpotterProfile.SelectedIndex = cboSpotterProfile.FindStringExact(My.Settings.ActiveSpotterProfile)
        End If
    End Sub

    ''' <summary>
    ''' An empty name from the NewProfile dialog means nothing is copied. Otherwise the current
    ''' profile's file on disk is copied under the new name, and the new name is added and selected,
    ''' which loads the copy through SelectedIndexChanged.
    ''' </summary>
    Private Sub btnCopyAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyAs.Click
        NewProfile.ShowDialog()
        If NewProfile.NewProfileName <> "" Then
            My.Computer.FileSystem.CopyFile(myIniFile.FileName, AppStartupPath & "\SpotterAddon\Profiles\" & NewProfile.NewProfileName & ".ini")
            cboSpotterProfile.Items.Add(NewProfile.NewProfileName)
            cboSpotterProfile.SelectedIndex = cboSpotterProfile.FindStringExact(NewProfile.NewProfileName)
        End If
    End Sub

    ''' <summary>
    ''' The command-list box and its two buttons follow the checkbox. On checking with an empty
    ''' path, UserCommands.lcl becomes the path, and it is also written to the profile's
    ''' Setting/COMMAND_BASE key.
    ''' </summary>
    Private Sub chkMergeWithUserCommandFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMergeWithUserCommandFile.CheckedChanged
        txtPilfiusCommandList.Enabled = chkMergeWithUserCommandFile.Checked
        btnBrowsePilfiusCommandList.Enabled = chkMergeWithUserCommandFile.Checked
        btnEditUserCommandList.Enabled = chkMergeWithUserCommandFile.Checked

        If chkMergeWithUserCommandFile.Checked And txtPilfiusCommandList.Text = "" Then
            If Not My.Computer.FileSystem.FileExists(AppStartupPath & "\SpotterAddon\UserCommands.lcl") Then
                ' Appending empty text creates the file if it is missing and writes nothing.
                My.Computer.FileSystem.WriteAllText(AppStartupPath & "\SpotterAddon\UserCommands.lcl", "", True)
            End If
            txtPilfiusCommandList.Text = AppStartupPath & "\SpotterAddon\UserCommands.lcl"
            myIniFile.WriteString("Setting", "COMMAND_BASE", txtPilfiusCommandList.Text)
        End If
    End Sub


    Private Sub pbELDATIALogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbELDATIALogo.Click
        Process.Start("iexplore", "http://www.speedclub.example")
    End Sub

#Region "Language"

    ''' <summary>
    ''' Events raised before the form exists do nothing here. The chosen text is matched
    ''' case-insensitively against each culture's native name, and the first match's Name becomes
    ''' UICulture. If nothing matches, the old setting is kept.
    ''' </summary>
    Private Sub cboLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLanguage.SelectedIndexChanged
        If MyBase.Created Then
            Dim cultures As CultureInfo() = CultureInfo.GetCultures(CultureTypes.AllCultures)
            Dim culture As CultureInfo
            Dim counter As Integer

            For counter = 0 To cultures.Length - 1
                culture = cultures(counter)
                If culture.NativeName.ToLower = cboLanguage.Text.ToLower Then
                    My.Settings.UICulture = culture.Name
                    Exit For
                End If
            Next

            ' The new UI culture applies to resources looked up after this point, so the rebuild
            ' below uses the new language strings.
            My.Application.ChangeUICulture(My.Settings.UICulture)

            ApplyingLanguage.Show()
            Me.Hide()

            ' DoEvents lets the ApplyingLanguage form paint and the hide take effect before the
            ' rebuild.
            My.Application.DoEvents()

            MyInitializeComponent(Me)
            ' Both volume handlers are called again so that what they set from the trackbar values
            ' is set again on the rebuilt form.
            tbVolume_ValueChanged(sender, e)
            tbBackgroundVolume_ValueChanged(sender, e)

            Me.Show()

            My.Application.DoEvents()

            ApplyingLanguage.Close()
        End If
    End Sub

#End Region

#Region "Driver config command buttons"

    ''' <summary>
    ''' The button's Tag is passed to Process.Start, so the shell opens whatever the Tag names.
    ''' </summary>
    Private Sub btnSRcpl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSRcpl.Click
        System.Diagnostics.Process.Start(btnSRcpl.Tag)
    End Sub

    ''' <summary>
    ''' The link label works the same way, opening whatever its Tag holds.
    ''' </summary>
    Private Sub llSupportForum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles llSupportForum.Click
        System.Diagnostics.Process.Start(llSupportForum.Tag)
    End Sub

    Private Sub btnLaunchTeamspeak_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
    btnLaunchTeamspeak.Click
        Dim TeamSpeakLaunchString As String = "Teamspeak://"
        If Not txtTeamspeakServerAddress.Text = "" Then TeamSpeakLaunchString = TeamSpeakLaunchString & txtTeamspeakServerAddress.Text
        If Not txtTeamspeakServerPort.Text = "" Then TeamSpeakLaunchString = TeamSpeakLaunchString & ":" & txtTeamspeakServerPort.Text & "/"
        If Not txtTeamspeakNickname.Text = "" Then TeamSpeakLaunchString = TeamSpeakLaunchString & "?nickname=" & txtTeamspeakNickname.Text
        If Not txtTeamspeakPassword.Text = "" Then TeamSpeakLaunchString = TeamSpeakLaunchString & "?password=" & txtTeamspeakPassword.Text
        If Not txtTeamspeakLoginName.Text = "" Then TeamSpeakLaunchString = TeamSpeakLaunchString & "?loginname=" & txtTeamspeakLoginName.Text
        Try
            Process.Start(TeamSpeakLaunchString)
        Catch ex As Exception
            MessageBox.Show(Replace(My.Resources.messages.mb_UnableToStartApplication, "[ApplicationName]", TeamSpeakLaunchString), My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnLaunchrFactor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLaunchrFactor.Click
        Dim rFactorLaunchString As String = "rFactor://"
        If Not txtrFactorServerAddress.Text = "" Then rFactorLaunchString = rFactorLaunchString & txtrFactorServerAddress.Text
        If Not txtrFactorServerPort.Text = "" Then rFactorLaunchString = rFactorLaunchString & ":" & txtrFactorServerPort.Text
        Try
            Process.Start(rFactorLaunchString)
            TabSpotterConfig.SelectedIndex = TabSpotterConfig.TabCount - 1
        Catch ex As Exception
            MessageBox.Show(Replace(My.Resources.messages.mb_UnableToStartApplication, "[ApplicationName]", rFactorLaunchString), My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the entries in list order. The rFactor process name and the literal "Teamspeak" go
    ''' through their launch buttons, so they use the server fields. Any other entry goes to
    ''' Process.Start. A failure shows a box, and the loop continues with the next entry.
    ''' </summary>
    Private Sub btnLaunchAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLaunchAll.Click
        Dim counter As Integer

        For counter = 0 To (lbApplications.Items.Count - 1)
            If lbApplications.Items(counter).ToString() = srFactorProcessName Then
                btnLaunchrFactor_Click(sender, e)
            Else
                If lbApplications.Items(counter).ToString() = "Teamspeak" Then
                    btnLaunchTeamspeak_Click(sender, e)
                Else
                    Try
                        Process.Start(lbApplications.Items(counter).ToString())
                    Catch ex As Exception
                        MessageBox.Show(Replace(My.Resources.messages.mb_UnableToStartApplication, "[ApplicationName]", lbApplications.Items(counter).ToString()) & vbNewLine & vbNewLine & ex.Message(), My.Resources.messages.mb_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A blank or whitespace-only command is ignored. The dialog is closed only after its
    ''' NewCommand has been read.
    ''' </summary>
    Private Sub btnAddShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddShortcut.Click
        NewShortcut.ShowDialog()
        If Trim(NewShortcut.NewCommand) <> "" Then
            lbApplications.Items.Add(NewShortcut.NewCommand)
            RebuildLaunchAllSequenceSetting()
        End If

        NewShortcut.Close()
    End Sub

    Private Sub btnDeleteShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteShortcut.Click
        If lbApplications.SelectedIndex > -1 Then
            lbApplications.Items.RemoveAt(lbApplications.SelectedIndex)
            RebuildLaunchAllSequenceSetting()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors lbApplications into LaunchAllSequence as a "|"-joined string with no trailing
    ''' separator: A, B, C gives "A|B|C", and an empty list gives "". Each add and delete here calls
    ''' it after changing the list.
    ''' </summary>
    Private Sub RebuildLaunchAllSequenceSetting()
        Dim counter As Integer

        My.Settings.LaunchAllSequence = ""

        For counter = 0 To (lbApplications.Items.Count - 1)
            My.Settings.LaunchAllSequence = My.Settings.LaunchAllSequence & lbApplications.Items(counter).ToString()
            If counter < lbApplications.Items.Count - 1 Then My.Settings.LaunchAllSequence = My.Settings.LaunchAllSequence & "|"
        Next
    End Sub

    ''' <summary>
    ''' Adds the literal "Teamspeak" entry that the launch-all handler sends to
    ''' btnLaunchTeamspeak_Click.
    ''' </summary>
    Private Sub btnAddTeamspeak_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddTeamspeak.Click
        lbApplications.Items.Add("Teamspeak")
        RebuildLaunchAllSequenceSetting()
    End Sub

    ''' <summary>
    ''' Adds srFactorProcessName, the entry that the launch-all handler sends to
    ''' btnLaunchrFactor_Click.
    ''' </summary>
    Private Sub btnAddrFactor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddrFactor.Click
        lbApplications.Items.Add(srFactorProcessName)
        RebuildLaunchAllSequenceSetting()
    End Sub

#End Region

#End Region

End Class
