Imports System.Data.SqlServerCe
Public Class unico
    Dim conn As New SqlCeConnection
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer

    ''' <summary>
    ''' Loads the product code, fills the lists from LORMETRA.SDF, and then selects in chapa and
    ''' acab the sheet and finish saved in the Padrao row for 'perfilado', so the saved choice shows
    ''' again on the next load.
    ''' </summary>
    Private Sub unico_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim DIRETORIO As String = Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(DIRETORIO) Then
            Dim objCRReader As New System.IO.StreamReader(DIRETORIO)
            ' The first line of CONFIG.dpc is the product code. It names the image and filters
            ' both queries. If the file is missing, codigo stays Nothing, and the queries then get
            ' an empty string.
            codigo = objCRReader.ReadLine
            objCRReader.Close()
        End If

        Dim res As String
        Dim dirat As String
        Dim arquivo_ini = "C:\NORMEREL\normerel.ini"
        res = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        dirat = Mid(res, 1, qtde)

        If System.IO.File.Exists(arquivo_ini) Then
            Dim arquivo As New System.IO.StreamReader(arquivo_ini)
            ' normerel.ini is read by position. Its first line is the support path and its second
            ' is the files path. Both stay Nothing when the file is absent.
            caminho_support = arquivo.ReadLine
            caminho_files = arquivo.ReadLine
            arquivo.Close()
        End If

        ' For example, with caminho_files "D:\Dados" and codigo "123", this looks for
        ' D:\Dados\Imagens\123a.jpg. If the file is not there, PictureBox1 keeps whatever image it
        ' already had.
        Dim figura As String = caminho_files & "\Imagens\" & codigo & "a.jpg"
        If System.IO.File.Exists(figura) Then
            PictureBox1.Image = Image.FromFile(figura)
        End If

        Dim conexao_normerel As String
        conexao_normerel = "data source=" & (Application.StartupPath) & "\LORMETRA.SDF"

        Dim conec_bd As New SqlCeConnection(conexao_normerel)
        ' DISTINCT collapses duplicate DESCR/COMPR pairs. The list shows and returns only DESCR.
        Dim sql As String = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim ds As New DataSet
        Dim da1 As New SqlCeDataAdapter(sql.ToString, conec_bd)
        da1.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))

        conec_bd.Open()
        da1.Fill(ds, "PRODUTOS")

        conec_bd.Close()

        With ListBox1
            .DataSource = ds.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' When no product matches, nothing is selected, so Descr receives an empty text.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text

        Dim conexao_normerel_mi1 As String
        conexao_normerel_mi1 = "data source=" & (Application.StartupPath) & "\LORMETRA.SDF"

        Dim conec_mi1 As New SqlCeConnection(conexao_normerel_mi1)
        ' The rows are ordered by id, so the default first entry in chapa is the one with the
        ' lowest id.
        Dim sql_mi1 As String = "Select CHAPA,id from chapas_perf where codigo=@codigo order by id"
        Dim ds_mi1 As New DataSet
        Dim da2 As New SqlCeDataAdapter(sql_mi1.ToString, conec_mi1)
        da2.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))

        conec_mi1.Open()
        da2.Fill(ds_mi1, "chapas_perf")

        conec_mi1.Close()

        With chapa
            .DataSource = ds_mi1.Tables("chapas_perf").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        If chapa.Items.Count > 0 Then chapa.SelectedIndex = 0
        ' acab must already hold at least one item before this runs. Otherwise, setting index 0
        ' throws.
        acab.SelectedIndex = 0

        Dim conexao_normerel_2_20 = "data source=" & (Application.StartupPath) & "\LORMETRA.SDF"
        Dim conec_2_20 As New SqlCeConnection(conexao_normerel_2_20)
        ' compara and compara1 are both bound to this result. compara exposes the saved sheet and
        ' compara1 the saved finish. The table must return a row for the index-0 selections below
        ' to work.
        Dim sql_2_20 As String = "Select chapa,acabamento from Padrao where tipopeça='perfilado'"
        Dim ds_2_20 As New DataSet
        Dim da3 As New SqlCeDataAdapter(sql_2_20.ToString, conec_2_20)

        conec_2_20.Open()
        da3.Fill(ds_2_20, "Padrao")

        conec_2_20.Close()

        With compara
            .DataSource = ds_2_20.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0

        If (compara.Text <> vbNullString) Then
            Dim comparando As String
            Dim variavel As Integer
            Dim posicao As Integer
            comparando = compara.Text
            ' Each item is selected in turn so its display text can be read. If the same text
            ' appears twice, the last match wins. If nothing matches, posicao stays 0. For
            ' example, with items A, B, C and a saved "B", posicao becomes 1.
            For variavel = 0 To chapa.Items.Count - 1
                chapa.SelectedIndex = variavel
                Dim varia As String = chapa.Text
                If varia = comparando Then
                    posicao = variavel
                End If
            Next
            If chapa.Items.Count > 0 Then chapa.SelectedIndex = posicao
        Else

            If chapa.Items.Count > 0 Then chapa.SelectedIndex = 0

        End If

        With compara1
            .DataSource = ds_2_20.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0

        If (compara1.Text <> vbNullString) Then
            Dim comparando As String
            Dim variavel As Integer
            Dim posicao1 As Integer
            comparando = compara1.Text
            ' This is the same scan as for chapa, but against the saved finish. A finish that is
            ' not among acab's items leaves the first item selected.
            For variavel = 0 To acab.Items.Count - 1
                acab.SelectedIndex = variavel
                Dim varia As String = acab.Text
                If varia = comparando Then
                    posicao1 = variavel
                End If
            Next
            acab.SelectedIndex = posicao1
        Else

            acab.SelectedIndex = 0

        End If

    End Sub


    ''' <summary>
    ''' Confirms the choice. It resets the cancel and pause flags, saves the sheet and finish as the
    ''' new defaults, writes the answer files and closes the form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        '''=========== cancela.cfg 
        Dim DIRETORIO2 As String = My.Application.Info.DirectoryPath & "\cancela.cfg"

        Dim objFSO As Object, objCreateFile As Object
        objFSO = CreateObject("Scripting.FileSystemObject")
        ' CreateTextFile with True overwrites any existing file, so each flag file holds just the
        ' new value.
        objCreateFile = objFSO.CreateTextFile((DIRETORIO2), True)
        objCreateFile.WriteLine("0")
        objCreateFile.Close()

        '''=========== pause.cfg 
        DIRETORIO2 = My.Application.Info.DirectoryPath & "\pause.cfg"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objCreateFile = objFSO.CreateTextFile((DIRETORIO2), True)
        objCreateFile.WriteLine("1")
        objCreateFile.Close()

        Dim conexao_normerel As String
        conexao_normerel = "data source=" & (Application.StartupPath) & "\LORMETRA.SDF"
        Dim comando As String
        Dim conec_bd As New SqlCeConnection(conexao_normerel)
        ' Every 'perfilado' row in Padrao gets the same values, and Load reads them back to
        ' preselect chapa and acab.
        comando = "Update Padrao Set chapa= @chapa, acabamento= @acabamento where tipopeça = 'perfilado'"
        Dim cmd As New SqlCeCommand(comando, conec_bd)
        cmd.Parameters.AddWithValue("@chapa", chapa.Text)
        cmd.Parameters.AddWithValue("@acabamento", acab.Text)
        If (conec_bd.State = ConnectionState.Closed) Then
            conec_bd.Open()
        End If
        cmd.ExecuteNonQuery()
        conec_bd.Close()
        'recebe codigo perfilado
        DIRETORIO2 = My.Application.Info.DirectoryPath & "\resp2.dpc"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objCreateFile = objFSO.CreateTextFile((DIRETORIO2), True)
        ' resp2.dpc carries three lines in a fixed order: product code, sheet, finish.
        objCreateFile.WriteLine(codigo)
        objCreateFile.WriteLine(chapa.Text)
        objCreateFile.WriteLine(acab.Text)
        objCreateFile.Close()

        ' resp.dpc is written last. So when it contains OK, resp2.dpc already holds the choices.
        DIRETORIO2 = My.Application.Info.DirectoryPath & "\resp.dpc"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objCreateFile = objFSO.CreateTextFile((DIRETORIO2), True)
        objCreateFile.WriteLine("OK")
        objCreateFile.Close()

        Me.Close()
    End Sub
End Class
