''' <summary>
''' Picks the startup screen from form.cfg beside the executable: the name on its first line selects
''' one of five forms, which is shown modally, and this form closes once that dialog returns. With
''' no file, or an unknown name, this form stays open as usual.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the first line of form.cfg is read, and it must exactly match one of the form
        ' names below.
        Dim sFile As String
        sFile = Application.StartupPath & "\form.cfg"

        Dim sr As System.IO.StreamReader
        If System.IO.File.Exists(sFile) Then
            sr = New System.IO.StreamReader(sFile)
            ' An empty file makes ReadLine return Nothing, which matches none of the cases below.
            Dim sName As String = sr.ReadLine()
            sr.Close()

            Select Case sName
                Case "Leitos"
                    Dim leitos As New Leitos
                    leitos.ShowDialog()
                    ' ShowDialog blocks until the chosen form is dismissed, so this form closes
                    ' only afterwards.
                    Me.Close()
                Case "Perfilados"
                    Dim perfilados As New Perfilados
                    perfilados.ShowDialog()
                    Me.Close()
                Case "EletroCalhas"
                    Dim eletroCalhas As New EletroCalhas
                    eletroCalhas.ShowDialog()
                    Me.Close()
                Case "Form2"
                    Dim form2 As New Form2
                    form2.ShowDialog()
                    Me.Close()
                Case "Geral"
                    Dim geral As New Geral
                    geral.ShowDialog()
                    Me.Close()
                Case Else

            End Select
        End If


    End Sub


End Class
