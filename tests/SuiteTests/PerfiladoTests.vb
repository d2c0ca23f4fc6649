Imports Xunit

' The perfilado and aramado screens of NORMEREL: each is opened through Form1 with a product code of
' the data, a choice is changed, and OK's answer files and stored defaults (Padrao) are checked.
Public Class PerfiladoTests

    ''' <summary>
    ''' The two cover types, exactly as the tampa list and the tipotampa column hold them.
    ''' </summary>
    Private Const Pressao = "Tampa de pressão para perfilado", Encaixe = "Tampa de encaixe para perfilado"
    Private Const Columns = "chapa, acabamento, largura, largura2, aba, tampa, tipotampa"

    ' These screens store their defaults in Padrao: each test starts from the data script's.
    Public Sub New()
        FreshData()
    End Sub

    ''' <summary>
    ''' A new Form1 for each call, because Run runs the form until it closes.
    ''' </summary>
    Private Shared Sub Open(screen As String, code As String, act As Action(Of Form))
        Run(New NORMEREL.Form1, screen, code, act)
    End Sub

    <Fact>
    Public Sub PerfiladoOpensWithItsDefaultsAndOkAnswersAndStoresTheChoices()
        ' Seeds non-default values first, so the assertions show the screen reads Padrao and not
        ' fixed defaults.
        Sql("update Padrao set chapa='#16', acabamento='GE - Galvanizado Eletrolítico', tampa='1', tipotampa=@p0 where tipopeça='perfilado'", Pressao)
        Open("perfilado", "DP502",
            Sub(s)
                ' An assertion failing here is caught by Run, which closes the open forms and
                ' rethrows it wrapped with the screen name.
                Assert.Equal("Perfilado 38x38 liso", Find(Of Label)(s, "Descr").Text)
                Assert.Equal({"#16", "GE - Galvanizado Eletrolítico", Pressao}, {"chapa", "acab", "tampa"}.Select(Function(n) Combo(s, n).Text))
                Assert.Equal({Encaixe, Pressao}, Combo(s, "tampa").Items.Cast(Of String)())
                ' CheckBox2 follows tampa='1' in Padrao.
                Assert.True(Find(Of CheckBox)(s, "CheckBox2").Checked)
                Choose(s, "chapa", "#14")
                Choose(s, "acab", "GF - Galvanizado à fogo")
                Choose(s, "tampa", Encaixe)
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Press(s, "Button1")
            End Sub)
        ' Lines: OK, the CheckBox1 flag, length, gauge, finish, the cover flag, the cover type.
        Assert.Equal({"OK", "1", "3000", "#14", "GF - Galvanizado à fogo", "1", Encaixe}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Equal({"#14", "GF - Galvanizado à fogo", "1", Encaixe}, Sql("select chapa, acabamento, tampa, tipotampa from Padrao where tipopeça='perfilado'"))
    End Sub

    <Fact>
    Public Sub CombinedPerfiladoOffersOnlyThePressureCoverAndAnswersNoCover()
        ' The row is seeded with a cover, to show DP509 answers and stores none regardless.
        Sql("update Padrao set tampa='1', tipotampa=@p0 where tipopeça='perfilado'", Pressao)
        Open("perfilado", "DP509",
            Sub(s)
                Assert.Equal({Pressao}, Combo(s, "tampa").Items.Cast(Of String)())
                Assert.False(Find(Of CheckBox)(s, "CheckBox1").Visible)
                Press(s, "Button1")
            End Sub)
        Dim resp = Answer("resp.dpc")
        Assert.Equal({"OK", "0", "3000"}, resp.Take(3))
        Assert.Equal({"0", Pressao}, resp.Skip(5))
        Assert.Equal({"0"}, Sql("select tampa from Padrao where tipopeça='perfilado'"))
    End Sub

    <Fact>
    Public Sub OkStoresAnUncheckedCoverAsZero()
        ' An unchecked cover must come back as "0" after OK.
        Sql("update Padrao set tampa='0' where tipopeça='perfilado'")
        Open("perfilado", "DP502", Sub(s) Press(s, "Button1"))
        Assert.Equal({"0"}, Sql("select tampa from Padrao where tipopeça='perfilado'"))
    End Sub

    <Theory>
    <InlineData("perfilado", "DP502")>
    <InlineData("aramado", "DP900")>
    <InlineData("aramlarg", "DP901")>
    <InlineData("aramlarg2", "DP905")>
    Public Sub CancelAnswersCancel(screen As String, code As String)
        ' Run deleted resp.dpc beforehand, so Null proves Cancel wrote none.
        Open(screen, code, Sub(s) Press(s, "Button2"))
        Assert.Equal({"1"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Null(Answer("resp.dpc"))
    End Sub

    <Fact>
    Public Sub TabperfShowsTheLoadOfTheChosenProfileDistanceAndGauge()
        ' With no code, Run writes no CONFIG.dpc. The table screen needs none.
        Open("tabperf", Nothing,
            Sub(s)
                ' Controls.Find(...)(0) reads text from any control kind. Profile 38x38, span 1500
                ' and gauge #18 show 66. Profile 38x19, span 2000 and gauge #14 show 51.
                Assert.Equal({"38x38", "1500", "#18", "66"}, {"perfil", "distancia", "chapa", "carga"}.Select(Function(n) s.Controls.Find(n, True)(0).Text))
                Choose(s, "perfil", "38x19")
                Choose(s, "distancia", "2000")
                Choose(s, "chapa", "#14")
                Assert.Equal("51", Find(Of TextBox)(s, "carga").Text)
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Theory>
    <InlineData("unico", "DP512", "perfilado", "#18", True)>
    <InlineData("unico2", "DP530", "aceperf", "#20", False)>
    <InlineData("unico3", "DP531", "aceperf", "#20", False)>
    Public Sub UnicoOkAnswersTheCodeGaugeAndFinishAndStoresThem(screen As String, code As String, tipo As String, firstChapa As String, writesFlags As Boolean)
        ' tipo names the Padrao row each screen stores into: unico uses 'perfilado', unico2 and
        ' unico3 use 'aceperf'.
        Sql("update Padrao set chapa='#16', acabamento='GF - Galvanizado à fogo' where tipopeça=@p0", tipo)
        Open(screen, code,
            Sub(s)
                ' The expected description is read from PRODUTOS for the same code, so the check
                ' follows the data.
                Assert.Equal(Sql("select DESCR from PRODUTOS where CODIGO=@p0", code)(0), Find(Of Label)(s, "Descr").Text)
                Assert.Equal({"#16", "GF - Galvanizado à fogo"}, {Combo(s, "chapa").Text, Combo(s, "acab").Text})
                Assert.Equal(firstChapa, DirectCast(Combo(s, "chapa").Items(0), DataRowView)("CHAPA"))
                Choose(s, "chapa", "#14")
                Choose(s, "acab", "AI - Aço Inox")
                Press(s, "Button1")
            End Sub)
        Assert.Equal({code, "#14", "AI - Aço Inox"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        ' unico writes cancela.cfg and pause.cfg. unico2 and unico3 do not, and Run deleted both
        ' files first, so Answer returns Nothing.
        Assert.Equal(If(writesFlags, {"0"}, Nothing), Answer("cancela.cfg"))
        Assert.Equal(If(writesFlags, {"1"}, Nothing), Answer("pause.cfg"))
        Assert.Equal({"#14", "AI - Aço Inox"}, Sql("select chapa, acabamento from Padrao where tipopeça=@p0", tipo))
    End Sub

    <Fact>
    Public Sub Unico3OfACodeWithNoProductOpensWithAnEmptyDescription()
        ' DP999 has no product: the description is empty, yet OK still answers.
        Open("unico3", "DP999", Sub(s)
                                    Assert.Equal("", Find(Of Label)(s, "Descr").Text)
                                    Press(s, "Button1")
                                End Sub)
        Assert.Equal({"OK"}, Answer("resp.dpc"))
    End Sub

    <Fact>
    Public Sub UnicoTalaOkAnswersTheChosenStringerOfTheLadderSplice()
        ' UnicoTala reads and stores the 'perfilado' row. For DP844 its Aba list holds stringer
        ' sizes.
        Sql("update Padrao set chapa='#18', acabamento='GF - Galvanizado à fogo' where tipopeça='perfilado'")
        Open("UnicoTala", "DP844",
            Sub(s)
                Assert.Equal("Longarina", Find(Of Label)(s, "Label2").Text)
                Assert.Equal({"#18", "GF - Galvanizado à fogo"}, {Combo(s, "chapa").Text, Combo(s, "acab").Text})
                Choose(s, "Aba", "100x45")
                Choose(s, "chapa", "#14")
                Choose(s, "acab", "PT - Pintura Eletrostática à pó")
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"DP844", "100x45", "#14", "PT - Pintura Eletrostática à pó"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Equal({"#14", "PT - Pintura Eletrostática à pó"}, Sql("select chapa, acabamento from Padrao where tipopeça='perfilado'"))
    End Sub

    <Theory>
    <InlineData("DP740", "50 75 100 150")>
    <InlineData("DP850", "75 100")>
    Public Sub UnicoTalaOffersTheFlangesOfItsCode(code As String, flanges As String)
        Open("UnicoTala", code,
            Sub(s)
                Assert.Equal("Aba", Find(Of Label)(s, "Label2").Text)
                ' The expected items are the space-separated flanges. With no choice made, the
                ' first one is answered.
                Assert.Equal(flanges.Split(" "c), Combo(s, "Aba").Items.Cast(Of String)())
                Press(s, "Button1")
            End Sub)
        Assert.Equal({code, flanges.Split(" "c)(0)}, Answer("resp2.dpc").Take(2))
    End Sub

    <Fact>
    Public Sub AramadoOpensWithItsDefaultsAndOkAnswersAndStoresTheChoices()
        ' The 'aramado' row keeps the wire gauge in its chapa column, shown in the bitola list.
        Sql("update Padrao set chapa='5,0 mm', acabamento='GE - Galvanizado eletrolítico', largura='200', aba='100' where tipopeça='aramado'")
        Open("aramado", "DP900",
            Sub(s)
                Assert.Equal({"200", "100", "5,0 mm", "GE - Galvanizado eletrolítico"}, {"larg", "aba", "bitola", "acab"}.Select(Function(n) Combo(s, n).Text))
                Assert.Equal("3000", Find(Of TextBox)(s, "compr").Text)
                ' Choosing width 75 narrows the flange list to 50 alone.
                Choose(s, "larg", "75")
                Assert.Equal({"50"}, Combo(s, "aba").Items.Cast(Of String)())
                Choose(s, "bitola", "6,0 mm")
                Choose(s, "acab", "AI - Aço Inox")
                Find(Of CheckBox)(s, "CheckBox1").Checked = True
                Press(s, "Button1")
            End Sub)
        ' Lines: OK, wire gauge, the CheckBox1 flag, length, finish, width, flange.
        Assert.Equal({"OK", "6,0 mm", "1", "3000", "AI - Aço Inox", "75", "50"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Equal({"6,0 mm", "AI - Aço Inox", "75", "50"}, Sql("select chapa, acabamento, largura, aba from Padrao where tipopeça='aramado'"))
    End Sub

    <Fact>
    Public Sub AramlargOkAnswersWidthFlangeGaugeFinishAndStoresThem()
        Sql("update Padrao set chapa='5,0 mm', acabamento='GE - Galvanizado eletrolítico', largura='200', aba='100' where tipopeça='aramado'")
        Open("aramlarg", "DP901",
            Sub(s)
                Assert.Equal("Largura", Find(Of Label)(s, "Label2").Text)
                Assert.Equal({"200", "100", "5,0 mm", "GE - Galvanizado eletrolítico"}, {"larg", "aba", "bitola", "acab"}.Select(Function(n) Combo(s, n).Text))
                Choose(s, "larg", "300")
                Choose(s, "aba", "50")
                Choose(s, "bitola", "4,0 mm")
                Choose(s, "acab", "PT - Pintura Eletrostática à pó")
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"300", "50", "4,0 mm", "PT - Pintura Eletrostática à pó"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        ' Stored in the column order of the select, which differs from the answer order.
        Assert.Equal({"4,0 mm", "PT - Pintura Eletrostática à pó", "300", "50"}, Sql("select chapa, acabamento, largura, aba from Padrao where tipopeça='aramado'"))
    End Sub

    <Fact>
    Public Sub Aramlarg2OkAnswersBothWidthsAndStoresThem()
        ' Also seeds largura2, which only this screen shows.
        Sql("update Padrao set chapa='5,0 mm', acabamento='GE - Galvanizado eletrolítico', largura='300', largura2='150', aba='100' where tipopeça='aramado'")
        Open("aramlarg2", "DP905",
            Sub(s)
                Assert.Equal({"300", "150", "100", "5,0 mm", "GE - Galvanizado eletrolítico"}, {"larg", "larg2", "aba", "bitola", "acab"}.Select(Function(n) Combo(s, n).Text))
                Choose(s, "larg", "400")
                Choose(s, "larg2", "100")
                Choose(s, "aba", "50")
                Choose(s, "bitola", "6,0 mm")
                Choose(s, "acab", "GF - Galvanizado à fogo")
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"400", "100", "50", "6,0 mm", "GF - Galvanizado à fogo"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Equal({"6,0 mm", "GF - Galvanizado à fogo", "400", "100", "50"}, Sql("select chapa, acabamento, largura, largura2, aba from Padrao where tipopeça='aramado'"))
    End Sub

    <Fact>
    Public Sub TabaramShowsTheMaximumLoadOfTheChosenWidthAndDistance()
        Open("tabaram", Nothing,
            Sub(s)
                ' Width 100 and span 1500 show 170. Width 300 shows 210, then span 2000 shows 172:
                ' each choice updates carga2 at once.
                Assert.Equal({"100", "1500", "170"}, {"largura", "distancia", "carga2"}.Select(Function(n) s.Controls.Find(n, True)(0).Text))
                Choose(s, "largura", "300")
                Assert.Equal("210", Find(Of TextBox)(s, "carga2").Text)
                Choose(s, "distancia", "2000")
                Assert.Equal("172", Find(Of TextBox)(s, "carga2").Text)
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

End Class
