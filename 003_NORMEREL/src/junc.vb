' Lets the user pick one of two profile codes for a junction, shows that profile's picture, and
' hands the choice to another program through small text files. On load, junc_Load reads the tab
' and type from junc.dpc and tipo.dpc, queries the JUNC table in LORMETRA.SDF, and writes the
' first and second codes to cod1.dpc and cod2.dpc. It then checks CheckBox1. The two checkbox
' handlers read those files back, so the files must exist before the first handler runs. Each
' selection writes resp2.dpc, and Button1 writes cancela.cfg, pause.cfg and resp.dpc before
' closing the form.
Imports System.Data.SqlServerCe
Imports System.IO
Public Class junc

    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Holds the code last read from cod1.dpc or cod2.dpc, so it always matches the checkbox that
    ''' fired most recently.
    ''' </summary>
    Dim codigo As String                                      'CODIGO DO PERFIL ESCOLHIDO
    Dim aba As String
    Dim tipo As String
    ''' <summary>
    ''' These fields keep their earlier values between calls, so if normerel.ini is missing the last
    ''' paths read are used; before any read they are Nothing.
    ''' </summary>
    Dim caminho_support As String                                            'DIRETORIO DE SUPORTE(SOLIDWORKS)
    Dim caminho_files As String                                            'DIRETORIO DOS ARQUIVOS (LISTA DE PERFIS)
    Dim qtde As Integer
    Dim codigo1 As String
    Dim codigo2 As String


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        Dim objECodigo As String
        objECodigo = Application.StartupPath + "\cod1.dpc"
        Dim texto As String
        Dim strread As StreamReader
        Dim strRead1 As StreamReader

        ' If cod1.dpc is missing, codigo keeps whatever value it had before.
        If File.Exists(objECodigo) Then
            strread = New StreamReader(objECodigo)
            codigo = strread.ReadLine()
            strread.Close()
        End If

        Dim path As String
        path = Application.StartupPath
        ' Mid throws if the length is negative, so a startup path shorter than six characters
        ' fails here; for example, a length of 15 gives 9 characters.
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        texto = Mid(path, 1, qtde)

        Dim objIni As String
        objIni = "C:\NORMEREL\normerel.ini"

        If File.Exists(objIni) Then
            strRead1 = New StreamReader(objIni)
            ' The first line of normerel.ini is the support directory and the second is the files
            ' directory.
            caminho_support = strRead1.ReadLine
            caminho_files = strRead1.ReadLine
            strRead1.Close()
        End If

        If CheckBox1.Checked = True Then
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            ' The image path is built as files directory + \Imagens\ + code + a.jpg; for example,
            ' code 123 gives <files>\Imagens\123a.jpg.
            PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" + codigo + "a.jpg")

            Dim File = My.Application.Info.DirectoryPath & "\resp2.dpc"
            Dim Dialog = CreateObject("Scripting.FileSystemObject")
            ' The True argument overwrites resp2.dpc, so it holds only the latest chosen code.
            Dim wrt = Dialog.CreateTextFile(File, True)
            wrt.WriteLine(codigo)
            wrt.close()
            ' The two checkboxes act as a pair. Checking this one clears CheckBox2, and that
            ' handler then sets CheckBox1 to True, which is already True and raises no further
            ' event. Unchecking this one checks CheckBox2, which writes its own code instead.
            ' Either way exactly one box stays checked.
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of CheckBox1_CheckedChanged, but it reads cod2.dpc. It also writes to resp2.dpc, so
    ''' the consumer sees one file whichever box is chosen.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Dim objECodigo As String
        objECodigo = Application.StartupPath + "\cod2.dpc"
        Dim texto As String
        Dim strread As StreamReader
        Dim strRead1 As StreamReader

        If File.Exists(objECodigo) Then
            strread = New StreamReader(objECodigo)
            codigo = strread.ReadLine()
            strread.Close()
        End If

        Dim path As String
        path = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        texto = Mid(path, 1, qtde)

        Dim objIni As String
        objIni = "C:\NORMEREL\normerel.ini"

        If File.Exists(objIni) Then
            strRead1 = New StreamReader(objIni)
            caminho_support = strRead1.ReadLine
            caminho_files = strRead1.ReadLine
            strRead1.Close()
        End If

        If CheckBox2.Checked = True Then
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Image.FromFile(caminho_files + "\Imagens\" + codigo + "a.jpg")

            Dim File = My.Application.Info.DirectoryPath & "\resp2.dpc"
            Dim Dialog = CreateObject("Scripting.FileSystemObject")
            Dim wrt = Dialog.CreateTextFile(File, True)
            wrt.WriteLine(codigo)
            wrt.close()
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub junc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objECodigo As String
        objECodigo = Application.StartupPath + "\junc.dpc"

        Dim strread As StreamReader
        Dim strRead1 As StreamReader


        If System.IO.File.Exists(objECodigo) Then
            strread = New StreamReader(objECodigo)
            aba = strread.ReadLine()
            strread.Close()
        End If

        Dim objETipo As String
        objETipo = Application.StartupPath + "\tipo.dpc"

        If System.IO.File.Exists(objETipo) Then
            strRead1 = New StreamReader(objETipo)
            tipo = strRead1.ReadLine()
            strRead1.Close()
        End If


        '       Carrega dados da tabela
        '--------------------------------------------------------------------------------
        Dim connStr As String = "data source=" + Application.StartupPath + "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connStr)
        Dim sqlStr As String = "Select DESCR,CODIGO,TITULO from JUNC where ABA=@aba and TIPO=@tipo"
        Dim ds As DataSet = New DataSet()
        Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sqlStr.ToString, conn)
        ' A missing junc.dpc or tipo.dpc leaves the field Nothing, and it is then sent as an empty
        ' string instead of a null parameter.
        da.SelectCommand.Parameters.AddWithValue("@aba", If(aba, ""))
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(tipo, ""))
        conn.Open()
        da.Fill(ds, "JUNC")
        conn.Close()

        '   Carrega lista de Titulo
        '--------------------------------------------------------------------------------
        With titulo
            .DataSource = ds.Tables("JUNC").DefaultView
            .DisplayMember = "TITULO"
            .ValueMember = "TITULO"
        End With
        ' If the query returns no rows, setting index 0 throws, so the rest of the load never
        ' runs.
        titulo.SelectedIndex = 0

        Me.Text = titulo.Text

        '   Carrega lista de Codigos - 1 perfil
        '--------------------------------------------------------------------------------
        With cod1
            ' Every list here is bound to the same DefaultView, so they share one binding
            ' position. Moving one list moves the others too.
            .DataSource = ds.Tables("JUNC").DefaultView
            .DisplayMember = "CODIGO"
            .ValueMember = "CODIGO"
        End With
        cod1.SelectedIndex = 0
        ' The first code is captured now, before cod2 moves the shared position to row 1.
        codigo1 = cod1.Text

        '   Carrega lista de Descriçoes
        '--------------------------------------------------------------------------------
        With descr
            .DataSource = ds.Tables("JUNC").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        descr.SelectedIndex = 0
        CheckBox1.Text = codigo1 + "-" + descr.Text

        '   Carrega lista de Codigos -2 Perfil
        '--------------------------------------------------------------------------------
        With cod2
            .DataSource = ds.Tables("JUNC").DefaultView
            .DisplayMember = "CODIGO"
            .ValueMember = "CODIGO"
        End With
        ' With two or more rows this selects row 1; with exactly one row it selects row 0, so both
        ' checkboxes offer the same code.
        cod2.SelectedIndex = Math.Min(1, cod2.Items.Count - 1)
        codigo2 = cod2.Text

        ' Because of the shared position, descr now shows the description of the row cod2
        ' selected, not the one used for CheckBox1.
        CheckBox2.Text = codigo2 + "-" + descr.Text

        ' These files must be written before CheckBox1 is checked below, because its handler reads
        ' cod1.dpc.
        Dim File = My.Application.Info.DirectoryPath & "\cod1.dpc"
        Dim Dialog = CreateObject("Scripting.FileSystemObject")
        Dim wrt = Dialog.CreateTextFile(File, True)
        wrt.WriteLine(codigo1)
        wrt.close()

        Dim File2 = My.Application.Info.DirectoryPath & "\cod2.dpc"
        Dim Dialog2 = CreateObject("Scripting.FileSystemObject")
        Dim wrt2 = Dialog2.CreateTextFile(File2, True)
        wrt2.WriteLine(codigo2)
        wrt2.close()

        ' Setting this to True raises CheckBox1_CheckedChanged. That shows the first profile's
        ' image, writes resp2.dpc and clears CheckBox2.
        CheckBox1.Checked = True

    End Sub

    ''' <summary>
    ''' Confirms the choice by writing three flag files, each overwritten, and then closes the form:
    ''' cancela.cfg gets 0, pause.cfg gets 1 and resp.dpc gets OK.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim File = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim Dialog = CreateObject("Scripting.FileSystemObject")
        Dim wrt = Dialog.CreateTextFile(File, True)
        wrt.WriteLine("0")
        wrt.Close()


        Dim File1 = My.Application.Info.DirectoryPath & "\pause.cfg"
        Dim Dialog1 = CreateObject("Scripting.FileSystemObject")
        Dim wrt1 = Dialog1.CreateTextFile(File1, True)
        wrt1.WriteLine("1")
        wrt1.Close()

        Dim File2 = My.Application.Info.DirectoryPath & "\resp.dpc"
        Dim Dialog2 = CreateObject("Scripting.FileSystemObject")
        Dim wrt2 = Dialog2.CreateTextFile(File2, True)
        wrt2.WriteLine("OK")
        wrt2.close()


        Me.Close()
    End Sub
End Class
