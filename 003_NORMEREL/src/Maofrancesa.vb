' Fills a product dialog from the local SQL Server Compact database and writes the user's picks to
' text files. On load, DPABAS rows for the product code feed aba and ListBox1, PRODUTOS rows feed
' ListBox2 and ListBox3, and Padrao rows for 'leito' supply default texts that acab and aba are
' then set to by matching their text. A user choice in aba re-runs the FLEXA query with parameters
' and rebinds ListBox1. Button1 writes status files, then resp2.dpc with three answers, then
' resp.dpc with "OK", and closes the form.
Imports System.Data.SqlServerCe

''' <summary>
''' Dialog for product DP748: fills its choices from LORMETRA.SDF and writes the answers to files
''' beside the executable.
''' </summary>
Public Class maofrancesa
    Dim conn As New SqlCeConnection
    Dim codigo, compr As String

    ''' <summary>
    ''' Looks up FLEXA again for the length the user has just chosen in aba. If no row matches,
    ''' FLEXA is left empty.
    ''' </summary>
    Private Sub aba_click(sender As Object, e As EventArgs) Handles aba.SelectionChangeCommitted
        codigo = "DP748"
        Dim sql As String

        Dim connect As New SqlCeConnection("data source=" + Application.StartupPath + "\LORMETRA.SDF")
        Dim ds As DataSet
        'comando sql a porpagar
        sql = "Select FLEXA from DPABAS where CODIGO= @codigo and ABA=@aba"
        ds = New DataSet
        Dim da As New SqlCeDataAdapter(sql.ToString, connect)
        da.SelectCommand.Parameters.AddWithValue("@codigo", codigo)
        ' The value bound to @aba is the displayed text of the chosen item, not its SelectedValue.
        da.SelectCommand.Parameters.AddWithValue("@aba", aba.GetItemText(aba.SelectedItem))

        connect.Open()
        da.Fill(ds, "DPABAS")
        connect.Close()

        With ListBox1
            ' Rebinding to a new DataSet detaches ListBox1 from the view aba is bound to, so from
            ' here on its rows come only from this query.
            .DataSource = ds.Tables("DPABAS").DefaultView
            .DisplayMember = "FLEXA"
            .ValueMember = "FLEXA"
        End With
        ' The guard avoids setting index 0 on an empty list, which would throw; flexa then gets an
        ' empty string.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0

        flexa.Text = ListBox1.Text

    End Sub

    Private Sub maofrancesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sql, sql2, sql4 As String
        codigo = "DP748"
        Label2.Text = "Comprimento"

        Dim connect As New SqlCeConnection("data source=" + Application.StartupPath + "\LORMETRA.SDF")
        'comando sql a porpagar
        sql = "Select POS,ABA,FLEXA from DPABAS where CODIGO= '" + codigo + "' order by POS"
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(sql.ToString, connect)

        connect.Open()
        da.Fill(ds, "DPABAS")
        connect.Close()

        With aba
            .DataSource = ds.Tables("DPABAS").DefaultView
            .DisplayMember = "ABA"
            .ValueMember = "ABA"
        End With
        ' aba and ListBox1 are bound to the same DefaultView under the form's BindingContext, so
        ' they share one position, and moving aba also moves ListBox1 to that row's FLEXA.
        aba.SelectedIndex = 0

        With ListBox1
            .DataSource = ds.Tables("DPABAS").DefaultView
            .DisplayMember = "FLEXA"
            .ValueMember = "FLEXA"
        End With
        ListBox1.SelectedIndex = 0

        flexa.Text = ListBox1.Text
        ' Index 1 picks the second preset item in chapa.
        chapa.SelectedIndex = 1

        Dim connect2 As New SqlCeConnection("data source=" + Application.StartupPath + "\LORMETRA.SDF")
        'comando sql a porpagar
        sql2 = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO='" + codigo + "'"
        Dim ds2 As New DataSet
        Dim da2 As New SqlCeDataAdapter(sql2.ToString, connect2)

        connect2.Open()
        da2.Fill(ds2, "PRODUTOS")
        connect2.Close()

        ' ListBox2 and ListBox3 share ds2's view, so Descr and compr come from the same PRODUTOS
        ' row.
        With ListBox2
            .DataSource = ds2.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ListBox2.SelectedIndex = 0
        Descr.Text = ListBox2.Text

        With ListBox3
            .DataSource = ds2.Tables("PRODUTOS").DefaultView
            .DisplayMember = "COMPR"
            .ValueMember = "COMPR"
        End With
        ListBox3.SelectedIndex = 0

        ' compr is kept in a field, but it is not read again anywhere in this form.
        compr = ListBox3.Text
        acab.SelectedIndex = 0

        Dim connect4 As New SqlCeConnection("data source=" + Application.StartupPath + "\LORMETRA.SDF")
        'comando sql a porpagar
        sql4 = "Select acabamento,largura,tipoleito from Padrao where tipopeça='leito'"
        Dim ds4 As New DataSet
        Dim da4 As New SqlCeDataAdapter(sql4.ToString, connect4)

        connect4.Open()
        da4.Fill(ds4, "Padrao")
        connect4.Close()

        With compara
            .DataSource = ds4.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara.SelectedIndex = 0


        Dim valor, combo As String
        Dim cont, cont2, cont3, tam1 As Integer

        'acabamento PZ
        If Not String.IsNullOrEmpty(compara.Text) Then
            valor = compara.Text
            tam1 = acab.Items.Count
            ' Every item is selected in turn so its text can be read, and cont2 keeps the last
            ' index that matches. For items "A", "B", "C" and a default of "B", cont2 ends as 1.
            ' With no match, cont2 keeps its default of 0 and the first item is chosen.
            For cont = 0 To tam1 - 1
                acab.SelectedIndex = cont
                combo = acab.Text
                If combo = valor Then
                    cont2 = cont
                End If
            Next
            acab.SelectedIndex = cont2
        Else
            acab.SelectedIndex = 0
        End If

        With compara1
            .DataSource = ds4.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara1.SelectedIndex = 0

        If Not String.IsNullOrEmpty(compara1.Text) Then
            valor = compara1.Text
            ' These programmatic index changes do not raise SelectionChangeCommitted, so aba_click
            ' is not run here.
            tam1 = aba.Items.Count
            For cont = 0 To tam1 - 1
                aba.SelectedIndex = cont
                combo = aba.Text
                If combo = valor Then
                    cont3 = cont
                End If
            Next
            aba.SelectedIndex = cont3
        Else
            aba.SelectedIndex = 0
        End If
        ' This is re-read after the scan because the shared position made ListBox1 follow aba to
        ' the matched row.
        flexa.Text = ListBox1.Text

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim wnum4 = CreateObject("Scripting.FileSystemObject")
        Dim nome4 = My.Application.Info.DirectoryPath + "\cancela.cfg"
        ' The True argument overwrites any existing file.
        Dim w4 = wnum4.CreateTextFile(nome4, True)
        w4.WriteLine("0")
        w4.close

        Dim wnum5 = CreateObject("Scripting.FileSystemObject")
        Dim nome5 = My.Application.Info.DirectoryPath + "\pause.cfg"
        Dim w5 = wnum5.CreateTextFile(nome5, True)
        w5.WriteLine("1")
        w5.close
        Dim warquivo2 As Object
        Dim wnum2 = CreateObject("Scripting.FileSystemObject")
        Dim nome2 = My.Application.Info.DirectoryPath + "\resp2.dpc"
        warquivo2 = wnum2.CreateTextFile(nome2, True)
        ' resp2.dpc holds one answer per line, in the order aba, chapa, acab.
        warquivo2.WriteLine(aba.Text)
        warquivo2.WriteLine(chapa.Text)
        warquivo2.WriteLine(acab.Text)
        warquivo2.close

        Dim wnum = CreateObject("Scripting.FileSystemObject")
        Dim nome = My.Application.Info.DirectoryPath + "\resp.dpc"
        ' resp.dpc is written only after resp2.dpc has been closed.
        Dim w = wnum.CreateTextFile(nome, True)
        w.WriteLine("OK")
        w.close
        Me.Close()
    End Sub
End Class
