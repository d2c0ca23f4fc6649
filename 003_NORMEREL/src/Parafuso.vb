''' <summary>
''' A selection form that reports the user's choice through files in the application folder, then
''' closes. ListBox1 and ListBox3 each drive a partner list, ListBox2 and ListBox4, to the same row.
''' Confirming writes 0 to cancela.cfg, 1 to pause.cfg, and four lines to resp.dpc. Cancelling
''' writes 1 to both .cfg files and leaves resp.dpc untouched.
''' </summary>
Public Class Parafuso

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The partner list must hold at least as many items as ListBox1, because an index past its
        ' count throws.
        ListBox2.SelectedIndex = ListBox1.SelectedIndex
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        ListBox4.SelectedIndex = ListBox3.SelectedIndex
    End Sub

    Private Sub Parafuso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting row 0 fires the change handlers, so the partner lists start on row 0 too.
        ListBox1.SelectedIndex = 0
        ListBox3.SelectedIndex = 0

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cancela, cancela2, resposta, resposta2, fs, fs2

        cancela = My.Application.Info.DirectoryPath & "\cancela.cfg"
        fs = CreateObject("Scripting.FileSystemObject")
        ' True makes CreateTextFile overwrite any earlier file.
        cancela2 = fs.CreateTextFile(cancela, True)
        cancela2.WriteLine("0")
        cancela2.Close()

        cancela = My.Application.Info.DirectoryPath & "\pause.cfg"
        fs = CreateObject("Scripting.FileSystemObject")
        cancela2 = fs.CreateTextFile(cancela, True)
        cancela2.WriteLine("1")
        cancela2.Close()


        resposta = My.Application.Info.DirectoryPath & "\resp.dpc"
        fs2 = CreateObject("Scripting.FileSystemObject")
        resposta2 = fs2.CreateTextFile(resposta, True)
        resposta2.WriteLine("OK")
        ' If the partner lists show "A" and "B", this writes "DP614-AB".
        resposta2.WriteLine("DP614-" & ListBox2.Text & ListBox4.Text)
        resposta2.WriteLine(ListBox1.Text & "x" & ListBox3.Text)
        resposta2.WriteLine(escolha.Text)
        resposta2.Close()

        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim cancela, cancela2, fs

        cancela = My.Application.Info.DirectoryPath & "\cancela.cfg"
        fs = CreateObject("Scripting.FileSystemObject")
        cancela2 = fs.CreateTextFile(cancela, True)
        cancela2.WriteLine("1")
        cancela2.Close()

        cancela = My.Application.Info.DirectoryPath & "\pause.cfg"
        fs = CreateObject("Scripting.FileSystemObject")
        cancela2 = fs.CreateTextFile(cancela, True)
        cancela2.WriteLine("1")
        cancela2.Close()



        Me.Close()
    End Sub

End Class
