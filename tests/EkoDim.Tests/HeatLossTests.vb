Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports EkoDim

Public Class HeatLossTests

    <Test>
    Public Sub ChartShowsEachCalculationOverItsYears()
        ' The view sits in a shown window, and the Finally block disposes the window even when an
        ' assert fails.
        Dim view As New UCHeatLoss
        Dim window As New Form
        window.Controls.Add(view)
        window.Show()
        Try
            Dim active As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Single, 100, "Serie 1")
            Dim u As CalculatedValues = Calculator.CalculateUValues(active)
            view.AddCalculation("Active", active)

            Dim rows As DataTable = MainFormTests.ChartRows(view)
            Assert.That(rows.Rows.Count, [Is].EqualTo(1))
            ' The first column holds the label and the other 31 hold years 0 to 30.
            Assert.That(rows.Columns.Count, [Is].EqualTo(32))
            Dim label As String = rows.Rows(0)(0).ToString()
            Assert.That(label, Does.Contain("Projekt 100: DN 100/200"))
            ' Each value in the label is written with the format "#0.0000", so the expected text
            ' is built the same way.
            Assert.That(label, Does.Contain("Startv: " & u.IntermediateHeatTransferValues(0).ToString("#0.0000") & " W/mK"))
            Assert.That(label, Does.Contain("Slutv: " & u.IntermediateHeatTransferValues(30).ToString("#0.0000") & " W/mK"))
            Assert.That(label, Does.Contain("U-medelv: " & u.IntermediateHeatTransferAverageValue.ToString("#0.0000") & " W/mK"))
            ' Column 31 holds the last year, 30.
            Assert.That(rows.Rows(0)(31), [Is].EqualTo(u.IntermediateHeatTransferValues(30)))

            ' A 40-year calculation adds ten year columns for every row, so the table grows to 42
            ' columns.
            view.AddCalculation("2", NewCalculation(ValueCollection.PipeTypes.Double, 50, "Serie 2", 40))

            rows = MainFormTests.ChartRows(view)
            Assert.That(rows.Rows.Count, [Is].EqualTo(2))
            Assert.That(rows.Columns.Count, [Is].EqualTo(42))
            Assert.That(rows.Rows(1)(0).ToString(), Does.Contain("DN 2*50/225"))
            ' The 30-year row has DBNull in the year columns past its lifespan, starting at column
            ' 32, while the 40-year row is filled up to column 41.
            Assert.That(rows.Rows(0)(32), [Is].EqualTo(DBNull.Value))
            Assert.That(rows.Rows(1)(41), [Is].Not.EqualTo(DBNull.Value))
        Finally
            window.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub RemoveTakesTheChosenCalculationOffTheChart()
        Dim view As New UCHeatLoss
        Dim window As New Form
        window.Controls.Add(view)
        window.Show()
        Try
            view.AddCalculation("Active", NewCalculation(ValueCollection.PipeTypes.Single, 100, "Serie 1"))
            Dim saved As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Double, 50, "Serie 2")
            saved.FileName = "jämför.ed3"
            ' This does what choosing a saved calculation does: its file name is added to the
            ' combo and selected, and the item count is used as its key.
            view.cbCalculations.Items.Add(saved.FileName)
            view.cbCalculations.SelectedIndex = view.cbCalculations.Items.Count - 1
            view.AddCalculation(view.cbCalculations.Items.Count.ToString(), saved)
            Assert.That(MainFormTests.ChartRows(view).Rows.Count, [Is].EqualTo(2))

            ' Remove takes off the calculation selected in the combo, leaves the active DN 100
            ' row, and disables the button again.
            view.BtnRemove.PerformClick()

            Dim rows As DataTable = MainFormTests.ChartRows(view)
            Assert.That(rows.Rows.Count, [Is].EqualTo(1))
            Assert.That(rows.Rows(0)(0).ToString(), Does.Contain("DN 100/"))
            Assert.That(view.BtnRemove.Enabled, [Is].False)
        Finally
            window.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub LabelsShowTheYearAndTheValue()
        Dim render As New ChartLabelRender
        Dim axis As New Hashtable From {{"LABEL_RENDER_LOCATION", "Axis"}, {"ITEM_LABEL", "2003-01-01"}}
        ' On the axis the year of the item label becomes a count of years: 2003-01-01 gives "3"
        ' and 2015-01-01 gives "15".
        Assert.That(render.ToString(axis), [Is].EqualTo("3"))
        axis("ITEM_LABEL") = "2015-01-01"
        Assert.That(render.ToString(axis), [Is].EqualTo("15"))

        Dim tooltip As New Hashtable From {{"LABEL_RENDER_LOCATION", "Tooltip"}, {"ITEM_LABEL", "2012-01-01"}, {"DATA_VALUE", 0.123456789}}
        ' The tooltip joins the year and the value with vbCrLf; 0.123456789 is rounded to four
        ' decimals, and the expected text is built with Decimal.ToString so it uses the current
        ' culture's decimal separator.
        Assert.That(render.ToString(tooltip), [Is].EqualTo("År:12" & vbCrLf & "U värde:" & 0.1235D.ToString()))
    End Sub

    <Test>
    Public Sub RemovingKeepsTheActiveCalculation()
        Dim presenter As New UCHeatLossPresenter
        Dim results As List(Of CalculatedValues) = Nothing
        AddHandler presenter.ValuesUpdated, Sub(r) results = r
        Dim active As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Single, 100, "Serie 1")
        Dim first As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Single, 150, "Serie 2")
        Dim second As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Double, 80, "Serie 1")
        first.FileName = "a.ed3"
        second.FileName = "b.ed3"
        presenter.AddCalculation("Active", active)
        presenter.AddCalculation("2", first)
        presenter.AddCalculation("3", second)

        ' RemoveCalculation is given the file name, not the key the calculation was added under,
        ' and the other results keep their order.
        presenter.RemoveCalculation("a.ed3")
        Assert.That(results.Select(Function(r) r.InputValues), [Is].EqualTo({active, second}))

        presenter.AddCalculation("2", first)
        ' RemoveAllCalculations takes off every added calculation but leaves the one added as
        ' "Active".
        presenter.RemoveAllCalculations()
        Assert.That(results.Select(Function(r) r.InputValues), [Is].EqualTo({active}))
    End Sub

End Class
