' Lets the user choose a leitos record by width and then by longarina from a local SQL Server
' Compact database, and shows that record's fields. On load, the type is read from a config file.
' Selecting the first width then starts a chain: the width handler fills the longarina list, and
' selecting a longarina runs a second query for the full row and binds the text boxes to it. Both
' queries filter on the shared tipo field, so it must be set before any width is selected.
Imports System.Data.SqlServerCe
Imports System.IO

Public Class Leitos
    Dim conn As New System.Data.SqlServerCe.SqlCeConnection
    Dim tipo As String
    Private Sub Leitos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim path As String = Application.StartupPath & "\config.dpc"

        If File.Exists(path) Then
            Dim reader As New StreamReader(path)
            ' Only the first line of the file is used as the type; if the file is absent, tipo
            ' stays Nothing.
            tipo = reader.ReadLine()
            reader.Close()
        End If
        ' Setting the index raises CbLargura_SelectedIndexChanged, which loads the longarina list
        ' for the first width.
        CbLargura.SelectedIndex = 0
        CbLargura.Select()


    End Sub

    Private Sub CbLargura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbLargura.SelectedIndexChanged
        Dim cs As String = "data source=" & Application.StartupPath & "\Cargas.SDF"
        Dim connection As New SqlCeConnection(cs)
        Dim sql As String
        sql = "Select id,longarina from leitos where tipo=@tipo and largura=@largura order by id"
        Dim ds As DataSet = New DataSet
        Dim da As New SqlCeDataAdapter(sql.ToString(), connection)
        ' A missing type is sent as an empty string rather than as Nothing.
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(tipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@largura", CbLargura.Text)
        connection.Open()
        da.Fill(ds, "leitos")
        connection.Close()
        Dim lts As ComboBox = Me.CbLongarina
        lts.DisplayMember = "longarina"
        lts.ValueMember = "longarina"
        lts.DataSource = ds.Tables("leitos").DefaultView
        lts = Nothing
        ' Setting index 0 on an empty list would throw, so a width with no rows leaves the detail
        ' boxes as they were.
        If CbLongarina.Items.Count > 0 Then
            CbLongarina.SelectedIndex = 0
        End If
    End Sub

    Private Sub CbLongarina_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbLongarina.SelectedIndexChanged
        Dim cs As String = "data source=" & Application.StartupPath & "\Cargas.SDF"
        Dim connection As New SqlCeConnection(cs)
        Dim commandText As String
        commandText = "Select * from leitos where tipo=@tipo and largura=@largura and longarina=@longarina order by id"
        Dim ds As DataSet = New DataSet
        Dim da As New SqlCeDataAdapter(commandText.ToString(), connection)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(tipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@largura", CbLargura.Text)
        da.SelectCommand.Parameters.AddWithValue("@longarina", CbLongarina.Text)
        connection.Open()
        da.Fill(ds, "leitos")
        connection.Close()
        ' A property can hold only one binding, so the old one is cleared before a new one is
        ' added; each box then shows the first row of the filtered table.
        TbDescr.DataBindings.Clear()
        TbDescr.DataBindings.Add("Text", ds, "leitos.descr")
        TxtTraves.DataBindings.Clear()
        TxtTraves.DataBindings.Add("Text", ds, "leitos.travessa")
        TxtPeso.DataBindings.Clear()
        TxtPeso.DataBindings.Add("Text", ds, "leitos.peso")
        Txt1.DataBindings.Clear()
        Txt1.DataBindings.Add("Text", ds, "leitos.col1")
        Txt2.DataBindings.Clear()
        Txt2.DataBindings.Add("Text", ds, "leitos.col2")
        Txt3.DataBindings.Clear()
        Txt3.DataBindings.Add("Text", ds, "leitos.col3")
        Txt4.DataBindings.Clear()
        Txt4.DataBindings.Add("Text", ds, "leitos.col4")
        Txt5.DataBindings.Clear()
        Txt5.DataBindings.Add("Text", ds, "leitos.col5")
    End Sub


    Private Sub BtOK_Click(sender As Object, e As EventArgs) Handles BtOK.Click
        Close()
    End Sub
End Class
