Imports Xunit

' The cable-tray screens of NORMEREL (eletrocalha and its accessories, the load tables and xey).
' They share Padrao's 'eletrocalha' row: each test starts from the data script's.
Public Class EletrocalhaTests

    ''' <summary>
    ''' This is the default finish, expected in "acab" and in the answers whenever no other finish
    ''' is chosen.
    ''' </summary>
    Private Const GF = "GF - Galvanizado à fogo"

    Public Sub New()
        ' xUnit builds a new instance for each test, so this runs before every test in the class.
        FreshData()
    End Sub

    Private Shared Sub AssertOk()
        ' This is what an OK leaves: cancela.cfg holds "0" and pause.cfg holds "1".
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    Private Shared Sub AssertCancel()
        ' A cancel also leaves pause.cfg at "1" but sets cancela.cfg to "1" and writes no
        ' resp.dpc.
        Assert.Equal({"1"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Null(Answer("resp.dpc"))
    End Sub

    <Fact>
    Public Sub EletrocalhaOkAnswersTheTrayAndTheWidthAndOpensNextWithThem()
        Run(New NORMEREL.Form1, "eletrocalha", "DP700",
            Sub(s)
                Assert.Equal("Eletrocalha lisa sem virola", s.Controls.Find("Descr", True)(0).Text)
                ' These are the defaults on a fresh row: flange 100, width 300, sheet #18 and the
                ' galvanized finish.
                Assert.Equal({"100", "300", "#18", GF}, {Combo(s, "aba").Text, Combo(s, "larg").Text, Combo(s, "chapa").Text, Combo(s, "acab").Text})
                Choose(s, "aba", "150")
                ' Changing the flange refills the width list, which now starts at "150".
                Assert.Equal("150", Combo(s, "larg").Items(0))
                Choose(s, "larg", "400")
                Choose(s, "chapa", "#16")
                Choose(s, "acab", "PZ - Pré-Zincado à fogo")
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Press(s, "Button1")
            End Sub)
        ' resp.dpc lists the sheet and finish, then the flange "150" and the width "400" last.
        ' resp2.dpc holds the code and the sheet, and xey.cfg holds only the width.
        Assert.Equal({"OK", "1", "3000", "#16", "PZ - Pré-Zincado à fogo", "150", "400"}, Answer("resp.dpc"))
        Assert.Equal({"DP700", "#16"}, Answer("resp2.dpc"))
        Assert.Equal({"400"}, Answer("xey.cfg"))
        AssertOk()

        ' The second run opens on the first run's choices, read back from the shared row.
        Run(New NORMEREL.Form1, "eletrocalha", "DP700",
            Sub(s)
                Assert.Equal({"150", "400", "#16", "PZ - Pré-Zincado à fogo", "Tampa de encaixe para eletrocalha"},
                             {Combo(s, "aba").Text, Combo(s, "larg").Text, Combo(s, "chapa").Text, Combo(s, "acab").Text, Combo(s, "tampa").Text})
                ' CheckBox2 was never touched in the first run, so its checked state comes from
                ' the stored row.
                Assert.True(Find(Of CheckBox)(s, "CheckBox2").Checked)
                ' Button2 cancels, which the test checks with AssertCancel.
                Press(s, "Button2")
            End Sub)
        AssertCancel()
    End Sub

    ' DP701/703/705 offer a second cover; DP702/703 are stored as perforated.
    <Fact>
    Public Sub EletrocalhaWithTwoCoversStoresTheChosenCoverAndPerforation()
        Run(New NORMEREL.Form1, "eletrocalha", "DP703",
            Sub(s)
                Dim tampa = Combo(s, "tampa")
                ' Only this code offers two covers, and it starts on the pressure cover.
                Assert.Equal(2, tampa.Items.Count)
                Assert.Equal("Tampa de pressão para eletrocalha", tampa.Text)
                tampa.SelectedIndex = 0
                Find(Of CheckBox)(s, "CheckBox2").Checked = False
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"DP703", "#18"}, Answer("resp2.dpc"))
        ' The stored row has perforated as "1", tampa as "0" now that CheckBox2 was cleared, and
        ' the cover picked at index 0.
        Assert.Equal({"1", "0", "Tampa de encaixe para eletrocalha"}, Sql("Select perfurado, tampa, tipotampa from Padrao where tipopeça='eletrocalha'"))
    End Sub

    ' DP740/741 list the flange heights; choosing one used to rebind the list until the stack overflowed.
    <Fact>
    Public Sub EletroaltJunctionAnswersTheChosenHeight()
        Run(New NORMEREL.Form1, "eletroalt", "DP740",
            Sub(s)
                Assert.Equal("Altura", s.Controls.Find("Label2", True)(0).Text)
                ' The height list has four entries for this code.
                Assert.Equal(4, Combo(s, "aba").Items.Count)
                Choose(s, "aba", "100")
                Choose(s, "acab", "AI - Aço Inox")
                Press(s, "Button1")
            End Sub)
        ' Here resp2.dpc holds height, sheet and finish, and resp.dpc holds only "OK".
        Assert.Equal({"100", "#18", "AI - Aço Inox"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        AssertOk()
    End Sub

    ' DP746-748(-I) list lengths with their load; the inox ones answer sheet #12.
    <Fact>
    Public Sub EletroaltSupportShowsTheLoadOfTheLengthAndAnswersIt()
        Run(New NORMEREL.Form1, "eletroalt", "DP746",
            Sub(s)
                Assert.Equal("Comprimento", s.Controls.Find("Label2", True)(0).Text)
                ' The flexa box shows the load of the chosen length: "60" at the default and "45"
                ' once "400" is chosen.
                Assert.Equal("60", s.Controls.Find("flexa", True)(0).Text)
                Choose(s, "aba", "400")
                Assert.Equal("45", s.Controls.Find("flexa", True)(0).Text)
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"400", "#18", GF}, Answer("resp2.dpc"))

        ' No choice is made here, so the defaults go out: length "300" with finish GF.
        Run(New NORMEREL.Form1, "eletroalt", "DP748-I", Sub(s) Press(s, "Button1"))
        Assert.Equal({"300", "#12", GF}, Answer("resp2.dpc"))
    End Sub

    ' DP751/752 list their diameters, not the flange heights.
    <Fact>
    Public Sub EletroaltHookAnswersTheChosenDiameter()
        Run(New NORMEREL.Form1, "eletroalt", "DP751",
            Sub(s)
                Assert.Equal("Diâmetro", s.Controls.Find("Label2", True)(0).Text)
                ' The diameter list has two entries.
                Assert.Equal(2, Combo(s, "aba").Items.Count)
                Choose(s, "aba", "3/4""")
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"3/4""", "#18", GF}, Answer("resp2.dpc"))
    End Sub

    <Fact>
    Public Sub Eletroalt2AnswersTheDiameterAndTheKit()
        Run(New NORMEREL.Form1, "eletroalt2", "DP754",
            Sub(s)
                Assert.Equal("Saída lateral para eletroduto", s.Controls.Find("Descr", True)(0).Text)
                ' The kit list stays hidden until CheckBox1 is checked.
                Assert.False(Combo(s, "ComboBox1").Visible)
                Choose(s, "aba", "1""")
                Choose(s, "chapa", "#14")
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Assert.True(Combo(s, "ComboBox1").Visible)
                Choose(s, "ComboBox1", "Aço")
                Press(s, "Button1")
            End Sub)
        ' The answer is the diameter, the sheet, the finish, "1" for the checked box, then the kit
        ' material.
        Assert.Equal({"1""", "#14", GF, "1", "Aço"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        AssertOk()
    End Sub

    ' DP753 asks for the conduit, whose sizes grow with the flange.
    <Fact>
    Public Sub EletrolargConduitOutletAnswersAndStoresTheChoices()
        Run(New NORMEREL.Form1, "eletrolarg", "DP753",
            Sub(s)
                ' For this code the conduit list is shown and the angle box is hidden.
                Assert.True(Combo(s, "ComboBox1").Visible)
                Assert.False(Find(Of TextBox)(s, "TextBox1").Visible)
                Assert.Equal(7, Combo(s, "ComboBox1").Items.Count)
                Choose(s, "aba", "150")
                ' Changing the flange from 100 to 150 grows the conduit list from 7 to 9 entries.
                Assert.Equal(9, Combo(s, "ComboBox1").Items.Count)
                Choose(s, "ComboBox1", "4")
                Choose(s, "larg", "500")
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Press(s, "Button1")
            End Sub)
        ' The answer has seven slots: width, flange, sheet, the checked box as "1", finish, "0",
        ' and the conduit "4".
        Assert.Equal({"500", "150", "#18", "1", GF, "0", "4"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        AssertOk()

        ' A reopen shows the stored width, flange and check state.
        Run(New NORMEREL.Form1, "eletrolarg", "DP753",
            Sub(s)
                Assert.Equal({"500", "150"}, {Combo(s, "larg").Text, Combo(s, "aba").Text})
                Assert.True(Find(Of CheckBox)(s, "CheckBox1").Checked)
                s.Close()
            End Sub)
    End Sub

    ' A saved 0 leaves the box as the designer has it; OK stores it back as 0.
    <Theory>
    <InlineData("eletrocalha", "DP700", "tampa")>
    <InlineData("eletrolarg", "DP753", "perfurado")>
    Public Sub OkStoresAnUncheckedBoxAsZero(screen As String, code As String, column As String)
        ' The column is set to "0" before the screen opens, so OK must keep that "0" rather than
        ' write "1".
        Sql("update Padrao set " & column & "='0' where tipopeça='eletrocalha'")
        Run(New NORMEREL.Form1, screen, code, Sub(s) Press(s, "Button1"))
        Assert.Equal({"0"}, Sql("select " & column & " from Padrao where tipopeça='eletrocalha'"))
    End Sub

    ' DP755 asks for the angle; DP745 offers widths up to 400 only.
    <Fact>
    Public Sub EletrolargAnswersTheAngleOfTheAdjustableBend()
        Run(New NORMEREL.Form1, "eletrolarg", "DP755",
            Sub(s)
                Assert.True(Find(Of TextBox)(s, "TextBox1").Visible)
                Find(Of TextBox)(s, "TextBox1").Text = "30"
                Press(s, "Button1")
            End Sub)
        ' The answer uses the same seven slots as DP753, with the angle "30" sixth and the default
        ' conduit "1/2" seventh.
        Assert.Equal({"300", "100", "#18", "0", GF, "30", "1/2"}, Answer("resp2.dpc"))

        Run(New NORMEREL.Form1, "eletrolarg", "DP745",
            Sub(s)
                ' The last entry of the width list must be "400".
                Assert.Equal("400", Combo(s, "larg").Items(Combo(s, "larg").Items.Count - 1))
                s.Close()
            End Sub)
    End Sub

    ' The reducer answers both widths and flanges; DP719C also stores the radius.
    <Fact>
    Public Sub Eletrolarg2ReducerAnswersBothSizesAndStoresThem()
        Run(New NORMEREL.Form1, "eletrolarg2", "DP719C",
            Sub(s)
                ' The defaults are 300/100 for the first size and 200/50 for the second. CbRaio is
                ' shown only for this code.
                Assert.Equal({"300", "100", "200", "50"}, {Combo(s, "larg").Text, Combo(s, "aba").Text, Combo(s, "larg2").Text, Combo(s, "aba2").Text})
                Assert.True(Combo(s, "CbRaio").Visible)
                Choose(s, "larg", "600")
                Choose(s, "aba", "150")
                Choose(s, "larg2", "100")
                Choose(s, "aba2", "75")
                Choose(s, "CbRaio", "300")
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Press(s, "Button1")
            End Sub)
        ' The answer lists both width/flange pairs, then the sheet, the check as "1", and the
        ' finish.
        Assert.Equal({"600", "150", "100", "75", "#18", "1", GF}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        AssertOk()

        Run(New NORMEREL.Form1, "eletrolarg2", "DP730",
            Sub(s)
                ' DP730 hides aba2, yet its list still shows the stored "75".
                Assert.False(Combo(s, "aba2").Visible)
                Assert.Equal({"600", "150", "100", "75"}, {Combo(s, "larg").Text, Combo(s, "aba").Text, Combo(s, "larg2").Text, Combo(s, "aba2").Text})
                Assert.True(Find(Of CheckBox)(s, "CheckBox1").Checked)
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub EletrolargrBendAnswersTheTrayAndStoresTheRadius()
        Run(New NORMEREL.Form1, "eletrolargr", "DP720",
            Sub(s)
                ' The defaults are width 300, flange 100 and radius 200.
                Assert.Equal({"300", "100", "200"}, {Combo(s, "larg").Text, Combo(s, "aba").Text, Combo(s, "raio").Text})
                Choose(s, "larg", "200")
                Choose(s, "aba", "75")
                Choose(s, "raio", "500")
                Choose(s, "chapa", "#20")
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Press(s, "Button1")
            End Sub)
        ' The radius is not part of resp2.dpc; the next run checks that it was stored.
        Assert.Equal({"200", "75", "#20", "1", GF}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        AssertOk()

        ' The same screen opened with another code shows the stored width, flange, radius "500"
        ' and sheet "#20".
        Run(New NORMEREL.Form1, "eletrolargr", "DP901",
            Sub(s)
                Assert.Equal({"200", "75", "500", "#20"}, {Combo(s, "larg").Text, Combo(s, "aba").Text, Combo(s, "raio").Text, Combo(s, "chapa").Text})
                Assert.True(Find(Of CheckBox)(s, "CheckBox1").Checked)
                s.Close()
            End Sub)
    End Sub

    ' unicoelet stores its sheet and finish in Padrao's eletrocalha row: eletrocalha then shows them.
    <Fact>
    Public Sub UnicoeletAnswersTheCodeSheetAndFinishAndStoresThemForEletrocalha()
        Dim finish As String = Nothing
        Run(New NORMEREL.Form1, "unicoelet", "DP750",
            Sub(s)
                Assert.Equal("Emenda interna para eletrocalha", s.Controls.Find("Descr", True)(0).Text)
                Assert.Equal({"#18", GF}, {Combo(s, "chapa").Text, Combo(s, "acab").Text})
                Choose(s, "chapa", "#14")
                Combo(s, "acab").SelectedIndex = 4
                ' The finish is read from index 4 rather than typed out, so both later checks hold
                ' whatever text that entry has.
                finish = Combo(s, "acab").Text
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"DP750", "#14", finish}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        AssertOk()

        Run(New NORMEREL.Form1, "eletrocalha", "DP700",
            Sub(s)
                Assert.Equal({"#14", finish}, {Combo(s, "chapa").Text, Combo(s, "acab").Text})
                s.Close()
            End Sub)
    End Sub

    ' Each load table shows the load of the chosen flange, span and width (the data script's formula).
    <Theory>
    <InlineData("tabelet", "53", "160")>
    <InlineData("tabeletl", "47", "144")>
    <InlineData("tabeletp", "42", "128")>
    Public Sub LoadTableShowsTheLoadOfTheChoice(screen As String, first As String, load As String)
        Run(New NORMEREL.Form1, screen, Nothing,
            Sub(s)
                ' The load first shown differs per table ("53", "47", "42") and changes with the
                ' flange, span and width chosen.
                Assert.Equal(first, Find(Of TextBox)(s, "carga").Text)
                Choose(s, "aba", "100")
                Choose(s, "distancia", "3000")
                Choose(s, "largura", "300")
                Assert.Equal(load, Find(Of TextBox)(s, "carga").Text)
                Press(s, "Button1")
            End Sub)
        ' The load tables write no answer that is checked here; only the OK flags are checked.
        AssertOk()
    End Sub

    ' xey shows the width that eletrocalha left in xey.cfg and answers X and Y.
    <Fact>
    Public Sub XeyShowsTheTrayWidthAndAnswersXAndY()
        ' This runs eletrocalha with its defaults just to leave the width in xey.cfg.
        Run(New NORMEREL.Form1, "eletrocalha", "DP700", Sub(s) Press(s, "Button1"))
        Dim width = Answer("xey.cfg")
        ' The form is built here so that a HandleCreated handler can be attached before Run starts
        ' it.
        Dim start As New NORMEREL.Form1
        ' Run clears the answer files before the start; the width is put back before xey loads.
        AddHandler start.HandleCreated, Sub() File.WriteAllLines(Path.Combine(Folder, "xey.cfg"), width)
        Run(start, "xey", Nothing,
            Sub(s)
                ' The label shows "300", the default width that eletrocalha wrote.
                Assert.Equal("Largura: 300", s.Controls.Find("largura", True)(0).Text)
                Find(Of TextBox)(s, "X").Text = "120"
                Find(Of TextBox)(s, "Y").Text = "80"
                Press(s, "Button1")
            End Sub)
        ' resp.dpc holds "OK", then X, then Y.
        Assert.Equal({"OK", "120", "80"}, Answer("resp.dpc"))
        AssertOk()

        ' With no width laid down, Button2 still gives a plain cancel.
        Run(New NORMEREL.Form1, "xey", Nothing, Sub(s) Press(s, "Button2"))
        AssertCancel()
    End Sub

End Class
