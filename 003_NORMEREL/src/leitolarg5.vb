Imports System.IO
Imports System.Data.SqlServerCe

Public Class leitolarg5

    Dim conn As New SqlCeConnection
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer
    Dim tpaba As String
    ''' <summary>
    ''' Checking the box disables the length box compr and its label Label2, and unchecking enables
    ''' them again. Button1 still writes compr.Text to resp.dpc either way, and writes the box state
    ''' as "1" (checked) or "0" (unchecked).
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            compr.Enabled = False
            Label2.Enabled = False
        Else
            compr.Enabled = True
            Label2.Enabled = True
        End If
    End Sub

    'PRINCIPAL - CARREGA DADOS' 
    Private Sub leitolarg5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads the form in a fixed order. It reads the product code and folder paths, shows the
        ' product image, binds the product description and length, and binds the bed types. Last,
        ' it reads the saved defaults from Padrao and selects the matching entries in tpleito,
        ' chapa, acab and aba.
        Dim myStreamReader As StreamReader
        Dim arquivo As String
        Dim wAppPath As String
        Dim raiz As String
        ' Setting the box to False raises CheckedChanged only if it was checked at design time; in
        ' that case the handler re-enables compr.
        CheckBox1.Checked = False
        'pega o codigo do config'
        arquivo = Application.StartupPath & "\CONFIG.dpc"
        ' If CONFIG.dpc is missing, codigo stays Nothing. The image path then concatenates it as
        ' empty text, and the product query below substitutes String.Empty.
        If File.Exists(arquivo) Then
            myStreamReader = New StreamReader(arquivo)
            codigo = myStreamReader.ReadLine
            myStreamReader.Close()
        End If
        wAppPath = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        raiz = Mid$(wAppPath, 1, qtde)
        Dim arq As String
        arq = "C:\NORMEREL\normerel.ini"
        ' The first line of normerel.ini is read as the support path and the second line as the
        ' files path.
        If File.Exists(arq) Then
            Dim myStreamReader2 As StreamReader
            myStreamReader2 = New StreamReader(arq)
            caminho_support = myStreamReader2.ReadLine()
            caminho_files = myStreamReader2.ReadLine()
            myStreamReader2.Close()
        End If
        ' For a code of 123 and a files path of D:\F, this loads D:\F\Imagens\123a.jpg.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
        'conexão com o banco de dados'
        Dim j As String
        j = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn2 As New SqlCeConnection(j)
        Dim SQL As String
        SQL = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim produtos As DataSet
        Dim coma As SqlCeDataAdapter
        produtos = New DataSet()
        coma = New SqlCeDataAdapter(SQL.ToString(), conn2)
        coma.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        conn2.Open()
        coma.Fill(produtos, "PRODUTOS")
        conn2.Close()
        ' ListBox1 and ListBox2 are bound to the same DefaultView, so on this form they share one
        ' position. Selecting index 0 in either one points both at the first product row; Descr
        ' then gets that row's DESCR and compr gets its COMPR.
        With ListBox1
            .DataSource = produtos.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Index 0 needs at least one row for this code; with an empty result, the assignment
        ' raises an exception.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text
        With ListBox2
            .DataSource = produtos.Tables("PRODUTOS").DefaultView
            .DisplayMember = "COMPR"
            .ValueMember = "COMPR"
        End With
        ListBox2.SelectedIndex = 0
        compr.Text = ListBox2.Text
        'tipos de leitos'
        Dim i As String
        i = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn3 As New SqlCeConnection(i)
        Dim SQL2 As String
        SQL2 = "Select TPLEITO from TPLEITOS order by TPLEITO"
        Dim str3 As DataSet
        Dim adapter3 As SqlCeDataAdapter
        str3 = New DataSet()
        adapter3 = New SqlCeDataAdapter(SQL2.ToString(), conn3)
        conn3.Open()
        adapter3.Fill(str3, "TPLEITOS")
        conn3.Close()
        ' Assigning DataSource makes the first bed type current and raises SelectedIndexChanged.
        ' The tpleito_SelectedIndexChanged handler then rebinds aba and chapa for that type, and
        ' so does every later change of tpleito.SelectedIndex in this method.
        With tpleito
            .DisplayMember = "TPLEITO"
            .ValueMember = "TPLEITO"
            .DataSource = str3.Tables("TPLEITOS").DefaultView
        End With
        tpleito.SelectedIndex = 0
        ' acab is not data-bound in this code; its items come from the form design.
        acab.SelectedIndex = 0

        Dim k As String
        k = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn7 As New SqlCeConnection(k)
        Dim SQL7 As String
        ' The Padrao rows with tipopeça='leito' hold the choices last confirmed with Button1,
        ' which updates these same rows.
        SQL7 = "Select chapa,acabamento,aba,tipoleito from Padrao where tipopeça='leito'"
        Dim str7 As DataSet
        Dim adapter7 As SqlCeDataAdapter
        str7 = New DataSet()
        adapter7 = New SqlCeDataAdapter(SQL7.ToString(), conn7)
        conn7.Open()
        adapter7.Fill(str7, "Padrao")
        conn7.Close()
        'carrega tpleito'
        With compara6
            .DataSource = str7.Tables("Padrao").DefaultView
            .DisplayMember = "tipoleito"
            .ValueMember = "tipoleito"
        End With
        compara6.SelectedIndex = 0
        ' Each loop step selects an index, which reloads aba and chapa through the tpleito
        ' handler. achou keeps the last index whose text equals the saved value and is then
        ' reselected. Example: items A, B, C with saved B give achou = 1. If nothing matches,
        ' achou keeps its default of 0.
        If Not String.IsNullOrEmpty(compara6.Text) Then
            Dim nome_campo As String
            Dim achou As Integer
            nome_campo = compara6.Text
            For indice As Integer = 0 To tpleito.Items.Count - 1
                tpleito.SelectedIndex = indice
                Dim text As String = tpleito.Text
                If text = nome_campo Then
                    achou = indice
                End If
            Next
            tpleito.SelectedIndex = achou
        Else
            tpleito.SelectedIndex = 0
        End If
        'Carrega a combo chapa'
        With compara
            .DataSource = str7.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim nome_campo As String
            Dim achou As Integer
            nome_campo = compara.Text
            For indice As Integer = 0 To chapa.Items.Count - 1
                chapa.SelectedIndex = indice
                Dim text As String = chapa.Text
                If text = nome_campo Then
                    achou = indice
                End If
            Next
            chapa.SelectedIndex = achou
        Else
            chapa.SelectedIndex = 0
        End If

        'carrega a combo chapa fim'
        'carrega a combo acabamento'
        With compara1
            .DataSource = str7.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim nome_campo As String
            Dim achou As Integer
            nome_campo = compara1.Text
            ' acab has no selection handler here, so stepping through its items reloads nothing.
            For indice As Integer = 0 To acab.Items.Count - 1
                acab.SelectedIndex = indice
                Dim text As String = acab.Text
                If text = nome_campo Then
                    achou = indice
                End If
            Next
            acab.SelectedIndex = achou
        Else
            acab.SelectedIndex = 0
        End If

        'carrega a combo acabamento fim' 
        'carrega a combo aba'
        With compara3
            .DataSource = str7.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara3.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim nome_campo As String
            Dim achou As Integer
            nome_campo = compara3.Text
            ' Stepping aba raises aba_SelectedIndexChanged, which is empty. Matching the saved aba
            ' therefore does not reload chapa.
            For indice As Integer = 0 To aba.Items.Count - 1
                aba.SelectedIndex = indice
                Dim text As String = aba.Text
                If text = nome_campo Then
                    achou = indice
                End If
            Next
            aba.SelectedIndex = achou
        Else
            aba.SelectedIndex = 0
        End If

        'carrega a combo aba fim'
    End Sub
    'Button OK ( Fecha o formulario e grava o valor no config)'
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Confirms the dialog. It writes "0" to cancela.cfg and "1" to pause.cfg, writes the
        ' choices to resp.dpc, stores them as the new defaults in Padrao, and closes the form. The
        ' files are written through late-bound COM Scripting.FileSystemObject calls;
        ' CreateTextFile with True overwrites an existing file.
        Dim TrueValue As Boolean = True
        Dim arquivo_tr As Object
        Dim objFileSystem As Object
        Dim objTextFile As Object
        Dim objFile As Object
        Dim mypath As Object
        Dim cmd2 As SqlCeCommand
        Dim sql2 As String
        Dim objFSO As Object

        arquivo_tr = My.Application.Info.DirectoryPath & "\cancela.cfg"
        objFileSystem = CreateObject("Scripting.FileSystemObject")
        objTextFile = objFileSystem.CreateTextFile(arquivo_tr, True)
        objTextFile.WriteLine("0")
        objTextFile.Close()
        arquivo_tr = My.Application.Info.DirectoryPath & "\pause.cfg"
        objFileSystem = CreateObject("Scripting.FileSystemObject")
        objTextFile = objFileSystem.CreateTextFile(arquivo_tr, True)
        objTextFile.WriteLine("1")
        objTextFile.Close()

        'Cria aquivo de resposta com as informações'
        mypath = My.Application.Info.DirectoryPath & "\resp.dpc"
        ' resp.dpc gets one value per line in this order: OK, code, length, finish, plate, bed
        ' type, the box flag (0 or 1), aba.
        objFSO = CreateObject("Scripting.FileSystemObject")
        objFile = objFSO.CreateTextFile(mypath, True)
        objFile.WriteLine("OK")
        objFile.WriteLine(codigo)
        objFile.WriteLine(compr.Text)
        objFile.WriteLine(acab.Text)
        objFile.WriteLine(chapa.Text)
        objFile.WriteLine(tpleito.Text)
        If CheckBox1.Checked = False Then
            objFile.WriteLine("0")
        ElseIf CheckBox1.Checked = TrueValue Then
            objFile.WriteLine("1")
        End If
        objFile.WriteLine(aba.Text)
        objFile.Close()

        Dim j As String
        j = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn2 As New SqlCeConnection(j)
        ' Updates every Padrao row with tipopeça='leito', the same rows Load reads, so the next
        ' Load preselects these values.
        sql2 = "Update Padrao Set chapa=@chapa, acabamento=@acabamento, tipoleito=@tipoleito, aba=@aba where tipopeça='leito'"

        cmd2 = New SqlCeCommand(sql2, conn2)
        cmd2.Parameters.AddWithValue("@chapa", chapa.Text)
        cmd2.Parameters.AddWithValue("@acabamento", acab.Text)
        cmd2.Parameters.AddWithValue("@tipoleito", tpleito.Text)
        cmd2.Parameters.AddWithValue("@aba", aba.Text)
        If conn2.State = ConnectionState.Closed Then
            conn2.Open()
        End If
        cmd2.ExecuteNonQuery()
        conn2.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' A mouse click on tpleito runs the same two queries as tpleito_SelectedIndexChanged and also
    ''' forces aba and chapa back to their first entries.
    ''' </summary>
    Private Sub tpleito_click(sender As Object, e As EventArgs) Handles tpleito.Click
        Dim SQL As String
        Dim str As String
        Dim str12 As DataSet
        Dim adapter12 As SqlCeDataAdapter
        str = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(str)
        ' The aba list for the bed type is given by its text. Rows come from leitoaba with COD
        ' equal to that text, as distinct POS and ABA pairs ordered by POS.
        SQL = "Select distinct POS,ABA from leitoaba where COD=@cod order by POS"
        str12 = New DataSet()
        adapter12 = New SqlCeDataAdapter(SQL.ToString(), conn)
        adapter12.SelectCommand.Parameters.AddWithValue("@cod", tpleito.Text)
        conn.Open()
        adapter12.Fill(str12, "leitoaba")
        conn.Close()
        With aba
            .DataSource = str12.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With
        ' Index 0 needs at least one leitoaba row for this bed type; otherwise the assignment
        ' raises an exception.
        aba.SelectedIndex = 0
        Dim str1 As String
        Dim SQL1 As String
        Dim adapter1 As SqlCeDataAdapter
        Dim str2 As DataSet
        str1 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn2 As New SqlCeConnection(str1)
        ' The chapa list is filtered by the bed type and by H equal to the aba currently shown.
        ' After the rebind above, that is the first ABA, so the plate list depends on which aba is
        ' selected.
        SQL1 = "Select distinct CHAPA,SEQ from chapas_leitos_desmembrada where LEITO=@leito and H=@h order by SEQ"
        str2 = New DataSet()
        adapter1 = New SqlCeDataAdapter(SQL1.ToString(), conn2)
        adapter1.SelectCommand.Parameters.AddWithValue("@leito", tpleito.Text)
        adapter1.SelectCommand.Parameters.AddWithValue("@h", aba.Text)
        conn2.Open()
        adapter1.Fill(str2, "chapas_leitos_desmembrada")
        conn2.Close()
        With chapa
            .DataSource = str2.Tables("chapas_leitos_desmembrada").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        chapa.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Raised whenever the tpleito selection changes, including when Load binds tpleito and at each
    ''' step of its matching loop. The method does not set SelectedIndex itself; binding a new
    ''' DataSource makes the first row current.
    ''' </summary>
    Private Sub tpleito_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tpleito.SelectedIndexChanged
        Dim SQL As String
        Dim str As String
        Dim str12 As DataSet
        Dim adapter12 As SqlCeDataAdapter
        str = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(str)
        SQL = "Select distinct POS,ABA from leitoaba where COD=@cod order by POS"
        str12 = New DataSet()
        adapter12 = New SqlCeDataAdapter(SQL.ToString(), conn)
        adapter12.SelectCommand.Parameters.AddWithValue("@cod", tpleito.Text)
        conn.Open()
        adapter12.Fill(str12, "leitoaba")
        conn.Close()
        With aba
            .DataSource = str12.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With
        Dim str1 As String
        Dim SQL1 As String
        Dim adapter1 As SqlCeDataAdapter
        Dim str2 As DataSet
        str1 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn2 As New SqlCeConnection(str1)
        SQL1 = "Select distinct CHAPA,SEQ from chapas_leitos_desmembrada where LEITO=@leito and H=@h order by SEQ"
        str2 = New DataSet()
        adapter1 = New SqlCeDataAdapter(SQL1.ToString(), conn2)
        adapter1.SelectCommand.Parameters.AddWithValue("@leito", tpleito.Text)
        ' aba.Text is read right after aba was rebound, so it is the first ABA of the new list, or
        ' empty text when the list has no rows.
        adapter1.SelectCommand.Parameters.AddWithValue("@h", aba.Text)
        conn2.Open()
        adapter1.Fill(str2, "chapas_leitos_desmembrada")
        conn2.Close()
        With chapa
            .DataSource = str2.Tables("chapas_leitos_desmembrada").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
    End Sub

    ''' <summary>
    ''' The body is empty, so picking an aba does not reload chapa; only a change of tpleito
    ''' refreshes the plate list.
    ''' </summary>
    Private Sub aba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles aba.SelectedIndexChanged

    End Sub
End Class
