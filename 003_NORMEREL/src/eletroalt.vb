' Drives a dialog that collects a tab dimension, a sheet gauge and a finish for one product code,
' and hands them back through text files. On load it reads the code from CONFIG.dpc and two
' folders from normerel.ini, then fills the lists from LORMETRA.SDF. The tab source and label
' depend on the code group: DPABAS rows for DP746–DP748 (with or without -I) and for DP751/DP752,
' and the generic ELETROCALHAS rows of abas for every other code. It then preselects gauge, finish
' and tab from the first eletrocalha row of Padrao. Every change of aba, including those made in
' code during Load, runs aba_SelectedIndexChanged, which rereads the code and refreshes the length
' list.
Imports System.Data.SqlServerCe
Imports SqlCe = System.Data.SqlServerCe
Imports System.IO


''' <summary>
''' Dimension dialog for one product code. The code comes from the first line of CONFIG.dpc, lists
''' and defaults come from LORMETRA.SDF, and OK writes cancela.cfg, pause.cfg, resp2.dpc and
''' resp.dpc next to the executable.
''' </summary>
Public Class eletroalt

    Dim conn As New SqlCe.SqlCeConnection

    ''' <summary>
    ''' Product code taken from the first line of CONFIG.dpc; it stays Nothing when that file is
    ''' absent, and VB compares Nothing as an empty string.
    ''' </summary>
    Dim codigo As String
    ''' <summary>
    ''' First and second lines of normerel.ini; caminho_files is the root of the Imagens folder that
    ''' holds the product picture.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String
    ''' <summary>
    ''' Startup path length minus six, computed in Load to cut the last six characters off that
    ''' path.
    ''' </summary>
    Dim qtde As Integer

    Private Sub aba_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles aba.Click
    End Sub


    ''' <summary>
    ''' Fills the form in a fixed order: tab list by code group, picture, gauges, description,
    ''' Padrao defaults, then a second pass per group. The order matters because the FLEXA query
    ''' reads aba.Text, and each default can only be matched once its list is bound.
    ''' </summary>
    Private Sub eletroalt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim configFile As String
        configFile = Application.StartupPath & "\CONFIG.dpc"

        If System.IO.File.Exists(configFile) = True Then
            Dim objReader As New System.IO.StreamReader(configFile)
            ' Only the first line is read; any further lines are ignored.
            codigo = objReader.ReadLine
            objReader.Close()
        End If

        ' For this group, tabs come from the DPABAS rows of this code in POS order, and the second
        ' value shown is a length.
        If codigo = "DP746" Or codigo = "DP747" Or codigo = "DP748" Or codigo = "DP746-I" Or codigo = "DP747-I" Or codigo = "DP748-I" Then

            Label2.Text = "Comprimento"


            Dim conn3 As String
            conn3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            Dim connsci3 As New SqlCe.SqlCeConnection(conn3)

            Dim sqlProd3 = "Select POS,ABA from DPABAS where CODIGO= @codigo order by POS"

            Dim dadosBusca3 As DataSet = New DataSet
            Dim da3 As New SqlCeDataAdapter(sqlProd3.ToString, connsci3)
            da3.SelectCommand.Parameters.AddWithValue("@codigo", codigo)
            connsci3.Open()
            da3.Fill(dadosBusca3, "DPABAS")
            connsci3.Close()

            With aba
                ' Binding the data source can itself raise aba_SelectedIndexChanged, which for
                ' this group already queries FLEXA.
                .DataSource = dadosBusca3.Tables("DPABAS").DefaultView
                .DisplayMember = "ABA"
                .ValueMember = "ABA"
            End With

            ' Index 0 throws if DPABAS has no row for this code, so each code in the group needs
            ' at least one tab row.
            aba.SelectedIndex = 0


            Dim conn4 As String
            conn4 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            Dim connsci4 As New SqlCe.SqlCeConnection(conn4)

            ' Lengths are filtered by the selected tab, so this query must follow the selection
            ' above; code DP747 with tab 50, for example, lists only the FLEXA values stored for
            ' that pair.
            Dim sqlProd4 = "Select FLEXA from DPABAS where CODIGO= @codigo and ABA=@aba"

            Dim dadosBusca4 As DataSet = New DataSet
            Dim da4 As New SqlCeDataAdapter(sqlProd4.ToString, connsci4)
            da4.SelectCommand.Parameters.AddWithValue("@codigo", codigo)
            da4.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
            connsci4.Open()
            da4.Fill(dadosBusca4, "DPABAS")
            connsci4.Close()

            With ListBox2
                .DataSource = dadosBusca4.Tables("DPABAS").DefaultView
                .DisplayMember = "FLEXA"
                .ValueMember = "FLEXA"
            End With

            ListBox2.SelectedIndex = 0

            ' flexa shows the first length in the list; it is refreshed whenever the tab changes.
            flexa.Text = ListBox2.Text

        End If

        ' DP751 and DP752 use the same per-code tab query but show a diameter and no length, so
        ' flexa is blanked.
        If codigo = "DP751" Or codigo = "DP752" Then

            Label2.Text = "Diâmetro"

            Dim conn3 As String
            conn3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            Dim connsci3 As New SqlCe.SqlCeConnection(conn3)

            Dim sqlProd3 = "Select POS,ABA from DPABAS where CODIGO= @codigo order by POS"

            Dim dadosBusca3 As DataSet = New DataSet
            Dim da3 As New SqlCeDataAdapter(sqlProd3.ToString, connsci3)
            da3.SelectCommand.Parameters.AddWithValue("@codigo", codigo)
            connsci3.Open()
            da3.Fill(dadosBusca3, "DPABAS")
            connsci3.Close()

            With aba
                .DataSource = dadosBusca3.Tables("DPABAS").DefaultView
                .DisplayMember = "ABA"
                .ValueMember = "ABA"
            End With

            aba.SelectedIndex = 0
            flexa.Text = " "

        End If

        ' DP740 and DP741 use the shared ELETROCALHAS tab list instead of per-code rows.
        If codigo = "DP740" Or codigo = "DP741" Then

            Label2.Text = "Altura"

            Dim conn3 As String
            conn3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            Dim connsci3 As New SqlCe.SqlCeConnection(conn3)

            Dim sqlProd3 = "Select POS,ABA from abas where TIPO= 'ELETROCALHAS' order by POS"

            Dim dadosBusca3 As DataSet = New DataSet
            Dim da3 As New SqlCeDataAdapter(sqlProd3.ToString, connsci3)
            connsci3.Open()
            ' The abas rows are stored under the table name DPABAS, so the binding reads the same
            ' way as in the DPABAS branches.
            da3.Fill(dadosBusca3, "DPABAS")
            connsci3.Close()

            With aba
                .DataSource = dadosBusca3.Tables("DPABAS").DefaultView
                .DisplayMember = "ABA"
                .ValueMember = "ABA"
            End With

            aba.SelectedIndex = 0
            flexa.Text = " "

        End If

        Dim x As String = Application.StartupPath
        ' Y is the startup path minus its last six characters: a 20-character path gives qtde 14,
        ' and Y keeps the first 14 characters. Mid needs qtde of at least 0, so the path must be
        ' at least six characters long.
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim Y As String = Mid(x, 1, qtde)

        Dim confFile As String
        ' This is a fixed absolute path, unlike CONFIG.dpc and the database, which are read from
        ' beside the executable.
        confFile = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(confFile) = True Then
            Dim objReader As New System.IO.StreamReader(confFile)

            caminho_support = objReader.ReadLine
            caminho_files = objReader.ReadLine

            objReader.Close()
        End If

        ' The picture name is the code plus a.jpg, so DP740 gives Imagens\DP740a.jpg under
        ' caminho_files. Image.FromFile throws when that file is missing.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")

        ' Abaixo seleciona do bando de dados as medidas de entrada.
        Dim conn1 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim connsci1 As New SqlCe.SqlCeConnection(conn1)

        ' Gauges are listed in SEQ order; the first row becomes the fallback whenever a Padrao
        ' default has no match.
        Dim sqlProd1 = "Select CHAPA,SEQ from chapas order by SEQ"

        Dim dadosBusca1 As DataSet = New DataSet
        Dim da1 As New SqlCeDataAdapter(sqlProd1.ToString, connsci1)
        connsci1.Open()
        da1.Fill(dadosBusca1, "chapas")
        connsci1.Close()

        With chapa
            .DataSource = dadosBusca1.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With

        ' Index 0 requires at least one row in chapas.
        chapa.SelectedIndex = 0

        ' Abaixo seleciona do bando de dados a descrição. Quando seleciona o codigo do produto 
        Dim connDescr As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim connsciDescr As New SqlCe.SqlCeConnection(connDescr)

        Dim sqlProdDescr = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"

        Dim dadosBuscaDescr As DataSet = New DataSet
        Dim daDescr As New SqlCeDataAdapter(sqlProdDescr.ToString, connsciDescr)
        ' If() substitutes an empty string when CONFIG.dpc was absent, so the parameter always
        ' carries a string value.
        daDescr.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        connsciDescr.Open()
        daDescr.Fill(dadosBuscaDescr, "PRODUTOS")
        connsciDescr.Close()

        With ListBox1
            .DataSource = dadosBuscaDescr.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With

        ListBox1.SelectedIndex = 0
        ' Descr takes the first matching description. SelectedIndex 0 needs at least one PRODUTOS
        ' row for the code.
        Descr.Text = ListBox1.Text

        acab.SelectedIndex = 0




        ' Abaixo seleciona do bando de dados as planilhas de carga.
        Dim connPlan As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim connsciPlan As New SqlCe.SqlCeConnection(connPlan)

        ' Each compara box below binds this same view to one column. With index 0 they read the
        ' gauge, finish, width and tab of the first eletrocalha row; later rows are not used.
        Dim sqlProdPlan = "Select chapa,acabamento,largura,aba from Padrao where tipopeça='eletrocalha'"

        Dim dadosBuscaPlan As DataSet = New DataSet
        Dim daPlan As New SqlCeDataAdapter(sqlProdPlan.ToString, connsciPlan)
        connsciPlan.Open()
        daPlan.Fill(dadosBuscaPlan, "Padrao")
        connsciPlan.Close()

        With compara
            .DataSource = dadosBuscaPlan.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        compara.SelectedIndex = 0

        'carrega dados padrao...
        If String.IsNullOrEmpty(compara.Text) = False Then

            Dim contad1 As String
            Dim itembuscar1 As Integer
            contad1 = compara.Text

            ' Each step sets SelectedIndex in order to read that item's text, and the last match
            ' wins. With no match, itembuscar1 stays 0, so the first gauge is chosen. For example,
            ' items #12, #14 and #18 with default #14 give index 1.
            Dim tot1, cont1 As Integer
            tot1 = chapa.Items.Count()
            For cont1 = 0 To tot1 - 1
                chapa.SelectedIndex = cont1
                If chapa.Text = contad1 Then itembuscar1 = cont1
            Next
            chapa.SelectedIndex = itembuscar1

        Else

            chapa.SelectedIndex = 0

        End If

        With compara1
            .DataSource = dadosBuscaPlan.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With

        compara1.SelectedIndex = 0

        'carrega dados padrao...
        If String.IsNullOrEmpty(compara1.Text) = False Then

            Dim contad2 As String
            Dim itembuscar2 As Integer
            contad2 = compara1.Text

            Dim tot1, cont1 As Integer
            ' Same last-match search against the finish list, falling back to index 0.
            tot1 = acab.Items.Count()
            For cont1 = 0 To tot1 - 1
                acab.SelectedIndex = cont1
                If acab.Text = contad2 Then itembuscar2 = cont1
            Next
            acab.SelectedIndex = itembuscar2

        Else

            acab.SelectedIndex = 0

        End If


        With compara2
            .DataSource = dadosBuscaPlan.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With

        compara2.SelectedIndex = 0

        'carrega dados padrao...
        If String.IsNullOrEmpty(compara2.Text) = False Then

            Dim contad3 As String
            Dim itembuscar3 As Integer
            contad3 = compara2.Text

            Dim tot3, cont3 As Integer
            ' Each step changes aba's index and so runs aba_SelectedIndexChanged, which rereads
            ' CONFIG.dpc and, for the DP746 group, queries FLEXA again. Here the Padrao width is
            ' compared against the tab names.
            tot3 = aba.Items.Count()
            For cont3 = 0 To tot3 - 1
                aba.SelectedIndex = cont3
                If aba.Text = contad3 Then itembuscar3 = cont3
            Next
            aba.SelectedIndex = itembuscar3

        Else

            aba.SelectedIndex = 0

        End If


        With compara3
            .DataSource = dadosBuscaPlan.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With

        compara3.SelectedIndex = 0

        'carrega dados padrao...
        If String.IsNullOrEmpty(compara3.Text) = False Then

            Dim contad4 As String
            Dim itembuscar4 As Integer
            contad4 = compara3.Text

            Dim tot4, cont4 As Integer
            ' This search runs after the width search, so the Padrao aba column decides the tab.
            ' When that column is empty, the tab goes back to index 0 and the width match is
            ' dropped.
            tot4 = aba.Items.Count()
            For cont4 = 0 To tot4 - 1
                aba.SelectedIndex = cont4
                If aba.Text = contad4 Then itembuscar4 = cont4
            Next
            aba.SelectedIndex = itembuscar4

        Else

            aba.SelectedIndex = 0

        End If

        If codigo = "DP746" Or codigo = "DP747" Or codigo = "DP748" Or codigo = "DP746-I" Or codigo = "DP747-I" Or codigo = "DP748-I" Then

            Dim conn3 As String
            conn3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            Dim connsci3 As New SqlCe.SqlCeConnection(conn3)

            ' Reloads the lengths for the tab in force after the defaults, before aba is matched
            ' again below.
            Dim sqlProd3 = "Select FLEXA from DPABAS where CODIGO= @codigo and ABA=@aba"

            Dim dadosBusca3 As DataSet = New DataSet
            Dim da3 As New SqlCeDataAdapter(sqlProd3.ToString, connsci3)
            da3.SelectCommand.Parameters.AddWithValue("@codigo", codigo)
            da3.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
            connsci3.Open()
            da3.Fill(dadosBusca3, "DPABAS")
            connsci3.Close()

            With ListBox2
                .DataSource = dadosBusca3.Tables("DPABAS").DefaultView
                .DisplayMember = "FLEXA"
                .ValueMember = "FLEXA"
            End With

            ListBox2.SelectedIndex = 0

            flexa.Text = ListBox2.Text

            If String.IsNullOrEmpty(compara3.Text) = False Then

                Dim contador As String
                Dim itembuscar5 As Integer
                contador = compara3.Text

                Dim tota, conti As Integer
                tota = aba.Items.Count()
                ' Matching again fires aba_SelectedIndexChanged on each step, which leaves
                ' ListBox2 and flexa holding the lengths of the final tab.
                For conti = 0 To tota - 1
                    aba.SelectedIndex = conti
                    If aba.Text = contador Then itembuscar5 = conti
                Next
                aba.SelectedIndex = itembuscar5

            Else

                aba.SelectedIndex = 0

            End If

            ' The -I codes force gauge #12 and the others #18, overriding the Padrao gauge chosen
            ' earlier; the value is set as text, not by list index.
            If codigo = "DP746-I" Or codigo = "DP747-I" Or codigo = "DP748-I" Then
                chapa.Text = "#12"
            Else
                chapa.Text = "#18"
            End If
        ElseIf codigo <> "DP751" And codigo <> "DP752" Then


            ' Abaixo seleciona do bando de dados as medidas de entrada.
            Dim conn3 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            ' Every code outside the DP746 and DP751 groups ends here with the generic
            ' ELETROCALHAS list; DP751 and DP752 keep their diameters from DPABAS.
            Dim connsci3 As New SqlCe.SqlCeConnection(conn3)

            Dim sqlProd3 = "Select POS,ABA from abas where TIPO= 'ELETROCALHAS' order by POS"

            Dim dadosBusca3 As DataSet = New DataSet
            Dim da3 As New SqlCeDataAdapter(sqlProd3.ToString, connsci3)
            connsci3.Open()
            da3.Fill(dadosBusca3, "DPABAS")
            connsci3.Close()


            With aba
                .DataSource = dadosBusca3.Tables("DPABAS").DefaultView
                .DisplayMember = "ABA"
                .ValueMember = "ABA"
            End With

            aba.SelectedIndex = 0
            flexa.Text = " "

            ' This branch matches the Padrao width, not the aba column, so for these codes the
            ' final tab is the one named like the width; with no match it stays at index 0.
            If String.IsNullOrEmpty(compara2.Text) = False Then

                Dim contador As String
                Dim itembuscar7 As Integer
                contador = compara2.Text

                Dim tota, conti As Integer
                tota = aba.Items.Count()
                For conti = 0 To tota - 1
                    aba.SelectedIndex = conti
                    If aba.Text = contador Then itembuscar7 = conti
                Next
                aba.SelectedIndex = itembuscar7

            Else

                aba.SelectedIndex = 0

            End If


        End If

    End Sub

    ''' <summary>
    ''' Writes four files beside the executable. cancela.cfg holds 0, pause.cfg holds 1, resp2.dpc
    ''' holds tab, gauge and finish on three lines in that order, and resp.dpc holds OK.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim fso As Object
        Dim fso1 As Object
        Dim fso2 As Object

        Dim nome_arquivo As Object
        Dim arquivo_saida As Object

        Dim nome_arquivo1 As Object
        Dim arquivo_saida1 As Object

        Dim nome_arquivo2 As Object
        Dim arquivo_saida2 As Object

        nome_arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"

        ' Late-bound Scripting.FileSystemObject; passing True to CreateTextFile overwrites any
        ' file left from an earlier run.
        fso = CreateObject("Scripting.FileSystemObject")
        arquivo_saida = fso.CreateTextFile(nome_arquivo, True)

        arquivo_saida.WriteLine("0")

        arquivo_saida.Close()

        nome_arquivo = My.Application.Info.DirectoryPath & "\pause.cfg"

        fso = CreateObject("Scripting.FileSystemObject")
        arquivo_saida = fso.CreateTextFile(nome_arquivo, True)

        arquivo_saida.WriteLine("1")

        arquivo_saida.Close()

        nome_arquivo2 = My.Application.Info.DirectoryPath & "\resp2.dpc"
        fso2 = CreateObject("Scripting.FileSystemObject")
        arquivo_saida2 = fso2.CreateTextFile(nome_arquivo2, True)

        ' The displayed texts are written, so whatever aba, chapa and acab show is what resp2.dpc
        ' receives.
        arquivo_saida2.WriteLine(aba.Text)
        arquivo_saida2.WriteLine(chapa.Text)
        arquivo_saida2.WriteLine(acab.Text)

        arquivo_saida2.Close()

        ' resp.dpc is created only after resp2.dpc is closed, so by the time it reads OK the three
        ' answer lines are already on disk.
        nome_arquivo1 = My.Application.Info.DirectoryPath & "\resp.dpc"
        fso1 = CreateObject("Scripting.FileSystemObject")
        arquivo_saida1 = fso1.CreateTextFile(nome_arquivo1, True)

        arquivo_saida1.WriteLine("OK")

        arquivo_saida1.Close()

        Me.Close()

    End Sub


    ''' <summary>
    ''' Runs on every tab change, including those set in code during Load. It rereads CONFIG.dpc
    ''' each time, so codigo follows the file's current first line.
    ''' </summary>
    Private Sub aba_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aba.SelectedIndexChanged


        'carrega a altura 
        Dim configFile As String
        configFile = Application.StartupPath & "\CONFIG.dpc"

        If System.IO.File.Exists(configFile) = True Then
            Dim objReader As New System.IO.StreamReader(configFile)
            codigo = objReader.ReadLine
            objReader.Close()
        End If


        If codigo = "DP740" Or codigo = "DP741" Then

            Label2.Text = "Altura"

            flexa.Text = " "

        End If

        If codigo = "DP746" Or codigo = "DP747" Or codigo = "DP748" Or codigo = "DP746-I" Or codigo = "DP747-I" Or codigo = "DP748-I" Then

            Label2.Text = "Comprimento"

            Dim conn4 As String
            conn4 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            Dim connsci4 As New SqlCe.SqlCeConnection(conn4)

            Dim sqlProd4 = "Select FLEXA from DPABAS where CODIGO= @codigo and ABA=@aba"

            Dim dadosBusca4 As DataSet = New DataSet
            Dim da4 As New SqlCeDataAdapter(sqlProd4.ToString, connsci4)
            da4.SelectCommand.Parameters.AddWithValue("@codigo", codigo)
            da4.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
            connsci4.Open()
            da4.Fill(dadosBusca4, "DPABAS")
            connsci4.Close()

            With ListBox2
                .DataSource = dadosBusca4.Tables("DPABAS").DefaultView
                .DisplayMember = "FLEXA"
                .ValueMember = "FLEXA"
            End With

            ' ListBox2.SelectedIndex = 0 throws on an empty list, so each code and tab pair in
            ' this group needs at least one FLEXA row.
            ListBox2.SelectedIndex = 0

            flexa.Text = ListBox2.Text

        End If

        ' Diameter codes have no length, so flexa is cleared. Codes in no group leave Label2 and
        ' flexa unchanged here.
        If codigo = "DP751" Or codigo = "DP752" Then

            flexa.Text = " "


        End If

    End Sub

End Class
