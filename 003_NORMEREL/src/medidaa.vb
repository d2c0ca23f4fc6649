' Loads a measurement input form for the product code read from CONFIG.dpc. It labels the
' measurement according to that code, shows the product image and fills list boxes from the local
' LORMETRA.SDF database. The product description and length come from PRODUTOS, the plate list
' from chapas, and the stored default plate and finish for 'perfilado' pieces from Padrao; these
' defaults are then preselected in the chapa and acab combos. On confirm, the chosen length, plate
' and finish go to resp2.dpc, an OK flag to resp.dpc and control values to cancela.cfg and
' pause.cfg, and the chosen plate and finish are saved back into Padrao as the new defaults.
Imports System.Data.SqlClient
Imports system.data
Imports System.IO
Imports System.Data.SqlServerCe

Public Class medidaa
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Product code from the first line of CONFIG.dpc. It stays Nothing when the file is missing,
    ''' so no caption branch matches and the PRODUTOS query filters on an empty string.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer
    Private Sub medidaa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim nomarquivo As String = Application.StartupPath & "\" & "CONFIG.dpc"
        If System.IO.File.Exists(nomarquivo) Then
            Dim objWriter As New System.IO.StreamReader(nomarquivo)
            codigo = objWriter.ReadLine
            objWriter.Close()
        End If

        ' Each listed code maps to a measurement caption, and codes not listed leave Label4 with
        ' its existing text. DP607, DP607D and DP607E all share the same caption.
        If codigo = "DP606" Then
            Label4.Text = "Desnível"
        End If
        If codigo = "DP607" Then
            Label4.Text = "Desvio"
        End If
        If codigo = "DP607D" Then
            Label4.Text = "Desvio"
        End If
        If codigo = "DP607E" Then
            Label4.Text = "Desvio"
        End If
        If codigo = "DP648" Then
            Label4.Text = "Desnível"
        End If
        If codigo = "DP649" Then
            Label4.Text = "Desvio"
        End If
        If codigo = "DP650" Then
            Label4.Text = "Desvio"
        End If

        If codigo = "DP516" Or codigo = "DP517" Then
            Label4.Text = "Comprimento"
        End If

        If codigo = "DP901" Or codigo = "DP902" Or codigo = "DP903" Or codigo = "DP904" Or codigo = "DP905" Or codigo = "DP906" Or codigo = "DP907" Or codigo = "DP908" Then
            Label4.Text = "Largura"
        End If

        Dim meucaminho As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6

        Dim dbcaminho As String = Mid(meucaminho, 1, qtde)

        ' The ini path is fixed rather than relative to the startup folder. If the file is absent,
        ' caminho_files stays Nothing and the image path below starts at \Imagens.
        Dim caminho As String = "C:\NORMEREL\normerel.ini"
        If IO.File.Exists(caminho) = True Then

            ' The first line of normerel.ini is the support path and the second is the files path.
            Dim objWriter As New System.IO.StreamReader(caminho)
            caminho_support = objWriter.ReadLine()
            caminho_files = objWriter.ReadLine()

            objWriter.Close()
        End If
        ' For code DP606 the image loaded is caminho_files\Imagens\DP606a.jpg. The file must
        ' exist, or Image.FromFile throws.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")


        Dim nomebanco As String
        nomebanco = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn As New SqlCeConnection(nomebanco)
        Dim sql As String
        sql = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim objeto As New DataSet()
        Dim dataA As New SqlCeDataAdapter(sql.ToString(), cn)
        ' If(codigo, "") turns a missing code into an empty string, so the parameter always
        ' carries a value.
        dataA.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        cn.Open()
        dataA.Fill(objeto, "PRODUTOS")
        cn.Close()
        With Me.ListBox1
            .DataSource = objeto.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Both list boxes are bound to the same DefaultView and so share one position. Index 0
        ' therefore gives the description and the length of the same first product row.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text
        With Me.ListBox2
            .DataSource = objeto.Tables("PRODUTOS").DefaultView
            .DisplayMember = "COMPR"
            .ValueMember = "COMPR"
        End With
        ListBox2.SelectedIndex = 0
        compr.Text = ListBox2.Text

        Dim nome, sel As String
        Dim x, y, Z, q As Integer
        nome = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cnn As New SqlCeConnection(nome)
        ' Plates are ordered by SEQ, which fixes the combo order and the indexes scanned below.
        sel = "Select CHAPA,SEQ from chapas order by SEQ"
        Dim obj As New DataSet()
        Dim dataB As New SqlCeDataAdapter(sel.ToString(), cnn)
        cnn.Open()
        dataB.Fill(obj, "chapas")
        cnn.Close()
        With Me.chapa
            .DataSource = obj.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        chapa.SelectedIndex = 0

        Dim nome2, Sell As String
        nome2 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cnn2 As New SqlCeConnection(nome2)
        ' Padrao holds the stored default plate and finish for 'perfilado' pieces. The compara and
        ' compara1 combos carry them only so they can be matched against chapa and acab.
        Sell = "Select chapa,acabamento from Padrao where tipopeça='perfilado'"
        Dim objj As New DataSet()
        Dim dataBb As New SqlCeDataAdapter(Sell.ToString(), cnn2)
        cnn2.Open()
        dataBb.Fill(objj, "Padrao")
        cnn2.Close()
        With Me.compara
            .DataSource = objj.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        compara.SelectedIndex = 0
        If String.IsNullOrEmpty(compara.Text) = False Then
            Dim item As String = compara.Text
            Dim cnt As Integer = chapa.Items.Count()

            ' Selects each plate in turn and records the index of the last one whose text equals
            ' the stored default. With plates A, B, C and default B, x ends as 1; with no match x
            ' keeps 0, the first plate.
            For y = 0 To cnt - 1
                chapa.SelectedIndex = y
                Dim str As String = chapa.Text
                If str = item Then
                    x = y
                End If
            Next
            chapa.SelectedIndex = x
        Else
            chapa.SelectedIndex = 0
        End If

        With Me.compara1
            .DataSource = objj.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With

        compara1.SelectedIndex = 0
        If String.IsNullOrEmpty(compara1.Text) = False Then
            Dim item As String = compara1.Text
            Dim cnt As Integer = acab.Items.Count()

            ' Same scan over acab for the stored finish. q stays 0 when nothing matches, so the
            ' first finish is selected.
            For Z = 0 To cnt - 1
                acab.SelectedIndex = Z
                Dim str As String = acab.Text
                If str = item Then
                    q = Z
                End If
            Next
            acab.SelectedIndex = q
        Else
            acab.SelectedIndex = 0
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim cancela As Object
        ' cancela.cfg receives 0 and pause.cfg receives 1. CreateTextFile with True overwrites any
        ' existing file.
        Dim soma_subtrair As Object = My.Application.Info.DirectoryPath + "\cancela.cfg"
        cancela = CreateObject("Scripting.FileSystemObject").
                        CreateTextFile(soma_subtrair, True)
        cancela.WriteLine("0")
        cancela.Close()
        soma_subtrair = My.Application.Info.DirectoryPath + "\pause.cfg"
        cancela = CreateObject("Scripting.FileSystemObject").
                        CreateTextFile(soma_subtrair, True)
        cancela.WriteLine("1")
        cancela.Close()

        Dim umResp, strResp As Object
        ' resp2.dpc holds three lines in fixed order: length, plate, finish.
        Dim strArquivo As Object = My.Application.Info.DirectoryPath + "\resp2.dpc"
        umResp = CreateObject("Scripting.FileSystemObject")
        strResp = umResp.CreateTextFile(strArquivo, True)
        strResp.Writeline(Me.compr.Text)
        strResp.Writeline(Me.chapa.Text)
        strResp.Writeline(Me.acab.Text)
        strResp.Close()

        Dim umresp2, strres2 As Object
        ' resp.dpc with OK is written only after resp2.dpc has been closed.
        Dim strArquivo2 As Object = My.Application.Info.DirectoryPath + "\resp.dpc"
        umresp2 = CreateObject("Scripting.FileSystemObject")
        strres2 = umresp2.CreateTextFile(strArquivo2, True)
        strres2.Writeline("OK")
        strres2.Close()
        Me.Close()

        Dim nome, Sel As String
        nome = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn As New SqlCeConnection(nome)
        ' Stores the chosen plate and finish as the defaults for every 'perfilado' row, so the
        ' next load preselects them.
        Sel = "Update Padrao Set chapa= @chapa, acabamento= @acab where tipopeça = 'perfilado'"
        Dim cmd As New SqlCeCommand(Sel, cn)
        cmd.Parameters.AddWithValue("@chapa", chapa.Text)
        cmd.Parameters.AddWithValue("@acab", acab.Text)
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Dispose()
        Me.Close()
    End Sub
End Class
