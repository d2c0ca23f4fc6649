Imports Xunit

Public Class NormerelTests

    <Fact>
    Public Sub PainelOkAnswersTheBlockOfTheChosenPanel()
        ' Only OK is pressed, so the answer is the block of the panel selected when the screen
        ' opens.
        Run(New NORMEREL.Form1, "painel", "DP900", Sub(s) Press(s, "Button1"))
        Assert.Equal({"painel_80x60x220"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
        Assert.Equal({"0"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
    End Sub

    <Fact>
    Public Sub PainelOkAnswersTheBlockOfAnotherPanel()
        Run(New NORMEREL.Form1, "painel", "DP900",
            Sub(s)
                ' Index 2 of the detail list answers painel_40x20x60.
                Find(Of ComboBox)(s, "detalhe").SelectedIndex = 2
                Press(s, "Button1")
            End Sub)
        Assert.Equal({"painel_40x20x60"}, Answer("resp2.dpc"))
        Assert.Equal({"OK"}, Answer("resp.dpc"))
    End Sub

    <Fact>
    Public Sub PainelCancelAnswersCancel()
        Run(New NORMEREL.Form1, "painel", "DP900", Sub(s) Press(s, "Button2"))
        Assert.Equal({"1"}, Answer("cancela.cfg"))
        Assert.Equal({"1"}, Answer("pause.cfg"))
        Assert.Null(Answer("resp.dpc"))
    End Sub

    <Fact>
    Public Sub UnknownScreenNameOpensNoScreen()
        ' Neither name opens a screen, so the action never runs. Run closes Form1 itself and
        ' returns Nothing. "Painel" differs from "painel" only by case.
        Assert.Null(Run(New NORMEREL.Form1, "nenhuma", "DP900", Sub(s) s.Close()))
        Assert.Null(Run(New NORMEREL.Form1, "Painel", "DP900", Sub(s) s.Close()))
    End Sub

End Class
