' Collects a cable tray configuration for one product code, reading its inputs from CONFIG.dpc,
' normerel.ini and LORMETRA.SDF. Load fills the lists and then moves each selector to the value
' held in the Padrao row for 'leito', reading that row through the compara combos. Several event
' handlers fire while Load changes selections, so its steps must stay in order: tipoaba is set
' before tampas and acab before montagem, or the handlers would undo the stored choices. Both
' buttons finish by writing cancela.cfg and pause.cfg beside the executable and then closing the
' form.
Imports System.IO
Imports System.Data
Imports System.Data.SqlServerCe
''' <summary>
''' Cable tray dialog. Load fills the lists from LORMETRA.SDF and applies the stored Padrao
''' defaults. OK writes resp.dpc and stores the choice as the new default; Cancel only writes the
''' flag files.
''' </summary>
Public Class leitos
    ''' <summary>
    ''' Not opened or read by any method shown here; each query builds its own connection instead.
    ''' </summary>
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' codigo holds the first line of CONFIG.dpc, and the two paths hold the first and second lines
    ''' of normerel.ini; each stays Nothing if its file is missing.
    ''' </summary>
    Dim codigo, caminho_support, caminho_files As String
    Dim qtde As Integer
    ''' <summary>
    ''' Set from tipoaba.Text by the OK button: "0" for Externa and "1" for Interna; any other text
    ''' keeps the previous value.
    ''' </summary>
    Dim tpaba As String
    ''' <summary>
    ''' Lid flag kept in step with CheckBox2: "1" when checked and "0" when not. It is saved to the
    ''' Padrao tampa column.
    ''' </summary>
    Dim resptampa As String
    Dim codigofake As String
    Private Sub acab_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles acab.SelectedIndexChanged
        ' Only these three finishes enable the montagem selector. Every branch resets montagem to
        ' its first item, so changing the finish discards the montagem choice; for this reason
        ' Load restores montagem only after restoring acab.
        If acab.Text = "PZ - Pré-Zincado à fogo" Or acab.Text = "AI - Aço Inox" Or acab.Text = "AL - Alumínio" Then
            montagem.Enabled = True
            Label8.Enabled = True
            montagem.SelectedIndex = 0
        Else
            montagem.Enabled = False
            Label8.Enabled = False
            montagem.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Cancel: writes "1" to both cancela.cfg and pause.cfg, overwriting any earlier content, and
    ''' closes without writing resp.dpc or touching Padrao.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim arquivo, arquivo2, arquivo3 As Object
        Dim objFSO, objArquivo, objFSO2, objArquivo2 As Object
        Dim objFSO3, objArquivo3 As Object
        arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objArquivo = objFSO.CreateTextFile(arquivo, True)
        objArquivo.WriteLine("1")
        objArquivo.Close()
        arquivo2 = My.Application.Info.DirectoryPath & "\pause.cfg"
        objFSO2 = CreateObject("Scripting.FileSystemObject")
        objArquivo2 = objFSO2.CreateTextFile(arquivo2, True)
        objArquivo2.WriteLine("1")
        objArquivo2.Close()
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' When checked, the length box is disabled, and the OK button then writes "1" as the ninth
        ' line of resp.dpc.
        If CheckBox1.Checked = True Then
            compr.Enabled = False
            Label2.Enabled = False

        Else
            compr.Enabled = True
            Label2.Enabled = True
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The two Ifs together cover both states, so resptampa always ends up "0" or "1" after a
        ' change.
        If CheckBox2.Checked = True Then
            tampas.Enabled = True
            resptampa = "1"
        End If
        If CheckBox2.Checked = False Then
            tampas.Enabled = False
            resptampa = "0"

        End If
    End Sub

    Private Sub leitos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim arquivo1, arquivo2, localizacao, arquivo, origem As String
        Dim strconex As String
        Dim conexao As SqlCeConnection
        Dim comando As SqlCeCommand
        Dim tabela As DataSet
        Dim adaptador As SqlCeDataAdapter

        Dim strconex1 As String
        Dim strconex2 As String
        Dim strconex3 As String
        Dim strconex4 As String
        Dim strconex5 As String
        Dim conexao1 As SqlCeConnection
        Dim conexao2 As SqlCeConnection
        Dim conexao3 As SqlCeConnection
        Dim conexao4 As SqlCeConnection
        Dim conexao5 As SqlCeConnection
        Dim comando1 As SqlCeCommand
        Dim comando2 As SqlCeCommand
        Dim comando3 As SqlCeCommand
        Dim comando4 As SqlCeCommand
        Dim comando5 As SqlCeCommand
        Dim tabela1 As DataSet
        Dim tabela2 As DataSet
        Dim tabela3 As DataSet
        Dim tabela4 As DataSet
        Dim tabela5 As DataSet
        Dim sql As String
        Dim sql1 As String
        Dim sql2 As String
        Dim sql3 As String
        Dim sql4 As String
        Dim adaptador1 As SqlCeDataAdapter
        Dim adaptador2 As SqlCeDataAdapter
        Dim adaptador3 As SqlCeDataAdapter
        Dim adaptador4 As SqlCeDataAdapter
        Dim adaptador5 As SqlCeDataAdapter
        Dim JJ As System.IO.StreamReader
        Dim S_Reader As System.IO.StreamReader
        ' Repeats the CheckBox2 handler, because CheckedChanged fires only when the state actually
        ' changes; without this, resptampa would stay Nothing if the stored default matched the
        ' designer state.
        If CheckBox2.Checked = True Then
            tampas.Enabled = True
            resptampa = "1"
        End If
        If CheckBox2.Checked = False Then
            tampas.Enabled = False
            resptampa = "0"

        End If

        ' Without CONFIG.dpc, codigo stays Nothing, and the product query matches on an empty
        ' string.
        localizacao = Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(localizacao) Then
            S_Reader = New System.IO.StreamReader(localizacao)
            codigo = S_Reader.ReadLine
            S_Reader.Close()
        End If

        larg.SelectedIndex = 0
        arquivo1 = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        arquivo2 = Mid(arquivo1, 1, qtde)
        arquivo = "C:\NORMEREL\normerel.ini"

        If System.IO.File.Exists(arquivo) Then
            JJ = New System.IO.StreamReader(arquivo)
            caminho_support = JJ.ReadLine
            caminho_files = JJ.ReadLine
            JJ.Close()
        End If

        ' The image is named after the product code, for example DP800.jpg under the Imagens
        ' folder of caminho_files.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & ".jpg")



        strconex1 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conexao1 = New SqlCeConnection(strconex1)

        ' CODIGO is passed as a parameter, so the code read from the file is never spliced into
        ' the SQL text.
        sql1 = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        tabela1 = New Data.DataSet
        adaptador1 = New SqlCeDataAdapter(sql1.ToString, conexao1)
        adaptador1.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))

        conexao1.Open()
        adaptador1.Fill(tabela1, "PRODUTOS")
        conexao1.Close()
        With ListBox1
            .DataSource = tabela1.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With

        ' Needs at least one PRODUTOS row for the code, because setting index 0 on an empty list
        ' throws. Descr and compr take the first product row.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text


        ' ListBox2 is bound to the same view as ListBox1 but shows COMPR, so index 0 gives the
        ' length of the same first row.
        With ListBox2
            .DataSource = tabela1.Tables("PRODUTOS").DefaultView
            .DisplayMember = "COMPR"
            .ValueMember = "COMPR"
        End With

        ListBox2.SelectedIndex = 0
        compr.Text = ListBox2.Text


        acab.SelectedIndex = 0
        ' Suffixed codes share the data of their base code, for example DP802-250 uses DP802;
        ' DP800 and DP801 are their own. Any code not listed leaves codigofake unset, and the
        ' lookups and the saved tipoleito then use an empty string.
        Select Case codigo
            Case "DP800"
                codigofake = "DP800"
            Case "DP801"
                codigofake = "DP801"
            Case "DP802-200"
                codigofake = "DP802"
            Case "DP802-250"
                codigofake = "DP802"
            Case "DP802-500"
                codigofake = "DP802"
            Case "DP803-200"
                codigofake = "DP803"
            Case "DP803-250"
                codigofake = "DP803"
            Case "DP803-500"
                codigofake = "DP803"
            Case "DP804-250"
                codigofake = "DP804"
            Case "DP804-500"
                codigofake = "DP804"
            Case "DP805-250"
                codigofake = "DP805"
            Case "DP805-500"
                codigofake = "DP805"

        End Select
        strconex = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conexao = New SqlCeConnection(strconex)
        ' DISTINCT applies to the POS and ABA pair, so one ABA stored under two POS values shows
        ' twice. ORDER BY POS sets the list order.
        sql = "Select distinct POS,ABA from leitoaba where COD=@cod order by POS"
        tabela = New Data.DataSet
        adaptador = New SqlCeDataAdapter(sql.ToString, conexao)
        adaptador.SelectCommand.Parameters.AddWithValue("@cod", If(codigofake, ""))

        conexao.Open()
        adaptador.Fill(tabela, "leitoaba")
        conexao.Close()


        With aba
            .DataSource = tabela.Tables("leitoaba").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With

        ' Index 0 here is the first leitoaba row. The stored default aba is applied further down,
        ' after the sheet list has been queried.
        aba.SelectedIndex = 0
        tipoaba.SelectedIndex = 0

        strconex5 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conexao5 = New SqlCeConnection(strconex5)
        ' Sheets are filtered by the base code and by aba.Text as selected at this point, which is
        ' the first flange row and not the stored default, and are listed in SEQ order.
        sql4 = "Select CHAPA,SEQ from chapas_leitos where LEITO=@leito and H=@h order by SEQ"
        tabela5 = New Data.DataSet
        adaptador5 = New SqlCeDataAdapter(sql4.ToString, conexao5)
        adaptador5.SelectCommand.Parameters.AddWithValue("@leito", If(codigofake, ""))
        adaptador5.SelectCommand.Parameters.AddWithValue("@h", aba.Text)

        conexao5.Open()
        adaptador5.Fill(tabela5, "chapas_leitos")
        conexao5.Close()


        With chapa
            .DataSource = tabela5.Tables("chapas_leitos").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With


        strconex2 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conexao2 = New SqlCeConnection(strconex2)
        ' Reads the stored default row or rows for 'leito'. Each compara combo below is bound to
        ' this same view and exposes one column, and the code reads the first row through it.
        sql1 = "Select chapa,acabamento,largura,aba,tipoaba,perfurado,tampa,tipotampa from Padrao where tipopeça='leito'"
        tabela2 = New Data.DataSet
        adaptador2 = New SqlCeDataAdapter(sql1.ToString, conexao2)

        conexao2.Open()
        adaptador2.Fill(tabela2, "Padrao")
        conexao2.Close()


        With compara
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        ' Preselection pattern repeated for each selector: every item is selected in turn to read
        ' its text, and the last index whose text equals the stored value is kept. If nothing
        ' matches, alfa stays 0 and the first item wins. For example, with items A, B, C and
        ' stored value B, alfa becomes 1.
        compara.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara.Text) Then
            ' This local shadows the field codigo only inside the block, so the field still holds
            ' the product code when it is tested at the end of Load.
            Dim codigo As String
            codigo = compara.Text
            Dim NumItens As Integer
            Dim TextoItem, rede As String
            Dim alfa, beta, itens1 As Integer
            Dim sair As Boolean = False
            NumItens = chapa.Items.Count
            For itens1 = 0 To NumItens - 1
                chapa.SelectedIndex = itens1
                TextoItem = chapa.Text
                If TextoItem = codigo Then
                    alfa = itens1
                End If
            Next
            chapa.SelectedIndex = alfa
        Else
            chapa.SelectedIndex = 0
        End If

        ' Assigns the stored text directly after the index search, so the stored value replaces
        ' whatever the loop selected.
        chapa.Text = compara.Text

        With compara1
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With

        compara1.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim codigo As String
            codigo = compara1.Text
            Dim NumItens As Integer
            Dim TextoItem, rede As String
            Dim alfa, beta, itens1 As Integer
            Dim sair As Boolean = False
            NumItens = acab.Items.Count
            ' Each index change here fires acab_SelectedIndexChanged, which resets montagem. For
            ' this reason montagem is restored only further down.
            For itens1 = 0 To NumItens - 1
                acab.SelectedIndex = itens1
                TextoItem = acab.Text
                If TextoItem = codigo Then
                    alfa = itens1
                End If
            Next
            acab.SelectedIndex = alfa
        Else
            acab.SelectedIndex = 0
        End If

        With compara2
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With

        compara2.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim codigo As String
            codigo = compara2.Text
            Dim NumItens As Integer
            Dim TextoItem, rede As String
            Dim alfa, beta, itens1 As Integer
            Dim sair As Boolean = False
            NumItens = larg.Items.Count
            ' larg was set to index 0 earlier. If the stored width matches no item, the loop
            ' leaves alfa at 0 and larg returns to its first item.
            For itens1 = 0 To NumItens - 1
                larg.SelectedIndex = itens1
                TextoItem = larg.Text
                If TextoItem = codigo Then
                    alfa = itens1
                End If
            Next
            larg.SelectedIndex = alfa
        Else
            larg.SelectedIndex = 0
        End If

        With compara3
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With

        compara3.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim codigo As String
            codigo = compara3.Text
            Dim NumItens As Integer
            Dim TextoItem, rede As String
            Dim alfa, beta, itens1 As Integer
            Dim sair As Boolean = False
            NumItens = aba.Items.Count
            ' Restores the stored flange. The sheet list filled above stays filtered by the first
            ' flange value, because it is not queried again here.
            For itens1 = 0 To NumItens - 1
                aba.SelectedIndex = itens1
                TextoItem = aba.Text
                If TextoItem = codigo Then
                    alfa = itens1
                End If
            Next
            aba.SelectedIndex = alfa
        Else
            aba.SelectedIndex = 0
        End If

        With compara4
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "tipoaba"
            .ValueMember = "tipoaba"
        End With

        compara4.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara4.Text) Then
            Dim codigo As String
            codigo = compara4.Text
            Dim NumItens As Integer
            Dim TextoItem, rede As String
            Dim alfa, beta, itens1 As Integer
            Dim sair As Boolean = False
            NumItens = tipoaba.Items.Count
            ' Each index change fires tipoaba_SelectedIndexChanged, which rebuilds the tampas list
            ' and reloads PictureBox2. The final selection leaves tampas holding the lid options
            ' for the stored flange type, and the next steps match against that list.
            For itens1 = 0 To NumItens - 1
                tipoaba.SelectedIndex = itens1
                TextoItem = tipoaba.Text
                If TextoItem = codigo Then
                    alfa = itens1
                End If
            Next
            tipoaba.SelectedIndex = alfa
        Else
            tipoaba.SelectedIndex = 0
        End If

        With compara5
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "perfurado"
            .ValueMember = "perfurado"
        End With

        compara5.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara5.Text) Then
            Dim codigo As String
            codigo = compara5.Text
            Dim NumItens As Integer
            Dim TextoItem, rede As String
            Dim alfa, beta, itens1 As Integer
            Dim sair As Boolean = False
            ' The perfurado column is restored into montagem, mirroring the OK button, which saves
            ' montagem.Text to perfurado.
            NumItens = montagem.Items.Count
            For itens1 = 0 To NumItens - 1
                montagem.SelectedIndex = itens1
                TextoItem = montagem.Text
                If TextoItem = codigo Then
                    alfa = itens1
                End If
            Next
            montagem.SelectedIndex = alfa
        Else
            montagem.SelectedIndex = 0
        End If


        With compara6
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "tampa"
            .ValueMember = "tampa"
        End With

        compara6.SelectedIndex = 0
        Dim sim As String
        sim = compara6.Text
        ' Only "0" and "1" are recognised. Any other value leaves CheckBox2 as it is, and with it
        ' the resptampa value set at the start of Load.
        Select Case sim
            Case "0"
                CheckBox2.Checked = False
            Case "1"
                CheckBox2.Checked = True
        End Select

        With compara7
            .DataSource = tabela2.Tables("Padrao").DefaultView 'Aqui preenchemos nossa ComboBox
            .DisplayMember = "tipotampa"
            .ValueMember = "tipotampa"
        End With

        compara7.SelectedIndex = 0
        ' This must come after tipoaba, because the tipoaba handler clears and refills tampas.
        ' Done earlier, the stored lid type would be lost.
        If Not String.IsNullOrEmpty(compara7.Text) Then
            Dim codigo As String
            codigo = compara7.Text
            Dim NumItens As Integer
            Dim TextoItem, rede As String
            Dim alfa, beta, itens1 As Integer
            Dim sair As Boolean = False
            NumItens = tampas.Items.Count
            For itens1 = 0 To NumItens - 1
                tampas.SelectedIndex = itens1
                TextoItem = tampas.Text
                If TextoItem = codigo Then
                    alfa = itens1
                End If
            Next
            tampas.SelectedIndex = alfa
        Else
            tampas.SelectedIndex = 0
        End If

        ' DP801 always starts with montagem disabled, even if the stored finish enabled it.
        ' Choosing another finish later enables it again.
        If codigo = "DP801" Then
            montagem.Enabled = False
            Label8.Enabled = False
        End If
        ' Enables the length box on every load, whatever its designer state.
        CheckBox1.Checked = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim codigo2, reple As String
        Dim verarq, objArquivofalso, objFSOF As Object
        Dim resp, respq, respq2, respq3 As Object
        Dim objFSO, objArquivo, objFSO2, objArquivo2 As Object
        Dim objFSO1, objArquivo1 As Object
        Dim objFSO3, objArquivo3 As Object
        Dim arquivo, arquivo2, arquivo3 As Object
        Dim arquivo1 As String
        Dim arquivo5 As Object
        Dim S_Reader As System.IO.StreamReader
        Dim strconex, strconex1, strconex2 As String
        Dim conexao, conexao1, conexao2 As SqlCeConnection
        Dim comando, comando1, comando2 As SqlCeCommand
        Dim ok As Boolean = True
        ' OK writes "0" to cancela.cfg, where Cancel writes "1". Both write "1" to pause.cfg.
        arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        objFSO = CreateObject("Scripting.FileSystemObject")
        objArquivo = objFSO.CreateTextFile(arquivo, True)
        objArquivo.WriteLine("0")
        objArquivo.Close()
        arquivo2 = My.Application.Info.DirectoryPath & "\pause.cfg"
        objFSO2 = CreateObject("Scripting.FileSystemObject")
        objArquivo2 = objFSO2.CreateTextFile(arquivo2, True)
        objArquivo2.WriteLine("1")
        objArquivo2.Close()


        ' Reads the code again from CONFIG.dpc so resp.dpc holds the file's current first line. If
        ' the file is gone, the value set in Load stays.
        arquivo1 = Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(arquivo1) Then
            S_Reader = New System.IO.StreamReader(arquivo1)
            codigo = S_Reader.ReadLine
            S_Reader.Close()
        End If
        ' resp.dpc is rewritten as twelve lines in a fixed order: OK, code, length, width, flange,
        ' flange type, finish, sheet, length flag, montagem, lid flag, lid type. Inserting or
        ' moving a line shifts every line after it.
        arquivo5 = My.Application.Info.DirectoryPath & "\resp.dpc"
        objFSO1 = CreateObject("Scripting.FileSystemObject")
        objArquivo1 = objFSO1.CreateTextFile(arquivo5, True)
        objArquivo1.WriteLine("OK")
        objArquivo1.WriteLine(codigo)
        objArquivo1.WriteLine(compr.Text)
        objArquivo1.WriteLine(larg.Text)
        objArquivo1.WriteLine(aba.Text)
        objArquivo1.WriteLine(tipoaba.Text)
        objArquivo1.WriteLine(acab.Text)
        objArquivo1.WriteLine(chapa.Text)
        ' ok is always True here, so this writes "0" when unchecked and "1" when checked.
        If CheckBox1.Checked = False Then
            objArquivo1.WriteLine("0")
        Else : If CheckBox1.Checked = ok Then
                objArquivo1.WriteLine("1")
            End If
        End If
        objArquivo1.WriteLine(montagem.Text)

        If CheckBox2.Checked = False Then
            objArquivo1.WriteLine("0")
        Else : If CheckBox2.Checked = ok Then
                objArquivo1.WriteLine("1")
            End If
        End If
        objArquivo1.WriteLine(tampas.Text)
        objArquivo1.Close()

        If tipoaba.Text = "Externa" Then
            tpaba = "0"
        End If
        If tipoaba.Text = "Interna" Then
            tpaba = "1"
        End If




        strconex1 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conexao1 = New SqlCeConnection(strconex1)

        Dim sql1 As String
        ' Overwrites every Padrao row whose tipopeça is 'leito', so the next Load opens with this
        ' choice. tipoleito receives the base code, or an empty string when the code is not in the
        ' mapping table.
        sql1 = "Update Padrao Set chapa=@chapa, tipoleito=@tipoleito, acabamento=@acabamento, aba=@aba, largura=@largura, tipoaba=@tipoaba, perfurado=@perfurado, tipotampa=@tipotampa, tampa=@tampa where tipopeça='leito'"
        comando1 = New SqlCeCommand(sql1, conexao1)
        comando1.Parameters.AddWithValue("@chapa", chapa.Text)
        comando1.Parameters.AddWithValue("@tipoleito", If(codigofake, ""))
        comando1.Parameters.AddWithValue("@acabamento", acab.Text)
        comando1.Parameters.AddWithValue("@aba", aba.Text)
        comando1.Parameters.AddWithValue("@largura", larg.Text)
        comando1.Parameters.AddWithValue("@tipoaba", tipoaba.Text)
        ' The montagem selection is stored in the column named perfurado, which Load reads back
        ' into montagem.
        comando1.Parameters.AddWithValue("@perfurado", montagem.Text)
        comando1.Parameters.AddWithValue("@tipotampa", tampas.Text)
        ' resptampa comes from CheckBox2. It was set in Load and by the checkbox handler, and
        ' becomes an empty string only if neither of them ran.
        comando1.Parameters.AddWithValue("@tampa", If(resptampa, ""))
        ' A new connection object is created just above, so it is normally Closed and is opened
        ' here.
        If conexao1.State = ConnectionState.Closed Then
            conexao1.Open()
        End If
        comando1.ExecuteNonQuery()
        conexao1.Close()

        Me.Close()
    End Sub

    Private Sub tipoaba_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tipoaba.SelectedIndexChanged

        Dim arquivo1, arquivo2, localizacao, arquivo As String
        Dim S_Reader As System.IO.StreamReader
        arquivo1 = Application.StartupPath
        ' Reads normerel.ini again on each flange type change, so caminho_files follows the file's
        ' current second line.
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        arquivo2 = Mid(arquivo1, 1, qtde)
        arquivo = "C:\NORMEREL\normerel.ini"

        If System.IO.File.Exists(arquivo) Then
            S_Reader = New System.IO.StreamReader(arquivo)
            caminho_support = S_Reader.ReadLine
            caminho_files = S_Reader.ReadLine
            S_Reader.Close()
        End If
        ' caminho_files is the second line of normerel.ini.
        Dim imagemAnterior As Image = PictureBox2.Image
        If tipoaba.Text = "Interna" Then
            PictureBox2.Image = Image.FromFile(caminho_files & "Imagens\int.jpg")
        Else
            PictureBox2.Image = Image.FromFile(caminho_files & "Imagens\ext.jpg")
        End If
        ' The old image is disposed only after the new one is assigned, so the control never shows
        ' a disposed image. Image.FromFile keeps its file locked until the image is disposed.
        If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()
        ' Each flange type has its own four lid options, and both lists include DP853 and
        ' DP853-2A. Any other text leaves the previous list and selection in place.
        Select Case tipoaba.Text
            Case "Externa"
                tampas.Items.Clear()
                tampas.Items.Add("DP853 = Encaixe")
                tampas.Items.Add("DP853-2A = Duas Águas Encaixe")
                tampas.Items.Add("DP853-C2A = Duas Águas Cantoneira")
                tampas.Items.Add("DP853-C = Cantoneira")

                ' Always selecting the first lid option means Load must restore the stored lid
                ' type after this handler has run.
                tampas.SelectedIndex = 0
            Case "Interna"
                tampas.Items.Clear()
                tampas.Items.Add("DP853 = Encaixe")
                tampas.Items.Add("DP853-P = Pressão")
                tampas.Items.Add("DP853-2A = Duas Águas Encaixe")
                tampas.Items.Add("DP853-FR = Fecho-Rápido")
                tampas.SelectedIndex = 0


        End Select
    End Sub
End Class
