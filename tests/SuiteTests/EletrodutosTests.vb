Imports System.Linq
Imports Xunit

Public Class EletrodutosTests

    Private Shared Function Items(s As Form, name As String) As String()
        ' Cast requires every item to be a String.
        Return Find(Of ListBox)(s, name).Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub ConexoesOkAnswersTheChosenReducer()
        Run(New Eletrodutos.Form1, "conexoes", "DP011",
            Sub(s)
                Find(Of ListBox)(s, "LbMedida1").SelectedIndex = 4
                Find(Of ListBox)(s, "LbMedida2").SelectedIndex = 2
                Find(Of ComboBox)(s, "CbTipo").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        ' In the DP011 size list, index 4 is "2", which becomes the first answer line, followed by
        ' the second size and the type.
        Assert.Equal({"2", "1", "Bucha de Redução em AL. sem rosca"}, Answer("resposta.cfg"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        ' An OK leaves cancela.cfg at "0" and espera.cfg at "1".
        Assert.Equal({"1"}, Answer("espera.cfg"))
    End Sub

    <Fact>
    Public Sub ConexoesCaixasOkAnswersTheChosenBoxAndCover()
        Run(New Eletrodutos.Form1, "conexoescaixas", "DP020",
            Sub(s)
                Find(Of ListBox)(s, "LbMedida1").SelectedIndex = 4
                Find(Of ComboBox)(s, "CbTipo").SelectedIndex = 3
                Find(Of ComboBox)(s, "CbTampa").SelectedIndex = 6
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"1 1/2", "Caixa de derivação em PVC rosca BSP", "1 tomada NR10"}, Answer("resposta.cfg"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("espera.cfg"))
    End Sub

    <Fact>
    Public Sub CancelAnswersCancelOnly()
        For Each screenName In {"conexoes", "conexoescaixas"}
            ' Both screens are opened with the same code, because a cancel must answer the same
            ' way whatever was shown.
            Run(New Eletrodutos.Form1, screenName, "DP011", Sub(s) Press(s, "Button2"))
            Assert.Equal({"1"}, Answer("cancela.cfg"))
            Assert.Equal({"1"}, Answer("espera.cfg"))
            Assert.Null(Answer("resposta.cfg"))
        Next
    End Sub

    <Fact>
    Public Sub ConexoesSizesAndTypesFollowTheCode()
        Dim reducers As String() = Nothing
        ' Run returns the screen, so its lists can still be read after the callback ends.
        Dim s = Run(New Eletrodutos.Form1, "conexoes", "DP011",
            Sub(f)
                Find(Of ListBox)(f, "LbMedida1").SelectedIndex = 3
                ' The reducer list is captured only if it is visible; otherwise reducers stays
                ' Nothing and the later check fails.
                If Find(Of ListBox)(f, "LbMedida2").Visible Then reducers = Items(f, "LbMedida2")
                Press(f, "Button1")
            End Sub)
        Assert.Equal({"3/4", "1", "1 1/4", "1 1/2", "2", "2 1/2", "3", "4"}, Items(s, "LbMedida1"))
        Assert.Equal({"1/2", "3/4", "1", "1 1/4"}, reducers)
        ' Size index 3 is "1 1/2", and the untouched reducer list answers its first entry, "1/2".
        Assert.Equal({"1 1/2", "1/2", "Bucha de Redução em AL. com rosca NPT"}, Answer("resposta.cfg"))

        ' This starts as True, so the later Assert.False passes only if the callback actually ran.
        Dim second As Boolean = True
        s = Run(New Eletrodutos.Form1, "conexoes", "DP014",
            Sub(f)
                second = Find(Of ListBox)(f, "LbMedida2").Visible
                Find(Of ListBox)(f, "LbMedida1").SelectedIndex = 2
                Find(Of ComboBox)(f, "CbTipo").SelectedIndex = 8
                Press(f, "Button1")
            End Sub)
        Assert.False(second)
        Assert.Equal({"1/2", "3/4", "1"}, Items(s, "LbMedida1"))
        ' With no second list, the second answer line is empty.
        Assert.Equal({"1", "", "Eletroduto PVC"}, Answer("resposta.cfg"))

        ' Nothing is chosen here, so the first size "1/2" is answered, with an empty second line.
        s = Run(New Eletrodutos.Form1, "conexoes", "DP012", Sub(f) Press(f, "Button1"))
        Assert.Equal({"1/2", "3/4", "1", "1 1/4", "1 1/2", "2", "2 1/2", "3", "4"}, Items(s, "LbMedida1"))
        Assert.Equal({"1/2", "", "Eletroduto Galv. Fogo RR NBR5597 NPT"}, Answer("resposta.cfg"))
    End Sub

    <Fact>
    Public Sub CaixasOfDP018HaveOneSizeAndNoCoverList()
        ' This starts as True so that the check fails if the callback never ran.
        Dim cover As Boolean = True
        Dim s = Run(New Eletrodutos.Form1, "conexoescaixas", "DP018",
            Sub(f)
                cover = Find(Of ComboBox)(f, "CbTampa").Visible
                Press(f, "Button1")
            End Sub)
        Assert.False(cover)
        Assert.Equal({"3/4"}, Items(s, "LbMedida1"))
        ' The hidden cover list still answers "Cega".
        Assert.Equal({"3/4", "Caixa de derivação em AL. rosca NPT", "Cega"}, Answer("resposta.cfg"))
    End Sub

End Class
