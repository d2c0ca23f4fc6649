' This form picks the options for a 'leito' piece: width, aba, chapa, tpleito, finish, montagem,
' tipoaba and raio. It starts them from the saved Padrao row and passes the chosen values on
' through text files. Load reads CONFIG.dpc and normerel.ini, fills the combos from LORMETRA.SDF,
' and then copies each saved default by matching a compara combo bound to Padrao against the
' matching visible combo. Selection events chain together: a tpleito change reloads aba, an acab
' change resets montagem, and a tipoaba change swaps the image. Button1 writes the result files,
' stores tipoaba and raio back into Padrao, and closes the form.
Imports System.Data
Imports System.Data.SqlServerCe

Public Class leitolarg
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Holds the first line of CONFIG.dpc. It names the product image and filters PRODUTOS. If the
    ''' file is missing it stays Nothing.
    ''' </summary>
    Dim codigo As String
    ''' <summary>
    ''' Holds the first and second lines of normerel.ini. The tipoaba handler reads the file again
    ''' and refreshes both fields.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer
    Dim tpaba As String
    Private Sub acab_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles acab.SelectedIndexChanged
        ' Only these three finish texts enable montagem. Any other text disables it. Both branches
        ' reset montagem to its first item, so changing acab discards any montagem choice made
        ' before.
        If acab.Text = "PZ - Pré-Zincado à fogo" Or acab.Text = "AI - Aço Inox" Or acab.Text = "AL - Alumínio" Then
            montagem.Enabled = True : montagem.SelectedIndex = 0
        Else
            montagem.Enabled = False : montagem.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' The order of steps matters because setting SelectedIndex fires handlers. tpleito must be
    ''' restored before aba, and aba and tpleito before the chapa query. Each acab change resets
    ''' montagem.
    ''' </summary>
    Private Sub leitolarg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim fName As String = System.Windows.Forms.Application.StartupPath & "\CONFIG.dpc"
        If System.IO.File.Exists(fName) Then
            Dim objReader As New System.IO.StreamReader(fName)
            codigo = objReader.ReadLine
            objReader.Close()
        End If
        Dim fName2, fName3 As String
        fName3 = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        fName2 = Mid(fName3, 1, qtde)
        fName = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(fName) Then
            Dim objReader As New System.IO.StreamReader(fName)
            caminho_support = objReader.ReadLine
            caminho_files = objReader.ReadLine
            objReader.Close()
        End If

        ' The image name is codigo plus "a.jpg". For example, codigo "DP836" loads
        ' caminho_files\Imagens\DP836a.jpg.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
        ' For these two codes only the radius combo and its label are hidden. raio is still filled
        ' and selected below, and Button1 still saves its text.
        If codigo = "DP836" Or codigo = "DP846-1" Then
            raio.Visible = False
            Label9.Visible = False
        End If
        Dim ssql As String
        Dim conn3 As SqlCeConnection
        Dim strCon3 As String
        strCon3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn3 = New SqlCeConnection(strCon3)
        ssql = "Select TPLEITO,DESCR from TPLEITOS order by TPLEITO"
        Dim ds3 As New DataSet
        Dim da3 As New SqlCeDataAdapter(ssql.ToString, conn3)
        conn3.Open()
        da3.Fill(ds3, "TPLEITOS")
        conn3.Close()
        ' Binding the list and then selecting index 0 fires tpleito_SelectedIndexChanged, which
        ' fills aba with the rows for that TPLEITO.
        With tpleito
            .DataSource = ds3.Tables("TPLEITOS").DefaultView
            .DisplayMember = "TPLEITO"
            .ValueMember = "TPLEITO"
        End With
        tpleito.SelectedIndex = 0

        Dim sSQL3 As String
        Dim conn4 As SqlCeConnection
        Dim strCon4 As String
        strCon4 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn4 = New SqlCeConnection(strCon4)
        sSQL3 = "Select DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim ds4 As New DataSet
        Dim da4 As New SqlCeDataAdapter(sSQL3.ToString, conn4)
        ' If(codigo, "") sends an empty string when CONFIG.dpc was not read, so the query then
        ' matches only products with an empty CODIGO.
        da4.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn4.Open()
        da4.Fill(ds4, "PRODUTOS")
        conn4.Close()
        With ListBox1
            .DataSource = ds4.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Setting index 0 needs at least one PRODUTOS row for codigo. Descr shows the first
        ' matching description.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text
        larg.SelectedIndex = 0
        ' This fires acab_SelectedIndexChanged, which sets whether montagem is enabled for the
        ' first finish.
        acab.SelectedIndex = 0
        tipoaba.SelectedIndex = 0
        ' raio always offers exactly these two values, so a saved Padrao raio other than "320" or
        ' "520" falls back to index 0.
        raio.Items.Clear()
        raio.Items.Add("320")
        raio.Items.Add("520")
        raio.SelectedIndex = 0

        Dim sSQL5 As String
        Dim conn5 As SqlCeConnection
        Dim strCon5 As String
        strCon5 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn5 = New SqlCeConnection(strCon5)
        ' Only the first row returned is used, because every compara combo below is read at
        ' SelectedIndex 0.
        sSQL5 = "Select chapa,perfurado,acabamento,largura,aba,tipoaba,tipoleito,raio from Padrao where tipopeça='leito'"
        Dim ds5 As New DataSet
        Dim da5 As New SqlCeDataAdapter(sSQL5.ToString, conn5)
        conn5.Open()
        da5.Fill(ds5, "Padrao")
        conn5.Close()

        ' preenchimentos dos combos do padrão de medidas
        Dim d As Integer
        ' Each block follows the same pattern. The compara combo shows one Padrao column of the
        ' first row, and the loop searches the visible combo for that same text. For example, if
        ' compara2 shows "300" and larg holds "100","200","300", then ok becomes 2 and larg ends
        ' on "300".
        With compara5
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "perfurado"
            .ValueMember = "perfurado"
        End With
        compara5.SelectedIndex = 0
        If String.IsNullOrEmpty(compara5.Text) = False Then
            Dim item1 As String = compara5.Text
            Dim cont As Integer = montagem.Items.Count
            ' ok starts at 0, so when nothing matches, the target combo falls back to its first
            ' item.
            Dim ok As Integer
            For d = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                montagem.SelectedIndex = d
                Dim item2 As String = montagem.Text
                ' A later match overwrites an earlier one, so if a text appears twice, the last
                ' occurrence wins.
                If item2 = item1 Then ok = d
            Next
            montagem.SelectedIndex = ok
        Else
            montagem.SelectedIndex = 0
        End If
        With compara1
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0
        Dim acc As Integer
        Dim montIdx As Integer = montagem.SelectedIndex
        If String.IsNullOrEmpty(compara1.Text) = False Then
            Dim item1 As String = compara1.Text
            ' Every step of this loop fires acab_SelectedIndexChanged, which sets montagem back to
            ' index 0 and enables or disables it, so the montagem default chosen above is
            ' restored after this block.
            Dim cont As Integer = acab.Items.Count
            Dim ok As Integer
            For acc = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                acab.SelectedIndex = acc
                Dim item2 As String = acab.Text
                If item2 = item1 Then ok = acc
            Next
            ' This restores the saved finish. Its handler has just reset montagem, which is why
            ' montIdx is put back right after.
            acab.SelectedIndex = ok
        Else
            acab.SelectedIndex = 0
        End If
        montagem.SelectedIndex = montIdx
        With compara2
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara2.SelectedIndex = 0
        If String.IsNullOrEmpty(compara2.Text) = False Then
            Dim item1 As String = compara2.Text
            Dim cont As Integer = larg.Items.Count
            Dim ok As Integer
            For d = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                larg.SelectedIndex = d
                Dim item2 As String = larg.Text
                If item2 = item1 Then ok = d
            Next
            larg.SelectedIndex = ok
        Else
            larg.SelectedIndex = 0
        End If
        With compara4
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "tipoaba"
            .ValueMember = "tipoaba"
        End With
        compara4.SelectedIndex = 0
        If String.IsNullOrEmpty(compara4.Text) = False Then
            Dim item1 As String = compara4.Text
            Dim cont As Integer = tipoaba.Items.Count
            Dim ok As Integer
            ' Every step of this loop fires tipoaba_SelectedIndexChanged, which re-reads
            ' normerel.ini and loads an image from disk.
            For d = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                tipoaba.SelectedIndex = d
                Dim item2 As String = tipoaba.Text
                If item2 = item1 Then ok = d
            Next
            tipoaba.SelectedIndex = ok
        Else
            tipoaba.SelectedIndex = 0
        End If
        ' The tpleito default must come before the aba default, because changing tpleito rebinds
        ' aba's item list.
        With compara6
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "tipoleito"
            .ValueMember = "tipoleito"
        End With
        compara6.SelectedIndex = 0
        If String.IsNullOrEmpty(compara6.Text) = False Then
            Dim item1 As String = compara6.Text
            Dim cont As Integer = tpleito.Items.Count
            Dim ok As Integer
            For d = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                tpleito.SelectedIndex = d
                Dim item2 As String = tpleito.Text
                If item2 = item1 Then ok = d
            Next
            ' Selecting the saved tpleito fires tpleito_SelectedIndexChanged again, which replaces
            ' aba's items with those of this tpleito.
            tpleito.SelectedIndex = ok
        Else
            tpleito.SelectedIndex = 0
        End If

        ' aba is matched only after tpleito, so it searches the list that belongs to the saved
        ' tpleito rather than to the first one.
        With compara3
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara3.SelectedIndex = 0
        If String.IsNullOrEmpty(compara3.Text) = False Then
            Dim item1 As String = compara3.Text
            Dim cont As Integer = aba.Items.Count
            Dim ok As Integer
            For d = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                aba.SelectedIndex = d
                Dim item2 As String = aba.Text
                If item2 = item1 Then ok = d
            Next
            aba.SelectedIndex = ok
        Else
            aba.SelectedIndex = 0
        End If

        Dim vSQL As String, conn2 As SqlCeConnection, strCon As String
        strCon = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn2 = New SqlCeConnection(strCon)
        ' The chapa list is filtered by the current tpleito and aba, so this query must stay after
        ' the tpleito and aba defaults are restored. aba already holds the saved aba default
        ' applied just above.
        vSQL = "Select CHAPA,SEQ from chapas_leitos where LEITO=@leito and H=@h order by SEQ"
        Dim ds2 As New DataSet
        Dim da2 As New SqlCeDataAdapter(vSQL.ToString, conn2)
        ' Both filters take the displayed texts, so they see exactly the restored tpleito and aba
        ' values.
        da2.SelectCommand.Parameters.AddWithValue("@leito", tpleito.Text)
        da2.SelectCommand.Parameters.AddWithValue("@h", aba.Text)
        conn2.Open()
        da2.Fill(ds2, "chapas_leitos")
        conn2.Close()
        With chapa
            .DataSource = ds2.Tables("chapas_leitos").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        ' This needs at least one chapas_leitos row for the current tpleito/aba pair. Otherwise
        ' setting index 0 cannot succeed.
        chapa.SelectedIndex = 0

        With compara
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0
        Dim chap As Integer
        If String.IsNullOrEmpty(compara.Text) = False Then
            Dim item1 As String = compara.Text
            Dim cont As Integer = chapa.Items.Count
            Dim ok As Integer
            For chap = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                chapa.SelectedIndex = chap
                Dim item2 As String = chapa.Text
                If item2 = item1 Then ok = chap
            Next
            chapa.SelectedIndex = ok
        Else
            chapa.SelectedIndex = 0
        End If

        With compara7
            .DataSource = ds5.Tables("Padrao").DefaultView
            .DisplayMember = "raio"
            .ValueMember = "raio"
        End With
        compara7.SelectedIndex = 0
        ' raio is compared as text. For example, a Padrao raio of "520" selects index 1 of the two
        ' fixed items.
        If String.IsNullOrEmpty(compara7.Text) = False Then
            Dim item1 As String = compara7.Text
            Dim cont As Integer = raio.Items.Count
            Dim ok As Integer
            For d = 0 To cont - 1 ' seleciona todos os itens da lista um a um
                raio.SelectedIndex = d
                Dim item2 As String = raio.Text
                If item2 = item1 Then ok = d
            Next
            raio.SelectedIndex = ok
        Else
            raio.SelectedIndex = 0
        End If

        ' The DP801 check runs last, so it overrides whatever enabled state the acab handler left
        ' on montagem.
        If tpleito.Text = "DP801" Then
            montagem.Enabled = False : Label8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the current choices to files in the application directory, saves tipoaba and raio to
    ''' Padrao, and closes the form.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim fname As Object
        ' cancela.cfg gets "0" and pause.cfg gets "1". Per the existing notes, these mark that
        ' saving the pattern should ask no approval questions.
        fname = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim f4 As Object  ' arquivo indicando que qdo grava padrao ele não faz perguntas sobre aprovações
        Dim objStreamWriter4 As Object
        Dim fileSys4 As Object
        ' CreateTextFile is called with True as its overwrite flag, so each run replaces an
        ' earlier file of the same name.
        fileSys4 = CreateObject("Scripting.FileSystemObject")
        f4 = fileSys4.CreateTextFile(fname, True)
        objStreamWriter4 = f4
        objStreamWriter4.WriteLine("0")
        objStreamWriter4.Close()
        fname = My.Application.Info.DirectoryPath & "\pause.cfg"
        Dim f5 As Object  ' arquivo indicando que qdo grava padrao ele não faz perguntas sobre aprovações
        Dim objStreamWriter5 As Object
        Dim fileSys5 As Object
        fileSys5 = CreateObject("Scripting.FileSystemObject")
        f5 = fileSys5.CreateTextFile(fname, True)
        objStreamWriter5 = f5
        objStreamWriter5.WriteLine("1")
        objStreamWriter5.Close()
        ' final da definida pela pedida de não perguntar nada ao gerar o programa salvando as alterações no padrão de medidas
        ' no sistema do pcp
        Dim f_Name As Object, f_Name1 As Object
        ' leitos.dpc holds six lines in a fixed order: larg, aba, chapa, tpleito, acab, montagem.
        ' Readers depend on line position, so the order must not change.
        f_Name = My.Application.Info.DirectoryPath & "\leitos.dpc"
        Dim f3 As Object
        Dim objStreamWriter3 As Object
        Dim fileSys3 As Object
        fileSys3 = CreateObject("Scripting.FileSystemObject")
        f3 = fileSys3.CreateTextFile(f_Name, True)
        objStreamWriter3 = f3
        objStreamWriter3.WriteLine(larg.Text)
        objStreamWriter3.WriteLine(aba.Text)
        objStreamWriter3.WriteLine(chapa.Text)
        objStreamWriter3.WriteLine(tpleito.Text)
        objStreamWriter3.WriteLine(acab.Text)
        objStreamWriter3.WriteLine(montagem.Text)
        objStreamWriter3.Close()


        ' resp2.dpc repeats the same values but has a blank sixth line, which pushes montagem to
        ' line seven.
        f_Name1 = My.Application.Info.DirectoryPath & "\resp2.dpc"
        Dim f2 As Object
        Dim objStreamWriter2 As Object
        Dim fileSys2 As Object
        fileSys2 = CreateObject("Scripting.FileSystemObject")
        f2 = fileSys2.CreateTextFile(f_Name1, True)
        objStreamWriter2 = f2
        objStreamWriter2.WriteLine(larg.Text)
        objStreamWriter2.WriteLine(aba.Text)
        objStreamWriter2.WriteLine(chapa.Text)
        objStreamWriter2.WriteLine(tpleito.Text)
        objStreamWriter2.WriteLine(acab.Text)
        objStreamWriter2.WriteLine("")
        objStreamWriter2.WriteLine(montagem.Text)
        objStreamWriter2.Close()
        Dim file As Object  ' este arquivo avisa o desenho da base se vai buscar o padrão de medidas ou vai escolher as bitolas manualmente
        Dim objStaux As Object
        Dim fileSys As Object
        ' Inside this method, fName and fname are the same variable, because Visual Basic
        ' identifiers are case-insensitive. resp.dpc receives the single line "OK".
        fName = My.Application.Info.DirectoryPath & "\resp.dpc"
        fileSys = CreateObject("Scripting.FileSystemObject")
        file = fileSys.CreateTextFile(fName, True)
        objStaux = file
        objStaux.WriteLine("OK")
        objStaux.Close()


        If tipoaba.Text = "Externa" Then tpaba = "0"
        If tipoaba.Text = "Interna" Then tpaba = "1"
        Dim str1 As String, conn5 As SqlCeConnection, strCon5 As String
        strCon5 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn5 = New SqlCeConnection(strCon5)
        ' Only tipoaba and raio are written back to the database. Every Padrao row with
        ' tipopeça='leito' is updated, while the other choices go only to the files above.
        str1 = "Update Padrao Set tipoaba=@tipoaba, raio=@raio where tipopeça='leito'"
        Dim cmd4 As New SqlCeCommand(str1, conn5)
        cmd4.Parameters.AddWithValue("@tipoaba", tipoaba.Text)
        cmd4.Parameters.AddWithValue("@raio", raio.Text)
        ' conn5 was just created, so it is closed at this point and is opened here.
        If conn5.State = ConnectionState.Closed Then conn5.Open()
        cmd4.ExecuteNonQuery()
        conn5.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' This fires on every tipoaba index change, including each step of the Load loop. Each time it
    ''' re-reads normerel.ini before choosing the image.
    ''' </summary>
    Private Sub tipoaba_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tipoaba.SelectedIndexChanged
        Dim fName, fName2, fName3 As String
        fName3 = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        fName2 = Mid(fName3, 1, qtde)
        fName = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(fName) Then
            Dim objReader As New System.IO.StreamReader(fName)
            caminho_support = objReader.ReadLine
            caminho_files = objReader.ReadLine
            objReader.Close()
        End If

        ' Only the exact text "Interna" loads int.jpg. Every other value, including an empty one,
        ' loads ext.jpg.
        If tipoaba.Text = "Interna" Then
            tipoabaimg.Image = Image.FromFile(caminho_files & "Imagens\int.jpg")
        Else
            tipoabaimg.Image = Image.FromFile(caminho_files & "Imagens\ext.jpg")
        End If

    End Sub

    ''' <summary>
    ''' Reloads aba's choices whenever tpleito changes, during Load as well as for the user.
    ''' </summary>
    Private Sub tpleito_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tpleito.SelectedIndexChanged
        Dim sSQL As String
        Dim conn3 As SqlCeConnection
        Dim strCon3 As String
        strCon3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conn3 = New SqlCeConnection(strCon3)
        ' DISTINCT removes repeated POS/ABA pairs, and ordering by POS fixes the order in which
        ' aba lists them.
        sSQL = "Select distinct POS,ABA from leitoaba where COD=@cod order by POS"
        Dim ds3 As New DataSet
        Dim da3 As New SqlCeDataAdapter(sSQL.ToString, conn3)
        da3.SelectCommand.Parameters.AddWithValue("@cod", tpleito.Text)
        conn3.Open()
        da3.Fill(ds3, "leitoaba")
        conn3.Close()
        ' Rebinding replaces aba's whole list, so any aba selection made before this change no
        ' longer applies.
        With aba
            .DataSource = ds3.Tables("leitoaba").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With
        conn3.Close()
    End Sub


End Class
