' Lets the user pick a row of the tabperf table in the local LORMETRA.SDF database through a chain
' of dependent lists: perfil, then distancia, then chapa, ending with a carga value. Each list's
' SelectedIndexChanged handler queries the next column, filtered by the text of every list above
' it. It then binds the result and selects the first entry, which raises the next handler in turn,
' so loading the form fills the whole chain. Each handler opens and closes its own connection.
Imports System.Data.Sql
Imports System.Data.SqlServerCe
Public Class tabperf
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Writes 0 into cancela.cfg and 1 into pause.cfg beside the executable, then closes the form.
    ''' CreateTextFile with True replaces any existing file, so each flag file ends up holding only
    ''' that one line.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fileName As Object
        Dim fs As Object
        fileName = My.Application.Info.DirectoryPath & "\cancela.cfg"

        fs = CreateObject("Scripting.FileSystemObject")

        Dim a As Object = fs.CreateTextFile(fileName, True)

        a.WriteLine("0")
        a.Close()

        fileName = My.Application.Info.DirectoryPath & "\pause.cfg"

        fs = CreateObject("Scripting.FileSystemObject")

        Dim b As Object = fs.CreateTextFile(fileName, True)

        b.WriteLine("1")
        b.Close()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills perfil with each distinct profile. Assigning DataSource and then SelectedIndex raises
    ''' perfil_SelectedIndexChanged, which starts the cascade down to carga.
    ''' </summary>
    Private Sub tabperf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strConexao As String
        strConexao = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim dpbd As New SqlCeConnection(strConexao)
        Dim adp As SqlCeDataAdapter
        Dim str As String = "Select distinct perfil from tabperf"
        Dim ds As New DataSet
        adp = New SqlCeDataAdapter(str.ToString, dpbd)
        dpbd.Open()
        adp.Fill(ds, "tabperf")
        dpbd.Close()

        With perfil
            .DisplayMember = "perfil"
            .ValueMember = "perfil"
            .DataSource = ds.Tables("tabperf").DefaultView
        End With
        ' Setting SelectedIndex to 0 needs at least one row in the result.
        perfil.SelectedIndex = 0
    End Sub

    Private Sub perfil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles perfil.SelectedIndexChanged
        Dim strConexao As String
        strConexao = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim dpbd As New SqlCeConnection(strConexao)
        Dim adp As SqlCeDataAdapter
        Dim str As String = "Select distinct distancia from tabperf where perfil=@perfil"
        Dim ds As New DataSet
        adp = New SqlCeDataAdapter(str.ToString, dpbd)
        ' The filter uses perfil.Text, the displayed profile value, so the parameter is compared
        ' to the perfil column as text.
        adp.SelectCommand.Parameters.AddWithValue("@perfil", perfil.Text)
        dpbd.Open()
        adp.Fill(ds, "tabperf")
        dpbd.Close()

        With distancia
            .DisplayMember = "distancia"
            .ValueMember = "distancia"
            .DataSource = ds.Tables("tabperf").DefaultView
        End With
        ' Choosing the first distance raises distancia_SelectedIndexChanged, so chapa is reloaded
        ' for the new perfil and distancia pair.
        distancia.SelectedIndex = 0
    End Sub
    Private Sub distancia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles distancia.SelectedIndexChanged
        Dim strConexao As String
        strConexao = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim dpbd As New SqlCeConnection(strConexao)
        Dim adp As SqlCeDataAdapter
        ' Without DISTINCT, a chapa value repeated for the same pair shows up as separate entries.
        Dim str As String = "Select chapa from tabperf where perfil=@perfil and distancia=@distancia"
        Dim ds As New DataSet
        adp = New SqlCeDataAdapter(str.ToString, dpbd)
        adp.SelectCommand.Parameters.AddWithValue("@perfil", perfil.Text)
        adp.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        dpbd.Open()
        adp.Fill(ds, "tabperf")
        dpbd.Close()

        With chapa
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
            .DataSource = ds.Tables("tabperf").DefaultView
        End With
        chapa.SelectedIndex = 0
    End Sub

    Private Sub chapa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chapa.SelectedIndexChanged
        Dim strConexao As String
        strConexao = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim dpbd As New SqlCeConnection(strConexao)
        Dim adp As SqlCeDataAdapter
        Dim str As String = "Select carga from tabperf where perfil=@perfil and distancia=@distancia and chapa =@chapa"
        Dim ds As New DataSet
        adp = New SqlCeDataAdapter(str.ToString, dpbd)
        adp.SelectCommand.Parameters.AddWithValue("@perfil", perfil.Text)
        adp.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        adp.SelectCommand.Parameters.AddWithValue("@chapa", chapa.Text)
        dpbd.Open()
        adp.Fill(ds, "tabperf")
        dpbd.Close()

        With Listcarga
            .DataSource = ds.Tables("tabperf").DefaultView
            .DisplayMember = "carga"
            .ValueMember = "carga"
        End With
        ' carga.Text takes the first carga found for the three chosen values. If several rows
        ' match the combination, Listcarga still lists all of them.
        Listcarga.SelectedIndex = 0
        carga.Text = Listcarga.Text
    End Sub
End Class
