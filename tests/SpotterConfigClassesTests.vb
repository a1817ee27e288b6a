Imports SpotterConfig
Imports Messages = SpotterConfig.My.Resources.messages

''' <summary>
''' Tests of the settings program's pit strategy, help window, copy profile, language switch and
''' player profile check; those through the main form run in a stand-in game folder (see InGame).
''' </summary>
Public Class SpotterConfigClassesTests
    Inherits MainFormTests

    ''' <summary>
    ''' Gives the laps of the start row and the three stop rows in that order, so one assertion
    ''' checks the whole spread, unused rows included.
    ''' </summary>
    Private Shared Function RowLaps(ByVal oPit As PitStrategy) As Integer()
        Return New Integer() {oPit.nlrStart.Laps, oPit.nlrPit1.Laps, oPit.nlrPit2.Laps, oPit.nlrPit3.Laps}
    End Function

    <Fact>
    Public Sub PitStrategy_SpreadsRaceLapsOverStints_StartTakesRemainder()
        ' Laps are split evenly over Pitstops + 1 stints and the start row takes what is left. For
        ' example, 10 laps over 3 stints give 3 each plus 1 for the start, hence 4, 3, 3 and 0 for
        ' the unused third stop.
        Dim oPit As New PitStrategy()
        oPit.Pitstops = 2
        oPit.RaceLaps = 10
        Assert.Equal(New Integer() {4, 3, 3, 0}, RowLaps(oPit))

        ' The stops' own +/- spreads the laps again.
        oPit.nlrPitstops.Increment(Nothing, EventArgs.Empty)
        ' Calling the stops row's Increment directly, with no sender, raises Pitstops to 3. Then
        ' 10 laps over 4 stints give 2 each and a remainder of 2 for the start, so 4, 2, 2, 2.
        Assert.Equal(3, oPit.Pitstops)
        Assert.Equal(New Integer() {4, 2, 2, 2}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_DisablesRowsPastTheStops()
        ' RaceLaps is set before Pitstops here, the reverse of the test above, and the rows still
        ' follow the stop count.
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 30
        oPit.Pitstops = 1
        ' With one stop only the first stop row is enabled; every row past the stop count stays
        ' disabled.
        Assert.True(oPit.nlrPit1.Enabled)
        Assert.False(oPit.nlrPit2.Enabled)
        Assert.False(oPit.nlrPit3.Enabled)

        ' Going from one stop to none disables the first stop row too and puts all 30 laps back
        ' into the start row.
        oPit.nlrPitstops.Decrement(Nothing, EventArgs.Empty)
        Assert.False(oPit.nlrPit1.Enabled)
        Assert.Equal(New Integer() {30, 0, 0, 0}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_FuelRowPlusMinusChangesThatRowAlone()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 20
        oPit.Pitstops = 1
        ' Only the stepped row changes. 20 laps over two stints give 10 and 10, then the +1 makes
        ' the stop 11 while the start stays 10, so the rows may sum to more than RaceLaps.
        oPit.nlrPit1.Increment(Nothing, EventArgs.Empty)
        Assert.Equal(New Integer() {10, 11, 0, 0}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_FuelIsLapsTimesFuelPerLap_InBothUnits()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 11
        oPit.Pitstops = 1
        ' 11 laps over two stints give 6 and 5, so the fuel is 6 x 2.5 = 15 and 5 x 2.5 = 12.5.
        oPit.FuelLapMultiplier = 2.5
        oPit.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Liters
        Assert.Equal(15.0, oPit.InitialFuel)
        Assert.Equal(12.5, oPit.Pit1Fuel)
        ' The row's text shows the fuel with two decimals and the unit letter, then the lap count
        ' in brackets.
        Assert.StartsWith("15.00 L (6 ", oPit.nlrStart.txtDisplay.Text)

        ' Main hands over the fuel per lap already in gallons.
        oPit.FuelLapMultiplier = 0.5
        ' Switching the unit does not convert FuelLapMultiplier. With 0.5 a lap the same 6 and 5
        ' laps give 3 and 2.5, and only the label turns to G.
        oPit.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Gallons
        Assert.Equal(3.0, oPit.InitialFuel)
        Assert.Equal(2.5, oPit.Pit1Fuel)
        Assert.StartsWith("2.50 G (5 ", oPit.nlrPit1.txtDisplay.Text)
    End Sub

#Region "Through Main"

    <Fact>
    Public Sub C2_PlayerProfileWithUnknownSpotterValueIsOfferedTheFix()
        ' The rest of the body runs only when RunInGame returns False.
        If RunInGame(Me, "SpotterConfig") Then Return
        Directory.CreateDirectory(Game("\UserData\Other"))
        ' The profile's second line holds the sound detail value that the check reads; "5" is a
        ' value the check offers to change, so selecting this profile brings up the tool tip.
        File.WriteAllText(Game("\UserData\Other\Other.plr"), "[Sound Options]" & vbLf & "Sound Detail=""5""" & vbLf)
        ' OnClick is protected on Control, so it is reached through reflection; clicking the tool
        ' tip's action link takes the offered change.
        OnDialog = Sub(f) GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(CType(f, CustomToolTip).llAction, New Object() {EventArgs.Empty})
        Dim oMain As Main = StartMain("Player")
        Assert.True(oMain.chkISISpotter.Checked)

        ' Selecting the profile in the list is what runs the check; no button is needed.
        oMain.cboPlayerProfile.SelectedIndex = oMain.cboPlayerProfile.FindStringExact("Other")
        ' The second line is split at "=" and keeps its quotes, so the written value is compared
        ' as "2" in quotes.
        Assert.Equal("""2""", File.ReadAllLines(Game("\UserData\Other\Other.plr"))(1).Split("="c)(1))
        ' oShown holds each window and message in order: the tool tip, then the success message.
        ' The form is enabled again afterwards.
        Assert.Equal({"CustomToolTip", Messages.mb_PLRChangeSuccessfull}, oShown)
        Assert.True(oMain.Enabled)
    End Sub

    <Fact>
    Public Sub C2_ClosingThePlayerProfileCheckGivesTheMainWindowBack_DontAskAgainHolds()
        If RunInGame(Me, "SpotterConfig") Then Return
        Directory.CreateDirectory(Game("\UserData\Other"))
        File.WriteAllText(Game("\UserData\Other\Other.plr"), "[Sound Options]" & vbLf & "Sound Detail=""5""" & vbLf)
        OnDialog = Sub(f)
                       Dim oOnClick As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                       ' Ticking the don't-ask-again box before closing is what the later
                       ' reselection relies on.
                       oOnClick.Invoke(CType(f, CustomToolTip).chkDontAskAgain, New Object() {EventArgs.Empty})
                       oOnClick.Invoke(CType(f, CustomToolTip).llClose, New Object() {EventArgs.Empty})
                   End Sub
        Dim oMain As Main = StartMain("Player")

        oMain.cboPlayerProfile.SelectedIndex = oMain.cboPlayerProfile.FindStringExact("Other")
        ' Closing the tool tip without acting gives the main form back enabled.
        Assert.True(oMain.Enabled)
        ' Leaving the profile and choosing it again would run the check a second time; oShown
        ' still holding a single tool tip shows that the choice held.
        oMain.cboPlayerProfile.SelectedIndex = oMain.cboPlayerProfile.FindStringExact("Player")
        oMain.cboPlayerProfile.SelectedIndex = oMain.cboPlayerProfile.FindStringExact("Other")
        Assert.Equal({"CustomToolTip"}, oShown)
        ' IniFile.GetString yields the value without its quotes, and it is still 5 because closing
        ' changes nothing.
        Assert.Equal("5", New IniFile(Game("\UserData\Other\Other.plr")).GetString("Sound Options", "Sound Detail", ""))
    End Sub

    <Fact>
    Public Sub C9_PitStrategyIsSavedToTheSetup_EachStopItsOwnFuel()
        If RunInGame(Me, "SpotterConfig") Then Return
        ' The setup file is read through this object after each save, so the later GetString calls
        ' see what Main wrote.
        Dim oSetup As IniFile = New IniFile(Game("\UserData\Player\tempGarage.svm"))
        ' The average lap consumption is put in the config before Main starts, and the pit
        ' strategy tab fills the consumption box from it.
        Call New IniFile(Game("\SpotterAddon\SpotterConfig.ini")).WriteString("miscellaneous", "AVARAGELAP", "2")
        Dim oMain As Main = StartMain("Player")
        oMain.TabSpotterConfig.SelectedTab = oMain.TabPage5
        Dim dStop As Date = Now.AddSeconds(3)
        ' The box may be filled only after messages are pumped, so the loop waits up to three
        ' seconds for it. If it never shows 2.00, the fuel asserts below fail.
        Do While oMain.txtFuelConsumption.Text <> "2.00" And Now < dStop
            Application.DoEvents()
        Loop

        ' 10 laps of 2 with the default profile's 10% buffer make 2.2 a lap; two stops give 4, 3
        ' and 3 laps, and stop 2 gets one lap more.
        oMain.udNbLapsInRace.Value = 10
        ' Each click on the stops row raises Pitstops and spreads the laps again, so these clicks
        ' come before the stop 2 step.
        oMain.PitStrat.nlrPitstops.btnIncrement.PerformClick()
        oMain.PitStrat.nlrPitstops.btnIncrement.PerformClick()
        oMain.PitStrat.nlrPit2.btnIncrement.PerformClick()
        oMain.btnSaveToSetup.PerformClick()
        ' Setup values are rounded up. The start's 4 x 2.2 = 8.8 gives 9, stop 1's 3 x 2.2 = 6.6
        ' gives 7, and stop 2's 4 x 2.2 = 8.8 gives 9.
        Assert.Equal("9", oSetup.GetString("General", "FuelSetting", ""))
        Assert.Equal("2", oSetup.GetString("General", "NumPitstopsSetting", ""))
        Assert.Equal("7", oSetup.GetString("General", "Pitstop1Setting", ""))
        Assert.Equal("9", oSetup.GetString("General", "Pitstop2Setting", ""))
        ' An unused third stop is written as 0 under the key with "//" in front of it.
        Assert.Equal("0", oSetup.GetString("General", "//Pitstop3Setting", ""))

        ' Three stops give 4, 2, 2 and 2 laps, and stop 3 gets two laps more.
        oMain.PitStrat.nlrPitstops.btnIncrement.PerformClick()
        ' The third stops click spreads the laps again as 4, 2, 2, 2, so stop 2's extra lap is
        ' gone before stop 3 gets its two.
        oMain.PitStrat.nlrPit3.btnIncrement.PerformClick()
        oMain.PitStrat.nlrPit3.btnIncrement.PerformClick()
        oMain.btnSaveToSetup.PerformClick()
        ' Stop 1 now has 2 laps, and 2 x 2.2 = 4.4 is written as 5, rounding up again. Stop 3's 4
        ' laps give 8.8, written as 9, and its key loses the "//".
        Assert.Equal("5", oSetup.GetString("General", "Pitstop1Setting", ""))
        Assert.Equal("9", oSetup.GetString("General", "Pitstop3Setting", ""))
    End Sub

    <Fact>
    Public Sub C10_CopyAsMakesANewProfile_CancelMakesNone()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim bOK As Boolean = True
        ' The lambda reads bOK when the dialog shows, not when it is made, so setting it later
        ' changes the answer of the next dialog.
        OnDialog = Sub(f)
                       CType(f, NewProfile).txtProfileName.Text = "Copy1"
                       If bOK Then CType(f, NewProfile).btnOK.PerformClick() Else CType(f, NewProfile).btnCancel.PerformClick()
                   End Sub
        Dim oMain As Main = StartMain("Player")

        oMain.btnCopyAs.PerformClick()
        ' OK with the name writes the copy as a new ini in the profiles folder and loads it in the
        ' list.
        Assert.True(File.Exists(Game("\SpotterAddon\Profiles\Copy1.ini")))
        Assert.Equal("Copy1", oMain.cboSpotterProfile.Text)

        ' The dialog is shown again: Cancel gives no name, so nothing is copied over Copy1.
        bOK = False
        oMain.btnCopyAs.PerformClick()
        ' Cancel leaves the dialog's name empty, and the list keeps its two items, Default and
        ' Copy1.
        Assert.Equal("", SpotterConfig.My.MyProject.Forms.NewProfile.NewProfileName)
        Assert.Equal(2, oMain.cboSpotterProfile.Items.Count)

        ' Cancel on the save question keeps Copy1 loaded, and the list shows it again.
        AnswerWith = DialogResult.Cancel
        ' Cleared so the assertion below sees only the save question raised by this switch.
        oShown.Clear()
        oMain.cboSpotterProfile.SelectedIndex = oMain.cboSpotterProfile.FindStringExact("Default")
        Assert.Equal({Messages.mb_SaveChangesToProfile.Replace("[ProfileName]", "Copy1")}, oShown)
        ' Cancel on the question undoes the selection, so Copy1 stays loaded and shown.
        Assert.Equal("Copy1", oMain.cboSpotterProfile.Text)
    End Sub

    <Fact>
    Public Sub C11_TheLanguageListSwitchesTheInterfaceCulture()
        If RunInGame(Me, "SpotterConfig") Then Return
        Directory.CreateDirectory(Game("\SpotterAddon\Languages"))
        ' An empty .lng file named after a culture is enough for the language list to offer that
        ' culture.
        File.WriteAllText(Game("\SpotterAddon\Languages\de-DE.lng"), "")
        Dim oMain As Main = StartMain("Player")
        ' The first custom message row is kept so its priority can be compared after the form
        ' reloads.
        Dim oRow As CustomMessage = CType(oMain.LayoutPanel.Controls(0), CustomMessage)
        Dim iPriority As Integer = oRow.udPriority.SelectedIndex
        ' Sorted before comparing, because the order of the list is not what this test checks.
        Assert.Equal(New String() {"Deutsch (Deutschland)", "English (United States)"}, oMain.cboLanguage.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
        Assert.Equal("English (United States)", oMain.cboLanguage.Text)

        ' This is a text the form never sets, so the Save caption seen afterwards proves the
        ' resources were applied again.
        oMain.btnSave.Text = "x"
        oMain.cboLanguage.SelectedIndex = oMain.cboLanguage.FindStringExact("Deutsch (Deutschland)")
        Assert.Equal("de-DE", SpotterConfig.My.MySettings.Default.UICulture)
        Assert.Equal("de-DE", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        ' The form took its resources again; no translation ships, so the neutral ones.
        Assert.Equal("Save", oMain.btnSave.Text)
        ' The row's priority survives the reload, both in its list and in EventPriority.
        Assert.Equal(iPriority, oRow.udPriority.SelectedIndex)
        Assert.Equal(iPriority, oRow.EventPriority)
        Assert.True(oMain.Visible)
    End Sub

    <Fact>
    Public Sub C11_EnglishIsOfferedUnderAnotherLanguage()
        If RunInGame(Me, "SpotterConfig") Then Return
        ' The second argument starts Main under that culture, which the language list shows as
        ' selected.
        Dim oMain As Main = StartMain("Player", "de-DE")
        Assert.Equal("Deutsch (Deutschland)", oMain.cboLanguage.Text)

        oMain.cboLanguage.SelectedIndex = oMain.cboLanguage.FindStringExact("English (United States)")
        Assert.Equal("en-US", SpotterConfig.My.MySettings.Default.UICulture)
    End Sub

    <Fact>
    Public Sub C12_AHelpButtonShowsItsSection_OrSaysTheFileIsMissing()
        If RunInGame(Me, "SpotterConfig") Then Return
        Dim oMain As Main = StartMain("Player")
        ' Click selects the tab before clicking. With no help file yet, this gives exactly one
        ' message.
        Click(oMain, oMain.TabPage5, oMain.btnHelp81)
        Assert.Single(oShown)

        Directory.CreateDirectory(Game("\SpotterAddon\en-US"))
        ' Each line of the section becomes a paragraph: the two lines are joined by a blank line,
        ' and the trailing line feed adds nothing to the text.
        File.WriteAllText(Game("\SpotterAddon\en-US\en-US.hlp"), "[Help81]" & vbLf & "Fuel = laps x fuel per lap." & vbLf & "Second paragraph." & vbLf)
        ' The tab is still shown from the Click above, so a plain click is enough.
        oMain.btnHelp81.PerformClick()
        ' Single also asserts that just one help window is open.
        Dim oHelp As SpotterConfig.Help = Application.OpenForms.OfType(Of SpotterConfig.Help)().Single()
        Assert.True(oHelp.Visible)
        Assert.Equal("Fuel = laps x fuel per lap." & vbNewLine & vbNewLine & "Second paragraph.", oHelp.txtHelp.Text)
    End Sub

    <Fact>
    Public Sub Help_ASectionMissingOrEmptyIsNotDefined()
        Dim sFile As String = Path.GetTempFileName()
        ' Help11 has only an empty line, Help21 has one line of text, and Help62 is not in the
        ' file.
        File.WriteAllText(sFile, "[Help11]" & vbLf & vbLf & "[Help21]" & vbLf & "Text" & vbLf)
        ' An empty section counts as not defined, the same as a missing one.
        Assert.False(New SpotterConfig.Help(sFile, "Help11").HelpSectionIsDefined)
        Assert.False(New SpotterConfig.Help(sFile, "Help62").HelpSectionIsDefined)
        Assert.True(New SpotterConfig.Help(sFile, "Help21").HelpSectionIsDefined)
        File.Delete(sFile)
    End Sub

#End Region

End Class
