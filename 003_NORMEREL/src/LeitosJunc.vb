' Shows one product, chosen by the code in CONFIG.dpc, with its image and description, and
' preselects the chapa, acab, larg and aba combo boxes from the first Padrao row whose tipopeça is
' 'leito'. Load reads the config files before anything else, because the image path and the
' product query both need codigo and caminho_files. The compara combo boxes only read that Padrao
' row: each is bound to one column, and its text is looked up among the items of a visible combo
' box. Button1 writes the chosen values to resp2.dpc, sets the cancela.cfg and pause.cfg flag
' files, writes OK to resp.dpc and closes the form.
Imports System.Data.SqlServerCe
Imports System.IO

Public Class LeitosJunc

    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Product code taken from the first line of CONFIG.dpc; it stays Nothing when that file is
    ''' absent.
    ''' </summary>
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer
    Dim tpaba As String
    Dim respcheck As String

    Private Sub LeitosJunc_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim arquivo As String = (Application.StartupPath & "\CONFIG.dpc")

        If File.Exists(arquivo) Then
            Dim objReader As New System.IO.StreamReader(arquivo)
            codigo = objReader.ReadLine()
            'Adicionei para ler os códigos
            objReader.Close()

        End If

        Dim respdp2 = (Application.StartupPath)
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6

        respdp2 = Mid(respdp2, 1, qtde)

        '-----inicio leitura do arquivo normerel.ini-------------------
        Dim arquivo_ini As String = "C:\NORMEREL\normerel.ini"

        If File.Exists(arquivo_ini) Then

            Dim objReader2 As New System.IO.StreamReader(arquivo_ini)
            ' The first line of normerel.ini holds the support folder and the second holds the
            ' files folder, so the line order in the file matters.
            caminho_support = objReader2.ReadLine()
            'configura o caminho do support
            caminho_files = objReader2.ReadLine()
            'configura o caminho do files
            objReader2.Close()

        End If

        ' The image must exist as caminho_files\Imagens\<codigo>a.jpg, otherwise Bitmap.FromFile
        ' throws and Load stops here.
        PictureBox1.Image = Bitmap.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")

        Dim dsqtde As DataSet
        Dim datarawqtde As SqlCeDataAdapter

        Dim con As String
        con = "data source=" & Application.StartupPath & "\LORMETRA.SDF"

        Dim connection As New SqlCeConnection(con)
        Dim Sql As String
        Sql = "Select DESCR from PRODUTOS where CODIGO=@codigo"

        dsqtde = New DataSet
        datarawqtde = New SqlCeDataAdapter(Sql.ToString(), connection)
        ' When CONFIG.dpc was missing, the empty string stands in for Nothing so that the
        ' parameter still has a value.
        datarawqtde.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        connection.Open()
        datarawqtde.Fill(dsqtde, "PRODUTOS")
        connection.Close()

        With ListBox1
            .DataSource = dsqtde.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Setting index 0 needs at least one PRODUTOS row for codigo; with none, the assignment
        ' throws.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text
        aba.SelectedIndex = 0

        '-----------------------------

        'Consulta dos Tipos de Leito

        Dim con2 As String
        con2 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"

        Dim connection2 As New SqlCeConnection(con2)

        Dim Sql2 As String

        Sql2 = "Select TPLEITO,DESCR from TPLEITOS order by TPLEITO"

        Dim ds2 As DataSet
        Dim datarawqty As SqlCeDataAdapter


        ds2 = New DataSet
        datarawqty = New SqlCeDataAdapter(Sql2.ToString(), connection2)
        connection2.Open()
        datarawqty.Fill(ds2, "TPLEITOS")
        connection2.Close()
        '----------------

        acab.SelectedIndex = 0
        '-----------------------------
        Dim con4 As String
        con4 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"

        Dim connection4 As New SqlCeConnection(con4)

        Dim Sql4 As String

        ' Only the first returned row matters, because each compara box below is set to index 0.
        Sql4 = "Select chapa,acabamento,largura,tipoaba,tipoleito,aba from Padrao where tipopeça='leito'"

        'Popular ComboBox de Chapa

        Dim ds4 As DataSet
        Dim datarawqty4 As SqlCeDataAdapter

        ds4 = New DataSet
        datarawqty4 = New SqlCeDataAdapter(Sql4.ToString(), connection4)

        connection4.Open()
        datarawqty4.Fill(ds4, "Padrao")

        connection4.Close()

        With compara
            .DataSource = ds4.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        ' Each visible box is matched by text: every item is selected in turn, and i2 keeps the
        ' index of the last equal one. For example, items 14, 16, 18 with compara showing 16 give
        ' i2 = 1. With no match, i2 stays 0 and the first item is chosen.
        compara.SelectedIndex = 0
        'Alteração para consertar o programa!
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim resp3, resp4 As String
            Dim i1, i2 As Integer
            resp3 = compara.Text
            For i1 = 0 To (chapa.Items.Count - 1)
                chapa.SelectedIndex = i1
                resp4 = chapa.Text
                If resp4 = resp3 Then
                    i2 = i1
                End If
            Next i1
            chapa.SelectedIndex = i2
        Else
            chapa.SelectedIndex = 0
        End If
        'fim da correção do programa *************************
        With compara1
            .DataSource = ds4.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With

        ' Same text match as for chapa, but applied to acab with the acabamento column. This
        ' replaces the index 0 set earlier.
        compara1.SelectedIndex = 0
        'Alteração para consertar o programa!
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim resp3, resp4 As String
            Dim i1, i2 As Integer
            resp3 = compara1.Text
            For i1 = 0 To (acab.Items.Count - 1)
                acab.SelectedIndex = i1
                resp4 = acab.Text
                If resp4 = resp3 Then
                    i2 = i1
                End If
            Next i1
            acab.SelectedIndex = i2
        Else
            acab.SelectedIndex = 0
        End If
        'fim da correção do programa *************************

        With compara2
            .DataSource = ds4.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With

        ' Same text match, applied to larg with the largura column.
        compara2.SelectedIndex = 0
        'Alteração para consertar o programa!
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim resp3, resp4 As String
            Dim i1, i2 As Integer
            resp3 = compara2.Text
            For i1 = 0 To (larg.Items.Count - 1)
                larg.SelectedIndex = i1
                resp4 = larg.Text
                If resp4 = resp3 Then
                    i2 = i1
                End If
            Next i1
            larg.SelectedIndex = i2
        Else
            larg.SelectedIndex = 0
        End If
        'fim da correção do programa *************************


        With compara3
            .DataSource = ds4.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With

        ' Same text match, applied to aba with the aba column. This overrides the
        ' aba.SelectedIndex = 0 set after the product query.
        compara3.SelectedIndex = 0
        'Alteração para consertar o programa!
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim resp3, resp4 As String
            Dim i1, i2 As Integer
            resp3 = compara3.Text
            For i1 = 0 To (aba.Items.Count - 1)
                aba.SelectedIndex = i1
                resp4 = aba.Text
                If resp4 = resp3 Then
                    i2 = i1
                End If
            Next i1
            aba.SelectedIndex = i2
        Else
            aba.SelectedIndex = 0
        End If
        'fim da correção do programa *************************

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Dim nomearquivo As Object
        Dim FSO As Object
        Dim MyFile As Object

        ' CreateTextFile with True overwrites any earlier file, so each click leaves cancela.cfg
        ' holding only 0.
        nomearquivo = My.Application.Info.DirectoryPath & "\cancela.cfg"
        FSO = CreateObject("Scripting.FileSystemObject")

        MyFile = FSO.CreateTextFile(nomearquivo, True)

        ' Write a line.
        MyFile.WriteLine("0")
        ' Close the file.
        MyFile.Close()

        ' pause.cfg is likewise rewritten and ends up holding only 1.
        nomearquivo = My.Application.Info.DirectoryPath & "\pause.cfg"

        FSO = CreateObject("Scripting.FileSystemObject")

        MyFile = FSO.CreateTextFile(nomearquivo, True)

        ' Write a line.
        MyFile.WriteLine("1")
        ' Close the file.
        MyFile.Close()

        Dim arquivo2 As Object = (My.Application.Info.DirectoryPath & "\resp2.dpc")
        Dim resp As Object
        Dim resp2 As Object
        Dim fso2 As Object
        Dim myfile2 As Object

        fso2 = CreateObject("Scripting.FileSystemObject")

        ' Values are stored by position: width, sheet, finish, an empty line, flap, then an empty
        ' line. Anything reading resp2.dpc depends on this exact order.
        myfile2 = fso2.CreateTextFile(arquivo2, True)
        myfile2.writeline(larg.Text)
        myfile2.writeline(chapa.Text)
        myfile2.writeline(acab.Text)
        myfile2.writeline("")
        myfile2.writeline(aba.Text)
        myfile2.writeline("")
        myfile2.close()

        '---------------------

        Dim arquivo3 As Object = (My.Application.Info.DirectoryPath & "\resp.dpc")


        resp = CreateObject("Scripting.FileSystemObject")

        ' OK is written only after resp2.dpc has been written and closed, so resp2.dpc already
        ' holds the choices whenever resp.dpc says OK.
        resp2 = resp.CreateTextFile(arquivo3, True)
        resp2.writeline("OK")
        resp2.close()
        Me.Close()

    End Sub

End Class
