Public Class Braçadeiras
   Dim qtde As Integer
    Dim conn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection
    Dim codigo As String
    Dim caminho_files As String
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Quantities are paired with sizes by row position, so this keeps ListBox2 on the same row
        ' as the chosen size.
        ListBox2.SelectedIndex = ListBox1.SelectedIndex
    End Sub


    Private Sub Braçadeiras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'LÊ O CÓDIGO DO ESTILO.
        caminho_files = "C:\NORMEREL\"
        Dim arquivo As String = caminho_files & "braçadeira.cfg"
        If System.IO.File.Exists(arquivo) Then
            Dim leitor As New System.IO.StreamReader(arquivo)
            ' Only the first line of braçadeira.cfg is taken as the style code.
            codigo = leitor.ReadLine
            leitor.Close()
        End If
        'SE O ESTILO FOR UTILIZADO EM MODELOS DE MATÉRIA-PRIMA DIFERENTE 3/4 PARA 1/2, ADEQUA AS MEDIDAS AO MODELO.
        Select Case codigo
            ' DP640 offers only the first three sizes. ListBox2 keeps all nine rows, so only
            ' quantities 1 to 3 can be reached.
            Case "DP640"
                ListBox1.Items.Clear()
                ListBox1.Items.Add("1/2""")
                ListBox1.Items.Add("3/4""")
                ListBox1.Items.Add("1""")

        End Select
        ListBox1.SelectedIndex = 0
        escolha.SelectedIndex = 0
       
        ' If braçadeira.cfg is absent, codigo stays Nothing and the path ends in "Imagens\a.jpg".
        ' Image.FromFile throws when the file does not exist.
        PictureBox1.Image = Image.FromFile(caminho_files & "Imagens\" & codigo & "a.jpg")
        ListBox1.SelectedIndex = 0

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim arquivo_cfg As Object = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim saida, fso As Object
        Dim arquivo_resp As Object
        Dim conteudoDoArquivoDeSaida
        'Passar 1 parametro para o arquivo cancela.cfg, em caso de clique em OK, e gravação dos dados: 0
        fso = CreateObject("Scripting.FileSystemObject")
        ' CreateTextFile with True overwrites any existing file.
        saida = fso.CreateTextFile(arquivo_cfg, True)
        saida.WriteLine("0")

        saida.Close()
        arquivo_cfg = My.Application.Info.DirectoryPath & "\pause.cfg"
        ' Passa 1 para o arquivo arquivo_pause.cfg para ativar o ícone.
        fso = CreateObject("Scripting.FileSystemObject")
        saida = fso.CreateTextFile(arquivo_cfg, True)
        saida.WriteLine("1")
        saida.Close()
        arquivo_resp = My.Application.Info.DirectoryPath & "\resp.dpc"
        fso = CreateObject("Scripting.FileSystemObject")
        conteudoDoArquivoDeSaida = fso.CreateTextFile(arquivo_resp, True)
        ' Line order is OK, code-quantity, finish, size.
        conteudoDoArquivoDeSaida.WriteLine("OK")
        'Escreve no arquivo resp.dpc no formato Codigo-
        conteudoDoArquivoDeSaida.WriteLine(codigo + "-" + ListBox2.Text)
        conteudoDoArquivoDeSaida.WriteLine(escolha.Text)
        conteudoDoArquivoDeSaida.WriteLine(ListBox1.Text)

        conteudoDoArquivoDeSaida.Close()
        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim arquivo_cfg As Object = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim saida, fso As Object
        'Passar 1 parametro para o arquivo cancela.cfg, em caso de clique em OK, e gravação dos dados: 0
        fso = CreateObject("Scripting.FileSystemObject")
        saida = fso.CreateTextFile(arquivo_cfg, True)
        ' Cancel writes 1 where OK writes 0 and leaves resp.dpc untouched.
        saida.WriteLine("1")
        saida.Close()
        arquivo_cfg = My.Application.Info.DirectoryPath & "\pause.cfg"
        ' Passa 1 para o arquivo arquivo_pause.cfg para ativar o ícone.
        fso = CreateObject("Scripting.FileSystemObject")
        saida = fso.CreateTextFile(arquivo_cfg, True)
        saida.WriteLine("1")
        saida.Close()

        Me.Close()
    End Sub

 
End Class
