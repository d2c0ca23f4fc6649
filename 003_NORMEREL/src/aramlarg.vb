' Load reads a code from CONFIG.dpc and two folder paths from normerel.ini, fills larg, bitola and
' ListBox1 from LORMETRA.SDF queries, then binds compara through compara3 to the Padrao rows and
' uses their first row to select matching text in bitola, acab, larg and aba. The larg handlers
' rebuild aba's items, so aba is matched last and aba.SelectedIndex can only be set after larg is
' bound. Both buttons write cancela.cfg and pause.cfg and close the form. Button1 also writes
' resp2.dpc and resp.dpc and updates Padrao.
Imports System.Data.SqlServerCe
''' <summary>
''' Dialog for a wire-mesh tray. Load fills the lists from LORMETRA.SDF, then selects the saved
''' defaults from Padrao by matching their text. OK writes hand-off files and saves the choices as
''' the new defaults.
''' </summary>
Public Class aramlarg
    'PADRÃO COMPRIMENTO = LARGURA + ABA
    Dim conn As New System.Data.SqlServerCe.SqlCeConnection
    ''' <summary>
    ''' First line of CONFIG.dpc, or Nothing if that file is absent; it selects the image file and
    ''' the PRODUCTS rows shown in ListBox1.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    ''' <summary>
    ''' Holds the startup path length minus six, used only for the Mid call in Load.
    ''' </summary>
    Dim qtde As Integer
    Private Sub aramlarg_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim arquivocod As String = Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(arquivocod) = True Then
            Dim objStreamReader As New System.IO.StreamReader(arquivocod)
            codigo = objStreamReader.ReadLine()
            objStreamReader.Close()
        End If
        ' Only these codes change Label2's caption; for any other code, or none, the designer text
        ' stays.
        If codigo = "DP901" Or codigo = "DP902" Or codigo = "DP903" Or codigo = "DP904" Or codigo = "DP905" Or codigo = "DP906" Or codigo = "DP907" Or codigo = "DP908" Then
            Label2.Text = "Largura"

        End If
        'LARGURA
        Dim conexao As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim SQLConnection As New SqlCeConnection(conexao)
        Dim aramlarg As String = "Select distinct LARG,POS from aramlarg order by POS"
        Dim dataset12 As DataSet
        Dim ds12 As SqlCeDataAdapter
        dataset12 = New DataSet
        ds12 = New SqlCeDataAdapter(aramlarg.ToString, SQLConnection)
        SQLConnection.Open()
        ds12.Fill(dataset12, "aramlarg")
        SQLConnection.Close()
        With Me.larg
            .DataSource = dataset12.Tables("aramlarg").DefaultView
            .DisplayMember = "LARG"
            .ValueMember = "LARG"
        End With
        ' Setting index 0 throws ArgumentOutOfRangeException when the query returns no rows; the
        ' same holds for the other lists set to 0 below.
        Me.larg.SelectedIndex = 0
        'ABA
        Me.aba.SelectedIndex = 0
        'ACABAMENTO
        Me.acab.SelectedIndex = 0
        Dim path As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        ' Drops the last six characters of the startup path; a 20-character path gives its first
        ' 14.
        Dim path_completo As String = Mid(path, 1, qtde)
        Dim CaminhoCFG As String = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(CaminhoCFG) = True Then
            Dim objStreamReader As New System.IO.StreamReader(CaminhoCFG)
            ' The first line of normerel.ini goes to caminho_support and the second to
            ' caminho_files; if the file is missing both stay Nothing.
            caminho_support = objStreamReader.ReadLine()
            caminho_files = objStreamReader.ReadLine()
            objStreamReader.Close()
        End If
        ' The image name is built from codigo and from the second line of normerel.ini. FromFile
        ' throws if that file does not exist.
        PictureBox1.Image = System.Drawing.Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
        'BITOLA
        Dim conexao6 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim SQLConnection6 As New SqlCeConnection(conexao6)
        Dim bitolaSql As String = "Select CHAPA,SEQ from Bitola order by SEQ"
        Dim dataset3 As DataSet
        Dim ds3 As SqlCeDataAdapter
        dataset3 = New DataSet
        ds3 = New SqlCeDataAdapter(bitolaSql.ToString, SQLConnection6)
        SQLConnection6.Open()
        ds3.Fill(dataset3, "Bitola")
        SQLConnection6.Close()
        With Me.bitola
            .DataSource = dataset3.Tables("Bitola").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        Me.bitola.SelectedIndex = 0

        'EXIBE AS DESCRIÇÕES DE PECAS E DIMENSOES
        'COMPRIMENTO
        Dim conexao12 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim SQLConnection12 As New SqlCeConnection(conexao12)
        Dim descri As String = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim dataset2 As DataSet
        Dim ds2 As SqlCeDataAdapter
        dataset2 = New DataSet
        ds2 = New SqlCeDataAdapter(descri.ToString, SQLConnection12)
        ' Substitutes an empty string when CONFIG.dpc was missing, so the parameter is bound to a
        ' string and the query simply matches no code.
        ds2.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        SQLConnection12.Open()
        ds2.Fill(dataset2, "PRODUTOS")
        SQLConnection12.Close()
        With Me.ListBox1
            .DataSource = dataset2.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        Me.ListBox1.SelectedIndex = 0
        ' Descr starts with the first description the query returned.
        Me.Descr.Text = Me.ListBox1.Text

        Dim conexao10 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim SQLConnection10 As New SqlCeConnection(conexao10)
        Dim pad As String = "Select chapa,acabamento,largura,aba from Padrao where tipopeça='aramado'"
        Dim dataset10 As DataSet
        Dim ds10 As SqlCeDataAdapter
        dataset10 = New DataSet
        ds10 = New SqlCeDataAdapter(pad.ToString, SQLConnection10)
        SQLConnection10.Open()
        ds10.Fill(dataset10, "Padrao")
        SQLConnection10.Close()
        'TEM CHAMADA NAO COLOCAR NO CODIGO PADRAO
        With Me.compara
            .DataSource = dataset10.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        ' Index 0 takes the first Padrao row; the other three compara boxes read the same row
        ' because they share one DataView.
        Me.compara.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara.Text) Then
            Dim compara_bit As String
            compara_bit = Me.compara.Text
            Dim tamanho_bit As Integer
            Dim textbox_bit As String
            Dim posicao1 As Integer
            Dim tamanho1 As Integer
            tamanho_bit = Me.bitola.Items.Count
            ' Selects every bitola item in turn and keeps the index of the last one whose text
            ' equals the saved chapa; with no match posicao1 stays 0, so the first item is chosen.
            ' The comparison is exact, so a saved "1.5" does not match an item shown as "1.50".
            For tamanho1 = 0 To tamanho_bit - 1
                Me.bitola.SelectedIndex = tamanho1
                textbox_bit = Me.bitola.Text
                If textbox_bit = compara_bit Then
                    posicao1 = tamanho1
                End If
            Next
            Me.bitola.SelectedIndex = posicao1
        Else
            Me.bitola.SelectedIndex = 0
        End If
        'teste acab
        With Me.compara1
            .DataSource = dataset10.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        Me.compara1.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara1.Text) Then
            Dim compara_acab As String
            compara_acab = Me.compara1.Text
            Dim tamanho_acab As Integer
            Dim textbox_acab As String
            Dim posicao2 As Integer
            Dim tamanho2 As Integer
            tamanho_acab = Me.acab.Items.Count
            ' Same walk as for bitola; acab's items come from the designer, not from the database.
            For tamanho2 = 0 To tamanho_acab - 1
                Me.acab.SelectedIndex = tamanho2
                textbox_acab = Me.acab.Text
                If textbox_acab = compara_acab Then
                    posicao2 = tamanho2
                End If
            Next
            Me.acab.SelectedIndex = posicao2
        Else
            Me.acab.SelectedIndex = 0
        End If

        With Me.compara2
            .DataSource = dataset10.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        Me.compara2.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara2.Text) Then
            Dim compara_larg As String
            compara_larg = Me.compara2.Text
            Dim tamanho_larg As Integer
            Dim textbox_larg As String
            Dim posicao3 As Integer
            Dim tamanho3 As Integer
            tamanho_larg = Me.larg.Items.Count
            ' Each selection in this walk fires larg_SelectedIndexChanged and rebuilds aba, which
            ' is why aba is matched after this loop.
            For tamanho3 = 0 To tamanho_larg - 1
                Me.larg.SelectedIndex = tamanho3
                textbox_larg = Me.larg.Text
                If textbox_larg = compara_larg Then
                    posicao3 = tamanho3
                End If
            Next
            Me.larg.SelectedIndex = posicao3
        Else
            Me.larg.SelectedIndex = 0
        End If
        With Me.compara3
            .DataSource = dataset10.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        Me.compara3.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara3.Text) Then
            Dim compara_aba As String
            compara_aba = Me.compara3.Text
            Dim tamanho_aba As Integer
            Dim textbox_aba As String
            Dim posicao4 As Integer
            Dim tamanho4 As Integer
            tamanho_aba = Me.aba.Items.Count
            ' Matches against aba's current items, which depend on the width just chosen: a saved
            ' aba of "100" with width "75" finds no match and falls back to "50".
            For tamanho4 = 0 To tamanho_aba - 1
                Me.aba.SelectedIndex = tamanho4
                textbox_aba = Me.aba.Text
                If textbox_aba = compara_aba Then
                    posicao4 = tamanho4
                End If
            Next
            Me.aba.SelectedIndex = posicao4
        Else
            Me.aba.SelectedIndex = 0
        End If
        'FIM DA CHAMADA
    End Sub

    ''' <summary>
    ''' Width "75" allows only aba "50"; any other width allows "50" and "100". For example,
    ''' choosing "100" offers both, with "50" selected.
    ''' </summary>
    Private Sub larg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles larg.SelectedIndexChanged
        'ABA = 50 OU 100
        If larg.Text <> "75" Then
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.Items.Add("100")
            Me.aba.SelectedIndex = 0
        Else
            aba.Items.Clear()
            aba.Items.Add("50")
            Me.aba.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Applies the same rule on a click, so clicking larg also resets aba to "50" even when the
    ''' width does not change.
    ''' </summary>
    Private Sub larg_click(sender As Object, e As EventArgs) Handles larg.Click
        'ABA = 50 OU 100
        If larg.Text <> "75" Then
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.Items.Add("100")
            Me.aba.SelectedIndex = 0
        Else
            aba.Items.Clear()
            aba.Items.Add("50")
            Me.aba.SelectedIndex = 0
        End If
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' CreateTextFile with True overwrites an existing file. The calls are late-bound through
        ' Object, so this file needs Option Strict off.
        Dim achou As String = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim fileSystem2 As Object
        Dim arquivo2 As Object
        Dim teste2 As Object
        fileSystem2 = CreateObject("Scripting.FileSystemObject")
        teste2 = fileSystem2.CreateTextFile(achou, True)
        arquivo2 = teste2
        ' "0" here against "1" in Button2 tells a reader of cancela.cfg whether the dialog was
        ' confirmed.
        arquivo2.WriteLine("0")
        arquivo2.Close()
        'cria arquivo que fara passar direto pela proxima classe
        Dim achou2 As String = My.Application.Info.DirectoryPath & "\pause.cfg"
        Dim fileSystem3 As Object
        Dim arquivo3 As Object
        Dim teste3 As Object
        fileSystem3 = CreateObject("Scripting.FileSystemObject")
        teste3 = fileSystem3.CreateTextFile(achou2, True)
        arquivo3 = teste3
        arquivo3.WriteLine("1")
        arquivo3.Close()

        Dim arqres As String = My.Application.Info.DirectoryPath & "\resp2.dpc"
        Dim file1 As Object
        Dim ars As Object
        Dim fs As Object
        fs = CreateObject("Scripting.FileSystemObject")
        ars = fs.CreateTextFile(arqres, True)
        file1 = ars
        ' The four values are written as larg, aba, bitola, acab, one per line; a reader of
        ' resp2.dpc depends on this order.
        file1.WriteLine(larg.Text)
        file1.WriteLine(aba.Text)
        file1.WriteLine(bitola.Text)
        file1.WriteLine(acab.Text)
        file1.Close()
        'cria arquivo que fara passar direto pela proxima classe
        Dim arqres2 As String = My.Application.Info.DirectoryPath & "\resp.dpc"
        Dim file2 As Object
        Dim ars2 As Object
        Dim fs2 As Object
        fs2 = CreateObject("Scripting.FileSystemObject")
        ars2 = fs2.CreateTextFile(arqres2, True)
        file2 = ars2
        file2.WriteLine("OK")
        file2.Close()
        Dim conexao15 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim SQLConnectionDAO As New SqlCeConnection(conexao15)
        Dim cmd13 As String
        ' Saves bitola into chapa and larg into largura, the same columns Load matches against, so
        ' the next Load preselects these choices. Every row with this tipopeça is updated; if
        ' there is none, nothing is saved.
        cmd13 = "Update Padrao Set chapa= @chapa, acabamento= @acabamento, aba=@aba, largura= @largura where tipopeça = 'ARAMADO'" 'atualiza
        Dim SqlCommand1 As New SqlCeCommand(cmd13, SQLConnectionDAO)
        SqlCommand1.Parameters.AddWithValue("@chapa", bitola.Text)
        SqlCommand1.Parameters.AddWithValue("@acabamento", acab.Text)
        SqlCommand1.Parameters.AddWithValue("@aba", aba.Text)
        SqlCommand1.Parameters.AddWithValue("@largura", larg.Text)
        ' The connection is new and therefore closed here, so this check always opens it.
        If SQLConnectionDAO.State = ConnectionState.Closed Then SQLConnectionDAO.Open()
        SqlCommand1.ExecuteNonQuery()
        SQLConnectionDAO.Close()

        Me.Close()
    End Sub


    ''' <summary>
    ''' Cancel writes cancela.cfg as "1" and pause.cfg as "1" but leaves resp.dpc, resp2.dpc and
    ''' Padrao untouched, so the saved choices stay as they were.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim achou As String = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim fileSystem As Object
        Dim arquivo As Object
        Dim teste As Object
        fileSystem = CreateObject("Scripting.FileSystemObject")
        teste = fileSystem.CreateTextFile(achou, True)
        arquivo = teste
        arquivo.WriteLine("1")
        arquivo.Close()
        'cria arquivo que fara passar direto pela proxima classe
        Dim achou2 As String = My.Application.Info.DirectoryPath & "\pause.cfg"
        Dim fileSystem2 As Object
        Dim arquivo2 As Object
        Dim teste2 As Object
        fileSystem2 = CreateObject("Scripting.FileSystemObject")
        teste2 = fileSystem2.CreateTextFile(achou2, True)
        arquivo2 = teste2
        arquivo2.WriteLine("1")
        arquivo2.Close()
        Me.Close()
    End Sub
End Class
