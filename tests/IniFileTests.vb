''' <summary>
''' The rules of IniFile that VR and SpotterConfig rely on.
''' </summary>
Public Class IniFileTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path, so no two tests share
    ''' test.ini.
    ''' </summary>
    Private sFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private sFile As String = Path.Combine(sFolder, "test.ini")

    Public Sub New()
        ' Only the folder is made; test.ini is left absent so a test can check that a write
        ' creates it.
        Directory.CreateDirectory(sFolder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes any other file a test made there.
        Directory.Delete(sFolder, True)
    End Sub

    <Fact>
    Public Sub NamesMatchWhateverTheirCaseAndQuotesAreDropped()
        ' Lines end in vbLf only, and the section name holds a space and mixed case.
        File.WriteAllText(sFile, "[Sound]" & vbLf & "Sound Detail=""2""" & vbLf & "[COMMANDS call]" & vbLf & "Command1=Spotter" & vbLf)
        Dim oIni As New VR.IniFile(sFile)

        Assert.Equal("2", oIni.GetString("SOUND", "sound detail", "x"))
        Assert.Equal(2, oIni.GetInteger("sound", "Sound Detail", 0))
        ' Section and key are cased differently from the file, so the write must replace Command1
        ' in place; the count of four lines below shows no line was added.
        oIni.WriteString("commands CALL", "command1", "Hey spotter")
        Assert.Equal("Hey spotter", oIni.GetString("COMMANDS call", "Command1", "x"))
        Assert.Equal(4, File.ReadAllLines(sFile).Length)
        Assert.Equal("test", oIni.ShortFileName)
        ' ShortFileName is the bare name without folder or extension, here checked on a
        ' Windows-style path.
        Assert.Equal("Default", New VR.IniFile("C:\Game\SpotterAddon\Profiles\Default.ini").ShortFileName)
    End Sub

    <Fact>
    Public Sub MissingValuesGiveTheDefault()
        File.WriteAllText(sFile, "[A]" & vbLf & "Number=many" & vbLf & "Flag=maybe" & vbLf)
        Dim oIni As New VR.IniFile(sFile)

        Assert.Equal("x", oIni.GetString("A", "Other", "x"))
        Assert.Equal("x", oIni.GetString("B", "Number", "x"))
        ' "many" is no number, so the default 7 comes back.
        Assert.Equal(7, oIni.GetInteger("A", "Number", 7))
        ' "maybe" is no boolean, so the default True comes back.
        Assert.True(oIni.GetBoolean("A", "Flag", True))
        Assert.Equal("x", New VR.IniFile(Path.Combine(sFolder, "none.ini")).GetString("A", "Number", "x"))
    End Sub

    <Fact>
    Public Sub WriteCreatesFileSectionAndKeyAndKeepsOtherLines()
        Dim oIni As New VR.IniFile(sFile)

        oIni.WriteString("A", "One", "1")
        Assert.Equal(New String() {"[A]", "One=1"}, File.ReadAllLines(sFile))
        ' The file is rewritten by hand between writes, so the same IniFile object must read the
        ' file again on each call.
        File.WriteAllText(sFile, "; note" & vbLf & "[A]" & vbLf & "One = 1 " & vbLf & vbLf & "[B]" & vbLf & "X=y" & vbLf)
        oIni.WriteString("a", "Two", "2")
        oIni.WriteString("C", "Three", "3")
        ' Two lands after One, ahead of the blank line closing section A; the new section C goes
        ' at the end; the comment and the spaced "One = 1 " line stay as they were.
        Assert.Equal(New String() {"; note", "[A]", "One = 1 ", "Two=2", "", "[B]", "X=y", "[C]", "Three=3"}, File.ReadAllLines(sFile))
    End Sub

    <Fact>
    Public Sub NothingRemovesTheKey()
        File.WriteAllText(sFile, "[A]" & vbLf & "One=1" & vbLf & "Two=2" & vbLf)
        Dim oIni As New VR.IniFile(sFile)

        oIni.WriteString("A", "one", Nothing)
        Assert.Equal(New String() {"[A]", "Two=2"}, File.ReadAllLines(sFile))
        Call New VR.IniFile(Path.Combine(sFolder, "none.ini")).WriteString("A", "One", Nothing)
        ' Removing a key from a missing file does not create that file.
        Assert.False(File.Exists(Path.Combine(sFolder, "none.ini")))
    End Sub

    <Fact>
    Public Sub BooleansAndIntegersAreWrittenAsNumbers()
        Dim oIni As New VR.IniFile(sFile)

        oIni.WriteBoolean("A", "On", True)
        oIni.WriteBoolean("A", "Off", False)
        oIni.WriteInteger("A", "Count", -3)
        ' True and False are stored as 1 and 0.
        Assert.Equal(New String() {"[A]", "On=1", "Off=0", "Count=-3"}, File.ReadAllLines(sFile))
        Assert.True(oIni.GetBoolean("A", "On", False))
        Assert.False(oIni.GetBoolean("A", "Off", True))
        Assert.Equal(-3, oIni.GetInteger("A", "Count", 0))
    End Sub

    <Fact>
    Public Sub SectionDataKeepsFileOrderAndIsEmptyWhenMissing()
        File.WriteAllText(sFile, "[COMMANDS call]" & vbLf & "Command2=B" & vbLf & vbLf & "Command1=A" & vbLf & "[Next]" & vbLf & "X=1" & vbLf)
        Dim oIni As New VR.IniFile(sFile)

        ' Lines come back whole, as name=value, in file order, and the blank line is skipped.
        Assert.Equal(New String() {"Command2=B", "Command1=A"}, oIni.GetSectionData("commands call"))
        Assert.Empty(oIni.GetSectionData("Missing"))
        Assert.Empty(New VR.IniFile(Path.Combine(sFolder, "none.ini")).GetSectionData("Next"))
    End Sub

End Class
