' Stand-in for System.Speech.Recognition of the System.Speech assembly, which Mono lacks.
' The default audio device is standard input, one utterance a line. A line equal, ignoring case,
' to a phrase of a loaded and enabled grammar raises SpeechRecognized on each such grammar in
' load order, then once on the engine, on the thread that reads the input; other lines are ignored.
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.IO
Imports System.Threading

Namespace Recognition

    Public Enum RecognizeMode
        Multiple = 1
    End Enum

    Public Class Choices
        Friend Phrases As New List(Of String)

        Public Sub New(ByVal ParamArray phrases() As String)
            Me.Phrases.AddRange(phrases)
        End Sub
    End Class

    Public Class GrammarBuilder
        Friend Phrases As New List(Of String)
        Private MyCulture As CultureInfo

        Public Property Culture() As CultureInfo
            Get
                Return MyCulture
            End Get
            Set(ByVal Value As CultureInfo)
                MyCulture = Value
            End Set
        End Property

        ''' <summary>
        ''' Follows the phrases built so far with each of the choices.
        ''' </summary>
        Public Sub Append(ByVal alternateChoices As Choices)
            If Phrases.Count = 0 Then
                Phrases.AddRange(alternateChoices.Phrases)
            Else
                Phrases = (From sStart In Phrases From sChoice In alternateChoices.Phrases Select sStart & " " & sChoice).ToList()
            End If
        End Sub
    End Class

    Public Class RecognitionResult
        Private MyText As String

        Friend Sub New(ByVal sText As String)
            MyText = sText
        End Sub

        Public ReadOnly Property Text() As String
            Get
                Return MyText
            End Get
        End Property
    End Class

    Public Class SpeechRecognizedEventArgs
        Inherits EventArgs
        Private MyResult As RecognitionResult

        Friend Sub New(ByVal sText As String)
            MyResult = New RecognitionResult(sText)
        End Sub

        Public ReadOnly Property Result() As RecognitionResult
            Get
                Return MyResult
            End Get
        End Property
    End Class

    Public Class Grammar
        Private MyPhrases As List(Of String)
        Private MyName As String = ""
        Private bEnabled As Boolean = True
        Friend bLoaded As Boolean

        Public Event SpeechRecognized As EventHandler(Of SpeechRecognizedEventArgs)

        Public Sub New(ByVal builder As GrammarBuilder)
            MyPhrases = New List(Of String)(builder.Phrases)
        End Sub

        Public Property Name() As String
            Get
                Return MyName
            End Get
            Set(ByVal Value As String)
                MyName = Value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal Value As Boolean)
                bEnabled = Value
            End Set
        End Property

        Public ReadOnly Property Loaded() As Boolean
            Get
                Return bLoaded
            End Get
        End Property

        ''' <summary>
        ''' The phrase as this grammar holds it when it equals the heard text ignoring case,
        ''' otherwise Nothing.
        ''' </summary>
        Friend Function Match(ByVal sHeard As String) As String
            Return MyPhrases.Find(Function(sPhrase) String.Equals(sPhrase, sHeard, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Sub OnSpeechRecognized(ByVal e As SpeechRecognizedEventArgs)
            RaiseEvent SpeechRecognized(Me, e)
        End Sub
    End Class

    Public Class SpeechRecognitionEngine
        Private MyGrammars As New List(Of Grammar)
        Private MyInput As TextReader
        Private MyListener As Thread
        Private bListening As Boolean

        Public Event SpeechRecognized As EventHandler(Of SpeechRecognizedEventArgs)

        Public ReadOnly Property Grammars() As ReadOnlyCollection(Of Grammar)
            Get
                SyncLock MyGrammars
                    Return New List(Of Grammar)(MyGrammars).AsReadOnly()
                End SyncLock
            End Get
        End Property

        Public Sub LoadGrammar(ByVal grammar As Grammar)
            SyncLock MyGrammars
                MyGrammars.Add(grammar)
                grammar.bLoaded = True
            End SyncLock
        End Sub

        Public Sub UnloadGrammar(ByVal grammar As Grammar)
            SyncLock MyGrammars
                MyGrammars.Remove(grammar)
                grammar.bLoaded = False
            End SyncLock
        End Sub

        Public Sub SetInputToDefaultAudioDevice()
            MyInput = Console.In
        End Sub

        ''' <summary>
        ''' Listens on a background thread until RecognizeAsyncCancel or RecognizeAsyncStop; one
        ''' thread reads the input for the engine's whole life.
        ''' </summary>
        Public Sub RecognizeAsync(ByVal mode As RecognizeMode)
            If MyInput Is Nothing Then Throw New InvalidOperationException("No input is set.")
            bListening = True
            If MyListener Is Nothing Then
                MyListener = New Thread(AddressOf Listen)
                MyListener.IsBackground = True
                MyListener.Start()
            End If
        End Sub

        Public Sub RecognizeAsyncCancel()
            bListening = False
        End Sub

        Public Sub RecognizeAsyncStop()
            bListening = False
        End Sub

        Private Sub Listen()
            Dim sLine As String = MyInput.ReadLine()
            Do Until sLine Is Nothing
                If bListening Then Recognize(sLine.Trim())
                sLine = MyInput.ReadLine()
            Loop
        End Sub

        Private Sub Recognize(ByVal sHeard As String)
            Dim oHeard As New List(Of KeyValuePair(Of Grammar, String))
            Dim sPhrase As String

            ' The grammars that hear the line are chosen before any handler runs.
            For Each gr As Grammar In Grammars
                sPhrase = gr.Match(sHeard)
                If gr.Enabled And sPhrase IsNot Nothing Then oHeard.Add(New KeyValuePair(Of Grammar, String)(gr, sPhrase))
            Next
            If oHeard.Count = 0 Then Exit Sub
            For Each oPair As KeyValuePair(Of Grammar, String) In oHeard
                oPair.Key.OnSpeechRecognized(New SpeechRecognizedEventArgs(oPair.Value))
            Next
            RaiseEvent SpeechRecognized(Me, New SpeechRecognizedEventArgs(oHeard(0).Value))
        End Sub

    End Class

End Namespace
