Imports System.Threading

''' <summary>
''' Types text into the window that has the focus through SendKeys, one keystroke per character.
''' </summary>
Public Class clsKeyboard

    ''' <summary>
    ''' Types sData iRepeat times, iDelay milliseconds between keystrokes. Each character is typed
    ''' as itself, except "~", which is Enter as in SendKeys.
    ''' </summary>
    Public Sub SendString(ByVal iDelay As Integer, ByVal sData As String, ByVal iRepeat As Integer)
        Dim i As Integer

        For i = 1 To iRepeat
            For Each cKey As Char In sData
                ' SendKeys reads + ^ % ( ) { } as commands; in braces each is typed as itself.
                If "+^%(){}".IndexOf(cKey) >= 0 Then
                    SendKeys.SendWait("{" & cKey & "}")
                Else
                    SendKeys.SendWait(cKey)
                End If
                Thread.Sleep(iDelay)
            Next
        Next i
    End Sub

End Class
