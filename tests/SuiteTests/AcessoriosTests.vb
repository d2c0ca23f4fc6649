Imports Xunit

' NORMEREL's accessory screens (and Conexões, which NORMEREL's Form1 opens too), started through Form1.
Public Class AcessoriosTests

    ' What AutoCAD's LISP leaves in C:\NORMEREL\ (the files path) before it opens the screen: under
    ' MONO_IOMAP the file stands under its literal name (File.Exists) and as C:/NORMEREL/ (StreamReader).
    Private Shared Sub LeaveInFiles(name As String, text As String)
        ' A single printf writes the text followed by CRLF. tee copies it to C:/NORMEREL/<name>
        ' under the working directory Folder, and the redirection writes a file literally named
        ' C:\NORMEREL\<name> in that same directory.
        Dim info As New ProcessStartInfo("bash", String.Format("-c ""mkdir -p C:/NORMEREL; printf '%s\r\n' '{0}' | tee 'C:/NORMEREL/{1}' > 'C:\NORMEREL\{1}'""", text, name)) With {.WorkingDirectory = Folder, .UseShellExecute = False}
        ' WaitForExit makes sure both files exist before the screen is started.
        Process.Start(info).WaitForExit()
    End Sub

    ' junc.dpc (flange height) and tipo.dpc (piece type), beside the program.
    Private Shared Sub LeaveJunction(aba As String, tipo As String)
        ' Each value is written as one CRLF-ended line, overwriting whatever an earlier test left.
        File.WriteAllText(Path.Combine(Folder, "junc.dpc"), aba & vbCrLf)
        File.WriteAllText(Path.Combine(Folder, "tipo.dpc"), tipo & vbCrLf)
    End Sub

    ''' <summary>
    ''' Each row gives the style left in braçadeira.cfg, the ListBox1 index picked, the expected
    ''' code-and-quantity line, and how many sizes the list must offer. DP640 offers 3 and index 2
    ''' answers 1"; DP641 offers 9 and index 8 answers 4".
    ''' </summary>
    <Theory>
    <InlineData("DP640", 2, "DP640-3", 3)>
    <InlineData("DP641", 8, "DP641-10", 9)>
    Public Sub BracadeiraAnswersStyleQuantityFinishAndSize(style As String, size As Integer, codeQuantity As String, sizes As Integer)
        LeaveInFiles("braçadeira.cfg", style)
        Dim offered As Integer
        Run(New NORMEREL.Form1, "bracadeira", style,
            Sub(s)
                offered = Find(Of ListBox)(s, "ListBox1").Items.Count
                Find(Of ListBox)(s, "ListBox1").SelectedIndex = size
                Find(Of ComboBox)(s, "escolha").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal(sizes, offered)
        ' The doubled quote in the VB literal is a single inch mark in the answer line.
        Dim sizeText = If(size = 2, "1""", "4""")
        ' resp.dpc must hold four lines in this order: OK, code with quantity, finish, size.
        Assert.Equal({"OK", codeQuantity, "GE - Galvanizado Eletrolítico", sizeText}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub ParafusoAnswersTheCodeOfBothSizes()
        ' For DP614, index 2 in both ListBox1 and ListBox3 must give DP614-33 and the combined
        ' size 3/8"x1".
        Run(New NORMEREL.Form1, "parafuso", "DP614",
            Sub(s)
                Find(Of ListBox)(s, "ListBox1").SelectedIndex = 2
                Find(Of ListBox)(s, "ListBox3").SelectedIndex = 2
                Find(Of ComboBox)(s, "escolha").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"OK", "DP614-33", "3/8""x1""", "GF - Galvanizado à fogo"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub CantoneiraAnswersWidthThicknessOfThatWidthAndProjectLength()
        Run(New NORMEREL.Form1, "cantoneira", "DP600",
            Sub(s)
                ' Before a width is chosen, ListBox2 offers two thicknesses. Picking index 2 right
                ' after choosing ListBox1 index 3 only works if the width choice refills the list
                ' with more items.
                Assert.Equal({"3/16""", "1/4"""}, Find(Of ListBox)(s, "ListBox2").Items.Cast(Of String)())
                Find(Of ListBox)(s, "ListBox1").SelectedIndex = 3
                Find(Of ListBox)(s, "ListBox2").SelectedIndex = 2
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Find(Of ComboBox)(s, "acab").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"OK", "2", "3/8", "1", "Galvanizado a fogo", "6000"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    ''' <summary>
    ''' Each row gives the screen, the config code, the flange height and type left beside the
    ''' program, the code expected in resp2.dpc and the window title. The answer follows flange and
    ''' type rather than the config code: DP741 and DP740 rows both give DP740, and DP852 and DP800
    ''' both give DP844.
    ''' </summary>
    <Theory>
    <InlineData("junc", "DP741", "50", "ELETROCALHA", "DP740", "Junção de eletrocalha")>
    <InlineData("junc", "DP852", "150", "LEITO", "DP844", "Junção de leito")>
    <InlineData("junc2", "DP741", "100", "ELETROCALHA", "DP740", "Junção de eletrocalha")>
    <InlineData("junc2", "DP800", "60", "LEITO", "DP844", "Junção de leito")>
    Public Sub JuncAnswersTheFirstPieceOfFlangeAndType(screen As String, config As String, aba As String, tipo As String, code As String, title As String)
        LeaveJunction(aba, tipo)
        Dim caption As String = Nothing
        Run(New NORMEREL.Form1, screen, config,
            Sub(s)
                caption = s.Text
                Press(s, "Button1")
            End Sub)
        Assert.Equal(title, caption)
        ' Unlike the list screens, junc answers the piece code alone in resp2.dpc, with a bare OK
        ' in resp.dpc.
        Assert.Equal({code}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    ' The second box offers the second piece of the list (junc shows it when CheckBox1 is cleared).
    <Theory>
    <InlineData("junc", "CheckBox1", False)>
    <InlineData("junc2", "CheckBox2", True)>
    Public Sub JuncSecondBoxAnswersTheSecondPiece(screen As String, box As String, check As Boolean)
        LeaveJunction("50", "ELETROCALHA")
        Dim caption As String = Nothing
        Run(New NORMEREL.Form1, screen, "DP740",
            Sub(s)
                ' CheckBox2's caption names the second piece by code and description. junc selects
                ' that piece when CheckBox1 is cleared, junc2 when CheckBox2 is ticked, and both
                ' answer DP741.
                caption = Find(Of CheckBox)(s, "CheckBox2").Text
                Find(Of CheckBox)(s, box).Checked = check
                Press(s, "Button1")
            End Sub)
        Assert.Equal("DP741-Tala de junção articulada", caption)
        Assert.Equal({"DP741"}, Answer("resp2.dpc"))
    End Sub

    <Theory>
    <InlineData("CheckBox1", "Tala")>
    <InlineData("CheckBox2", "Emenda")>
    Public Sub Junc3AnswersTheChosenJoint(box As String, joint As String)
        LeaveJunction("75", "ELETROCALHA")
        Dim caption As String = Nothing
        Run(New NORMEREL.Form1, "junc3", "DP740",
            Sub(s)
                caption = s.Text
                Find(Of CheckBox)(s, box).Checked = True
                Press(s, "Button1")
            End Sub)
        ' The 75 in the title comes from junc.dpc, so the caption is built from the flange height
        ' left there.
        Assert.Equal("Junções para Eletrocalhas de 75 MM", caption)
        ' junc3 answers the name of the joint, Tala or Emenda, rather than a piece code.
        Assert.Equal({joint}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
    End Sub

    <Fact>
    Public Sub LuminariaAnswersTheCodeOfTheChosenLight()
        Run(New NORMEREL.Form1, "luminaria", "DP040",
            Sub(s)
                ' For config DP040, escolha index 2 must answer DP042.
                Find(Of ComboBox)(s, "escolha").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"OK", "DP042"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub MaofrancesaPreselectsTheLadderDefaultsAndAnswersLengthGaugeFinish()
        Dim finish As String = Nothing, length As String = Nothing
        Run(New NORMEREL.Form1, "maofrancesa", "DP748",
            Sub(s)
                ' These are read before anything is changed, to check the preselected defaults: GF
                ' finish and length 300.
                finish = Find(Of ComboBox)(s, "acab").Text
                length = Find(Of ComboBox)(s, "aba").Text
                Find(Of ComboBox)(s, "aba").SelectedIndex = 2
                Find(Of ComboBox)(s, "chapa").SelectedIndex = 0
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"GF - Galvanizado à fogo", "300"}, {finish, length})
        ' resp2.dpc holds length, gauge and finish: aba index 2 gives 500 and chapa index 0 gives
        ' #16.
        Assert.Equal({"500", "#16", "GF - Galvanizado à fogo"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub MaofrancesaShowsTheArrowOfTheSavedLength()
        FreshData()
        ' The saved width for the 'leito' type is set to 400. The screen must then preselect 400
        ' in aba and show 95 in flexa.
        Sql("update Padrao set largura='400' where tipopeça='leito'")
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "maofrancesa", "DP748",
            Sub(s)
                shown = {Find(Of ComboBox)(s, "aba").Text, Find(Of TextBox)(s, "flexa").Text}
                ' The form is closed directly, without a button, so only the shown values are
                ' checked.
                s.Close()
            End Sub)
        FreshData()
        ' The assertion comes after the second FreshData, so that call runs even when the check
        ' fails.
        Assert.Equal({"400", "95"}, shown)
    End Sub

    <Fact>
    Public Sub MedidaaAnswersAndStoresGaugeAndFinishAsPerfiladoDefaults()
        Dim stored As String() = Nothing
        Run(New NORMEREL.Form1, "medidaa", "DP606",
            Sub(s)
                Find(Of ComboBox)(s, "chapa").SelectedIndex = 3
                Find(Of ComboBox)(s, "acab").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        ' With chapa index 3 and acab index 2, resp2.dpc must read 400, #14 and the GF finish.
        Assert.Equal({"400", "#14", "GF - Galvanizado à fogo"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        ' Opens with the stored defaults; puts back the script's ones.
        Run(New NORMEREL.Form1, "medidaa", "DP606",
            Sub(s)
                ' These are read as the screen opens. They must equal what the first run's OK
                ' saved, which shows that medidaa stores its choice as the new default.
                stored = {Find(Of ComboBox)(s, "chapa").Text, Find(Of ComboBox)(s, "acab").Text}
                Find(Of ComboBox)(s, "chapa").SelectedIndex = 2
                Find(Of ComboBox)(s, "acab").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"#14", "GF - Galvanizado à fogo"}, stored)
        Assert.Equal({"400", "#16", "GE - Galvanizado Eletrolítico"}, Answer("resp2.dpc"))
    End Sub

    <Theory>
    <InlineData("DP606", "Desnível", "Desvio vertical de desnível")>
    <InlineData("DP607E", "Desvio", "Desvio horizontal à esquerda")>
    <InlineData("DP517", "Comprimento", "Saída de topo para perfilado")>
    <InlineData("DP905", "Largura", "Redução aramada à direita")>
    Public Sub MedidaaNamesTheMeasureAndProductOfTheCode(code As String, measure As String, product As String)
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "medidaa", code,
            Sub(s)
                ' Label4 names the measure and Descr names the product, both depending on the code
                ' the screen was opened with.
                shown = {Find(Of Label)(s, "Label4").Text, Find(Of Control)(s, "Descr").Text}
                Press(s, "Button1")
            End Sub)
        Assert.Equal({measure, product}, shown)
        ' Only the first reply line is checked, and it is 400 for every row.
        Assert.Equal("400", Answer("resp2.dpc")(0))
    End Sub

    <Fact>
    Public Sub VergaAnswersLengthSizeFinishAndKit()
        Run(New NORMEREL.Form1, "verga", "DP608",
            Sub(s)
                Find(Of CheckBox)(s, "CheckBox2").Checked = True
                Find(Of ListBox)(s, "ListBox1").SelectedIndex = 1
                Find(Of ComboBox)(s, "escolha").SelectedIndex = 1
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Find(Of ComboBox)(s, "ComboBox1").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        ' Seven lines are expected, from OK through the kit choice "Ambas Extremidades" taken from
        ' ComboBox1 index 2.
        Assert.Equal({"OK", "1", "3000", "5/16""", "GF - Galvanizado à fogo", "1", "Ambas Extremidades"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Theory>
    <InlineData("DP609", 1, "DP618", 3)>
    <InlineData("DP608", 2, "DP619", 4)>
    Public Sub VergacompAnswersThePartCodeSizeAndFinish(style As String, part As Integer, code As String, sizes As Integer)
        LeaveInFiles("verg.cfg", style)
        Dim offered As Integer
        Run(New NORMEREL.Form1, "vergacomp", style,
            Sub(s)
                offered = Find(Of ListBox)(s, "ListBox1").Items.Count
                Find(Of ListBox)(s, "ListBox2").SelectedIndex = part
                Find(Of ListBox)(s, "ListBox1").SelectedIndex = 2
                Find(Of ComboBox)(s, "escolha").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal(sizes, offered)
        Assert.Equal({"OK", code, "3/8""", "GF - Galvanizado à fogo"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub ConexoesAnswersBothSizesAndTypeOfTheReducer()
        Run(New NORMEREL.Form1, "conexoes", "DP011",
            Sub(s)
                Find(Of ListBox)(s, "LbMedida1").SelectedIndex = 4
                Find(Of ListBox)(s, "LbMedida2").SelectedIndex = 3
                Find(Of ComboBox)(s, "CbTipo").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        ' Conexões answers in resposta.cfg and espera.cfg, where the other screens use resp.dpc
        ' and pause.cfg. Its lines are the two sizes and then the type.
        Assert.Equal({"2", "1 1/4", "Bucha de Redução em AL. com rosca BSP"}, Answer("resposta.cfg"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("espera.cfg"))
    End Sub

    ' The detail is chosen with the keyboard, as a user does (Down to the second one, Return); OK once
    ' the Return is in.
    <Fact>
    Public Sub DetalhesAnswersTheBlockOfTheChosenDetail()
        Run(New NORMEREL.Form1, "detalhes", "DP900",
            Sub(s)
                ' The handler is attached before any key is sent, so the Return released on the
                ' combo presses OK.
                AddHandler Combo(s, "detalhe").KeyUp, Sub(sender, e) If e.KeyCode = Keys.Return Then Press(s, "Button1")
                Combo(s, "detalhe").Focus()
                ' xdotool gets the form's window handle, and --sync waits for focus before the
                ' Down and Return keys are typed.
                Process.Start("xdotool", String.Format("windowfocus --sync {0} key Down Return", s.Handle)).WaitForExit()
            End Sub)
        Assert.Equal({"det_suspensao"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    ' Form2 opens on the Leitos tab with its defaults, keeps a choice when the page is clicked; OK
    ' and Cancelar close it.
    <Theory>
    <InlineData("Button1")>
    <InlineData("Button2")>
    Public Sub Form2OpensOnLeitosAndClosesWithoutAnswers(button As String)
        Assert.NotNull(Run(New NORMEREL.Form1, "Form2", "DP900",
            Sub(s)
                Dim page = Find(Of TabControl)(s, "TabControl1").SelectedTab
                Assert.Equal("Leitos", page.Text)
                ' The seven combos are read by name and compared in order with the defaults the
                ' Leitos tab must open with.
                Assert.Equal({"400", "100", "#18", "Externa", "GF - Galvanizado à fogo", "950 - Encaixe", "Soldado"},
                             {"larg", "aba", "chapa", "tipoaba", "acab", "tampas", "montagem"}.Select(Function(n) Combo(s, n).Text))
                Choose(s, "larg", "600")
                ' This calls the protected Control.OnClick on the tab page through reflection, as
                ' a click on the page would. The next line checks that the 600 choice survives it.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(page, {EventArgs.Empty})
                Assert.Equal("600", Combo(s, "larg").Text)
                Press(s, button)
            End Sub))
        ' Neither button may write cancela.cfg or resp.dpc.
        Assert.Null(Answer("cancela.cfg"))
        Assert.Null(Answer("resp.dpc"))
    End Sub

    ''' <summary>
    ''' Each screen's Cancel must write 1 to cancela.cfg and to its pause file. sobre's only button
    ''' is Button1, and Conexões uses espera.cfg.
    ''' </summary>
    <Theory>
    <InlineData("bracadeira", "DP640", "Button2", "pause.cfg")>
    <InlineData("parafuso", "DP614", "Button2", "pause.cfg")>
    <InlineData("luminaria", "DP040", "Button2", "pause.cfg")>
    <InlineData("verga", "DP608", "Button2", "pause.cfg")>
    <InlineData("vergacomp", "DP609", "Button2", "pause.cfg")>
    <InlineData("detalhes", "DP900", "Button2", "pause.cfg")>
    <InlineData("sobre", "DP900", "Button1", "pause.cfg")>
    <InlineData("conexoes", "DP011", "Button2", "espera.cfg")>
    Public Sub CancelAnswersCancel(screen As String, code As String, button As String, pause As String)
        ' Both style files are left with the row's code for every row, so the bracadeira and
        ' vergacomp rows find theirs.
        LeaveInFiles("braçadeira.cfg", code)
        LeaveInFiles("verg.cfg", code)
        Run(New NORMEREL.Form1, screen, code, Sub(s) Press(s, button))
        Assert.Equal({"1"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer(pause))
        ' A Cancel must leave neither answer file, whichever of the two the screen would use.
        Assert.Null(Answer("resp.dpc"))
        Assert.Null(Answer("resposta.cfg"))
    End Sub

End Class
