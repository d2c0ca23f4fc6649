Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlServerCe





''' <summary>
''' Dialog for cable trays. On load it fills every choice from LORMETRA.SDF and preselects the saved
''' defaults from Padrao. OK and Cancel write the .cfg/.dpc answer files next to the executable.
''' </summary>
Public Class eletrocalha


    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Product code taken from the first line of CONFIG.dpc. It stays Nothing when that file is
    ''' absent.
    ''' </summary>
    Dim codigo As String
    ''' <summary>
    ''' First two lines of C:\NORMEREL\normerel.ini. Both stay Nothing when the file is absent.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer
    Dim perfura As Integer




    ''' <summary>
    ''' Cancel: cancela.cfg gets "1" and pause.cfg gets "1". CreateTextFile with True overwrites any
    ''' previous answer.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim arq As String
        Dim Handle

        'CRIA ARQUIVO DENVIO
        arq = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
        Handle = CreateObject("Scripting.FileSystemObject")
        Handle = Handle.CreateTextFile(arq, True)

        'GRAVA STRING NO ARQUIVO TXT
        Handle.WriteLine("1")
        Handle.Close()

        'CRIA ARQUIVO PAUSE
        arq = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
        Handle = CreateObject("Scripting.FileSystemObject")
        Handle = Handle.CreateTextFile(arq, True)

        'GRAVA STRING NO ARQUIVO TXT
        Handle.WriteLine("1")
        Handle.Close()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the cover combo enabled only while a cover is wanted.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            tampa.Enabled = True
        End If

        If CheckBox2.Checked = False Then
            tampa.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' The order of steps matters. The combos must be filled before the saved defaults in Padrao
    ''' are matched against them, and larg is rebuilt whenever aba changes.
    ''' </summary>
    Private Sub eletrocalha_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' leitor do codigo


        Dim arquivo As String
        Dim arquivo1 As String
        Dim SDD_ATUAL As String
        Dim SDD_PRINCIPAL As String


        Dim connectionString, sql As String
        Dim connection As SqlCeConnection

        Dim c As Integer
        Dim d As Integer
        Dim f As Integer
        Dim g As Integer
        Dim i As Integer

        'PARA CADA OPERAÇÃO DE VINCULO O SELECT DEVE SER ATUALIZADO JUNTO DO WHERE

        '
        ' PRIMEIRO PASSO LÊ O ARQUIVO CONFIG.dpc para extrair o código do produto
        arquivo = Application.StartupPath & "\" & "CONFIG.dpc"

        If File.Exists(arquivo) Then

            Dim objReader As New StreamReader(arquivo)

            codigo = objReader.ReadLine()

            objReader.Close()

        End If


        'GUARDA O CAMINHO ATUAL DO PROGRAMA
        SDD_ATUAL = Application.StartupPath
        ' Cuts the last six characters off the startup path. For example "D:\Tools\Config" (15
        ' chars) keeps 9 and becomes "D:\Tools\". A path shorter than six characters makes the
        ' length negative and Mid throws.
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        SDD_PRINCIPAL = Mid(SDD_ATUAL, 1, qtde)


        '####################################'
        'CARREGA OS CAMINHOS PARA A LOCALIZAÇÃO'
        '####################################'


        arquivo1 = "C:\NORMEREL\normerel.ini"


        If File.Exists(arquivo1) Then

            Dim objReader As New StreamReader(arquivo1)


            caminho_support = objReader.ReadLine()
            caminho_files = objReader.ReadLine()

            objReader.Close()
        End If

        ' Needs both config reads to have succeeded. A missing image file raises an exception and
        ' stops the load. Image.FromFile keeps the jpg locked while the image is in use.
        PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" + codigo + ".jpg")


        '######################################'
        'PRIMEIRO CARREGAR O CHECK LISTDA DESCR'
        '######################################'


        connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        connection = New SqlCeConnection(connectionString)


        sql = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim ds1 As DataSet = New DataSet
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)
        ' An absent code is passed as an empty string, so the query simply returns no rows.
        da.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))

        connection.Open()

        da.Fill(ds1, "PRODUTOS")
        connection.Close()
        ' ListBox1 and ListBox2 share the same DefaultView, so they share one position. Index 0
        ' gives DESCR and COMPR of the same first row.
        With ListBox1
            .DataSource = ds1.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"

        End With

        ' Requires at least one PRODUTOS row for the code. Setting index 0 on an empty list
        ' throws.
        ListBox1.SelectedIndex = 0

        Descr.Text = ListBox1.Text


        '######################################################'
        'PRIMEIRO CARREGAR O CHECK LISTDA DESCR COMPRIMENTO'
        '######################################################'

        With ListBox2
            .DataSource = ds1.Tables("PRODUTOS").DefaultView
            .DisplayMember = "COMPR"
            .ValueMember = "COMPR"

        End With

        ListBox2.SelectedIndex = 0

        compr.Text = ListBox2.Text


        '####################'
        'CARREGA O ACABAMENTO'
        '####################'

        acab.SelectedIndex = 0

        '################################################'
        'CARREGA o mostadsor de ABAS e sua posição
        '###############################################'

        connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        connection = New SqlCeConnection(connectionString)


        ' Ordered by POS, so index 0 is the lowest POS entry.
        sql = "Select POS,ABA from abas where TIPO= 'ELETROCALHAS' order by POS"
        Dim ds67 As DataSet = New DataSet
        Dim da67 As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)

        connection.Open()

        da67.Fill(ds67, "abas")
        connection.Close()

        With aba
            .DataSource = ds67.Tables("abas").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"

        End With

        ' This fires aba_SelectedIndexChanged before compara2 is bound. compara2 is still empty at
        ' that point, so larg falls back to its first item.
        aba.SelectedIndex = 0


        '###################################################'
        'CARREGA O MOSTRADOR DA TAMPA AS STRING RESTAMPA
        '###################################################'


        connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        connection = New SqlCeConnection(connectionString)


        sql = "Select tampa from eletrotampa where COD= @codigo order by tampa"
        Dim ds17 As DataSet = New DataSet
        Dim da17 As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)
        da17.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))

        connection.Open()
        da17.Fill(ds17, "eletrotampa")
        connection.Close()

        With restampa
            .DataSource = ds17.Tables("eletrotampa").DefaultView
            .DisplayMember = "tampa"
            .ValueMember = "tampa"

        End With

        restampa.SelectedIndex = 0


        ' Only these three codes get a second cover option. restampa2 has its own DataSet, so its
        ' position is independent of restampa.
        If codigo = "DP701" Or codigo = "DP703" Or codigo = "DP705" Then

            connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
            connection = New SqlCeConnection(connectionString)


            sql = "Select tampa from eletrotampa where COD= @codigo order by tampa"
            Dim ds76 As DataSet = New DataSet
            Dim da76 As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)
            da76.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))

            connection.Open()
            da76.Fill(ds76, "eletrotampa")
            connection.Close()

            With restampa2
                .DataSource = ds76.Tables("eletrotampa").DefaultView
                .DisplayMember = "tampa"
                .ValueMember = "tampa"

            End With

            ' Picks the second cover code, ordered by tampa. Needs at least two eletrotampa rows
            ' for the code, otherwise this throws.
            restampa2.SelectedIndex = 1
        End If

        '###################################################'
        'CARREGA O MOSTRADOR DA TAMPA AS TAMPAS EM SI
        '###################################################'

        connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        connection = New SqlCeConnection(connectionString)


        sql = "Select distinct DESCR from PRODUTOS where CODIGO=@codigo"
        Dim ds71 As DataSet = New DataSet
        Dim da71 As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)
        ' The cover code from eletrotampa is itself a PRODUTOS code. Here it is used to look up
        ' the cover's description.
        da71.SelectCommand.Parameters.AddWithValue("@codigo", restampa.Text)

        connection.Open()

        da71.Fill(ds71, "PRODUTOS")
        connection.Close()

        With tamp1
            .DataSource = ds71.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"

        End With

        tamp1.SelectedIndex = 0

        ' tampa uses plain Items, not binding. It holds one description, or two for DP701/703/705,
        ' and the tipotampa match below depends on that.
        Me.tampa.Items.Add(tamp1.Text)

        '###################################################'
        'CARREGA O MOSTRADOR DA TAMPA AS TAMPAS EM SI (em caso de, 701, 703 ou 705)
        '###################################################'

        If codigo = "DP701" Or codigo = "DP703" Or codigo = "DP705" Then
            connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
            connection = New SqlCeConnection(connectionString)


            sql = "Select distinct DESCR from PRODUTOS where CODIGO=@codigo"
            Dim ds88 As DataSet = New DataSet
            Dim da88 As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)
            da88.SelectCommand.Parameters.AddWithValue("@codigo", restampa2.Text)

            connection.Open()

            da88.Fill(ds88, "PRODUTOS")
            connection.Close()

            With tamp2
                .DataSource = ds88.Tables("PRODUTOS").DefaultView
                .DisplayMember = "DESCR"
                .ValueMember = "DESCR"

            End With

            tamp2.SelectedIndex = 0

            Me.tampa.Items.Add(tamp2.Text)
        End If
        '#####################################'
        'PRIMEIRO CARREGAR O CHAPA'
        '####################################'


        connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        connection = New SqlCeConnection(connectionString)


        sql = "Select CHAPA,SEQ from chapas order by SEQ"
        Dim ds5 As DataSet = New DataSet
        Dim da5 As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)

        connection.Open()

        da5.Fill(ds5, "chapas")
        connection.Close()

        With chapa
            .DataSource = ds5.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"

        End With

        chapa.SelectedIndex = 0


        larg.SelectedIndex = 0

        'carrega a tabela de comparação
        Dim ds9 As DataSet = New DataSet

        connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        connection = New SqlCeConnection(connectionString)


        ' Padrao holds the last saved defaults. All six compara combos bind to this same view, so
        ' they share one position and show columns of the same (first) row.
        sql = "Select chapa,acabamento,largura,aba,tipotampa,tampa from Padrao where tipopeça='eletrocalha'"

        Dim da9 As SqlCeDataAdapter = New SqlCeDataAdapter(sql.ToString, connection)

        connection.Open()
        da9.Fill(ds9, "Padrao")
        connection.Close()

        With compara
            .DataSource = ds9.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        compara.SelectedIndex = 0


        'Verifica se existe alguma coisa digitada.
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim comparar As String = compara.Text 'string que serve de comparação com o que temos no combo
            ' Selects each item in turn and keeps the last exact, case-sensitive match. When
            ' nothing matches, c stays 0 and the first sheet is chosen.
            For x As Integer = 0 To chapa.Items.Count - 1 'O Count retorna a quantidade de itens que um ComboBox.
                chapa.SelectedIndex = x 'Seleciona o item com o indice x no ComboBox.
                Dim comparado As String = chapa.Text 'Coloca em comparado o nome do item selecionado.
                If comparado = comparar Then 'verifica se comparado e igual comparar
                    c = x 'c recebe o valor do x.
                End If
            Next
            chapa.SelectedIndex = c
        Else
            chapa.SelectedIndex = 0
        End If

        'CARREGA ACABAMENTO
        With compara1
            .DataSource = ds9.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0
        'Verifica se existe alguma coisa digitada.
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim comparar As String = compara1.Text 'string que serve de comparação com o que temos no combo
            ' acab items carry the full text, such as "PZ - Pré-Zincado à fogo". The saved
            ' acabamento must equal that whole text, and Button1 stores acab.Text so the two
            ' agree.
            For x As Integer = 0 To acab.Items.Count - 1 'O Count retorna a quantidade de itens que um ComboBox.
                acab.SelectedIndex = x 'Seleciona o item com o indice x no ComboBox.
                Dim comparado As String = acab.Text 'Coloca em comparado o nome do item selecionado.
                If comparado = comparar Then 'verifica se comparado e igual comparar
                    d = x 'd recebe o valor do x.
                End If
            Next
            acab.SelectedIndex = d
        Else
            acab.SelectedIndex = 0
        End If

        'CARREGA LARGURA
        With compara2
            .DataSource = ds9.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara2.SelectedIndex = 0
        'Verifica se existe alguma coisa digitada.
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim comparar As String = compara2.Text 'string que serve de comparação com o que temos no combo
            For x As Integer = 0 To larg.Items.Count - 1 'O Count retorna a quantidade de itens que um ComboBox.
                larg.SelectedIndex = x 'Seleciona o item com o indice x no ComboBox.
                Dim comparado As String = larg.Text 'Coloca em comparado o nome do item selecionado.
                If comparado = comparar Then 'verifica se comparado e igual comparar
                    f = x 'f recebe o valor do x.
                End If
            Next
            larg.SelectedIndex = f
        Else
            larg.SelectedIndex = 0
        End If

        'CARREGA ABA

        With compara3
            .DataSource = ds9.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara3.SelectedIndex = 0
        'Verifica se existe alguma coisa digitada.
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim comparar As String = compara3.Text 'string que serve de comparação com o que temos no combo
            ' Every step fires aba_SelectedIndexChanged, which rebuilds larg and reselects the
            ' saved width. This means the width chosen above is recomputed here, using compara2.
            For x As Integer = 0 To aba.Items.Count - 1 'O Count retorna a quantidade de itens que um ComboBox.
                aba.SelectedIndex = x 'Seleciona o item com o indice x no ComboBox.
                Dim comparado As String = aba.Text 'Coloca em comparado o nome do item selecionado.
                If comparado = comparar Then 'verifica se comparado e igual comparar
                    g = x 'g recebe o valor do x.
                End If
            Next
            aba.SelectedIndex = g
        Else
            aba.SelectedIndex = 0
        End If

        'CARREGA TIPO TAMPA

        With compara4
            .DataSource = ds9.Tables("Padrao").DefaultView
            .DisplayMember = "tipotampa"
            .ValueMember = "tipotampa"
        End With
        compara4.SelectedIndex = 0
        'Verifica se existe alguma coisa digitada.
        If Not String.IsNullOrEmpty(compara4.Text) Then
            Dim comparar As String = compara4.Text 'string que serve de comparação com o que temos no combo
            ' Compares the saved tipotampa with the cover descriptions. When there is no match, i
            ' stays 0.
            For x As Integer = 0 To tampa.Items.Count - 1 'O Count retorna a quantidade de itens que um ComboBox.
                tampa.SelectedIndex = x 'Seleciona o item com o indice x no ComboBox.
                Dim comparado As String = tampa.Text 'Coloca em comparado o nome do item selecionado.
                If comparado = comparar Then 'verifica se comparado e igual comparar
                    i = x 'i recebe o valor do x.
                End If
            Next
            tampa.SelectedIndex = i
        Else
            tampa.SelectedIndex = 0
        End If

        'carrega Tampa checkbox

        With compara5
            .DataSource = ds9.Tables("Padrao").DefaultView
            .DisplayMember = "tampa"
            .ValueMember = "tampa"
        End With
        compara5.SelectedIndex = 0
        Dim usa_tampa As String
        usa_tampa = compara5.Text

        ' Only "0" and "1" are handled. Any other value leaves CheckBox2 and tampa as the designer
        ' set them.
        Select Case usa_tampa

            Case "0"

                CheckBox2.Checked = False
                tampa.Enabled = False


            Case "1"
                CheckBox2.Checked = True
                tampa.Enabled = True

        End Select



    End Sub

    ''' <summary>
    ''' OK: writes the answer files for the drawing step, then stores the current choices as the new
    ''' defaults in Padrao.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Dim arq As String
        Dim Handle
        Dim arquivo As String
        Dim cmd As SqlCeCommand

        Dim connectionString, sql2 As String
        Dim connection As SqlCeConnection




        Dim controle As Boolean


        controle = True


        'CRIA ARQUIVO CANCELA
        arq = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
        Handle = CreateObject("Scripting.FileSystemObject")
        Handle = Handle.CreateTextFile(arq, True)

        'GRAVA STRING NO ARQUIVO TXT
        Handle.WriteLine("0")
        Handle.Close()

        'CRIA ARQUIVO PAUSE
        arq = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
        Handle = CreateObject("Scripting.FileSystemObject")
        Handle = Handle.CreateTextFile(arq, True)

        'GRAVA STRING NO ARQUIVO TXT
        Handle.WriteLine("1")
        Handle.Close()

        'CRIA ARQUIVO da largura
        arq = My.Application.Info.DirectoryPath & "\" & "xey.cfg"
        Handle = CreateObject("Scripting.FileSystemObject")
        Handle = Handle.CreateTextFile(arq, True)

        'GRAVA STRING NO ARQUIVO TXT
        Handle.WriteLine(larg.Text)
        Handle.Close()

        '################################'
        'lendo dados do formulario '

        arquivo = Application.StartupPath & "\" & "CONFIG.dpc"

        If File.Exists(arquivo) Then

            Dim objReader As New StreamReader(arquivo)

            ' Re-read so the code written to resp2.dpc matches CONFIG.dpc now. When the file is
            ' absent, the code read on load is kept.
            codigo = objReader.ReadLine()

            objReader.Close()

        End If


        '#########################################
        'Criar os arquivos de resposta pata as perguntas
        '##########################################

        arq = My.Application.Info.DirectoryPath & "\" & "resp.dpc"
        Handle = CreateObject("Scripting.FileSystemObject")
        Handle = Handle.CreateTextFile(arq, True)

        'GRAVA STRING NO ARQUIVO TXT
        Handle.WriteLine("OK")
        'primeira resposta'

        If CheckBox1.Checked = False Then
            Handle.WriteLine("0")
        ElseIf CheckBox1.Checked = controle Then
            Handle.WriteLine("1")
        End If

        'grava compr para contas.
        Handle.WriteLine(compr.Text)
        Handle.WriteLine(chapa.Text)

        Handle.WriteLine(acab.Text)
        Handle.WriteLine(aba.Text)
        Handle.WriteLine(larg.Text)
        Handle.Close()


        '##########################################
        'criar o arquivo padrao dos fornecedores PROD
        '##########################################

        arq = My.Application.Info.DirectoryPath & "\" & "resp2.dpc"
        Handle = CreateObject("Scripting.FileSystemObject")
        Handle = Handle.CreateTextFile(arq, True)


        'grava codigo produto para bom fornecedor
        Handle.WriteLine(codigo)
        Handle.WriteLine(chapa.Text)

        Handle.Close()


        'GRAVAR NO DB O QUE FOI FEITO NA TELA.

        If codigo = "DP702" Or codigo = "DP703" Then

            ' Stored as text "1" for DP702 and DP703, "0" for every other code.
            perfura = "1"

        Else

            perfura = "0"



        End If

        connectionString = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        connection = New SqlCeConnection(connectionString)

        ' Updates every Padrao row for eletrocalha, while the load reads only the first. With no
        ' such row nothing is saved and no error is raised.
        sql2 = "Update Padrao Set chapa= @chapa, acabamento= @acabamento,largura= @largura,aba=@aba, perfurado=@perfurado,tampa=@tampa, tipotampa= @tipotampa where tipopeça = 'eletrocalha'"

        cmd = New SqlCeCommand(sql2, connection)
        cmd.Parameters.AddWithValue("@chapa", chapa.Text)
        cmd.Parameters.AddWithValue("@acabamento", acab.Text)
        cmd.Parameters.AddWithValue("@largura", larg.Text)
        cmd.Parameters.AddWithValue("@aba", aba.Text)
        cmd.Parameters.AddWithValue("@perfurado", CStr(perfura))
        cmd.Parameters.AddWithValue("@tampa", If(CheckBox2.Checked, "1", "0"))
        cmd.Parameters.AddWithValue("@tipotampa", tampa.Text)
        If connection.State = ConnectionState.Closed Then
            connection.Open()
        End If
        cmd.ExecuteNonQuery()
        connection.Close()

        '#############################################
        'pullar para o proximo formulario
        '############################################

        Me.Close()

    End Sub

    ''' <summary>
    ''' When the length comes from the project, the typed length is disabled. Its text is still
    ''' written to resp.dpc.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            compr.Enabled = False
            Label1.Enabled = False
        Else
            compr.Enabled = True
            Label1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Limits the widths to those not smaller than the flange height. It then reselects the saved
    ''' width from compara2, falling back to the first item.
    ''' </summary>
    Private Sub aba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles aba.SelectedIndexChanged
        Dim j As Integer

        ' Flange values with no Case leave larg exactly as it was.
        Select Case aba.Text
            Case "50"
                larg.Items.Clear()
                larg.Items.Add("50")
                larg.Items.Add("75")
                larg.Items.Add("100")
                larg.Items.Add("150")
                larg.Items.Add("200")
                larg.Items.Add("300")
                larg.Items.Add("400")
                larg.Items.Add("500")
                larg.Items.Add("600")
                larg.Items.Add("700")
                larg.Items.Add("800")
            Case "75"
                larg.Items.Clear()
                larg.Items.Add("75")
                larg.Items.Add("100")
                larg.Items.Add("150")
                larg.Items.Add("200")
                larg.Items.Add("300")
                larg.Items.Add("400")
                larg.Items.Add("500")
                larg.Items.Add("600")
                larg.Items.Add("700")
                larg.Items.Add("800")
            Case "100"
                larg.Items.Clear()
                larg.Items.Add("100")
                larg.Items.Add("150")
                larg.Items.Add("200")
                larg.Items.Add("300")
                larg.Items.Add("400")
                larg.Items.Add("500")
                larg.Items.Add("600")
                larg.Items.Add("700")
                larg.Items.Add("800")
            Case "150"
                larg.Items.Clear()
                larg.Items.Add("150")
                larg.Items.Add("200")
                larg.Items.Add("300")
                larg.Items.Add("400")
                larg.Items.Add("500")
                larg.Items.Add("600")
                larg.Items.Add("700")
                larg.Items.Add("800")
        End Select

        'CARREGA LARGURA

        'Verifica se existe alguma coisa digitada.
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim comparar As String = compara2.Text 'string que serve de comparação com o que temos no combo
            For x As Integer = 0 To larg.Items.Count - 1 'O Count retorna a quantidade de itens que um ComboBox.
                larg.SelectedIndex = x 'Seleciona o item com o indice x no ComboBox.
                Dim comparado As String = larg.Text 'Coloca em comparado o nome do item selecionado.
                If comparado = comparar Then 'verifica se comparado e igual comparar
                    j = x 'j recebe o valor do x.
                End If
            Next
            ' j is local and starts at 0, so an unmatched width selects the first remaining entry.
            ' For example, a saved "50" with flange "100" selects "100".
            larg.SelectedIndex = j
        Else
            larg.SelectedIndex = 0
        End If

    End Sub


End Class
