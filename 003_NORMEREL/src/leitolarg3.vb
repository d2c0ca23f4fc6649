Imports System.IO
Imports System.Data.SqlServerCe

Public Class leitolarg3

    Dim conn As New SqlCeConnection
    Dim codigo, caminho_support, caminho_files As String
    Dim qtde As Integer
    Dim tpaba As String

    Private Sub leitolarg3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim arquiv, strconnection, strSql As String
        Dim datafilt3, datafilt4, datafilt5 As String
        Dim da2, da3, da4, da5 As SqlCeDataAdapter
        Dim ds2, ds3, ds4, ds5 As DataSet
        Dim strconnect, strconnect2, strconnect3 As String
        Dim conexao2, conexao3 As SqlCeConnection
        Dim conn As SqlCeConnection
        Dim inp2 As StreamReader

        arquiv = Application.StartupPath & "\CONFIG.dpc"


        If System.IO.File.Exists(arquiv) = True Then
            inp2 = New StreamReader(arquiv)
            codigo = inp2.ReadLine() 'codigo do produto em uso
            inp2.Close()

        End If

        ' codigo holds the first line of CONFIG.dpc, or stays Nothing when the file is absent.
        ' Nothing compares as "", so no branch below matches and the designer's width list is kept.
        If codigo = "DP844" Then
            Label2.Text = "Longarina"

            larg.Items.Clear()
            larg.Items.Add("100x19")
            larg.Items.Add("100x45")
        End If
        If codigo = "DP855" Or codigo = "DP856" Or codigo = "DP857" Or codigo = "DP858" Then
            Label2.Text = "Longarina"

            larg.Items.Clear()
            larg.Items.Add("60x19")
            larg.Items.Add("75x19")
            larg.Items.Add("100x19")
            larg.Items.Add("100x45")
            larg.Items.Add("150x19")
            larg.Items.Add("150x45")
        End If

        If codigo = "DP852" Then
            Label2.Text = "Aba"
            larg.Items.Clear()
            larg.Items.Add("75")
            larg.Items.Add("100")
        End If



        ' Every branch above leaves larg with at least two items, so index 0 always exists here.
        larg.SelectedIndex = 0



        Dim dir As String = Application.StartupPath

        qtde = Len(Application.StartupPath())
        qtde = qtde - 6

        Dim path As String = Mid(dir, 1, qtde)

        arquiv = ("C:\NORMEREL\normerel.ini")

        If System.IO.File.Exists(arquiv) = True Then
            inp2 = New StreamReader(arquiv)
            ' normerel.ini is read by line position: the first line is the support path, the
            ' second the files path. If the file is missing, both stay Nothing.
            caminho_support = inp2.ReadLine()
            caminho_files = inp2.ReadLine()
            inp2.Close()

        End If


        If caminho_files IsNot Nothing Then
            PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" & codigo & "a.jpg")
        End If

        'BUSCA A DESCRIÇÃO DO PRODUTO 
        strconnection = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        conn = New SqlCeConnection(strconnection)
        strSql = "Select DESCR from PRODUTOS where CODIGO=@codigo"
        ds4 = New DataSet()
        da4 = New SqlCeDataAdapter(strSql.ToString(), conn)
        ' A missing product code is sent as an empty string so the parameter still has a value.
        ' That code matches no product.
        da4.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn.Open()
        da4.Fill(ds4, "PRODUTOS")
        conn.Close()

        ' filling listbox using DataSource
        Dim listbox = Me.ListBox1
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        listbox.DataSource = ds4.Tables("PRODUTOS").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO
        listbox.DisplayMember = "DESCR"
        listbox.ValueMember = "DESCR"
        listbox = Nothing
        ' ListBox1 is hidden and only carries the query result. Descr shows the first description
        ' returned.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If
        Descr.Text = ListBox1.Text

        'Busca o combo de tipo de leito
        strconnect2 = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        conexao2 = New SqlCeConnection(strconnect2)
        datafilt4 = "Select TPLEITO from TPLEITOS order by TPLEITO"
        ds2 = New DataSet()
        da2 = New SqlCeDataAdapter(datafilt4.ToString(), conexao2)
        conexao2.Open()
        da2.Fill(ds2, "TPLEITOS")
        conexao2.Close()

        ' filling combobox using DataSource
        Dim combobox2 = Me.tpleito
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        combobox2.DataSource = ds2.Tables("TPLEITOS").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO NO COMBOBOX
        combobox2.DisplayMember = "TPLEITO"
        combobox2.ValueMember = "TPLEITO"
        combobox2 = Nothing
        tpleito.SelectedIndex = 0

        'Busca o combo de acabamento

        acab.SelectedIndex = 0

        '***************************LE PADRAO **************************
        strconnect = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        conexao3 = New SqlCeConnection(strconnect)
        ' Every compara combo below is bound to this same DefaultView, so they share one binding
        ' position. Each one therefore reads the same Padrao row, the first one.
        datafilt5 = "Select chapa,acabamento,largura,tipoaba,tipoleito from Padrao where tipopeça='leito'"
        ds5 = New DataSet()
        da5 = New SqlCeDataAdapter(datafilt5.ToString(), conexao3)
        conexao3.Open()
        da5.Fill(ds5, "Padrao")
        conexao3.Close()

        ' filling combobox using DataSource

        Dim combobox6 = Me.compara1
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        combobox6.DataSource = ds5.Tables("Padrao").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO NO COMBOBOX
        combobox6.DisplayMember = "acabamento"
        combobox6.ValueMember = "acabamento"
        combobox6 = Nothing
        compara1.SelectedIndex = 0

        ' A default is applied only when the stored column is non-empty. Otherwise the first item
        ' stays selected.
        If String.IsNullOrEmpty(compara1.Text) = False Then
            Dim padrao1 As String
            padrao1 = compara1.Text

            Dim total1 As Integer = Me.acab.Items.Count
            Dim h As Integer = 0
            Dim pos As Integer
            ' Each item is selected in turn and its text compared. pos keeps the last exact match
            ' and stays 0 when nothing matches. The stored value must equal the full item text,
            ' for example "GF - Galvanizado à fogo" and not "GF".
            For h = 0 To total1 - 1
                acab.SelectedIndex = h
                Dim interlocutor As String = acab.Text
                If interlocutor = padrao1 Then
                    pos = h
                End If
            Next
            acab.SelectedIndex = pos
        Else
            acab.SelectedIndex = 0
        End If

        Dim combobox7 = Me.compara2
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        combobox7.DataSource = ds5.Tables("Padrao").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO NO COMBOBOX
        combobox7.DisplayMember = "largura"
        combobox7.ValueMember = "largura"
        combobox7 = Nothing
        compara2.SelectedIndex = 0

        If String.IsNullOrEmpty(compara2.Text) = False Then
            Dim padrao2 As String
            padrao2 = compara2.Text

            ' larg may hold a product-specific list by now. For DP844 a stored largura of "300"
            ' finds no match and the width falls back to "100x19".
            Dim total2 As Integer = Me.larg.Items.Count
            Dim h2 As Integer = 0
            Dim pos2 As Integer
            For h2 = 0 To total2 - 1
                larg.SelectedIndex = h2
                Dim interlocutor2 As String = larg.Text
                If interlocutor2 = padrao2 Then
                    pos2 = h2
                End If
            Next
            larg.SelectedIndex = pos2
        Else
            larg.SelectedIndex = 0
        End If


        Dim combobox8 = Me.compara4
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        combobox8.DataSource = ds5.Tables("Padrao").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO NO COMBOBOX
        combobox8.DisplayMember = "tipoaba"
        combobox8.ValueMember = "tipoaba"
        combobox8 = Nothing
        compara4.SelectedIndex = 0

        If String.IsNullOrEmpty(compara4.Text) = False Then
            Dim padrao4 As String
            padrao4 = compara4.Text

            Dim total4 As Integer = Me.tipoaba.Items.Count
            Dim h4 As Integer = 0
            Dim pos4 As Integer
            ' Every selection here raises tipoaba_SelectedIndexChanged, which rereads the ini file
            ' and loads an image. With two items this runs at least three times.
            For h4 = 0 To total4 - 1
                tipoaba.SelectedIndex = h4
                Dim interlocutor4 As String = tipoaba.Text
                If interlocutor4 = padrao4 Then
                    pos4 = h4
                End If
            Next
            tipoaba.SelectedIndex = pos4
        Else
            tipoaba.SelectedIndex = 0
        End If

        Dim combobox10 = Me.compara6
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        combobox10.DataSource = ds5.Tables("Padrao").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO NO COMBOBOX
        combobox10.DisplayMember = "tipoleito"
        combobox10.ValueMember = "tipoleito"
        combobox10 = Nothing
        compara6.SelectedIndex = 0

        If String.IsNullOrEmpty(compara6.Text) = False Then
            Dim padrao6 As String
            padrao6 = compara6.Text

            Dim total6 As Integer = Me.tpleito.Items.Count
            Dim h6 As Integer = 0
            Dim pos6 As Integer
            For h6 = 0 To total6 - 1
                tpleito.SelectedIndex = h6
                Dim interlocutor6 As String = tpleito.Text
                If interlocutor6 = padrao6 Then
                    pos6 = h6
                End If
            Next
            tpleito.SelectedIndex = pos6
        Else
            tpleito.SelectedIndex = 0
        End If

        '************************************************************

        strconnect3 = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        ' conexao3 is reassigned to a new connection for the sheet list.
        conexao3 = New SqlCeConnection(strconnect3)
        datafilt3 = "Select CHAPA,SEQ from chapas order by SEQ"
        ds3 = New DataSet()
        da3 = New SqlCeDataAdapter(datafilt3.ToString(), conexao3)
        conexao3.Open()
        da3.Fill(ds3, "chapas")
        conexao3.Close()

        ' filling combobox using DataSource
        Dim combobox3 = Me.chapa
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        combobox3.DataSource = ds3.Tables("chapas").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO NO COMBOBOX
        combobox3.DisplayMember = "CHAPA"
        combobox3.ValueMember = "CHAPA"
        combobox3 = Nothing


        ' chapa is filled ordered by SEQ. Its stored default is applied only after this binding,
        ' because the matching loop needs the items present.
        chapa.SelectedIndex = 0

        Dim combobox5 = Me.compara
        'USO ESTA PROPRIEDADE CONJUNTO COM A PROPRIEDADE DisplayMember
        'COMO FONTE DE DADOS 
        combobox5.DataSource = ds5.Tables("Padrao").DefaultView
        'PROPRIEDADE QUE GRAVA E EXIBE A INFORMAÇÃO NO COMBOBOX
        combobox5.DisplayMember = "chapa"
        combobox5.ValueMember = "chapa"
        combobox5 = Nothing
        compara.SelectedIndex = 0

        If String.IsNullOrEmpty(compara.Text) = False Then
            Dim padrao As String
            padrao = compara.Text

            Dim total As Integer = Me.chapa.Items.Count
            Dim h As Integer = 0
            Dim pos As Integer
            For h = 0 To total - 1
                chapa.SelectedIndex = h
                Dim interlocutor As String = chapa.Text
                If interlocutor = padrao Then
                    pos = h
                End If
            Next
            chapa.SelectedIndex = pos
        Else
            chapa.SelectedIndex = 0
        End If


    End Sub

    ''' <summary>
    ''' Writes the status and answer files for the main program, then saves only the flange type as
    ''' the new default.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'botão OK
        Dim tpacesso1 = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
        Dim fs1 = CreateObject("Scripting.FileSystemObject")
        ' CreateTextFile with True overwrites any file left from an earlier run.
        Dim s1 = fs1.CreateTextFile(tpacesso1, True)
        s1.WriteLine("0")
        s1.Close()
        Dim tpacesso2 = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
        Dim fs2 = CreateObject("Scripting.FileSystemObject")
        Dim s2 = fs2.CreateTextFile(tpacesso2, True)
        s2.WriteLine("1")
        s2.Close()


        ' *****************  CRIA ARQUIVO COM A RESPOSTA PARA O PROGRAMA PRINCIPAL  *****************
        Dim tpacesso3 = My.Application.Info.DirectoryPath & "\" & "resp2.dpc"
        Dim fs3 = CreateObject("Scripting.FileSystemObject")
        Dim s3 = fs3.CreateTextFile(tpacesso3, True)
        ' The answer lines are positional: width, sheet, tray type, finish. Reordering them
        ' changes what the reader gets on each line.
        s3.WriteLine(larg.Text)
        s3.WriteLine(chapa.Text)
        s3.WriteLine(tpleito.Text)
        s3.WriteLine(acab.Text)


        s3.Close()

        ' *****************  Fechando arquivo  ****************** 
        Dim tpacesso = My.Application.Info.DirectoryPath & "\" & "resp.dpc"
        ' *****************  Após gerar nome dos arquivos, cria e grava o arquivo  *****************
        Dim fs = CreateObject("Scripting.FileSystemObject")
        ' resp.dpc gets its "OK" only after resp2.dpc is closed. A reader that waits for "OK"
        ' therefore finds the answers complete.
        Dim s = fs.CreateTextFile(tpacesso, True)
        s.WriteLine("OK")
        ' *****************  Fechando arquivo  ****************** 
        s.Close()

        If tipoaba.Text = "Externa" Then
            tpaba = "0"
        End If

        If tipoaba.Text = "Interna" Then
            tpaba = "1"
        End If

        '**************************************ATUALIZA PADRAO tipo de aba selecionada  ***********************************
        Dim txtconexao, Sql2 As String
        Dim comando As SqlCeCommand
        Dim conexao As SqlCeConnection
        txtconexao = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        conexao = New SqlCeConnection(txtconexao)
        ' Every Padrao row with tipopeça='leito' is updated, not just the first row read at load.
        ' The text itself ("Externa" or "Interna") is stored, which is the form the load loop
        ' compares against.
        Sql2 = "Update Padrao Set tipoaba=@tipoaba where tipopeça='leito'"

        comando = New SqlCeCommand(Sql2, conexao)
        comando.Parameters.AddWithValue("@tipoaba", tipoaba.Text)

        If conexao.State = ConnectionState.Closed Then
            conexao.Open()
        End If
        comando.ExecuteNonQuery()
        conexao.Close()
        conexao.Dispose()

        '**********************************************************************************************

        Me.Close()

    End Sub

    Private Sub larg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles larg.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' This handler runs on every selection change, including the ones made during the
    ''' default-matching loop in Load.
    ''' </summary>
    Private Sub tipoaba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tipoaba.SelectedIndexChanged

        Dim dir As String = Application.StartupPath

        qtde = Len(Application.StartupPath())
        qtde = qtde - 6

        Dim path As String = Mid(dir, 1, qtde)

        Dim arquiv As String = ("C:\NORMEREL\normerel.ini")
        Dim inp2 As StreamReader
        If System.IO.File.Exists(arquiv) = True Then
            inp2 = New StreamReader(arquiv)
            caminho_support = inp2.ReadLine()
            caminho_files = inp2.ReadLine()
            inp2.Close()

        End If


        ' Any text other than "Interna", including an empty one, shows the external image.
        If caminho_files Is Nothing Then Return
        Dim imagemAnterior As Image = PictureBox2.Image
        If tipoaba.Text = "Interna" Then
            PictureBox2.Image = Image.FromFile(caminho_files & "Imagens\int.jpg")
        Else
            PictureBox2.Image = Image.FromFile(caminho_files & "Imagens\ext.jpg")
        End If
        If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()


    End Sub

End Class
