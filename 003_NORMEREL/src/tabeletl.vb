' Chains dropdown selections over the tabeletl table of the local SQL Server Compact file
' LORMETRA.SDF. Loading fills aba; each selection change re-queries the next level (aba, then
' distancia, then largura, then the carga rows), so every handler's SelectedIndex = 0 can set off
' the next handler. The final carga is copied into a text box. The button writes "0" to
' cancela.cfg and "1" to pause.cfg in the application folder, then closes the form.
Imports System.Data.SqlServerCe

Public Class tabeletl
    Dim conn As New SqlCeConnection()
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim strPath = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim ofso = CreateObject("Scripting.FileSystemObject")
        ' Passing True to CreateTextFile overwrites any existing file, so the file ends up holding
        ' only this one line.
        Dim ofile = ofso.CreateTextFile(strPath, True)
        ofile.WriteLine("0")
        ofile.Close()

        'ATIVAR PAUSA
        Dim strPath1 = My.Application.Info.DirectoryPath & "\pause.cfg"
        Dim ofso1 = CreateObject("Scripting.FileSystemObject")
        Dim ofile1 = ofso1.CreateTextFile(strPath1, True)
        ofile1.WriteLine("1")
        ofile1.Close()

        ' The form closes only after both files have been written and closed.
        Me.Close()

    End Sub

    Private Sub tabeletl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each handler builds its own connection and closes it straight after Fill.
        Dim strConn = "data source=" & Application.StartupPath() & "\LORMETRA.SDF"
        Dim con As New SqlCeConnection(strConn)
        Dim stSQL As String
        stSQL = "Select distinct aba from tabeletl"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(stSQL.ToString(), con)
        con.Open()
        da.Fill(ds, "tabeletl")
        con.Close()
        ' DisplayMember and ValueMember are set before DataSource, so the list binds to the aba
        ' column from the start.
        With aba
            .DisplayMember = "aba"
            .ValueMember = "aba"
            .DataSource = ds.Tables("tabeletl").DefaultView
        End With

        ' If tabeletl has no rows, index 0 does not exist and this assignment throws.
        aba.SelectedIndex = 0
    End Sub

    Private Sub distancia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles distancia.SelectedIndexChanged
        Dim strConn = "data source=" & Application.StartupPath() & "\LORMETRA.SDF"
        Dim con As New SqlCeConnection(strConn)
        Dim stSQL As String
        stSQL = "Select distinct largura from tabeletl where aba=@aba and distancia=@distancia"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(stSQL.ToString(), con)
        ' The displayed text is used as the filter value, which matches the bound value because
        ' both members name the same column.
        da.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        da.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        con.Open()
        da.Fill(ds, "tabeletl")
        con.Close()
        With largura
            .DisplayMember = "largura"
            .ValueMember = "largura"
            .DataSource = ds.Tables("tabeletl").DefaultView
        End With
        largura.SelectedIndex = 0
    End Sub

    Private Sub aba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles aba.SelectedIndexChanged
        Dim strConn = "data source=" & Application.StartupPath() & "\LORMETRA.SDF"
        Dim con As New SqlCeConnection(strConn)
        Dim stSQL As String
        stSQL = "Select distinct distancia from tabeletl where aba=@aba"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(stSQL.ToString(), con)
        ' For example, choosing another aba reloads distancia, which then reloads largura and
        ' carga.
        da.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        con.Open()
        da.Fill(ds, "tabeletl")
        con.Close()
        With distancia
            .DisplayMember = "distancia"
            .ValueMember = "distancia"
            .DataSource = ds.Tables("tabeletl").DefaultView
        End With
        distancia.SelectedIndex = 0
    End Sub

    Private Sub largura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles largura.SelectedIndexChanged
        Dim strConn = "data source=" & Application.StartupPath() & "\LORMETRA.SDF"
        Dim con As New SqlCeConnection(strConn)
        Dim stSQL As String
        stSQL = "Select carga from tabeletl where aba=@aba and distancia=@distancia and largura =@largura"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(stSQL.ToString(), con)
        da.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        da.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        da.SelectCommand.Parameters.AddWithValue("@largura", largura.Text)
        con.Open()
        da.Fill(ds, "tabeletl")
        con.Close()
        With Listcarga
            .DataSource = ds.Tables("tabeletl").DefaultView
            .DisplayMember = "carga"
            .ValueMember = "carga"
        End With

        Listcarga.SelectedIndex = 0

        ' When several rows match, only the first row's carga is copied.
        carga.Text = Listcarga.Text

    End Sub


End Class
