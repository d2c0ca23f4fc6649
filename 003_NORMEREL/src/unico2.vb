' Shows one part and lets the user choose its sheet (chapa) and finish (acabamento) for the
' 'aceperf' piece type. On load, the part code comes from CONFIG.dpc beside the executable and two
' folder paths come from C:\NORMEREL\normerel.ini. Lists are then filled from LORMETRA.SDF, and
' the chapa and acab combos are preselected from the values stored in Padrao. Button1 saves the
' chosen pair to Padrao, writes resp2.dpc and then resp.dpc, and closes the form. FormClosed
' disposes the image that Load created.
Imports System.Data.SqlServerCe
Imports System.IO

Public Class unico2
    Dim conn As New SqlCeConnection
    Dim codigo As String
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer

    ''' <summary>
    ''' The order of steps matters: codigo must be read before the image path and the product query
    ''' use it. If CONFIG.dpc or normerel.ini is missing, the matching fields stay Nothing, and the
    ''' image path is built from empty parts.
    ''' </summary>
    Private Sub unico2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Descobrindo o ultimo códig usado
        Dim arq As String = Application.StartupPath & "\CONFIG.dpc"
        If File.Exists(arq) Then
            Dim r As StreamReader = New StreamReader(arq)
            codigo = r.ReadLine
            r.Close()
        End If

        Dim direta As String
        Dim pasta As String
        direta = Application.StartupPath
        ' Drops the last 6 characters of the startup path. For example, "C:\App\bin\Debug" has 16
        ' characters, so the first 10 are kept and pasta becomes "C:\App\bin".
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        pasta = Mid(direta, 1, qtde)

        'Descobrindo as rotas do normerel
        Dim ini As String = "C:\NORMEREL\normerel.ini"
        If File.Exists(ini) Then
            ' The first line of the ini is the support folder and the second is the files folder.
            Dim s As StreamReader = New StreamReader(ini)
            caminho_support = s.ReadLine
            caminho_files = s.ReadLine
            s.Close()
        End If

        ' With caminho_files "D:\Files" and codigo "123", this opens "D:\Files\Imagens\123a.jpg".
        ' Copying it into a new Bitmap lets Using release the file, and the PictureBox keeps only
        ' the copy.
        Using img As Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
            Me.PictureBox1.Image = New Bitmap(img)
        End Using

        '*****************Descricao da Peça********************

        Dim strCon0 As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim scoDados As New SqlCeConnection(strCon0)
        Dim q0 As String = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim dsDados As New DataSet()
        Dim dadDados As SqlCeDataAdapter

        dadDados = New SqlCeDataAdapter(q0.ToString(), scoDados)
        ' When no code was read, an empty string is passed instead of Nothing.
        dadDados.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        scoDados.Open()
        dadDados.Fill(dsDados, "PRODUTOS")
        scoDados.Close()
        With ListBox1
            .DataSource = dsDados.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' This needs at least one matching product row, because index 0 must exist.
        ListBox1.SelectedIndex = 0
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

        chapa.SelectedIndex = 0
        acab.SelectedIndex = 0

        '******************Graus********************

        Dim strConb As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim scoGraus As New SqlCeConnection(strConb)
        Dim q As String = "Select chapa,acabamento from Padrao where tipopeça='aceperf'"
        Dim dsGraus As New DataSet()
        Dim adpGraus As SqlCeDataAdapter
        Dim a1, indice, indice1, indice2 As Integer

        adpGraus = New SqlCeDataAdapter(q.ToString(), scoGraus)
        scoGraus.Open()
        adpGraus.Fill(dsGraus, "Padrao")
        scoGraus.Close()


        '----------------------------compara------------------
        With compara
            .DataSource = dsGraus.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With


        ' The first Padrao row supplies the stored sheet.
        compara.SelectedIndex = 0
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim texto As String = compara.Text
            a1 = chapa.Items.Count
            ' Each sheet is selected in turn, and the last index whose text matches is remembered.
            ' With items "1mm", "2mm", "3mm" and a stored value of "2mm", indice1 becomes 1. If
            ' nothing matches, indice1 stays 0.
            For indice = 0 To a1 - 1
                chapa.SelectedIndex = indice
                If chapa.Text = texto Then
                    indice1 = indice
                End If
            Next
            chapa.SelectedIndex = indice1
        Else
            chapa.SelectedIndex = 0
        End If

        '----------------------------fim------------------------

        '----------------------------compara1-------------------------
        With compara1
            .DataSource = dsGraus.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        ' The first Padrao row also supplies the stored finish, which is matched against acab the
        ' same way.
        compara1.SelectedIndex = 0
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
        '---------------------------fim-------------------------------
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim strCon As String
        strCon = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim sco As New SqlCeConnection(strCon)
        ' Every Padrao row with tipopeça 'aceperf' gets the chosen sheet and finish.
        Dim q As String = "Update Padrao Set chapa= @chapa, acabamento= @acab where tipopeça = 'aceperf'"
        Dim sqlEdita As New SqlCeCommand(q, sco)
        sqlEdita.Parameters.AddWithValue("@chapa", chapa.Text)
        sqlEdita.Parameters.AddWithValue("@acab", acab.Text)
        If sco.State = ConnectionState.Closed Then
            sco.Open()
        End If
        sqlEdita.ExecuteNonQuery()
        sqlEdita.Dispose()
        sco.Close()
        sco.Dispose()

        'Resposta a NormeRel
        Dim caminho_file, pasta_arq As Object
        Dim fso, ff, resp
        Dim grava As Object

        ' resp2.dpc is overwritten each time and holds three lines in order: code, sheet, finish.
        pasta_arq = My.Application.Info.DirectoryPath & "\resp2.dpc"
        grava = CreateObject("Scripting.FileSystemObject")
        ff = grava.CreateTextFile(pasta_arq, True)
        ff.WriteLine(codigo)
        ff.WriteLine(chapa.Text)
        ff.WriteLine(acab.Text)
        ff.Close()

        ' resp.dpc, holding "OK", is written only after resp2.dpc has been closed.
        caminho_file = My.Application.Info.DirectoryPath & "\resp.dpc"
        fso = CreateObject("Scripting.FileSystemObject")
        resp = fso.CreateTextFile(caminho_file, True)
        resp.WriteLine("OK")
        resp.Close()

        Me.Close()
    End Sub

    Private Sub unico2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Frees the bitmap copy made in Load; the image file itself was already released there.
        If Me.PictureBox1.Image IsNot Nothing Then
            Me.PictureBox1.Image.Dispose()
        End If
    End Sub
End Class
