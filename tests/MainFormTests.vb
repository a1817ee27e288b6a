Imports System.Reflection
Imports SpotterConfig

''' <summary>
''' Drives the settings program's main form as the program starts it, in a stand-in game folder
''' (see InGame). Every dialog that opens is answered by tmrAnswer: a message box with AnswerWith,
''' any other dialog by the test's OnDialog; oShown keeps their texts and names in order.
''' </summary>
Public MustInherit Class MainFormTests
    Protected oShown As New List(Of String)
    Protected AnswerWith As DialogResult = DialogResult.OK
    Protected OnDialog As Action(Of Form)
    Protected WithEvents tmrAnswer As New Timer With {.Interval = 100}
    Private oAnswered As New HashSet(Of Form)

    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If oForm.Modal And oForm.Visible Then
                Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If oText Is Nothing AndAlso oAnswered.Add(oForm) Then
                    ' Answered from the message loop, so that the timer goes on answering the
                    ' message boxes that the dialog itself opens.
                    oShown.Add(oForm.Name)
                    oForm.BeginInvoke(Sub()
                                          OnDialog(oForm)
                                          oAnswered.Remove(oForm)
                                      End Sub)
                ElseIf oText IsNot Nothing Then
                    oShown.Add(CStr(oText.GetValue(oForm)))
                    oForm.DialogResult = AnswerWith
                End If
            End If
        Next
    End Sub

    Protected Function Game(ByVal sPath As String) As String
        Return Directory.GetParent(Application.StartupPath).FullName & sPath
    End Function

    Protected Function Setting(ByVal sFile As String, ByVal sSection As String, ByVal sKey As String) As String
        Return New IniFile(Game(sFile)).GetString(sSection, sKey, "#missing#")
    End Function

    ''' <summary>
    ''' Starts the main form as SpotterConfig's start does, with the settings at their defaults
    ''' and, where given, the player profile last used and the interface language.
    ''' </summary>
    Protected Function StartMain(Optional ByVal sLastProfileUsed As String = "", Optional ByVal sUICulture As String = "en-US") As Main
        SpotterConfig.My.MySettings.Default.Reset()
        SpotterConfig.My.MySettings.Default.LastProfileUsed = sLastProfileUsed
        SpotterConfig.My.MySettings.Default.UICulture = sUICulture
        tmrAnswer.Start()
        Dim oMain As Main = SpotterConfig.My.MyProject.Forms.Main
        oMain.Show()
        Application.DoEvents()
        oShown.Clear()
        Return oMain
    End Function

    Protected Sub Click(ByVal oMain As Main, ByVal oPage As TabPage, ByVal oButton As Button)
        oMain.TabSpotterConfig.SelectedTab = oPage
        Application.DoEvents()
        oButton.PerformClick()
        Application.DoEvents()
    End Sub
End Class
