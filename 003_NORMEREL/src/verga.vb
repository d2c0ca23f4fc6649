''' <summary>
''' Dialog form that reports its outcome only through text files beside the executable, each
''' overwritten on every close. Cancelling writes 1 to both cancela.cfg and pause.cfg. Confirming
''' writes 0 to cancela.cfg, 1 to pause.cfg and the chosen options to resp.dpc. The checkbox
''' handlers keep the dependent controls enabled or visible to match their boxes, and Load sets the
''' starting state.
''' </summary>
Public Class verga
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim meuarq
        Dim arquivo As Object = My.Application.Info.DirectoryPath + "\cancela.cfg"
        Dim fso As Object = CreateObject("Scripting.FileSystemObject")
        ' CreateTextFile with True overwrites any existing file, so each click replaces the
        ' earlier flag rather than appending to it.
        meuarq = fso.CreateTextFile(arquivo, True)
        meuarq.WriteLine("1")
        meuarq.Close()
        arquivo = My.Application.Info.DirectoryPath + "\pause.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        meuarq = fso.CreateTextFile(arquivo, True)
        meuarq.WriteLine("1")
        meuarq.Close()
        Me.Close()
    End Sub

    Private Sub CheckBox2_click(sender As Object, e As EventArgs) Handles CheckBox2.Click
        If CheckBox2.Checked = True Then
            compr.Enabled = False
            Label1.Enabled = False
        Else
            compr.Enabled = True
            Label1.Enabled = True
        End If
    End Sub

    Private Sub CheckBox1_click(sender As System.Object, e As System.EventArgs) Handles CheckBox1.Click
        Select Case CheckBox1.Checked
            Case False
                ComboBox1.Visible = False
                Label3.Visible = False
            Case True
                ComboBox1.Visible = True
                Label3.Visible = True
        End Select
    End Sub
    Private Sub verga_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ListBox1.SelectedIndex = 0
        ' Setting Checked in code raises no Click event, so Load sets the visibility directly;
        ' with CheckBox1 just cleared, only the False branch can run.
        CheckBox2.Checked = False
        CheckBox1.Checked = False
        Select Case CheckBox1.Checked
            Case False
                ComboBox1.Visible = False
                Label3.Visible = False
            Case True
                ComboBox1.Visible = True
                Label3.Visible = True
        End Select
        ' A SelectedIndex of 0 needs at least one item in the list, or an
        ' ArgumentOutOfRangeException is thrown.
        ComboBox1.SelectedIndex = 0
        escolha.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim meuarq2, fso2, meuarq
        Dim arquivo As Object = My.Application.Info.DirectoryPath + "\cancela.cfg"
        Dim verificar
        Dim fso As Object = CreateObject("Scripting.FileSystemObject")
        meuarq = fso.CreateTextFile(arquivo, True)
        meuarq.WriteLine("0")
        meuarq.Close()
        arquivo = My.Application.Info.DirectoryPath + "\pause.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        meuarq = fso.CreateTextFile(arquivo, True)
        meuarq.WriteLine("1")
        meuarq.Close()
        verificar = My.Application.Info.DirectoryPath + "\resp.dpc"
        fso2 = CreateObject("Scripting.FileSystemObject")
        ' Lines go out in a fixed order: OK, the CheckBox2 flag, compr, ListBox1, escolha, the
        ' CheckBox1 flag, then ComboBox1. With both boxes cleared, the second and sixth lines are
        ' 0.
        meuarq2 = fso2.CreateTextFile(verificar, True)
        meuarq2.WriteLine("OK")
        If CheckBox2.Checked = False Then
            meuarq2.WriteLine("0")
        ElseIf CheckBox2.Checked = True Then
            meuarq2.WriteLine("1")
        End If
        ' The compr text is written even when CheckBox2 has disabled it, so the flag on the line
        ' before tells whether it applies.
        meuarq2.WriteLine(compr.Text)
        meuarq2.WriteLine(ListBox1.Text)
        meuarq2.WriteLine(escolha.Text)
        If CheckBox1.Checked = False Then
            meuarq2.WriteLine("0")
        ElseIf CheckBox1.Checked = True Then
            meuarq2.WriteLine("1")
        End If
        meuarq2.WriteLine(ComboBox1.Text)
        meuarq2.Close()
        Me.Close()

    End Sub

End Class
