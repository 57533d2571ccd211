Imports System.Collections.Generic
Imports EkoDim

Public Class InputPresenterTests

    <Test>
    Public Sub DimensionTableFillsThePipe()
        ' The presenter works without any form, so its tables and checks can be called directly.
        Dim presenter As New UCInputFormPresenter
        presenter.SetSinglePipeDN(100, "Serie 1")
        Assert.That(presenter.Values.SinglePipe.DE, [Is].EqualTo(114.3).Within(0.0000001))
        Assert.That(presenter.Values.SinglePipe.DY, [Is].EqualTo(200))
        Assert.That(presenter.Values.SinglePipe.C, [Is].EqualTo(0.25))
        Assert.That(presenter.Values.SinglePipe.D, [Is].EqualTo(3.2))

        ' The same DN 100 in a twin pipe with Serie 2 gives DY 355, c 0.025 and s 4.5.
        presenter.SetDoublePipeDN(100, "Serie 2")
        Assert.That(presenter.Values.DoublePipe.DE, [Is].EqualTo(114.3).Within(0.0000001))
        Assert.That(presenter.Values.DoublePipe.DY, [Is].EqualTo(355))
        Assert.That(presenter.Values.DoublePipe.C, [Is].EqualTo(0.025).Within(0.0000001))
        Assert.That(presenter.Values.DoublePipe.D, [Is].EqualTo(4.5))
    End Sub

    ''' <summary>
    ''' Each check refuses a value past its bound with one message and lets the value on the
    ''' bound through without one.
    ''' </summary>
    <Test>
    Public Sub ChecksRefuseValuesOutOfRange()
        Dim presenter As New UCInputFormPresenter
        Dim messages As New List(Of String)
        ' Only the message text is kept; each refusal is expected to raise ClientMessage once.
        AddHandler presenter.ClientMessage, Sub(message, icon) messages.Add(message)
        ' The bounds depend on this state: single DN 100 sets the Dy minimum to its DE of 114.3,
        ' twin DN 50 sets the twin c limit, and Tin 45 sets the lowest Tout.
        presenter.SetSinglePipeDN(100, "Serie 1")
        presenter.SetDoublePipeDN(50, "Serie 1")
        presenter.SetTin(45)

        ' The message list is cleared before each call, so every count belongs to that one value.
        Dim check = Sub(name As String, isValid As Func(Of Double, Boolean), refused As Double, bound As Double)
                        messages.Clear()
                        Assert.That(isValid(refused), [Is].False, name & " " & refused)
                        Assert.That(messages.Count, [Is].EqualTo(1), name)
                        messages.Clear()
                        Assert.That(isValid(bound), [Is].True, name & " " & bound)
                        Assert.That(messages, [Is].Empty, name)
                    End Sub

        check("Dy", AddressOf presenter.IsValidSinglePipeDY, 114.29, 114.3)
        check("s", AddressOf presenter.IsValidSinglePipeD, 1.99, 2)
        check("s", AddressOf presenter.IsValidSinglePipeD, 15.01, 15)
        check("h", AddressOf presenter.IsValidSinglePipeH, 0.29, 0.3)
        check("h", AddressOf presenter.IsValidSinglePipeH, 4.01, 4)
        check("Lmark", AddressOf presenter.IsValidSinglePipeLmark, 0.49, 0.5)
        check("Lmark", AddressOf presenter.IsValidSinglePipeLmark, 3.01, 3)
        check("c", AddressOf presenter.IsValidSinglePipeC, 0.09, 0.1)
        check("c", AddressOf presenter.IsValidSinglePipeC, 1.01, 1)
        ' Twin DN 50, Serie 1: 0.200 m casing less twice the 60.3 mm pipes leaves 0.0794 m.
        check("twin c", AddressOf presenter.IsValidDoublePipeC, 0.0795, 0.0794)
        ' Tout may equal Tin (45) but not fall below it.
        check("T fram", AddressOf presenter.IsValidTout, 44.9, 45)
    End Sub

End Class
