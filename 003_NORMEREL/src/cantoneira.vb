''' <summary>
''' A form for picking a width and a matching thickness, which writes the choice to files in the
''' application folder. Selecting a width in ListBox1 calls escolha, which refills ListBox2 with the
''' thicknesses offered for that width and selects the first. Button1 writes "0" to cancela.cfg and
''' "1" to pause.cfg, writes the selections to resp.dpc, then closes the form. Checking CheckBox1
''' disables the compr field and its label.
''' </summary>
Public Class cantoneira

    Private Function escolha(ByVal rec1 As Object)
        Dim li As String
        Dim larg As String

        ' The last character of the text, the inch mark, is cut off before matching. For example,
        ' "1 1/2""" becomes "1 1/2".
        li = Len(rec1)
        larg = Mid(rec1, 1, li - 1)
        ListBox2.Items.Clear()
        Select Case larg
            Case "1"
                ListBox2.Items.Add("3/16""")
                ListBox2.Items.Add("1/4""")
            Case "1 1/4"
                ListBox2.Items.Add("3/16""")
                ListBox2.Items.Add("1/4""")
            Case "1 1/2"
                ListBox2.Items.Add("3/16""")
                ListBox2.Items.Add("1/4""")
            Case "2"
                ListBox2.Items.Add("1/4""")
                ListBox2.Items.Add("5/16""")
                ListBox2.Items.Add("3/8""")
            Case "2 1/2"
                ListBox2.Items.Add("1/4""")
                ListBox2.Items.Add("5/16""")
                ListBox2.Items.Add("3/8""")
            Case "3"
                ListBox2.Items.Add("1/4""")
                ListBox2.Items.Add("5/16""")
                ListBox2.Items.Add("3/8""")
                ListBox2.Items.Add("1/2""")
            Case "4"
                ListBox2.Items.Add("1/4""")
                ListBox2.Items.Add("5/16""")
                ListBox2.Items.Add("3/8""")
                ListBox2.Items.Add("1/2""")
        End Select
        ' Selecting the first thickness gives ListBox2.Text a value for Button1 to read.
        ListBox2.SelectedIndex = 0

    End Function


    Private Sub cantoneira_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged. That fills ListBox2 through escolha
        ' before the user does anything.
        ListBox1.SelectedIndex = 0
        acab.SelectedIndex = 0
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            compr.Enabled = False
            Label1.Enabled = False
        Else
            compr.Enabled = True
            Label1.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim resp As Object
        Dim fsoResp As Object
        Dim cfg As Object
        Dim arquivo As Object = My.Application.Info.DirectoryPath + "\cancela.cfg"
        Dim arquivoResp As Object
        Dim fso As Object = CreateObject("Scripting.FileSystemObject")
        Dim li As String
        Dim i As String
        Dim larg As String
        Dim esp As String

        ' The True argument makes CreateTextFile replace any existing file, so each click
        ' overwrites cancela.cfg and then pause.cfg.
        cfg = fso.CreateTextFile(arquivo, True)
        cfg.WriteLine("0")
        cfg.Close()

        arquivo = My.Application.Info.DirectoryPath + "\pause.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        cfg = fso.CreateTextFile(arquivo, True)
        cfg.WriteLine("1")
        cfg.Close()

        li = Len(ListBox1.Text)
        i = Len(ListBox2.Text)

        ' The trailing inch mark is dropped from both selections, so "2""" is written as "2".
        larg = Mid(ListBox1.Text, 1, li - 1)
        esp = (Mid(ListBox2.Text, 1, i - 1))

        arquivoResp = My.Application.Info.DirectoryPath + "\resp.dpc"
        fsoResp = CreateObject("Scripting.FileSystemObject")
        ' resp.dpc gets one item per line: OK, width, thickness, 1 or 0 for CheckBox1, acab's text
        ' and compr's text. compr is written even while it is disabled.
        resp = fsoResp.CreateTextFile(arquivoResp, True)
        resp.WriteLine("OK")
        resp.WriteLine(larg)
        resp.WriteLine(esp)
        If CheckBox1.Checked = True Then
            resp.WriteLine("1")
        Else
            resp.WriteLine("0")
        End If

        resp.WriteLine(acab.Text)
        resp.WriteLine(compr.Text)
        resp.Close()
        Me.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        escolha(ListBox1.Text)
    End Sub
End Class
