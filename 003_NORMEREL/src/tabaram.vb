' Looks up load values in a SQL Server Compact database file in the application folder and shows
' them for a chosen width and distance. On load, two combo boxes are filled with the distinct
' largura and distancia values of table tabaram. The ideal and maxima columns are then queried for
' the selected pair and shown in two list boxes and two text fields. Changing either combo reruns
' that query, and each query opens and closes its own connection. The button writes two flag files
' in the application folder and closes the form.
Imports System.Data.SqlServerCe
Public Class tabaram
    Dim conn As New SqlCeConnection
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim nw, fo, f

        nw = My.Application.Info.DirectoryPath & "\cancela.cfg"
        fo = CreateObject("Scripting.FileSystemObject")
        ' CreateTextFile with True overwrites an existing file, so each flag file ends up holding
        ' only the single line written here.
        f = fo.CreateTextFile(nw, True)
        f.WriteLine("0")
        f.Close()

        nw = My.Application.Info.DirectoryPath & "\pause.cfg"
        fo = CreateObject("Scripting.FileSystemObject")
        f = fo.CreateTextFile(nw, True)
        f.WriteLine("1")
        f.Close()

        ' The form closes only after both files are written and closed.
        Me.Close()
    End Sub

    Private Sub tabaram_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim pasta As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn As New SqlCeConnection(pasta)

        Dim adapter As SqlCeDataAdapter
        Dim ds As DataSet
        Dim sql As String

        ' DISTINCT lists each width once, however many distance rows share it.
        sql = "Select distinct largura from tabaram"
        ds = New DataSet

        adapter = New SqlCeDataAdapter(sql.ToString(), cn)
        cn.Open()
        adapter.Fill(ds, "tabaram")
        cn.Close()
        With largura
            .DataSource = ds.Tables("tabaram").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        ' Requires at least one row in tabaram, because setting index 0 on an empty combo raises
        ' an exception. Binding the data source can already raise largura's SelectedIndexChanged
        ' before distancia is filled, so the lookup further down is repeated once both combos hold
        ' values.
        largura.SelectedIndex = 0

        Dim pasta2 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn1 As New SqlCeConnection(pasta2)

        Dim adapter1 As SqlCeDataAdapter
        Dim ds1 As DataSet
        Dim sql1 As String

        sql1 = "Select distinct distancia from tabaram"
        ds1 = New DataSet

        adapter1 = New SqlCeDataAdapter(sql1.ToString(), cn1)
        cn1.Open()
        adapter1.Fill(ds1, "tabaram")
        cn1.Close()
        With distancia
            .DataSource = ds1.Tables("tabaram").DefaultView
            .DisplayMember = "distancia"
            .ValueMember = "distancia"
        End With
        ' Binding and selecting here can raise distancia_SelectedIndexChanged, which runs the same
        ' pair lookup that follows.
        distancia.SelectedIndex = 0

        Dim pasta1 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn2 As New SqlCeConnection(pasta1)

        Dim adapter2 As SqlCeDataAdapter
        Dim ds2 As DataSet
        Dim sql2 As String

        ' Both values are passed as the combo text. Index 0 is selected below only when the pair
        ' matches a row.
        sql2 = "Select ideal,maxima from tabaram where largura= @largura and distancia=@distancia"
        ds2 = New DataSet

        ' Every call opens a separate connection to the same file, so no connection is held
        ' between queries.
        adapter2 = New SqlCeDataAdapter(sql2.ToString(), cn2)
        adapter2.SelectCommand.Parameters.AddWithValue("@largura", largura.Text)
        adapter2.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        cn2.Open()
        adapter2.Fill(ds2, "tabaram")
        cn2.Close()
        ' Both list boxes bind to the same DataView, so they show the same rows: Listcarga1 shows
        ' ideal and Listcarga2 shows maxima. In one binding context they also share the current
        ' row position.
        With Listcarga1
            .DataSource = ds2.Tables("tabaram").DefaultView
            .DisplayMember = "ideal"
            .ValueMember = "ideal"
        End With
        ' The Count guard skips the selection when no row matches the pair.
        If Listcarga1.Items.Count > 0 Then Listcarga1.SelectedIndex = 0
        ' The text field copies the selected list item, which is the first matching row's ideal
        ' value.
        carga.Text = Listcarga1.Text

        With Listcarga2
            .DataSource = ds2.Tables("tabaram").DefaultView
            .DisplayMember = "maxima"
            .ValueMember = "maxima"
        End With
        If Listcarga2.Items.Count > 0 Then Listcarga2.SelectedIndex = 0
        ' Same as above for the maximum value, taken from the same result row.
        carga2.Text = Listcarga2.Text

    End Sub

    ''' <summary>
    ''' Reruns the pair lookup with the new width and the current distance text, then refreshes both
    ''' list boxes and text fields.
    ''' </summary>
    Private Sub largura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles largura.SelectedIndexChanged
        Dim pasta1 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn1 As New SqlCeConnection(pasta1)

        Dim adapter1 As SqlCeDataAdapter
        Dim ds1 As DataSet
        Dim sql1 As String

        sql1 = "Select ideal,maxima from tabaram where largura= @largura and distancia=@distancia"
        ds1 = New DataSet

        adapter1 = New SqlCeDataAdapter(sql1.ToString(), cn1)
        adapter1.SelectCommand.Parameters.AddWithValue("@largura", largura.Text)
        adapter1.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        cn1.Open()
        adapter1.Fill(ds1, "tabaram")
        cn1.Close()

        With Listcarga1
            .DataSource = ds1.Tables("tabaram").DefaultView
            .DisplayMember = "ideal"
            .ValueMember = "ideal"
        End With
        carga.Text = Listcarga1.Text

        With Listcarga2
            .DataSource = ds1.Tables("tabaram").DefaultView
            .DisplayMember = "maxima"
            .ValueMember = "maxima"
        End With

        carga2.Text = Listcarga2.Text

    End Sub

    ''' <summary>
    ''' Reruns the lookup when the distance changes, using the current width text, and selects the
    ''' first matching row when there is one.
    ''' </summary>
    Private Sub distancia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles distancia.SelectedIndexChanged
        Dim pasta1 As String = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim cn1 As New SqlCeConnection(pasta1)

        Dim adapter1 As SqlCeDataAdapter
        Dim ds1 As DataSet
        Dim sql1 As String

        sql1 = "Select ideal,maxima from tabaram where largura= @largura and distancia=@distancia"
        ds1 = New DataSet

        adapter1 = New SqlCeDataAdapter(sql1.ToString(), cn1)
        adapter1.SelectCommand.Parameters.AddWithValue("@largura", largura.Text)
        adapter1.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        cn1.Open()
        adapter1.Fill(ds1, "tabaram")
        cn1.Close()

        With Listcarga1
            .DataSource = ds1.Tables("tabaram").DefaultView
            .DisplayMember = "ideal"
            .ValueMember = "ideal"
        End With
        If Listcarga1.Items.Count > 0 Then Listcarga1.SelectedIndex = 0
        carga.Text = Listcarga1.Text

        With Listcarga2
            .DataSource = ds1.Tables("tabaram").DefaultView
            .DisplayMember = "maxima"
            .ValueMember = "maxima"
        End With
        ' Both lists share one view, so they normally point at the same row and carga and carga2
        ' stay a matching pair.
        If Listcarga2.Items.Count > 0 Then Listcarga2.SelectedIndex = 0
        carga2.Text = Listcarga2.Text

    End Sub
End Class
