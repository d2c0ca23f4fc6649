Imports System.Linq
Imports Xunit

Public Class CargasTests

    ' The texts the named boxes of a screen show.
    Private Shared Function Shown(s As Form, ParamArray names As String()) As String()
        ' Each name is looked up on the screen, and its text is returned in the same order as the
        ' names, so one ordered expected array can be compared with the result.
        Return names.Select(Function(name) Find(Of Control)(s, name).Text).ToArray()
    End Function

    ''' <summary>
    ''' These are the value boxes appended after each test's own leading boxes. For the Leitos test,
    ''' "TxtPeso" reads "18.7" and "Txt1" to "Txt5" read "936" down to "102", after the three
    ''' leading texts.
    ''' </summary>
    Private Shared ReadOnly Values As String() = {"TxtPeso", "Txt1", "Txt2", "Txt3", "Txt4", "Txt5"}

    ''' <summary>
    ''' Setting SelectedIndex raises the list's change event, so the screen reacts as it would to a
    ''' user's pick. The same form is returned so that calls can nest, as in the Geral test, where
    ''' Choose(Choose(s, width), rail) makes both picks before the boxes are read.
    ''' </summary>
    Private Shared Function Choose(s As Form, name As String, index As Integer) As Form
        Find(Of ComboBox)(s, name).SelectedIndex = index
        Return s
    End Function

    <Fact>
    Public Sub LeitosShowsTheRowOfTheChosenWidthAndRail()
        ' This is filled inside the callback and checked only after Run has finished, so the
        ' assertion runs outside the screen's own handling.
        Dim row As String() = Nothing
        Run(New Cargas.Form1, "Leitos", "DP802-250",
            Sub(s)
                Choose(s, "CbLargura", 3)
                Choose(s, "CbLongarina", 1)
                ' CbLongarina is read back as text, so index 1 of that list shows up as "#12" at
                ' the head of the expected row.
                row = Shown(s, {"CbLongarina", "TbDescr", "TxtTraves"}.Concat(Values).ToArray())
                Press(s, "BtOK")
            End Sub)
        Assert.Equal({"#12", "LEITO SEMIPESADO DP802-250", "#14", "18.7", "936", "416", "234", "149", "102"}, row)
    End Sub

    <Fact>
    Public Sub EletroCalhasShowsTheRowOfTheChosenWidthFlangeAndGauge()
        Dim row As String() = Nothing
        Run(New Cargas.Form1, "EletroCalhas", "DP701E",
            Sub(s)
                Choose(s, "CbLargura", 2)
                Choose(s, "CbAba", 1)
                Choose(s, "CbChapa", 1)
                ' This expects eight texts: the width text ("400" at index 2), the description,
                ' then the six Values.
                row = Shown(s, {"CbLargura", "TbDescr"}.Concat(Values).ToArray())
                Press(s, "BtOK")
            End Sub)
        Assert.Equal({"400", "ELETROCALHA LISA C/ VIROLA - REF. DP701E / ABA 100 MM", "25.5", "312", "173", "104", "67", "47"}, row)
    End Sub

    <Fact>
    Public Sub PerfiladosShowsTheRowOfTheChosenTypeSizeAndGauge()
        Dim row As String() = Nothing
        Run(New Cargas.Form1, "Perfilados", "DP510",
            Sub(s)
                Choose(s, "CbMedidas", 1)
                Choose(s, "CbChapa", 1)
                ' Perfilados shows its description and sizes in labels and has no TxtPeso, so the
                ' names are listed one by one instead of reusing Values.
                row = Shown(s, "LbDescr", "Lb1", "Lb5", "Txt1", "Txt2", "Txt3", "Txt4", "Txt5")
                Press(s, "BtOK")
            End Sub)
        Assert.Equal({"PERFILADO 41x82 CHAPA #16 - DP510", "500 mm", "1500 mm", "624", "277", "156", "99", "69"}, row)
    End Sub

    ' Each button of the chooser writes its list's type to config.dpc and opens that table, which
    ' reads it and shows its first row.
    <Theory>
    <InlineData("Button1", "CbLeitos", 7, "DP804-200", "Leitos", "LEITO PESADO DP804-200", "977")>
    <InlineData("Button2", "CbEletroCalhas", 3, "DP702", "EletroCalhas", "ELETROCALHA PERFURADA S/ VIROLA - REF. DP702 / ABA 50 MM", "81")>
    <InlineData("Button3", "CbPerfilados", 3, "DP510", "Perfilados", "PERFILADO 38x76 CHAPA #18 - DP510", "420")>
    Public Sub Form2OpensTheChosenTableWithItsType(button As String, list As String, index As Integer, tipo As String, screen As String, descr As String, load As String)
        ' The idle handler fills both of these, since the table exists only while the button press
        ' is being handled.
        Dim table As Form = Nothing, shown As String() = Nothing
        ' This runs on every idle pass of the message loop while the handler is attached. The
        ' first pass that finds a visible form other than the two chooser screens reads that form
        ' and closes it.
        Dim onIdle As EventHandler =
            Sub()
                ' Once a table has been found, later idle passes return at once, so the table is
                ' read and closed only once.
                If table IsNot Nothing Then Return
                table = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Not TypeOf f Is Cargas.Form1 AndAlso Not TypeOf f Is Cargas.Form2)
                ' If no table is visible yet, the handler waits for a later idle pass.
                If table Is Nothing Then Return
                ' Perfilados keeps its description in a label and the other tables in a text box,
                ' the same split the per-table tests above use.
                shown = CargasTests.Shown(table, If(screen = "Perfilados", "LbDescr", "TbDescr"), "Txt1")
                table.Close()
            End Sub
        Run(New Cargas.Form1, "Form2", Nothing,
            Sub(s)
                Choose(s, list, index)
                ' Application.Idle is a shared event, so the handler is attached only for the
                ' press. The Finally block detaches it even if Press throws, so it cannot fire
                ' during another test.
                AddHandler Application.Idle, onIdle
                Try
                    Press(s, button)
                Finally
                    RemoveHandler Application.Idle, onIdle
                End Try
            End Sub)
        ' config.dpc must hold exactly one line, the type of the chosen list, for example
        ' "DP804-200" for CbLeitos index 7.
        Assert.Equal({tipo}, Answer("config.dpc"))
        ' The table is identified by its form Name, which must equal the screen name passed in the
        ' InlineData.
        Assert.Equal(screen, table.Name)
        Assert.Equal({descr, load}, shown)
    End Sub

    <Fact>
    Public Sub GeralTabsRefreshAsTheirChoicesChange()
        Dim opened As String() = Nothing, leitos As String() = Nothing, leitosWidth As String() = Nothing, eletro As String() = Nothing, perfil As String() = Nothing
        Run(New Cargas.Form1, "Geral", Nothing,
            Sub(s)
                ' These are the texts Geral shows when it opens, before any choice is made.
                opened = Shown(s, "LeitosTxt1", "EletroCalhasTxt1", "PerfiladosCbChapa", "PerfiladosTxt1")
                ' A new type alone, the width staying at the first, refills the rails and values.
                leitos = Shown(Choose(s, "LeitosDescr", 10), "LeitosTxtDescr", "LeitosTxtPeso", "LeitosTxt1", "LeitosTxt5")
                ' Width index 1 and rail index 1 are chosen before any box is read, so the values
                ' reflect both picks.
                leitosWidth = Shown(Choose(Choose(s, "LeitosCbLargura", 1), "LeitosCbLongarina", 1), "LeitosTxtTraves", "LeitosTxtPeso", "LeitosTxt1", "LeitosTxt5")
                Choose(s, "EletroCalhasDescr", 5)
                Choose(s, "EletroCalhasCbLargura", 9)
                Choose(s, "EletroCalhasCbAba", 1)
                eletro = Shown(Choose(s, "EletroCalhasCbChapa", 1), "EletroCalhasTxtDescr", "EletroCalhasTxtPeso", "EletroCalhasTxt1", "EletroCalhasTxt5")
                Choose(s, "PerfiladosDescr", 3)
                perfil = Shown(Choose(s, "PerfiladosCbMedidas", 1), "PerfiladosLb1", "PerfiladosCbChapa", "PerfiladosTxt1", "PerfiladosTxt5")
                Press(s, "BtOK")
            End Sub)
        ' A description is chosen for each tab before its sizes, and each tab's values are read
        ' right after its last choice.
        Assert.Equal({"376", "90", "#18", "120"}, opened)
        Assert.Equal({"LEITO SUPER PESADO - DP805-500", "22.4", "1504", "165"}, leitos)
        Assert.Equal({"#14", "33.3", "1996", "219"}, leitosWidth)
        Assert.Equal({"ELETROCALHA PERFURADA COM VIROLA - DP703E", "54.5", "400", "60"}, eletro)
        Assert.Equal({"500 mm", "#18", "480", "53"}, perfil)
    End Sub

    <Fact>
    Public Sub UnknownNameOpensNoTable()
        ' Lowercase "leitos" must not match the "Leitos" table, so Run must return Nothing. If a
        ' screen did open, the callback closes it so the run can end.
        Assert.Null(Run(New Cargas.Form1, "leitos", "DP800", Sub(s) s.Close()))
    End Sub

End Class
