' Turns spoken phrases into actions for this form: it builds System.Speech grammars from a
' commands list file, an INI file of call phrases and an XML grammar file, then runs one
' recognition engine on a worker thread. Phrases from the initial and commands grammars are
' written to an output file. Phrases from the XML-backed grammars are typed as keystrokes through
' clsKeyboard, and debug phrases control test mode, the window and spoken reports. The Load
' handler must run first: it sets the commands file path, calls InitializeCommands and arms two
' FileSystemWatchers, whose handlers reload the XML grammars or add new names to the XML file.
Imports System.Threading
Imports System.Speech
Imports System.Speech.Recognition
Imports System.Speech.Synthesis

Imports System.Globalization
Imports System.Xml
Imports System.IO
Imports VR.clsKeyboard

Public Class VR

    ''' <summary>
    ''' Holds the values stored by SetFuelStrategyParameters, which only SpeakOutPitStrategy reads.
    ''' UOM is spoken verbatim after each quantity.
    ''' </summary>
    Private Structure PitStategy
        Dim FuelPerLap As Integer
        Dim SafetyBuffer As Integer
        Dim NbLaps As Integer
        Dim UOM As String
    End Structure

    ''' <summary>
    ''' Each path constant starts with a backslash so it can be appended directly to
    ''' Application.StartupPath. The watchers strip that backslash to get a bare file name for their
    ''' Filter.
    ''' </summary>
    Public Const sSpotterCommandListFile As String = "\SpotterCommand.lcl"

    Private Const sSpotterConfigFile As String = "\SpotterConfig.ini"
    ''' <summary>
    ''' INI section whose keys starting with "Command" hold the phrases that GetSpotterNames
    ''' collects for the initial grammar.
    ''' </summary>
    Private Const sSpotterNamesIniSection As String = "COMMANDS call"
    Private Const sOutputFile As String = "\Output.txt"
    Private Const sLogFile As String = "\Log.txt"
    Public Const sXMLGrammars As String = "\grammars.xml"
    ''' <summary>
    ''' Log rewrites the file keeping only the newest lines, starting at index UBound minus this
    ''' value minus one.
    ''' </summary>
    Private Const iLogFileLimit As Integer = 2500

    ''' <summary>
    ''' Set by EnableTestModeCall in grInitial and cleared by DisableTestModeCall in grDebug. While
    ''' it is true, every recognition handler speaks the phrase back and shows it on the form.
    ''' </summary>
    Public bTestModeEnabled As Boolean = False
    ''' <summary>
    ''' Replaced by a new thread on every InitializeCommands call; ReInitializeCommands aborts the
    ''' old one first.
    ''' </summary>
    Private tReco As Thread
    Public InputThread As Threading.Thread
    Public sCommandsListFile As String = ""
    ''' <summary>
    ''' Declared WithEvents so each grammar's SpeechRecognized event reaches its own handler below.
    ''' Only grInitial is always enabled; the others are switched on and off by recognized phrases.
    ''' </summary>
    Public WithEvents grInitial As Grammar
    Public WithEvents grCommands As Grammar
    Public WithEvents grDebug As Grammar
    ''' <summary>
    ''' Parsed entry lists that the matching admin and game grammars are built from. Handlers index
    ''' them by the recognized text to get the data to type, its repeat count and its sub-grammars.
    ''' </summary>
    Public oAdminGrammar As clsGrammar
    Public oAdminPlayers As clsGrammar
    Public oAdminNumbers As clsGrammar
    Public oGameGrammar As clsGrammar
    Public WithEvents grAdmin As Grammar
    Public WithEvents grAdminNumbers As Grammar
    Public WithEvents grAdminPlayers As Grammar
    Public WithEvents grGame As Grammar
    Private WithEvents ss As New SpeechSynthesizer
    Private WithEvents sr As New SpeechRecognitionEngine
    Private MyKeyboard As New clsKeyboard
    Public WithEvents fswGrammars As New FileSystemWatcher
    Public WithEvents fswSpotterCommands As New FileSystemWatcher
    ''' <summary>
    ''' Flipped on each Changed event of fswGrammars, so only every other event performs a reload.
    ''' </summary>
    Private bXMLChangeTreated As Boolean

    ''' <summary>
    ''' One resource stream shared by every notification sound; PlayNotification rewinds it after
    ''' each use.
    ''' </summary>
    Public notifyStream As IO.Stream
    ''' <summary>
    ''' Started only when the watched process is running at load time; its Tick handler closes the
    ''' form once that process is gone.
    ''' </summary>
    Private WithEvents tmrrFactor As New System.Windows.Forms.Timer

    ''' <summary>
    ''' Handlers compare these phrases with e.Result.Text by exact string equality, so the text put
    ''' into a grammar and the Case labels must match character for character.
    ''' </summary>
    Private Const EasterEggCall As String = "Who is the greatest of them all"
    Private Const PitStrategyCall As String = "Spotter Config Pit Strategy"
    Private Const EnableTestModeCall As String = "Enable test mode"
    Private Const DisableTestModeCall As String = "Disable test mode"
    Private Const DebugMessageCall As String = "Read debug message"
    Private Const ShowInterfaceCall As String = "Show interface"
    Private Const HideInterfaceCall As String = "Hide interface"
    Private Const EnableAdminCommandsCall As String = "Enable Admin Commands"
    Private Const DisableAdminCommandsCall As String = "Disable Admin Commands"

    Private MyPitStrategy As PitStategy

    ''' <summary>
    ''' Delegates that let the Do... methods run UI updates on the form's thread through Invoke.
    ''' </summary>
    Delegate Sub InteractWithInterfaceHandler(ByVal sMessage As String)
    Delegate Sub UpdateDebuggingMessageHandler(ByVal sMessage As String)
    Public Sub UpdateDebuggingMessage(ByVal sMessage As String)
        lblDebugingMessage.Text = sMessage
    End Sub
    ''' <summary>
    ''' Invoke blocks until UpdateDebuggingMessage has run on the thread that owns the form. Callers
    ''' running on other threads, such as the watcher handlers, use this instead of setting the
    ''' label directly.
    ''' </summary>
    Public Sub DoUpdateDebuggingMessage(ByVal sMessage As String)
        'this function must be called from FCC
        Dim MyDelegate As New UpdateDebuggingMessageHandler(AddressOf UpdateDebuggingMessage)
        Invoke(MyDelegate, sMessage)
    End Sub

    ''' <summary>
    ''' A message other than the two interface constants does nothing.
    ''' </summary>
    Public Sub InteractWithInterface(ByVal sMessage As String)
        If sMessage = ShowInterfaceCall Then
            Show()
        ElseIf sMessage = HideInterfaceCall Then
            Hide()
        End If
    End Sub
    Public Sub DoInteractWithInterface(ByVal sMessage As String)
        'this function must be called from FCC
        Dim MyDelegate As New InteractWithInterfaceHandler(AddressOf InteractWithInterface)
        Invoke(MyDelegate, sMessage)
    End Sub

    Delegate Sub UpdateLastRecognizedCommandHandler(ByVal sMessage As String)
    Public Sub UpdateLastRecognizedCommand(ByVal sMessage As String)
        ' The label's Tag holds a fixed prefix, so the displayed text is that prefix followed by
        ' the message.
        lblLastRecognizedCommand.Text = lblLastRecognizedCommand.Tag & sMessage
    End Sub
    Public Sub DoUpdateLastRecognizedCommand(ByVal sMessage As String)
        'this function must be called from FCC
        Dim MyDelegate As New UpdateLastRecognizedCommandHandler(AddressOf UpdateLastRecognizedCommand)
        Invoke(MyDelegate, sMessage)
    End Sub

    ''' <summary>
    ''' Only in test mode: recognition is cancelled and the closing message is spoken synchronously,
    ''' so Speak blocks until the sentence has finished.
    ''' </summary>
    Private Sub VR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bTestModeEnabled Then
            sr.RecognizeAsyncCancel()
            ss.Speak("Closing V R")
            Application.DoEvents()  'needs to be here for the speak command to work
        End If
    End Sub

    Private Sub VR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A caller may set sCommandsListFile before the form loads; an empty value falls back to
        ' the file in the startup folder.
        If sCommandsListFile = "" Then
            sCommandsListFile = Application.StartupPath & sSpotterCommandListFile
        End If
        ' The timer is started only if the process is already running when the form loads. If it
        ' is not, the form never closes itself.
        If System.Diagnostics.Process.GetProcessesByName("rFactor").Length <> 0 Then
            '60000ms = 60sec = 1min
            Me.tmrrFactor.Interval = 60000
            Me.tmrrFactor.Start()
        End If
        notifyStream = My.Resources.ResourceManager.GetStream("notify")
        ' The grammars are built and recognition is started before either watcher is enabled.
        InitializeCommands(True, True)
        fswGrammars.Path = Application.StartupPath
        fswGrammars.Filter = sXMLGrammars.Replace("\", "")
        fswGrammars.EnableRaisingEvents = True
        ' A save changes the file's last write time, which raises the events.
        fswGrammars.NotifyFilter = IO.NotifyFilters.LastWrite
        fswSpotterCommands.Path = Application.StartupPath
        fswSpotterCommands.Filter = sSpotterCommandListFile.Replace("\", "")
        fswSpotterCommands.EnableRaisingEvents = True
        fswSpotterCommands.NotifyFilter = IO.NotifyFilters.LastWrite

    End Sub

    ''' <summary>
    ''' Rebuilds the phrase-based grammars when bInitSpotter is set and the four XML grammars when
    ''' bInitXML is set, then starts a fresh recognition thread. Load passes True for both;
    ''' ReInitializeCommands passes False for XML, so after load the XML grammars are rebuilt only
    ''' by ReloadXMLGrammar.
    ''' </summary>
    Public Sub InitializeCommands(ByVal bInitSpotter As Boolean, ByVal bInitXML As Boolean)

        Dim sGrammar As String
        Dim sError As String

        ' Each failure appends ", name" and ", message", and Substring(2) later drops the leading
        ' separator. Example: failures in Game and Admin Numbers give ", Game Grammar, Admin
        ' Numbers", reported as "Game Grammar, Admin Numbers".
        sGrammar = ""
        sError = ""

        lblStatus.Text = lblStatus.Tag & "Initializing ..."
        If bInitSpotter Then
            Try
                ' Exceptions from InitializeSpotter are swallowed here; the Create... functions it
                ' calls report their own errors.
                InitializeSpotter()
            Catch ex As Exception
            End Try
        End If

        If bInitXML Then
            Try
                ' ReadXMLGrammar replaces oGameGrammar through ByRef. If it throws first, the
                ' previous object, or Nothing on the first run, is what CreateAdminGrammar
                ' receives in the Finally block.
                ReadXMLGrammar(oGameGrammar, "GameGrammar")
            Catch ex As Exception
                sGrammar = sGrammar & ", Game Grammar"
                sError = sError & ", " & ex.Message
            Finally
                'always need a grammar to initialize the recognition engine
                grGame = CreateAdminGrammar(oGameGrammar)
                sr.LoadGrammar(grGame)
                grGame.Enabled = True
            End Try

            ' Unlike the game grammar, the three admin grammars are loaded disabled. Voice
            ' commands switch them on: "Enable Admin Commands" in grInitial, and sub-grammar lists
            ' in grAdmin_SpeechRecognized.
            Try
                ReadXMLGrammar(oAdminGrammar, "AdminGrammar")
            Catch ex As Exception
                sGrammar = sGrammar & ", Admin Grammar"
                sError = sError & ", " & ex.Message
            Finally
                'always need a grammar to initialize the recognition engine
                grAdmin = CreateAdminGrammar(oAdminGrammar)
                sr.LoadGrammar(grAdmin)
                grAdmin.Enabled = False
            End Try

            Try
                ReadXMLGrammar(oAdminPlayers, "AdminPlayers")
            Catch ex As Exception
                sGrammar = sGrammar & ", Admin Players"
                sError = sError & ", " & ex.Message
            Finally
                'always need a grammar to initialize the recognition engine
                grAdminPlayers = CreateAdminGrammar(oAdminPlayers)
                sr.LoadGrammar(grAdminPlayers)
                grAdminPlayers.Enabled = False
            End Try

            Try
                ReadXMLGrammar(oAdminNumbers, "AdminNumbers")
            Catch ex As Exception
                sGrammar = sGrammar & ", Admin Numbers"
                sError = sError & ", " & ex.Message
            Finally
                'always need a grammar to initialize the recognition engine
                grAdminNumbers = CreateAdminGrammar(oAdminNumbers)
                sr.LoadGrammar(grAdminNumbers)
                grAdminNumbers.Enabled = False
            End Try
        End If

        ' The report is logged, spoken and shown on the form. The debug label puts each error
        ' message on its own line by turning every ", " into a line break.
        If sGrammar <> "" Then
            Log("Unable to initialize the followong XML grammars: " & sGrammar.Substring(2) & ".  Error messages are: " & sError.Substring(2))
            ss.SpeakAsync("Unable to initialize the following SML grammars: " & sGrammar.Substring(2) & ".  Error messages are: " & sError.Substring(2))
            lblDebugingMessage.Text = "Unable to initialize the following XML grammars: " & sGrammar.Substring(2) & vbCrLf & sError.Substring(2).Replace(", ", vbCrLf)
        End If


        ' StartReco catches its own exceptions, so the Listening status below depends only on the
        ' thread being alive, not on the audio device having opened.
        tReco = New Threading.Thread(AddressOf Me.StartReco)
        tReco.Start()

        If tReco.IsAlive() Then
            lblStatus.Text = lblStatus.Tag & "Listening ..."
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds grInitial, grDebug and grCommands, unloading each old grammar only if it is still
    ''' loaded. grInitial always comes back enabled. grDebug and grCommands keep the enabled state
    ''' of the grammars they replace, and start disabled the first time.
    ''' </summary>
    Private Sub InitializeSpotter()
        Dim arrSpotterNames As Array
        Dim bCommandsEnabled As Boolean

        If Not grInitial Is Nothing Then
            If grInitial.Loaded Then sr.UnloadGrammar(grInitial)
        End If
        arrSpotterNames = GetSpotterNames()
        grInitial = CreateInitialGrammar(arrSpotterNames)  'this grammar initializes the rest
        grInitial.Name = "Initial"
        grInitial.Enabled = True
        sr.LoadGrammar(grInitial)

        If Not grDebug Is Nothing Then
            bCommandsEnabled = grDebug.Enabled
            If grDebug.Loaded Then sr.UnloadGrammar(grDebug)
        Else
            bCommandsEnabled = False
        End If
        grDebug = CreateDebugGrammar()
        grDebug.Name = "Debug"
        grDebug.Enabled = bCommandsEnabled
        sr.LoadGrammar(grDebug)

        If Not grCommands Is Nothing Then
            bCommandsEnabled = grCommands.Enabled
            If grCommands.Loaded Then sr.UnloadGrammar(grCommands)
        Else
            bCommandsEnabled = False
        End If
        ' Without the file, CreateSpotterGrammar is called with no path: its phrase string stays
        ' empty, Substring(1) throws, its handler reports the error, and it returns a grammar
        ' built from a builder with no choices.
        If Not My.Computer.FileSystem.FileExists(sCommandsListFile) Then
            If Not Me.Visible Then Me.Show()
            Log("Unable to initialize the speech recognition engine. Commands file not found: " & Application.StartupPath & sSpotterCommandListFile)
            ss.SpeakAsync("Unable to initialize the speech recognition engine.  Commands file not found.")
            lblDebugingMessage.Text = "Unable to initialize the speech recognition engine." & vbCrLf & _
                                        "Commands file not found: " & vbCrLf & Application.StartupPath & sSpotterCommandListFile
            grCommands = CreateSpotterGrammar()
        Else
            grCommands = CreateSpotterGrammar(sCommandsListFile)
            lblDebugingMessage.Text = "Initialized from: " & sCommandsListFile
        End If
        grCommands.Name = "Commands"
        grCommands.Enabled = bCommandsEnabled
        sr.LoadGrammar(grCommands)

    End Sub

    ''' <summary>
    ''' Binds the engine to the default audio input and starts continuous recognition;
    ''' RecognizeMode.Multiple keeps listening after each result. Any failure is silently ignored.
    ''' </summary>
    Private Sub StartReco()
        Try
            sr.SetInputToDefaultAudioDevice()
            sr.RecognizeAsync(RecognizeMode.Multiple)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the INI file in the folder above the startup folder and returns the value part of each
    ''' line that starts with "Command" and contains "=". Returns Nothing when no line matches.
    ''' </summary>
    Private Function GetSpotterNames() As Array
        Dim sSpotterNames() As String

        Dim DirInfo As DirectoryInfo = New DirectoryInfo(Application.StartupPath)
        Dim oIniFile As New IniFile(DirInfo.Parent.FullName & sSpotterConfigFile)
        Dim sArcCommands() As String = oIniFile.GetSectionData(sSpotterNamesIniSection)
        Dim i As Integer
        oIniFile = Nothing

        For i = 0 To sArcCommands.GetUpperBound(0)
            If sArcCommands(i) Like "Command*" And sArcCommands(i) Like "*=*" Then
                ' The first match allocates a single slot.
                If sSpotterNames Is Nothing Then
                    ReDim sSpotterNames(0)
                Else
                    ' The array grows only when its last slot holds text, so an empty value is
                    ' overwritten by the next one. Example: values "A", "", "B" give ["A"], then
                    ' ["A",""], then ["A","B"].
                    If sSpotterNames(sSpotterNames.GetUpperBound(0)) <> "" Then
                        ReDim Preserve sSpotterNames(sSpotterNames.GetUpperBound(0) + 1)
                    End If
                End If
                ' Only the text between the first and second "=" is kept: "Command2=Pit=now"
                ' yields "Pit".
                sSpotterNames(sSpotterNames.GetUpperBound(0)) = sArcCommands(i).Split("=")(1)
            End If
        Next i

        Return sSpotterNames
    End Function

    ''' <summary>
    ''' Builds a single Choices from the call phrases plus the four mode-switch phrases. The
    ''' join-then-split appends the fixed phrases to the array: ["Box","Fuel"] becomes six items. A
    ''' phrase that contains "|" becomes two phrases.
    ''' </summary>
    Private Function CreateInitialGrammar(ByVal sSpotterCall() As String) As Grammar
        Dim gbGrammar As New GrammarBuilder
        Try 'managed exceptions

            gbGrammar.Culture = New CultureInfo("en-US")
            sSpotterCall = (String.Join("|", sSpotterCall) & "|" & EnableTestModeCall & "|" & DisableTestModeCall & "|" & EnableAdminCommandsCall & "|" & DisableAdminCommandsCall).Split("|")
            gbGrammar.Append(New Choices(sSpotterCall))
        Catch ex As Exception
            If Not Me.Visible Then Me.Show()
            Log("Unable to initialize commands. Error messages is: " & ex.Message)
            ss.SpeakAsync("Unable to initialize commands. Error messages is " & ex.Message)
            lblDebugingMessage.Text = "Unable to initialize commands." & vbCrLf & ex.Message
        End Try
        ' Reached even after a failure, so a grammar object is always returned, built from
        ' whatever the builder holds.
        Return New Grammar(gbGrammar)
    End Function

    ''' <summary>
    ''' Eight fixed phrases that match the Case labels of grDebug_SpeechRecognized one for one,
    ''' including the literal "Close VR". The two test-mode phrases also appear in grInitial.
    ''' </summary>
    Private Function CreateDebugGrammar() As Grammar
        Dim gbGrammar As New GrammarBuilder
        Dim sRecoCommands As String
        Try 'managed exceptions
            sRecoCommands = ""
            gbGrammar.Culture = New CultureInfo("en-US")
            sRecoCommands = sRecoCommands & EasterEggCall
            sRecoCommands = sRecoCommands & "|" & DebugMessageCall
            sRecoCommands = sRecoCommands & "|" & EnableTestModeCall
            sRecoCommands = sRecoCommands & "|" & DisableTestModeCall
            sRecoCommands = sRecoCommands & "|" & PitStrategyCall
            sRecoCommands = sRecoCommands & "|" & ShowInterfaceCall
            sRecoCommands = sRecoCommands & "|" & HideInterfaceCall
            sRecoCommands = sRecoCommands & "|" & "Close VR"
            gbGrammar.Append(New Choices(sRecoCommands.Split("|")))
        Catch ex As Exception
            If Not Me.Visible Then Me.Show()
            Log("Unable to initialize commands. Error messages is: " & ex.Message)
            ss.SpeakAsync("Unable to initialize commands. Error messages is " & ex.Message)
            lblDebugingMessage.Text = "Unable to initialize commands." & vbCrLf & ex.Message
        End Try
        Return New Grammar(gbGrammar)
    End Function

    ''' <summary>
    ''' Used for all four XML grammars, the game grammar included. The Grammar's Name is copied from
    ''' the clsGrammar, which ReadXMLGrammar creates with the XML element name, e.g. "AdminPlayers".
    ''' grAdmin_SpeechRecognized matches sub-grammar lists against that Name.
    ''' </summary>
    Private Function CreateAdminGrammar(ByVal oGrammar As clsGrammar) As Grammar
        Dim gbGrammar As New GrammarBuilder
        Dim gr As Grammar
        Try 'managed exceptions
            gbGrammar.Culture = New CultureInfo("en-US")
            ' If building fails, as with no grammar read, an empty grammar is returned, so the
            ' engine always has one to load.
            gbGrammar.Append(New Choices(oGrammar.CallArray))
            gr = New Grammar(gbGrammar)
            gr.Name = oGrammar.Name
        Catch ex As Exception
            If Not Me.Visible Then Me.Show()
            Log("Unable to initialize commands. Error messages is: " & ex.Message)
            ss.SpeakAsync("Unable to initialize commands. Error messages is " & ex.Message)
            lblDebugingMessage.Text = "Unable to initialize commands." & vbCrLf & ex.Message
            gr = New Grammar(gbGrammar)
        End Try

        Try
            Return gr
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Keeps every line matching "COMMAND *" and removes the keyword and all double quotes: COMMAND
    ''' "box this lap" becomes box this lap. Each phrase is prefixed with "|", and Substring(1)
    ''' drops the first bar before splitting.
    ''' </summary>
    Private Function CreateSpotterGrammar(Optional ByVal CommandsFilePath As String = "") As Grammar
        'get the Spotter command file and make the input grammars all being the words
        'all words should be picked up

        Dim gbGrammar As New GrammarBuilder

        Dim CommandsFile As IO.StreamReader
        Dim sInputLine As String
        Dim sRecoCommands As String

        Try 'Managed exceptions
            sInputLine = ""
            sRecoCommands = ""

            gbGrammar.Culture = New CultureInfo("en-US")

            'Recognized the words
            If CommandsFilePath <> "" Then
                'open "Command List" from Spotter
                CommandsFile = New IO.StreamReader(New FileStream(CommandsFilePath, IO.FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                While Not CommandsFile.EndOfStream
                    sInputLine = CommandsFile.ReadLine()
                    If sInputLine Like "COMMAND *" Then
                        ' Replace removes every occurrence of "COMMAND", including any inside the
                        ' phrase itself.
                        sInputLine = sInputLine.Replace("COMMAND", "").Trim()
                        sRecoCommands = sRecoCommands & "|" & sInputLine.Replace("""", "")
                    End If
                End While
                CommandsFile.Close()
            End If
            gbGrammar.Append(New Choices(sRecoCommands.Substring(1).Split("|")))
        Catch ex As Exception
            If Not Me.Visible Then Me.Show()
            Log("Unable to initialize commands. Error messages is: " & ex.Message)
            ss.SpeakAsync("Unable to initialize commands. Error messages is " & ex.Message)
            lblDebugingMessage.Text = "Unable to initialize commands. " & vbCrLf & ex.Message
        End Try
        Return New Grammar(gbGrammar)
    End Function

    ''' <summary>
    ''' Parses the XML file afresh on each call and takes the first element whose tag is
    ''' sGrammarName. If there is none, oGrammar is left untouched, which ReloadXMLGrammar relies on
    ''' to detect a missing element. Optional extra commands are added before the XML entries.
    ''' </summary>
    Private Sub ReadXMLGrammar(ByRef oGrammar As clsGrammar, ByVal sGrammarName As String, Optional ByVal arrAdditionalCommands As String() = Nothing)
        Dim XMLDoc As XmlDocument
        Dim nGrammar As XmlNode
        Dim nTempNode As XmlNode
        Dim i As Integer

        XMLDoc = New XmlDocument
        ' With no resolver, the document does not fetch external DTDs or entities while loading.
        XMLDoc.XmlResolver = Nothing
        XMLDoc.Load(Application.StartupPath & sXMLGrammars)

        nGrammar = XMLDoc.GetElementsByTagName(sGrammarName).Item(0)
        If Not nGrammar Is Nothing Then
            oGrammar = New clsGrammar(sGrammarName)
            Try
                ' A missing attribute makes Attributes(...) return Nothing, so .Value throws and
                ' the Catch supplies the default. Both feedback flags default to False and the
                ' delay defaults to 100.
                oGrammar.ActivationAudioFeedback = nGrammar.Attributes("activationaudiofeedback").Value
            Catch ex As Exception
                oGrammar.ActivationAudioFeedback = False
            End Try
            Try
                oGrammar.DeactivationAudioFeedback = nGrammar.Attributes("deactivationaudiofeedback").Value
            Catch ex As Exception
                oGrammar.DeactivationAudioFeedback = False
            End Try
            Try
                oGrammar.KeystrokeDelay = nGrammar.Attributes("keystrokedelay").Value
            Catch ex As Exception
                ss.SpeakAsync("Keystroke delay is not set for grammar named " & sGrammarName & ".  Using default value of 100")
                oGrammar.KeystrokeDelay = 100
            End Try

            If Not (arrAdditionalCommands Is Nothing) Then
                For i = 0 To arrAdditionalCommands.Count - 1
                    ' Extra commands get repeat 0 and empty data, so they are recognized but send
                    ' no keystrokes.
                    oGrammar.Add(arrAdditionalCommands(i), 0, "")
                Next i
            End If

            If nGrammar.ChildNodes.Count > 0 Then
                For Each nTempNode In nGrammar.ChildNodes
                    ' Only comment nodes are filtered out by name; every other child node is
                    ' treated as an entry.
                    If nTempNode.Name <> "#comment" Then
                        Try
                            ' Tries the four-argument Add first. If any attribute is missing,
                            ' usually subgrammars, it falls back to three arguments. A second
                            ' failure is logged with the duplicate message, whatever its cause.
                            oGrammar.Add(nTempNode.Attributes("call").Value, nTempNode.Attributes("repeat").Value, nTempNode.Attributes("data").Value, nTempNode.Attributes("subgrammars").Value)
                        Catch ex As Exception
                            Try
                                oGrammar.Add(nTempNode.Attributes("call").Value, nTempNode.Attributes("repeat").Value, nTempNode.Attributes("data").Value)
                            Catch exx As Exception
                                Log("Ignoring duplicate entry when loading grammar " & oGrammar.Name & ".  Entry is: " & nTempNode.Attributes("call").Value)
                            End Try
                        End Try
                    End If
                Next
                ' Adds a dummy entry when every child was a comment or was rejected, so the
                ' Choices built from CallArray is never empty.
                If oGrammar.EntryCount = 0 Then oGrammar.Add("dummy entry", 1, "")
            Else
                oGrammar.Add("dummy entry", 1, "")  'just to avoid an exception when none of the sub-grammars has any entries
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops recognition, aborts the worker thread and rebuilds only the phrase-based grammars. The
    ''' XML grammars stay loaded, and InitializeCommands then starts a new recognition thread.
    ''' </summary>
    Public Sub ReInitializeCommands()
        Try
            sr.RecognizeAsyncCancel()
            sr.RecognizeAsyncStop()
            If Not tReco Is Nothing Then
                If tReco.IsAlive Then tReco.Abort()
                tReco = Nothing
            End If
            InitializeCommands(True, False)
            If bTestModeEnabled Then ss.SpeakAsync("Commands re-initialized.")
        Catch ex As Exception
            Log("Unable to re-initialize commands. Error messages is: " & ex.Message)
            ss.SpeakAsync("Unable to re-initialize commands. Error messages is " & ex.Message)
            lblDebugingMessage.Text = "Unable to re-initialize commands." & vbCrLf & ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites the whole log on each call: it reads every line, appends a timestamped one and
    ''' writes back the newest lines. Any failure drops the entry silently.
    ''' </summary>
    Public Sub Log(ByVal sText As String)
        Dim LogFile As System.IO.StreamWriter
        Dim sLogLines() As String
        Dim LogFileRead As System.IO.StreamReader
        Dim i As Integer

        Try
            ReDim sLogLines(0)
            If My.Computer.FileSystem.FileExists(Application.StartupPath & sLogFile) Then
                LogFileRead = New System.IO.StreamReader(Application.StartupPath & sLogFile, True)
                ' LF characters are removed and the text is split on CR, which undoes the CR LF
                ' line endings this method writes.
                sLogLines = LogFileRead.ReadToEnd.Replace(vbLf, "").Split(vbCr)
                LogFileRead.Close()
            End If
            Array.Resize(sLogLines, UBound(sLogLines) + 1)
            sLogLines(UBound(sLogLines)) = Now.ToString() & " - " & sText

            LogFile = New System.IO.StreamWriter(Application.StartupPath & sLogFile)
            ' Lines end in CR LF on every system, as the split above expects.
            LogFile.NewLine = vbCrLf
            ' Example: with 3000 lines, UBound is 2999 and writing starts at Max(0, 2999 - 2500 -
            ' 1) = 498, keeping 2502 lines. Short logs start at index 0.
            For i = Math.Max(0, UBound(sLogLines) - iLogFileLimit - 1) To UBound(sLogLines)
                LogFile.WriteLine(sLogLines(i))
            Next
            LogFile.Close()
            LogFile = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only in test mode. Speak is synchronous, so the calling handler waits until the sentence
    ''' ends.
    ''' </summary>
    Public Sub SpeakOutEasterEgg()
        If bTestModeEnabled Then ss.Speak("Welvavel is the greatest of them all!  Ok, Taltevel is great too ... but ... Welvavel is like a god!")
    End Sub

    ''' <summary>
    ''' Speaks the given text asynchronously without checking test mode.
    ''' </summary>
    Public Sub OutputMessageFromSC(ByVal sMessage As String)
        ss.SpeakAsync(sMessage)
    End Sub

    Public Sub SetFuelStrategyParameters(ByVal iFuel As Integer, ByVal iSafetyBuffer As Integer, ByVal iNbLaps As Integer, ByVal sUOM As String)
        MyPitStrategy.FuelPerLap = iFuel
        MyPitStrategy.SafetyBuffer = iSafetyBuffer
        MyPitStrategy.NbLaps = iNbLaps
        MyPitStrategy.UOM = sUOM
    End Sub

    ''' <summary>
    ''' Total = Ceiling(FuelPerLap * NbLaps * (1 + SafetyBuffer / 100)). VB "/" divides in floating
    ''' point, so a buffer of 10 gives 0.1, not 0. Example: 3 per lap, 25 laps, 10 percent: 75 * 1.1
    ''' = 82.5, rounded up to 83.
    ''' </summary>
    Public Sub SpeakOutPitStrategy()
        ss.SpeakAsync("With an average fuel consumption of " & _
        MyPitStrategy.FuelPerLap & " " & _
        MyPitStrategy.UOM & " per lap, a safety buffer of " & _
        MyPitStrategy.SafetyBuffer & " percent and a race of " & _
        MyPitStrategy.NbLaps & " laps, you will need a total. of. " & _
          Math.Ceiling(MyPitStrategy.FuelPerLap * MyPitStrategy.NbLaps * (1 + MyPitStrategy.SafetyBuffer / 100)) & " " & _
        MyPitStrategy.UOM & ".")
    End Sub

    ''' <summary>
    ''' Reads out whatever the debug label currently shows, only in test mode.
    ''' </summary>
    Public Sub SpeakOutDebugMessage()
        If bTestModeEnabled Then
            ss.SpeakAsync(lblDebugingMessage.Text)
        End If
    End Sub

    ''' <summary>
    ''' Calls Show directly on the form's thread; otherwise DoInteractWithInterface marshals the
    ''' call with ShowInterfaceCall, which InteractWithInterface maps back to Show.
    ''' </summary>
    Public Sub ShowInterface()
        'gets called from the spotter comand file
        If Not Me.InvokeRequired Then
            Me.Show()
        Else
            DoInteractWithInterface(ShowInterfaceCall)
        End If
    End Sub

    Public Sub HideInterface()
        'gets called from the spotter comand file
        If Not Me.InvokeRequired Then
            Me.Hide()
        Else
            DoInteractWithInterface(HideInterfaceCall)
        End If
    End Sub

    ''' <summary>
    ''' Handles the four mode phrases itself; any other phrase is a call phrase. A call phrase
    ''' enables grCommands and writes the phrase to the output file. Enabling admin commands
    ''' disables grCommands, while disabling them turns off all three admin grammars and leaves
    ''' grCommands as it was until the next call phrase.
    ''' </summary>
    Private Sub grInitial_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles grInitial.SpeechRecognized
        If bTestModeEnabled Then
            ss.SpeakAsync(e.Result.Text)
            DoUpdateLastRecognizedCommand(e.Result.Text)
        End If
        If e.Result.Text = EnableTestModeCall Then
            ' Test mode goes on with the debug grammar; the DisableTestModeCall case of
            ' grDebug_SpeechRecognized turns both off.
            bTestModeEnabled = True
            grDebug.Enabled = True
            DoUpdateLastRecognizedCommand(e.Result.Text)
            ss.SpeakAsync("Test mode enabled.")
        ElseIf e.Result.Text = EnableAdminCommandsCall Then
            grAdmin.Enabled = True
            grCommands.Enabled = False
            ' The notification sound plays only if the admin grammar's XML element set the
            ' matching feedback attribute.
            If oAdminGrammar.ActivationAudioFeedback Then PlayNotification()
        ElseIf e.Result.Text = DisableAdminCommandsCall Then
            grAdmin.Enabled = False
            grAdminPlayers.Enabled = False
            grAdminNumbers.Enabled = False
            If oAdminGrammar.DeactivationAudioFeedback Then PlayNotification()
        Else
            'call spotter command
            Try
                grCommands.Enabled = True
                Dim CommandsFile As IO.StreamWriter
                ' StreamWriter(path) overwrites the file, so the output file holds only the latest
                ' phrase.
                CommandsFile = New IO.StreamWriter(Application.StartupPath & sOutputFile)
                CommandsFile.WriteLine(e.Result.Text)
                CommandsFile.Close()
                CommandsFile = Nothing
            Catch ex As Exception
                Me.Show()
                Log("Unable to write to output file.  Error Message is: " & ex.Message)
                ss.SpeakAsync("Unable to write to output file.  Error Message is " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Every phrase from the commands grammar is written to the output file, replacing its previous
    ''' contents.
    ''' </summary>
    Private Sub grCommands_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles grCommands.SpeechRecognized
        If bTestModeEnabled Then
            ss.SpeakAsync(e.Result.Text)
            DoUpdateLastRecognizedCommand(e.Result.Text)
        End If
        Try
            Dim CommandsFile As IO.StreamWriter
            CommandsFile = New IO.StreamWriter(Application.StartupPath & sOutputFile)
            CommandsFile.WriteLine(e.Result.Text)
            CommandsFile.Close()
            CommandsFile = Nothing
        Catch ex As Exception
            Me.Show()
            Log("Unable to write to output file.  Error Message is: " & ex.Message)
            ss.SpeakAsync("Unable to write to output file.  Error Message is " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Carries out the debug phrases. Turning test mode off also disables this grammar, so only
    ''' grInitial can turn it back on.
    ''' </summary>
    Private Sub grDebug_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles grDebug.SpeechRecognized
        If bTestModeEnabled Then
            ss.SpeakAsync(e.Result.Text)
            DoUpdateLastRecognizedCommand(e.Result.Text)
        End If
        Select Case e.Result.Text
            Case PitStrategyCall
                SpeakOutPitStrategy()
            Case EasterEggCall
                SpeakOutEasterEgg()
            Case DebugMessageCall
                SpeakOutDebugMessage()
            Case ShowInterfaceCall
                ShowInterface()
            Case HideInterfaceCall
                HideInterface()
            Case DisableTestModeCall
                bTestModeEnabled = False
                grDebug.Enabled = False
                DoUpdateLastRecognizedCommand("[Enable Test Mode to have this updated]")
                ss.SpeakAsync("Test mode disabled.")
            Case "Close VR"
                ' Application.Exit raises FormClosing, so in test mode the closing message is
                ' spoken first.
                Application.Exit()
        End Select
    End Sub

    ''' <summary>
    ''' Looks up the recognized phrase in oAdminGrammar. Its sub-grammar list is split on commas
    ''' without trimming, so names must be comma-separated with no spaces. Every loaded grammar
    ''' whose Name is in the list is enabled. The entry's data is then typed once with the admin
    ''' keystroke delay.
    ''' </summary>
    Private Sub grAdmin_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles grAdmin.SpeechRecognized
        Dim sSubGrammars() As String
        Dim i As Integer

        If bTestModeEnabled Then
            ss.SpeakAsync(e.Result.Text)
            DoUpdateLastRecognizedCommand(e.Result.Text)
        End If
        If oAdminGrammar(e.Result.Text).EntrySubGrammar() <> "" Then
            sSubGrammars = oAdminGrammar(e.Result.Text).EntrySubGrammar.Split(",")
            For i = 0 To sr.Grammars.Count - 1
                If sSubGrammars.Contains(sr.Grammars(i).Name) Then
                    sr.Grammars(i).Enabled = True
                End If
            Next i
        End If
        MyKeyboard.SendString(oAdminGrammar.KeystrokeDelay, oAdminGrammar(e.Result.Text).EntryData, 1)
    End Sub

    Private Sub grAdminPlayers_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles grAdminPlayers.SpeechRecognized
        If bTestModeEnabled Then
            ss.SpeakAsync(e.Result.Text)
            DoUpdateLastRecognizedCommand(e.Result.Text)
        End If
        ' Uses the admin grammar's keystroke delay, not one read for the players grammar.
        MyKeyboard.SendString(oAdminGrammar.KeystrokeDelay, oAdminPlayers(e.Result.Text).EntryData, 1)
        'disable grammar so the same is not tried again without intervention
        grAdminPlayers.Enabled = False
    End Sub

    Private Sub grAdminNumbers_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles grAdminNumbers.SpeechRecognized
        If bTestModeEnabled Then
            ss.SpeakAsync(e.Result.Text)
            DoUpdateLastRecognizedCommand(e.Result.Text)
        End If
        MyKeyboard.SendString(oAdminGrammar.KeystrokeDelay, oAdminNumbers(e.Result.Text).EntryData, 1)
        'disable grammar so the same is not tried again without intervention
        grAdminNumbers.Enabled = False
    End Sub

    ''' <summary>
    ''' The only handler that passes the entry's own repeat count to SendString; the admin handlers
    ''' always pass 1.
    ''' </summary>
    Private Sub grGame_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles grGame.SpeechRecognized
        If bTestModeEnabled Then
            ss.SpeakAsync(e.Result.Text)
            DoUpdateLastRecognizedCommand(e.Result.Text)
        End If
        MyKeyboard.SendString(oGameGrammar.KeystrokeDelay, oGameGrammar(e.Result.Text).EntryData, oGameGrammar(e.Result.Text).EntryRepeat)
    End Sub

    ''' <summary>
    ''' Unloads gr, reads a fresh clsGrammar and builds a new grammar. On success both ByRef
    ''' references are swapped to the new objects; on failure the old grammar is reloaded. Either
    ''' way the previous enabled state is restored. Returns True when an error occurred.
    ''' </summary>
    Private Function ReloadXMLGrammar(ByRef gr As Grammar, ByRef oGrammar As clsGrammar, Optional ByVal arrAdditionalCommands As String() = Nothing) As Boolean
        Dim bEnabled As Boolean
        Dim bError As Boolean
        Dim grNew As Grammar
        Dim oNew As clsGrammar

        bError = False
        bEnabled = gr.Enabled
        Try
            sr.UnloadGrammar(gr)
            ' oNew is filled through ByRef. If the named element is missing from the file,
            ' ReadXMLGrammar leaves it unset and the reload fails.
            ReadXMLGrammar(oNew, oGrammar.Name, arrAdditionalCommands)
            ' oNew starts as Nothing and is assigned only when ReadXMLGrammar finds the element,
            ' so Nothing here means the element is absent.
            If oNew Is Nothing Then Throw New XmlException(oGrammar.Name & " is missing.")
            grNew = CreateAdminGrammar(oNew)
        Catch ex As Exception
            bError = True
            Log("Unable to reload all XML grammars.  Error Message is: " & ex.Message)
            ss.SpeakAsync("Unable to reload all XML grammars.  Error Message is " & ex.Message)
            DoUpdateDebuggingMessage("Unable to reload all XML grammars." & vbCrLf & ex.Message)
        Finally
            If Not bError Then
                gr = grNew
                oGrammar = oNew
            End If
            gr.Enabled = bEnabled
            sr.LoadGrammar(gr)
        End Try
        Return bError
    End Function

    ''' <summary>
    ''' Plays the shared resource stream in the background without waiting for it to finish.
    ''' </summary>
    Private Sub PlayNotification()

        My.Computer.Audio.Play(notifyStream, AudioPlayMode.Background)

        'set the stream to the start for next use
        notifyStream.Position = 0
    End Sub

    ''' <summary>
    ''' Alternates on bXMLChangeTreated: the first Changed event reloads after a 500 ms pause, and
    ''' the next one only resets the flag.
    ''' </summary>
    Private Sub fswGrammars_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswGrammars.Changed
        'Reload the XML grammars
        Dim bError As Boolean

        bError = False
        If Not bXMLChangeTreated Then
            bXMLChangeTreated = True
            'this check to make sure that the action gets processed only once since the file io is made twice

            System.Threading.Thread.Sleep(500)
            ' "Or", unlike "OrElse", evaluates every call, so all four grammars are reloaded even
            ' after an earlier failure. bError ends True if any of them failed.
            bError = ReloadXMLGrammar(grGame, oGameGrammar) Or bError
            ' Only this reload adds DisableAdminCommandsCall to the admin grammar, as a
            ' one-element array with repeat 0 and no data. The phrase is then recognized by
            ' grAdmin as well as grInitial.
            bError = ReloadXMLGrammar(grAdmin, oAdminGrammar, DisableAdminCommandsCall.Split("|")) Or bError
            bError = ReloadXMLGrammar(grAdminPlayers, oAdminPlayers) Or bError
            bError = ReloadXMLGrammar(grAdminNumbers, oAdminNumbers) Or bError
            If Not bError Then
                DoUpdateDebuggingMessage("XML grammars reloaded.")
                Log("XML grammars reloaded.")
            End If
        Else
            bXMLChangeTreated = False
        End If
    End Sub

    ''' <summary>
    ''' Skips lines up to the marker "COMMAND fourty laps" and treats every later line as a name.
    ''' Each name not yet stored as data in oAdminPlayers becomes a new entry under the AdminPlayers
    ''' element. The file is saved only when at least one name was added, and that save makes
    ''' fswGrammars reload the grammars.
    ''' </summary>
    Private Sub CheckSpotterCommandsForNewDrivers(ByVal sFilePath As String)
        Dim bFound As Boolean
        Dim oCommandFile As System.IO.StreamReader
        Dim sInput As String
        Dim sName As String

        Dim xmlRoot, newXMLNode As XmlNode
        Dim newXMLAttributeCall As XmlAttribute
        Dim newXMLAttributeData As XmlAttribute
        Dim newXMLAttributeRepeat As XmlAttribute

        'input file (SpotterCommand.lcl)
        'search for "COMMAND fourty laps"
        'below this, it has a list of drivers
        'one name per line
        'check input file against XML - admin player grammar
        'if name is missing, add new node with the new driver
        sInput = ""
        sName = ""
        Dim XMLDoc As XmlDocument = New XmlDocument()
        XMLDoc.XmlResolver = Nothing
        bFound = False
        If My.Computer.FileSystem.FileExists(sFilePath) Then
            oCommandFile = New IO.StreamReader(New FileStream(sFilePath, System.IO.FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            If Not oCommandFile.EndOfStream Then
                sInput = oCommandFile.ReadLine()
                ' Stops at the marker or at end of file. If the marker is the last line,
                ' EndOfStream is already true and nothing is added.
                Do Until sInput = "COMMAND fourty laps" Or oCommandFile.EndOfStream()
                    sInput = oCommandFile.ReadLine()
                Loop
                If Not oCommandFile.EndOfStream() Then
                    XMLDoc.Load(Application.StartupPath & sXMLGrammars)

                    xmlRoot = XMLDoc.GetElementsByTagName(oAdminPlayers.Name).Item(0)
                    xmlRoot.AppendChild(XMLDoc.CreateComment("Names automatically added - " & Now))
                    Do Until oCommandFile.EndOfStream()
                        sInput = oCommandFile.ReadLine()
                        ' Example: COMMAND "Driver One" gives call "Driver One" and data " driver
                        ' one"; the leading space and lower case are also used for the lookup.
                        sName = sInput.Replace("COMMAND ", "").Replace("""", "")
                        'if missing, create new node and add to grammar under player root.
                        If oAdminPlayers.GrammarItemByData(" " & sName.ToLower) Is Nothing Then
                            newXMLNode = XMLDoc.CreateElement("entry")
                            newXMLAttributeCall = XMLDoc.CreateAttribute("call")
                            newXMLAttributeCall.Value() = sName
                            newXMLAttributeRepeat = XMLDoc.CreateAttribute("repeat")
                            ' The new entry has no subgrammars attribute, so ReadXMLGrammar loads
                            ' it through its three-argument fallback.
                            newXMLAttributeRepeat.Value() = 1
                            newXMLAttributeData = XMLDoc.CreateAttribute("data")
                            newXMLAttributeData.Value() = " " & sName.ToLower
                            newXMLNode.Attributes.Append(newXMLAttributeCall)
                            newXMLNode.Attributes.Append(newXMLAttributeRepeat)
                            newXMLNode.Attributes.Append(newXMLAttributeData)

                            xmlRoot.AppendChild(newXMLNode)
                            bFound = True
                        End If
                    Loop
                    ' The comment markers are added to the in-memory document on every run, but
                    ' reach the file only when names were found.
                    xmlRoot.AppendChild(XMLDoc.CreateComment("**************************"))
                    If bFound Then
                        XMLDoc.Save(Application.StartupPath & sXMLGrammars)
                    End If
                End If
            End If
            oCommandFile.Close()
        End If

    End Sub

    ''' <summary>
    ''' Waits one second before reading the file, then checks it. Any exception shows the form and
    ''' is logged and spoken.
    ''' </summary>
    Private Sub fswSpotterCommands_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswSpotterCommands.Changed
        Try
            System.Threading.Thread.Sleep(1000)
            CheckSpotterCommandsForNewDrivers(Application.StartupPath & sSpotterCommandListFile)
        Catch ex As Exception
            DoInteractWithInterface(ShowInterfaceCall)
            Log("Error occured while checking for new names.  Error Message is: " & ex.Message)
            ss.SpeakAsync("Error occured while checking for new names.  Error Message is " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the engine for a phrase from any grammar; it logs the phrase with the names of all
    ''' grammars enabled at that moment.
    ''' </summary>
    Private Sub sr_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles sr.SpeechRecognized
        Dim sEnabledGrammars As String
        Dim gr As Grammar

        sEnabledGrammars = ""
        For Each gr In sr.Grammars
            If gr.Enabled Then sEnabledGrammars = sEnabledGrammars & gr.Name & ", "
        Next
        ' Substring drops only the trailing space: "Initial, Game, " is logged as "Initial,
        ' Game,".
        Log("***** Speech Recognized: " & e.Result.Text & " ---> Enabled grammars are: " & sEnabledGrammars.Substring(0, sEnabledGrammars.Length - 1))
    End Sub
    ''' <summary>
    ''' Runs every 60 seconds once started. When no process with the watched name remains, Close
    ''' raises FormClosing.
    ''' </summary>
    Private Sub tmrrFactor_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrrFactor.Tick
        'close application once rF is closed
        If System.Diagnostics.Process.GetProcessesByName("rFactor").Length = 0 Then
            Close()
        End If
    End Sub

End Class
