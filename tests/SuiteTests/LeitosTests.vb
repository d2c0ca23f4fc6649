Imports Xunit

' The cable ladder (leitos) screens of NORMEREL. They all share Padrao's 'leito' row, so each test
' starts from the row the data script gives.
Public Class LeitosTests

    ''' <summary>
    ''' The finish texts as the lists show them. Assertions compare whole strings, so accents and
    ''' spacing must match exactly.
    ''' </summary>
    Private Const GF = "GF - Galvanizado à fogo"
    Private Const PZ = "PZ - Pré-Zincado à fogo"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every one. It puts
    ''' LORMETRA.SDF back as built, so Padrao's 'leito' row holds the data script's defaults, and
    ''' removes any leitos.dpc an earlier test left.
    ''' </summary>
    Public Sub New()
        FreshData()
        File.Delete(Path.Combine(Folder, "leitos.dpc"))
    End Sub

    ''' <summary>
    ''' Searches the whole control tree of the screen. Single throws when the name matches no
    ''' control or several, so a renamed control fails the test instead of reading another one's
    ''' text.
    ''' </summary>
    Private Shared Function Txt(s As Form, name As String) As String
        Return s.Controls.Find(name, True).Single().Text
    End Function

    ''' <summary>
    ''' Keeps the order of names, so the arrays below are compared position by position.
    ''' </summary>
    Private Shared Function Texts(s As Form, ParamArray names As String()) As String()
        Return names.Select(Function(n) Txt(s, n)).ToArray()
    End Function

    <Fact>
    Public Sub LeitosOkAnswersTheChoiceAndStoresItCancelAnswersCancel()
        ' Values are read inside the action while the screen is open, and checked after Run
        ' returns, once the answer files exist.
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "leitos", "DP802-200",
            Sub(s)
                shown = Texts(s, "Descr", "compr", "larg", "aba", "chapa", "tipoaba", "acab", "montagem", "tampas")
                ' Index 2 of the width list is 400: the screen showed 300 and the answer carries
                ' 400.
                Find(Of ComboBox)(s, "larg").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        ' These are the defaults from the restored 'leito' row and the DP802-200 product, before
        ' any choice.
        Assert.Equal({"Leito semipesado 200", "3000", "300", "100", "#14", "Externa", GF, "Soldado", "DP853 = Encaixe"}, shown)
        ' resp.dpc lines: OK, code, length, width, flange, flange type, finish, gauge, CheckBox1
        ' flag, assembly, CheckBox2 flag, cover. The two flags turn to "1" in the DP803-250 test,
        ' where both boxes are checked.
        Assert.Equal({"OK", "DP802-200", "3000", "400", "100", "Externa", GF, "#14", "0", "Soldado", "0", "DP853 = Encaixe"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))

        ' Second run with Button2 (Cancel). Run deleted resp.dpc first, so the Null below shows
        ' that Cancel writes none.
        Run(New NORMEREL.Form1, "leitos", "DP800", Sub(s)
                                                     shown = Texts(s, "Descr", "larg")
                                                     Press(s, "Button2")
                                                 End Sub)
        ' The description follows the code: DP800 opens as "Leito leve".
        Assert.Equal({"Leito leve", "400"}, shown)
        Assert.Null(Answer("resp.dpc"))
        Assert.Equal({"1"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub LeitosDP801OffersItsOwnFlangesWithoutAssembly()
        ' The starting values are chosen so each assertion can pass only if the action really ran.
        ' assembly starts True, and flanges starts Nothing, which equals no array.
        Dim flanges As String() = Nothing, assembly As Boolean = True
        Run(New NORMEREL.Form1, "leitos", "DP801",
            Sub(s)
                ' The flange list is data-bound: its items are DataRowView rows, and the text is
                ' in the ABA column.
                flanges = Combo(s, "aba").Items.Cast(Of Data.DataRowView)().Select(Function(r) r("ABA").ToString()).ToArray()
                assembly = Combo(s, "montagem").Enabled
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"60", "75"}, flanges)
        Assert.False(assembly)
        ' Only the first five lines are checked. DP801's own flange list makes the first item, 60,
        ' the answered flange.
        Assert.Equal({"OK", "DP801", "3000", "300", "60"}, Answer("resp.dpc").Take(5))
    End Sub

    <Fact>
    Public Sub LeitosProjectLengthCoverAndAssemblyAreAnsweredAndStored()
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "leitos", "DP803-250",
            Sub(s)
                ' Checking CheckBox1 and CheckBox2 makes the 9th and 11th answer lines "1".
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Find(Of ComboBox)(s, "acab").SelectedIndex = 0
                Find(Of ComboBox)(s, "montagem").SelectedIndex = 1
                Find(Of ComboBox)(s, "tipoaba").SelectedIndex = 1
                Find(Of CheckBox)(s, "CheckBox2").Checked = True
                Find(Of ComboBox)(s, "tampas").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        ' Index 0 of acab gives PZ, index 1 of montagem gives Cravado, index 1 of tipoaba gives
        ' Interna, and index 1 of tampas gives the pressure cover.
        Assert.Equal({"OK", "DP803-250", "3000", "300", "100", "Interna", PZ, "#14", "1", "Cravado", "1", "DP853-P = Pressão"}, Answer("resp.dpc"))

        Dim covered As Boolean
        ' The same code is opened again without restoring the data. Showing the choices made
        ' before proves OK stored them in Padrao; Cancel then leaves them as they are.
        Run(New NORMEREL.Form1, "leitos", "DP803-250", Sub(s)
                                                         shown = Texts(s, "tipoaba", "acab", "montagem", "tampas")
                                                         covered = Find(Of CheckBox)(s, "CheckBox2").Checked
                                                         Press(s, "Button2")
                                                     End Sub)
        Assert.Equal({"Interna", PZ, "Cravado", "DP853-P = Pressão"}, shown)
        Assert.True(covered)
    End Sub

    <Fact>
    Public Sub LeitosJuncOkAnswersTheJunction()
        Dim shown As String() = Nothing
        ' Screen names are matched by case ("LeitosJunc" here, "leitojunc" below), as the "Painel"
        ' case in NormerelTests shows.
        Run(New NORMEREL.Form1, "LeitosJunc", "DP860",
            Sub(s)
                shown = Texts(s, "Descr", "larg", "aba", "chapa", "acab")
                ' Gauge index 2 is #12, which appears as the second line of resp2.dpc.
                Find(Of ComboBox)(s, "chapa").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"Junção de leitos em ângulo", "300", "100", "#14", GF}, shown)
        ' For this screen the values go to resp2.dpc and resp.dpc carries only "OK". Order: width,
        ' gauge, finish, an empty line, flange, an empty line.
        Assert.Equal({"300", "#12", GF, "", "100", ""}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub LeitojuncOkAnswersTheConnection()
        Dim shown As String() = Nothing
        Dim angle As Boolean
        Run(New NORMEREL.Form1, "leitojunc", "DP862",
            Sub(s)
                shown = Texts(s, "Descr", "Label2", "larg", "chapa", "tpleito", "acab", "tipoaba", "combobox1")
                ' For DP862 the angle box is hidden, and the last answer line is "0".
                angle = Find(Of TextBox)(s, "TextBox1").Visible
                Find(Of ComboBox)(s, "larg").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"Conexão de leito para perfilado", "Largura do leito", "200", "#14", "DP802", GF, "Externa", "300"}, shown)
        Assert.False(angle)
        ' Width index 1 is 300, replacing the shown 200. The line after Externa repeats
        ' combobox1's 300.
        Assert.Equal({"300", "#14", "DP802", GF, "Externa", "300", "0"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub LeitojuncAnswersTheAngleTypedForDP861()
        Run(New NORMEREL.Form1, "leitojunc", "DP861",
            Sub(s)
                ' For DP861 the angle box is used: the typed 45 becomes the last resp2.dpc line,
                ' where DP862 answered "0".
                Find(Of TextBox)(s, "TextBox1").Text = "45"
                Press(s, "Button1")
            End Sub)
        Assert.Equal("45", Answer("resp2.dpc").Last())
    End Sub

    <Fact>
    Public Sub LeitolargOkAnswersThePieceAndStoresFlangeTypeAndRadius()
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "leitolarg", "DP831",
            Sub(s)
                shown = Texts(s, "Descr", "larg", "aba", "chapa", "tpleito", "acab", "montagem", "raio", "tipoaba")
                ' Width index 3 is 500. Radius index 0 is chosen, but resp2.dpc has no radius
                ' line.
                Find(Of ComboBox)(s, "larg").SelectedIndex = 3
                Find(Of ComboBox)(s, "raio").SelectedIndex = 0
                Find(Of ComboBox)(s, "tipoaba").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"Curva horizontal 90° para leito", "300", "100", "#14", "DP802", GF, "Soldado", "520", "Externa"}, shown)
        Assert.Equal({"500", "100", "#14", "DP802", GF, "", "Soldado"}, Answer("resp2.dpc"))
        ' leitos.dpc holds the same values as resp2.dpc without its empty line.
        Assert.Equal({"500", "100", "#14", "DP802", GF, "Soldado"}, Answer("leitos.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))

        ' Starts True so that Assert.False proves the radius list really is hidden for DP836.
        Dim radius As Boolean = True
        Run(New NORMEREL.Form1, "leitolarg", "DP836", Sub(s)
                                                        shown = Texts(s, "larg", "raio", "tipoaba")
                                                        radius = Find(Of ComboBox)(s, "raio").Visible
                                                        Press(s, "Button1")
                                                    End Sub)
        ' The width is back to 300, while Interna, chosen through tipoaba under DP831, comes back
        ' from storage.
        Assert.Equal({"300", "320", "Interna"}, shown)
        Assert.False(radius)
    End Sub

    ' The finish is restored after the assembly, and the saved assembly stays.
    <Theory>
    <InlineData("leitolarg", "DP831")>
    <InlineData("leitolarg2", "DP832")>
    Public Sub LeitolargKeepsTheSavedAssembly(screen As String, code As String)
        ' Seeds the 'leito' row before the screen opens. PZ goes in as @p0.
        Sql("update Padrao set acabamento=@p0, perfurado='Cravado' where tipopeça='leito'", PZ)
        Dim shown As String = Nothing
        Run(New NORMEREL.Form1, screen, code,
            Sub(s)
                shown = Txt(s, "montagem")
                ' Closes without OK or Cancel: only the shown assembly is checked, and no answer
                ' file is asserted.
                s.Close()
            End Sub)
        Assert.Equal("Cravado", shown)
    End Sub

    <Fact>
    Public Sub Leitolarg2OkAnswersBothWidthsAndStoresTheSecond()
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "leitolarg2", "DP832",
            Sub(s)
                shown = Texts(s, "Descr", "larg", "larg2", "aba", "chapa", "tpleito", "acab", "montagem", "tipoaba")
                ' Index 2 of the second width list is 400, replacing the shown 200.
                Find(Of ComboBox)(s, "larg2").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"Redução concêntrica para leito", "300", "200", "100", "#14", "DP802", GF, "Soldado", "Externa"}, shown)
        Assert.Equal({"300", "100", "400", "#14", "DP802", GF, "Soldado"}, Answer("resp2.dpc"))
        ' leitos.dpc puts the ladder type before the gauge, in the reverse order from resp2.dpc.
        Assert.Equal({"300", "100", "400", "DP802", "#14", GF, "Soldado"}, Answer("leitos.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))

        Dim radius As Boolean
        Run(New NORMEREL.Form1, "leitolarg2", "DP842", Sub(s)
                                                         ' DP842 shows 400 as the second width, the value
                                                         ' stored by the DP832 run. Unlike DP836 on
                                                         ' leitolarg, its radius list is visible.
                                                         shown = Texts(s, "larg2", "raio")
                                                         radius = Find(Of ComboBox)(s, "raio").Visible
                                                         Press(s, "Button1")
                                                     End Sub)
        Assert.Equal({"400", "520"}, shown)
        Assert.True(radius)
    End Sub

    <Fact>
    Public Sub Leitolarg3OkAnswersTheSideRailAndStoresTheFlangeType()
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "leitolarg3", "DP844",
            Sub(s)
                shown = Texts(s, "Descr", "Label2", "larg", "chapa", "tpleito", "acab", "tipoaba")
                ' Here "larg" lists stringer sizes (Label2 reads Longarina): index 1 is 100x45.
                Find(Of ComboBox)(s, "larg").SelectedIndex = 1
                Find(Of ComboBox)(s, "tipoaba").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"Tala de junção reta para leito", "Longarina", "100x19", "#14", "DP802", GF, "Externa"}, shown)
        Assert.Equal({"100x45", "#14", "DP802", GF}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))

        ' Reopening shows Interna, the flange type stored by the first run.
        Run(New NORMEREL.Form1, "leitolarg3", "DP844", Sub(s)
                                                         shown = Texts(s, "tipoaba")
                                                         Press(s, "Button1")
                                                     End Sub)
        Assert.Equal({"Interna"}, shown)
    End Sub

    <Theory>
    <InlineData("DP852", "Aba", "75")>
    <InlineData("DP855", "Longarina", "60x19")>
    <InlineData("DP859", "Largura", "300")>
    Public Sub Leitolarg3OffersTheListOfEachCode(code As String, caption As String, first As String)
        ' The label and the list depend on the code. With no choice made, the first answer line is
        ' the list's default item.
        Dim shown As String = Nothing
        Run(New NORMEREL.Form1, "leitolarg3", code, Sub(s)
                                                      shown = Txt(s, "Label2")
                                                      Press(s, "Button1")
                                                  End Sub)
        Assert.Equal(caption, shown)
        Assert.Equal(first, Answer("resp2.dpc")(0))
    End Sub

    <Fact>
    Public Sub Leitolarg4OkAnswersTheFlangeAndItsWidth()
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "leitolarg4", "DP845",
            Sub(s)
                shown = Texts(s, "Descr", "larg", "aba", "aba2", "chapa", "tpleito", "acab", "tipoaba")
                ' Flange index 0 is 75. The second height answers 135, where flange 100 showed
                ' 160: in both cases 60 above the flange.
                Find(Of ComboBox)(s, "aba").SelectedIndex = 0
                Find(Of ComboBox)(s, "tipoaba").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"Redução de altura para leito", "300", "100", "160", "#14", "DP802", GF, "Externa"}, shown)
        Assert.Equal({"300", "75", "135", "#14", "DP802", GF}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))

        Run(New NORMEREL.Form1, "leitolarg4", "DP845", Sub(s)
                                                         shown = Texts(s, "tipoaba")
                                                         Press(s, "Button1")
                                                     End Sub)
        Assert.Equal({"Interna"}, shown)
    End Sub

    <Fact>
    Public Sub Leitolarg5OkAnswersTheLadderAndStoresIt()
        Dim shown As String() = Nothing
        Run(New NORMEREL.Form1, "leitolarg5", "DP846",
            Sub(s)
                shown = Texts(s, "Descr", "compr", "aba", "tpleito", "chapa", "acab")
                ' resp.dpc lines here: OK, code, length, finish, gauge, ladder type, the CheckBox1
                ' flag, flange. Index 0 of acab is PZ, index 0 of aba is 75, and index 1 of chapa
                ' is #12.
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Find(Of ComboBox)(s, "acab").SelectedIndex = 0
                Find(Of ComboBox)(s, "aba").SelectedIndex = 0
                Find(Of ComboBox)(s, "chapa").SelectedIndex = 1
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"Leito desmembrado", "3000", "100", "DP802", "#14", GF}, shown)
        Assert.Equal({"OK", "DP846", "3000", PZ, "#12", "DP802", "1", "75"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))

        ' Flange, gauge and finish all come back as chosen, so OK stored all three.
        Run(New NORMEREL.Form1, "leitolarg5", "DP846", Sub(s)
                                                         shown = Texts(s, "aba", "chapa", "acab")
                                                         Press(s, "Button1")
                                                     End Sub)
        Assert.Equal({"75", "#12", PZ}, shown)
    End Sub

    <Fact>
    Public Sub TableitosShowsTheLoadOfTheChosenSpanAndCloses()
        ' Collects texts at three moments: on opening, after the flange change, and after the span
        ' and width change.
        Dim carga As New List(Of String)
        Run(New NORMEREL.Form1, "tableitos", "DP804-250",
            Sub(s)
                carga.AddRange(Texts(s, "descr", "aba", "distancia", "largura", "carga"))
                Find(Of ComboBox)(s, "aba").SelectedIndex = 1
                carga.AddRange(Texts(s, "distancia", "largura", "carga"))
                Find(Of ComboBox)(s, "distancia").SelectedIndex = 2
                Find(Of ComboBox)(s, "largura").SelectedIndex = 1
                carga.Add(Txt(s, "carga"))
                Press(s, "Button1")
            End Sub)
        ' Flange 75 at span 1500 and width 300 shows 376. Flange index 1 with the same span and
        ' width shows 550. Span index 2 with width index 1 shows 300. OK writes cancela "0" and no
        ' resp.dpc.
        Assert.Equal({"Leito pesado 250", "75", "1500", "300", "376", "1500", "300", "550", "300"}, carga)
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Null(Answer("resp.dpc"))

        ' A code with no product or table opens the screen with empty lists.
        Dim abas As Integer = -1
        ' abas starts at -1, so equality with 0 shows the action ran and the list was empty.
        Run(New NORMEREL.Form1, "tableitos", "DP999", Sub(s)
                                                        abas = Combo(s, "aba").Items.Count
                                                        Press(s, "Button1")
                                                    End Sub)
        Assert.Equal(0, abas)
        Assert.Equal({"0"}, Answer("cancela.cfg"))
    End Sub

End Class
