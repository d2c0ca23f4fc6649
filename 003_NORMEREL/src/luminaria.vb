''' <summary>
''' Lets the user pick one of four codes from a combo box, shows that code's image, and reports the
''' choice through small text files in the application directory. Each selection change reloads the
''' image folder from normerel.ini and then shows the image. Confirming writes "0" to cancela.cfg,
''' "1" to pause.cfg, and "OK" plus the code to resp.dpc. Cancelling writes "1" to both cfg files.
''' </summary>
Public Class luminaria
    ''' <summary>
    ''' cod holds the code for the current selection and is what Button1_Click writes out.
    ''' </summary>
    Dim esc, cod As String
    Dim qtde As Integer
    ''' <summary>
    ''' Filled from the first and second lines of normerel.ini. They keep their earlier values if
    ''' that file is missing.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String


    ''' <summary>
    ''' CreateTextFile with True overwrites any existing file, so each file holds just this one
    ''' line.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim FilePath As Object = My.Application.Info.DirectoryPath & "\cancela.cfg"

        Dim oFS As Object = CreateObject("Scripting.FileSystemObject")


        Dim oWrite As Object = oFS.CreateTextFile(FilePath, True)

        Dim oFile As Object
        oFile = oWrite

        oFile.WriteLine("1")

        oFile.Close()

        FilePath = My.Application.Info.DirectoryPath & "\pause.cfg"

        oFS = CreateObject("Scripting.FileSystemObject")
        oWrite = oFS.CreateTextFile(FilePath, True)

        oFile = oWrite

        oFile.WriteLine("1")

        oFile.Close()
        Me.Close()


    End Sub

    Private Sub luminaria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Moving from no selection to index 0 raises SelectedIndexChanged, so cod and the image
        ' are set before either button can be clicked.
        escolha.SelectedIndex = 0


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim FilePath As Object = My.Application.Info.DirectoryPath & "\cancela.cfg"

        Dim oFS As Object = CreateObject("Scripting.FileSystemObject")
        Dim oWrite As Object = oFS.CreateTextFile(FilePath, True)

        Dim oFile As Object
        oFile = oWrite

        oFile.WriteLine("0")

        oFile.Close()

        FilePath = My.Application.Info.DirectoryPath & "\pause.cfg"

        oFS = CreateObject("Scripting.FileSystemObject")
        oWrite = oFS.CreateTextFile(FilePath, True)

        oFile = oWrite

        oFile.WriteLine("1")

        oFile.Close()


        FilePath = My.Application.Info.DirectoryPath & "\resp.dpc"

        Dim oFSo As Object = CreateObject("Scripting.FileSystemObject")
        Dim oWr As Object = oFSo.CreateTextFile(FilePath, True)

        Dim oFi As Object

        oFi = oWr

        oFi.WriteLine("OK")

        oFi.WriteLine(cod)

        oFi.close()
        Me.Close()


    End Sub
   
    Private Sub escolha_SelectedIndexChanged(sender As Object, e As EventArgs) Handles escolha.SelectedIndexChanged

        esc = escolha.SelectedIndex
        ' An index outside 0 to 3 leaves cod unchanged.
        Select Case (esc)
            Case 0
                cod = "DP040"
            Case 1
                cod = "DP041"
            Case 2
                cod = "DP042"
            Case 3
                cod = "DP043"

        End Select

        Dim pat As String = Application.StartupPath
        qtde = Len(Application.StartupPath)
        qtde = qtde - 6
        Dim path As String = Mid(pat, 1, qtde)

        Dim arquivo As String = "C:\NORMEREL\normerel.ini"

        ' Verificando se o arquivo existe
        If System.IO.File.Exists(arquivo) Then
            ' Lendo o arquivo
            Dim sr As New System.IO.StreamReader(arquivo)

            caminho_support = sr.ReadLine()
            caminho_files = sr.ReadLine()

            ' Fechando o arquivo
            sr.Close()
        End If

        If Not String.IsNullOrEmpty(caminho_files) Then
            Dim anterior As Image = PictureBox1.Image
            ' For index 1 this loads caminho_files\Imagens\DP041a.jpg. FromFile throws if that
            ' file is absent.
            PictureBox1.Image = Image.FromFile(caminho_files & "\Imagens\" & cod & "a.jpg")
            ' The old image is disposed only after it is replaced, which frees the file it was
            ' loaded from.
            If anterior IsNot Nothing Then anterior.Dispose()
        End If
    End Sub

End Class
