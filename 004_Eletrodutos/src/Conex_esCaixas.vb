' Shows a selection form for one part, identified by the first line of CONFIG.dpc, and reports the
' user's choice through small text files in the program folder. On load the part code picks the
' picture and the size list. Confirm writes size, type and cover to resposta.cfg, writes 0 to
' cancela.cfg, then 1 to espera.cfg. Cancel writes 1 to cancela.cfg, then 1 to espera.cfg. In both
' handlers espera.cfg is written last.
Imports System.IO

Public Class ConexõesCaixas

    ''' <summary>
    ''' Part code shared by the load handler. It stays Nothing when CONFIG.dpc is missing or empty.
    ''' </summary>
    Dim codigo As String

    Private Sub ConexõesCaixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '------------------------------------------------------------------------------
        'LER O CÓDIGO DA PEÇA EM CONFIG.DPC
        Dim caminhoArquivoRead As String = Application.StartupPath & "\CONFIG.dpc"
        If File.Exists(caminhoArquivoRead) Then
            Dim aRead As StreamReader
            aRead = New StreamReader(caminhoArquivoRead)
            ' Only the first line is used. An empty file makes ReadLine return Nothing.
            Codigo = aRead.ReadLine()
            aRead.Close()
        End If

        ' Without CONFIG.dpc, codigo stays Nothing and the path ends in "\a.jpg"; a code without a
        ' picture shows none.
        Dim imagem As String = Application.StartupPath & "\IMAGENS\SELECT\" & codigo & "a.jpg"
        If File.Exists(imagem) Then
            ' Image.FromFile keeps the jpg locked until the image is disposed in FormClosed.
            PictureBox1.Image = System.Drawing.Image.FromFile(imagem)
        End If

        '-------------------------------------------------------------------------------
        'MEDIDAS
        LbMedida1.Items.Clear()
        ' These four codes offer only the 3/4 size and hide the cover choice. Every other code,
        ' Nothing included, gets the nine sizes.
        If codigo = "DP018" Or codigo = "DP019" Or codigo = "DP021" Or codigo = "DP022" Then
            LbMedida1.Items.Add("3/4")
            Me.CbTampa.Visible = False
        Else
            LbMedida1.Items.Add("1/2")
            LbMedida1.Items.Add("3/4")
            LbMedida1.Items.Add("1")
            LbMedida1.Items.Add("1 1/4")
            LbMedida1.Items.Add("1 1/2")
            LbMedida1.Items.Add("2")
            LbMedida1.Items.Add("2 1/2")
            LbMedida1.Items.Add("3")
            LbMedida1.Items.Add("4")
        End If

        '----------------------------------------------------------------------------------

        LbMedida1.SelectedIndex = 0
        ' CbTampa still selects its first item when hidden, so Confirm writes that text as the
        ' third line.
        CbTampa.SelectedIndex = 0
        CbTipo.SelectedIndex = 0

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim fso, f

        Dim finalTampa As String = CbTampa.Text

        ' Only this cover text is shortened, and the other texts are written unchanged.
        If finalTampa = "Tampa Cega" Then
            finalTampa = "Cega"
        End If

        '----------------CRIAR CONFIG------------


        Dim Caminho

        Caminho = My.Application.Info.DirectoryPath & "\resposta.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        ' Passing True overwrites any earlier file, so resposta.cfg always holds just the three
        ' latest lines: size, type, cover.
        f = fso.CreateTextFile(Caminho, True)

        f.WriteLine(LbMedida1.Text)
        f.WriteLine(CbTipo.Text)
        f.WriteLine(finalTampa)

        f.Close()

        '-----------------------------------------------------

        Dim Caminho2

        Caminho2 = My.Application.Info.DirectoryPath & "\cancela.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        f = fso.CreateTextFile(Caminho2, True)

        ' A 0 here marks a confirmed choice.
        f.WriteLine("0")
        f.Close()

        '------------------------------------------------------

        Caminho = My.Application.Info.DirectoryPath & "\espera.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        f = fso.CreateTextFile(Caminho, True)

        f.WriteLine("1")
        f.Close()

        Close()


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim fso, f

        '------------------------------------------------------

        Dim Caminho2

        Caminho2 = My.Application.Info.DirectoryPath & "\cancela.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        f = fso.CreateTextFile(Caminho2, True)

        ' Cancel leaves resposta.cfg untouched, so it may still hold an earlier answer.
        f.WriteLine("1")
        f.Close()

        '------------------------------------------------------

        Dim Caminho3

        Caminho3 = My.Application.Info.DirectoryPath & "\espera.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        f = fso.CreateTextFile(Caminho3, True)

        f.WriteLine("1")
        f.Close()

        Close()

    End Sub

    Private Sub ConexõesCaixas_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing releases the lock on the picture file.
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
    End Sub
End Class
