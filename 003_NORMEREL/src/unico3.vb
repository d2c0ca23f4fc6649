' Reads a product code from CONFIG.dpc, lists that product's descriptions from LORMETRA.SDF, and
' fills the sheet (chapa) and finish (acab) choices, preselecting the defaults stored in Padrao
' for the 'aceperf' type. Button1 saves the chosen pair back to Padrao, writes the code and
' choices to resp2.dpc, writes "OK" to resp.dpc, and closes the form. The codigo field links the
' two steps: it is set during Load and written out on click.
Imports System.Data.SqlServerCe
Imports Microsoft.Win32
Imports System.IO


Public Class unico3

    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' First line of CONFIG.dpc; stays Nothing when the file is missing.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer

    Private Sub unico3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim str1 As String = Application.StartupPath + "\CONFIG.dpc"
        If System.IO.File.Exists(str1) = True Then
            Dim objReader As New System.IO.StreamReader(str1)
            codigo = objReader.ReadLine
            objReader.Close()
        End If

        Dim strcon As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"

        Dim Con1 As New SqlCeConnection(strcon)

        Dim str As String = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"

        Dim myDataSet As New DataSet
        Dim Da As New SqlCeDataAdapter(str.ToString, Con1)
        ' A missing code is sent as an empty string rather than Nothing, so the query simply
        ' matches no product.
        Da.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        Con1.Open()
        Da.Fill(myDataSet, "PRODUTOS")
        Con1.Close()

        With ListBox1
            .DataSource = myDataSet.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Without CONFIG.dpc, or for a code with no product, the list stays empty.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If

        ' Shows the first description, or an empty text when the list is empty.
        Descr.Text = ListBox1.Text

        Dim strcon2 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"

        Dim Con2 As New SqlCeConnection(strcon2)

        Dim str2 As String = "Select CHAPA,SEQ from chapas order by SEQ"

        Dim myDS2 As New DataSet
        Dim Da2 As New SqlCeDataAdapter(str2.ToString, Con2)
        Con2.Open()
        Da2.Fill(myDS2, "chapas")
        Con2.Close()

        With chapa
            .DataSource = myDS2.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        ' Setting index 0 needs at least one item in chapa and acab; with an empty list this
        ' assignment throws.
        chapa.SelectedIndex = 0
        acab.SelectedIndex = 0

        Dim strcon3 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"

        Dim Con3 As New SqlCeConnection(strcon3)

        ' Only the first Padrao row is used: compara and compara1 are both set to index 0 below.
        Dim str3 As String = "Select chapa,acabamento from Padrao where tipopeça='aceperf'"

        Dim myDS3 As New DataSet
        Dim Da3 As New SqlCeDataAdapter(str3.ToString, Con3)
        Con3.Open()
        Da3.Fill(myDS3, "Padrao")
        Con3.Close()

        With compara
            .DataSource = myDS3.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0

        ' The loop selects each sheet in turn to read its display text and keeps the last index
        ' that equals the default. For sheets A, B, C and default B it ends on index 1. With no
        ' match, seleo_item stays 0 and the first sheet is chosen.
        If String.IsNullOrEmpty(compara.Text) = False Then

            Dim procura As String
            Dim num_itens As Integer
            Dim item_ex As String
            Dim loopIndex As Integer
            Dim seleo_item As Integer
            procura = compara.Text
            num_itens = chapa.Items.Count
            For loopIndex = 0 To num_itens - 1
                chapa.SelectedIndex = loopIndex
                item_ex = chapa.Text
                If item_ex = procura Then seleo_item = loopIndex
            Next loopIndex

            chapa.SelectedIndex = seleo_item
        Else
            chapa.SelectedIndex = 0
        End If

        ' Binds the same Padrao table, this time showing the finish column of its first row.
        With compara1
            .DataSource = myDS3.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0

        If String.IsNullOrEmpty(compara1.Text) = False Then

            Dim procura As String
            Dim num_itens As Integer
            Dim item_ex As String
            Dim loopIndex As Integer
            Dim seleo_item As Integer
            procura = compara1.Text
            num_itens = acab.Items.Count
            ' Same search as for chapa, now matching the default finish against acab's items.
            For loopIndex = 0 To num_itens - 1
                acab.SelectedIndex = loopIndex
                item_ex = acab.Text
                If item_ex = procura Then seleo_item = loopIndex
            Next loopIndex

            acab.SelectedIndex = seleo_item
        Else
            acab.SelectedIndex = 0
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim consblocos As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(consblocos)
        ' Updates every 'aceperf' row, so the next Load preselects this sheet and finish.
        Dim saga As String = ("Update Padrao Set chapa= @chapa, acabamento= @acab where tipopeça = 'aceperf'")
        Dim com As New SqlCeCommand(saga, conn)
        com.Parameters.AddWithValue("@chapa", chapa.Text)
        com.Parameters.AddWithValue("@acab", acab.Text)
        If conn.State = ConnectionState.Closed Then conn.Open()

        com.ExecuteNonQuery()
        conn.Close()

        ' Late-bound Scripting.FileSystemObject objects; CreateTextFile with True overwrites an
        ' existing file.
        Dim fs, fs2, a, b
        Dim caminho_resposta, caminho_resposta2
        ' resp2.dpc gets three lines in order: product code (empty line if none was read), sheet,
        ' finish.
        caminho_resposta = My.Application.Info.DirectoryPath + "\" + "resp2.dpc"
        fs = CreateObject("Scripting.FileSystemObject")
        a = fs.CreateTextFile(caminho_resposta, True)
        a.WriteLine(codigo)
        a.WriteLine(chapa.Text)
        a.WriteLine(acab.Text)
        a.Close()

        ' resp.dpc is written only after resp2.dpc has been closed, so "OK" appears after the data
        ' file is complete.
        caminho_resposta2 = My.Application.Info.DirectoryPath + "\" + "resp.dpc"

        fs2 = CreateObject("Scripting.FileSystemObject")
        b = fs2.CreateTextFile(caminho_resposta2, True)
        b.WriteLine("OK")
        b.Close()
        Me.Close()

    End Sub

End Class
