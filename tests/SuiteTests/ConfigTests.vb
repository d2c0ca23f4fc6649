' 002_config as its installer runs it: config.exe (Module1.Main) in a process of its own, since Mono
' reads HOME (HKEY_CURRENT_USER's store) at a process's start, so each test has its own registry
' store in a temp folder, the AutoCAD values laid by `stubs/autocad.sh config --registry`. Mono's
' trace tells the message box's text; xdotool presses Return on it so that the run goes on.
Imports System.Linq
Imports System.Threading.Tasks
Imports Xunit

Public Class ConfigTests
    Implements IDisposable

    Private Const Warning = "O Programa NORMEREL requer AutoCAD 2014 ou superior instalado no computador."
    Private ReadOnly Store As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly Acad As String = Path.Combine(Store, "AutoCAD 2021")
    Private ReadOnly Current As String = Directory.CreateDirectory(Path.Combine(Store, "NORMEREL")).FullName

    <Fact>
    Public Sub InstallAppendsTheNormerelBlockEachRun()
        Run("bash", """{0}"" config --registry ""{1}""", Path.Combine(Folder, "..", "..", "..", "..", "stubs", "autocad.sh"), Acad)
        Dim load = Current & "\\carrega.lsp"""
        Dim block = {" ", ";***NORMEREL", "(if (findfile """ & load & ")", "(load """ & load & ")", ")", "(princ)", ";***NORMEREL_FIM;"}
        Assert.DoesNotContain("MessageBox", RunConfig())
        Assert.Equal(block, File.ReadAllLines(Path.Combine(Acad, "support", "acad.lsp")))
        RunConfig()
        Assert.Equal(block.Concat(block), File.ReadAllLines(Path.Combine(Acad, "support", "acad.lsp")))
    End Sub

    <Fact>
    Public Sub NoAutoCadRegisteredWarnsAndWritesNothing()
        Directory.CreateDirectory(Path.Combine(Acad, "support"))
        Dim shown = RunConfig().Split({vbLf}, StringSplitOptions.None).Where(Function(line) line.Contains("MessageBox:Show")).ToArray()
        Assert.Equal(2, shown.Length) ' ENTER and LEAVE: the box was closed with OK (result=1)
        Assert.Contains("ENTER: ", shown(0))
        Assert.Contains(":" & Warning & "], [STRING:", shown(0))
        Assert.EndsWith("result=1", shown(1))
        Assert.Empty(Directory.GetFiles(Store, "*", SearchOption.AllDirectories).Where(Function(f) Not f.Contains(".mono")))
    End Sub

    ' Runs config.exe from the current folder on this store, pressing Return on any box it shows;
    ' returns what Mono's trace of MessageBox.Show printed, after checking the program ended well.
    Private Function RunConfig() As String
        Return Run("mono", "--trace=M:System.Windows.Forms.MessageBox:Show ""{0}""", Path.Combine(Folder, "config.exe"))
    End Function

    Private Function Run(program As String, arguments As String, ParamArray values As Object()) As String
        Dim start As New ProcessStartInfo(program, String.Format(arguments, values)) With {
            .UseShellExecute = False, .WorkingDirectory = Current, .RedirectStandardOutput = True, .RedirectStandardError = True}
        start.EnvironmentVariables("HOME") = Store
        start.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(Store, ".mono", "registry")
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using running = Process.Start(start)
            Dim output = running.StandardOutput.ReadToEndAsync(), errors = running.StandardError.ReadToEndAsync()
            Dim limit = DateTime.Now.AddSeconds(60)
            While Not running.WaitForExit(300) AndAlso DateTime.Now < limit
                Using press = Process.Start("bash", "-c ""for w in $(xdotool search --onlyvisible --name '^config$'); do timeout 5 xdotool windowfocus --sync $w key Return; done""")
                    press.WaitForExit()
                End Using
            End While
            If Not running.HasExited Then running.Kill()
            running.WaitForExit()
            Assert.True(running.ExitCode = 0, program & " failed: " & output.Result & errors.Result)
            Return output.Result & errors.Result
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Store, True)
    End Sub

End Class
