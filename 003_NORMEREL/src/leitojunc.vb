' The form collects the options for a cable-ladder junction and hands them to another process
' through text files in the application folder. Load reads the product code from CONFIG.dpc and
' the folder paths from normerel.ini, then fills the controls from four LORMETRA.SDF queries.
' After that, each choice is moved to the entry whose text equals the matching column of the
' Padrao 'leito' row. Load must set codigo and caminho_files before the image path and the
' parameterised queries use them. Button1 writes the flag and answer files in a fixed order and
' then closes the form.
Imports System.Data.SqlServerCe
Imports System.IO
''' <summary>
''' Dialog for a cable-ladder junction. Load fills the choices from LORMETRA.SDF and preselects the
''' Padrao defaults; OK writes the answer files and closes.
''' </summary>
Public Class leitojunc

    Private conn As New SqlCeConnection
    ''' <summary>
    ''' Holds the first line of CONFIG.dpc. It stays Nothing when that file is absent, and it keys
    ''' both the leitosconlist and PRODUTOS queries and the picture file name.
    ''' </summary>
    Private codigo As String
    Private caminho_support As String
    ''' <summary>
    ''' Second line of normerel.ini, used as the root of the picture path. Load reads it, and
    ''' tipoaba_SelectedIndexChanged reads it again.
    ''' </summary>
    Private caminho_files As String
    ''' <summary>
    ''' Startup path length minus 6, so Mid keeps all but the last six characters. For example,
    ''' "C:\NORMEREL\Debug" has 17 characters, giving 11 and the result "C:\NORMEREL".
    ''' </summary>
    Private qtde As Integer
    Private tpaba As String

    Private Sub leitojunc_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Only the first line of CONFIG.dpc is read, and it becomes the product code.
        Dim arquivoini As String = Application.StartupPath & "\CONFIG.dpc"

        If File.Exists(arquivoini) Then
            Dim leitor As New StreamReader(arquivoini)
            Me.codigo = leitor.ReadLine
            leitor.Close()
        End If

        ' For code DP862, Label8 and TextBox1 are hidden, but TextBox1.Text is still written as
        ' the seventh line of resp2.dpc.
        If codigo = "DP862" Then
            Label8.Visible = False
            TextBox1.Visible = False
        End If

        Dim conexaoLeitos As String = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        Dim cn As SqlCeConnection
        cn = New SqlCeConnection(conexaoLeitos)
        Dim comand As String
        comand = "Select medidas,TITULO from leitosconlist where codigo=@codigo order by pos"
        Dim ds As DataSet
        ds = New DataSet
        Dim da As SqlCeDataAdapter
        da = New SqlCeDataAdapter(comand.ToString(), cn)
        ' If() binds an empty string when codigo is Nothing, so the parameter always carries a
        ' string value.
        da.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        cn.Open()
        da.Fill(ds, "leitosconlist")
        cn.Close()

        With larg
            ' larg and ListBox2 share this DefaultView and therefore one position. Moving larg
            ' also moves ListBox2, so Label2 shows the TITULO of the row chosen in larg at this
            ' point. The later larg reselection refreshes Label2 as well.
            .DataSource = ds.Tables("leitosconlist").DefaultView
            .DisplayMember = "medidas"
            .ValueMember = "medidas"
        End With
        ' Setting index 0 needs at least one row for this code, because ListBox rejects an index
        ' past its item count.
        larg.SelectedIndex = 0

        With ListBox2
            .DataSource = ds.Tables("leitosconlist").DefaultView
            .DisplayMember = "TITULO"
            .ValueMember = "TITULO"
        End With
        ListBox2.SelectedIndex = 0

        ' Label2 takes the TITULO of the row that is current after both lists were bound.
        Label2.Text = ListBox2.Text
        ' These start on their first entries as a fallback. The Padrao pass below moves them to
        ' the stored default when one matches.
        chapa.SelectedIndex = 0
        combobox1.SelectedIndex = 0

        Dim caminho As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim r As String
        r = Mid(caminho, 1, qtde)
        Dim arquivoini2 As String = "C:\NORMEREL\normerel.ini"

        If File.Exists(arquivoini2) Then
            Dim leitor As New StreamReader(arquivoini2)
            ' normerel.ini line order: the first line is the support path, the second is the files
            ' path.
            Me.caminho_support = leitor.ReadLine
            Me.caminho_files = leitor.ReadLine
            leitor.Close()
        End If
        ' The picture is built from the ini folder plus the code, so code DP862 gives
        ' caminho_files\Imagens\DP862a.jpg. It depends on normerel.ini having been read just
        ' above, and Image.FromFile raises an error if the file is absent.
        PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" & codigo & "a.jpg")


        Dim conexaoProdutos As String = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        Dim co As SqlCeConnection
        co = New SqlCeConnection(conexaoProdutos)
        Dim comand2 As String
        comand2 = "Select DESCR from PRODUTOS where CODIGO=@codigo"
        Dim ds2 As DataSet
        ds2 = New DataSet
        Dim da2 As SqlCeDataAdapter
        da2 = New SqlCeDataAdapter(comand2.ToString(), co)
        da2.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        co.Open()
        da2.Fill(ds2, "PRODUTOS")
        co.Close()


        With ListBox1
            .DataSource = ds2.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ListBox1.SelectedIndex = 0

        ' Descr shows the PRODUTOS description of the first row returned for the current code.
        Descr.Text = ListBox1.Text


        Dim conexaoTipos As String = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        Dim cpn As SqlCeConnection
        cpn = New SqlCeConnection(conexaoTipos)
        Dim comand3 As String
        comand3 = "Select TPLEITO,DESCR from TPLEITOS order by TPLEITO"
        Dim ds3 As DataSet
        ds3 = New DataSet
        Dim da3 As SqlCeDataAdapter
        da3 = New SqlCeDataAdapter(comand3.ToString(), cpn)
        cpn.Open()
        da3.Fill(ds3, "TPLEITOS")
        cpn.Close()

        With tpleito
            .DataSource = ds3.Tables("TPLEITOS").DefaultView
            .DisplayMember = "TPLEITO"
            .ValueMember = "TPLEITO"
        End With
        tpleito.SelectedIndex = 0
        acab.SelectedIndex = 0

        Dim conexao As String
        conexao = "data source=" & Application.StartupPath & "\" & "LORMETRA.SDF"
        Dim co_n As SqlCeConnection
        co_n = New SqlCeConnection(conexao)
        Dim comand_padrao As String
        ' Every compara list below is bound to this one DefaultView and set to index 0, so each
        ' reads a different column of the same first Padrao row.
        comand_padrao = "Select chapa,acabamento,largura,tipoaba,tipoleito,aba from Padrao where tipopeça='leito'"

        Dim dsPadrao As DataSet
        dsPadrao = New DataSet
        Dim dataadapter As SqlCeDataAdapter
        dataadapter = New SqlCeDataAdapter(comand_padrao.ToString(), co_n)
        co_n.Open()
        dataadapter.Fill(dsPadrao, "Padrao")
        co_n.Close()
        With compara
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "chapa" 'com o ValueMember pode ter outros valores para comparação
            .ValueMember = "chapa"  'Valor a ser comparado
        End With
        compara.SelectedIndex = 0
        ' compara verifica se existe o campo
        Dim valor1, valor2 As String
        Dim i, r1 As Integer

        ' Each item is selected in turn so that chapa.Text can be read. The index of the last item
        ' equal to the default is kept, and r1 starting at 0 returns chapa to its first entry when
        ' nothing matches. For example, with four items and a match at index 2, the loop ends on
        ' index 3 and then goes back to 2.
        If Not String.IsNullOrEmpty(compara.Text) Then
            valor1 = compara.Text
            Dim iresp2 As Integer
            iresp2 = chapa.Items.Count
            For i = 0 To iresp2 - 1
                chapa.SelectedIndex = i
                valor2 = chapa.Text
                If valor2 = valor1 Then
                    ' With duplicate texts the later index overwrites the earlier one, so the last
                    ' match wins.
                    r1 = i
                End If
            Next
            chapa.SelectedIndex = r1
        Else
            chapa.SelectedIndex = 0
        End If

        ' The acabamento column drives acab with the same scan-and-reselect pattern.
        With compara1
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento" 'com o ValueMember pode ter outros valores para comparação
            .ValueMember = "acabamento"  'Valor a ser comparado
        End With
        compara1.SelectedIndex = 0
        ' compara verifica se existe o campo

        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim valor3, resp2 As String
            Dim iresp2, iresp4, r2 As Integer
            valor3 = compara1.Text
            iresp2 = acab.Items.Count
            For iresp4 = 0 To iresp2 - 1
                acab.SelectedIndex = iresp4
                resp2 = acab.Text
                If resp2 = valor3 Then
                    r2 = iresp4
                End If
            Next
            acab.SelectedIndex = r2
        Else
            acab.SelectedIndex = 0
        End If

        ' The largura default is matched against combobox1, not against larg.
        With compara2
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "largura" 'com o ValueMember pode ter outros valores para comparação
            .ValueMember = "largura"  'Valor a ser comparado
        End With
        compara2.SelectedIndex = 0
        ' compara verifica se existe o campo

        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim valor5, valor6 As String
            Dim iresp2, j, r2 As Integer
            valor5 = compara2.Text
            iresp2 = combobox1.Items.Count
            For j = 0 To iresp2 - 1
                combobox1.SelectedIndex = j
                valor6 = combobox1.Text
                If valor6 = valor5 Then
                    r2 = j
                End If
            Next
            combobox1.SelectedIndex = r2
        Else
            combobox1.SelectedIndex = 0
        End If

        ' The tipoaba default chooses the tipoaba entry.
        With compara4
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "tipoaba" 'com o ValueMember pode ter outros valores para comparação
            .ValueMember = "tipoaba"  'Valor a ser comparado
        End With
        compara4.SelectedIndex = 0
        ' compara verifica se existe o campo

        If Not String.IsNullOrEmpty(compara4.Text) Then
            Dim valor5, valor6 As String
            Dim iresp2, j, r2 As Integer
            valor5 = compara4.Text
            iresp2 = tipoaba.Items.Count
            ' Every pass fires tipoaba_SelectedIndexChanged, which rereads normerel.ini each time.
            For j = 0 To iresp2 - 1
                tipoaba.SelectedIndex = j
                valor6 = tipoaba.Text
                If valor6 = valor5 Then
                    r2 = j
                End If
            Next
            tipoaba.SelectedIndex = r2
        Else
            tipoaba.SelectedIndex = 0
        End If

        ' The tipoleito default is compared with the TPLEITO values that were loaded into tpleito
        ' from TPLEITOS.
        With compara6
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "tipoleito" 'com o ValueMember pode ter outros valores para comparação
            .ValueMember = "tipoleito"  'Valor a ser comparado
        End With
        compara6.SelectedIndex = 0
        ' compara verifica se existe o campo

        If Not String.IsNullOrEmpty(compara6.Text) Then
            Dim valor5, valor6 As String
            Dim iresp2, j, r2 As Integer
            valor5 = compara6.Text
            iresp2 = tpleito.Items.Count
            For j = 0 To iresp2 - 1
                tpleito.SelectedIndex = j
                valor6 = tpleito.Text
                If valor6 = valor5 Then
                    r2 = j
                End If
            Next
            tpleito.SelectedIndex = r2
        Else
            tpleito.SelectedIndex = 0
        End If

        ' The aba column is compared against larg, whose items are the medidas values from
        ' leitosconlist.
        With compara3
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "aba" 'com o ValueMember pode ter outros valores para comparação
            .ValueMember = "aba"  'Valor a ser comparado
        End With
        compara3.SelectedIndex = 0
        ' compara verifica se existe o campo

        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim valor3, resp2 As String
            Dim iresp2, iresp4, r2 As Integer
            valor3 = compara3.Text
            iresp2 = larg.Items.Count
            For iresp4 = 0 To iresp2 - 1
                larg.SelectedIndex = iresp4
                resp2 = larg.Text
                If resp2 = valor3 Then
                    r2 = iresp4
                End If
            Next
            larg.SelectedIndex = r2
            ' Because larg and ListBox2 share a position, Label2 must be read again after larg
            ' settles on its final index.
            Label2.Text = ListBox2.Text
        Else
            larg.SelectedIndex = 0
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Each file is created through late-bound Scripting.FileSystemObject with overwrite set to
        ' True, so every click replaces the earlier content. Here cancela.cfg gets "0" and
        ' pause.cfg gets "1".
        Dim caminho As Object = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim fso As Object
        fso = CreateObject("Scripting.FileSystemObject")
        Dim sw As Object
        sw = fso.CreateTextFile(caminho, True)
        sw.WriteLine("0")
        sw.Close()

        caminho = My.Application.Info.DirectoryPath & "\pause.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        sw = fso.CreateTextFile(caminho, True)
        sw.WriteLine("1")
        sw.Close()

        Dim resp As Object
        ' resp2.dpc holds seven lines in a fixed order: larg, chapa, tpleito, acab, tipoaba,
        ' combobox1, then TextBox1. Any reader of the file depends on that order, so new answers
        ' belong at the end.
        resp = My.Application.Info.DirectoryPath & "\resp2.dpc"
        Dim fso1 As Object
        Dim sw1 As Object
        fso1 = CreateObject("Scripting.FileSystemObject")
        sw1 = fso1.CreateTextFile(resp, True)
        sw1.WriteLine(larg.Text)
        sw1.WriteLine(chapa.Text)
        sw1.WriteLine(tpleito.Text)
        sw1.WriteLine(acab.Text)
        sw1.WriteLine(tipoaba.Text)
        sw1.WriteLine(combobox1.Text)
        sw1.WriteLine(TextBox1.Text)
        sw1.Close()


        Dim resposta_cancelar As Object
        ' resp.dpc is written only after resp2.dpc is closed, so its "OK" appears once the answer
        ' lines are complete.
        resposta_cancelar = My.Application.Info.DirectoryPath & "\resp.dpc"
        Dim fso3 As Object
        Dim sw3 As Object
        fso3 = CreateObject("Scripting.FileSystemObject")
        sw3 = fso3.CreateTextFile(resposta_cancelar, True)
        sw3.WriteLine("OK")
        sw3.Close()

        Me.Close()

    End Sub


    ''' <summary>
    ''' Each selection change, including every pass of the Load scan, recomputes qtde and rereads
    ''' normerel.ini into caminho_support and caminho_files. The paths therefore follow any edit
    ''' made to the ini file while the form is open.
    ''' </summary>
    Private Sub tipoaba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tipoaba.SelectedIndexChanged

        Dim arquivoini As String = "C:\NORMEREL\normerel.ini"
        Dim caminho As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim r As String
        r = Mid(caminho, 1, qtde)
        If File.Exists(arquivoini) Then
            Dim leitor As New StreamReader(arquivoini)
            Me.caminho_support = leitor.ReadLine
            Me.caminho_files = leitor.ReadLine
            leitor.Close()
        End If


    End Sub

    Private Sub tipoaba_click(sender As Object, e As EventArgs) Handles tipoaba.Click

    End Sub
End Class
