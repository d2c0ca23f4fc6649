' Shows a selection form for the profiled part whose code is the first line of CONFIG.dpc, filling
' its lists from the LORMETRA.SDF SQL Server Compact database. Load reads the code and image
' paths, then fills the product, fit/pressure, cover and plate lists. It then preselects the
' plate, finish and cover saved in the Padrao row for 'perfilado'. Button1 writes cancela.cfg,
' pause.cfg and resp.dpc, saves the choices back to Padrao and closes, while Button2 only writes
' the two cfg files and closes. The buttons depend on codigo, which Load sets first.
Imports System.Data.SqlServerCe
Imports System.Data.SqlTypes
Imports System.Data
Imports System.IO

Public Class perfilado

    Inherits System.Windows.Forms.Form
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' codigo is the product code read from the first line of CONFIG.dpc; caminho_support and
    ''' caminho_files are the first two lines of normerel.ini.
    ''' </summary>
    Dim codigo, caminho_support, caminho_files As String
    Dim qtde As Integer

    Private Sub perfilado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objReader As StreamReader
        ' If CONFIG.dpc is absent, codigo stays Nothing, and the queries below then pass an empty
        ' string through If(codigo, String.Empty).
        Dim arquivo As String = Application.StartupPath & "\CONFIG.dpc"

        Dim conngo As SqlCeConnection
        Dim ds As DataSet
        Dim da As SqlCeDataAdapter
        Dim conn6 As SqlCeConnection
        Dim ds6 As DataSet
        Dim da6 As SqlCeDataAdapter
        Dim cod, path2, path, path1, path3, path4, path5, path6 As String
        Dim line As String
        Dim reader As StreamReader
        Dim conn1 As SqlCeConnection
        Dim ds1 As DataSet
        Dim da1 As SqlCeDataAdapter
        Dim conn2 As SqlCeConnection
        Dim ds2 As DataSet
        Dim da2 As SqlCeDataAdapter
        Dim conn3 As SqlCeConnection
        Dim ds3 As DataSet
        Dim da3 As SqlCeDataAdapter
        Dim conn4 As SqlCeConnection
        Dim ds4 As DataSet
        Dim da4 As SqlCeDataAdapter
        Dim cmd, cmd1, cmd2, cmd3, cmd4 As String

        If File.Exists(arquivo) Then
            objReader = New StreamReader(arquivo)
            codigo = objReader.ReadLine()
            objReader.Close()

        End If

        ' The four codes DP508 to DP511 hide the length-from-project and cover options; the same
        ' set later forces CheckBox2 off, and Button1 applies the 6000 mm checks only to them.
        If codigo = "DP510" Or codigo = "DP511" Or codigo = "DP509" Or codigo = "DP508" Then
            CheckBox1.Visible = False
            CheckBox2.Visible = False
            tampa.Visible = False
        Else
            CheckBox1.Visible = True
        End If

        Dim strsup As String
        cod = Application.StartupPath
        ' strsup drops the last six characters of the startup path; for example "C:\App\Debug" has
        ' length 12, so qtde is 6 and strsup is "C:\App".
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        strsup = Mid(cod, 1, qtde)

        ' If normerel.ini is missing, both paths stay Nothing and the image path below becomes
        ' "\Imagens\<codigo>.jpg".
        path = "C:\NORMEREL\normerel.ini"
        If File.Exists(path) Then
            reader = New StreamReader(path)
            caminho_support = reader.ReadLine
            caminho_files = reader.ReadLine
            reader.Close()
        End If

        ' The picture must exist as <codigo>.jpg under the Imagens folder of the second line of
        ' normerel.ini. Image.FromFile throws when the file is missing.
        PictureBox1.Image = System.Drawing.Image.FromFile(caminho_files & "\Imagens\" & codigo & ".jpg")

        path1 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn1 = New SqlCeConnection(path1)
        ' A single query feeds two lists, so ListBox1 (DESCR) and ListBox2 (COMPR) show the same
        ' rows, and the first row supplies the initial Descr and compr texts.
        cmd1 = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        ds1 = New DataSet
        da1 = New SqlCeDataAdapter(cmd1.ToString, conn1)
        da1.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        conn1.Open()
        da1.Fill(ds1, "PRODUTOS")
        conn1.Close()

        With ListBox1
            .DataSource = ds1.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With

        ' Setting SelectedIndex to 0 on an empty list throws ArgumentOutOfRangeException, so each
        ' code needs at least one PRODUTOS row; the same holds for every SelectedIndex = 0 below.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text

        With ListBox2
            .DataSource = ds1.Tables("PRODUTOS").DefaultView
            .DisplayMember = "COMPR"
            .ValueMember = "COMPR"
        End With

        ListBox2.SelectedIndex = 0
        compr.Text = ListBox2.Text

        acab.SelectedIndex = 0

        path2 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn2 = New SqlCeConnection(path2)
        ' perftampa holds the fit and pressure codes of this profile; the first row's texts are
        ' then used as product codes to look up cover descriptions in PRODUTOS.
        cmd2 = "Select distinct encaixe,pressao from perftampa where perf=@codigo"
        ds2 = New DataSet
        da2 = New SqlCeDataAdapter(cmd2.ToString, conn2)
        da2.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, String.Empty))
        conn2.Open()
        da2.Fill(ds2, "perftampa")
        conn2.Close()

        With encaixe
            .DataSource = ds2.Tables("perftampa").DefaultView
            .DisplayMember = "encaixe"
            .ValueMember = "encaixe"
        End With

        encaixe.SelectedIndex = 0

        With pressao
            .DataSource = ds2.Tables("perftampa").DefaultView
            .DisplayMember = "pressao"
            .ValueMember = "pressao"
        End With

        pressao.SelectedIndex = 0

        path3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn3 = New SqlCeConnection(path3)
        cmd3 = "Select distinct DESCR from PRODUTOS where CODIGO=@codigo"
        ds3 = New DataSet
        da3 = New SqlCeDataAdapter(cmd3.ToString, conn3)
        ' encaixe.Text is the fit code of the first perftampa row, so ListBox3 gets that product's
        ' description.
        da3.SelectCommand.Parameters.AddWithValue("@codigo", encaixe.Text)
        conn3.Open()
        da3.Fill(ds3, "PRODUTOS")
        conn3.Close()

        With ListBox3
            .DataSource = ds3.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With

        ListBox3.SelectedIndex = 0

        cmd3 = Nothing

        path4 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn4 = New SqlCeConnection(path4)
        cmd3 = "Select distinct DESCR from PRODUTOS where CODIGO=@codigo"
        ds4 = New DataSet
        da4 = New SqlCeDataAdapter(cmd3.ToString, conn4)
        ' pressao.Text is the pressure code of the first perftampa row, so ListBox4 gets that
        ' product's description.
        da4.SelectCommand.Parameters.AddWithValue("@codigo", pressao.Text)
        conn4.Open()
        da4.Fill(ds4, "PRODUTOS")
        conn4.Close()

        With ListBox4
            .DataSource = ds4.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With

        ListBox4.SelectedIndex = 0


        ' DP509 and DP511 offer only the pressure cover, while other codes get the fit cover at
        ' index 0 and the pressure cover at index 1.
        If codigo = "DP509" Or codigo = "DP511" Then
            tampa.Items.Add(ListBox4.Text)
        Else
            tampa.Items.Add(ListBox3.Text)
            tampa.Items.Add(ListBox4.Text)
        End If

        path5 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conngo = New SqlCeConnection(path5)
        ' Plates are ordered by SEQ, so index 0, the fallback when no saved plate matches, is the
        ' lowest SEQ.
        cmd = "Select CHAPA,SEQ from chapas order by SEQ"
        ds = New DataSet
        da = New SqlCeDataAdapter(cmd.ToString, conngo)
        conngo.Open()
        da.Fill(ds, "chapas")
        conngo.Close()

        With chapa
            .DataSource = ds.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With

        chapa.SelectedIndex = 0

        path6 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn6 = New SqlCeConnection(path6)
        ' The Padrao row for 'perfilado' holds the last saved plate, finish, cover flag and cover
        ' type, which Button1 writes back; compara, compara1, compara2 and tampacheck each bind to
        ' one column and show its first row.
        cmd4 = "Select chapa,acabamento,tampa,tipotampa from Padrao where tipopeça='perfilado'"
        ds6 = New DataSet
        da6 = New SqlCeDataAdapter(cmd4.ToString, conn6)
        conn6.Open()
        da6.Fill(ds6, "Padrao")
        conn6.Close()

        With compara
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        compara.SelectedIndex = 0

        ' The loop visits every plate and keeps the last index whose text equals the saved one;
        ' with no match num2 stays 0. For example, a saved plate at index 3 of 5 ends with index 3
        ' selected. Every assignment in the loop fires chapa's selection events.
        If Not String.IsNullOrEmpty(compara.Text) Then
            ' Variável recebe valor do controle
            line = compara.Text
            ' Variável auxiliar para armazenar a posição do valor
            Dim num2 As Integer
            ' Quantidade de itens dentro do ComboBox
            Dim limite As Integer = chapa.Items.Count
            ' Laço que irá procurar o valor desejado
            For num As Integer = 0 To limite - 1
                ' Atribui um item ao ComboBox
                chapa.SelectedIndex = num
                ' Verifica se o valor do ComboBox é igual ao valor desejado
                If chapa.Text = line Then
                    num2 = num
                End If
            Next
            ' Mostra o item encontrado no ComboBox
            chapa.SelectedIndex = num2
        Else
            chapa.SelectedIndex = 0

        End If

        'Padrão acabamento

        With compara1
            ' The saved finish is matched against acab's own items in the same way, with index 0
            ' as the fallback.
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With

        compara1.SelectedIndex = 0

        If Not String.IsNullOrEmpty(compara1.Text) Then
            ' Variável recebe valor do controle
            Dim line1 As String = compara1.Text
            ' Variável auxiliar para armazenar a posição do valor
            Dim num3 As Integer
            ' Quantidade de itens dentro do ComboBox
            Dim limite1 As Integer = acab.Items.Count
            ' Laço que irá procurar o valor desejado
            For num As Integer = 0 To limite1 - 1
                ' Atribui um item ao ComboBox
                acab.SelectedIndex = num
                ' Verifica se o valor do ComboBox é igual ao valor desejado
                If acab.Text = line1 Then
                    num3 = num
                End If
            Next
            ' Mostra o item encontrado no ComboBox
            acab.SelectedIndex = num3
        Else
            acab.SelectedIndex = 0

        End If


        'Padrão Tampa

        With compara2
            ' The saved cover type is matched against the items added to tampa above; for DP509
            ' and DP511 there is only one item, so index 0 results either way.
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "tipotampa"
            .ValueMember = "tipotampa"
        End With

        compara2.SelectedIndex = 0

        If Not String.IsNullOrEmpty(compara2.Text) Then
            ' Variável recebe valor do controle
            Dim line2 As String = compara2.Text
            ' Variável auxiliar para armazenar a posição do valor
            Dim num4 As Integer

            ' Quantidade de itens dentro do ComboBox
            Dim limite2 As Integer = tampa.Items.Count
            ' Laço que irá procurar o valor desejado
            For num As Integer = 0 To limite2 - 1
                ' Atribui um item ao ComboBox
                tampa.SelectedIndex = num
                ' Verifica se o valor do ComboBox é igual ao valor desejado
                If tampa.Text = line2 Then
                    num4 = num
                End If
            Next
            ' Mostra o item encontrado no ComboBox
            tampa.SelectedIndex = num4
        Else
            tampa.SelectedIndex = 0

        End If

        'tampa

        With tampacheck
            .DataSource = ds6.Tables("Padrao").DefaultView
            .DisplayMember = "tampa"
            .ValueMember = "tampa"
        End With

        tampacheck.SelectedIndex = 0

        ' tampacheck shows the saved cover flag, "0" or "1", which Button1 writes from CheckBox2.
        Dim line3 As String = tampacheck.Text

        ' Values other than "0" or "1" leave CheckBox2 unchecked and the cover list enabled.
        If line3 = "0" Then
            ' tampa.Enabled is set here as well, because CheckedChanged fires only when Checked
            ' actually changes value.
            CheckBox2.Checked = False
            tampa.Enabled = False

        ElseIf line3 = "1" Then
            CheckBox2.Checked = True
            tampa.Enabled = True
        End If

        ' For these codes a saved flag of "1" is overridden, so with CheckBox2 hidden Button1
        ' writes "0" to both resp.dpc and Padrao.
        If codigo = "DP510" Or codigo = "DP511" Or codigo = "DP509" Or codigo = "DP508" Then
            CheckBox2.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Confirms the selection; for DP508 to DP511 it first checks that compr is numeric, at most
    ''' 6000 and that CheckBox1 is clear, then both branches run the same save steps.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If codigo = "DP508" Or codigo = "DP509" Or codigo = "DP510" Or codigo = "DP511" Then
            ' A compr that is not a number shows a message and keeps the dialog open. For example,
            ' 6000 passes, while 6001 shows the message and keeps the dialog open.
            If Not IsNumeric(compr.Text) Then
                MsgBox("Comprimento inválido.")
            ElseIf CInt(compr.Text) > 6000 Then
                MsgBox("Para Perfilados Conjugados o limite de comprimento é de 6000 mm.")
            ElseIf CheckBox1.Checked = True Then
                MsgBox("Opção de comprimento no projeto Inválida para Perfilados Conjugados.")
            Else

                Dim Arquivo, fso, fso1, cfgFile, curFile, Caminho
                Dim cmd5, path5 As String
                Dim conn5 As SqlCeConnection
                Dim comm5 As SqlCeCommand
                Dim objReader As StreamReader
                Dim arquivo1 As String = Application.StartupPath & "\config.dpc"

                ' cancela.cfg gets "0" here and "1" in Button2, so its content tells confirm from
                ' cancel; pause.cfg gets "1" in both. CreateTextFile with True overwrites any
                ' earlier file.
                Arquivo = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
                fso = CreateObject("Scripting.FileSystemObject")
                cfgFile = fso.CreateTextFile(Arquivo, True)
                cfgFile.WriteLine("0")
                cfgFile.Close()

                Arquivo = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
                fso = CreateObject("Scripting.FileSystemObject")
                cfgFile = fso.CreateTextFile(Arquivo, True)
                cfgFile.WriteLine("1")
                cfgFile.close()

                If File.Exists(arquivo1) Then
                    objReader = New StreamReader(arquivo1)
                    codigo = objReader.ReadLine()
                    objReader.Close()
                End If

                ' resp.dpc is written as seven lines in a fixed order: "OK", the CheckBox1 flag,
                ' compr, chapa, acab, the CheckBox2 flag and tampa; whatever reads it depends on
                ' this order.
                Caminho = My.Application.Info.DirectoryPath & "\" & "resp.dpc"
                fso1 = CreateObject("Scripting.FileSystemObject")
                curFile = fso1.CreateTextFile(Caminho, True)
                curFile.WriteLine("OK")
                If CheckBox1.Checked = True Then
                    curFile.WriteLine("1")
                Else
                    curFile.WriteLine("0")
                End If
                curFile.WriteLine(compr.Text)
                curFile.WriteLine(chapa.Text)
                curFile.WriteLine(acab.Text)
                If CheckBox2.Checked = True Then
                    curFile.WriteLine("1")
                Else
                    curFile.WriteLine("0")
                End If
                curFile.WriteLine(tampa.Text)
                curFile.Close()


                path5 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
                conn5 = New SqlCeConnection(path5)
                ' The update changes every Padrao row whose tipopeça is 'perfilado', and these
                ' values are the defaults that Load matches the next time.
                cmd5 = "Update Padrao Set chapa= @chapa, acabamento= @acabamento, tampa=@tampa, tipotampa= @tipotampa where tipopeça = 'perfilado'"
                comm5 = New SqlCeCommand(cmd5, conn5)
                comm5.Parameters.AddWithValue("@chapa", chapa.Text)
                comm5.Parameters.AddWithValue("@acabamento", acab.Text)
                ' The tampa column is saved from the current state of CheckBox2.
                comm5.Parameters.AddWithValue("@tampa", If(CheckBox2.Checked, "1", "0"))
                comm5.Parameters.AddWithValue("@tipotampa", tampa.Text)
                If conn5.State = ConnectionState.Closed Then
                    conn5.Open()
                End If
                comm5.ExecuteNonQuery()
                ' Dispose also closes the open connection.
                conn5.Dispose()

                ' Files are written before the update, so an exception from the update leaves
                ' resp.dpc and the cfg files in place and the form open.
                Close()
            End If
        Else

            ' This path repeats the save steps without length checks, so compr is written as it
            ' stands, including when CheckBox1 has disabled it.
            Dim Arquivo, fso, fso1, cfgFile, curFile, Caminho
            Dim cmd5, path5 As String
            Dim conn5 As SqlCeConnection
            Dim comm5 As SqlCeCommand
            Dim objReader As StreamReader
            Dim arquivo1 As String = Application.StartupPath & "\config.dpc"

            Arquivo = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
            fso = CreateObject("Scripting.FileSystemObject")
            cfgFile = fso.CreateTextFile(Arquivo, True)
            cfgFile.WriteLine("0")
            cfgFile.Close()

            Arquivo = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
            fso = CreateObject("Scripting.FileSystemObject")
            cfgFile = fso.CreateTextFile(Arquivo, True)
            cfgFile.WriteLine("1")
            cfgFile.close()

            If File.Exists(arquivo1) Then
                objReader = New StreamReader(arquivo1)
                codigo = objReader.ReadLine()
                objReader.Close()
            End If

            Caminho = My.Application.Info.DirectoryPath & "\" & "resp.dpc"
            fso1 = CreateObject("Scripting.FileSystemObject")
            curFile = fso1.CreateTextFile(Caminho, True)
            curFile.WriteLine("OK")
            If CheckBox1.Checked = True Then
                curFile.WriteLine("1")
            Else
                curFile.WriteLine("0")
            End If
            curFile.WriteLine(compr.Text)
            curFile.WriteLine(chapa.Text)
            curFile.WriteLine(acab.Text)
            If CheckBox2.Checked = True Then
                curFile.WriteLine("1")
            Else
                curFile.WriteLine("0")
            End If
            curFile.WriteLine(tampa.Text)
            curFile.Close()


            path5 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
            conn5 = New SqlCeConnection(path5)
            cmd5 = "Update Padrao Set chapa= @chapa, acabamento= @acabamento, tampa=@tampa, tipotampa= @tipotampa where tipopeça = 'perfilado'"
            comm5 = New SqlCeCommand(cmd5, conn5)
            comm5.Parameters.AddWithValue("@chapa", chapa.Text)
            comm5.Parameters.AddWithValue("@acabamento", acab.Text)
            comm5.Parameters.AddWithValue("@tampa", If(CheckBox2.Checked, "1", "0"))
            comm5.Parameters.AddWithValue("@tipotampa", tampa.Text)
            If conn5.State = ConnectionState.Closed Then
                conn5.Open()
            End If
            comm5.ExecuteNonQuery()
            conn5.Dispose()

            Close()

        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' A checked CheckBox1 means the length comes from the project, so compr and its label are
        ' disabled; compr's text is still written to resp.dpc.
        If CheckBox1.Checked = True Then
            compr.Enabled = False
            Label2.Enabled = False
        Else
            compr.Enabled = True
            Label2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The cover list is enabled only while CheckBox2 is checked.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            tampa.Enabled = True
        Else
            tampa.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Cancel writes "1" to both cancela.cfg and pause.cfg and closes without touching resp.dpc or
    ''' Padrao.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim Arquivo, fso, cfgFile
        Arquivo = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        cfgFile = fso.CreateTextFile(Arquivo, True)
        cfgFile.WriteLine("1")
        cfgFile.Close()

        Arquivo = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        cfgFile = fso.CreateTextFile(Arquivo, True)
        cfgFile.WriteLine("1")
        cfgFile.Close()

        Close()

    End Sub

End Class
