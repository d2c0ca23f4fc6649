Imports System.Data
Imports System.Data.SqlServerCe
Imports System.IO

''' <summary>
''' Form whose choice boxes are filled from the LORMETRA.SDF database next to the executable and
''' preset from the stored Padrao row for 'aramado'. Its two buttons report the outcome through
''' small text files in the application folder and then close the form.
''' </summary>
Public Class aramlarg2
    Dim conn As New SqlCeConnection()
    ''' <summary>
    ''' Product code taken from the first line of CONFIG.dpc. It stays Nothing when that file is
    ''' absent, and it feeds both the picture file name and the PRODUTOS query.
    ''' </summary>
    Dim codigo As String
    ''' <summary>
    ''' Set from the first and second lines of C:\NORMEREL\normerel.ini; caminho_files is the base
    ''' folder for the product picture.
    ''' </summary>
    Dim caminho_support As String
    Dim caminho_files As String
    ''' <summary>
    ''' Holds the startup path length minus six during Load.
    ''' </summary>
    Dim qtde As Integer

    Private Sub aramlarg2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim arquivo As String
        ' Only the first line of CONFIG.dpc is read; anything after it is ignored.
        arquivo = Application.StartupPath & "\CONFIG.dpc"

        If File.Exists(arquivo) Then
            Dim sr As StreamReader = New StreamReader(arquivo)
            ' Read the line of text from the file.
            codigo = sr.ReadLine()
            ' Close the file handle.
            sr.Close()
        End If

        Dim data_string As String
        data_string = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        ' Each query opens its own connection to the same .SDF file, fills a DataSet and closes
        ' before the next query starts.
        Dim conn As New SqlCeConnection(data_string)

        Dim strSQL As String
        strSQL = "Select distinct LARG,POS from aramlarg order by POS"
        Dim objds As New DataSet
        Dim objoleadapter As SqlCeDataAdapter
        objoleadapter = New SqlCeDataAdapter(strSQL.ToString, conn)
        conn.Open()
        objoleadapter.Fill(objds, "aramlarg")
        conn.Close()
        With larg
            .DataSource = objds.Tables("aramlarg").DefaultView
            .DisplayMember = "LARG"
            .ValueMember = "LARG"
        End With
        ' Picks the fourth row by position, so the aramlarg query must return at least four rows
        ' or this assignment throws. The Padrao matching further down overrides this choice, and
        ' changing the index also fires larg_SelectedIndexChanged, which rebuilds aba.
        larg.SelectedIndex = 3

        Dim data_string2 As String
        data_string2 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn3 As New SqlCeConnection(data_string2)

        Dim strSQL2 As String
        strSQL2 = "Select distinct LARG,POS from aramlarg order by POS"
        Dim objds2 As New DataSet
        Dim objoleadapter2 As SqlCeDataAdapter
        objoleadapter2 = New SqlCeDataAdapter(strSQL2.ToString, conn3)
        conn3.Open()
        objoleadapter2.Fill(objds2, "aramlarg")
        conn3.Close()
        With larg2
            .DataSource = objds2.Tables("aramlarg").DefaultView
            .DisplayMember = "LARG"
            .ValueMember = "LARG"
        End With
        ' Needs at least two rows; like larg, this default is replaced by the Padrao match below.
        larg2.SelectedIndex = 1

        'Inicio 
        Dim strng1 As String
        strng1 = Application.StartupPath
        qtde = Len(Application.StartupPath)

        ' Example: a startup path of C:\APP\Debug (12 characters) gives qtde 6 and str2 "C:\APP".
        ' A path shorter than six characters gives a negative length, which Mid rejects with an
        ' exception.
        qtde = qtde - 6
        Dim str2 As [String]
        str2 = Microsoft.VisualBasic.Mid(strng1, 1, qtde)


        Dim arquivo2 As String
        arquivo2 = "C:\NORMEREL\normerel.ini"

        ' When the .ini is missing, both paths stay Nothing and the image path below then starts
        ' at "\Imagens\".
        If File.Exists(arquivo2) Then
            Dim sr As StreamReader = New StreamReader(arquivo2)
            ' Read the line of text from the file.
            caminho_support = sr.ReadLine()
            caminho_files = sr.ReadLine()
            ' Close the file handle.
            sr.Close()
        End If

        ' Example: codigo "123" loads <caminho_files>\Imagens\123a.jpg. A missing file makes
        ' Image.FromFile throw, which stops the rest of Load.
        Using img As Image = Image.FromFile(caminho_files & "\Imagens\" & codigo & "a.jpg")
            ' The copy lets the Using block dispose the image read from disk, which releases the
            ' lock GDI+ keeps on that file; the copy itself is disposed in FormClosed.
            PictureBox1.Image = New Bitmap(img)
        End Using

        Dim data_string4 As String
        data_string4 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn7 As New SqlCeConnection(data_string4)

        Dim strSQL4 As String
        strSQL4 = "Select CHAPA,SEQ from Bitola order by SEQ"
        Dim objds4 As New DataSet
        Dim objoleadapter4 As SqlCeDataAdapter
        objoleadapter4 = New SqlCeDataAdapter(strSQL4.ToString, conn7)
        conn7.Open()
        objoleadapter4.Fill(objds4, "Bitola")
        conn7.Close()
        With bitola
            .DataSource = objds4.Tables("Bitola").DefaultView
            .DisplayMember = "CHAPA"
            .ValueMember = "CHAPA"
        End With
        ' Default selection, replaced by the match against Padrao.chapa below.
        bitola.SelectedIndex = 0
        'Fim da rotina [Carrega larguras]

        Dim data_string3 As String
        data_string3 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn5 As New SqlCeConnection(data_string3)

        Dim strSQL3 As String
        strSQL3 = "Select distinct DESCR,COMPR from PRODUTOS where CODIGO=@codigo"
        Dim objds3 As New DataSet
        Dim objoleadapter3 As SqlCeDataAdapter
        objoleadapter3 = New SqlCeDataAdapter(strSQL3.ToString, conn5)
        ' If() substitutes an empty string when no code was read, so the parameter always has a
        ' value.
        objoleadapter3.SelectCommand.Parameters.AddWithValue("@codigo", If(codigo, ""))
        conn5.Open()
        objoleadapter3.Fill(objds3, "PRODUTOS")
        conn5.Close()
        With ListBox1
            .DataSource = objds3.Tables("PRODUTOS").DefaultView
            .DisplayMember = "DESCR"
            .ValueMember = "DESCR"
        End With
        ' Requires at least one PRODUTOS row for the code; Descr then shows the first description.
        ListBox1.SelectedIndex = 0
        Descr.Text = ListBox1.Text

        'Inserido
        aba.SelectedIndex = 0
        acab.SelectedIndex = 0
        'Fim

        Dim data_string5 As String
        data_string5 = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn9 As New SqlCeConnection(data_string5)

        Dim strSQL5 As String
        ' Only the first returned row is used, with each compara box below showing one column of
        ' it.
        strSQL5 = "Select chapa,acabamento,largura,largura2,aba from Padrao where tipopeça='aramado'"
        Dim objds5 As New DataSet
        Dim objoleadapter5 As SqlCeDataAdapter
        objoleadapter5 = New SqlCeDataAdapter(strSQL5.ToString, conn9)
        conn9.Open()
        objoleadapter5.Fill(objds5, "Padrao")
        conn9.Close()
        With compara
            ' compara through compara4 are bound to the same DefaultView, so they share one
            ' position in the form's binding context and all show columns of the same row.
            .DataSource = objds5.Tables("Padrao").DefaultView
            .DisplayMember = "chapa"
            .ValueMember = "chapa"
        End With
        ' Throws if Padrao has no 'aramado' row.
        compara.SelectedIndex = 0


        ' Scans bitola by selecting each item in turn and reading its Text, keeping the index of
        ' the last item whose text equals the stored chapa. Example: items A, B, C with stored B
        ' give index 1. With no match, index stays at its default of 0.
        If Not String.IsNullOrEmpty(compara.Text) Then
            Dim valor1 As String = compara.Text
            Dim ii As Integer
            Dim index As Integer
            For ii = 0 To bitola.Items.Count - 1

                bitola.SelectedIndex = ii
                Dim linha1 As String = bitola.Text

                If (linha1 = valor1) Then
                    index = ii
                End If
            Next
            bitola.SelectedIndex = index

        Else
            ' An empty stored value selects the first item.
            bitola.SelectedIndex = 0
        End If

        With compara1
            .DataSource = objds5.Tables("Padrao").DefaultView
            .DisplayMember = "acabamento"
            .ValueMember = "acabamento"
        End With
        compara1.SelectedIndex = 0

        ' Same scan as for bitola, comparing acab's items with the stored acabamento.
        If Not String.IsNullOrEmpty(compara1.Text) Then
            Dim valor2 As String = compara1.Text
            Dim ii2 As Integer
            Dim index2 As Integer
            For ii2 = 0 To acab.Items.Count - 1

                acab.SelectedIndex = ii2
                Dim linha2 As String = acab.Text

                If (linha2 = valor2) Then
                    index2 = ii2
                End If
            Next
            acab.SelectedIndex = index2
        Else
            acab.SelectedIndex = 0
        End If

        With compara2
            .DataSource = objds5.Tables("Padrao").DefaultView
            .DisplayMember = "largura"
            .ValueMember = "largura"
        End With
        compara2.SelectedIndex = 0

        ' Each step of this scan changes larg's selection and so fires larg_SelectedIndexChanged,
        ' rebuilding aba's items. The aba match therefore has to come after this one, so that it
        ' sees the items for the final larg value.
        If Not String.IsNullOrEmpty(compara2.Text) Then
            Dim valor3 As String = compara2.Text
            Dim ii3 As Integer
            Dim index3 As Integer
            For ii3 = 0 To larg.Items.Count - 1

                larg.SelectedIndex = ii3
                Dim linha3 As String = larg.Text

                If (linha3 = valor3) Then
                    index3 = ii3
                End If
            Next
            larg.SelectedIndex = index3
        Else
            larg.SelectedIndex = 0
        End If

        With compara3
            .DataSource = objds5.Tables("Padrao").DefaultView
            .DisplayMember = "largura2"
            .ValueMember = "largura2"
        End With
        compara3.SelectedIndex = 0

        ' Same scan for larg2 against the stored largura2.
        If Not String.IsNullOrEmpty(compara3.Text) Then
            Dim valor4 As String = compara3.Text
            Dim ii4 As Integer
            Dim index4 As Integer
            For ii4 = 0 To larg2.Items.Count - 1

                larg2.SelectedIndex = ii4
                Dim linha4 As String = larg2.Text

                If (linha4 = valor4) Then
                    index4 = ii4
                End If
            Next
            larg2.SelectedIndex = index4
        Else
            larg2.SelectedIndex = 0
        End If

        With compara4
            .DataSource = objds5.Tables("Padrao").DefaultView
            .DisplayMember = "aba"
            .ValueMember = "aba"
        End With
        compara4.SelectedIndex = 0

        ' aba here holds either 50 alone or 50 and 100, depending on whether larg is 75. A stored
        ' value not in that list leaves index 0, which selects 50.
        If Not String.IsNullOrEmpty(compara4.Text) Then
            Dim valor5 As String = compara4.Text
            Dim ii5 As Integer
            Dim index5 As Integer
            For ii5 = 0 To aba.Items.Count - 1

                aba.SelectedIndex = ii5
                Dim linha5 As String = aba.Text

                If (linha5 = valor5) Then
                    index5 = ii5
                End If
            Next
            aba.SelectedIndex = index5
        Else
            aba.SelectedIndex = 0
        End If


    End Sub

    Private Sub larg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles larg.SelectedIndexChanged
        ' Example: larg "75" offers only 50, while any other value such as "100" offers 50 and
        ' 100. Either way the first item is selected, so an earlier aba choice is lost.
        If (larg.Text <> "75") Then
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.Items.Add("100")
            aba.SelectedIndex = 0
        Else
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Repeats the SelectedIndexChanged logic on a click, so aba is rebuilt even when the click
    ''' leaves the index unchanged.
    ''' </summary>
    Private Sub larg_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles larg.Click
        If (larg.Text <> "75") Then
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.Items.Add("100")
            aba.SelectedIndex = 0
        Else
            aba.Items.Clear()
            aba.Items.Add("50")
            aba.SelectedIndex = 0
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click 'Salvar

        Dim str2 As Object
        '=============================================================================================================
        str2 = My.Application.Info.DirectoryPath & "\cancela.cfg"
        ' Late-bound COM object; each CreateTextFile call with True replaces any existing file's
        ' contents.
        Dim FSO = CreateObject("Scripting.FileSystemObject")
        Dim myFile = FSO.CreateTextFile(str2, True)
        myFile.WriteLine("0")
        myFile.Close()

        '=============================================================================================================
        str2 = My.Application.Info.DirectoryPath & "\pause.cfg"
        FSO = CreateObject("Scripting.FileSystemObject")
        myFile = FSO.CreateTextFile(str2, True)
        myFile.WriteLine("1")
        myFile.Close()
        '=============================================================================================================

        '------------------------------------------------------------------------------------
        Dim str1 As Object
        str1 = My.Application.Info.DirectoryPath & "\resp2.dpc"
        FSO = CreateObject("Scripting.FileSystemObject")

        ' Five lines in fixed order: larg, larg2, aba, bitola, acab. Nothing but line position
        ' identifies each value.
        myFile = FSO.CreateTextFile(str1, True)
        myFile.WriteLine(larg.Text)
        myFile.WriteLine(larg2.Text)
        myFile.WriteLine(aba.Text)
        myFile.WriteLine(bitola.Text)
        myFile.WriteLine(acab.Text)
        myFile.Close()
        '------------------------------------------------------------------------------------
        Dim str As Object
        str = My.Application.Info.DirectoryPath & "\resp.dpc"
        FSO = CreateObject("Scripting.FileSystemObject")
        myFile = FSO.CreateTextFile(str, True)
        ' resp.dpc is written after resp2.dpc, so by the time it holds "OK" the five values are
        ' already on disk.
        myFile.WriteLine("OK")
        myFile.Close()
        '-----------------------------------------------------------------------------------------
        Dim strSQL As String

        Dim data_string As String
        data_string = "data source=" & Application.StartupPath & "\LORMETRA.SDF"
        Dim conn As New SqlCeConnection(data_string)

        ' Writes the current choices into the Padrao rows with tipopeça 'ARAMADO'. All four files
        ' are already written before this runs, so a failing update still leaves them on disk.
        strSQL = "Update Padrao Set chapa= @chapa, acabamento= @acabamento, aba=@aba, largura= @largura, largura2= @largura2 where tipopeça = 'ARAMADO'"
        Dim sqlupper As SqlCeCommand
        sqlupper = New SqlCeCommand(strSQL, conn)
        sqlupper.Parameters.AddWithValue("@chapa", bitola.Text)
        sqlupper.Parameters.AddWithValue("@acabamento", acab.Text)
        sqlupper.Parameters.AddWithValue("@aba", aba.Text)
        sqlupper.Parameters.AddWithValue("@largura", larg.Text)
        sqlupper.Parameters.AddWithValue("@largura2", larg2.Text)
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            sqlupper.ExecuteNonQuery()
        Finally
            sqlupper.Dispose()
            conn.Dispose()
        End Try
        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Cancel path: marks cancela.cfg with "1" and sets pause.cfg as Save does. It then closes
        ' without touching the resp files or the database.
        Dim str2 As Object
        '=============================================================================================================
        str2 = My.Application.Info.DirectoryPath & "\cancela.cfg"
        Dim FSO = CreateObject("Scripting.FileSystemObject")
        Dim myFile = FSO.CreateTextFile(str2, True)
        myFile.WriteLine("1")
        myFile.Close()
        '=============================================================================================================
        str2 = My.Application.Info.DirectoryPath & "\pause.cfg"
        FSO = CreateObject("Scripting.FileSystemObject")
        myFile = FSO.CreateTextFile(str2, True)
        myFile.WriteLine("1")
        myFile.Close()
        '=============================================================================================================

        Me.Close()
    End Sub

    Private Sub aramlarg2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The image is detached first so the PictureBox no longer refers to it when it is
        ' disposed.
        Dim img As Image = PictureBox1.Image
        PictureBox1.Image = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub
End Class
