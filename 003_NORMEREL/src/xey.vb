Imports System.IO

Public Class xey

    ''' <summary>
    ''' xey.cfg holds one line, the width (larg) that eletrocalha's OK chose.
    ''' </summary>
    Private Sub xey_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the first line is read. A missing file leaves the label as the form has it, and an
        ' empty file shows "Largura: " with nothing after it.
        Dim arq As String = My.Application.Info.DirectoryPath & "\xey.cfg"
        If File.Exists(arq) Then
            Dim r As StreamReader = New StreamReader(arq)
            largura.Text = "Largura: " & r.ReadLine
            r.Close()
        End If
    End Sub

    ''' <summary>
    ''' Cancel writes 1 to both cancela.cfg and pause.cfg and no resp.dpc, so the caller gets no X
    ''' or Y.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim arqresp As Object
        Dim filename As Object
        filename = My.Application.Info.DirectoryPath & "\cancela.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        filename = My.Application.Info.DirectoryPath & "\pause.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        Close()

    End Sub

    ''' <summary>
    ''' OK writes 0 to cancela.cfg and 1 to pause.cfg, then the reply itself.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim arqresp As Object
        Dim filename As Object
        filename = My.Application.Info.DirectoryPath & "\cancela.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("0")
        arqresp.Close()

        filename = My.Application.Info.DirectoryPath & "\pause.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        ' resp.dpc: OK, then X and Y.
        filename = My.Application.Info.DirectoryPath & "\resp.dpc"
        ' There is no resp2.dpc on this screen. The whole answer is in resp.dpc, with "OK" as its
        ' first line ahead of the values.
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("OK")
        ' X and Y go out exactly as typed, one line each; an empty box gives an empty line.
        arqresp.WriteLine(X.Text)
        arqresp.WriteLine(Y.Text)
        arqresp.Close()

        Close()

    End Sub

End Class
