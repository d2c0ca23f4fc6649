' Lets the user pick one eletrocalhas record of a fixed tipo by narrowing largura, then aba, then
' chapa, and shows that record's fields from the Cargas.SDF database. Each SelectedIndexChanged
' handler queries with every value chosen so far and fills the next list, so control cascades from
' CbLargura to CbAba to CbChapa and ends by binding the text boxes. The tipo is read once at load
' and reused by every query, and each query opens and closes its own connection.
Imports System.Data.SqlServerCe
Imports System.IO

Public Class EletroCalhas



    Dim conn As New SqlCeConnection
    Dim tipo As String

    Private Sub EletroCalhas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Buscar o tipo  no arquivo de configuração
        Dim arquivo As String = Application.StartupPath & "\config.dpc"
        If File.Exists(arquivo) Then
            Dim objReader As New System.IO.StreamReader(arquivo)
            ' Only the first line of the file is read; any further lines are ignored.
            tipo = objReader.ReadLine         'Tipo
            objReader.Close()
        End If


        'Localizar os valores válidos das cargas
        Dim conStr As String = "data source=" & Application.StartupPath & "\Cargas.SDF"
        Dim con As New SqlCeConnection(conStr)

        Dim sql As String = "Select distinct largura from eletrocalhas where tipo=@tipo order by largura"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(sql.ToString, con)
        da.SelectCommand.Parameters.AddWithValue("@tipo", tipo & "")
        con.Open()
        da.Fill(ds, "eletrocalhas")
        con.Close()
        With CbLargura
            .DisplayMember = "largura"
            .ValueMember = "largura"
            ' Binding a non-empty view selects the first width, which raises
            ' CbLargura_SelectedIndexChanged and starts the cascade that fills CbAba, CbChapa and
            ' the text boxes.
            .DataSource = ds.Tables("eletrocalhas").DefaultView
        End With

        ' Without config.dpc the query returns no widths, and the lists stay empty.
        If CbLargura.Items.Count > 0 Then
            CbLargura.SelectedIndex = 0
        End If


    End Sub

    Private Sub BtOK_Click(sender As Object, e As EventArgs) Handles BtOK.Click
        Me.Close()
    End Sub

    Private Sub CbLargura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbLargura.SelectedIndexChanged

        'Localizar os valores válidos das cargas
        Dim conStr As String = "data source=" & Application.StartupPath & "\Cargas.SDF"
        Dim con As New SqlCeConnection(conStr)


        Dim sql As String = "Select distinct aba from eletrocalhas where tipo=@tipo and largura=@largura order by aba"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(sql.ToString, con)
        da.SelectCommand.Parameters.AddWithValue("@tipo", tipo & "")
        ' Filters by the width text currently shown, so the aba list always belongs to the current
        ' tipo and width.
        da.SelectCommand.Parameters.AddWithValue("@largura", CbLargura.Text)
        con.Open()
        da.Fill(ds, "eletrocalhas")
        con.Close()
        With CbAba
            .DisplayMember = "aba"
            .ValueMember = "aba"
            .DataSource = ds.Tables("eletrocalhas").DefaultView
        End With

        ' Forces the first aba so that the chapa list is refilled for the newly chosen width.
        CbAba.SelectedIndex = 0


    End Sub


    Private Sub CbAba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbAba.SelectedIndexChanged

        'Localizar os valores válidos das cargas
        Dim conStr As String = "data source=" & Application.StartupPath & "\Cargas.SDF"
        Dim con As New SqlCeConnection(conStr)


        ' Only chapa is shown and used as the value; id serves only to order the list.
        Dim sql As String = "Select id,chapa from eletrocalhas where tipo=@tipo and largura=@largura and aba=@aba order by id"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(sql.ToString, con)
        da.SelectCommand.Parameters.AddWithValue("@tipo", tipo & "")
        da.SelectCommand.Parameters.AddWithValue("@largura", CbLargura.Text)
        da.SelectCommand.Parameters.AddWithValue("@aba", CbAba.Text)
        con.Open()
        da.Fill(ds, "eletrocalhas")
        con.Close()
        With CbChapa
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
            .DataSource = ds.Tables("eletrocalhas").DefaultView
        End With

        ' Picking the first chapa raises CbChapa_SelectedIndexChanged, which loads the full record
        ' for display.
        CbChapa.SelectedIndex = 0

    End Sub

    Private Sub CbChapa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbChapa.SelectedIndexChanged

        'Localizar a carga para exibição
        Dim conStr As String = "data source=" & Application.StartupPath & "\Cargas.SDF"
        Dim con As New SqlCeConnection(conStr)
        ' All four chosen values narrow the match; if several rows still match, the bindings below
        ' show the first row, which is the lowest id because of the order by.
        Dim sql As String = "Select * from eletrocalhas where tipo=@tipo and largura=@largura and aba=@aba and chapa=@chapa order by id"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(sql.ToString, con)
        da.SelectCommand.Parameters.AddWithValue("@tipo", tipo & "")
        da.SelectCommand.Parameters.AddWithValue("@largura", CbLargura.Text)
        da.SelectCommand.Parameters.AddWithValue("@aba", CbAba.Text)
        da.SelectCommand.Parameters.AddWithValue("@chapa", CbChapa.Text)
        con.Open()
        da.Fill(ds, "eletrocalhas")
        con.Close()

        ' Each binding is cleared before it is added again because a control cannot hold two
        ' bindings on Text, and this handler runs on every chapa change with a new DataSet.
        TbDescr.DataBindings.Clear()
        TbDescr.DataBindings.Add("Text", ds, "eletrocalhas.descr")

        TxtPeso.DataBindings.Clear()
        TxtPeso.DataBindings.Add("Text", ds, "eletrocalhas.peso")

        Txt1.DataBindings.Clear()
        Txt1.DataBindings.Add("Text", ds, "eletrocalhas.col1")

        Txt2.DataBindings.Clear()
        Txt2.DataBindings.Add("Text", ds, "eletrocalhas.col2")

        Txt3.DataBindings.Clear()
        Txt3.DataBindings.Add("Text", ds, "eletrocalhas.col3")

        Txt4.DataBindings.Clear()
        Txt4.DataBindings.Add("Text", ds, "eletrocalhas.col4")

        Txt5.DataBindings.Clear()
        Txt5.DataBindings.Add("Text", ds, "eletrocalhas.col5")

    End Sub

End Class
