' Shows stored perfilados data for the type named in config.dpc, so the user can pick a medidas
' value, then a chapa value, and see five stored values. Load reads the type, sets the five
' captions and fills CbMedidas from Cargas.SDF in the startup folder. A medidas choice refills
' CbChapa and LbDescr, and a chapa choice refills Txt1 to Txt5. The type held in tipo filters
' every query, and each handler opens its own connection, closing it after one Fill.
Imports System.Data.SqlServerCe
Imports System.IO

Public Class Perfilados
    Dim conn As New SqlCeConnection
    Dim tipo As String

    Private Sub Perfilados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim connString As String
        Dim conn As SqlCeConnection
        Dim Quer As String
        Dim dtset As DataSet
        Dim dta As SqlCeDataAdapter

        Dim path As String = Application.StartupPath & "\config.dpc"
        If File.Exists(path) Then
            Dim reader As New StreamReader(path)
            ' Only the first line of config.dpc is used: DP502 / DP504 / DP506 / DP510
            tipo = reader.ReadLine()
            reader.Close()
        End If
        ' DP502 and DP506 get the same captions. Any other value, including a missing file, leaves
        ' the labels as designed.
        Select Case tipo
            Case "DP502"
                Lb1.Text = "1 M"
                Lb2.Text = "1,5 M"
                Lb3.Text = "2 M"
                Lb4.Text = "2,5 M"
                Lb5.Text = "3 M"
            Case "DP504"
                Lb1.Text = "250 mm"
                Lb2.Text = "500 mm"
                Lb3.Text = "750 mm"
                Lb4.Text = "1000 mm"
                Lb5.Text = "1250 mm"
            Case "DP506"
                Lb1.Text = "1 M"
                Lb2.Text = "1,5 M"
                Lb3.Text = "2 M"
                Lb4.Text = "2,5 M"
                Lb5.Text = "3 M"
            Case "DP510"
                Lb1.Text = "500 mm"
                Lb2.Text = "750 mm"
                Lb3.Text = "1000 mm"
                Lb4.Text = "1250 mm"
                Lb5.Text = "1500 mm"
        End Select

        connString = "data source=" & Application.StartupPath & "\Cargas.SDF"
        conn = New SqlCeConnection(connString)

        ' Distinct gives one entry per medidas value even when several rows share it, which gives
        ' the choices for CbMedidas.
        Quer = "Select distinct medidas from perfilados where tipo=@tipo order by medidas"

        dtset = New DataSet
        dta = New SqlCeDataAdapter(Quer.ToString, conn)
        dta.SelectCommand.Parameters.AddWithValue("@tipo", tipo)
        conn.Open()
        dta.Fill(dtset, "perfilados")
        conn.Close()
        With CbMedidas
            .DisplayMember = "medidas"
            .ValueMember = "medidas"
            .DataSource = dtset.Tables("perfilados").DefaultView
        End With

        ' Without config.dpc the query returns no sizes, and the lists stay empty. Selecting here
        ' fills CbChapa through CbMedidas_SelectedIndexChanged, so it must come before the next line.
        If CbMedidas.Items.Count > 0 Then
            CbMedidas.SelectedIndex = 0

            CbChapa.SelectedIndex = 0
        End If
    End Sub

    Private Sub CbMedidas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbMedidas.SelectedIndexChanged
        Dim connString As String
        Dim conn As SqlCeConnection
        Dim Quer As String
        Dim dtset As DataSet
        Dim dta As SqlCeDataAdapter

        connString = "data source=" & Application.StartupPath & "\Cargas.SDF"
        conn = New SqlCeConnection(connString)

        Quer = "Select id,chapa,descr from perfilados where tipo=@tipo and medidas=@medidas order by id"

        dtset = New DataSet
        dta = New SqlCeDataAdapter(Quer.ToString, conn)
        dta.SelectCommand.Parameters.AddWithValue("@tipo", tipo)
        ' CbMedidas.Text is the medidas shown for the current item, so the chapa list always
        ' matches the size on screen.
        dta.SelectCommand.Parameters.AddWithValue("@medidas", CbMedidas.Text)
        conn.Open()
        dta.Fill(dtset, "perfilados")
        conn.Close()

        With CbChapa
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
            .DataSource = dtset.Tables("perfilados").DefaultView
        End With

        ' Clear is needed because every change rebinds Text, and adding a second binding to the
        ' same property throws. Binding to the same DefaultView as CbChapa makes LbDescr follow
        ' CbChapa's current row, so it shows that chapa's descr.
        LbDescr.DataBindings.Clear()
        LbDescr.DataBindings.Add("Text", dtset.Tables("perfilados").DefaultView, "descr")
    End Sub

    Private Sub CbChapa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbChapa.SelectedIndexChanged
        Dim connString As String
        Dim conn As SqlCeConnection
        Dim Quer As String
        Dim dtset As DataSet
        Dim dta As SqlCeDataAdapter

        connString = "data source=" & Application.StartupPath & "\Cargas.SDF"
        conn = New SqlCeConnection(connString)

        ' The three filters narrow the rows to one chapa. If several rows match, order by id puts
        ' the lowest id first, and that row is the one the fresh bindings show.
        Quer = "Select col1,col2,col3,col4,col5 from perfilados where tipo=@tipo and medidas=@medidas and chapa=@chapa order by id"

        dtset = New DataSet
        dta = New SqlCeDataAdapter(Quer.ToString, conn)
        dta.SelectCommand.Parameters.AddWithValue("@tipo", tipo)
        dta.SelectCommand.Parameters.AddWithValue("@medidas", CbMedidas.Text)
        dta.SelectCommand.Parameters.AddWithValue("@chapa", CbChapa.Text)
        conn.Open()
        dta.Fill(dtset, "perfilados")
        conn.Close()

        ' Each box is bound to the new DataSet through the table-qualified path, and is cleared
        ' first for the same reason as LbDescr.
        Txt1.DataBindings.Clear()
        Txt1.DataBindings.Add("Text", dtset, "perfilados.col1")
        Txt2.DataBindings.Clear()
        Txt2.DataBindings.Add("Text", dtset, "perfilados.col2")
        Txt3.DataBindings.Clear()
        Txt3.DataBindings.Add("Text", dtset, "perfilados.col3")
        Txt4.DataBindings.Clear()
        Txt4.DataBindings.Add("Text", dtset, "perfilados.col4")
        Txt5.DataBindings.Clear()
        Txt5.DataBindings.Add("Text", dtset, "perfilados.col5")
    End Sub

    Private Sub BtOK_Click(sender As Object, e As EventArgs) Handles BtOK.Click
        ' Closing only dismisses the form; nothing here writes to the database.
        Me.Close()
    End Sub
End Class
