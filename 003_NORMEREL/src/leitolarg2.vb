Imports System.IO
Imports System.Data.SqlServerCe
Public Class leitolarg2
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Product code read from the first line of CONFIG.dpc; it picks both the product image and the
    ''' PRODUTOS row, and stays Nothing if the file is missing.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    ''' <summary>
    ''' Second line of normerel.ini; set by Load and again by the tipoaba handler, which can fire
    ''' before Load reads the file.
    ''' </summary>
    Dim caminho_files As String
    Dim qtde As Integer
    ''' <summary>
    ''' Set by Button1 to "0" for Externa or "1" for Interna; any other tipoaba text leaves the
    ''' previous value.
    ''' </summary>
    Dim tpaba As String
    ''' <summary>
    ''' Only the three listed finishes allow a montagem choice; any other finish disables montagem
    ''' and its label. Either way montagem goes back to its first item, so Load must restore
    ''' montagem after it restores acab.
    ''' </summary>
    Private Sub acab_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles acab.SelectedIndexChanged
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
    ''' Loads the product code and paths, fills the lists from LORMETRA.SDF, then restores the saved
    ''' 'leito' defaults in an order that keeps dependent lists valid.
    ''' </summary>
    Private Sub leitolarg2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim sFile As String = Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(sFile) = True Then
            Dim objReader As New System.IO.StreamReader(sFile)
            codigo = objReader.ReadLine
            objReader.Close()
        End If

        larg.SelectedIndex = 0
        larg2.SelectedIndex = 0

        Dim tmoldecaminho As String
        Dim tmoldecaminho2 As String

        tmoldecaminho = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        tmoldecaminho2 = Mid(tmoldecaminho, 1, qtde)

        ' The first line of normerel.ini is caminho_support and the second is caminho_files.
        Dim sFILE2 As String = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(sFILE2) = True Then
            Dim objReader3 As New System.IO.StreamReader(sFILE2)
            caminho_support = objReader3.ReadLine
            caminho_files = objReader3.ReadLine
            objReader3.Close()
        End If

        ' The file name is codigo followed by "a.jpg" under caminho_files\Imagens; for example,
        ' codigo DP832 loads Imagens\DP832a.jpg.
        Me.PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")

        ' For these codes the raio list and its label are hidden, but raio is still filled and
        ' restored below and Button1 still saves its text.
        If codigo = "DP832" Or codigo = "DP833" Or codigo = "DP834" Or codigo = "DP835" Or codigo = "DP837" Or codigo = "DP838" Or codigo = "DP839" Or codigo = "DP843" Or codigo = "DP843-2" Or codigo = "DP840" Or codigo = "DP841" Then
            raio.Visible = False
            Label9.Visible = False
        End If

        Dim dbpan As String = ("data source=" & Application.StartupPath & "\LORMETRA.SDF")
        Dim dbconpan As New SqlCeConnection(dbpan)

        Dim SQLpan As String = "Select DESCR from PRODUTOS where CODIGO=@codigo"
        Dim dspan As New DataSet()
        Dim dapan As New SqlCeDataAdapter(SQLpan.ToString, dbconpan)
        ' If() turns a Nothing codigo into an empty string, so the parameter always has a value.
        dapan.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        dbconpan.Open()
        dapan.Fill(dspan, "PRODUTOS")
        dbconpan.Close()
        With ListBox1
            .DataSource = dspan.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Assumes at least one PRODUTOS row for codigo, since index 0 must exist; Descr then shows
        ' that row's description.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text

        Dim DB As String = ("data source=" & Application.StartupPath & "\LORMETRA.SDF")
        Dim dbcon As New SqlCeConnection(DB)

        Dim SQL As String = "Select TPLEITO from TPLEITOS order by TPLEITO"
        Dim ds As New DataSet()
        Dim da As New SqlCeDataAdapter(SQL.ToString, dbcon)
        dbcon.Open()
        da.Fill(ds, "TPLEITOS")
        dbcon.Close()
        With tpleito
            .DataSource = ds.Tables("TPLEITOS").DefaultView
            .DisplayMember = "TPLEITO"
            .ValueMember = "TPLEITO"
        End With
        ' Selecting a type fires tpleito_SelectedIndexChanged, which binds aba to the flanges of
        ' that first type.
        tpleito.SelectedIndex = 0

        ' These selections fire their handlers: acab sets montagem's enabled state, and tipoaba
        ' loads the flange picture.
        acab.SelectedIndex = 0
        tipoaba.SelectedIndex = 0

        ' raio gets fixed values instead of a database list, so a saved raio is restored only if
        ' it equals one of them.
        raio.Items.Clear()
        raio.Items.Add("320")
        raio.Items.Add("520")
        raio.SelectedIndex = 0


        Dim DB5 As String = ("data source=" & Application.StartupPath & "\LORMETRA.SDF")
        Dim dbcon5 As New SqlCeConnection(DB5)

        ' Padrao holds the saved defaults for 'leito'. Each compara list below binds to this same
        ' view and shows one column, so after index 0 is selected its Text is that column of the
        ' first row.
        Dim SQL5 As String = "Select chapa,perfurado,acabamento,largura,largura2,aba,tipoaba,tipoleito,raio from Padrao where tipopeça='leito'"
        Dim ds5 As New DataSet()
        Dim da5 As New SqlCeDataAdapter(SQL5.ToString, dbcon5)
        dbcon5.Open()
        da5.Fill(ds5, "Padrao")
        dbcon5.Close()
        With compara5
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "perfurado"
            .ValueMember = "perfurado"
        End With

        ' Keeps the montagem index found here, because the acab restore below fires the acab
        ' handler, which resets montagem to 0. For example, a match at item 2 is put back after
        ' acab.
        Dim montagemIdx As Integer = 0
        compara5.SelectedIndex = 0
        ' The saved value for montagem comes from the perfurado column. Each restore block selects
        ' every item of the target list in turn to read its Text and keeps the index of the last
        ' item equal to the saved value; with no match cont4 keeps its default 0.
        If Not String.IsNullOrEmpty(compara5.Text) Then
            Dim xx11 = compara5.Text
            Dim cont2 As Integer = montagem.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            For cont3 = 0 To cont2 - 1
                montagem.SelectedIndex = cont3
                Dim qual = montagem.Text
                If qual = xx11 Then
                    cont4 = cont3
                End If

            Next
            montagem.SelectedIndex = cont4
            montagemIdx = cont4
        Else
            montagem.SelectedIndex = 0
        End If

        With compara1
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With

        compara1.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim xx1 = compara1.Text
            Dim cont2 As Integer = acab.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            ' Each trial selection fires the acab handler, which toggles montagem and resets it to
            ' 0. The final call matches the restored finish.
            For cont3 = 0 To cont2 - 1
                acab.SelectedIndex = cont3
                Dim qual = acab.Text
                If qual = xx1 Then
                    cont4 = cont3
                End If

            Next
            acab.SelectedIndex = cont4
        Else
            acab.SelectedIndex = 0
        End If

        ' Puts back the montagem index found before the acab handler reset it.
        montagem.SelectedIndex = montagemIdx

        With compara2
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With

        compara2.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim xx2 = compara2.Text
            Dim cont2 As Integer = larg.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            For cont3 = 0 To cont2 - 1
                larg.SelectedIndex = cont3
                Dim qual = larg.Text
                If qual = xx2 Then
                    cont4 = cont3
                End If

            Next
            larg.SelectedIndex = cont4
        Else
            larg.SelectedIndex = 0
        End If


        With compara8
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "largura2"
            .ValueMember = "largura2"
        End With

        compara8.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara8.Text) Then
            Dim xx2 = compara8.Text
            Dim cont2 As Integer = larg2.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            For cont3 = 0 To cont2 - 1
                larg2.SelectedIndex = cont3
                Dim qual = larg2.Text
                If qual = xx2 Then
                    cont4 = cont3
                End If

            Next
            larg2.SelectedIndex = cont4
        Else
            larg2.SelectedIndex = 0
        End If


        With compara4
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "tipoaba"
            .ValueMember = "tipoaba"
        End With

        compara4.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara4.Text) Then
            Dim xx2 = compara4.Text
            Dim cont2 As Integer = tipoaba.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            For cont3 = 0 To cont2 - 1
                tipoaba.SelectedIndex = cont3
                Dim qual = tipoaba.Text
                If qual = xx2 Then
                    cont4 = cont3
                End If

            Next
            tipoaba.SelectedIndex = cont4
        Else
            tipoaba.SelectedIndex = 0
        End If

        With compara6
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "tipoleito"
            .ValueMember = "tipoleito"
        End With

        compara6.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara6.Text) Then
            Dim xx2 = compara6.Text
            Dim cont2 As Integer = tpleito.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            ' Each trial selection reruns the leitoaba query and rebinds aba, so aba ends up
            ' listing the flanges of the restored type. This is why aba is restored only after
            ' tpleito.
            For cont3 = 0 To cont2 - 1
                tpleito.SelectedIndex = cont3
                Dim qual = tpleito.Text
                If qual = xx2 Then
                    cont4 = cont3
                End If

            Next
            tpleito.SelectedIndex = cont4
        Else
            tpleito.SelectedIndex = 0
        End If


        With compara3
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With

        compara3.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim xx2 = compara3.Text
            ' These items come from the list that tpleito's handler bound for the type chosen
            ' last.
            Dim cont2 As Integer = aba.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            For cont3 = 0 To cont2 - 1
                aba.SelectedIndex = cont3
                Dim qual = aba.Text
                If qual = xx2 Then
                    cont4 = cont3
                End If

            Next
            aba.SelectedIndex = cont4
        Else
            aba.SelectedIndex = 0
        End If

        Dim DB2 As String = ("data source=" & Application.StartupPath & "\LORMETRA.SDF")
        Dim dbcon2 As New SqlCeConnection(DB2)

        ' The chapa list depends on both the restored tpleito and the restored aba, so it is
        ' queried only now, filtered by their current Text, and ordered by SEQ.
        Dim SQL2 As String = "Select CHAPA,SEQ from chapas_leitos where LEITO=@leito and H=@h order by SEQ"

        Dim ds2 As New DataSet()
        Dim da2 As New SqlCeDataAdapter(SQL2.ToString, dbcon2)
        da2.SelectCommand.Parameters.AddWithValue("@leito", tpleito.Text)
        da2.SelectCommand.Parameters.AddWithValue("@h", aba.Text)
        dbcon2.Open()
        da2.Fill(ds2, "chapas_leitos")
        dbcon2.Close()
        With chapa
            .DataSource = ds2.Tables("chapas_leitos").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With

        With compara
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        compara.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim xx2 = compara.Text
            Dim cont2 As Integer = chapa.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            For cont3 = 0 To cont2 - 1
                chapa.SelectedIndex = cont3
                Dim qual = chapa.Text
                If qual = xx2 Then
                    cont4 = cont3
                End If

            Next
            chapa.SelectedIndex = cont4
        Else
            chapa.SelectedIndex = 0
        End If

        With compara7
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "raio"
            .ValueMember = "raio"
        End With

        compara7.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara7.Text) Then
            Dim xx2 = compara7.Text
            Dim cont2 As Integer = raio.Items.Count
            Dim cont3 As Integer
            Dim cont4 As Integer
            For cont3 = 0 To cont2 - 1
                raio.SelectedIndex = cont3
                Dim qual = raio.Text
                If qual = xx2 Then
                    cont4 = cont3
                End If

            Next
            raio.SelectedIndex = cont4
        Else
            raio.SelectedIndex = 0
        End If

        ' Applied after all restores, so DP801 disables montagem and its label whatever state the
        ' acab handler left.
        If tpleito.Text = "DP801" Then
            montagem.Enabled = False
            Label8.Enabled = False
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click


        ' The FileSystemObject is created late-bound through COM. CreateTextFile with True
        ' overwrites any existing file; cancela.cfg gets "0" and pause.cfg gets "1".
        Dim Arquivo_CONFIG As String = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim FileSys_CONFIG = CreateObject("Scripting.FileSystemObject")
        Dim Sw_CONFIG = FileSys_CONFIG.CreateTextFile(Arquivo_CONFIG, True)
        Sw_CONFIG.WriteLine("0")
        Sw_CONFIG.Close()
        Arquivo_CONFIG = My.Application.Info.DirectoryPath & "\pause.cfg"
        FileSys_CONFIG = CreateObject("Scripting.FileSystemObject")
        Sw_CONFIG = FileSys_CONFIG.CreateTextFile(Arquivo_CONFIG, True)
        Sw_CONFIG.WriteLine("1")
        Sw_CONFIG.Close()

        ' leitos.dpc and resp2.dpc carry the same seven values, one per line. leitos.dpc writes
        ' tpleito before chapa, and resp2.dpc writes chapa before tpleito, so anything reading
        ' them by line depends on this order.
        Dim Arquivo_respostas4 As String = My.Application.Info.DirectoryPath & "\leitos.dpc"
        Dim FileSys4 = CreateObject("Scripting.FileSystemObject")
        Dim SW4 = FileSys4.CreateTextFile(Arquivo_respostas4, True)
        SW4.WriteLine(larg.Text)
        SW4.WriteLine(aba.Text)
        SW4.WriteLine(larg2.Text)
        SW4.WriteLine(tpleito.Text)
        SW4.WriteLine(chapa.Text)
        SW4.WriteLine(acab.Text)
        SW4.WriteLine(montagem.Text)
        SW4.Close()


 

        Dim Arquivo_respostas3 As String = My.Application.Info.DirectoryPath & "\resp2.dpc"
        Dim FileSys3 = CreateObject("Scripting.FileSystemObject")
        Dim SW3 = FileSys3.CreateTextFile(Arquivo_respostas3, True)
        SW3.WriteLine(larg.Text)
        SW3.WriteLine(aba.Text)
        SW3.WriteLine(larg2.Text)
        SW3.WriteLine(chapa.Text)
        SW3.WriteLine(tpleito.Text)
        SW3.WriteLine(acab.Text)
        SW3.WriteLine(montagem.Text)
        SW3.Close()

        ' resp.dpc is written last and holds only "OK", after both answer files are complete.
        Dim Arquivo_respostas As String = My.Application.Info.DirectoryPath & "\resp.dpc"
        Dim FileSys = CreateObject("Scripting.FileSystemObject")
        Dim SW = FileSys.CreateTextFile(Arquivo_respostas, True)
        SW.WriteLine("OK")
        SW.Close()

        If tipoaba.Text = "Externa" Then tpaba = "0"
        If tipoaba.Text = "Interna" Then tpaba = "1"

        Dim DB As String = ("data source=" & Application.StartupPath & "\LORMETRA.SDF")
        Dim dbcon As New SqlCeConnection(DB)
        ' Only tipoaba, raio and largura2 are written back, to every Padrao row of tipopeça
        ' 'leito'; the other defaults that Load restores are not changed here.
        Dim sqlAtuCOND As String = "Update Padrao Set tipoaba=@tipoaba, raio=@raio, largura2=@largura2 where tipopeça='leito'"
        Dim cmdCOND As New SqlCeCommand(sqlAtuCOND, dbcon)
        cmdCOND.Parameters.AddWithValue("@tipoaba", tipoaba.Text)
        cmdCOND.Parameters.AddWithValue("@raio", raio.Text)
        cmdCOND.Parameters.AddWithValue("@largura2", larg2.Text)
        ' Opens only if closed; the connection is new, so it is always closed at this point.
        If dbcon.State = ConnectionState.Closed Then dbcon.Open()
        cmdCOND.ExecuteNonQuery()
        dbcon.Close()

        Me.Close()
    End Sub

    ''' <summary>
    ''' normerel.ini is read again on each change, so caminho_files is set even if this fires before
    ''' the Load code reaches it. The flange picture shows int.jpg for "Interna" and ext.jpg for
    ''' anything else.
    ''' </summary>
    Private Sub tipoaba_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tipoaba.SelectedIndexChanged
        Dim tmoldecaminho As String
        Dim tmoldecaminho2 As String

        tmoldecaminho = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        tmoldecaminho2 = Mid(tmoldecaminho, 1, qtde)

        Dim sFILE2 As String = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(sFILE2) = True Then
            Dim objReader3 As New System.IO.StreamReader(sFILE2)
            caminho_support = objReader3.ReadLine
            caminho_files = objReader3.ReadLine
            objReader3.Close()
        End If

        ' The old image is disposed only after the new one is assigned, so the box never shows a
        ' disposed image. Image.FromFile keeps its file open until the image is disposed.
        Dim anterior As Image = Me.PictureBox2.Image
        If tipoaba.Text = "Interna" Then
            Me.PictureBox2.Image = Image.FromFile(caminho_files & "Imagens\int.jpg")
        Else
            Me.PictureBox2.Image = Image.FromFile(caminho_files & "Imagens\ext.jpg")
        End If
        If anterior IsNot Nothing Then anterior.Dispose()
    End Sub
    Private Sub tpleito_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tpleito.SelectedIndexChanged

        Dim dbconABA As String = ("data source=" & Application.StartupPath & "\LORMETRA.SDF")
        Dim dbconConABA As New SqlCeConnection(dbconABA)

        ' DISTINCT with ORDER BY POS lists each flange once, in position order, for the chosen
        ' type. Rebinding aba resets its selection, which is why Load restores aba afterwards.
        Dim SQLabaLeito As String = "Select distinct POS,ABA from leitoaba where COD=@cod order by POS"
        Dim dsABA As New DataSet()
        Dim daABA As New SqlCeDataAdapter(SQLabaLeito.ToString, dbconConABA)
        daABA.SelectCommand.Parameters.AddWithValue("@cod", tpleito.Text)
        dbconConABA.Open()
        daABA.Fill(dsABA, "leitoaba")
        dbconConABA.Close()
        With aba
            .DataSource = dsABA.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With

        ' Here only montagem is disabled for DP801; Label8 is disabled by the final check in Load.
        If tpleito.Text = "DP801" Then montagem.Enabled = False

    End Sub

    ''' <summary>
    ''' A change of aba does nothing here; chapa is filtered by aba only once, during Load.
    ''' </summary>
    Private Sub aba_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles aba.SelectedIndexChanged

    End Sub
End Class
