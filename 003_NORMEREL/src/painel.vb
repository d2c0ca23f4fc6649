''' <summary>
''' Lets the user pick one of three panel sizes and passes the choice on through text files in the
''' application folder. Button1 writes "0" to cancela.cfg, "1" to pause.cfg, the size code to
''' resp2.dpc and "OK" to resp.dpc, then closes. Button2 writes "1" to both .cfg files and closes
''' without writing either .dpc file. The list must be filled and index 0 selected on load, so that
''' the Select Case in Button1 always finds a match.
''' </summary>
Public Class painel

    ''' <summary>
    ''' Set only in Button1_Click from the selected text; if no case matched, it would keep its
    ''' earlier value.
    ''' </summary>
    Dim detresp As String

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim arqresp As Object
        Dim filename As Object
        filename = My.Application.Info.DirectoryPath & "\cancela.cfg"
        ' Passing True to CreateTextFile overwrites any existing file.
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        filename = My.Application.Info.DirectoryPath & "\pause.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        Close()

    End Sub

    Private Sub painel_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' These texts must match the Case strings in Button1_Click exactly, or detresp is not set.
        detalhe.Items.Add("2,20x0,80x0,60")
        detalhe.Items.Add("1,00x0,60x0,25")
        detalhe.Items.Add("0,60x0,40x0,20")
        ' DropDownList blocks typed text, so detalhe.Text is always one of the three items.
        detalhe.DropDownStyle = ComboBoxStyle.DropDownList
        detalhe.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim tmpfilename As Object
        Dim arqtmpfilename As Object
        Dim resp As Object
        Dim arqresp As Object
        Dim filename As Object
        Dim arqfilename As Object
        filename = My.Application.Info.DirectoryPath & "\cancela.cfg"
        arqfilename = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqfilename.WriteLine("0")
        arqfilename.Close()

        filename = My.Application.Info.DirectoryPath & "\pause.cfg"
        arqfilename = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqfilename.WriteLine("1")
        arqfilename.Close()

        ' Example: selecting "1,00x0,60x0,25" writes "painel_60x25x100" to resp2.dpc.
        Select Case detalhe.Text
            Case "2,20x0,80x0,60"
                detresp = "painel_80x60x220"
            Case "1,00x0,60x0,25"
                detresp = "painel_60x25x100"
            Case "0,60x0,40x0,20"
                detresp = "painel_40x20x60"
        End Select

        resp = My.Application.Info.DirectoryPath & "\resp2.dpc"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(resp, True)
        arqresp.WriteLine(detresp)
        arqresp.Close()

        ' resp.dpc is written after resp2.dpc, so by the time it holds "OK" the size code is
        ' already on disk.
        tmpfilename = My.Application.Info.DirectoryPath & "\resp.dpc"
        arqtmpfilename = CreateObject("Scripting.FileSystemObject").CreateTextFile(tmpfilename, True)
        arqtmpfilename.WriteLine("OK")
        arqtmpfilename.Close()
        Close()


    End Sub


End Class
