Imports System.Data
Imports System.IO
Imports System.Data.SqlServerCe
Public Class junc2
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Code of the box being handled. Each handler reloads it from its own codN.dpc file, so when
    ''' that file is missing it keeps the value left by the previous handler call.
    ''' </summary>
    Dim codigo As String
    Dim aba As String
    Dim tipo As String


    ''' <summary>
    ''' First and second lines of C:\NORMEREL\normerel.ini, reread on every check-box change;
    ''' caminho_files is the folder under which Imagens holds the pictures.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String
    Dim qtde As Integer
    ''' <summary>
    ''' Codes shown by the four check boxes, taken during load from rows 0 to 3 of the query result
    ''' and also written to cod1.dpc to cod4.dpc.
    ''' </summary>
    Dim codigo1, codigo2, codigo3, codigo4 As String


    ''' <summary>
    ''' Runs on changes from the user and from code: load sets this box to True, and the other
    ''' handlers set it to False. The four handlers do the same steps and differ only in the file
    ''' number and which boxes they clear.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' cod1.dpc was written during load with codigo1, and only its first line is used.
        Dim arquivo1 As String = (Application.StartupPath & "\" & "cod1.dpc")
        If File.Exists(arquivo1) Then
            Dim arquivo_r1 As New StreamReader(arquivo1)
            Dim linha1 As String
            linha1 = arquivo_r1.ReadLine
            codigo = linha1
            arquivo_r1.Close()
        End If
        Dim teste As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim pasta As String = Mid(teste, 1, qtde)

        Dim filename As String = "C:\NORMEREL\normerel.ini"
        If File.Exists(filename) Then
            ' Store the file contents in a StreamReader.
            Dim fileReader As New StreamReader(filename)
            ' Line order in the ini file matters: the first line is the support path and the
            ' second is the files path. If the file is absent both keep their earlier values, and
            ' on the first call caminho_files is Nothing, so the image path below starts with
            ' \Imagens.
            caminho_support = fileReader.ReadLine
            caminho_files = fileReader.ReadLine

            fileReader.Close()
        End If
        ' The file reads above run even when the box is being cleared, but only a check acts on
        ' them. Clearing a box writes nothing and leaves resp2.dpc holding the last checked code.
        If CheckBox1.Checked = True Then
            Dim anterior As Image = PictureBox1.Image
            ' For example, code 1234 with files path D:\dados loads D:\dados\Imagens\1234a.jpg.
            ' Image.FromFile keeps the file open, so the old image is disposed only after the new
            ' one is assigned, which also keeps the PictureBox from drawing a disposed image.
            PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
            If anterior IsNot Nothing Then anterior.Dispose()
            Dim fd As Object
            Dim fs As Object
            Dim arquivo As Object
            arquivo = My.Application.Info.DirectoryPath & "\" & "resp2" & ".dpc"

            fs = CreateObject("Scripting.FileSystemObject")
            ' CreateTextFile with True overwrites the file, so resp2.dpc holds a single line with
            ' the most recently checked code.
            fd = fs.CreateTextFile(arquivo, True)
            fd.WriteLine(codigo)
            fd.close()

            ' Clearing the others makes the boxes behave like option buttons. Only a box that was
            ' checked changes state and fires its own handler, which then runs with Checked False
            ' and skips the image and file write.
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False

        End If


    End Sub

    ''' <summary>
    ''' Same steps as CheckBox1, reading cod2.dpc and clearing boxes 1, 3 and 4.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Dim arquivo1 As String = (Application.StartupPath & "\" & "cod2.dpc")
        If File.Exists(arquivo1) Then
            Dim arquivo_r1 As New StreamReader(arquivo1)
            Dim linha1 As String
            linha1 = arquivo_r1.ReadLine
            codigo = linha1
            arquivo_r1.Close()
        End If
        Dim teste As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim pasta As String = Mid(teste, 1, qtde)

        Dim filename As String = "C:\NORMEREL\normerel.ini"
        If File.Exists(filename) Then
            ' Store the file contents in a StreamReader.
            Dim fileReader As New StreamReader(filename)
            caminho_support = fileReader.ReadLine
            caminho_files = fileReader.ReadLine

            fileReader.Close()
        End If
        If CheckBox2.Checked = True Then
            Dim anterior As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
            If anterior IsNot Nothing Then anterior.Dispose()
            Dim fd As Object
            Dim fs As Object
            Dim arquivo As Object
            arquivo = My.Application.Info.DirectoryPath & "\" & "resp2" & ".dpc"

            fs = CreateObject("Scripting.FileSystemObject")
            fd = fs.CreateTextFile(arquivo, True)
            fd.WriteLine(codigo)
            fd.close()

            CheckBox1.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' Same steps as CheckBox1, reading cod3.dpc and clearing boxes 1, 2 and 4.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Dim arquivo1 As String = (Application.StartupPath & "\" & "cod3.dpc")
        If File.Exists(arquivo1) Then
            Dim arquivo_r1 As New StreamReader(arquivo1)
            Dim linha1 As String
            linha1 = arquivo_r1.ReadLine
            codigo = linha1
            arquivo_r1.Close()
        End If
        Dim teste As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim pasta As String = Mid(teste, 1, qtde)

        Dim filename As String = "C:\NORMEREL\normerel.ini"
        If File.Exists(filename) Then
            ' Store the file contents in a StreamReader.
            Dim fileReader As New StreamReader(filename)
            caminho_support = fileReader.ReadLine
            caminho_files = fileReader.ReadLine

            fileReader.Close()
        End If
        If CheckBox3.Checked = True Then
            Dim anterior As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
            If anterior IsNot Nothing Then anterior.Dispose()
            Dim fd As Object
            Dim fs As Object
            Dim arquivo As Object
            arquivo = My.Application.Info.DirectoryPath & "\" & "resp2" & ".dpc"

            fs = CreateObject("Scripting.FileSystemObject")
            fd = fs.CreateTextFile(arquivo, True)
            fd.WriteLine(codigo)
            fd.close()

            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox4.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' Same steps as CheckBox1, reading cod4.dpc and clearing boxes 1, 2 and 3.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        Dim arquivo1 As String = (Application.StartupPath & "\" & "cod4.dpc")
        If File.Exists(arquivo1) Then
            Dim arquivo_r1 As New StreamReader(arquivo1)
            Dim linha1 As String
            linha1 = arquivo_r1.ReadLine
            codigo = linha1
            arquivo_r1.Close()
        End If
        Dim teste As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim pasta As String = Mid(teste, 1, qtde)

        Dim filename As String = "C:\NORMEREL\normerel.ini"
        If File.Exists(filename) Then
            ' Store the file contents in a StreamReader.
            Dim fileReader As New StreamReader(filename)
            caminho_support = fileReader.ReadLine
            caminho_files = fileReader.ReadLine

            fileReader.Close()
        End If
        If CheckBox4.Checked = True Then
            Dim anterior As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
            If anterior IsNot Nothing Then anterior.Dispose()
            Dim fd As Object
            Dim fs As Object
            Dim arquivo As Object
            arquivo = My.Application.Info.DirectoryPath & "\" & "resp2" & ".dpc"

            fs = CreateObject("Scripting.FileSystemObject")
            fd = fs.CreateTextFile(arquivo, True)
            fd.WriteLine(codigo)
            fd.close()

            CheckBox1.Checked = False
            CheckBox3.Checked = False
            CheckBox2.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' Builds the four choices. The codN.dpc files must be written before CheckBox1 is checked at
    ''' the end, because its handler reads cod1.dpc.
    ''' </summary>
    Private Sub junc2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
     
        ' Only the first line of junc.dpc and tipo.dpc is used, and a missing file leaves aba or
        ' tipo as Nothing.
        Dim arquivo As String = (Application.StartupPath & "\" & "junc.dpc")
        If File.Exists(arquivo) Then
            ' Store the file contents in a StreamReader.
            Dim arquivo_r As New StreamReader(arquivo)
            Dim linha As String
            linha = arquivo_r.ReadLine
            aba = linha
            arquivo_r.Close()
        End If



        Dim arquivo0 As String = (Application.StartupPath & "\" & "tipo.dpc")
        If File.Exists(arquivo0) Then
            Dim arquivo_r0 As New StreamReader(arquivo0)
            Dim linha0 As String
            linha0 = arquivo_r0.ReadLine
            tipo = linha0
            arquivo_r0.Close()
        End If


        Dim p1 As String
        p1 = "Select DESCR,CODIGO,TITULO from JUNC where ABA=@aba and TIPO=@tipo"
        Dim connString As String
        connString = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As SqlServerCe.SqlCeConnection
        conn = New SqlServerCe.SqlCeConnection(connString)
        Dim dss As DataSet = New DataSet
        Dim da As New SqlCeDataAdapter(p1.ToString, conn)
        ' If() turns a missing aba or tipo into an empty string, so the query then matches rows
        ' whose ABA or TIPO is empty instead of binding Nothing.
        da.SelectCommand.Parameters.AddWithValue("@aba", If(aba, String.Empty))
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(tipo, String.Empty))
        conn.Open()
        da.Fill(dss, "JUNC")
        conn.Close()
        ' All the combo boxes are bound to the same DefaultView through the form's binding
        ' context, so they share one current row. Changing SelectedIndex on any of them moves the
        ' others, and descr.Text shows the DESCR of the row selected last.
        With titulo
            .DataSource = dss.Tables("JUNC").DefaultView
            .DisplayMember = "TITULO"
            .ValueMember = "TITULO"
        End With
        ' Assumes the query returned at least one row, and the form caption becomes the title of
        ' row 0.
        titulo.SelectedIndex = 0
        Me.Text = titulo.Text
        With cod1
            .DataSource = dss.Tables("JUNC").DefaultView
            .DisplayMember = "CODIGO"
            .ValueMember = "CODIGO"
        End With
        cod1.SelectedIndex = 0
        codigo1 = cod1.Text

        With descr
            .DataSource = dss.Tables("JUNC").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        descr.SelectedIndex = 0
        ' codigo1 is taken before cod2 is positioned, because that later selection moves every
        ' bound combo box, cod1 included.
        CheckBox1.Text = codigo1 & "-" & descr.Text

        With cod2
            .DataSource = dss.Tables("JUNC").DefaultView
            .DisplayMember = "CODIGO"
            .ValueMember = "CODIGO"
        End With
        ' Math.Min clamps to the last row. With two rows, cod3 and cod4 both pick index 1, so
        ' boxes 2 to 4 show the same code; with one row all four show row 0. This selection also
        ' moves descr to the same row.
        cod2.SelectedIndex = Math.Min(1, cod2.Items.Count - 1)
        codigo2 = cod2.Text
        CheckBox2.Text = codigo2 & "-" & descr.Text

        With cod3
            .DataSource = dss.Tables("JUNC").DefaultView
            .DisplayMember = "CODIGO"
            .ValueMember = "CODIGO"
        End With
        cod3.SelectedIndex = Math.Min(2, cod3.Items.Count - 1)
        codigo3 = cod3.Text
        CheckBox3.Text = codigo3 & "-" & descr.Text

        With cod4
            .DataSource = dss.Tables("JUNC").DefaultView
            .DisplayMember = "CODIGO"
            .ValueMember = "CODIGO"
        End With
        cod4.SelectedIndex = Math.Min(3, cod4.Items.Count - 1)
        codigo4 = cod4.Text
        CheckBox4.Text = codigo4 & "-" & descr.Text

        'determino o nome e o local(diretório) do arquivo
        Dim arquivo1 As Object
        ' Each code goes to its own file, which is overwritten every time the form loads; the
        ' check-box handlers read these files back.
        arquivo1 = My.Application.Info.DirectoryPath & "\" & "cod1.dpc"
      
        'Crio uma nova instância
        Dim objTS1 As Object
        'Create the object instance
        objTS1 = CreateObject("Scripting.FileSystemObject")

        'Crio efetivamente o arquivo
        Dim objArquivoTexto1 As Object
        'Passo a escrever no arquivo algum texto.
        objArquivoTexto1 = objTS1.CreateTextFile(arquivo1, True)

        objArquivoTexto1.WriteLine(codigo1)
        objArquivoTexto1.close()

        Dim arquivo2 As Object
        arquivo2 = My.Application.Info.DirectoryPath & "\" & "cod2.dpc"

        'Crio uma nova instância
        Dim objTS2 As Object
        'Create the object instance
        objTS2 = CreateObject("Scripting.FileSystemObject")

        'Crio efetivamente o arquivo
        Dim objArquivoTexto2 As Object
        'Passo a escrever no arquivo algum texto.
        objArquivoTexto2 = objTS2.CreateTextFile(arquivo2, True)

        objArquivoTexto2.WriteLine(codigo2)
        objArquivoTexto2.close()

        Dim arquivo3 As Object
        arquivo3 = My.Application.Info.DirectoryPath & "\" & "cod3.dpc"

        'Crio uma nova instância
        Dim objTS3 As Object
        'Create the object instance
        objTS3 = CreateObject("Scripting.FileSystemObject")

        'Crio efetivamente o arquivo
        Dim objArquivoTexto3 As Object
        'Passo a escrever no arquivo algum texto.
        objArquivoTexto3 = objTS3.CreateTextFile(arquivo3, True)

        objArquivoTexto3.WriteLine(codigo3)
        objArquivoTexto3.close()

        Dim arquivo4 As Object
        arquivo4 = My.Application.Info.DirectoryPath & "\" & "cod4.dpc"

        'Crio uma nova instância
        Dim objTS4 As Object
        'Create the object instance
        objTS4 = CreateObject("Scripting.FileSystemObject")

        'Crio efetivamente o arquivo
        Dim objArquivoTexto4 As Object
        'Passo a escrever no arquivo algum texto.
        objArquivoTexto4 = objTS4.CreateTextFile(arquivo4, True)

        objArquivoTexto4.WriteLine(codigo4)
        objArquivoTexto4.close()
        ' Setting Checked fires CheckBox1_CheckedChanged, which shows the image for row 0 and
        ' writes codigo1 to resp2.dpc, so a default choice exists even if the user clicks nothing.
        CheckBox1.Checked = True

    End Sub

    ''' <summary>
    ''' Writes 0 to cancela.cfg, 1 to pause.cfg and OK to resp.dpc, overwriting each file with that
    ''' single line, then closes the form. The chosen code is not written here; resp2.dpc already
    ''' holds it from the last checked box.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim arquivo As Object
        Dim arquivo1 As Object
        arquivo = My.Application.Info.DirectoryPath & "\" & "cancela.cfg"

        'Crio uma nova instância
        Dim objTS As Object
        'Create the object instance
        objTS = CreateObject("Scripting.FileSystemObject")

        'Crio efetivamente o arquivo
        Dim objArquivoTexto As Object
        'Passo a escrever no arquivo algum texto.
        objArquivoTexto = objTS.CreateTextFile(arquivo, True)

        objArquivoTexto.WriteLine("0")
        objArquivoTexto.Close()

        arquivo = My.Application.Info.DirectoryPath & "\" & "pause.cfg"

        'Crio uma nova instância
        objTS = CreateObject("Scripting.FileSystemObject")

        'Passo a escrever no arquivo algum texto.
        objArquivoTexto = objTS.CreateTextFile(arquivo, True)

        objArquivoTexto.WriteLine("1")
        objArquivoTexto.Close()

        arquivo1 = My.Application.Info.DirectoryPath & "\" & "resp.dpc"

        'Crio uma nova instância
        objTS = CreateObject("Scripting.FileSystemObject")

        'Crio efetivamente o arquivo
        Dim objArquivoTexto1 As Object
        'Passo a escrever no arquivo algum texto.
        objArquivoTexto1 = objTS.CreateTextFile(arquivo1, True)

        objArquivoTexto1.WriteLine("OK")
        objArquivoTexto1.close()


        ' The three files are closed before the form closes, so their contents are complete once
        ' the form is gone.
        Me.Close()

    End Sub


End Class
