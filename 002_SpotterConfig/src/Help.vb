''' <summary>
''' Shows one section of a help file. The file is INI-style: the [section] named by a help
''' button's Tag holds the text, one paragraph a line.
''' </summary>
Public Class Help

    Public HelpSectionIsDefined As Boolean

    Public Sub New(ByVal HelpFile As String, ByVal Section As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim sParagraphs() As String = New IniFile(HelpFile).GetSectionData(Section)

        ' A missing or empty section leaves nothing to show.
        HelpSectionIsDefined = sParagraphs.Length > 0
        txtHelp.Text = Join(sParagraphs, vbNewLine & vbNewLine)
    End Sub

End Class
