' Drives a program as AutoCAD's LISP does: writes form.cfg (and CONFIG.dpc) into the program's folder,
' lays out the install files, starts the program's own Form1, acts on the screen it opens and reads
' the answer files back. The tests run in the programs' folder, so Application.StartupPath is theirs.
Imports System.Data.SqlServerCe
Imports System.Linq

Public Module Host

    Public ReadOnly Folder As String = Application.StartupPath

    ' LORMETRA.SDF as the build made it, read before any test runs a screen that stores defaults.
    Private ReadOnly BuiltData As Byte() = File.ReadAllBytes(Path.Combine(Folder, "LORMETRA.SDF"))

    Private ReadOnly AnswerFiles As String() = {"resp.dpc", "resp2.dpc", "cancela.cfg", "pause.cfg", "resposta.cfg", "espera.cfg", "xey.cfg", "config.dpc", "leitos.dpc"}

    ' Runs start until it closes; act gets the screen it opened. Returns that screen, or Nothing when
    ' start opened none (it is then closed here).
    Public Function Run(start As Form, screenName As String, code As String, act As Action(Of Form)) As Form
        For Each name In AnswerFiles
            File.Delete(Path.Combine(Folder, name))
        Next
        File.WriteAllText(Path.Combine(Folder, "form.cfg"), screenName & vbCrLf)
        If code IsNot Nothing Then File.WriteAllText(Path.Combine(Folder, "CONFIG.dpc"), code & vbCrLf)
        LayOut(code)

        Dim screen As Form = Nothing
        Dim failure As Exception = Nothing
        Dim onError As Threading.ThreadExceptionEventHandler =
            Sub(sender, e)
                failure = e.Exception
                For Each open In Application.OpenForms.Cast(Of Form)().ToList()
                    open.Close()
                Next
            End Sub
        Dim onIdle As EventHandler =
            Sub()
                If screen IsNot Nothing Then Return
                screen = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot start AndAlso f.Visible)
                If screen IsNot Nothing Then
                    Try
                        act(screen)
                    Catch failed As Exception
                        onError(Nothing, New Threading.ThreadExceptionEventArgs(failed))
                    End Try
                ElseIf start.Visible Then
                    start.Close()
                End If
            End Sub
        Dim limit As New Timer With {.Interval = 30000}
        AddHandler limit.Tick, Sub() onError(Nothing, New Threading.ThreadExceptionEventArgs(New TimeoutException(screenName)))
        AddHandler Application.Idle, onIdle
        AddHandler Application.ThreadException, onError
        Try
            limit.Start()
            Application.Run(start)
        Finally
            limit.Dispose()
            RemoveHandler Application.Idle, onIdle
            RemoveHandler Application.ThreadException, onError
        End Try
        If failure IsNot Nothing Then Throw New Exception(screenName & " failed", failure)
        Return screen
    End Function

    ' Lays out the install as the start script does (stubs/autocad.sh --layout), for this code.
    Public Sub LayOut(code As String)
        Directory.SetCurrentDirectory(Folder)
        Dim script = Path.Combine(Folder, "..", "..", "..", "..", "stubs", "autocad.sh")
        Using layout = Process.Start("bash", String.Format("""{0}"" --layout ""{1}"" ""{2}""", script, Folder, code))
            layout.WaitForExit()
        End Using
    End Sub

    ' The lines of an answer file (written in the ANSI code page), or Nothing when it is missing.
    Public Function Answer(name As String) As String()
        Dim file = Path.Combine(Folder, name)
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file, Text.Encoding.GetEncoding(1252)), Nothing)
    End Function

    ' Puts LORMETRA.SDF back as the build made it, so a test starts from the data script's defaults.
    Public Sub FreshData()
        File.WriteAllBytes(Path.Combine(Folder, "LORMETRA.SDF"), BuiltData)
    End Sub

    ' Runs SQL on the programs' LORMETRA.SDF with @p0, @p1, ... and returns the first row's columns.
    Public Function Sql(command As String, ParamArray values As String()) As String()
        Using conn As New SqlCeConnection("data source=" & Folder & "\LORMETRA.SDF"), cmd As New SqlCeCommand(command, conn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            conn.Open()
            Using reader = cmd.ExecuteReader()
                If Not reader.Read() Then Return Nothing
                Return Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader(i).ToString()).ToArray()
            End Using
        End Using
    End Function

    Public Function Find(Of T As Control)(screen As Form, name As String) As T
        Return DirectCast(screen.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Combo(screen As Form, name As String) As ComboBox
        Return Find(Of ComboBox)(screen, name)
    End Function

    ' Selects the item of a screen's list whose text is this one.
    Public Sub Choose(screen As Form, name As String, text As String)
        Combo(screen, name).SelectedIndex = Combo(screen, name).FindStringExact(text)
    End Sub

    Public Sub Press(screen As Form, button As String)
        Find(Of Button)(screen, button).PerformClick()
    End Sub

End Module
