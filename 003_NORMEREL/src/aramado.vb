' Shows a dialog for choosing the settings of an aramado piece and hands the choices back through
' files. On load it reads a code from CONFIG.dpc and two folders from C:\NORMEREL\normerel.ini,
' shows that code's image, and fills list controls from LORMETRA.SDF. It then preselects gauge,
' finish, width and aba from the saved Padrao row. Changing the width rebuilds the aba choices, so
' the width must be restored before the aba. Confirming writes cancela.cfg, pause.cfg and resp.dpc
' and saves the choices back to Padrao, while cancelling writes only the two .cfg files.
Imports System.Data.OleDb
Imports System.Data.DataSet
Imports System.Data.SqlServerCe
Imports System.IO


Public Class aramado

    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Filled from the first line of CONFIG.dpc, both on load and again on confirm; it names the
    ''' image shown in PictureBox1.
    ''' </summary>
    Dim codigo As String
    ''' <summary>
    ''' Filled from the first and second lines of normerel.ini. Both stay Nothing if that file is
    ''' missing.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer


    Private Sub aramado_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim db1 As String
        CheckBox1.Checked = False
        aba.SelectedIndex = 0

        db1 = Application.StartupPath & "\CONFIG.dpc"

        If System.IO.File.Exists(db1) = True Then
            Dim objReader As New System.IO.StreamReader(db1)
            codigo = objReader.ReadLine()
            objReader.Close()
        End If

        Dim pr As String = Application.StartupPath

        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim prr As String = Mid(pr, 1, qtde)

        Dim dpcini As String = "C:\NORMEREL\normerel.ini"
        If System.IO.File.Exists(dpcini) = True Then
            Dim objReader As New System.IO.StreamReader(dpcini)
            caminho_support = objReader.ReadLine()
            caminho_files = objReader.ReadLine()
            objReader.Close()
        End If
        ' Needs both files read above. If the ini was absent the path becomes
        ' "\Imagens\<codigo>.jpg", and Image.FromFile throws when no file is there.
        PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & ".jpg")

        'LISTA DE PERFIS
        Dim strConn As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conLormetra As SqlCeConnection
        conLormetra = New SqlCeConnection(strConn)

        Dim strsql As String
        Dim da As SqlCeDataAdapter
        ' ListBox1 and ListBox2 are bound to the same DefaultView, so within the form's
        ' BindingContext they share one position. Selecting row 0 in one leaves Descr and compr
        ' showing the description and length of the same row.
        strsql = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO='DP900'"
        Dim DS As DataSet = New DataSet
        da = New SqlCeDataAdapter(strsql.ToString, conLormetra)
        conLormetra.Open()
        da.Fill(DS, "PRODUTOS")
        conLormetra.Close()
        With ListBox1
            .DataSource = DS.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Setting SelectedIndex to 0 throws if the query returned no rows, and the same holds for
        ' each list filled below.
        ListBox1.SelectedIndex = 0

        Descr.Text = ListBox1.Text

        With ListBox2
            .DataSource = DS.Tables("PRODUTOS").DefaultView
            .DisplayMember = "COMPR"
            .ValueMember = "COMPR"
        End With
        ListBox2.SelectedIndex = 0

        compr.Text = ListBox2.Text


        'LISTA DE LARGURAS
        strConn = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conLormetra = New SqlCeConnection(strConn)
        ' POS and SEQ only fix the order of the choices; only the LARG and CHAPA columns are shown
        ' and returned.
        strsql = "Select distinct LARG,POS from aramlarg order by POS"
        Dim DS2 As DataSet = New DataSet
        da = New SqlCeDataAdapter(strsql.ToString, conLormetra)
        conLormetra.Open()
        da.Fill(DS2, "aramlarg")
        conLormetra.Close()
        With larg
            .DataSource = DS2.Tables("aramlarg").DefaultView
            .DisplayMember = "LARG"
            .ValueMember = "LARG"
        End With
        ' Setting larg.SelectedIndex fires larg_SelectedIndexChanged, which already rebuilds the
        ' aba items here.
        larg.SelectedIndex = 0

        'LISTA DE ACABAMENTO
        acab.SelectedIndex = 0


        'LISTA DE BITOLA
        strConn = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conLormetra = New SqlCeConnection(strConn)
        strsql = "Select CHAPA,SEQ from Bitola order by SEQ"
        Dim DS3 As DataSet = New DataSet
        da = New SqlCeDataAdapter(strsql.ToString, conLormetra)
        conLormetra.Open()
        da.Fill(DS3, "Bitola")
        conLormetra.Close()
        With bitola
            .DataSource = DS3.Tables("Bitola").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        bitola.SelectedIndex = 0


        'LISTA DE CORREÇÃO
        strConn = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        conLormetra = New SqlCeConnection(strConn)
        ' Reads the saved defaults for this piece type. The four compara controls share this view,
        ' and each reads only row 0, so extra matching rows are ignored.
        strsql = "Select chapa,acabamento,largura,aba from Padrao where tipopeça='aramado'"
        Dim DS4 As DataSet = New DataSet
        da = New SqlCeDataAdapter(strsql.ToString, conLormetra)
        conLormetra.Open()
        da.Fill(DS4, "Padrao")
        conLormetra.Close()
        With compara
            .DataSource = DS4.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        compara.SelectedIndex = 0
        ' Restores the saved gauge by visiting every item in bitola. posição2 keeps the last index
        ' whose text equals the saved value. If nothing matches it stays 0, so the first gauge is
        ' selected.
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim desc As String = compara.Text
            Dim quantos As Integer = bitola.Items.Count
            Dim posição As Integer
            Dim posição2 As Integer
            For posição = 0 To quantos - 1
                bitola.SelectedIndex = posição
                Dim vr As String = bitola.Text
                If vr = desc Then
                    posição2 = posição
                End If

            Next
            bitola.SelectedIndex = posição2
        Else
            bitola.SelectedIndex = 0
        End If

        With compara1
            .DataSource = DS4.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0
        ' Finish is restored the same way, against acab's fixed design-time items.
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim desc As String = compara1.Text
            Dim quantos As Integer = acab.Items.Count
            Dim posição As Integer
            Dim posição2 As Integer
            For posição = 0 To quantos - 1
                acab.SelectedIndex = posição
                Dim vr As String = acab.Text
                If vr = desc Then
                    posição2 = posição
                End If

            Next

            acab.SelectedIndex = posição2
        Else
            acab.SelectedIndex = 0
        End If

        With compara2
            .DataSource = DS4.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara2.SelectedIndex = 0
        ' Each larg.SelectedIndex assignment in this loop fires the width handler, so aba is
        ' rebuilt once per item. The final assignment leaves aba holding the choices for the
        ' restored width.
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim desc As String = compara2.Text
            Dim quantos As Integer = larg.Items.Count
            Dim posição As Integer
            Dim posição2 As Integer
            For posição = 0 To quantos - 1
                larg.SelectedIndex = posição
                Dim vr As String = larg.Text
                If vr = desc Then
                    posição2 = posição
                End If

            Next

            larg.SelectedIndex = posição2
        Else
            larg.SelectedIndex = 0
        End If

        With compara3
            .DataSource = DS4.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara3.SelectedIndex = 0
        ' Must run after the width is restored, because the width handler clears aba. Example: a
        ' saved width of "75" leaves aba holding only "50", so a saved aba of "100" finds no match
        ' and index 0 ("50") is kept.
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim desc As String = compara3.Text
            Dim quantos As Integer = aba.Items.Count
            Dim posição As Integer
            Dim posição2 As Integer
            For posição = 0 To quantos - 1
                aba.SelectedIndex = posição
                Dim vr As String = aba.Text
                If vr = desc Then
                    posição2 = posição
                End If

            Next

            aba.SelectedIndex = posição2
        Else
            aba.SelectedIndex = 0
        End If

    End Sub

    Private Sub larg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles larg.SelectedIndexChanged

        ' Width "75" allows only aba 50, and any other width allows 50 or 100. Each rebuild resets
        ' the selected aba to 50.
        If Not larg.Text = "75" Then
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.Items.Add("100")
            aba.SelectedIndex = 0
        Else
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Repeats the same rebuild on a plain click, so clicking the width list resets aba to 50 even
    ''' when the width did not change.
    ''' </summary>
    Private Sub larg_click(sender As Object, e As EventArgs) Handles larg.Click

        If Not larg.Text = "75" Then
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.Items.Add("100")
            aba.SelectedIndex = 0
        Else
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.SelectedIndex = 0
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'SE O USUÀRIO ACEITAR AS CONFIGURAÇÕES
        Dim cancela As Object, pause As Object
        ' CreateTextFile with True overwrites any existing file. "0" here marks the dialog as
        ' accepted, while Button2 writes "1".
        Dim caminho2 As Object = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
        cancela = CreateObject("Scripting.FileSystemObject")
        cancela = cancela.CreateTextFile(caminho2, True)
        cancela.WriteLine("0")
        Call cancela.Close()

        caminho2 = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
        pause = CreateObject("Scripting.FileSystemObject")
        pause = pause.CreateTextFile(caminho2, True)
        pause.WriteLine("1")
        Call pause.Close()

        Dim config As String = Application.StartupPath & "\config.dpc"
        If System.IO.File.Exists(config) = True Then
            Dim objReader As New System.IO.StreamReader(config)
            codigo = objReader.ReadLine()
            objReader.Close()
        End If

        Dim out As Object
        ' Seven lines are written in a fixed order: "OK", gauge, the CheckBox1 flag (1 or 0),
        ' length, finish, width, aba. Position is the only thing that identifies each value.
        Dim arquivo As Object = My.Application.Info.DirectoryPath & "\" & "resp.dpc"

        out = CreateObject("Scripting.FileSystemObject")
        out = out.CreateTextFile(arquivo, True)
        out.WriteLine("OK")
        out.WriteLine(bitola.Text)

        If CheckBox1.Checked = True Then
            out.WriteLine("1")
        Else
            out.WriteLine("0")
        End If

        ' compr.Text is written even when CheckBox1 has disabled compr; the preceding flag line is
        ' the only thing that marks that case.
        out.WriteLine(compr.Text)
        out.WriteLine(acab.Text)
        out.WriteLine(larg.Text)
        out.WriteLine(aba.Text)

        Call out.Close()

        'GRAVA NO SDF A ÚLTIMA CHAPA
        Dim strConn1 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conLormetra As New SqlCeConnection(strConn1)
        Dim grava As String
        ' Parameterized update of every Padrao row for this piece type, so the next load
        ' preselects these same values.
        grava = "Update Padrao Set chapa= @chapa, acabamento= @acabamento, aba=@aba, largura= @largura where tipopeça = 'aramado'"
        Dim cmd3 As New SqlCeCommand(grava, conLormetra)
        cmd3.Parameters.AddWithValue("@chapa", bitola.Text)
        cmd3.Parameters.AddWithValue("@acabamento", acab.Text)
        cmd3.Parameters.AddWithValue("@aba", aba.Text)
        cmd3.Parameters.AddWithValue("@largura", larg.Text)
        If conLormetra.State = ConnectionState.Closed Then
            conLormetra.Open()
        End If
        cmd3.ExecuteNonQuery()
        conLormetra.Close()
        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'SE O USUÁRIO DESISTIR DA CONFIGURAÇÃO.
        Dim cancela As Object, pause As Object
        ' Cancel path: it writes "1" to cancela.cfg and the same pause flag as Button1, but it
        ' neither writes resp.dpc nor updates Padrao.
        Dim caminho2 As Object = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"
        cancela = CreateObject("Scripting.FileSystemObject")
        cancela = cancela.CreateTextFile(caminho2, True)
        cancela.WriteLine("1")
        Call cancela.Close()

        caminho2 = My.Application.Info.DirectoryPath & "\" & "pause.cfg"
        pause = CreateObject("Scripting.FileSystemObject")
        pause = pause.CreateTextFile(caminho2, True)
        pause.WriteLine("1")
        Call pause.Close()
        Me.Close()

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box disables the length field and its label, and unchecking enables both
        ' again.
        If CheckBox1.Checked = True Then
            compr.Enabled = False
            Label1.Enabled = False
        Else
            compr.Enabled = True
            Label1.Enabled = True
        End If
    End Sub
End Class
