''' <summary>
''' Shows the application's title, version and description from its assembly information; its one
''' button writes a Cancel answer and closes the window.
''' </summary>
Public Class sobre

    Private Sub sobre_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title
        Label2.Text = "Versão " & My.Application.Info.Version.ToString
        Label3.Text = My.Application.Info.Description
    End Sub

    ''' <summary>
    ''' The only button answers as a Cancel: 1 to both cancela.cfg and pause.cfg.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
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

End Class
