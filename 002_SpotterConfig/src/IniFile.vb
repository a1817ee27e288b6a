Imports System.IO

''' <summary>
''' Reads and writes an INI-style file ("[section]" lines followed by "key=value" lines).
''' Section and key names match whatever their case, a value wrapped in double quotes is
''' returned without them, and a write keeps every other line of the file as it was.
''' </summary>
Public Class IniFile
    Private MyFileName As String

    Public Sub New(ByVal FileName As String)
        MyFileName = FileName
    End Sub

    ''' <summary>
    ''' The full path of the file.
    ''' </summary>
    Public ReadOnly Property FileName() As String
        Get
            Return MyFileName
        End Get
    End Property

    ''' <summary>
    ''' The file name without folder and extension, so "C:\x\Default.ini" gives "Default".
    ''' </summary>
    Public ReadOnly Property ShortFileName() As String
        Get
            Return Path.GetFileNameWithoutExtension(MyFileName.Replace("\", "/"))
        End Get
    End Property

    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        Dim sLines() As String = ReadLines()
        Dim iLine As Integer = FindKey(sLines, Section, Key)
        Dim sValue As String

        If iLine < 0 Then Return DefaultValue
        sValue = sLines(iLine).Substring(sLines(iLine).IndexOf("=") + 1).Trim()
        If sValue.Length >= 2 And sValue.StartsWith("""") And sValue.EndsWith("""") Then sValue = sValue.Substring(1, sValue.Length - 2)
        Return sValue
    End Function

    Public Function GetInteger(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Integer) As Integer
        Dim iValue As Integer
        If Integer.TryParse(GetString(Section, Key, ""), iValue) Then Return iValue
        Return DefaultValue
    End Function

    Public Function GetBoolean(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Boolean) As Boolean
        Dim sValue As String = GetString(Section, Key, "")
        Dim iValue As Integer
        Dim bValue As Boolean
        If Integer.TryParse(sValue, iValue) Then Return iValue <> 0
        If Boolean.TryParse(sValue, bValue) Then Return bValue
        Return DefaultValue
    End Function

    ''' <summary>
    ''' Writes the value, creating the file, section or key when missing. Nothing as value
    ''' removes the key.
    ''' </summary>
    Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim oLines As New List(Of String)(ReadLines())
        Dim iLine As Integer = FindKey(oLines.ToArray(), Section, Key)
        Dim iSection As Integer

        If iLine >= 0 Then
            If Value Is Nothing Then
                oLines.RemoveAt(iLine)
            Else
                oLines(iLine) = Key & "=" & Value
            End If
        ElseIf Value IsNot Nothing Then
            iSection = FindSection(oLines.ToArray(), Section)
            If iSection < 0 Then
                oLines.Add("[" & Section & "]")
                oLines.Add(Key & "=" & Value)
            Else
                ' The key goes after the section's last non-empty line.
                iLine = iSection
                For i As Integer = iSection + 1 To oLines.Count - 1
                    If IsSectionLine(oLines(i)) Then Exit For
                    If oLines(i).Trim() <> "" Then iLine = i
                Next
                oLines.Insert(iLine + 1, Key & "=" & Value)
            End If
        Else
            Exit Sub
        End If
        File.WriteAllLines(MyFileName, oLines.ToArray())
    End Sub

    Public Sub WriteInteger(ByVal Section As String, ByVal Key As String, ByVal Value As Integer)
        WriteString(Section, Key, Value.ToString())
    End Sub

    Public Sub WriteBoolean(ByVal Section As String, ByVal Key As String, ByVal Value As Boolean)
        WriteString(Section, Key, IIf(Value, "1", "0"))
    End Sub

    ''' <summary>
    ''' The section's lines as "key=value" strings in file order; an empty array when the
    ''' section is missing.
    ''' </summary>
    Public Function GetSectionData(ByVal Section As String) As String()
        Dim sLines() As String = ReadLines()
        Dim oData As New List(Of String)
        Dim iSection As Integer = FindSection(sLines, Section)

        If iSection >= 0 Then
            For i As Integer = iSection + 1 To sLines.Length - 1
                If IsSectionLine(sLines(i)) Then Exit For
                If sLines(i).Trim() <> "" Then oData.Add(sLines(i).Trim())
            Next
        End If
        Return oData.ToArray()
    End Function

    Private Function ReadLines() As String()
        If Not File.Exists(MyFileName) Then Return New String() {}
        Return File.ReadAllLines(MyFileName)
    End Function

    Private Shared Function IsSectionLine(ByVal sLine As String) As Boolean
        Return sLine.Trim().StartsWith("[") And sLine.Trim().EndsWith("]")
    End Function

    Private Shared Function FindSection(ByVal sLines() As String, ByVal Section As String) As Integer
        For i As Integer = 0 To sLines.Length - 1
            If IsSectionLine(sLines(i)) AndAlso String.Equals(sLines(i).Trim().Trim("["c, "]"c).Trim(), Section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Shared Function FindKey(ByVal sLines() As String, ByVal Section As String, ByVal Key As String) As Integer
        Dim iSection As Integer = FindSection(sLines, Section)

        If iSection < 0 Then Return -1
        For i As Integer = iSection + 1 To sLines.Length - 1
            If IsSectionLine(sLines(i)) Then Exit For
            If sLines(i).IndexOf("=") > 0 AndAlso String.Equals(sLines(i).Substring(0, sLines(i).IndexOf("=")).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function
End Class
