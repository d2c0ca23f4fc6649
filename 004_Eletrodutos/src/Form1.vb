Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the first line of form.cfg is read, and it must exactly match one of the two
        ' dialogs' ASCII keys. A missing or empty file, or any other name, leaves this form open.
        Dim sFile As String
        sFile = Application.StartupPath & "\form.cfg"

        Dim sr As System.IO.StreamReader
        If System.IO.File.Exists(sFile) Then
            sr = New System.IO.StreamReader(sFile)
            Dim sName As String = sr.ReadLine()
            sr.Close()

            Select Case sName
                Case "conexoes"
                    Dim conexoes As New Conexões
                    conexoes.ShowDialog()
                    Me.Close()
                Case "conexoescaixas"
                    Dim caixas As New ConexõesCaixas
                    caixas.ShowDialog()
                    Me.Close()
            End Select
        End If

    End Sub

End Class
