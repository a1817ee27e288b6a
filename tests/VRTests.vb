Imports System.IO.Pipes
Imports System.Text
Imports System.Threading
Imports System.Speech.Recognition

''' <summary>
''' VR's jobs V1-V10, with VR.exe run under mono as the spotter runs it: from SpotterAddon\VR of
''' a game folder in a temporary folder, phrases on its standard input, speech on its output.
''' </summary>
Public Class VRTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own random game folder,
    ''' which Dispose deletes.
    ''' </summary>
    Private sGame As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' VR.exe runs from here, so its Log.txt, Output.txt and grammars.xml are here too.
    ''' </summary>
    Private sVR As String = Path.Combine(sGame, "SpotterAddon", "VR")
    Private oVR As Process
    ''' <summary>
    ''' Standard output lines are appended from another thread, so every use of the builder locks
    ''' it.
    ''' </summary>
    Private oSpoken As New StringBuilder

    Public Sub New()
        ' The folder of the test assembly holds VR.exe, its libraries and grammars.xml.
        Dim sBin As String = Path.GetDirectoryName(New Uri(GetType(VRTests).Assembly.CodeBase).LocalPath)

        Directory.CreateDirectory(sVR)
        For Each sFile As String In Directory.GetFiles(sBin)
            ' Only the program files, the System.*.dll libraries and the grammars file are copied
            ' into VR's folder.
            If Path.GetFileName(sFile) Like "VR.exe*" Or Path.GetFileName(sFile) Like "System.*.dll" Or Path.GetFileName(sFile) = "grammars.xml" Then
                File.Copy(sFile, Path.Combine(sVR, Path.GetFileName(sFile)))
            End If
        Next
        ' The config one folder up gives VR its call names, Spotter and Hey spotter.
        File.WriteAllText(Path.Combine(sGame, "SpotterAddon", "SpotterConfig.ini"), "[COMMANDS call]" & vbLf & "Command1=Spotter" & vbLf & "Command2=Hey spotter" & vbLf)
        ' The command list has two commands and two quoted driver names, which VR adds to its
        ' grammars.
        File.WriteAllText(Path.Combine(sVR, "SpotterCommand.lcl"), "COMMAND fuel status" & vbLf & "COMMAND fourty laps" & vbLf & "COMMAND ""John Smith""" & vbLf & "COMMAND ""Anna Berg""" & vbLf)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' VR is killed if it is still running and then waited for, so its files are released
        ' before the folder is deleted.
        If oVR IsNot Nothing AndAlso Not oVR.HasExited Then oVR.Kill()
        If oVR IsNot Nothing Then oVR.WaitForExit()
        Try
            ' A delete that fails on a file still in use is ignored.
            Directory.Delete(sGame, True)
        Catch ex As IOException
        End Try
    End Sub

    Private Function Launch(ByVal sArgs As String) As Process
        ' VR.exe is run through mono, with the arguments after its name.
        Dim oInfo As New ProcessStartInfo("mono", "VR.exe " & sArgs)
        ' Relative paths in VR resolve here, which is where ReadFile looks.
        oInfo.WorkingDirectory = sVR
        oInfo.UseShellExecute = False
        oInfo.RedirectStandardInput = True
        oInfo.RedirectStandardOutput = True
        oInfo.RedirectStandardError = True
        ' MONO_IOMAP=all makes mono match paths without regard to case and accept backslashes.
        oInfo.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(oInfo)
    End Function

    Private Sub Start(Optional ByVal sArgs As String = "")
        oVR = Launch(sArgs)
        ' The handler is added before reading starts, so no line is missed.
        AddHandler oVR.OutputDataReceived, Sub(sender, e)
                                               SyncLock oSpoken
                                                   oSpoken.AppendLine(e.Data)
                                               End SyncLock
                                           End Sub
        oVR.BeginOutputReadLine()
        ' Standard error is read only so that its pipe does not fill and block VR.
        oVR.BeginErrorReadLine()
        ' VR counts as ready once its log says it started.
        WaitFor(Function() Logged("Application started"))
    End Sub

    ''' <summary>
    ''' Runs a second VR.exe with the arguments, which hands them to the first one.
    ''' </summary>
    Private Sub SecondLaunch(ByVal sArgs As String)
        ' The second instance must pass on its arguments and exit within 30 seconds.
        Dim oSecond As Process = Launch(sArgs)
        oSecond.BeginErrorReadLine()
        Assert.True(oSecond.WaitForExit(30000))
    End Sub

    Private Sub Say(ByVal ParamArray sPhrases() As String)
        For Each sPhrase As String In sPhrases
            ' Each phrase is a line on VR's standard input, which it takes as speech.
            oVR.StandardInput.WriteLine(sPhrase)
        Next
        ' Without the flush, the phrases could stay in the writer's buffer.
        oVR.StandardInput.Flush()
    End Sub

    Private Sub WaitFor(ByVal bDone As Func(Of Boolean))
        Dim oStop As DateTime = Now.AddSeconds(30)
        ' Polls every 100 ms for up to 30 s and pumps messages for the form in V5. The final
        ' assert carries the log and output, so a timeout shows what VR did.
        Do Until bDone() Or Now > oStop
            Application.DoEvents()
            Thread.Sleep(100)
        Loop
        Assert.True(bDone(), "Log.txt:" & vbLf & ReadFile("Log.txt") & vbLf & "Output:" & vbLf & oSpoken.ToString())
    End Sub

    ''' <summary>
    ''' Waits until VR hears a phrase, which it does once its grammars are loaded; its file
    ''' watchers start a moment later.
    ''' </summary>
    Private Sub WaitForWatchers()
        ' Headlights is heard without the call name.
        Say("Headlights")
        WaitFor(Function() Recognized("Headlights").Length = 1)
        ' The watchers start after the grammars, and a second's pause lets them run before the
        ' test changes files.
        Thread.Sleep(1000)
    End Sub

    Private Function Spoken(ByVal sText As String) As Boolean
        SyncLock oSpoken
            ' VR writes "Speaking: " before each text it speaks.
            Return oSpoken.ToString().Contains("Speaking: " & sText)
        End SyncLock
    End Function

    Private Function ReadFile(ByVal sName As String) As String
        Try
            ' FileShare.ReadWrite lets the file be read while VR has it open for writing.
            Using oReader As New StreamReader(New FileStream(Path.Combine(sVR, sName), FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                Return oReader.ReadToEnd()
            End Using
        Catch ex As IOException
            ' A missing or unreadable file reads as empty, so the waits keep polling.
            Return ""
        End Try
    End Function

    Private Function Logged(ByVal sText As String) As Boolean
        Return ReadFile("Log.txt").Contains(sText)
    End Function

    Private Function Recognized(ByVal sPhrase As String) As String()
        ' The log is split on CR LF, and a line matches only if the phrase is followed by a space,
        ' so each recognition of that exact phrase counts once.
        Return ReadFile("Log.txt").Split(New String() {vbCrLf}, StringSplitOptions.None).Where(Function(s) s.Contains("Speech Recognized: " & sPhrase & " ")).ToArray()
    End Function

    <Fact>
    Public Sub V1_StartReadsSpotterNamesCommandListAndGrammars()
        ' The list passed with -list: is used for the commands.
        File.WriteAllText(Path.Combine(sGame, "other.lcl"), "COMMAND box this lap" & vbLf)
        Start("-list:""" & Path.Combine(sGame, "other.lcl") & """")
        ' The test waits for the last phrase, taking it as a sign that the earlier ones are done.
        Say("Hey spotter", "box this lap", "Headlights")

        WaitFor(Function() Recognized("Headlights").Length = 1)
        ' Output.txt holds the command heard after the call name.
        Assert.Equal("box this lap", ReadFile("Output.txt").Trim())
    End Sub

    <Fact>
    Public Sub V1_MissingCommandFileIsToldAndLogged()
        ' Without the command list, VR cannot start recognition; it says so and logs the missing
        ' path.
        File.Delete(Path.Combine(sVR, "SpotterCommand.lcl"))
        Start()

        WaitFor(Function() Spoken("Unable to initialize the speech recognition engine.  Commands file not found."))
        Assert.True(Logged("Commands file not found: "))
    End Sub

    <Fact>
    Public Sub V1_MissingGrammarsFileIsToldAndTheSpotterStillListens()
        File.Delete(Path.Combine(sVR, "grammars.xml"))
        Start()
        Say("Spotter", "fuel status")

        WaitFor(Function() ReadFile("Output.txt") = "fuel status" & Environment.NewLine)
        ' The log line names each XML grammar that could not be loaded.
        Assert.True(Logged("Unable to initialize the followong XML grammars: Game Grammar, Admin Grammar, Admin Players, Admin Numbers."))
    End Sub

    <Fact>
    Public Sub V2_SpotterNameEnablesCommandsWhichGoToOutput()
        Start()
        ' A command before the call name is not taken, and the name itself is written to
        ' Output.txt.
        Say("fuel status", "Spotter")
        WaitFor(Function() ReadFile("Output.txt") = "Spotter" & Environment.NewLine)
        ' Recognition ignores case: the upper-case phrase is logged as fuel status.
        Say("FUEL STATUS")

        WaitFor(Function() Recognized("fuel status").Length > 0)
        ' There is only one recognition, because the command said before the name was not taken.
        Assert.Single(Recognized("fuel status"))
        ' Output.txt is rewritten with each command, so it holds only the last one.
        Assert.Equal("fuel status" & Environment.NewLine, ReadFile("Output.txt"))
    End Sub

    <Fact>
    Public Sub V3_TestModeByVoiceEchoesAndHearsDebugPhrases()
        Start()
        ' Read debug message comes before test mode, and Who is comes after test mode is disabled,
        ' so neither is spoken. Close VR ends the process.
        Say("Read debug message", "Enable test mode", "Spotter config pit strategy", "Disable test mode", "Who is the greatest of them all", "Enable test mode", "Close VR")

        Assert.True(oVR.WaitForExit(30000))
        Assert.True(Spoken("Test mode enabled."))
        Assert.True(Spoken("Spotter Config Pit Strategy"))
        ' The pit strategy is spoken with a consumption of 0, as no values were given.
        Assert.True(Spoken("With an average fuel consumption of 0"))
        Assert.True(Spoken("Test mode disabled."))
        Assert.True(Spoken("Closing V R"))
        Assert.False(Spoken("Read debug message"))
        Assert.False(Spoken("Who is"))
    End Sub

    <Fact>
    Public Sub V4_AdminCommandsSwitchTheirGrammars()
        Start()
        ' Kick player is taken only once admin commands are on. A player name is taken once, after
        ' which the players grammar is gone. After disabling, the admin phrase is not heard.
        Say("Kick player", "Enable Admin Commands", "Kick player", "John Smith", "John Smith", "Disable Admin Commands", "Set race laps", "Headlights")

        WaitFor(Function() Recognized("Headlights").Length = 1)
        ' The recognition's log line lists the grammars loaded at that time.
        Assert.Contains("AdminGrammar, AdminPlayers,", Recognized("Kick player").Single())
        Assert.DoesNotContain("AdminPlayers", Recognized("John Smith").Single())
        Assert.Empty(Recognized("Set race laps"))
        Assert.DoesNotContain("Admin", Recognized("Headlights").Single())
    End Sub

    <Fact>
    Public Sub V5_GamePhraseTypesItsDataAsOftenAsItsEntrySays()
        ' VR's form and grammar class are used inside the test's own process here, not through the
        ' program.
        Dim oVRForm As New VR.VR
        Dim oEngine As New SpeechRecognitionEngine
        Dim oBuilder As New GrammarBuilder
        Dim oPipe As New AnonymousPipeServerStream(PipeDirection.Out)
        Dim oMicrophone As New StreamWriter(oPipe)
        Dim oForm As New Form
        Dim oBox As New TextBox

        oVRForm.oGameGrammar = New VR.clsGrammar("GameGrammar")
        oVRForm.oGameGrammar.KeystrokeDelay = 10
        ' A repeat of 2 types the data twice; ~ is Enter in SendKeys notation, so each time l1 and
        ' a new line are typed.
        oVRForm.oGameGrammar.Add("Flash lights", 2, "l1~")
        ' The grammar is built from the phrases in the grammar object's call list.
        oBuilder.Append(New Choices(oVRForm.oGameGrammar.CallArray))
        oVRForm.grGame = New Grammar(oBuilder)
        oEngine.LoadGrammar(oVRForm.grGame)
        ' The pipe becomes the console input, and the phrase written below is expected to reach
        ' the engine from it.
        Console.SetIn(New StreamReader(New AnonymousPipeClientStream(PipeDirection.In, oPipe.ClientSafePipeHandle)))
        oEngine.SetInputToDefaultAudioDevice()
        oEngine.RecognizeAsync(RecognizeMode.Multiple)
        oBox.Multiline = True
        oForm.Controls.Add(oBox)
        oForm.Show()
        oForm.Activate()
        ' Keys typed by the grammar go to the focused box, whose text is checked.
        oBox.Focus()
        oMicrophone.WriteLine("flash lights")
        oMicrophone.Flush()

        ' CR is dropped so the compare holds whatever line end Enter gives.
        WaitFor(Function() oBox.Text.Replace(vbCr, "") = "l1" & vbLf & "l1" & vbLf)
        oMicrophone.Dispose()
        oForm.Dispose()
        oVRForm.Dispose()
    End Sub

    <Fact>
    Public Sub V6_ChangedGrammarsFileIsReloaded()
        Start()
        WaitForWatchers()
        ' An entry is added to the game grammar, and the file watcher notices the change.
        File.WriteAllText(Path.Combine(sVR, "grammars.xml"), ReadFile("grammars.xml").Replace("</GameGrammar>", "<entry call=""Wipers"" repeat=""1"" data=""w"" /></GameGrammar>"))

        WaitFor(Function() Logged("XML grammars reloaded."))
        Say("wipers")
        WaitFor(Function() Recognized("Wipers").Length = 1)

        ' A grammar missing from the file fails the reload, and the grammars in use stay.
        File.WriteAllText(Path.Combine(sVR, "grammars.xml"), ReadFile("grammars.xml").Replace("AdminNumbers", "Numbers"))
        ' Renaming AdminNumbers removes a grammar that the reload needs, so the reload fails and
        ' the message is spoken.
        WaitFor(Function() Spoken("Unable to reload all XML grammars.  Error Message is AdminNumbers is missing."))
        Say("wipers")
        ' The second wipers is still heard with the grammars in use.
        WaitFor(Function() Recognized("Wipers").Length = 2)
    End Sub

    <Fact>
    Public Sub V7_NewDriversOfTheCommandListAreAddedToGrammars()
        Start()
        WaitForWatchers()
        ' Adding a quoted driver to the list makes VR write an entry for it to grammars.xml.
        File.AppendAllText(Path.Combine(sVR, "SpotterCommand.lcl"), "COMMAND ""Carl Berg""" & vbLf)

        ' The entry's data is the name in lower case after a space.
        WaitFor(Function() ReadFile("grammars.xml").Contains("<entry call=""Carl Berg"" repeat=""1"" data="" carl berg"" />"))
        Assert.Contains("<entry call=""Anna Berg"" repeat=""1"" data="" anna berg"" />", ReadFile("grammars.xml"))
        ' A split into two parts means John Smith occurs once, so drivers already present are not
        ' added again.
        Assert.Equal(2, ReadFile("grammars.xml").Split(New String() {"call=""John Smith"""}, StringSplitOptions.None).Length)
    End Sub

    <Fact>
    Public Sub V8_SecondLaunchHandsItsCommandToTheFirst()
        Start()
        Say("Enable test mode", "Spotter")
        WaitFor(Function() Spoken("Spotter"))
        ' The arguments set the fuel a lap, the buffer percent, the laps and the unit: 3 x 20 = 60
        ' litres, and the 10% buffer gives the 66 spoken below.
        SecondLaunch("pitstrategy 3 10 20 liters")
        ' say hands a text for the first instance to speak.
        SecondLaunch("say ""over and out""")
        WaitFor(Function() Spoken("over and out"))
        Say("Spotter config pit strategy")
        WaitFor(Function() Spoken("With an average fuel consumption of 3 liters per lap, a safety buffer of 10 percent and a race of 20 laps, you will need a total. of. 66 liters."))
        SecondLaunch("reload")
        WaitFor(Function() Spoken("Commands re-initialized."))
        ' After -endcomm the first instance still logs arguments but no longer takes commands:
        ' fuel status is not recognized, while Headlights is.
        SecondLaunch("-endcomm")
        SecondLaunch("foo")
        WaitFor(Function() Logged("Received command line argument: foo"))
        Say("fuel status", "Headlights")
        WaitFor(Function() Recognized("Headlights").Length = 1)
        Assert.Empty(Recognized("fuel status"))
        ' terminate ends the first instance, and its receipt is the last log line.
        SecondLaunch("terminate")

        Assert.True(oVR.WaitForExit(30000))
        Assert.EndsWith("Received command line argument: terminate", ReadFile("Log.txt").TrimEnd())
    End Sub

    <Fact>
    Public Sub V9_LogKeepsTheNewestLines()
        ' The log starts with 3000 old lines, each ended with CR LF.
        File.WriteAllText(Path.Combine(sVR, "Log.txt"), String.Join(vbCrLf, Enumerable.Range(0, 3000).Select(Function(i) "old " & i)) & vbCrLf)
        Start()
        Say("Headlights")
        WaitFor(Function() Recognized("Headlights").Length = 1)

        Dim sLines() As String = File.ReadAllLines(Path.Combine(sVR, "Log.txt"))
        ' The log is cut to about the newest 2500 lines when VR starts; the range allows for the
        ' lines written afterwards.
        Assert.InRange(sLines.Length, 2500, 2503)
        ' The last old line is kept, followed by the start line and the Headlights recognition.
        Assert.Equal("old 2999", sLines(sLines.Length - 3))
        Assert.Contains("Application started", sLines(sLines.Length - 2))
    End Sub

    <Fact>
    Public Sub V10_VRClosesWhenTheGameEnds()
        ' A copy of sleep named like the game's process runs for 600 s, so VR finds the game
        ' running.
        File.Copy("/bin/sleep", Path.Combine(sGame, "rFactor"))
        Dim oGame As Process = Process.Start(Path.Combine(sGame, "rFactor"), "600")
        Try
            Start()
            ' VR looks for the game while its window loads, before it listens.
            WaitForWatchers()
            oGame.Kill()

            ' Killing it must make VR exit within 90 s.
            Assert.True(oVR.WaitForExit(90000))
        Finally
            ' The game copy is killed even when an assert fails.
            If Not oGame.HasExited Then oGame.Kill()
        End Try
    End Sub

End Class
