' Lets the user pick a load value for the product whose code is on the first line of CONFIG.dpc,
' using cascading lists filled from LORMETRA.SDF beside the executable. On load, the form fills
' the product description list and the distinct aba values. Picking an aba fills distancia,
' picking a distancia fills largura, and picking a largura fills Listcarga and copies its first
' value into the carga box. Each handler rereads the code file and opens its own short-lived
' connection, so each level depends on the selections above it. Button1 writes flag files and
' closes the form.
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports System.IO

Public Class tableitos
    Dim conn As New SqlCeConnection
    ''' <summary>
    ''' Holds the product code that filters every query; it stays Nothing if CONFIG.dpc is missing,
    ''' and If(codigo, "") then sends an empty string instead.
    ''' </summary>
    Private codigo As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Writes "0" to cancela.cfg and "1" to pause.cfg in the application folder before closing,
        ' through late-bound FileSystemObject calls; CreateTextFile's True argument overwrites any
        ' existing file.
        Dim corFile = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim Ficheiro = CreateObject("Scripting.FileSystemObject")
        Dim corStream = Ficheiro.CreateTextFile(corFile, True)
        corStream.WriteLine("0")
        corStream.Close()
        corFile = My.Application.Info.DirectoryPath & "\pause.cfg"
        Ficheiro = CreateObject("Scripting.FileSystemObject")
        corStream = Ficheiro.CreateTextFile(corFile, True)
        corStream.WriteLine("1")
        corStream.Close()
        Me.Close()
    End Sub


    Private Sub tableitos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim path0 As String = System.Windows.Forms.Application.StartupPath
        path0 = path0 + "\CONFIG.dpc"
        If File.Exists(path0) Then
            Dim objReader As New StreamReader(path0)
            ' ReadLine returns Nothing on an empty file, which the queries below treat like a
            ' missing file.
            codigo = objReader.ReadLine
            objReader.Close()
        End If
        Dim cmdStr1 As String
        Dim connString1 = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim conn1 As New SqlCeConnection(connString1)
        cmdStr1 = "Select distinct DESCR from Produtos where codigo=@codigo"
        Dim DS1 As New DataSet
        Dim DA1 As New SqlCeDataAdapter(cmdStr1.ToString, conn1)
        DA1.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn1.Open()
        DA1.Fill(DS1, "Produtos")
        conn1.Close()
        With Me.ListBox1
            .DataSource = DS1.Tables("Produtos").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Without CONFIG.dpc, or for a code with no product, the lists stay empty.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If
        ' Copies the selected description into the descr box, so it shows the first product
        ' description found for the code.
        descr.Text = ListBox1.Text
        Dim cmdStr As String
        Dim connString = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connString)
        cmdStr = "Select distinct aba from tableitos where codigo=@codigo"
        Dim DS As New DataSet
        Dim DA As New SqlCeDataAdapter(cmdStr.ToString, conn)
        DA.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn.Open()
        DA.Fill(DS, "tableitos")
        conn.Close()
        ' Setting DataSource last, after the member names, makes the list show the aba column as
        ' soon as rows arrive.
        With Me.aba
            .DisplayMember = "aba"
            .ValueMember = "aba"
            .DataSource = DS.Tables("tableitos").DefaultView
        End With
        ' Selecting the first aba starts the chain: aba_SelectedIndexChanged fills distancia,
        ' whose handler fills largura, whose handler fills carga.
        If aba.Items.Count > 0 Then
            aba.SelectedIndex = 0
        End If
    End Sub

    Private Sub aba_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aba.SelectedIndexChanged
        Dim path0 As String = System.Windows.Forms.Application.StartupPath
        path0 = path0 + "\CONFIG.dpc"
        ' The code is reread on every selection, so a change to CONFIG.dpc made while the form is
        ' open is used by the next query.
        If File.Exists(path0) Then
            Dim objReader As New StreamReader(path0)
            codigo = objReader.ReadLine
            objReader.Close()
        End If
        Dim cmdStr As String
        Dim connString = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connString)
        ' Only distancias that exist for both the chosen aba and the current code are offered, so
        ' the user cannot pick a combination that has no rows.
        cmdStr = "Select distinct distancia from tableitos where aba=@aba and codigo=@codigo"
        Dim DS As New DataSet
        Dim DA As New SqlCeDataAdapter(cmdStr.ToString, conn)
        DA.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        DA.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn.Open()
        DA.Fill(DS, "tableitos")
        conn.Close()

        With Me.distancia
            .DisplayMember = "distancia"
            .ValueMember = "distancia"
            .DataSource = DS.Tables("tableitos").DefaultView
        End With
        ' Forcing the first distancia fires distancia_SelectedIndexChanged, so largura is refilled
        ' for the new aba.
        distancia.SelectedIndex = 0
    End Sub
    Private Sub distancia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles distancia.SelectedIndexChanged
        Dim path0 As String = System.Windows.Forms.Application.StartupPath
        path0 = path0 + "\CONFIG.dpc"
        If File.Exists(path0) Then
            Dim objReader As New StreamReader(path0)
            codigo = objReader.ReadLine
            objReader.Close()
        End If
        Dim cmdStr As String
        Dim connString = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connString)
        ' Narrows by all three keys; for example, aba "A" with distancia "2" lists only the
        ' larguras stored for that pair under the current code.
        cmdStr = "Select distinct largura from tableitos where aba=@aba and distancia=@distancia and codigo= @codigo"
        Dim DS As New DataSet
        Dim DA As New SqlCeDataAdapter(cmdStr.ToString, conn)
        DA.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        ' Values are passed as the displayed text, so the match depends on how the provider
        ' converts these strings to the column types.
        DA.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        DA.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn.Open()
        DA.Fill(DS, "tableitos")
        conn.Close()
        With Me.largura
            .DisplayMember = "largura"
            .ValueMember = "largura"
            .DataSource = DS.Tables("tableitos").DefaultView
        End With
        largura.SelectedIndex = 0

    End Sub

    Private Sub largura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles largura.SelectedIndexChanged
        Dim path0 As String = System.Windows.Forms.Application.StartupPath
        path0 = path0 + "\CONFIG.dpc"
        If File.Exists(path0) Then
            Dim objReader As New StreamReader(path0)
            codigo = objReader.ReadLine
            objReader.Close()
        End If
        Dim cmdStr As String
        Dim connString = "data source=" & System.Windows.Forms.Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(connString)
        ' Unlike the earlier queries, this one has no DISTINCT, so Listcarga shows every matching
        ' row, duplicates included.
        cmdStr = "Select carga from tableitos where aba=@aba and distancia=@distancia and largura =@largura and codigo=@codigo"
        Dim DS As New DataSet
        Dim DA As New SqlCeDataAdapter(cmdStr.ToString, conn)
        DA.SelectCommand.Parameters.AddWithValue("@aba", aba.Text)
        DA.SelectCommand.Parameters.AddWithValue("@distancia", distancia.Text)
        DA.SelectCommand.Parameters.AddWithValue("@largura", largura.Text)
        DA.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn.Open()
        DA.Fill(DS, "tableitos")
        conn.Close()
        With Me.Listcarga
            .DataSource = DS.Tables("tableitos").DefaultView
            .DisplayMember = "carga"
            .ValueMember = "carga"
        End With
        Listcarga.SelectedIndex = 0
        ' The carga box takes the first matching load, since Listcarga was just set to index 0.
        carga.Text = Listcarga.Text
    End Sub

End Class
