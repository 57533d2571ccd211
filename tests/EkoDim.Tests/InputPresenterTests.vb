Imports EkoDim

Public Class InputPresenterTests

    <Test>
    Public Sub DimensionTableFillsThePipe()
        Dim presenter As New UCInputFormPresenter
        presenter.SetSinglePipeDN(100, "Serie 1")
        Assert.That(presenter.Values.SinglePipe.DE, [Is].EqualTo(114.3).Within(0.0000001))
        Assert.That(presenter.Values.SinglePipe.DY, [Is].EqualTo(200))
        Assert.That(presenter.Values.SinglePipe.C, [Is].EqualTo(0.25))
        Assert.That(presenter.Values.SinglePipe.D, [Is].EqualTo(3.2))

        presenter.SetDoublePipeDN(100, "Serie 2")
        Assert.That(presenter.Values.DoublePipe.DE, [Is].EqualTo(114.3).Within(0.0000001))
        Assert.That(presenter.Values.DoublePipe.DY, [Is].EqualTo(355))
        Assert.That(presenter.Values.DoublePipe.C, [Is].EqualTo(0.025).Within(0.0000001))
        Assert.That(presenter.Values.DoublePipe.D, [Is].EqualTo(4.5))
    End Sub

End Class
