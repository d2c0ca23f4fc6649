' Lets the user pick dimensions and finish for an eletrocalha piece and hands the choice back
' through text files next to the executable. On load the form reads a product code from
' CONFIG.dpc, adapts its controls and width list to that code, fills its combo boxes from the
' LORMETRA.SDF SQL Server CE database and preselects the values last saved in the Padrao table.
' Button1 writes the selection to resp2.dpc, marks resp.dpc with OK, saves the same selection back
' into Padrao so the next load starts from it, and closes the form. Changing aba rebuilds the size
' list in ComboBox1.
Imports System.Data.SqlServerCe

Public Class eletrolarg
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' First line of CONFIG.dpc. It selects the control variants, the picture file name and the
    ''' PRODUTOS row. It stays Nothing when the file is absent.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    ''' <summary>
    ''' Second line of C:\NORMEREL\normerel.ini, used as the root folder that holds Imagens.
    ''' </summary>
    Dim caminho_files As String
    Dim qtde As Integer
    Dim tpaba As String

    Private Sub eletrolarg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim textoCompara As String
        Dim textoCompara1 As String
        Dim textoCompara2 As String
        Dim textoCompara3 As String
        Dim textoCompara4 As String
        Dim i As Integer
        Dim indiceitem As Integer
        Dim bb As Integer
        Dim cc As Integer
        Dim dd As Integer
        Dim ff As Integer
        Dim gg As Integer
        Dim hh As Integer
        Dim ii As Integer
        Dim jj As Integer
        Dim xx As Integer
        Dim zz As Integer
        ComboBox1.SelectedIndex = 0
        Dim arquivo As String = Application.StartupPath & "\CONFIG.dpc" 'pega codigo teste
        If IO.File.Exists(arquivo) Then
            Dim _testeArquivo As New System.IO.StreamReader(arquivo)
            codigo = _testeArquivo.ReadLine 'faz a leitura da saida de arquivos-teste 
            _testeArquivo.Close()
        End If

        If codigo = "DP745" Then
            ' The DP745 code replaces the designer's width list with its own seven widths, 50 to
            ' 400.
            larg.Items.Clear()
            larg.Items.Add("50")
            larg.Items.Add("75")
            larg.Items.Add("100")
            larg.Items.Add("150")
            larg.Items.Add("200")
            larg.Items.Add("300")
            larg.Items.Add("400")
        End If

        If codigo = "DP737" Then
            CheckBox1.Visible = False
        End If

        If codigo = "DP755" Then
            Label3.Visible = True
            TextBox1.Visible = True
        Else
            Label3.Visible = False
            TextBox1.Visible = False
        End If

        If codigo = "DP753" Then
            Label7.Visible = True
            ComboBox1.Visible = True
        Else
            Label7.Visible = False
            ComboBox1.Visible = False
        End If

        ' Runs after the optional DP745 reset, so index 0 refers to whichever list is now loaded.
        larg.SelectedIndex = 0
        If codigo = "DP901" Or codigo = "DP902" Or codigo = "DP903" Or codigo = "DP904" Or codigo = "DP905" Or codigo = "DP906" Or codigo = "DP907" Or codigo = "DP908" Then
            Label2.Text = "Largura"
        End If

        Dim a, b As String
        a = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        b = Mid(a, 1, qtde)

        Dim s_ini_abs As String = "C:\NORMEREL\normerel.ini"
        If IO.File.Exists(s_ini_abs) Then
            Dim _testeArquivo As New System.IO.StreamReader(s_ini_abs)
            caminho_support = _testeArquivo.ReadLine 'faz a leitura da saida de arquivos-teste 
            caminho_files = _testeArquivo.ReadLine 'faz a leitura da saida de arquivos-teste 
            _testeArquivo.Close()
        End If
        ' The image is copied into a new Bitmap so the Using block can dispose the loaded one.
        ' Image.FromFile keeps the jpg locked until then. The path has the form
        ' <caminho_files>\Imagens\<codigo>a.jpg.
        Using img As Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
            PictureBox1.Image = New Bitmap(img)
        End Using
        CheckBox1.Checked = False


        Dim conStr6 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF" 'Nome do arquivo deve estar no mesmo diretório no executável
        Dim conn6 As New SqlCeConnection(conStr6)
        Dim sqlStr6 As String = "Select POS,ABA from abas where TIPO= 'ELETROCALHAS' order by POS"
        Dim ds6 As New DataSet
        Dim da6 As New SqlCeDataAdapter(sqlStr6.ToString, conn6)
        conn6.Open()
        da6.Fill(ds6, "abas")
        conn6.Close()
        With aba
            .DataSource = ds6.Tables("abas").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With


        ' Setting the index raises aba_SelectedIndexChanged, which fills ComboBox1 for the first
        ' aba.
        aba.SelectedIndex = 0


        Dim conStr2 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF" 'Nome do arquivo deve estar no mesmo diretório no executável
        Dim conn2 As New SqlCeConnection(conStr2)
        Dim sqlStr2 As String = "Select DESCR from PRODUTOS where CODIGO=@codigo"

        Dim ds2 As New DataSet
        Dim da2 As New SqlCeDataAdapter(sqlStr2.ToString, conn2)
        ' Passes an empty string when no code was read, so the query returns no rows instead of
        ' failing on a null parameter.
        da2.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn2.Open()
        da2.Fill(ds2, "PRODUTOS")
        conn2.Close()
        With ListBox1
            .DataSource = ds2.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Assumes the query returned at least one PRODUTOS row. With no rows, index 0 is out of
        ' range and raises an exception. Descr then shows the first description.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text

        Dim conStr As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF" 'Nome do arquivo deve estar no mesmo diretório no executável
        Dim conn As New SqlCeConnection(conStr)
        Dim sqlStr As String = "Select CHAPA,SEQ from chapas order by SEQ"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(sqlStr.ToString, conn)
        conn.Open()
        da.Fill(ds, "chapas")
        conn.Close()


        With chapa
            .DataSource = ds.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        chapa.SelectedIndex = 0

        acab.SelectedIndex = 0


        Dim conStr3 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF" 'Nome do arquivo deve estar no mesmo diretório no executável
        Dim conn3 As New SqlCeConnection(conStr3)
        Dim sqlStr3 As String = "Select chapa,acabamento,largura,aba,perfurado,raio from Padrao where tipopeça='eletrocalha'"
        Dim ds3 As New DataSet
        Dim da3 As New SqlCeDataAdapter(sqlStr3.ToString, conn3)
        conn3.Open()
        da3.Fill(ds3, "Padrao")
        conn3.Close()

        ' compara through compara4 all bind to the same DataView, so they share one position.
        ' After SelectedIndex = 0, each shows one column of the first eletrocalha row in Padrao.
        With compara
            .DataSource = ds3.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0


        ' Walks chapa by selecting each item and remembers the last index whose text equals the
        ' saved value. For example, items #14, #16, #18 with saved #16 give indiceitem = 1. With
        ' no match, indiceitem keeps its default 0.
        If String.IsNullOrEmpty(compara.Text) = False Then
            textoCompara = compara.Text
            bb = chapa.Items.Count
            For ii = 0 To bb - 1
                chapa.SelectedIndex = ii
                If chapa.Text = textoCompara Then
                    indiceitem = ii
                End If
            Next
            chapa.SelectedIndex = indiceitem
        Else
            chapa.SelectedIndex = 0
        End If


        With compara1
            .DataSource = ds3.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0

        ' Same scan for the finish. dd stays 0 when the saved acabamento is not in acab, and the
        ' last match wins if there are duplicates.
        If String.IsNullOrEmpty(compara1.Text) = False Then
            textoCompara1 = compara1.Text
            cc = acab.Items.Count
            For jj = 0 To cc - 1
                acab.SelectedIndex = jj
                If acab.Text = textoCompara1 Then
                    dd = jj
                End If
            Next
            acab.SelectedIndex = dd
        Else
            acab.SelectedIndex = 0
        End If

        With compara2
            .DataSource = ds3.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara2.SelectedIndex = 0

        ' Runs after the DP745 width list is loaded, so the saved largura is looked up in the list
        ' actually shown.
        If String.IsNullOrEmpty(compara2.Text) = False Then
            textoCompara2 = compara2.Text
            ff = larg.Items.Count
            For hh = 0 To ff - 1
                larg.SelectedIndex = hh
                If larg.Text = textoCompara2 Then
                    gg = hh
                End If
            Next
            larg.SelectedIndex = gg
        Else
            larg.SelectedIndex = 0
        End If


        With compara3
            .DataSource = ds3.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara3.SelectedIndex = 0
        If String.IsNullOrEmpty(compara3.Text) = False Then
            textoCompara3 = compara3.Text
            i = aba.Items.Count
            ' Each selection in this loop fires aba_SelectedIndexChanged and rebuilds ComboBox1.
            ' The final selection, xx, decides which sizes remain.
            For zz = 0 To i - 1
                aba.SelectedIndex = zz
                If aba.Text = textoCompara3 Then
                    xx = zz
                End If
            Next
            aba.SelectedIndex = xx
        Else
            aba.SelectedIndex = 0
        End If

        With compara4
            .DataSource = ds3.Tables("Padrao").DefaultView
            .DisplayMember = "perfurado"
            .ValueMember = "perfurado"
        End With
        compara4.SelectedIndex = 0
        textoCompara4 = compara4.Text
        ' Padrao stores perforation as "0" or "1". Any other value leaves the box unchecked, as
        ' set earlier in this method.
        Select Case textoCompara4
            Case "0"
                CheckBox1.Checked = False
            Case "1"
                CheckBox1.Checked = True
        End Select


    End Sub

    ''' <summary>
    ''' Order matters: the control files are written first, then resp2.dpc, then resp.dpc. That way
    ''' the OK marker appears only after resp2.dpc has been fully written and closed. Padrao is
    ''' updated last, and then the form closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim s_path As String = My.Application.Info.DirectoryPath
        s_path &= "\cancela.cfg"
        Dim fs2 As Object
        Dim a As Object
        Dim b As Object
        Dim c As Object
        Dim d As Object

        fs2 = CreateObject("Scripting.FileSystemObject")
        ' CreateTextFile with overwrite True replaces any earlier cancela.cfg, so the file always
        ' holds just this one value.
        a = fs2.CreateTextFile(s_path, True)
        a.WriteLine("0")
        a.Close()


        s_path = My.Application.Info.DirectoryPath
        s_path &= "\pause.cfg"
        Dim fs As Object

        fs = CreateObject("Scripting.FileSystemObject")
        a = fs.CreateTextFile(s_path, True)
        a.WriteLine("1")
        a.Close()


        s_path = My.Application.Info.DirectoryPath
        s_path &= "\resp2.dpc"

        fs = CreateObject("Scripting.FileSystemObject")
        a = fs.CreateTextFile(s_path, True)
        ' Line order is fixed: width, aba, chapa, perforation flag, finish, TextBox1, ComboBox1.
        ' TextBox1 and ComboBox1 are written even while hidden for the other codes.
        a.WriteLine(larg.Text)
        a.WriteLine(aba.Text)
        a.WriteLine(chapa.Text)

        ' Perforation is encoded as "0" or "1", the same text Load reads back from
        ' Padrao.perfurado.
        Select Case CheckBox1.Checked
            Case False
                a.WriteLine("0")
            Case True
                a.WriteLine("1")
        End Select


        a.WriteLine(acab.Text)
        a.writeline(TextBox1.Text)
        a.writeline(ComboBox1.Text)

        a.Close()

        s_path = My.Application.Info.DirectoryPath
        s_path &= "\resp.dpc"

        fs = CreateObject("Scripting.FileSystemObject")
        b = fs.CreateTextFile(s_path, True)
        b.WriteLine("OK")
        b.Close()

        Dim conStr As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF" 'Nome do arquivo deve estar no mesmo diretório no executável
        Dim conn As New SqlCeConnection(conStr)
        ' Updates every Padrao row whose tipopeça is eletrocalha. Load then reads the first such
        ' row, so the current choices become the next defaults. The ComboBox1 and TextBox1 values
        ' are not stored here.
        Dim sqlStr As String = "Update Padrao Set chapa= @chapa, acabamento= @acabamento,perfurado=@perfurado, aba=@aba, largura= @largura where tipopeça = 'eletrocalha'"
        Dim cmd As New SqlCeCommand(sqlStr, conn)
        cmd.Parameters.AddWithValue("@chapa", If(chapa.Text, ""))
        cmd.Parameters.AddWithValue("@acabamento", If(acab.Text, ""))
        ' Uses the same "1"/"0" encoding as resp2.dpc, so Load's Select Case on perfurado restores
        ' the checkbox.
        cmd.Parameters.AddWithValue("@perfurado", If(CheckBox1.Checked, "1", "0"))
        cmd.Parameters.AddWithValue("@aba", If(aba.Text, ""))
        cmd.Parameters.AddWithValue("@largura", If(larg.Text, ""))
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If
        cmd.ExecuteNonQuery() 'Nos comando UPDATE, Create e Delete
        cmd.Dispose()
        conn.Close()
        conn.Dispose()
        Me.Close()

    End Sub


    ''' <summary>
    ''' Rebuilds the size list from scratch each time. The three base sizes are always present. 75
    ''' adds two sizes, 100 adds four and 150 adds six. Any other aba keeps only the base three.
    ''' </summary>
    Private Sub aba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles aba.SelectedIndexChanged

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("1/2")
        ComboBox1.Items.Add("3/4")
        ComboBox1.Items.Add("1")
        Select Case aba.Text
            Case "75"
                ComboBox1.Items.Add("1 1/4")
                ComboBox1.Items.Add("1 1/2")
            Case "100"
                ComboBox1.Items.Add("1 1/4")
                ComboBox1.Items.Add("1 1/2")
                ComboBox1.Items.Add("2")
                ComboBox1.Items.Add("2 1/2")
            Case "150"
                ComboBox1.Items.Add("1 1/4")
                ComboBox1.Items.Add("1 1/2")
                ComboBox1.Items.Add("2")
                ComboBox1.Items.Add("2 1/2")
                ComboBox1.Items.Add("3")
                ComboBox1.Items.Add("4")
        End Select

        ' Resets to the first size, 1/2, because the old selection is gone once Items.Clear runs.
        ComboBox1.SelectedIndex = 0


    End Sub


End Class
