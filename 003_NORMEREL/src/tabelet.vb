' Drives a cascading lookup over the tabelet table in the LORMETRA.SDF database in the startup
' folder. Loading the form fills aba, and each combo's selection handler then fills the next
' level: aba selects distancia, distancia selects largura, and largura selects the carga values.
' Each handler opens its own connection, fills a fresh DataSet and closes it. The button writes
' two .cfg flag files and closes the form.
Imports System.Data.SqlServerCe

Public Class tabelet
    Dim conn As New SqlCeConnection()

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Writes "0" to cancela.cfg and "1" to pause.cfg in the application folder, replacing any
        ' existing file, through the late-bound COM FileSystemObject.
        Dim path = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim fso = CreateObject("Scripting.FileSystemObject")
        Dim txt = fso.CreateTextFile(path, True)
        ' escrevendo no arquivo .cfg
        txt.WriteLine("0")
        txt.close()


        path = My.Application.Info.DirectoryPath & "\pause.cfg"
        fso = CreateObject("Scripting.FileSystemObject")
        txt = fso.CreateTextFile(path, True)
        ' escrevendo no arquivo .cfg
        txt.WriteLine("1")
        txt.close()

        Me.Close()

    End Sub

    Private Sub tabelet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ConnStr As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cmd As System.Data.SqlServerCe.SqlCeDataAdapter
        Dim con As SqlCeConnection = New SqlCeConnection(ConnStr)
        Dim sSql As String
        Dim ds As DataSet
        ' The distinct aba values are the top level of the cascade.
        sSql = "Select distinct aba from tabelet"

        ds = New DataSet
        cmd = New SqlCeDataAdapter(sSql.ToString, con)
        con.Open()
        cmd.Fill(ds, "tabelet")
        con.Close()

        With aba
            .DisplayMember = "aba"
            .ValueMember = "aba"
            .DataSource = ds.Tables("tabelet").DefaultView
        End With
        ' Selecting the first row raises aba_SelectedIndexChanged, which starts the cascade. This
        ' assumes the table has at least one row, because index 0 on an empty list raises an
        ' exception.
        aba.SelectedIndex = 0

    End Sub

    Private Sub distancia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles distancia.SelectedIndexChanged

        Dim ConnStr As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cmd As System.Data.SqlServerCe.SqlCeDataAdapter
        Dim con As SqlCeConnection = New SqlCeConnection(ConnStr)
        Dim sSql As String
        Dim ds As DataSet
        ' Both filters come from the combos' displayed Text, so distancia must already be bound
        ' for the current aba.
        sSql = "Select distinct largura from tabelet where aba=@aba and distancia=@distancia"

        ds = New DataSet
        cmd = New SqlCeDataAdapter(sSql.ToString, con)
        cmd.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        cmd.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        con.Open()
        cmd.Fill(ds, "tabelet")
        con.Close()

        With largura
            .DisplayMember = "largura"
            .ValueMember = "largura"
            .DataSource = ds.Tables("tabelet").DefaultView
        End With
        ' Selecting the first largura drives largura_SelectedIndexChanged.
        largura.SelectedIndex = 0
    End Sub

    Private Sub aba_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aba.SelectedIndexChanged
        Dim ConnStr As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cmd As System.Data.SqlServerCe.SqlCeDataAdapter
        Dim con As SqlCeConnection = New SqlCeConnection(ConnStr)
        Dim sSql As String
        Dim ds As DataSet
        ' The distinct distancia values are narrowed to the selected aba. Rebinding distancia in
        ' turn refreshes largura and carga.
        sSql = "Select distinct distancia from tabelet where aba=@aba"

        ds = New DataSet
        cmd = New SqlCeDataAdapter(sSql.ToString, con)
        cmd.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        con.Open()
        cmd.Fill(ds, "tabelet")
        con.Close()

        With distancia
            .DisplayMember = "distancia"
            .ValueMember = "distancia"
            .DataSource = ds.Tables("tabelet").DefaultView
        End With
        ' Selecting index 0 fires distancia_SelectedIndexChanged, which repopulates largura for
        ' the first distance.
        distancia.SelectedIndex = 0
    End Sub

    Private Sub largura_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles largura.SelectedIndexChanged
        Dim ConnStr As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cmd As System.Data.SqlServerCe.SqlCeDataAdapter
        Dim con As SqlCeConnection = New SqlCeConnection(ConnStr)
        Dim sSql As String
        Dim ds As DataSet
        ' This query has no DISTINCT, so several carga rows can match one aba, distancia and
        ' largura combination.
        sSql = "Select carga from tabelet where aba=@aba and distancia=@distancia and largura =@largura"

        ds = New DataSet
        cmd = New SqlCeDataAdapter(sSql.ToString, con)
        cmd.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        cmd.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        cmd.SelectCommand.Parameters.AddWithValue("@largura", largura.Text)
        con.Open()
        cmd.Fill(ds, "tabelet")
        con.Close()

        ' DataSource is assigned before DisplayMember here, which is the reverse of the other
        ' handlers.
        With Listcarga
            .DataSource = ds.Tables("tabelet").DefaultView
            .DisplayMember = "carga"
            .ValueMember = "carga"
        End With
        Listcarga.SelectedIndex = 0

        ' Only the first matching carga is copied into the carga box, so a user choosing another
        ' entry in Listcarga does not update it here.
        carga.Text = Listcarga.Text
    End Sub
End Class
