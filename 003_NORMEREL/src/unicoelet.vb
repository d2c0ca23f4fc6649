Imports System.Data.SqlServerCe
Imports System.IO

''' <summary>
''' Single-piece screen of unico2 for cable-tray (eletrocalha) accessories; the defaults are those
''' of Padrao's 'eletrocalha' row.
''' </summary>
Public Class unicoelet
    ''' <summary>
    ''' codigo is the first line of CONFIG.dpc beside the program. It names the picture, filters
    ''' PRODUTOS and becomes the first line of resp2.dpc. If CONFIG.dpc is missing it stays Nothing.
    ''' </summary>
    Dim codigo As String
    ''' <summary>
    ''' These are the first two lines of C:\NORMEREL\normerel.ini. Only caminho_files is used here,
    ''' as the folder that holds Imagens.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String

    Private Sub unicoelet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Descobrindo o ultimo códig usado
        Dim arq As String = Application.StartupPath & "\CONFIG.dpc"
        If File.Exists(arq) Then
            Dim r As StreamReader = New StreamReader(arq)
            codigo = r.ReadLine
            r.Close()
        End If

        'Descobrindo as rotas do normerel
        Dim ini As String = "C:\NORMEREL\normerel.ini"
        ' Without the ini, caminho_files stays Nothing and the picture path begins at "\Imagens\",
        ' a root of the current drive. Image.FromFile throws when the file is not there, so a
        ' missing picture stops the load before any list is filled.
        If File.Exists(ini) Then
            Dim s As StreamReader = New StreamReader(ini)
            caminho_support = s.ReadLine
            caminho_files = s.ReadLine
            s.Close()
        End If

        ' The picture is the code followed by "a.jpg". A codigo of DP100 opens
        ' <files>\Imagens\DP100a.jpg.
        Me.PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")

        '*****************Descricao da Peça********************

        Dim strCon0 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim scoDados As New SqlCeConnection(strCon0)
        Dim q0 As String = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim dsDados As New DataSet()
        Dim dadDados As SqlCeDataAdapter

        dadDados = New SqlCeDataAdapter(q0.ToString(), scoDados)
        ' If(codigo, "") passes an empty string in place of Nothing when CONFIG.dpc was missing,
        ' so the parameter always carries a string value.
        dadDados.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        scoDados.Open()
        dadDados.Fill(dsDados, "PRODUTOS")
        scoDados.Close()
        With ListBox1
            .DataSource = dsDados.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Needs at least one PRODUTOS row for codigo, or index 0 throws.
        ListBox1.SelectedIndex = 0
        ' The query is DISTINCT over DESCR and COMPR. A code stored with two lengths therefore
        ' gives two rows, and Descr shows the first one.
        Me.Descr.Text = ListBox1.Text

        '*****************Combo Chapa********************

        Dim strCon As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim scoChapa As New SqlCeConnection(strCon)
        Dim q2 As String = "Select CHAPA,SEQ from chapas order by SEQ"
        Dim dsChapa As New DataSet()
        Dim dadChapa As SqlCeDataAdapter

        dadChapa = New SqlCeDataAdapter(q2.ToString(), scoChapa)
        scoChapa.Open()
        dadChapa.Fill(dsChapa, "chapas")
        scoChapa.Close()
        With chapa
            .DataSource = dsChapa.Tables("chapas").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With

        ' acab is not data-bound here, so its items come from the form itself. Index 0 gives both
        ' combos a selection before Padrao's defaults are looked up.
        chapa.SelectedIndex = 0
        acab.SelectedIndex = 0

        '******************Padrao********************

        Dim strConb As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim scoPadrao As New SqlCeConnection(strConb)
        Dim q As String = "Select chapa,acabamento from Padrao where tipopeça='eletrocalha'"
        Dim dsPadrao As New DataSet()
        Dim adpPadrao As SqlCeDataAdapter
        Dim a1, indice, indice1, indice2 As Integer

        adpPadrao = New SqlCeDataAdapter(q.ToString(), scoPadrao)
        scoPadrao.Open()
        adpPadrao.Fill(dsPadrao, "Padrao")
        scoPadrao.Close()

        '----------------------------compara------------------
        With compara
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With

        ' Needs a Padrao row with tipopeça 'eletrocalha'; the first one supplies the defaults.
        compara.SelectedIndex = 0
        ' The saved thickness is found by stepping SelectedIndex through every item and comparing
        ' the displayed text. The last match wins, and with no match indice1 stays 0, so the first
        ' thickness is kept. For example, Padrao '#16' among '#18', '#16', '#14' ends on index 1.
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim texto As String = compara.Text
            a1 = chapa.Items.Count
            For indice = 0 To a1 - 1
                ' Each assignment in the loop raises chapa's selection-change events once per
                ' item. The final assignment after the loop leaves the matched index selected.
                chapa.SelectedIndex = indice
                If chapa.Text = texto Then
                    indice1 = indice
                End If
            Next
            chapa.SelectedIndex = indice1
        Else
            chapa.SelectedIndex = 0
        End If

        '----------------------------compara1-------------------------
        With compara1
            .DataSource = dsPadrao.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0
        ' The finish is found the same way. compara1 is bound to the same Padrao table but shows
        ' its acabamento column, and the match is sought among acab's items.
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim texto As String = compara1.Text
            a1 = acab.Items.Count
            For indice = 0 To a1 - 1
                acab.SelectedIndex = indice
                If acab.Text = texto Then
                    indice2 = indice
                End If
            Next
            acab.SelectedIndex = indice2
        Else
            acab.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' OK first saves the chosen thickness and finish as the new 'eletrocalha' defaults in Padrao,
    ''' so the next opening preselects them through the search in the load. It then writes the reply
    ''' files.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim strCon As String
        strCon = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim sco As New SqlCeConnection(strCon)
        ' The update changes every Padrao row with tipopeça 'eletrocalha', while the load reads
        ' only the first one. With several such rows, all of them get the same values.
        Dim q As String = "Update Padrao Set chapa= @chapa, acabamento= @acab where tipopeça = 'eletrocalha'"
        Dim sqlEdita As New SqlCeCommand(q, sco)
        sqlEdita.Parameters.AddWithValue("@chapa", chapa.Text)
        sqlEdita.Parameters.AddWithValue("@acab", acab.Text)
        If sco.State = ConnectionState.Closed Then
            sco.Open()
        End If
        sqlEdita.ExecuteNonQuery()
        sco.Close()

        'Resposta a NormeRel
        Dim caminho_file, pasta_arq As Object
        Dim fso, ff, resp
        Dim grava As Object

        pasta_arq = My.Application.Info.DirectoryPath & "\cancela.cfg"
        grava = CreateObject("Scripting.FileSystemObject")
        ' 0 in cancela.cfg together with 1 in pause.cfg marks the reply as accepted.
        ff = grava.CreateTextFile(pasta_arq, True)
        ff.WriteLine("0")
        ff.Close()

        pasta_arq = My.Application.Info.DirectoryPath & "\pause.cfg"
        ff = grava.CreateTextFile(pasta_arq, True)
        ff.WriteLine("1")
        ff.Close()

        ' resp2.dpc: the code, thickness and finish, in that order.
        pasta_arq = My.Application.Info.DirectoryPath & "\resp2.dpc"
        ff = grava.CreateTextFile(pasta_arq, True)
        ' When CONFIG.dpc was missing, codigo is Nothing and this first line goes out empty.
        ff.WriteLine(codigo)
        ff.WriteLine(chapa.Text)
        ff.WriteLine(acab.Text)
        ff.Close()

        ' resp.dpc is written after resp2.dpc, so its "OK" follows a finished reply.
        caminho_file = My.Application.Info.DirectoryPath & "\resp.dpc"
        fso = CreateObject("Scripting.FileSystemObject")
        resp = fso.CreateTextFile(caminho_file, True)
        resp.WriteLine("OK")
        resp.Close()

        Me.Close()
    End Sub
End Class
