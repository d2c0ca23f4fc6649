' A WinForms dialog lets the user pick an item from two lists and an option box, then reports the
' choice through small text files in the application folder. On load it reads two folder paths
' from a fixed ini file, then reads a code from verg.cfg. That code chooses the picture, and when
' it is DP609 it also replaces the ListBox1 entries. Button1 writes cancela.cfg as "0", pause.cfg
' as "1" and resp.dpc with the selection. Button2 writes cancela.cfg as "1" and pause.cfg as "1"
' and skips resp.dpc.
Imports System.IO
Imports System.IO.File
Imports System.Math
Imports System.Data.SqlServerCe
Imports System.Windows.Forms

Public Class vergacomp

    ' VARIAVEIS 
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Set from the ListBox2 text. If that text matches none of the three cases, it keeps its
    ''' earlier value, which starts as Nothing.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer
    Dim respverg As String

    Private Sub vergacomp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CAMINHO DO SUPPORT
        Dim caminho As String
        caminho = Application.StartupPath

        'REMOVE \BIN\DEBUG
        qtde = Len(Application.StartupPath)
        ' Drops the last six characters. For example, "C:\P\bin\Debug" has 14 characters, so qtde
        ' becomes 8 and caminho2 becomes "C:\P\bin".
        qtde = qtde - 6

        'RECOLOCA EM CAMINHO
        Dim caminho2 As String
        caminho2 = Mid(caminho, 1, qtde)

        Dim arquivo As String = "C:\NORMEREL\normerel.ini"
        If File.Exists(arquivo) Then
            Dim reader As System.IO.StreamReader = New System.IO.StreamReader(arquivo)
            ' The first ini line is the support folder and the second is the files folder. If the
            ' ini is missing, both stay Nothing.
            caminho_support = reader.ReadLine()
            caminho_files = reader.ReadLine()
            reader.Close()
        End If

        Dim arquivo2 As String
        ' The file name is appended directly, so caminho_files must already end with a separator.
        arquivo2 = caminho_files + "verg.cfg"
        If File.Exists(arquivo2) Then
            Dim reader As System.IO.StreamReader = New System.IO.StreamReader(arquivo2)
            respverg = reader.ReadLine()
            reader.Close()
        End If

        ' Only for DP609 are the designer entries replaced. Any other code keeps them.
        If respverg = "DP609" Then
            ListBox1.Items.Clear()
            ListBox1.Items.Add("1/4""")
            ListBox1.Items.Add("5/16""")
            ListBox1.Items.Add("3/8""")
        End If

        ' Each list needs at least one item, or setting index 0 throws.
        ListBox1.SelectedIndex = 0
        escolha.SelectedIndex = 0

        ' The image name is the code plus "a.jpg", so DP609 loads Imagens\DP609a.jpg.
        PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" + respverg + "a.jpg")

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        ' CAMINHO DO SUPPORT
        Dim caminho As String
        caminho = Application.StartupPath

        'REMOVE \BIN\DEBUG
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6

        'RECOLOCA EM CAMINHO
        Dim caminho2 As String
        caminho2 = Mid(caminho, 1, qtde)

        Dim arquivo As String = "C:\NORMEREL\normerel.ini"
        If File.Exists(arquivo) Then
            Dim reader As System.IO.StreamReader = New System.IO.StreamReader(arquivo)
            caminho_support = reader.ReadLine()
            caminho_files = reader.ReadLine()
            reader.Close()
        End If

        ' The same mapping is repeated in Button1_Click, so both must change together.
        Select Case ListBox2.Text

            Case "Prolongador"
                codigo = "DP610"
            Case "Porca"
                codigo = "DP618"
            Case "Arruela"
                codigo = "DP619"

        End Select

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim respfinal, arquivo
        arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        ' CreateTextFile with True overwrites any existing file.
        respfinal = CreateObject("Scripting.FileSystemObject").CreateTextFile(arquivo, True)
        respfinal.WriteLine("0")
        respfinal.Close()
        arquivo = My.Application.Info.DirectoryPath & "\pause.cfg"
        respfinal = CreateObject("Scripting.FileSystemObject").CreateTextFile(arquivo, True)
        respfinal.WriteLine("1")
        respfinal.Close()

        Select Case ListBox2.Text

            Case "Prolongador"
                codigo = "DP610"
            Case "Porca"
                codigo = "DP618"
            Case "Arruela"
                codigo = "DP619"

        End Select

        ' The lines are written in a fixed order: OK, code, ListBox1 text, escolha text.
        arquivo = My.Application.Info.DirectoryPath & "\resp.dpc"
        respfinal = CreateObject("Scripting.FileSystemObject").CreateTextFile(arquivo, True)
        respfinal.WriteLine("OK")

        respfinal.WriteLine(codigo)
        respfinal.WriteLine(ListBox1.Text)
        respfinal.WriteLine(escolha.Text)
        respfinal.Close()
        Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim respfinal, arquivo
        arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        respfinal = CreateObject("Scripting.FileSystemObject").CreateTextFile(arquivo, True)
        respfinal.WriteLine("1")
        respfinal.Close()
        arquivo = My.Application.Info.DirectoryPath & "\pause.cfg"
        respfinal = CreateObject("Scripting.FileSystemObject").CreateTextFile(arquivo, True)
        respfinal.WriteLine("1")
        respfinal.Close()
        Close()

    End Sub
End Class
