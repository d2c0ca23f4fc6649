' Fills a piece-options dialog and saves the user's choices to files. On load, the form reads a
' piece code from CONFIG.dpc and two folder paths from C:\NORMEREL\normerel.ini. It shows that
' piece's image and fills its lists from LORMETRA.SDF. The compara combos are bound to the Padrao
' defaults, and their first-row values pick matching entries in the visible chapa, acab and aba
' lists. Button1 writes cancela.cfg, pause.cfg and resp2.dpc, then writes resp.dpc last, and
' closes the form.
Imports System.Data.SqlServerCe
''' <summary>
''' Dialog that shows the current piece and its description, preloads defaults from LORMETRA.SDF,
''' and on OK writes the user's choices to exchange files in the application folder.
''' </summary>
Public Class eletroalt2
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Piece code from the first line of CONFIG.dpc. It stays Nothing when that file is absent, and
    ''' it builds both the image file name and the PRODUTOS lookup.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer

    ''' <summary>
    ''' Shows or hides the kit label and combo to match the checkbox. The same Select block runs
    ''' again at the end of Load to apply the initial checked state.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Select Case CheckBox1.Checked
            Case False
                Label4.Visible = False
                ComboBox1.Visible = False
            Case True
                Label4.Visible = True
                ComboBox1.Visible = True

        End Select
        ' This runs on every toggle, so the kit choice goes back to the first item whether the box
        ' was checked or cleared. ComboBox1 must hold at least one item, or setting index 0 raises
        ' an ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = 0

    End Sub

    Private Sub eletroalt2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configdir As String = Application.StartupPath() + "\CONFIG.dpc"
        If IO.File.Exists(configdir) Then
            Dim sr As New IO.StreamReader(configdir)
            codigo = sr.ReadLine()
            sr.Close()
        End If

        aba.SelectedIndex = 0
        Dim currentdir As String = Application.StartupPath()
        ' The field qtde becomes the startup path length minus six. For example, "C:\APP\ABCDEF"
        ' (13 characters) gives 7, so CHAR2 is "C:\APP\". A path shorter than six characters gives
        ' Mid a negative length, and it raises an ArgumentException.
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim CHAR2 As String = Mid(currentdir, 1, qtde)

        ' The first line of normerel.ini is the support path and the second is the files path, and
        ' that order must be kept.
        Dim dirsupport As String = "C:\NORMEREL\normerel.ini"
        If IO.File.Exists(dirsupport) Then
            Dim sr2 As New IO.StreamReader(dirsupport)
            caminho_support = sr2.ReadLine()
            caminho_files = sr2.ReadLine()
            sr2.Close()
        End If
        ' With codigo "123", this loads "<files path>\Imagens\123a.jpg". A missing ini or config
        ' leaves the parts as Nothing, and they join as empty text. Image.FromFile then throws if
        ' the resulting file does not exist.
        PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" + codigo + "a.jpg")
        '-------------------carrega chapa padrao
        Dim cmd As String
        Dim CONN2 As SqlCeConnection
        Dim conecta As String
        Dim dt As DataSet
        Dim da As SqlCeDataAdapter
        ' Each lookup block builds and opens its own connection to the same database file. Each
        ' closes the connection right after Fill, so no connection outlives Load.
        conecta = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        CONN2 = New SqlCeConnection(conecta)
        cmd = "Select CHAPA,SEQ from chapas order by SEQ"
        dt = New DataSet
        da = New SqlCeDataAdapter(cmd.ToString, CONN2)
        CONN2.Open()
        da.Fill(dt, "chapas")
        CONN2.Close()
        With chapa
            .DataSource = dt.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        ' Selecting index 0 assumes the chapas table has at least one row. The Padrao default
        ' chosen further down can later replace this selection.
        chapa.SelectedIndex = 0
        '-------------------FIM carrega chapa padrao
        '-------------------carrega qual eletrocalha é esta
        Dim PRO As SqlCeConnection
        Dim strpro As String
        Dim dpro As DataSet
        Dim dapro As SqlCeDataAdapter
        strpro = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        PRO = New SqlCeConnection(strpro)
        cmd = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        dpro = New DataSet
        dapro = New SqlCeDataAdapter(cmd.ToString, PRO)
        ' If(codigo, "") sends an empty string instead of Nothing when CONFIG.dpc was not found,
        ' so the parameter always carries a value.
        dapro.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        PRO.Open()
        dapro.Fill(dpro, "PRODUTOS")
        PRO.Close()
        With ListBox1
            .DataSource = dpro.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Picks the first product row returned for the code and copies its description into Descr.
        ' If no row matches, index 0 is out of range and Load fails here.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text
        '-------------------carrega acabamento padrao
        acab.SelectedIndex = 0
        '------------------- FIM acabamento padrao
        '-------------------carrega medidas da eletrocalha
        Dim MED As SqlCeConnection
        Dim strmed As String
        Dim dmed As DataSet
        Dim damed As SqlCeDataAdapter
        strmed = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        MED = New SqlCeConnection(strmed)
        ' All four compara combos are bound to this one result and each displays a single column.
        ' Setting SelectedIndex 0 means only the first Padrao row supplies defaults.
        cmd = "Select chapa,acabamento,largura,aba from Padrao where tipopeça='eletrocalha'"
        dmed = New DataSet
        damed = New SqlCeDataAdapter(cmd.ToString, MED)
        MED.Open()
        damed.Fill(dmed, "Padrao")
        MED.Close()
        With compara
            .DataSource = dmed.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0
        ' This is a linear search by text. Each chapa item is selected in turn to read its Text,
        ' so chapa raises its selection events once per item. The last matching index wins, and
        ' with no match bkB stays 0. Example: with items A, B, C and default "B", bkB ends at 1.
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim valorB As String = compara.Text
            Dim totB As Integer = chapa.Items.Count
            Dim indexB As Integer
            Dim auxB As String
            Dim bkB As Integer
            For indexB = 0 To (totB - 1)
                chapa.SelectedIndex = indexB
                auxB = chapa.Text
                If auxB = valorB Then bkB = indexB
            Next
            chapa.SelectedIndex = bkB
        Else
            chapa.SelectedIndex = 0
        End If
        '------------------

        With compara1
            .DataSource = dmed.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim valor As String = compara1.Text
            ' Same search as above, but it compares the acabamento default with the acab items and
            ' reselects the matching finish.
            Dim tot As Integer = acab.Items.Count
            Dim index As Integer
            Dim aux As String
            Dim bk As Integer
            For index = 0 To (tot - 1)
                acab.SelectedIndex = index
                aux = acab.Text
                If aux = valor Then bk = index
            Next
            acab.SelectedIndex = bk
        Else
            acab.SelectedIndex = 0
        End If
        '-----------------

        With compara2
            .DataSource = dmed.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara2.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim valor2 As String = compara2.Text
            ' The largura default is matched against the aba items, not against a separate width
            ' list.
            Dim tot2 As Integer = aba.Items.Count
            Dim index2 As Integer
            Dim aux2 As String
            Dim bk2 As Integer
            For index2 = 0 To (tot2 - 1)
                aba.SelectedIndex = index2
                aux2 = aba.Text
                If aux2 = valor2 Then bk2 = index2
            Next
            aba.SelectedIndex = bk2
        Else
            aba.SelectedIndex = 0
        End If
        '------------------
        With compara3
            .DataSource = dmed.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara3.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim valor3 As String = compara3.Text
            ' The aba column default is matched against the same aba list. The selection made here
            ' is the one aba keeps after Load.
            Dim tot3 As Integer = aba.Items.Count
            Dim index3 As Integer
            Dim aux3 As String
            Dim bk3 As Integer
            For index3 = 0 To (tot3 - 1)
                aba.SelectedIndex = index3
                aux3 = aba.Text
                If aux3 = valor3 Then bk3 = index3
            Next
            aba.SelectedIndex = bk3
        Else
            aba.SelectedIndex = 0
        End If

        '------------------
        '-------------------FIM carrega medidas da eletrocalha
        ''----------------------Kit saida do eletrodo tampa eletroduto
        Select Case CheckBox1.Checked
            Case False
                Label4.Visible = False
                ComboBox1.Visible = False
            Case True
                Label4.Visible = True
                ComboBox1.Visible = True
        End Select
        ComboBox1.SelectedIndex = 0
        '-------------------FIM carrega o kit do eletroduto
    End Sub

    ''' <summary>
    ''' Writes the dialog's result files through late-bound Scripting.FileSystemObject calls.
    ''' CreateTextFile with True overwrites any earlier copy of each file. The write order is
    ''' cancela.cfg, pause.cfg, resp2.dpc, then resp.dpc.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim file As Object = My.Application.Info.DirectoryPath() + "\cancela.cfg"

        Dim a As Object = CreateObject("Scripting.FileSystemObject")
        Dim f As Object = a.CreateTextFile(file, True)
        f.WriteLine("0")
        f.Close()
        file = My.Application.Info.DirectoryPath() + "\pause.cfg"

        a = CreateObject("Scripting.FileSystemObject")
        f = a.CreateTextFile(file, True)
        f.WriteLine("1")
        f.Close()
        Dim file2 As Object = My.Application.Info.DirectoryPath() + "\resp2.dpc"

        Dim a2 As Object = CreateObject("Scripting.FileSystemObject")
        Dim f2 As Object = a2.CreateTextFile(file2, True)
        ' resp2.dpc gets five lines in this fixed order: aba, chapa, acab, a 0/1 flag for
        ' CheckBox1, and the kit combo text. The kit text is written even when the box is
        ' unchecked.
        f2.WriteLine(aba.Text())
        f2.WriteLine(chapa.Text())
        f2.WriteLine(acab.Text())
        Select Case CheckBox1.Checked
            Case False
                f2.WriteLine("0")
            Case True
                f2.WriteLine("1")
        End Select
        f2.WriteLine(ComboBox1.Text())
        f2.Close()

        ' resp.dpc holding "OK" is written only after resp2.dpc has been closed, so it appears
        ' after the choices are complete on disk.
        file = My.Application.Info.DirectoryPath() + "\resp.dpc"

        a = CreateObject("Scripting.FileSystemObject")
        f = a.CreateTextFile(file, True)
        f.WriteLine("OK")
        f.Close()
        Me.Close()
    End Sub
End Class
