' Fills the dialog's combo boxes and product list from the LORMETRA.SDF database, then moves their
' starting selections to the values in the saved Padrao row for 'eletrocalha'. Load reads a
' product code from CONFIG.dpc, and that code decides which controls show, which PRODUTOS rows are
' listed and which image is loaded. The image folder comes from normerel.ini. Button1_Click writes
' the current choices to text files in the application folder, then stores them in Padrao so the
' next load starts from them. The compara combo boxes each expose one column of the saved row to
' the matching loops.
Imports System.Data
Imports System.Data.SqlServerCe
''' <summary>
''' Measurement dialog for the cable-tray reducer. On load it fills the size lists from LORMETRA.SDF
''' and applies the saved 'eletrocalha' defaults. On OK it writes the answer files and saves the
''' choices back as the new defaults.
''' </summary>
Public Class eletrolarg2

    Private conn As New SqlCeConnection
    ''' <summary>
    ''' Product code from the first line of CONFIG.dpc. It stays Nothing when that file is missing,
    ''' which matches neither special code below and reaches the PRODUTOS query as an empty string.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    ''' <summary>
    ''' Second line of normerel.ini, used as the base folder for the dialog's image.
    ''' </summary>
    Dim caminho_files As String

    Private Sub eletrolarg2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim arquivoC As String = Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(arquivoC) Then
            Dim objReader As New System.IO.StreamReader(arquivoC)
            codigo = objReader.ReadLine
            objReader.Close()
        End If
        ' The code switches controls off or on: DP730 hides aba2 and Label3 and relabels Label4,
        ' and DP719C shows the CbRaio radius controls.
        If codigo = "DP730" Then
            aba2.Visible = False
            Label3.Visible = False
            Label4.Text = "Aba"
        End If

        If codigo = "DP719C" Then
            CbRaio.Visible = True
            LbRaio.Visible = True
        End If
        Dim strDatasource As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim Com As New SqlCeConnection(strDatasource)

        ''2
        If True Then
            Dim strSelect1 As String = "Select LARG from eletrolarg order by POS"
            Dim dsMyDataset04 As New DataSet
            Dim daMyDataAdapter4 As New SqlCeDataAdapter(strSelect1.ToString, Com)
            Com.Open()
            daMyDataAdapter4.Fill(dsMyDataset04, "eletrolarg")
            Com.Close()

            With larg
                .DataSource = dsMyDataset04.Tables("eletrolarg").DefaultView
                .DisplayMember = "LARG"
                .ValueMember = "LARG"
            End With
        End If
        ' Fallback selection before the saved values are applied. Setting index 4 throws unless
        ' eletrolarg has at least five rows, and the saved largura may replace it later.
        larg.SelectedIndex = 4

        ''3
        If True Then
            Dim strDatasource2 As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
            Dim Com2 As New SqlCeConnection(strDatasource2)
            Dim strSelect3 As String = "Select LARG from eletrolarg order by POS"
            ' larg2 is bound to a separate DataSet rather than larg's DefaultView. Two controls
            ' bound to the same source share one CurrencyManager, so the two selections would move
            ' together.
            Dim dsMyDataset03 As New DataSet
            Dim daMyDataAdapter3 As New SqlCeDataAdapter(strSelect3.ToString, Com2)
            Com2.Open()
            daMyDataAdapter3.Fill(dsMyDataset03, "eletrolarg")
            Com2.Close()

            With larg2
                .DataSource = dsMyDataset03.Tables("eletrolarg").DefaultView
                .DisplayMember = "LARG"
                .ValueMember = "LARG"
            End With
        End If
        larg2.SelectedIndex = 2

        Dim stra As String
        Dim strb As String
        stra = Application.StartupPath
        ' Length of the startup path less six characters; for example "C:\APP\Debug" has length
        ' 12, giving 6 and strb = "C:\APP".
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        strb = Mid(stra, 1, qtde)

        ' Fixed path; its first line goes to caminho_support and its second to caminho_files.
        Dim arquivo As String = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(arquivo) Then
            Dim objReader As New System.IO.StreamReader(arquivo)
            caminho_support = objReader.ReadLine
            caminho_files = objReader.ReadLine
            objReader.Close()
        End If

        ' File name is the product code plus "a.jpg" under caminho_files\Imagens; Image.FromFile
        ' throws if that file does not exist.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
        aba.SelectedIndex = 2
        aba2.SelectedIndex = 0


        '1
        If True Then
            Dim strDatasource01 As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
            Dim Com01 As New SqlCeConnection(strDatasource01)
            Dim strSelect01 As String = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
            Dim cmd01 As New SqlCeCommand(strSelect01.ToString, Com01)
            ' If() turns a Nothing code into an empty string so the parameter always has a value.
            cmd01.Parameters.AddWithValue("@codigo", If(codigo, ""))
            Dim dsMyDataset00 As New DataSet
            Dim daMyDataAdapter0 As New SqlCeDataAdapter(cmd01)
            Com01.Open()
            daMyDataAdapter0.Fill(dsMyDataset00, "PRODUTOS")
            Com01.Close()

            With ListBox1
                .DataSource = dsMyDataset00.Tables("PRODUTOS").DefaultView
                .DisplayMember = "DESCR"
                .ValueMember = "DESCR"
            End With
        End If
        ' Requires at least one PRODUTOS row for the code or setting index 0 throws; Descr then
        ' shows that row's DESCR.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text

        '12
        If True Then

            Dim strDatasource12 As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
            Dim Com12 As New SqlCeConnection(strDatasource12)
            Dim strSelect12 As String = "Select CHAPA,SEQ from chapas order by SEQ"
            Dim dsMyDataset12 As New DataSet
            Dim daMyDataAdapter12 As New SqlCeDataAdapter(strSelect12.ToString, Com12)
            Com12.Open()
            daMyDataAdapter12.Fill(dsMyDataset12, "chapas")
            Com12.Close()

            With chapa
                .DataSource = dsMyDataset12.Tables("chapas").DefaultView
                .DisplayMember = "CHAPA"
                .ValueMember = "CHAPA"
            End With
        End If
        chapa.SelectedIndex = 0

        CheckBox1.Checked = False
        acab.SelectedIndex = 0

        Dim strDatasource13 As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim Com13 As New SqlCeConnection(strDatasource13)
        ' All saved columns come from one query, and every compara box binds to this same
        ' DefaultView. The boxes therefore share one position, so selecting row 0 in one shows row
        ' 0's column in each of them.
        Dim strSelect13 As String = "Select raio,chapa,acabamento,largura,aba,perfurado,largura2,aba2 from Padrao where tipopeça='eletrocalha'"
        Dim dsMyDataset13 As New DataSet
        Dim daMyDataAdapter13 As New SqlCeDataAdapter(strSelect13.ToString, Com13)
        Com13.Open()
        daMyDataAdapter13.Fill(dsMyDataset13, "Padrao")
        Com13.Close()
        ' CbRaio always starts on its first item; the saved raio is not read back into it, though
        ' Button1_Click stores CbRaio.Text.
        CbRaio.SelectedIndex = 0
        With compara
            .DataSource = dsMyDataset13.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        ' Throws if Padrao has no 'eletrocalha' row, since there is no row 0 to select.
        compara.SelectedIndex = 0
        ' Walks every chapa item and remembers the index whose text equals the saved value. With
        ' items A, B, C and saved B, intb ends at 1. With duplicates the last match wins, and with
        ' no match intb stays 0, giving the first item. Each step changes SelectedIndex, so change
        ' events fire once per item.
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim strcompara, stra0 As String
            Dim i, inta, intb As Integer
            strcompara = compara.Text
            inta = chapa.Items.Count
            For i = 0 To inta - 1
                chapa.SelectedIndex = i
                stra0 = chapa.Text
                If stra0 = strcompara Then
                    intb = i
                End If
            Next

            chapa.SelectedIndex = intb
        Else
            chapa.SelectedIndex = 0
        End If

        With compara1
            .DataSource = dsMyDataset13.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With

        compara1.SelectedIndex = 0
        ' Same matching as for chapa, applied to the saved acabamento against acab.
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim strcompara1, stra1 As String
            Dim i1, inta1, intb1 As Integer

            strcompara1 = compara1.Text
            inta1 = acab.Items.Count
            For i1 = 0 To inta1 - 1
                acab.SelectedIndex = i1
                stra1 = acab.Text
                If stra1 = strcompara1 Then
                    intb1 = i1
                End If
            Next

            acab.SelectedIndex = intb1
        Else
            acab.SelectedIndex = 0
        End If

        With compara2
            .DataSource = dsMyDataset13.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With

        compara2.SelectedIndex = 0
        ' Same matching for largura against larg; an empty saved value keeps the index-4 fallback.
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim strcompara2, stra2 As String
            Dim i2, inta2, intb2 As Integer
            strcompara2 = compara2.Text
            inta2 = larg.Items.Count
            For i2 = 0 To inta2 - 1
                larg.SelectedIndex = i2
                stra2 = larg.Text
                If stra2 = strcompara2 Then
                    intb2 = i2
                End If
            Next

            larg.SelectedIndex = intb2
        Else
            larg.SelectedIndex = 4
        End If

        With compara3
            .DataSource = dsMyDataset13.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With

        compara3.SelectedIndex = 0
        ' Same matching for aba; an empty saved value falls back to index 2.
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim strcompara3, stra3 As String
            Dim i3, inta3, intb3 As Integer
            strcompara3 = compara3.Text
            inta3 = aba.Items.Count
            For i3 = 0 To inta3 - 1
                aba.SelectedIndex = i3
                stra3 = aba.Text
                If stra3 = strcompara3 Then
                    intb3 = i3
                End If
            Next

            aba.SelectedIndex = intb3
        Else
            aba.SelectedIndex = 2
        End If

        With compara6
            .DataSource = dsMyDataset13.Tables("Padrao").DefaultView
            .DisplayMember = "perfurado"
            .ValueMember = "perfurado"
        End With
        compara6.SelectedIndex = 0


        Dim strcompara6 As String

        ' Only "0" and "1" are recognised. Any other saved perfurado leaves the checkbox unchecked
        ' as set earlier.
        strcompara6 = compara6.Text
        Select Case strcompara6
            Case Is = ("0")
                CheckBox1.Checked = False
            Case Is = ("1")
                CheckBox1.Checked = True
        End Select

        With compara4
            .DataSource = dsMyDataset13.Tables("Padrao").DefaultView
            .DisplayMember = "largura2"
            .ValueMember = "largura2"
        End With

        compara4.SelectedIndex = 0
        ' Same matching for largura2 against larg2, falling back to index 2.
        If Not String.IsNullOrEmpty(compara4.Text) Then
            Dim strcompara4, stra4 As String
            Dim i4, inta4, intb4 As Integer
            strcompara4 = compara4.Text
            inta4 = larg2.Items.Count
            For i4 = 0 To inta4 - 1
                larg2.SelectedIndex = i4
                stra4 = larg2.Text
                If stra4 = strcompara4 Then
                    intb4 = i4
                End If
            Next

            larg2.SelectedIndex = intb4
        Else
            larg2.SelectedIndex = 2
        End If

        With compara5
            .DataSource = dsMyDataset13.Tables("Padrao").DefaultView
            .DisplayMember = "aba2"
            .ValueMember = "aba2"
        End With
        compara5.SelectedIndex = 0
        ' Same matching for aba2, falling back to index 0. This runs even when aba2 is hidden for
        ' DP730.
        If Not String.IsNullOrEmpty(compara5.Text) Then

            Dim strcompara5, stra5 As String
            Dim i5, inta5, intb5 As Integer
            strcompara5 = compara5.Text
            inta5 = aba2.Items.Count
            For i5 = 0 To inta5 - 1
                aba2.SelectedIndex = i5
                stra5 = aba2.Text
                If stra5 = strcompara5 Then
                    intb5 = i5
                End If
            Next

            aba2.SelectedIndex = intb5


        Else
            aba2.SelectedIndex = 0

        End If

        ' ncheck holds a single "0" or "1" item whose text is saved as perfurado. It is set here
        ' as well because leaving CheckBox1 False when it is already False raises no
        ' CheckedChanged event.
        If CheckBox1.Checked = False Then
            ncheck.Items.Clear()
            ncheck.Items.Add("0")
            ncheck.SelectedIndex = 0
        Else
            If CheckBox1.Checked = True Then
                ncheck.Items.Clear()
                ncheck.Items.Add("1")
                ncheck.SelectedIndex = 0


            End If
        End If


    End Sub
    ''' <summary>
    ''' Scratch length used only by the path trimming in load.
    ''' </summary>
    Dim qtde As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim OutFile As Object

        Dim caminho As String
        ' CreateTextFile with True overwrites any existing file. cancela.cfg gets "0" and
        ' pause.cfg gets "1" before the answers are written.
        caminho = My.Application.Info.DirectoryPath & "\cancela.cfg"
        OutFile = CreateObject("Scripting.FileSystemObject").CreateTextFile(caminho, True)
        OutFile.WriteLine("0")
        OutFile.Close()

        Dim caminho2 As String
        caminho2 = My.Application.Info.DirectoryPath & "\pause.cfg"
        OutFile = CreateObject("Scripting.FileSystemObject").CreateTextFile(caminho2, True)
        OutFile.WriteLine("1")
        OutFile.Close()

        Dim objFSO As Object
        Dim objTextFile As Object
        Dim fpath As String

        ' resp2.dpc gets seven lines in a fixed order: larg, aba, larg2, aba2, chapa, the 0/1
        ' flag, then acab. Its reader depends on that position.
        fpath = My.Application.Info.DirectoryPath & "\resp2.dpc"

        objFSO = CreateObject("Scripting.FileSystemObject")

        objTextFile = objFSO.CreateTextFile(fpath, True)


        objTextFile.WriteLine(larg.Text)
        objTextFile.WriteLine(aba.Text)
        objTextFile.WriteLine(larg2.Text)
        objTextFile.WriteLine(aba2.Text)

        objTextFile.WriteLine(chapa.Text)

        ' The checkbox state is written as the same "0"/"1" text that ncheck carries.
        If CheckBox1.Checked = False Then
            objTextFile.WriteLine("0")
        Else
            If CheckBox1.Checked = True Then
                objTextFile.WriteLine("1")
            End If
        End If
        objTextFile.WriteLine(acab.Text)
        objTextFile.Close()

        Dim fpath1 As String
        Dim objFSO1 As Object
        Dim objTextFile1 As Object
        ' resp.dpc holding "OK" is written only after resp2.dpc has been closed.
        fpath1 = My.Application.Info.DirectoryPath & "\resp.dpc"
        objFSO1 = CreateObject("Scripting.FileSystemObject")

        objTextFile1 = objFSO1.CreateTextFile(fpath1, True)
        objTextFile1.WriteLine("OK")
        objTextFile1.Close()


        Dim strDatasource13 As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim Com13 As New SqlCeConnection(strDatasource13)
        Dim Str As String
        ' Updates every Padrao row whose tipopeça is 'eletrocalha' and inserts none. If no such
        ' row exists, nothing is stored. Values go in as parameters, so their text never becomes
        ' part of the SQL.
        Str = "Update Padrao Set chapa= @chapa, acabamento= @acabamento, raio= @raio" _
            & ",perfurado= @perfurado, aba=@aba, largura= @largura, aba2=@aba2" _
            & ", largura2=@largura2 where tipopeça = 'eletrocalha'"
        Dim cmd As New SqlCeCommand(Str, Com13)
        cmd.Parameters.AddWithValue("@chapa", chapa.Text)
        cmd.Parameters.AddWithValue("@acabamento", acab.Text)
        cmd.Parameters.AddWithValue("@raio", CbRaio.Text)
        cmd.Parameters.AddWithValue("@perfurado", ncheck.Text)
        cmd.Parameters.AddWithValue("@aba", aba.Text)
        cmd.Parameters.AddWithValue("@largura", larg.Text)
        cmd.Parameters.AddWithValue("@aba2", aba2.Text)
        cmd.Parameters.AddWithValue("@largura2", larg2.Text)


        ' Finally disposes the connection whether or not the update succeeds. An exception still
        ' propagates, so Me.Close is skipped, but the answer files have already been written.
        Try
            If Com13.State = ConnectionState.Closed Then
                Com13.Open()
            End If
            cmd.ExecuteNonQuery()
        Finally
            Com13.Dispose()
        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps ncheck in step with the checkbox after load, so the saved perfurado follows the user's
    ''' choice.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            ncheck.Items.Clear()
            ncheck.Items.Add("0")
            ncheck.SelectedIndex = 0
        Else
            If CheckBox1.Checked = True Then
                ncheck.Items.Clear()
                ncheck.Items.Add("1")
                ncheck.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bound to clicks on LbRaio; the body is empty, so clicking the label has no effect.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbRaio.Click

    End Sub
End Class
