' A Windows form that lets the user pick one of two opposite options and records the choice, plus
' a confirmation, in small text files beside the executable. On load it reads a size from
' junc.dpc, which is shown in the title, and a type from tipo.dpc, then checks CheckBox1. Each
' checkbox handler overwrites resp2.dpc and sets the other box to the opposite state. The button
' writes cancela.cfg, pause.cfg and resp.dpc, then closes the form.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.IO

Public Class junc3
    Dim conn As New SqlCeConnection
    Dim codigo As String
    Dim aba, tipo, caminho_support, caminho_files As String
    Dim qtde As Int32
    Dim codigo1, codigo2, codigo3, codigo4 As String


    ''' <summary>
    ''' Checking this box overwrites resp2.dpc with "Tala". Unchecking it checks CheckBox2, whose
    ''' handler then writes "Emenda", so the file follows whichever box is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Dim arquivo3, r3 As Object
            Dim caminho3 As Object = (My.Application.Info.DirectoryPath & "\resp2.dpc")
            r3 = CreateObject("Scripting.FileSystemObject")
            arquivo3 = r3.CreateTextFile(caminho3, True)
            arquivo3.WriteLine("Tala")
            arquivo3.close
            ' This raises CheckBox2's handler, which takes its Else branch and sets this box to
            ' True again. The box is already True, so no further event fires and the chain stops.
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Same logic as CheckBox1's handler, but it writes "Emenda".
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            Dim arquivo3, r3 As Object
            Dim caminho3 As Object = (My.Application.Info.DirectoryPath & "\resp2.dpc")
            r3 = CreateObject("Scripting.FileSystemObject")
            arquivo3 = r3.CreateTextFile(caminho3, True)
            arquivo3.WriteLine("Emenda")
            arquivo3.close
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub junc3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim caminho_support As String = ("" & Application.StartupPath & "\junc.dpc")
        Dim caminho_files As String
        ' If the file is missing, aba stays Nothing and the title shows an empty size.
        If System.IO.File.Exists(caminho_support) = True Then
            Dim leitor2 As StreamReader = New StreamReader(caminho_support)
            ' Only the first line of the file is read.
            aba = leitor2.ReadLine()
            leitor2.Close()
        End If
        caminho_files = ("" & Application.StartupPath & "\tipo.dpc")
        If System.IO.File.Exists(caminho_files) = True Then
            Dim leitor3 As StreamReader = New StreamReader(caminho_files)
            tipo = leitor3.ReadLine()
            leitor3.Close()
        End If
        Me.Text = "Junções para Eletrocalhas de " & aba & " MM"
        ' This makes "Tala" the default choice. resp2.dpc is written only if this call actually
        ' changes the box's state.
        CheckBox1.Checked = True
    End Sub

    ''' <summary>
    ''' Each of the three files is overwritten with a fixed value before the form closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim arquivo, r, arquivo2 As Object
        Dim caminho2 As Object = (My.Application.Info.DirectoryPath & "\cancela.cfg")
        Dim caminho As Object
        Dim r2 As Object = CreateObject("Scripting.FileSystemObject")
        arquivo2 = r2.CreateTextFile(caminho2, True)
        arquivo2.WriteLine("0")
        arquivo2.Close()
        caminho2 = (My.Application.Info.DirectoryPath & "\pause.cfg")
        r2 = CreateObject("Scripting.FileSystemObject")
        arquivo2 = r2.CreateTextFile(caminho2, True)
        arquivo2.WriteLine("1")
        arquivo2.Close()
        caminho = (My.Application.Info.DirectoryPath & "\resp.dpc")
        r = CreateObject("Scripting.FileSystemObject")
        arquivo = r.CreateTextFile(caminho, True)
        arquivo.WriteLine("OK")
        arquivo.close
        Me.Close()
    End Sub

End Class
