' Lets the user pick a conduit or reducer type and one or two sizes, with the lists chosen by a
' code read from the first line of CONFIG.dpc beside the executable. Load fills the type and first
' size lists for that code and shows its picture. For code DP011, each change of the first size
' rebuilds the second list. OK writes the choices to resposta.cfg, then sets cancela.cfg to 0;
' cancel sets it to 1. Both buttons then set espera.cfg to 1 and close the form, which disposes
' the picture.
Imports System.Data.SqlServerCe
Imports System.Windows.Forms
Imports System.IO
Public Class Conexões
    ''' <summary>
    ''' Holds the first line of CONFIG.dpc. It stays Nothing when that file is absent, so every code
    ''' comparison fails and the default size list is used.
    ''' </summary>
    Dim codigo As String
    Private Sub Conexões_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CbTipo.Items.Clear()
        CbTipo.Items.Add("Eletroduto Galv. Fogo RR NBR5597 NPT")
        CbTipo.Items.Add("Eletroduto Galv. Fogo RR NBR5598 BSP")
        CbTipo.Items.Add("Eletroduto Zincado Pesado")
        CbTipo.Items.Add("Eletroduto Zincado Semi-Pesado")
        CbTipo.Items.Add("Eletroduto Zincado Médio")
        CbTipo.Items.Add("Eletroduto Zincado Leve")
        CbTipo.Items.Add("Eletroduto Alumínio")
        CbTipo.Items.Add("Eletroduto Aço Inox")
        CbTipo.Items.Add("Eletroduto PVC")
        CbTipo.Items.Add("Eletroduto Aço Carbono Preto")

        ' Selecting the first entry keeps CbTipo.Text from being empty when Button1 writes it.
        CbTipo.SelectedIndex = 0

        Dim arquivo As String
        arquivo = Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(arquivo) Then
            Dim arquivo_ass As StreamReader = New StreamReader(arquivo)
            ' Only the first line is read, and any further lines are ignored.
            Me.codigo = (arquivo_ass.ReadLine())
            arquivo_ass.Close()
        End If
        Dim Figura As String
        Figura = Application.StartupPath & "\IMAGENS\SELECT\" & codigo & "a.jpg"
        ' Image.FromFile keeps the image file locked until the image is disposed at close. A code
        ' without a picture shows none.
        If System.IO.File.Exists(Figura) Then
            PictureBox1.Image = Image.FromFile(Figura)
        End If

        LbMedida1.Items.Clear()

        ' DP011 replaces the conduit types with reducer types and starts at 3/4, because the
        ' second list must hold a smaller size and nothing is listed below 1/2.
        If codigo = "DP011" Then
            LbMedida1.Items.Add("3/4")
            LbMedida1.Items.Add("1")
            LbMedida1.Items.Add("1 1/4")
            LbMedida1.Items.Add("1 1/2")
            LbMedida1.Items.Add("2")
            LbMedida1.Items.Add("2 1/2")
            LbMedida1.Items.Add("3")
            LbMedida1.Items.Add("4")

            CbTipo.Items.Clear()
            CbTipo.Items.Add("Bucha de Redução em AL. com rosca NPT")
            CbTipo.Items.Add("Bucha de Redução em AL. com rosca BSP")
            CbTipo.Items.Add("Bucha de Redução em AL. sem rosca")
            CbTipo.SelectedIndex = 0
        ElseIf codigo = "DP014" Then
            LbMedida1.Items.Clear()
            LbMedida1.Items.Add("1/2")
            LbMedida1.Items.Add("3/4")
            LbMedida1.Items.Add("1")
        Else
            LbMedida1.Items.Add("1/2")
            LbMedida1.Items.Add("3/4")
            LbMedida1.Items.Add("1")
            LbMedida1.Items.Add("1 1/4")
            LbMedida1.Items.Add("1 1/2")
            LbMedida1.Items.Add("2")
            LbMedida1.Items.Add("2 1/2")
            LbMedida1.Items.Add("3")
            LbMedida1.Items.Add("4")
        End If

        ' Changing the selection from none to the first item raises
        ' LbMedida1_SelectedIndexChanged, so for DP011 the second list is filled before the form
        ' appears.
        LbMedida1.SelectedIndex = 0

        If codigo = "DP011" Then
            LbMedida2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' For DP011 the second list holds every listed size strictly smaller than the first. For
    ''' example, "1 1/2" gives 1/2, 3/4, 1 and 1 1/4. For any other code the second list is left
    ''' unchanged.
    ''' </summary>
    Private Sub LbMedida1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbMedida1.SelectedIndexChanged
        If codigo = "DP011" Then
            LbMedida2.Visible = True


            Select Case LbMedida1.Text
                Case "3/4"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                Case "1"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                    LbMedida2.Items.Add("3/4")
                Case "1 1/4"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                    LbMedida2.Items.Add("3/4")
                    LbMedida2.Items.Add("1")
                Case "1 1/2"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                    LbMedida2.Items.Add("3/4")
                    LbMedida2.Items.Add("1")
                    LbMedida2.Items.Add("1 1/4")
                Case "2"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                    LbMedida2.Items.Add("3/4")
                    LbMedida2.Items.Add("1")
                    LbMedida2.Items.Add("1 1/4")
                    LbMedida2.Items.Add("1 1/2")
                Case "2 1/2"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                    LbMedida2.Items.Add("3/4")
                    LbMedida2.Items.Add("1")
                    LbMedida2.Items.Add("1 1/4")
                    LbMedida2.Items.Add("1 1/2")
                    LbMedida2.Items.Add("2")
                Case "3"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                    LbMedida2.Items.Add("3/4")
                    LbMedida2.Items.Add("1")
                    LbMedida2.Items.Add("1 1/4")
                    LbMedida2.Items.Add("1 1/2")
                    LbMedida2.Items.Add("2")
                    LbMedida2.Items.Add("2 1/2")
                Case "4"
                    LbMedida2.Items.Clear()
                    LbMedida2.Items.Add("1/2")
                    LbMedida2.Items.Add("3/4")
                    LbMedida2.Items.Add("1")
                    LbMedida2.Items.Add("1 1/4")
                    LbMedida2.Items.Add("1 1/2")
                    LbMedida2.Items.Add("2")
                    LbMedida2.Items.Add("2 1/2")
                    LbMedida2.Items.Add("3")
            End Select
            ' Every first size offered under DP011 matches a case with at least one entry, so
            ' index 0 always exists here. The smallest reduction becomes the default.
            LbMedida2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' resposta.cfg gets three lines in a fixed order: first size, second size, type. The second
    ''' line can be empty when the second list was never filled. The answer file is written
    ''' completely before espera.cfg is set to 1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim objFSO, objTextFile, Arquivo

        '///////// Exibe os dados na Saida de texto ok 
        Arquivo = My.Application.Info.DirectoryPath & "\resposta.cfg"
        ' The FileSystemObject is late-bound through COM. CreateTextFile with True overwrites any
        ' existing file instead of failing.
        objFSO = CreateObject("Scripting.FileSystemObject")
        objTextFile = objFSO.CreateTextFile(Arquivo, True)
        objTextFile.WriteLine(LbMedida1.Text)
        objTextFile.WriteLine(LbMedida2.Text)
        objTextFile.WriteLine(CbTipo.Text)
        objTextFile.Close()

        Arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objTextFile = objFSO.CreateTextFile(Arquivo, True)
        objTextFile.WriteLine("0")
        objTextFile.Close()

        Arquivo = My.Application.Info.DirectoryPath & "\espera.cfg"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objTextFile = objFSO.CreateTextFile(Arquivo, True)
        objTextFile.WriteLine("1")
        objTextFile.Close()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling leaves resposta.cfg as it was, so an answer from an earlier run may still be in
    ''' it. Only cancela.cfg set to 1 marks the cancel.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim objFSO, objTextFile, Arquivo

        Arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objTextFile = objFSO.CreateTextFile(Arquivo, True)
        objTextFile.WriteLine("1")
        objTextFile.Close()

        Arquivo = My.Application.Info.DirectoryPath & "\espera.cfg"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objTextFile = objFSO.CreateTextFile(Arquivo, True)
        objTextFile.WriteLine("1")
        objTextFile.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting Image to Nothing after Dispose keeps the PictureBox from referring to a disposed
    ''' image.
    ''' </summary>
    Private Sub Conexões_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
    End Sub
End Class
