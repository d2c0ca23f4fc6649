''' <summary>
''' Lets the user choose an option for one of three product forms. Each of the first three buttons
''' writes its combo box text to config.dpc in the application folder, opens the matching form
''' modally and closes this form when that form returns. The fourth button only closes. The file
''' written here is config.dpc, not the form.cfg that Form1 reads.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim file = My.Application.Info.DirectoryPath & "\config.dpc"
        With (CreateObject("Scripting.FileSystemObject"))
            ' Passing True makes CreateTextFile overwrite any existing file, so only the latest
            ' choice is kept, as a single line.
            With (.CreateTextFile(file, True))
                .WriteLine(CbLeitos.Text)
                .Close()
            End With
        End With
        Dim leitos As New Leitos()
        leitos.ShowDialog()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim file = My.Application.Info.DirectoryPath & "\config.dpc"
        With (CreateObject("Scripting.FileSystemObject"))
            With (.CreateTextFile(file, True))
                .WriteLine(CbEletroCalhas.Text)
                .Close()
            End With
        End With
        Dim eletroCalhas As New EletroCalhas()
        eletroCalhas.ShowDialog()
        Me.Close()
        
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim file = My.Application.Info.DirectoryPath & "\config.dpc"
        With (CreateObject("Scripting.FileSystemObject"))
            With (.CreateTextFile(file, True))
                .WriteLine(CbPerfilados.Text)
                .Close()
            End With
        End With
        Dim perfilados As New Perfilados()
        perfilados.ShowDialog()
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting index 0 needs each combo box to hold at least one item, or an exception is
        ' thrown.
        CbPerfilados.SelectedIndex = 0
        CbLeitos.SelectedIndex = 0
        CbEletroCalhas.SelectedIndex = 0
    End Sub
End Class
