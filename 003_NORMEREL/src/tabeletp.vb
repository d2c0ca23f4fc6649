' Lets the user narrow rows of the tabeletp table in LORMETRA.SDF through chained selections: aba,
' then distancia, then largura, ending in the matching carga values. Each handler opens its own
' connection, fills a fresh DataSet from a parameterized query built from the current combo texts,
' and binds the result to the next list. Setting SelectedIndex to 0 at the end of each step fires
' the next handler, so loading the form walks the whole chain down to carga. The button writes two
' flag files beside the executable and closes the form.
Imports System.Data.Common
Imports System.Data.SqlServerCe

Public Class tabeletp
    Dim conn As New SqlCeConnection
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim textFile As Object
        ' CreateTextFile with True overwrites any existing file, so cancela.cfg ends up holding
        ' only 0; pause.cfg below gets 1 the same way.
        textFile = CreateObject("Scripting.FileSystemObject").CreateTextFile(My.Application.Info.DirectoryPath & "\cancela.cfg", True)
        textFile.writeline("0")
        textFile.close()
        textFile = CreateObject("Scripting.FileSystemObject").CreateTextFile(My.Application.Info.DirectoryPath & "\pause.cfg", True)
        textFile.writeline("1")
        textFile.close()

        Me.Close()


    End Sub

    Private Sub tabeletp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sCon As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn As New SqlCeConnection(sCon)
        Dim ds As DataSet
        Dim sql As String
        Dim da As SqlCeDataAdapter

        ' Distinct lists each aba once, however many distancia and largura rows share it.
        sql = "Select distinct aba from tabeletp"


        ds = New DataSet()
        da = New SqlCeDataAdapter(sql.ToString, cn)
        cn.Open()
        da.Fill(ds, "tabeletp")
        cn.Close()


        With aba
            .DisplayMember = "aba"
            .ValueMember = "aba"
            .DataSource = ds.Tables("tabeletp").DefaultView
        End With
        ' Selecting the first aba raises aba_SelectedIndexChanged, which starts the cascade; this
        ' and each later SelectedIndex = 0 needs at least one row, since index 0 on an empty list
        ' raises an exception.
        aba.SelectedIndex = 0
    End Sub

    Private Sub largura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles largura.SelectedIndexChanged

        Dim sCon As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn As New SqlCeConnection(sCon)
        Dim ds As DataSet
        Dim sql As String
        Dim da As SqlCeDataAdapter

        ' All three current selections must match, so the rows are the carga values for one exact
        ' aba, distancia and largura combination.
        sql = "Select carga from tabeletp where aba=@aba and distancia=@distancia and largura =@largura"

        ds = New DataSet()
        da = New SqlCeDataAdapter(sql.ToString, cn)
        da.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        da.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        da.SelectCommand.Parameters.AddWithValue("@largura", largura.Text)
        cn.Open()
        da.Fill(ds, "tabeletp")
        cn.Close()


        With Listcarga
            .DataSource = ds.Tables("tabeletp").DefaultView
            .DisplayMember = "carga"
            .ValueMember = "carga"
        End With
        Listcarga.SelectedIndex = 0
        ' carga copies the first matching value, while Listcarga still shows every match when
        ' several rows fit.
        carga.Text = Listcarga.Text
    End Sub

    Private Sub aba_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles aba.SelectedIndexChanged

        Dim sCon As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn As New SqlCeConnection(sCon)
        Dim ds As DataSet
        Dim sql As String
        Dim da As SqlCeDataAdapter

        sql = "Select distinct distancia from tabeletp where aba=@aba"

        ds = New DataSet()
        da = New SqlCeDataAdapter(sql.ToString, cn)
        ' Only aba is fixed at this step, and the distancia list built from it replaces whatever
        ' the previous aba produced.
        da.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        cn.Open()
        da.Fill(ds, "tabeletp")
        cn.Close()


        With distancia
            .DisplayMember = "distancia"
            .ValueMember = "distancia"
            .DataSource = ds.Tables("tabeletp").DefaultView
        End With
        ' Picking the first distancia fires distancia_SelectedIndexChanged, which reloads largura
        ' for the new aba and distancia pair.
        distancia.SelectedIndex = 0
    End Sub

    Private Sub distancia_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles distancia.SelectedIndexChanged
        Dim sCon As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn As New SqlCeConnection(sCon)
        Dim ds As DataSet
        Dim sql As String
        Dim da As SqlCeDataAdapter

        sql = "Select distinct largura from tabeletp where aba=@aba and distancia=@distancia"

        ds = New DataSet()
        da = New SqlCeDataAdapter(sql.ToString, cn)
        da.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        da.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        cn.Open()
        da.Fill(ds, "tabeletp")
        cn.Close()


        With largura
            .DisplayMember = "largura"
            .ValueMember = "largura"
            .DataSource = ds.Tables("tabeletp").DefaultView
        End With
        ' Selecting the first largura fires largura_SelectedIndexChanged, completing the chain
        ' down to carga.
        largura.SelectedIndex = 0
    End Sub
End Class
