''' <summary>
''' Prepares the form when it loads by preselecting list entries and a tab, and offers two buttons
''' that close it.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Puts the Leitos tab's boxes on their defaults when the form opens.
    ''' </summary>
    Private Sub TabPage3_Defaults(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Indexes are zero-based, so 2 picks the third entry and 0 the first.
        larg.SelectedIndex = 2
        aba.SelectedIndex = 0
        chapa.SelectedIndex = 1
        tipoaba.SelectedIndex = 0
        acab.SelectedIndex = 2
        tampas.SelectedIndex = 0
        montagem.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Index 2 shows the third tab when the form opens.
        TabControl1.SelectedIndex = 2
    End Sub
End Class
