' Collects the eletrocalha options (width, flange, sheet, finish, radius and perforation) in a
' dialog and hands them back through text files. On load it reads the product code from the first
' line of CONFIG.dpc and two folder paths from normerel.ini, shows the product picture, and fills
' the product and sheet lists from LORMETRA.SDF. It then preselects each choice from the
' eletrocalha rows in Padrao, using the first row. Button1 writes resp2.dpc and the flag files,
' stores the current choices back into Padrao, and closes the dialog. The checkbox and the ncheck
' list are kept in step, so the 0 or 1 that ncheck holds is what gets saved.
Imports System.Data.SqlServerCe
Imports System.IO

''' <summary>
''' Dialog for the eletrocalha dimensions. It reads the product code from CONFIG.dpc, fills its
''' lists from LORMETRA.SDF, and on OK writes answer files and saves the choices as new defaults in
''' Padrao.
''' </summary>
Public Class eletrolargr
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Product code taken from the first line of CONFIG.dpc. It stays Nothing when that file is
    ''' missing, which is why the product query later substitutes an empty string.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String 'tabelas banco
    ''' <summary>
    ''' Second line of normerel.ini. It is joined with "\Imagens\" and the code plus "a.jpg" to
    ''' build the picture path, so code X gives &lt;caminho_files&gt;\Imagens\Xa.jpg.
    ''' </summary>
    Dim caminho_files As String 'imagens
    Dim qtde As Integer
    ''' <summary>
    ''' Load does its setup in a fixed order. The config files come first because codigo and
    ''' caminho_files feed the picture and the product query. The lookup lists come next, and the
    ''' saved defaults last, because they pick indexes in those lists.
    ''' </summary>
    Private Sub eletrolargr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim arquivo = Application.StartupPath + "\CONFIG.dpc"
        Dim arq_leitura As StreamReader
        If File.Exists(arquivo) = True Then
            arq_leitura = New StreamReader(arquivo)
            codigo = arq_leitura.ReadLine
            arq_leitura.Close()
        End If
        ' Index 4 is the starting width. It is overwritten later if Padrao holds a stored largura.
        larg.SelectedIndex = 4
        ' For the eight codes DP901 to DP908 the dimension label reads "Largura"; every other code
        ' keeps the designer's caption.
        If codigo = "DP901" Or codigo = "DP902" Or codigo = "DP903" Or codigo = "DP904" _
        Or codigo = "DP905" Or codigo = "DP906" Or codigo = "DP907" Or codigo = "DP908" Then
            Me.Label2.Text = "Largura"
        End If
        'pegando o nome da pasta anterior a bin
        Dim final As String = Application.StartupPath
        Dim inicio As String
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        inicio = Mid(final, 1, qtde)
        'pegando o caminho dos arquivos a serem utilizados
        Dim arquivo_ini = "C:\NORMEREL\normerel.ini"
        ' When normerel.ini is absent both paths stay Nothing, and string concatenation treats
        ' them as empty, so the picture path becomes just \Imagens\<code>a.jpg.
        If File.Exists(arquivo_ini) = True Then
            Dim arq_leitura1 As StreamReader
            arq_leitura1 = New StreamReader(arquivo_ini)
            ' Line order in the ini matters: the database tables folder comes first, then the
            ' images folder.
            caminho_support = arq_leitura1.ReadLine
            caminho_files = arq_leitura1.ReadLine
            arq_leitura1.Close()
        End If
        ' The picture <codigo>a.jpg must exist under the images folder from normerel.ini.
        ' Image.FromFile throws when the file is missing.
        PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" + codigo + "a.jpg")
        CheckBox1.Checked = False
        aba.SelectedIndex = 0
        '-------------------------------------------------------------------
        'preenche a listbox produtos
        '-------------------------------------------------------------------
        Dim cnnstr As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn As SqlCeConnection = New SqlCeConnection(cnnstr)

        '//The SqlCeDataAdapter provides a bridge between a DataSet and an SQL Server CE database
        '//for retrieving and saving data.
        Dim com1 As String = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim dset1 As New DataSet
        Dim dadapter1 As New SqlCeDataAdapter(com1.ToString, conn)
        ' The parameter keeps the code out of the SQL text. If(codigo, "") sends an empty string
        ' when CONFIG.dpc was absent, so the query then matches only rows whose CODIGO is empty.
        dadapter1.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn.Open()
        dadapter1.Fill(dset1, "PRODUTOS")
        conn.Close()
        With ListBox1
            .DataSource = dset1.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Selecting index 0 needs at least one matching product row, since ListBox raises
        ' ArgumentOutOfRangeException for an empty list. Descr then mirrors the first description.
        Me.ListBox1.SelectedIndex = 0
        Me.Descr.Text = Me.ListBox1.Text
        '-------------------------------------------------------------------
        'preenche a listbox chapa
        '-------------------------------------------------------------------
        Dim cnnstr1 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn1 As SqlCeConnection = New SqlCeConnection(cnnstr1)
        ' Sorting by SEQ fixes the sheet order, so index 0 below is the entry with the lowest SEQ.
        Dim com2 As String = "Select CHAPA,SEQ from chapas order by SEQ"
        Dim dset2 As New DataSet
        Dim dadapter2 As New SqlCeDataAdapter(com2.ToString, conn1)
        conn1.Open()
        dadapter2.Fill(dset2, "chapas")
        conn1.Close()
        With Me.chapa
            .DataSource = dset2.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        Me.chapa.SelectedIndex = 0
        '-------------------------------------------------------------------------
        'Acabamento padrao
        '-------------------------------------------------------------------------
        Me.acab.SelectedIndex = 0
        'raio padrão
        Me.raio.SelectedIndex = 0
        '-------------------------------------------------------------------------
        'compara
        '-------------------------------------------------------------------------
        Dim cnnstr2 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn2 As SqlCeConnection = New SqlCeConnection(cnnstr2)
        ' All six saved defaults come from this one query. Each compara combo below binds to one
        ' column of this table, and setting its SelectedIndex to 0 reads that column from the
        ' first returned row.
        Dim com3 As String = "Select raio,chapa,acabamento,largura,aba,perfurado from Padrao where tipopeça='eletrocalha'"
        Dim dset3 As New DataSet
        Dim dadapter3 As New SqlCeDataAdapter(com3.ToString, conn2)
        conn2.Open()
        dadapter3.Fill(dset3, "Padrao")
        conn2.Close()
        With Me.compara5
            .DataSource = dset3.Tables("Padrao").DefaultView
            .DisplayMember = "raio"
            .ValueMember = "raio"
        End With
        Me.compara5.SelectedIndex = 0
        Dim sessao As String
        If Not String.IsNullOrEmpty(Me.compara5.Text) Then
            sessao = Me.compara5.Text
            Dim qtde1 As Integer
            Dim novo As String
            Dim guardador As Integer

            ' Walks every raio item by selecting it and comparing its text with the saved value.
            ' guardador ends on the last match, or stays 0 when nothing matches. Example: items
            ' "A","B","C" with saved "B" leave guardador at 1, so "B" is reselected.
            qtde1 = Me.raio.Items.Count
            For x = 0 To qtde1 - 1
                Me.raio.SelectedIndex = x
                novo = Me.raio.Text
                If novo = sessao Then
                    guardador = x
                End If
            Next
            Me.raio.SelectedIndex = guardador
        Else
            Me.raio.SelectedIndex = 0
        End If
        '-------------------------------------------------------------------------
        With Me.compara
            .DataSource = dset3.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        Me.compara.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara.Text) Then
            sessao = Me.compara.Text
            Dim qtde1 As Integer
            Dim novo As String
            Dim guardador As Integer

            ' Same search for the sheet list, which holds database rows, so a saved chapa not
            ' found in chapas falls back to index 0.
            qtde1 = Me.chapa.Items.Count
            For x = 0 To qtde1 - 1
                Me.chapa.SelectedIndex = x
                novo = Me.chapa.Text
                If novo = sessao Then
                    guardador = x
                End If
            Next
            Me.chapa.SelectedIndex = guardador
        Else
            Me.chapa.SelectedIndex = 0
        End If
        '-------------------------------------------------------------------------
        With Me.compara1
            .DataSource = dset3.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        Me.compara1.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara1.Text) Then
            sessao = Me.compara1.Text
            Dim qtde1 As Integer
            Dim novo As String
            Dim guardador As Integer

            qtde1 = Me.acab.Items.Count
            For x = 0 To qtde1 - 1
                Me.acab.SelectedIndex = x
                novo = Me.acab.Text
                If novo = sessao Then
                    guardador = x
                End If
            Next
            Me.acab.SelectedIndex = guardador
        Else
            Me.acab.SelectedIndex = 0
        End If
        '-------------------------------------------------------------------------
        With Me.compara2
            .DataSource = dset3.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        Me.compara2.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara2.Text) Then
            sessao = Me.compara2.Text
            Dim qtde1 As Integer
            Dim novo As String
            Dim guardador As Integer

            ' Same search for width. An unmatched value selects index 0, while an empty stored
            ' value gives index 4, the starting width.
            qtde1 = Me.larg.Items.Count
            For x = 0 To qtde1 - 1
                Me.larg.SelectedIndex = x
                novo = Me.larg.Text
                If novo = sessao Then
                    guardador = x
                End If
            Next
            Me.larg.SelectedIndex = guardador
        Else
            Me.larg.SelectedIndex = 4
        End If
        '-------------------------------------------------------------------------
        With Me.compara3
            .DataSource = dset3.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        Me.compara3.SelectedIndex = 0
        If Not String.IsNullOrEmpty(Me.compara3.Text) Then
            sessao = Me.compara3.Text
            Dim qtde1 As Integer
            Dim novo As String
            Dim guardador As Integer

            qtde1 = Me.aba.Items.Count
            For x = 0 To qtde1 - 1
                Me.aba.SelectedIndex = x
                novo = Me.aba.Text
                If novo = sessao Then
                    guardador = x
                End If
            Next
            Me.aba.SelectedIndex = guardador
        Else
            ' An empty stored aba falls back to index 2.
            Me.aba.SelectedIndex = 2
        End If
        '-------------------------------------------------------------------------
        With Me.compara4
            .DataSource = dset3.Tables("Padrao").DefaultView
            .DisplayMember = "perfurado"
            .ValueMember = "perfurado"
        End With
        Me.compara4.SelectedIndex = 0
        Dim check As String
        check = Me.compara4.Text
        ' Only "0" and "1" change the checkbox; any other stored perfurado leaves it unchecked
        ' from the earlier reset.
        Select Case check
            Case "0"
                Me.CheckBox1.Checked = False
            Case "1"
                Me.CheckBox1.Checked = True
        End Select
        ' Needed because CheckedChanged fires only when the value actually changes. With perfurado
        ' "0" the box stays False, the handler never runs, and ncheck would stay empty without
        ' this block.
        Select Case CheckBox1.Checked
            Case False
                Me.ncheck.Items.Clear()
                Me.ncheck.Items.Add("0")
                Me.ncheck.SelectedIndex = 0
            Case True
                Me.ncheck.Items.Clear()
                Me.ncheck.Items.Add("1")
                Me.ncheck.SelectedIndex = 0
        End Select
        '-------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Writes the answer files before touching the database, so they exist even if the Padrao
    ''' update throws. The dialog closes only after the update succeeds.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim arquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim Fso As Object
        Dim txtFile As Object
        Fso = CreateObject("Scripting.FileSystemObject")

        ' CreateTextFile with True overwrites any existing file. cancela.cfg receives 0 and
        ' pause.cfg receives 1.
        txtFile = Fso.CreateTextFile(arquivo, True)
        txtFile.WriteLine("0")
        txtFile.Close()
        arquivo = My.Application.Info.DirectoryPath & "\pause.cfg"
        Fso = CreateObject("Scripting.FileSystemObject")
        txtFile = Fso.CreateTextFile(arquivo, True)
        txtFile.WriteLine("1")
        txtFile.Close()
        Dim arquivo1 = My.Application.Info.DirectoryPath & "\resp2.dpc"
        Dim Fso1 As Object
        Dim txt1 As Object
        Fso1 = CreateObject("Scripting.FileSystemObject")

        ' resp2.dpc layout, one value per line: width, aba, sheet, perforation flag 0 or 1,
        ' finish. Raio is not written here, only saved to Padrao below.
        txt1 = Fso1.CreateTextFile(arquivo1, True)
        txt1.WriteLine(Me.larg.Text)
        txt1.WriteLine(Me.aba.Text)
        txt1.WriteLine(Me.chapa.Text)
        Dim check As Boolean
        check = CheckBox1.Checked
        Select Case check
            Case False
                txt1.WriteLine("0")
            Case True
                txt1.WriteLine("1")
        End Select
        txt1.WriteLine(Me.acab.Text)
        txt1.Close()
        ' resp.dpc with "OK" is created only after resp2.dpc has been closed, so the full answer
        ' is already on disk when it appears.
        Dim arquivo2 = My.Application.Info.DirectoryPath & "\resp.dpc"
        Dim Fso2 As Object
        Dim txt2 As Object
        Fso2 = CreateObject("Scripting.FileSystemObject")
        txt2 = Fso2.CreateTextFile(arquivo2, True)
        txt2.WriteLine("OK")
        txt2.Close()

        '-------------------------------------------------------------------------
        Dim cnnstr2 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn2 As SqlCeConnection = New SqlCeConnection(cnnstr2)
        ' Updates every Padrao row whose tipopeça is 'eletrocalha'. If no such row exists, nothing
        ' is saved and the next load finds no defaults.
        Dim sql2 As String = "Update Padrao Set chapa= @chapa, acabamento= @acabamento" + _
        ", raio=@raio,perfurado= @perfurado, aba=@aba" + _
         ", largura= @largura where tipopeça = 'eletrocalha'"
        Dim cmd2 As New SqlCeCommand(sql2, conn2)
        cmd2.Parameters.AddWithValue("@chapa", Me.chapa.Text)
        cmd2.Parameters.AddWithValue("@acabamento", Me.acab.Text)
        cmd2.Parameters.AddWithValue("@raio", Me.raio.Text)
        ' Perforation is saved from ncheck, whose single item mirrors CheckBox1 as "0" or "1".
        cmd2.Parameters.AddWithValue("@perfurado", Me.ncheck.Text)
        cmd2.Parameters.AddWithValue("@aba", Me.aba.Text)
        cmd2.Parameters.AddWithValue("@largura", Me.larg.Text)
        ' Finally closes the connection whether or not ExecuteNonQuery fails. An exception still
        ' propagates and skips Me.Close.
        Try
            If conn2.State = ConnectionState.Closed Then
                conn2.Open()
            End If
            cmd2.ExecuteNonQuery()
        Finally
            conn2.Close()
        End Try
        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds ncheck as a one-item list holding "0" or "1", so its text matches the checkbox when
    ''' Button1 saves it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Select Case CheckBox1.Checked
            Case False
                Me.ncheck.Items.Clear()
                Me.ncheck.Items.Add("0")
                Me.ncheck.SelectedIndex = 0
            Case True
                Me.ncheck.Items.Clear()
                Me.ncheck.Items.Add("1")
                Me.ncheck.SelectedIndex = 0
        End Select
    End Sub
End Class
