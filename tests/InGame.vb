Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The programs find their files from Application.StartupPath, which under Mono is the folder of
''' the process's first argument, not the test's. A test that drives a program through its forms
''' therefore runs its own body again in a child process, started from a copy of the test output
''' one folder below a new stand-in game folder copied from stubs/game.
''' </summary>
Public Module InGame
    Public ReadOnly RepoRoot As String = If(Environment.GetEnvironmentVariable("IN_GAME_REPO"), Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..")))

    ''' <summary>
    ''' In the test runner: runs the calling test in a child process with its executable folder
    ''' at sExeFolder inside the game folder, fails when the child fails, and returns True. In
    ''' the child: returns False, so the test's body runs there.
    ''' </summary>
    Public Function RunInGame(ByVal oTest As Object, ByVal sExeFolder As String, <CallerMemberName> Optional ByVal sMethod As String = "") As Boolean
        If Environment.GetEnvironmentVariable("IN_GAME_REPO") IsNot Nothing Then Return False
        Dim sGame As String = Path.Combine(Path.GetTempPath(), "game-" & Guid.NewGuid().ToString("N"))
        Dim sExe As String = Path.Combine(sGame, sExeFolder)
        CopyFolder(Path.Combine(RepoRoot, "stubs", "game"), sGame)
        CopyFolder(AppDomain.CurrentDomain.BaseDirectory, sExe)
        Dim oStart As New ProcessStartInfo("mono", """" & Path.Combine(sExe, "Tests.exe") & """ " & oTest.GetType().FullName & " " & sMethod)
        oStart.UseShellExecute = False
        oStart.RedirectStandardOutput = True
        oStart.WorkingDirectory = sExe
        oStart.EnvironmentVariables("IN_GAME_REPO") = RepoRoot
        oStart.EnvironmentVariables("MONO_IOMAP") = "all"
        oStart.EnvironmentVariables("XDG_DATA_HOME") = sGame
        Using oChild As Process = Process.Start(oStart)
            Dim tOutput As Threading.Tasks.Task(Of String) = oChild.StandardOutput.ReadToEndAsync()
            If Not oChild.WaitForExit(120000) Then oChild.Kill()
            oChild.WaitForExit()
            Assert.True(oChild.ExitCode = 0, tOutput.Result)
        End Using
        Directory.Delete(sGame, True)
        Return True
    End Function

    Private Sub CopyFolder(ByVal sFrom As String, ByVal sTo As String)
        My.Computer.FileSystem.CopyDirectory(sFrom, sTo, True)
    End Sub

    ''' <summary>
    ''' The child's entry point: runs one test method, given as class and method name.
    ''' </summary>
    Public Function Main(ByVal sArgs() As String) As Integer
        Dim oType As Type = Type.GetType(sArgs(0))
        Try
            oType.GetMethod(sArgs(1)).Invoke(Activator.CreateInstance(oType), Nothing)
            Return 0
        Catch ex As TargetInvocationException
            Console.WriteLine(ex.InnerException.ToString())
            Return 1
        End Try
    End Function
End Module
