' Keeps a named set of entries, each keyed by its call string in a Hashtable and holding a repeat
' count, a data string and an optional sub-grammar name. Entries are built only through the two
' Add overloads. They are read back by exact call through the default property, or by
' case-insensitive data match through a linear scan. CallArray flattens every call into a string
' array. The audio feedback flags and KeystrokeDelay are plain per-grammar settings that nothing
' in this class reads. The outer AdminCommands class is empty.
Imports System.Security.Permissions
Imports System.Reflection.Emit
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports vr.clsGrammar
Imports System.Security.Cryptography


Public Class AdminCommands
End Class
    Public Class clsGrammar
        ''' <summary>
        ''' Keys are the call strings, so calls must be unique and not Nothing, and lookup by key is
        ''' case-sensitive.
        ''' </summary>
        Private oGrammar As New Collections.Hashtable
        Private _ActivationAudioFeedback As Boolean = False
        Private _DeactivationAudioFeedback As Boolean = False
        ''' <summary>
        ''' Default used until the KeystrokeDelay setter is called.
        ''' </summary>
        Private _KeystrokeDelay As Integer = 100
        Private _Name As String

        Public Sub New(ByVal Name As String)
            _Name = Name
        End Sub

        ''' <summary>
        ''' A call that is already present makes Hashtable.Add throw ArgumentException and leaves
        ''' the first entry in place.
        ''' </summary>
        Public Sub Add(ByVal sCall As String, ByVal iRepeat As Integer, ByVal sData As String, ByVal sEnableSubGammar As String)
            oGrammar.Add(sCall, New clsEntry(sCall, iRepeat, sData, sEnableSubGammar))
        End Sub

        ''' <summary>
        ''' Same as the four-argument overload, but the entry's sub-grammar is set to the empty
        ''' string.
        ''' </summary>
        Public Sub Add(ByVal sCall As String, ByVal iRepeat As Integer, ByVal sData As String)
            oGrammar.Add(sCall, New clsEntry(sCall, iRepeat, sData))
        End Sub

        Public ReadOnly Property CallArray() As String()
            Get
                ' Joins all calls with a leading "|" and splits after dropping the first
                ' character, so calls "a" and "b" become "|a|b", then "a|b", then {"a","b"}.
                Dim sTemp As String
                Dim oIt As Collections.IEnumerator = oGrammar.GetEnumerator
                sTemp = ""

                ' The array follows Hashtable enumeration order, not insertion order.
                Do While oIt.MoveNext()
                    sTemp += "|" & CType(oIt.Current.Value, clsEntry).EntryCall
                Loop
                oIt.Reset()
                ' With no entries sTemp stays empty and Substring(1) throws, so callers need at
                ' least one entry; a call that itself contains "|" comes back split into several
                ' elements.
                Return sTemp.Substring(1).Split("|"c)
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return _Name
            End Get
        End Property

        Public ReadOnly Property EntryCount() As Integer
            Get
                EntryCount = oGrammar.Count
            End Get
        End Property

        Public Property ActivationAudioFeedback() As Boolean
            Get
                ActivationAudioFeedback = _ActivationAudioFeedback
            End Get

            Set(ByVal Value As Boolean)
                _ActivationAudioFeedback = Value
            End Set
        End Property

        Public Property DeactivationAudioFeedback() As Boolean
            Get
                DeactivationAudioFeedback = _DeactivationAudioFeedback
            End Get

            Set(ByVal Value As Boolean)
                _DeactivationAudioFeedback = Value
            End Set
        End Property

        Public Property KeystrokeDelay() As Integer
            Get
                Return _KeystrokeDelay
            End Get

            Set(ByVal Value As Integer)
                _KeystrokeDelay = Value
            End Set
        End Property

        ''' <summary>
        ''' As the default property, grammar("x") returns the entry stored under exactly "x", or
        ''' Nothing when no such key exists.
        ''' </summary>
        Default Public ReadOnly Property GrammarItemByCall(ByVal sCall As String) As clsEntry
            Get
                If oGrammar.Contains(sCall) Then
                    GrammarItemByCall = CType(oGrammar.Item(sCall), clsEntry)
                Else
                    GrammarItemByCall = Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Compares lowercased data strings and returns the first match in enumeration order, or
        ''' Nothing; sData and every entry's data must be non-Nothing for ToLower to work.
        ''' </summary>
        Public ReadOnly Property GrammarItemByData(ByVal sData As String) As clsEntry
            Get
                Dim oIt As Collections.IEnumerator = oGrammar.GetEnumerator
                Dim oItem As clsEntry = Nothing

                Do While oIt.MoveNext()
                    If CType(oIt.Current.Value, clsEntry).EntryData.ToLower = sData.ToLower Then
                        oItem = CType(oIt.Current.Value, clsEntry)
                        Exit Do
                    End If
                Loop
                oIt.Reset()
                Return oItem
            End Get
        End Property

        ''' <summary>
        ''' Holds one entry's values, which are set only in the constructors and never change
        ''' afterwards.
        ''' </summary>
        Public Class clsEntry

            Private _sCall As String
            Private _iRepeat As Integer
            Private _sData As String
            Private _sEnableSubGrammar As String

            Public Sub New(ByVal sCall As String, ByVal iRepeat As Integer, ByVal sData As String, ByVal sEnableSubGrammar As String)
                _sCall = sCall
                _iRepeat = iRepeat
                _sData = sData
                _sEnableSubGrammar = sEnableSubGrammar
            End Sub

            Public Sub New(ByVal sCall As String, ByVal iRepeat As Integer, ByVal sData As String)
                _sCall = sCall
                _iRepeat = iRepeat
                _sData = sData
                ' The empty string stands for "no sub-grammar" in entries created without one.
                _sEnableSubGrammar = ""
            End Sub

            Public ReadOnly Property EntryData() As String
                Get
                    Return _sData
                End Get
            End Property

            Public ReadOnly Property EntryCall() As String
                Get
                    Return _sCall
                End Get
            End Property

            Public ReadOnly Property EntrySubGrammar() As String
                Get
                    Return _sEnableSubGrammar
                End Get
            End Property

            Public ReadOnly Property EntryRepeat() As Integer
                Get
                    Return _iRepeat
                End Get
            End Property

        End Class

    End Class
