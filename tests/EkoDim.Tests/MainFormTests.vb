Imports System.Data
Imports System.IO
Imports EkoDim

''' <summary>The main window as the program starts it, with no dialog shown.</summary>
Public Class MainFormTests

    ''' <summary>
    ''' SetUp makes and shows a new main window for each test, and TearDown disposes it.
    ''' </summary>
    Private m_Main As frmMain

    <SetUp>
    Public Sub ShowMain()
        m_Main = New frmMain
        m_Main.Show()
    End Sub

    <TearDown>
    Public Sub CloseMain()
        m_Main.Dispose()
    End Sub

    ''' <summary>
    ''' Controls.Find searches every nested control for the chart by name, and Single fails unless
    ''' exactly one is found; it is Friend Shared so HeatLossTests can read the same table.
    ''' </summary>
    Friend Shared Function ChartRows(ByVal view As UCHeatLoss) As DataTable
        Dim chart As Infragistics.Win.UltraWinChart.UltraChart = CType(view.Controls.Find("chartHeatLoss", True).Single(), Infragistics.Win.UltraWinChart.UltraChart)
        Return CType(chart.DataSource, DataTable)
    End Function

    <Test>
    Public Sub StartHostsTheInputFormAndTheReports()
        ' Each report control is the first control on its tab page, and the input form is the
        ' first control on page 0.
        Assert.That(m_Main.tabMain.TabPages(0).Controls(0), [Is].SameAs(m_Main.InputForm))
        Assert.That(m_Main.tabHeatLoss.Controls(0), [Is].SameAs(m_Main.HeatLoss))
        Assert.That(m_Main.tabAnalysis.Controls(0), [Is].SameAs(m_Main.AnalysisReport))
        Assert.That(m_Main.tabEconomy.Controls(0), [Is].SameAs(m_Main.EconomyReport))
    End Sub

    <Test>
    Public Sub ReportPagesGetTheCurrentCalculation()
        ' Page 1 of the pipe type tabs is the twin pipe, so the current calculation becomes a twin
        ' DN 100.
        m_Main.InputForm.tabPipeType.SelectedIndex = 1
        m_Main.InputForm.ddDoublePipeDN.SelectedIndex = m_Main.InputForm.ddDoublePipeDN.FindStringExact("100")

        ' Selecting a report tab is what hands the current input to that report, so the chart
        ' shows one row for the twin pipe.
        m_Main.tabMain.SelectedTab = m_Main.tabHeatLoss
        Dim rows As DataTable = ChartRows(m_Main.HeatLoss)
        Assert.That(rows.Rows.Count, [Is].EqualTo(1))
        Assert.That(rows.Rows(0)(0).ToString(), Does.Contain("DN 2*100/"))

        m_Main.tabMain.SelectedTab = m_Main.tabAnalysis
        ' The list row reads "DN 2*100/" followed by DY from the input form's values.
        Assert.That(m_Main.AnalysisReport.LVReports.Items(0).Text, [Is].EqualTo("DN 2*100/" & m_Main.InputForm.Values.DoublePipe.DY))
        Assert.That(m_Main.AnalysisReport.LblLeftPipeType.Text, [Is].EqualTo("Dubbelrör"))

        m_Main.tabMain.SelectedTab = m_Main.tabEconomy
        Assert.That(m_Main.EconomyReport.LVReports.Items.Count, [Is].EqualTo(1))
        Assert.That(m_Main.EconomyReport.LVReports.Items(0).Text, [Is].EqualTo("DN 2*100/" & m_Main.InputForm.Values.DoublePipe.DY))
        Assert.That(m_Main.EconomyReport.LblLeftPipeType.Text, [Is].EqualTo("Dubbelrör"))
    End Sub

    <Test>
    Public Sub SavedCalculationOpensAgain()
        ' A folder of its own lets the test check that SaveDirectory is that folder and then
        ' delete everything with Directory.Delete.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "kund.ed3")
        Try
            m_Main.InputForm.tbCustomer.Text = "Kund AB"
            m_Main.InputForm.tabPipeType.SelectedIndex = 1
            m_Main.InputForm.ddDoublePipeDN.SelectedIndex = m_Main.InputForm.ddDoublePipeDN.FindStringExact("80")
            ' Saving records the file's folder as SaveDirectory and stores the path as FileName
            ' with Saved set, as the file read back shows.
            m_Main.SaveCalculation(file)

            Assert.That(EkoDim.My.Settings.SaveDirectory, [Is].EqualTo(folder))
            Dim saved As ValueCollection = Utillity.OpenFile(file)
            Assert.That(saved.FileName, [Is].EqualTo(file))
            Assert.That(saved.Saved, [Is].True)

            ' New clears the customer name first, so the asserts after opening show values that
            ' came from the file.
            m_Main.mnuNew.PerformClick()
            Assert.That(m_Main.InputForm.Values.CustomerName, [Is].EqualTo(""))
            m_Main.OpenCalculation(file)

            Assert.That(m_Main.InputForm.Values.CustomerName, [Is].EqualTo("Kund AB"))
            Assert.That(m_Main.InputForm.tbCustomer.Text, [Is].EqualTo("Kund AB"))
            Assert.That(m_Main.InputForm.Values.PipeType, [Is].EqualTo(ValueCollection.PipeTypes.Double))
            ' Opening restores the controls as well as the values: the twin pipe tab and DN 80 in
            ' the combo.
            Assert.That(m_Main.InputForm.tabPipeType.SelectedIndex, [Is].EqualTo(1))
            Assert.That(m_Main.InputForm.ddDoublePipeDN.Text, [Is].EqualTo("80"))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Test>
    Public Sub AnalysisRowsStayInStepAfterARemove()
        Dim report As UCAnalysisReport = m_Main.AnalysisReport
        m_Main.tabMain.SelectedTab = m_Main.tabAnalysis
        ' As Jämför does: the new row's index is its key.
        Dim compare As Action(Of Integer) = Sub(DN) report.AddCalculation(report.LVReports.Items.Count.ToString, NewCalculation(ValueCollection.PipeTypes.Single, DN, "Serie 1"))
        ' Row 0 is the current calculation, so DN 50 gets key "1" in row 1 and DN 80 gets key "2"
        ' in row 2.
        compare(50)
        compare(80)

        report.LVReports.Items(1).Selected = True
        ' Removing row 1 (DN 50) moves DN 80 up to row 1, and selecting it must still show Projekt
        ' 80.
        report.BtnRemove.PerformClick()
        report.LVReports.Items(1).Selected = True
        Assert.That(report.GBRightCalculation.Text, [Is].EqualTo("Projekt 80"))

        ' After the remove there are two rows, so DN 150 gets key "2" and row 2, and selecting it
        ' shows Projekt 150.
        compare(150)
        Assert.That(report.LVReports.Items.Count, [Is].EqualTo(3))
        report.LVReports.Items(2).Selected = True
        Assert.That(report.GBRightCalculation.Text, [Is].EqualTo("Projekt 150"))
    End Sub

    <Test>
    Public Sub NewGoesBackToTheDefaults()
        m_Main.InputForm.CBLifeSpan.SelectedIndex = m_Main.InputForm.CBLifeSpan.FindStringExact("50")
        Assert.That(m_Main.InputForm.Values.Lifespan, [Is].EqualTo(50))

        ' New sets the lifespan back to its default 30 in both the values and the combo.
        m_Main.mnuNew.PerformClick()

        Assert.That(m_Main.InputForm.Values.Lifespan, [Is].EqualTo(30))
        Assert.That(m_Main.InputForm.CBLifeSpan.Text, [Is].EqualTo("30"))
    End Sub

    <Test>
    Public Sub InputModeChangesOnlyWhenAnotherIsChosen()
        Dim serie As ComboBox = m_Main.InputForm.CBSingePipeSerie
        m_Main.mnuCalculation.PerformClick()
        Assert.That(m_Main.InputForm.InputMode, [Is].EqualTo(UCInputForm.InputModes.Advanced))
        Assert.That(serie.Items.Count, [Is].EqualTo(5))

        ' Clicking the mode that is already chosen changes nothing: no second blank serie is added
        ' and the menu stays checked.
        m_Main.mnuCalculation.PerformClick()
        Assert.That(serie.Items.Count, [Is].EqualTo(5))
        Assert.That(m_Main.mnuCalculation.Checked, [Is].True)

        ' The order form menu returns to Normal mode, drops the blank serie and moves the check
        ' mark.
        m_Main.mnuOrderForm.PerformClick()
        Assert.That(m_Main.InputForm.InputMode, [Is].EqualTo(UCInputForm.InputModes.Normal))
        Assert.That(serie.Items.Count, [Is].EqualTo(4))
        Assert.That(m_Main.mnuOrderForm.Checked, [Is].True)
    End Sub

    <Test>
    Public Sub NewInCalculationModeKeepsTheTwinFlexDistance()
        ' The mode is chosen before New, so this checks that New in calculation mode still gives
        ' the first twin flex serie a D of 2.5, both in the values and in the box.
        m_Main.SetInputMode(UCInputForm.InputModes.Advanced)
        m_Main.mnuNew.PerformClick()

        m_Main.InputForm.CBDoubleFlexPipeSerie.SelectedIndex = 0

        Assert.That(m_Main.InputForm.Values.DoubleFlexPipe.D, [Is].EqualTo(2.5))
        Assert.That(CDbl(m_Main.InputForm.tbDoubleFlexPipeD.Value), [Is].EqualTo(2.5))
    End Sub

    <Test>
    Public Sub AboutDialogOpens()
        ' The Using block disposes the dialog even when an assert fails, and it is shown with the
        ' main window as its owner.
        Using about As New frmAbout
            about.Show(m_Main)
            Assert.That(about.Visible, [Is].True)
            Assert.That(about.Text, [Is].EqualTo("Om EkoDim"))
        End Using
    End Sub

End Class
