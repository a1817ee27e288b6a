Imports System.Globalization
Imports System.Threading
Imports SpotterConfig

''' <summary>
''' Tests of the settings program's pit strategy, help window, copy profile, language switch and
''' player profile check.
''' </summary>
<Collection("SpotterConfig")>
Public Class SpotterConfigClassesTests

    Private Shared Function RowLaps(ByVal oPit As PitStrategy) As Integer()
        Return New Integer() {oPit.nlrStart.Laps, oPit.nlrPit1.Laps, oPit.nlrPit2.Laps, oPit.nlrPit3.Laps}
    End Function

    <Fact>
    Public Sub PitStrategy_SpreadsRaceLapsOverStints_StartTakesRemainder()
        Dim oPit As New PitStrategy()
        oPit.Pitstops = 2
        oPit.RaceLaps = 10
        Assert.Equal(New Integer() {4, 3, 3, 0}, RowLaps(oPit))

        ' The stops' own +/- spreads the laps again.
        oPit.nlrPitstops.Increment(Nothing, EventArgs.Empty)
        Assert.Equal(3, oPit.Pitstops)
        Assert.Equal(New Integer() {4, 2, 2, 2}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_DisablesRowsPastTheStops()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 30
        oPit.Pitstops = 1
        Assert.True(oPit.nlrPit1.Enabled)
        Assert.False(oPit.nlrPit2.Enabled)
        Assert.False(oPit.nlrPit3.Enabled)

        oPit.nlrPitstops.Decrement(Nothing, EventArgs.Empty)
        Assert.False(oPit.nlrPit1.Enabled)
        Assert.Equal(New Integer() {30, 0, 0, 0}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_FuelRowPlusMinusChangesThatRowAlone()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 20
        oPit.Pitstops = 1
        oPit.nlrPit1.Increment(Nothing, EventArgs.Empty)
        Assert.Equal(New Integer() {10, 11, 0, 0}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_FuelIsLapsTimesFuelPerLap_InBothUnits()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 11
        oPit.Pitstops = 1
        oPit.FuelLapMultiplier = 2.5
        oPit.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Liters
        Assert.Equal(15.0, oPit.InitialFuel)
        Assert.Equal(12.5, oPit.Pit1Fuel)
        Assert.StartsWith("15.00 L (6 ", oPit.nlrStart.txtDisplay.Text)

        ' Main hands over the fuel per lap already in gallons.
        oPit.FuelLapMultiplier = 0.5
        oPit.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Gallons
        Assert.Equal(3.0, oPit.InitialFuel)
        Assert.Equal(2.5, oPit.Pit1Fuel)
        Assert.StartsWith("2.50 G (5 ", oPit.nlrPit1.txtDisplay.Text)
    End Sub

#Region "Through Main"

    ' Dialogs met on the way, answered by the timer: MessageBox forms are closed and counted,
    ' other forms are handed to the answer the test set for their type.
    Private MyMessageBoxes As Integer
    Private MyAnswers As New Dictionary(Of String, Action(Of Form))
    Private WithEvents MyDialogTimer As New System.Windows.Forms.Timer() With {.Interval = 200}

    Private Sub MyDialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles MyDialogTimer.Tick
        For Each oForm As Form In Application.OpenForms
            If oForm.Visible And oForm.GetType().Name = "MessageBoxForm" Then
                MyMessageBoxes += 1
                oForm.Close()
                Exit For
            ElseIf oForm.Visible And MyAnswers.ContainsKey(oForm.GetType().Name) Then
                MyAnswers(oForm.GetType().Name)(oForm)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The game folder is the parent of the program's folder: SpotterAddon with the command list,
    ''' the player profiles Player (spotter on, with its setup) and Other (Sound Detail 5).
    ''' </summary>
    Private Shared Function GameFolder() As String
        Dim sGame As String = Directory.GetParent(Application.StartupPath).FullName
        For Each sFolder As String In New String() {"SpotterAddon", "UserData"}
            If Directory.Exists(Path.Combine(sGame, sFolder)) Then Directory.Delete(Path.Combine(sGame, sFolder), True)
        Next
        Directory.CreateDirectory(Path.Combine(sGame, "SpotterAddon/Languages"))
        File.WriteAllText(Path.Combine(sGame, "SpotterAddon/SpotterCommand.lcl"), "COMMAND fourty laps" & vbLf)
        Directory.CreateDirectory(Path.Combine(sGame, "UserData/Player"))
        File.WriteAllText(Path.Combine(sGame, "UserData/Player/Player.plr"), "[Sound Options]" & vbLf & "Sound Detail=""2""" & vbLf)
        File.WriteAllText(Path.Combine(sGame, "UserData/Player/tempGarage.svm"), "[General]" & vbLf & "FuelSetting=60" & vbLf & "NumPitstopsSetting=0" & vbLf)
        Directory.CreateDirectory(Path.Combine(sGame, "UserData/Other"))
        File.WriteAllText(Path.Combine(sGame, "UserData/Other/Other.plr"), "[Sound Options]" & vbLf & "Sound Detail=""5""" & vbLf)
        Return sGame
    End Function

    ''' <summary>
    ''' Starts Main on the game folder and shows it, with the tab that holds the controls to use.
    ''' </summary>
    Private Function StartMain(ByVal oTab As Func(Of Main, TabPage)) As Main
        Dim oMain As Main
        SpotterConfig.My.MySettings.Default.UICulture = "en-US"
        SpotterConfig.My.MySettings.Default.LastProfileUsed = "Player"
        SpotterConfig.My.MySettings.Default.ActiveSpotterProfile = "Default"
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-US")
        MyDialogTimer.Start()
        oMain = New Main()
        oMain.Show()
        oMain.TabSpotterConfig.SelectedTab = oTab(oMain)
        Application.DoEvents()
        Return oMain
    End Function

    Private Sub EndMain(ByVal oMain As Main)
        MyDialogTimer.Stop()
        For Each oForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If oForm IsNot oMain Then oForm.Dispose()
        Next
        oMain.Dispose()
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-US")
    End Sub

    <Fact>
    Public Sub C2_PlayerProfileWithUnknownSpotterValueIsOfferedTheFix()
        Dim sGame As String = GameFolder()
        Dim oMain As Main = StartMain(Function(m) m.TabPage2)
        Dim bAsked As Boolean = False
        SpotterConfig.My.MyProject.Forms.CustomToolTip.bIgnoreProfile = False
        MyAnswers("CustomToolTip") = Sub(f)
                                         bAsked = True
                                         GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(CType(f, CustomToolTip).llAction, New Object() {EventArgs.Empty})
                                     End Sub
        Try
            Assert.True(oMain.chkISISpotter.Checked)
            MyMessageBoxes = 0
            oMain.cboPlayerProfile.SelectedIndex = oMain.cboPlayerProfile.FindStringExact("Other")
            Assert.True(bAsked)
            Assert.Equal("2", New IniFile(Path.Combine(sGame, "UserData/Other/Other.plr")).GetString("Sound Options", "Sound Detail", ""))
            Assert.Equal(1, MyMessageBoxes)
        Finally
            EndMain(oMain)
        End Try
    End Sub

    <Fact>
    Public Sub C2_DontAskAgainLeavesThePlayerProfileAlone()
        Dim sGame As String = GameFolder()
        Dim oMain As Main = StartMain(Function(m) m.TabPage2)
        Dim bAsked As Boolean = False
        MyAnswers("CustomToolTip") = Sub(f)
                                         bAsked = True
                                         f.Hide()
                                     End Sub
        Try
            SpotterConfig.My.MyProject.Forms.CustomToolTip.bIgnoreProfile = True
            oMain.cboPlayerProfile.SelectedIndex = oMain.cboPlayerProfile.FindStringExact("Other")
            Assert.False(bAsked)
            Assert.Equal("5", New IniFile(Path.Combine(sGame, "UserData/Other/Other.plr")).GetString("Sound Options", "Sound Detail", ""))
        Finally
            SpotterConfig.My.MyProject.Forms.CustomToolTip.bIgnoreProfile = False
            EndMain(oMain)
        End Try
    End Sub

    <Fact>
    Public Sub C9_SaveToSetupWritesEachStopsOwnFuel()
        Dim sGame As String = GameFolder()
        Dim oMain As Main
        Dim oSetup As IniFile = New IniFile(Path.Combine(sGame, "UserData/Player/tempGarage.svm"))
        File.WriteAllText(Path.Combine(sGame, "SpotterAddon/SpotterConfig.ini"), "[miscellaneous]" & vbLf & "AVARAGELAP=2" & vbLf)
        oMain = StartMain(Function(m) m.TabPage5)
        Try
            ' The fuel per lap comes from SpotterConfig.ini on the refresh timer.
            Dim dStart As Date = Now
            Do While oMain.txtFuelConsumption.Text <> "2.00" And Now < dStart.AddSeconds(5)
                Application.DoEvents()
            Loop
            ' 10 laps of 2 with the default profile's 10% buffer make 2.2 a lap; two stops give
            ' 4, 3 and 3 laps, and stop 2 gets one lap more.
            oMain.udNbLapsInRace.Value = 10
            oMain.PitStrat.nlrPitstops.btnIncrement.PerformClick()
            oMain.PitStrat.nlrPitstops.btnIncrement.PerformClick()
            oMain.PitStrat.nlrPit2.btnIncrement.PerformClick()
            oMain.btnSaveToSetup.PerformClick()
            Assert.Equal("9", oSetup.GetString("General", "FuelSetting", ""))
            Assert.Equal("2", oSetup.GetString("General", "NumPitstopsSetting", ""))
            Assert.Equal("7", oSetup.GetString("General", "Pitstop1Setting", ""))
            Assert.Equal("9", oSetup.GetString("General", "Pitstop2Setting", ""))
            Assert.Equal("0", oSetup.GetString("General", "//Pitstop3Setting", ""))
        Finally
            EndMain(oMain)
        End Try
    End Sub

    <Fact>
    Public Sub C10_CopyAsMakesANewProfile_CancelMakesNone()
        Dim sGame As String = GameFolder()
        Dim oMain As Main = StartMain(Function(m) m.TabPage2)
        Dim bOK As Boolean = True
        MyAnswers("NewProfile") = Sub(f)
                                      CType(f, NewProfile).txtProfileName.Text = "Copy1"
                                      If bOK Then CType(f, NewProfile).btnOK.PerformClick() Else CType(f, NewProfile).btnCancel.PerformClick()
                                  End Sub
        Try
            oMain.btnCopyAs.PerformClick()
            Assert.True(File.Exists(Path.Combine(sGame, "SpotterAddon/Profiles/Copy1.ini")))
            Assert.Equal("Copy1", oMain.cboSpotterProfile.Text)

            ' The dialog is shown again: Cancel gives no name, so nothing is copied over Copy1.
            bOK = False
            oMain.btnCopyAs.PerformClick()
            Assert.Equal("", SpotterConfig.My.MyProject.Forms.NewProfile.NewProfileName)
            Assert.Equal(2, oMain.cboSpotterProfile.Items.Count)
        Finally
            EndMain(oMain)
        End Try
    End Sub

    <Fact>
    Public Sub C11_LanguageListSwitchesTheInterfaceCulture()
        Dim sGame As String = GameFolder()
        Dim oMain As Main
        File.WriteAllText(Path.Combine(sGame, "SpotterAddon/Languages/de-DE.lng"), "")
        oMain = StartMain(Function(m) m.TabPage2)
        Dim oRow As CustomMessage = CType(oMain.LayoutPanel.Controls(0), CustomMessage)
        Dim iPriority As Integer = oRow.udPriority.SelectedIndex
        Try
            Assert.Equal(New String() {"Deutsch (Deutschland)", "English (United States)"}, oMain.cboLanguage.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
            Assert.Equal("English (United States)", oMain.cboLanguage.Text)

            oMain.btnSave.Text = "x"
            oMain.cboLanguage.SelectedIndex = oMain.cboLanguage.FindStringExact("Deutsch (Deutschland)")
            Assert.Equal("de-DE", SpotterConfig.My.MySettings.Default.UICulture)
            Assert.Equal("de-DE", Thread.CurrentThread.CurrentUICulture.Name)
            ' The form took its resources again; no translation ships, so the neutral ones.
            Assert.Equal("Save", oMain.btnSave.Text)
            Assert.Equal(iPriority, oRow.udPriority.SelectedIndex)
            Assert.Equal(iPriority, oRow.EventPriority)
            Assert.True(oMain.Visible)
        Finally
            SpotterConfig.My.MySettings.Default.UICulture = "en-US"
            EndMain(oMain)
        End Try
    End Sub

    <Fact>
    Public Sub C12_HelpButtonShowsItsSection_OrSaysTheFileIsMissing()
        Dim sGame As String = GameFolder()
        Dim oMain As Main = StartMain(Function(m) m.TabPage5)
        Try
            MyMessageBoxes = 0
            oMain.btnHelp81.PerformClick()
            Assert.Equal(1, MyMessageBoxes)

            Directory.CreateDirectory(Path.Combine(sGame, "SpotterAddon/en-US"))
            File.WriteAllText(Path.Combine(sGame, "SpotterAddon/en-US/en-US.hlp"), "[Help81]" & vbLf & "Fuel = laps x fuel per lap." & vbLf & "Second paragraph." & vbLf)
            oMain.btnHelp81.PerformClick()
            Dim oHelp As SpotterConfig.Help = Application.OpenForms.OfType(Of SpotterConfig.Help)().Single()
            Assert.True(oHelp.Visible)
            Assert.Equal("Fuel = laps x fuel per lap." & vbNewLine & vbNewLine & "Second paragraph.", oHelp.txtHelp.Text)
        Finally
            EndMain(oMain)
        End Try
    End Sub

    <Fact>
    Public Sub Help_SectionMissingOrEmptyIsNotDefined()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "SpotterConfigClassesTests.hlp")
        File.WriteAllText(sFile, "[Help11]" & vbLf & vbLf & "[Help21]" & vbLf & "Text" & vbLf)
        Assert.False(New SpotterConfig.Help(sFile, "Help11").HelpSectionIsDefined)
        Assert.False(New SpotterConfig.Help(sFile, "Help62").HelpSectionIsDefined)
        Assert.True(New SpotterConfig.Help(sFile, "Help21").HelpSectionIsDefined)
    End Sub

#End Region

End Class
