' Collects the settings for a leito piece and hands them to another process through files. On load
' it reads CONFIG.dpc and normerel.ini, shows the product image and description, fills the lists
' from LORMETRA.SDF, and preselects each list from the first Padrao row for leito. The tpleito
' selection drives aba and ListBox2 through the leitoaba table, and aba2 follows aba plus 60.
' Button1 writes the choices and the status files, saves the chosen tipoaba back into Padrao and
' closes the form. Each query opens its own connection and closes it right after Fill or
' ExecuteNonQuery.
Imports System.Data.SqlServerCe

Public Class leitolarg4
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' First line of CONFIG.dpc, or Nothing when that file is missing; it names the product image
    ''' and filters the PRODUTOS query.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    ''' <summary>
    ''' Second line of normerel.ini; the Imagens folder is looked up under this path.
    ''' </summary>
    Dim caminho_files As String
    Dim qtde As Integer
    Dim tpaba As String
    ''' <summary>
    ''' Last ABA value plus 60 computed by a tpleito handler, kept before it is trimmed into aba2.
    ''' </summary>
    Dim resultaba As Double


    ''' <summary>
    ''' Clicking aba reloads chapa from chapas ordered by SEQ and selects its first row, so any
    ''' chapa chosen earlier, including the one restored from Padrao on load, is replaced by the
    ''' first chapa.
    ''' </summary>
    Private Sub aba_clik(sender As Object, e As EventArgs) Handles aba.Click

        Dim connStr As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connStr)
        Dim qry As String = "Select CHAPA,SEQ from chapas  order by SEQ"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(qry.ToString(), conn)
        conn.Open()
        da.Fill(ds, "chapas")
        conn.Close()
        With chapa
            .DataSource = ds.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        chapa.SelectedIndex = 0
    End Sub
    Private Sub aba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles aba.SelectedIndexChanged
        ' The text is converted to a number before the addition, so an aba of "100" shows 160 in
        ' aba2; text that is not a number makes the conversion throw.
        aba2.Text = aba.Text + 60
    End Sub
    Private Sub leitolarg4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim arquivo_config As String = Application.StartupPath & "\CONFIG.dpc"


        If (System.IO.File.Exists(arquivo_config)) Then
            Dim reader3 As New System.IO.StreamReader(arquivo_config)

            ' Only the first line of CONFIG.dpc is used.
            codigo = reader3.ReadLine
            reader3.Close()
        End If
        larg.SelectedIndex = 0
        Dim word1 As String
        word1 = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim Word As String = Mid(word1, 1, qtde)

        Const ARQUIVO As String = "C:\NORMEREL\normerel.ini"
        ' If normerel.ini is missing, both paths stay Nothing and the image path begins at
        ' "\Imagens\".
        If System.IO.File.Exists(ARQUIVO) Then
            Dim Texto As New System.IO.StreamReader(ARQUIVO)
            ' The first line of normerel.ini is the support path and the second is the files path.
            caminho_support = Texto.ReadLine
            caminho_files = Texto.ReadLine
            Texto.Close()
            ' Ler arquivo texto
        End If
        ' The image path is the second line of normerel.ini plus \Imagens\ and the code with
        ' "a.jpg" appended. Image.FromFile throws if that file does not exist.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")


        Dim connStr As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connStr)
        Dim qry As String = "Select TPLEITO from TPLEITOS order by TPLEITO"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(qry.ToString(), conn)
        conn.Open()
        da.Fill(ds, "TPLEITOS")
        conn.Close()
        With tpleito
            .DisplayMember = "TPLEITO"
            .ValueMember = "TPLEITO"
            .DataSource = ds.Tables("TPLEITOS").DefaultView
        End With
        ' Selecting tpleito runs tpleito_SelectedIndexChanged, which loads aba and ListBox2 from
        ' leitoaba for that TPLEITO; the Padrao matching further down relies on those lists
        ' already having rows.
        tpleito.SelectedIndex = 0

        Dim connStr4 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn4 As New SqlCeConnection(connStr4)
        Dim qry4 As String = "Select DESCR from PRODUTOS where CODIGO=@codigo"
        Dim ds4 As New DataSet
        Dim da4 As New SqlCeDataAdapter(qry4.ToString(), conn4)
        ' When CONFIG.dpc is missing, codigo is Nothing, and an empty string is sent instead of a
        ' null parameter.
        da4.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        conn4.Open()
        da4.Fill(ds4, "PRODUTOS")
        conn4.Close()
        With ListBox1
            .DataSource = ds4.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Setting SelectedIndex to 0 on an empty list throws, so this needs at least one PRODUTOS
        ' row for the configured code.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text
        acab.SelectedIndex = 0
        Dim connStr5 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn5 As New SqlCeConnection(connStr4)
        Dim qry5 As String = "Select CHAPA,SEQ from chapas order by SEQ"
        Dim ds5 As New DataSet
        Dim da5 As New SqlCeDataAdapter(qry5.ToString(), conn5)
        conn5.Open()
        da5.Fill(ds5, "chapas")
        conn5.Close()
        With chapa
            .DataSource = ds5.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        chapa.SelectedIndex = 0

        Dim connStr6 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn6 As New SqlCeConnection(connStr6)
        ' Only the first row of this result is used: each compara control below shows one column
        ' of it, and that text is the default the matching visible list is moved to.
        Dim qry6 As String = "Select chapa,acabamento,largura,aba,aba2,tipoaba,tipoleito from Padrao where tipopeça='leito'"
        Dim ds6 As New DataSet
        Dim da6 As New SqlCeDataAdapter(qry6.ToString(), conn6)
        conn6.Open()
        da6.Fill(ds6, "Padrao")
        conn6.Close()
        With compara
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0
        ' Linear search: every chapa item is selected in turn and compared by text with the
        ' default. The last equal item wins, and when none is equal, index keeps its initial 0.
        ' Example: items 14, 16, 18 with default 16 end on index 1.
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim Text5 As String = compara.Text
            Dim valor6 As String
            Dim index As Integer
            Dim ListBoxCount As Integer = chapa.Items.Count
            For i = 0 To ListBoxCount - 1
                chapa.SelectedIndex = i
                valor6 = chapa.Text

                If valor6 = Text5 Then
                    index = i
                End If
            Next
            chapa.SelectedIndex = index

        Else
            chapa.SelectedIndex = 0

        End If

        With compara1
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim Text7 As String = compara1.Text
            Dim valor8 As String
            Dim index1 As Integer
            Dim ListBoxCount2 As Integer = acab.Items.Count
            ' Same search for acab against the acabamento default; each step raises acab's
            ' selection events.
            For i = 0 To ListBoxCount2 - 1
                acab.SelectedIndex = i
                valor8 = acab.Text
                If valor8 = Text7 Then
                    index1 = i
                End If
            Next
            acab.SelectedIndex = index1
        Else
            acab.SelectedIndex = 0

        End If
        With compara2
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara2.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim Text9 As String = compara2.Text
            Dim valor10 As String
            Dim index2 As Integer
            Dim ListBoxCount3 As Integer = larg.Items.Count
            ' Same search for larg against the largura default; larg's items are not loaded in
            ' this class, only selected.
            For i = 0 To ListBoxCount3 - 1
                larg.SelectedIndex = i
                valor10 = larg.Text
                If valor10 = Text9 Then
                    index2 = i
                End If
            Next
            larg.SelectedIndex = index2
        Else
            larg.SelectedIndex = 0
        End If

        With compara5
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "aba2"
            .ValueMember = "aba2"
        End With
        compara5.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara5.Text) Then

            Dim Text13 As String = compara5.Text
            Dim valor14 As String
            Dim index4 As Integer
            ' The count comes from aba, but the scan moves ListBox2; both are bound to the same
            ' leitoaba view in the tpleito handlers, so the counts agree. ListBox2 texts are ABA
            ' values, compared here with the aba2 default.
            Dim ListBoxCount5 As Integer = aba.Items.Count
            For i = 0 To ListBoxCount5 - 1
                ListBox2.SelectedIndex = i
                valor14 = ListBox2.Text
                If valor14 = Text13 Then
                    index4 = i
                End If
            Next
            ListBox2.SelectedIndex = index4
        Else
            ListBox2.SelectedIndex = 0
        End If

        With compara4
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "tipoaba"
            .ValueMember = "tipoaba"
        End With
        compara4.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara4.Text) Then

            Dim Text15 As String = compara4.Text
            Dim valor16 As String
            Dim index5 As Integer
            Dim ListBoxCount6 As Integer = tipoaba.Items.Count
            ' Same search for tipoaba against the tipoaba default, which Button1_Click writes back
            ' to Padrao.
            For i = 0 To ListBoxCount6 - 1
                tipoaba.SelectedIndex = i
                valor16 = tipoaba.Text
                If valor16 = Text15 Then
                    index5 = i

                End If
            Next
            tipoaba.SelectedIndex = index5
        Else
            tipoaba.SelectedIndex = 0

        End If

        With compara6
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "tipoleito"
            .ValueMember = "tipoleito"
        End With
        compara6.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara6.Text) Then
            Dim Text17 As String = compara6.Text
            Dim valor18 As String
            Dim index6 As Integer
            Dim ListBoxCount7 As Integer = tpleito.Items.Count
            ' Each step of this scan changes tpleito and so reruns tpleito_SelectedIndexChanged,
            ' reloading aba and ListBox2 from leitoaba once per item.
            For i = 0 To ListBoxCount7 - 1
                tpleito.SelectedIndex = i
                valor18 = tpleito.Text
                If valor18 = Text17 Then
                    index6 = i
                End If
            Next
            tpleito.SelectedIndex = index6
        Else
            tpleito.SelectedIndex = 0
        End If

        With compara3
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara3.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara3.Text) Then

            Dim Text11 As String = compara3.Text
            Dim valor12 As String
            Dim index3 As Integer
            ' aba is restored after tpleito: each tpleito change refills aba from leitoaba and
            ' puts it back on its first row.
            Dim ListBoxCount4 As Integer = aba.Items.Count
            For i = 0 To ListBoxCount4 - 1
                ' Each selection here runs aba_SelectedIndexChanged, so after the scan aba2 holds
                ' the restored aba value plus 60, replacing what the tpleito handler had put
                ' there.
                aba.SelectedIndex = i
                valor12 = aba.Text
                If valor12 = Text11 Then
                    index3 = i
                End If
            Next
            aba.SelectedIndex = index3
        Else
            aba.SelectedIndex = 0
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim arquivo As Object = My.Application.Info.DirectoryPath + "\cancela.cfg"
        Dim fso As Object = CreateObject("Scripting.FileSystemObject")
        ' CreateTextFile with True overwrites an existing file; cancela.cfg gets 0 and pause.cfg
        ' gets 1.
        Dim strFileObject As Object = fso.CreateTextFile(arquivo, True)
        strFileObject.WriteLine("0")
        strFileObject.Close()
        Dim arquivo2 As Object = My.Application.Info.DirectoryPath + "\pause.cfg"
        Dim fso2 As Object = CreateObject("Scripting.FileSystemObject")
        Dim strFileObject2 As Object = fso2.CreateTextFile(arquivo2, True)
        strFileObject2.WriteLine("1")
        strFileObject2.Close()

        ' resp2.dpc carries six lines in a fixed order: larg, aba, aba2, chapa, tpleito, acab. A
        ' reader has to take them by position.
        Dim arquivo3 As Object = My.Application.Info.DirectoryPath + "\resp2.dpc"
        Dim fso3 As Object = CreateObject("Scripting.FileSystemObject")
        Dim strFileObject3 As Object = fso3.CreateTextFile(arquivo3, True)
        strFileObject3.WriteLine(larg.Text)
        strFileObject3.WriteLine(aba.Text)
        strFileObject3.WriteLine(aba2.Text)
        strFileObject3.WriteLine(chapa.Text)
        strFileObject3.WriteLine(tpleito.Text)
        strFileObject3.WriteLine(acab.Text)


        strFileObject3.Close()

        ' resp.dpc with OK is created only after resp2.dpc is closed, so a reader that waits for
        ' OK finds the six values already written.
        Dim arquivo4 As Object = My.Application.Info.DirectoryPath + "\resp.dpc"
        Dim fso4 As Object = CreateObject("Scripting.FileSystemObject")
        Dim strFileObject4 As Object = fso4.CreateTextFile(arquivo4, True)
        strFileObject4.WriteLine("OK")


        strFileObject4.Close()
        If tipoaba.Text = "Externa" Then
            tpaba = "0"
        End If
        If tipoaba.Text = "Interna" Then
            tpaba = "1"
        End If

        Dim connStr As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim SQL As String
        Dim conn As New SqlCeConnection(connStr)
        ' Every Padrao row with tipopeça leito gets the chosen tipoaba text, so the next load of
        ' this form preselects it through compara4.
        SQL = "Update Padrao Set tipoaba=@tipoaba where tipopeça='leito'"
        Dim cmd As New SqlCeCommand(SQL, conn)
        cmd.Parameters.AddWithValue("@tipoaba", tipoaba.Text)
        If conn.State = ConnectionState.Closed Then conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs the same leitoaba query as tpleito_SelectedIndexChanged, but also selects the first row
    ''' of aba and ListBox2 explicitly before computing aba2.
    ''' </summary>
    Private Sub tpleito_click(sender As Object, e As EventArgs) Handles tpleito.Click
        Dim connStr As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connStr)
        Dim qry As String = "Select distinct POS,ABA from leitoaba where COD=@cod order by POS"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(qry.ToString(), conn)
        da.SelectCommand.Parameters.AddWithValue("@cod", tpleito.Text)
        conn.Open()
        da.Fill(ds, "leitoaba")
        conn.Close()

        With aba
            .DataSource = ds.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With
        aba.SelectedIndex = 0

        With ListBox2
            .DataSource = ds.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With
        ListBox2.SelectedIndex = 0
        ' ListBox2 holds the first ABA for this TPLEITO; when its text is empty, aba2 is left
        ' unchanged.
        Dim comprim As String = ListBox2.Text
        If Not String.IsNullOrEmpty(comprim) Then
            Dim larg2 As Double
            larg2 = comprim
            ' comprim is converted to a number with the current culture before adding 60, and the
            ' Double result is stored in resultaba.
            resultaba = comprim + 60
            Dim a5 As String = resultaba
            ' aba2 keeps at most three characters after the decimal comma. With a culture that
            ' uses a decimal comma, an ABA of "12,3456" gives 72,3456, the comma is at position 3,
            ' Mid takes 6 characters and aba2 shows "72,345".
            Dim a6 As String = InStr(1, a5, ",", CompareMethod.Text)
            Dim a7 As String = Mid(a5, 1, a6 + 3)
            aba2.Text = a7
        End If
    End Sub

    ''' <summary>
    ''' Refreshes aba and ListBox2 for the new TPLEITO whenever the selection changes, including
    ''' each change made by leitolarg4_Load. Unlike the click handler, it does not set
    ''' SelectedIndex; it relies on the rebinding.
    ''' </summary>
    Private Sub tpleito_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tpleito.SelectedIndexChanged
        Dim connStr As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connStr)
        Dim qry As String = "Select distinct POS,ABA from leitoaba where COD=@cod order by POS"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(qry.ToString(), conn)
        da.SelectCommand.Parameters.AddWithValue("@cod", tpleito.Text)
        conn.Open()
        da.Fill(ds, "leitoaba")
        conn.Close()

        With aba
            .DataSource = ds.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With

        With ListBox2
            .DataSource = ds.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With
        ' ListBox2.Text is read right after rebinding, so it is the ABA of the row the new binding
        ' lands on.
        Dim comprim As String = ListBox2.Text
        If Not String.IsNullOrEmpty(comprim) Then
            Dim larg2 As Double
            larg2 = comprim
            resultaba = comprim + 60
            Dim a5 As String = resultaba
            ' The trimming is the same as in tpleito_click: at most three characters after the
            ' comma reach aba2.
            Dim a6 As String = InStr(1, a5, ",", CompareMethod.Text)
            Dim a7 As String = Mid(a5, 1, a6 + 3)
            aba2.Text = a7
        End If
    End Sub
End Class
