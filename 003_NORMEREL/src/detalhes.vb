Imports System.Data.SqlServerCe

Public Class detalhes

    ''' <summary>
    ''' Button2 is the Cancel answer. It writes 1 to both cancela.cfg and pause.cfg and closes. It
    ''' leaves resp.dpc and resp2.dpc alone, and the CancelAnswersCancel test expects resp.dpc to be
    ''' absent afterwards.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim arqresp As Object
        Dim filename As Object
        filename = My.Application.Info.DirectoryPath & "\cancela.cfg"
        ' CreateTextFile with True overwrites the file, so each click leaves a file holding one
        ' line, the latest flag.
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        filename = My.Application.Info.DirectoryPath & "\pause.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        Close()

    End Sub

    ''' <summary>
    ''' The names come from the detalhes table; each name's bloco is the block name answered.
    ''' </summary>
    Private Sub detalhes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' LORMETRA.SDF is looked for beside the executable. The connection is opened only around
        ' Fill and closed right after, so the combo works on the detached DataSet.
        Dim strCon As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim sco As New SqlCeConnection(strCon)
        Dim q As String = "SELECT nome, bloco FROM detalhes"
        Dim ds As New DataSet()
        Dim dad As New SqlCeDataAdapter(q, sco)
        sco.Open()
        dad.Fill(ds, "detalhes")
        sco.Close()
        With detalhe
            .DataSource = ds.Tables("detalhes").DefaultView
            .DisplayMember = "nome"
            .ValueMember = "bloco"
        End With
        ' Needs at least one row in detalhes, or index 0 throws.
        detalhe.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Button1 is the OK answer. cancela.cfg gets 0 and pause.cfg gets 1, which is the same pause
    ''' flag a Cancel writes. Only cancela.cfg tells the two apart.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim arqresp As Object
        Dim filename As Object
        filename = My.Application.Info.DirectoryPath & "\cancela.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("0")
        arqresp.Close()

        filename = My.Application.Info.DirectoryPath & "\pause.cfg"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("1")
        arqresp.Close()

        filename = My.Application.Info.DirectoryPath & "\resp2.dpc"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        ' SelectedValue is the bloco column of the chosen row, not the nome shown. In the tests,
        ' moving one row down from the first detail and pressing OK answers det_suspensao.
        arqresp.WriteLine(detalhe.SelectedValue)
        arqresp.Close()

        ' resp.dpc is written last, so once it reads OK the block name in resp2.dpc is on disk.
        filename = My.Application.Info.DirectoryPath & "\resp.dpc"
        arqresp = CreateObject("Scripting.FileSystemObject").CreateTextFile(filename, True)
        arqresp.WriteLine("OK")
        arqresp.Close()
        Close()

    End Sub

End Class
