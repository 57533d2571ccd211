Imports System.Collections.Generic
Imports EkoDim

''' <summary>
''' The tests drive each presenter without a window and keep the list it publishes through
''' ValuesUpdated, so the calculated numbers are checked without any control on screen.
''' </summary>
Public Class CalculationTests

    ''' <summary>
    ''' The handler has to be attached before AddCalculation, because results is only set inside it;
    ''' if the event never fired, results would still be Nothing and Single would fail, as it also
    ''' does if more than one result is published.
    ''' </summary>
    Private Function HeatLoss(ByVal values As ValueCollection) As CalculatedValues
        Dim presenter As New UCHeatLossPresenter
        Dim results As List(Of CalculatedValues) = Nothing
        AddHandler presenter.ValuesUpdated, Sub(r) results = r
        presenter.AddCalculation("Active", values)
        Return results.Single()
    End Function

    <TestCase(ValueCollection.PipeTypes.Single, 100, "Serie 1")>
    <TestCase(ValueCollection.PipeTypes.Double, 50, "Serie 2")>
    Public Sub HeatLossRisesOverTheLifespan(ByVal type As ValueCollection.PipeTypes, ByVal DN As Integer, ByVal serie As String)
        Dim result As CalculatedValues = HeatLoss(NewCalculation(type, DN, serie))
        Dim u As List(Of Double) = result.IntermediateHeatTransferValues

        ' There is one value for year 0 and one for each later year, so these 30-year calculations
        ' give 31.
        Assert.That(u.Count, [Is].EqualTo(31))
        Assert.That(u(0), [Is].GreaterThan(0.05).And.LessThan(1.0))
        For i As Integer = 1 To u.Count - 1
            ' Each year must be strictly above the one before, and the message names the year, so
            ' a dip shows where it happens.
            Assert.That(u(i), [Is].GreaterThan(u(i - 1)), "year " & i)
        Next
        ' The average runs over all 31 values, year 0 included, and is compared with LINQ's
        ' Average to within 1e-9.
        Assert.That(result.IntermediateHeatTransferAverageValue, [Is].EqualTo(u.Average()).Within(0.000000001))
    End Sub

    <Test>
    Public Sub AnalysisComparesWithTheReferenceAndUpdatesTheInvestment()
        Dim reference As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Single, 100, "Serie 1")
        Dim better As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Single, 100, "Serie 3")
        Dim presenter As New UCAnalysisReportPresenter
        Dim results As List(Of CalculatedValues) = Nothing
        AddHandler presenter.ValuesUpdated, Sub(r) results = r
        presenter.AddCalculation("0", reference)
        presenter.AddCalculation("1", better)

        ' Heat lost each year at the mean temperature difference 60 K, in kWh per metre.
        Dim uReference As List(Of Double) = Calculator.CalculateUValues(reference).IntermediateHeatTransferValues
        Dim uBetter As List(Of Double) = Calculator.CalculateUValues(better).IntermediateHeatTransferValues
        ' The loop starts at year 1, so year 0 adds nothing to either total.
        Dim energy As Double = 0
        Dim money As Double = 0
        For year As Integer = 1 To 30
            Dim saved As Double = (uReference(year) - uBetter(year)) * 60 * 8.76
            energy += saved
            ' Each year's saving is weighted by (1.03 / 1.05) ^ year; year 1 counts about 0.981 of
            ' its value and year 30 about 0.56.
            money += (1.03 / 1.05) ^ year * saved * 400
        Next

        Assert.That(results.Count, [Is].EqualTo(2))
        ' The first calculation added is the reference, and compared with itself it saves nothing.
        Assert.That(results(0).EnergySavings, [Is].EqualTo(0))
        Assert.That(results(1).InputValues, [Is].SameAs(better))
        ' GreaterThan(0) keeps the test from passing when both the presenter and the expected
        ' total are zero.
        Assert.That(results(1).EnergySavings, [Is].GreaterThan(0).And.EqualTo(energy).Within(0.000001))
        Assert.That(results(1).EnergySavingsInMoney, [Is].EqualTo(money).Within(0.0001))
        ' Result is the discounted money saving less the catalog cost increase.
        Assert.That(results(1).Result, [Is].EqualTo(money - results(1).CostIncreaseBasedOnCatalog).Within(0.0001))

        ' The results are read again after the call, so these asserts hold whether the presenter
        ' publishes a new list or changes the objects it already published.
        presenter.UpdateSavings("1", 250000)

        Assert.That(results(1).CostIncreaseBasedOnCatalog, [Is].EqualTo(250000))
        Assert.That(results(1).Result, [Is].EqualTo(money - 250000).Within(0.0001))
    End Sub

    <Test>
    Public Sub EconomyPricesByCategory()
        Dim reference As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Single, 100, "Serie 1")
        ' DE of the reference is changed after NewCalculation, so the reference total cost in
        ' category A is priced with DE 100.
        reference.SinglePipe.DE = 100
        Dim twin As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Double, 50, "Serie 1")
        Dim presenter As New UCEconomyReportPresenter
        Dim results As List(Of CalculatedValues) = Nothing
        AddHandler presenter.ValuesUpdated, Sub(r) results = r
        presenter.AddCalculation(0, reference)
        presenter.AddCalculation(1, twin)

        ' Setting a category prices every calculation that has been added; the twin DN 50 Serie 1
        ' has DY 200.
        presenter.SetCategory("B - Ytterstadsområde")
        Assert.That(twin.DoublePipe.DY, [Is].EqualTo(200))
        Assert.That(results(1).TotalCost, [Is].EqualTo(2414840).Within(0.001))

        presenter.SetCategory("A - Innerstadsområde")
        Assert.That(results(0).TotalCost, [Is].EqualTo(4620600).Within(0.001))
        ' The cost increase of calculation 1 is its total cost less the reference total cost in
        ' the same category.
        Assert.That(results(1).CostIncreaseBasedOnCatalog, [Is].EqualTo(results(1).TotalCost - 4620600).Within(0.001))
        Assert.That(results(1).Result, [Is].EqualTo(results(1).EnergySavingsInMoney - results(1).CostIncreaseBasedOnCatalog).Within(0.001))
    End Sub

End Class
