' Shows a product-setup form for one product code and saves the sheet and finish the user picks.
' On load it reads the code from CONFIG.dpc and fills Aba with sizes for that code. It then fills
' three lists from LORMETRA.SDF (product descriptions, sheets, and the stored 'perfilado'
' defaults) and preselects the sheet and finish that match the stored defaults. Button1 sets the
' cancela.cfg and pause.cfg flags, writes the choice back to Padrao, writes it to resp2.dpc and
' then writes "OK" to resp.dpc. The codigo field carries the code from load to the click handler,
' so load must run first.
Imports System.Data.SqlServerCe
Imports System.IO

Public Class UnicoTala
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' codigo stays Nothing when CONFIG.dpc is absent; it is later used for the image name, the
    ''' PRODUTOS query and the first line of resp2.dpc.
    ''' </summary>
    Dim codigo, caminho_support, caminho_files As String
    Dim qtde As Integer
    Private Sub UnicoTala_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim cmd1, cmd2, cmd3 As SqlCeDataAdapter
        Dim leitor As StreamReader
        Dim str, constr, constr1, constr2 As String
        Dim conn, conn1, conn2 As SqlCeConnection
        Dim dt, dt1, dt2 As DataSet


        Dim arquivoNomeCompleto As String
        arquivoNomeCompleto = Application.StartupPath + "\CONFIG.dpc"


        ' Only the first line of CONFIG.dpc is read; it must match one of the Case strings exactly
        ' for Aba to be refilled.
        If File.Exists(arquivoNomeCompleto) Then
            leitor = New StreamReader(arquivoNomeCompleto)
            codigo = leitor.ReadLine()
            leitor.Close()
        End If


        ' Label2 reads "Aba" unless the code is DP844, whose entries are pairs such as "100x45"
        ' and are labelled "Longarina".
        Label2.Text = "Aba"

        ' A code not listed here leaves Aba with whatever items it already holds.
        Select Case codigo
            Case "DP740"
                Aba.Items.Clear()
                Aba.Items.Add("50")
                Aba.Items.Add("75")
                Aba.Items.Add("100")
                Aba.Items.Add("150")
            Case "DP741"
                Aba.Items.Clear()
                Aba.Items.Add("50")
                Aba.Items.Add("75")
                Aba.Items.Add("100")
                Aba.Items.Add("150")
            Case "DP847"
                Aba.Items.Clear()
                Aba.Items.Add("60")
            Case "DP848"
                Aba.Items.Clear()
                Aba.Items.Add("60")
            Case "DP851"
                Aba.Items.Clear()
                Aba.Items.Add("60")
            Case "DP849"
                Aba.Items.Clear()
                Aba.Items.Add("75")
                Aba.Items.Add("100")
                Aba.Items.Add("150")
            Case "DP850"
                Aba.Items.Clear()
                Aba.Items.Add("75")
                Aba.Items.Add("100")
            Case "DP852"
                Aba.Items.Clear()
                Aba.Items.Add("75")
                Aba.Items.Add("100")
                Aba.Items.Add("150")
            Case "DP844"
                Aba.Items.Clear()
                Aba.Items.Add("75x19")
                Aba.Items.Add("100x19")
                Aba.Items.Add("100x45")
                Aba.Items.Add("150x19")
                Aba.Items.Add("150x45")
                Label2.Text = "Longarina"

        End Select

        ' This needs Aba to hold at least one item, otherwise setting index 0 throws.
        Aba.SelectedIndex = 0

        Dim resultado As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        resultado = Mid(resultado, 1, qtde)


        arquivoNomeCompleto = "C:\NORMEREL\normerel.ini"

        If File.Exists(arquivoNomeCompleto) Then
            leitor = New StreamReader(arquivoNomeCompleto)
            ' normerel.ini holds the support path on line one and the files path on line two.
            caminho_support = leitor.ReadLine()
            caminho_files = leitor.ReadLine()
            leitor.Close()
        End If

        ' The image path comes from the second line of normerel.ini. Image.FromFile throws when
        ' that file is absent.
        PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" + codigo + "a" + ".jpg")

        ' Each query opens its own connection to LORMETRA.SDF in the startup folder, fills a
        ' DataSet, and closes before the results are bound.
        constr = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        conn = New SqlCeConnection(constr)
        str = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        dt = New DataSet
        cmd1 = New SqlCeDataAdapter(str.ToString(), conn)
        ' An empty string stands in for a Nothing code, so the parameter always carries a value
        ' and no product rows match.
        cmd1.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn.Open()
        cmd1.Fill(dt, "PRODUTOS")
        conn.Close()

        With ListBox1
            ' DISTINCT covers DESCR and COMPR together, so one description with two lengths
            ' appears twice in the list.
            .DataSource = dt.Tables("PRODUTOS").DefaultView

            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"

        End With

        ' Index 0 needs at least one product row for the code; Descr then shows that first
        ' description.
        ListBox1.SelectedIndex = 0

        Descr.Text = ListBox1.Text


        constr1 = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        conn1 = New SqlCeConnection(constr1)
        ' Sorting by SEQ fixes the order of the chapa list, and the index search below depends on
        ' that order.
        str = "Select CHAPA,SEQ from chapas order by SEQ"
        dt1 = New DataSet
        cmd2 = New SqlCeDataAdapter(str.ToString(), conn1)
        conn1.Open()
        cmd2.Fill(dt1, "chapas")
        conn1.Close()

        With chapa
            .DataSource = dt1.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"

        End With


        Dim totalChapas, J1, J As Integer
        Dim m As String

        chapa.SelectedIndex = 0

        acab.SelectedIndex = 0


        constr2 = "data source=" + Application.StartupPath + "\LORMETRA.SDF"

        conn2 = New SqlCeConnection(constr2)

        ' These 'perfilado' rows in Padrao hold the saved defaults that Button1 overwrites.
        str = "Select chapa,acabamento from Padrao where tipopeça='perfilado'"

        dt2 = New DataSet

        cmd3 = New SqlCeDataAdapter(str.ToString(), conn2)

        conn2.Open()
        cmd3.Fill(dt2, "Padrao")

        conn2.Close()
        ' compara is bound only so the saved sheet of the first Padrao row can be read through its
        ' Text.
        With compara
            .DataSource = dt2.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"

        End With
        compara.SelectedIndex = 0

        ' Each chapa item is selected in turn and its text compared with the saved sheet; J keeps
        ' the last matching index. Items A, B, C with saved B give J = 1. With no match J stays 0.
        If Not String.IsNullOrEmpty(compara.Text) Then
            m = compara.Text
            totalChapas = chapa.Items.Count
            For J1 = 0 To totalChapas - 1 Step 1
                chapa.SelectedIndex = J1
                If chapa.Text = m Then
                    J = J1
                End If
            Next
            chapa.SelectedIndex = J
        Else
            chapa.SelectedIndex = 0
        End If

        ' compara1 shares the same view as compara but shows acabamento, so both read the same
        ' first row.
        With compara1
            .DataSource = dt2.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"

        End With
        compara1.SelectedIndex = 0

        Dim b As Integer
        Dim i, I1 As Integer
        Dim l As String


        ' acab is not data-bound and uses its existing items. It gets the same search as chapa,
        ' and b falls back to 0 when nothing matches.
        If Not String.IsNullOrEmpty(compara1.Text) Then
            l = compara1.Text
            i = acab.Items.Count
            For I1 = 0 To i - 1 Step 1
                acab.SelectedIndex = I1
                If acab.Text = l Then
                    b = I1
                End If
            Next
            acab.SelectedIndex = b
        Else
            acab.SelectedIndex = 0
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim tipo, tipo1, tipo2, tipo3 As Object
        Dim resp, resp1, resp2, resp3 As Object


        Dim arquivo1 As Object
        ' CreateTextFile with True overwrites, so cancela.cfg is reset to "0" and pause.cfg holds
        ' "1" on every click.
        arquivo1 = My.Application.Info.DirectoryPath + "\cancela.cfg"

        tipo3 = CreateObject("Scripting.FileSystemObject")
        resp2 = tipo3.CreateTextFile(arquivo1, True)
        resp2.WriteLine("0")
        resp2.Close()

        arquivo1 = My.Application.Info.DirectoryPath + "\pause.cfg"

        tipo2 = CreateObject("Scripting.FileSystemObject")
        resp1 = tipo2.CreateTextFile(arquivo1, True)
        resp1.WriteLine("1")
        resp1.Close()

        Dim constr As String
        Dim conn As SqlCeConnection
        constr = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        conn = New SqlCeConnection(constr)

        ' Every 'perfilado' row gets the current chapa and acab text, so the next load preselects
        ' these values.
        Dim str As String = "Update Padrao Set chapa= @chapa, acabamento= @acabamento where tipopeça = 'perfilado'"


        Dim sqlcmd As New SqlCeCommand(str, conn)
        sqlcmd.Parameters.AddWithValue("@chapa", chapa.Text)
        sqlcmd.Parameters.AddWithValue("@acabamento", acab.Text)
        ' The connection is opened only when closed and is closed and disposed right after the
        ' single update.
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If

        sqlcmd.ExecuteNonQuery()
        sqlcmd.Dispose()
        conn.Close()
        conn.Dispose()


        Dim arquivoNomeCompleto As Object
        ' resp2.dpc holds four lines in fixed order: code, Aba text, sheet, finish.
        arquivoNomeCompleto = My.Application.Info.DirectoryPath + "\resp2.dpc"


        tipo1 = CreateObject("Scripting.FileSystemObject")
        resp = tipo1.CreateTextFile(arquivoNomeCompleto, True)
        resp.WriteLine(codigo)
        resp.WriteLine(Aba.Text)
        resp.WriteLine(chapa.Text)
        resp.WriteLine(acab.Text)
        resp.Close()

        ' resp.dpc is written with "OK" only after resp2.dpc has been closed, and the form closes
        ' right after.
        arquivoNomeCompleto = My.Application.Info.DirectoryPath + "\resp.dpc"

        tipo = CreateObject("Scripting.FileSystemObject")
        resp3 = tipo.CreateTextFile(arquivoNomeCompleto, True)
        resp3.WriteLine("OK")
        resp3.Close()
        Me.Close()

    End Sub
End Class
