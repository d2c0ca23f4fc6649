' Shows load tables for three product families, one tab each, read from the Cargas.SDF SQL Server
' Compact file in the application's startup folder. On each tab a description list sets a type
' code. A chain of combo boxes then narrows the choice, and each combo's SelectedIndexChanged
' handler queries the next list, filtered by every earlier choice. The last handler binds text
' boxes to the matching row's columns. Handlers call each other by setting SelectedIndex, so
' changing an upstream choice re-runs every downstream query in order. The type codes sit in form
' fields shared by the description handlers and the query handlers, and flag tells one handler
' whether Load is still running.
Imports System.Data.SqlServerCe

Public Class Geral
    Dim conn As New SqlCeConnection
    Dim LeitosTipo As String
    Dim EletroCalhasTipo As String
    Dim Perfiladostipo As String
    ''' <summary>
    ''' Holds "0" while Load runs and "1" afterwards; only the Perfilados description handler reads
    ''' it.
    ''' </summary>
    Dim flag As String

    ''' <summary>
    ''' Sets the starting selection of each tab; every index assignment fires that list's handler,
    ''' so the tables are filled before the form is shown.
    ''' </summary>
    Private Sub Geral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        flag = "0"
        LeitosTxtDescr.SendToBack()
        LeitosTxtDescr.TextAlign = HorizontalAlignment.Center

        ' Moving from no selection to index 0 runs the Leitos and Perfilados description handlers.
        ' Flag is still "0", so the Perfilados measure and sheet combos are not explicitly
        ' selected yet.
        LeitosDescr.SelectedIndex = 0
        PerfiladosDescr.SelectedIndex = 0

        LeitosCbLargura.Select()

        ' Going to 1 and then 0 makes sure the index changes at least once, so the handler runs
        ' even if the list was already at 0; the list needs at least two items.
        EletroCalhasDescr.SelectedIndex = 1
        EletroCalhasDescr.SelectedIndex = 0

        flag = "1"
    End Sub

    ''' <summary>
    ''' Fills the side-rail list for the chosen ladder type and width, then selects the first entry
    ''' so the load values below refresh. A type without that width leaves the list empty.
    ''' </summary>
    Private Sub CbLargura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LeitosCbLargura.SelectedIndexChanged
        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select id,longarina from leitos where tipo=@tipo and largura=@largura order by id"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        ' When no type has been chosen yet, an empty string is sent in place of Nothing.
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(LeitosTipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@largura", LeitosCbLargura.Text)
        Conx.Open()
        da.Fill(Ds, "leitos")
        Conx.Close()
        ' The member names are set before DataSource, so they are already in place when binding a
        ' non-empty view selects its first row and runs the side-rail handler.
        With LeitosCbLongarina
            .DisplayMember = "longarina"
            .ValueMember = "longarina"
            .DataSource = (Ds.Tables("leitos").DefaultView)
        End With
        ' Selecting the first entry explicitly only raises the event again if binding did not
        ' already leave the index at 0; an empty view is left unselected.
        If LeitosCbLongarina.Items.Count > 0 Then
            LeitosCbLongarina.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Loads every row matching type, width and side rail, in id order. Simple binding shows the
    ''' current row, which is the first row by id.
    ''' </summary>
    Private Sub CbLongarina_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LeitosCbLongarina.SelectedIndexChanged
        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select * from leitos where tipo=@tipo and largura=@largura and longarina=@longarina order by id"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(LeitosTipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@largura", LeitosCbLargura.Text)
        da.SelectCommand.Parameters.AddWithValue("@longarina", LeitosCbLongarina.Text)
        Conx.Open()
        da.Fill(Ds, "leitos")
        Conx.Close()
        ' Clear comes before Add because adding a second binding to the same Text property throws;
        ' each call replaces the binding to the previous DataSet.
        With LeitosTxtTraves
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "leitos.travessa")
        End With
        With LeitosTxtPeso
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "leitos.peso")
        End With
        With LeitosTxt1
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "leitos.col1")
        End With
        With LeitosTxt2
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "leitos.col2")
        End With
        With LeitosTxt3
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "leitos.col3")
        End With
        With LeitosTxt4
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "leitos.col4")
        End With
        With LeitosTxt5
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "leitos.col5")
        End With
    End Sub

    ''' <summary>
    ''' Closes the form; nothing is saved, since every value shown comes straight from the database.
    ''' </summary>
    Private Sub BtOK_Click(sender As Object, e As EventArgs) Handles BtOK.Click
        Close()
    End Sub

    ''' <summary>
    ''' Maps the list position to a type code. A position outside 0–10 keeps the previous code. For
    ''' example, the fourth entry (index 3) sets the fourth code, and the width reset below
    ''' re-queries the side rails for it.
    ''' </summary>
    Private Sub LeitosDescr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LeitosDescr.SelectedIndexChanged
        Select Case LeitosDescr.SelectedIndex
            Case 0
                LeitosTipo = "DP800"
            Case 1
                LeitosTipo = "DP802-200"
            Case 2
                LeitosTipo = "DP802-250"
            Case 3
                LeitosTipo = "DP802-500"
            Case 4
                LeitosTipo = "DP803-200"
            Case 5
                LeitosTipo = "DP803-250"
            Case 6
                LeitosTipo = "DP803-500"
            Case 7
                LeitosTipo = "DP804-250"
            Case 8
                LeitosTipo = "DP804-500"
            Case 9
                LeitosTipo = "DP805-250"
            Case 10
                LeitosTipo = "DP805-500"
        End Select
        ' The text box and the list overlap: the text box shows the chosen description, and the
        ' list is sent behind it once a choice is made.
        LeitosTxtDescr.Text = LeitosDescr.SelectedItem
        LeitosDescr.SendToBack()
        ' Moving the width to index 1 and then 0 restarts the Leitos lookup chain with the new type.
        LeitosCbLargura.SelectedIndex = 1
        LeitosCbLargura.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A click on the description text box sends it behind the list, so the list can be opened
    ''' again.
    ''' </summary>
    Private Sub TxtDescr_MouseUp(sender As Object, e As MouseEventArgs) Handles LeitosTxtDescr.MouseUp
        LeitosTxtDescr.SendToBack()
    End Sub

    ''' <summary>
    ''' Same mapping as the Leitos description list, for six positions, 0–5; another position keeps
    ''' the previous code.
    ''' </summary>
    Private Sub EletroCalhasDescr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EletroCalhasDescr.SelectedIndexChanged
        Select Case EletroCalhasDescr.SelectedIndex
            Case 0
                EletroCalhasTipo = "DP700"
            Case 1
                EletroCalhasTipo = "DP701"
            Case 2
                EletroCalhasTipo = "DP702"
            Case 3
                EletroCalhasTipo = "DP703"
            Case 4
                EletroCalhasTipo = "DP701E"
            Case 5
                EletroCalhasTipo = "DP703E"
        End Select
        EletroCalhasTxtDescr.Text = EletroCalhasDescr.SelectedItem
        EletroCalhasDescr.SendToBack()
        ' Same 1-then-0 reset as the Leitos tab; it needs at least two widths and restarts the
        ' side-rail, sheet and values chain.
        EletroCalhasCbLargura.SelectedIndex = 1
        EletroCalhasCbLargura.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the distinct side-rail values for the chosen type and width, sorted, and selects the
    ''' first to start the sheet lookup.
    ''' </summary>
    Private Sub CbLargura_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles EletroCalhasCbLargura.SelectedIndexChanged
        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select distinct aba from eletrocalhas where tipo=@tipo and largura=@largura order by aba"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(EletroCalhasTipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@largura", EletroCalhasCbLargura.Text)
        Conx.Open()
        da.Fill(Ds, "eletrocalhas")
        Conx.Close()
        ' DataSource is assigned before the member names here, so any selection event raised by
        ' the binding runs before DisplayMember is set.
        With EletroCalhasCbAba
            .DataSource = (Ds.Tables("eletrocalhas").DefaultView)
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        ' Assumes the query returned at least one side-rail value for this type and width.
        EletroCalhasCbAba.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the sheet values for type, width and side rail, in id order, then selects the first to
    ''' load the load values.
    ''' </summary>
    Private Sub CbAba_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EletroCalhasCbAba.SelectedIndexChanged
        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select id,chapa from eletrocalhas where tipo=@tipo and largura=@largura and aba=@aba order by id"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(EletroCalhasTipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@largura", EletroCalhasCbLargura.Text)
        da.SelectCommand.Parameters.AddWithValue("@aba", EletroCalhasCbAba.Text)
        Conx.Open()
        da.Fill(Ds, "eletrocalhas")
        Conx.Close()
        With EletroCalhasCbChapa
            .DataSource = (Ds.Tables("eletrocalhas").DefaultView)
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        EletroCalhasCbChapa.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Binds the weight and the five load columns of the first row matching all four filters.
    ''' Unlike the Leitos tab, no crossbar field is bound.
    ''' </summary>
    Private Sub CbChapa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EletroCalhasCbChapa.SelectedIndexChanged
        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select * from eletrocalhas where tipo=@tipo and largura=@largura and aba=@aba and chapa=@chapa order by id"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(EletroCalhasTipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@largura", EletroCalhasCbLargura.Text)
        da.SelectCommand.Parameters.AddWithValue("@aba", EletroCalhasCbAba.Text)
        da.SelectCommand.Parameters.AddWithValue("@chapa", EletroCalhasCbChapa.Text)
        Conx.Open()
        da.Fill(Ds, "eletrocalhas")
        Conx.Close()
        With EletroCalhasTxtPeso
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "eletrocalhas.peso")
        End With
        With EletroCalhasTxt1
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "eletrocalhas.col1")
        End With
        With EletroCalhasTxt2
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "eletrocalhas.col2")
        End With
        With EletroCalhasTxt3
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "eletrocalhas.col3")
        End With
        With EletroCalhasTxt4
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "eletrocalhas.col4")
        End With
        With EletroCalhasTxt5
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "eletrocalhas.col5")
        End With
    End Sub

    Private Sub EletroCalhasTxtDescr_MouseUp(sender As Object, e As MouseEventArgs) Handles EletroCalhasTxtDescr.MouseUp
        EletroCalhasTxtDescr.SendToBack()
    End Sub

    ''' <summary>
    ''' Resizes the form for the clicked tab, with the Perfilados tab narrower, and resets that
    ''' tab's description list to its first entry with the 1-then-0 switch. Any tab whose name is
    ''' neither of the two cases takes the last branch.
    ''' </summary>
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        Select Case TabControl1.SelectedTab.Name
            Case "Perfilados"
                Me.Size = New Size(611, 224)
                PerfiladosDescr.SelectedIndex = 1
                PerfiladosDescr.SelectedIndex = 0
            Case "Leitos"
                Me.Size = New Size(773, 224)
                LeitosDescr.SelectedIndex = 1
                LeitosDescr.SelectedIndex = 0
            Case Else
                Me.Size = New Size(773, 224)
                EletroCalhasDescr.SelectedIndex = 1
                EletroCalhasDescr.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' Maps positions 0–3 to a type code, then relabels the five column headers for that type. Two
    ''' types use metres and two use millimetres. For example, index 1 gives headers from 250 mm to
    ''' 1250 mm in 250 mm steps. Finally it fills the distinct measures for the type.
    ''' </summary>
    Private Sub PerfiladosDescr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PerfiladosDescr.SelectedIndexChanged
        Select Case PerfiladosDescr.SelectedIndex
            Case 0
                Perfiladostipo = "DP502"
            Case 1
                Perfiladostipo = "DP504"
            Case 2
                Perfiladostipo = "DP506"
            Case 3
                Perfiladostipo = "DP510"
        End Select

        Select Case Perfiladostipo
            Case "DP502"
                PerfiladosLb1.Text = "1 M"
                PerfiladosLb2.Text = "1,5 M"
                PerfiladosLb3.Text = "2 M"
                PerfiladosLb4.Text = "2,5 M"
                PerfiladosLb5.Text = "3 M"
            Case "DP504"
                PerfiladosLb1.Text = "250 mm"
                PerfiladosLb2.Text = "500 mm"
                PerfiladosLb3.Text = "750 mm"
                PerfiladosLb4.Text = "1000 mm"
                PerfiladosLb5.Text = "1250 mm"
            Case "DP506"
                PerfiladosLb1.Text = "1 M"
                PerfiladosLb2.Text = "1,5 M"
                PerfiladosLb3.Text = "2 M"
                PerfiladosLb4.Text = "2,5 M"
                PerfiladosLb5.Text = "3 M"
            Case "DP510"
                PerfiladosLb1.Text = "500 mm"
                PerfiladosLb2.Text = "750 mm"
                PerfiladosLb3.Text = "1000 mm"
                PerfiladosLb4.Text = "1250 mm"
                PerfiladosLb5.Text = "1500 mm"
        End Select
        ' Copies the combo's Text here, where the other two tabs copy SelectedItem.
        PerfiladosTxtDescr.Text = PerfiladosDescr.Text

        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select distinct medidas from perfilados where tipo=@tipo order by medidas"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(Perfiladostipo, ""))
        Conx.Open()
        da.Fill(Ds, "perfilados")
        Conx.Close()
        ' Member names come before DataSource, so when binding a non-empty view selects its first
        ' measure, the sheet handler already has them.
        With PerfiladosCbMedidas
            .DisplayMember = "medidas"
            .ValueMember = "medidas"
            .DataSource = (Ds.Tables("perfilados").DefaultView)
        End With
        ' After Load, the first measure and the first sheet are set explicitly so the load values
        ' follow the new type; during Load, the selection caused by binding is all that runs.
        If flag = "1" Then
            PerfiladosCbMedidas.SelectedIndex = 0
            PerfiladosCbChapa.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Lists the sheets for the chosen type and measure, in id order. It sets no index itself and
    ''' relies on the binding's own first-row selection or on the description handler.
    ''' </summary>
    Private Sub CbMedidas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PerfiladosCbMedidas.SelectedIndexChanged
        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select id,chapa,descr from perfilados where tipo=@tipo and medidas=@medidas order by id"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(Perfiladostipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@medidas", PerfiladosCbMedidas.Text)
        Conx.Open()
        da.Fill(Ds, "perfilados")
        Conx.Close()
        With PerfiladosCbChapa
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
            .DataSource = (Ds.Tables("perfilados").DefaultView)
        End With
    End Sub

    ''' <summary>
    ''' Queries only the five load columns, because this tab shows no weight. The first matching row
    ''' by id is the one shown.
    ''' </summary>
    Private Sub CbChapa_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles PerfiladosCbChapa.SelectedIndexChanged
        Dim ConnS As String
        ConnS = "data source=" + Application.StartupPath + "\Cargas.SDF"
        Dim Conx As New SqlCeConnection(ConnS)
        Dim Sql As String
        Sql = "Select col1,col2,col3,col4,col5 from perfilados where tipo=@tipo and medidas=@medidas and chapa=@chapa order by id"
        Dim Ds As New DataSet
        Dim da As New SqlCeDataAdapter(Sql.ToString, Conx)
        da.SelectCommand.Parameters.AddWithValue("@tipo", If(Perfiladostipo, ""))
        da.SelectCommand.Parameters.AddWithValue("@medidas", PerfiladosCbMedidas.Text)
        da.SelectCommand.Parameters.AddWithValue("@chapa", PerfiladosCbChapa.Text)
        Conx.Open()
        da.Fill(Ds, "perfilados")
        Conx.Close()
        ' Clear comes before Add for the same reason as on the other tabs, so that each sheet
        ' change rebinds to the fresh DataSet.
        With PerfiladosTxt1
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "perfilados.col1")
        End With
        With PerfiladosTxt2
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "perfilados.col2")
        End With
        With PerfiladosTxt3
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "perfilados.col3")
        End With
        With PerfiladosTxt4
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "perfilados.col4")
        End With
        With PerfiladosTxt5
            .DataBindings.Clear()
            .DataBindings.Add("Text", Ds, "perfilados.col5")
        End With

    End Sub
End Class
