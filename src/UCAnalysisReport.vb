''' <summary>
''' A user control that puts a reference calculation beside calculations loaded for comparison. It
''' passes additions, removals, selections and edited costs to a presenter, and redraws itself from
''' two presenter events: ValuesUpdated rebuilds the list, and SelectedReportChanged fills the
''' right-hand panel. Each calculation is keyed by its list row index, turned into a string, so the
''' presenter's keys and the row order must stay in step. SetDefaultValues fills the left-hand panel
''' and blanks the right-hand labels.
''' </summary>
Friend Class UCAnalysisReport

    ''' <summary>
    ''' Created with the control. Handling its events with WithEvents is the only way the list and
    ''' the right-hand panel get refreshed.
    ''' </summary>
    Private WithEvents m_Presenter As New UCAnalysisReportPresenter

    Friend Sub AddCalculation(ByVal key As String, ByVal values As ValueCollection)
        m_Presenter.AddCalculation(key, values)
    End Sub

    Private Sub m_Presenter_ValuesUpdated(ByVal resultCollection As List(Of CalculatedValues)) Handles m_Presenter.ValuesUpdated
        ' The list is cleared and rebuilt on every update, in the order of resultCollection. The
        ' index-based keys used for removing, selecting and updating costs depend on that order.
        LVReports.Items.Clear()
        For Each res As CalculatedValues In resultCollection
            Dim itm As ListViewItem
            ' Plain pipes take this branch. Any other pipe type goes to the else branch, where
            ' everything that is not SingleFlex is read as DoubleFlex. For example, a single pipe
            ' with DN 100 and DY 200 shows "DN 100/200", and the double pipe of that size shows
            ' "DN 2*100/200".
            If res.InputValues.PipeType = ValueCollection.PipeTypes.Single Or res.InputValues.PipeType = ValueCollection.PipeTypes.Double Then
                itm = LVReports.Items.Add("DN " & IIf(res.InputValues.PipeType = ValueCollection.PipeTypes.Single, res.InputValues.SinglePipe.DN.ToString & "/" & res.InputValues.SinglePipe.DY.ToString, "2*" & res.InputValues.DoublePipe.DN.ToString & "/" & res.InputValues.DoublePipe.DY.ToString))
            Else
                itm = LVReports.Items.Add("DN  " & IIf(res.InputValues.PipeType = ValueCollection.PipeTypes.SingleFlex, res.InputValues.SingleFlexPipe.DN.ToString & "/" & res.InputValues.SingleFlexPipe.DY.ToString, "2*" & res.InputValues.DoubleFlexPipe.DN.ToString & "/" & res.InputValues.DoubleFlexPipe.DY.ToString))
            End If
            itm.UseItemStyleForSubItems = False

            ' Each figure is divided by 1000 and shown with no decimals. For example, 12345
            ' becomes 12.345, which is shown as "12".
            itm.SubItems.Add(FormatNumber(res.EnergySavings / 1000, 0) + " MWh/m")
            itm.SubItems.Add(FormatNumber(res.EnergySavingsInMoney / 1000, 0) + " kr/m")
            itm.SubItems.Add(FormatNumber(res.CostIncreaseBasedOnCatalog / 1000, 0) + " kr/m")
            itm.SubItems.Add(FormatNumber(res.TotalCost / 1000, 0) + " kr/m")
            itm.SubItems.Add(FormatNumber(res.Result / 1000, 0) + " kr/m")
            ' The last row is the item just added, so this clears the selection on itm.
            LVReports.Items(LVReports.Items.Count - 1).Selected = False

            ' SubItems(5) is the Result column: sub-item 0 is the pipe text, and 1 to 5 are the
            ' five columns added above. Positive results are blue, zero is black and negative
            ' results are red.
            If res.Result > 0 Then
                itm.SubItems(5).ForeColor = Color.Blue
            ElseIf res.Result = 0 Then
                itm.SubItems(5).ForeColor = Color.Black
            Else
                itm.SubItems(5).ForeColor = Color.Red
            End If

        Next
    End Sub

    Private Sub m_Presenter_SelectedReportChanged(ByVal values As ValueCollection) Handles m_Presenter.SelectedReportChanged
        GBRightCalculation.Text = values.ProjectName
        LblRightCustomer.Text = values.CustomerName
        Select Case values.PipeType
            Case ValueCollection.PipeTypes.Single
                LblRightPipeType.Text = "Enkelrör"
                LblRightDN.Text = values.SinglePipe.DN.ToString
                LblRightSerie.Text = values.SinglePipe.Serie
            Case ValueCollection.PipeTypes.Double
                LblRightPipeType.Text = "Dubbelrör"
                LblRightDN.Text = values.DoublePipe.DN.ToString
                LblRightSerie.Text = values.DoublePipe.Serie
            Case ValueCollection.PipeTypes.SingleFlex
                LblRightPipeType.Text = "Flexrör enkel"
                LblRightDN.Text = values.SingleFlexPipe.DN.ToString
                LblRightSerie.Text = values.SingleFlexPipe.Serie
            Case ValueCollection.PipeTypes.DoubleFlex
                LblRightPipeType.Text = "Flexrör dubbel"
                LblRightDN.Text = values.DoubleFlexPipe.DN.ToString
                LblRightSerie.Text = values.DoubleFlexPipe.Serie
        End Select
        LblRightLifespan.Text = values.Lifespan.ToString
        LblRightIntrest.Text = values.Interest.ToString


        ' Investment is shown in thousands. txtTotalCost_Validated multiplies the value by 1000
        ' again, so 250000 shows as 250 and is sent back as 250000.
        txtTotalCost.Value = (values.Investment / 1000).ToString

        LblRightEnergiprisutveckling.Text = values.EnergyPriceDevelopment.ToString
        LblRightEnergyPrice.Text = values.EnergyPrice.ToString
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        If LVReports.SelectedItems.Count > 0 Then
            ' The presenter key is the selected row's index as a string, the same form used when
            ' rows are added.
            m_Presenter.RemoveCalculation(LVReports.SelectedItems(0).Index.ToString)
        End If
    End Sub

    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompare.Click
        DialogOpen.InitialDirectory = My.Settings.SaveDirectory
        Dim response As DialogResult = DialogOpen.ShowDialog()
        ' Any result other than Cancel goes on to open the chosen file.
        If response <> Windows.Forms.DialogResult.Cancel Then
            Dim values As ValueCollection = Utillity.OpenFile(DialogOpen.FileName)
            ' The key is the row count before adding, which is the index the new row should take
            ' once the list is rebuilt.
            AddCalculation(LVReports.Items.Count.ToString, values)
        End If
    End Sub

    Private Sub lvReports_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LVReports.ItemSelectionChanged
        ' Row 0 can never be removed, because the remove button is enabled only for rows after the
        ' first. This event also fires when a row is deselected, and the presenter is told that
        ' index in both cases.
        If e.ItemIndex > 0 Then
            BtnRemove.Enabled = True
        Else
            BtnRemove.Enabled = False
        End If
        m_Presenter.SetSelectedReport(e.ItemIndex.ToString)
    End Sub

    Friend Sub SetDefaultValues(ByVal values As ValueCollection)
        ' The left-hand panel always shows the reference values and is always titled "Referens".
        GBLeftCalculation.Text = "Referens"
        LblLeftCustomer.Text = values.CustomerName
        Select Case values.PipeType
            Case ValueCollection.PipeTypes.Single
                LblLeftPipeType.Text = "Enkelrör"
                LblLeftDN.Text = values.SinglePipe.DN.ToString
                LblLeftSerie.Text = values.SinglePipe.Serie
            Case ValueCollection.PipeTypes.Double
                LblLeftPipeType.Text = "Dubbelrör"
                LblLeftDN.Text = values.DoublePipe.DN.ToString
                LblLeftSerie.Text = values.DoublePipe.Serie
            Case ValueCollection.PipeTypes.SingleFlex
                LblLeftPipeType.Text = "Flexrör enkel"
                LblLeftDN.Text = values.SingleFlexPipe.DN.ToString
                LblLeftSerie.Text = values.SingleFlexPipe.Serie
            Case ValueCollection.PipeTypes.DoubleFlex
                LblLeftPipeType.Text = "Flexrör dubbel"
                LblLeftDN.Text = values.DoubleFlexPipe.DN.ToString
                LblLeftSerie.Text = values.DoubleFlexPipe.Serie
        End Select
        LblLeftLifespan.Text = values.Lifespan.ToString
        LblLeftIntrest.Text = values.Interest.ToString

        LblLeftEnergiprisutveckling.Text = values.EnergyPriceDevelopment.ToString
        LblLeftEnergyPrice.Text = values.EnergyPrice.ToString


        ' The right-hand labels stay empty until the presenter reports a selected report.
        LblRightCustomer.Text = ""
        LblRightPipeType.Text = ""
        LblRightDN.Text = ""
        LblRightSerie.Text = ""
        LblRightLifespan.Text = ""
        LblRightIntrest.Text = ""
        LblRightEnergiprisutveckling.Text = ""
        LblRightEnergyPrice.Text = ""
    End Sub

    Private Sub txtTotalCost_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalCost.Validated
        If LVReports.SelectedItems.Count > 0 Then
            ' The cost is entered in thousands, so it is multiplied back to full units before the
            ' presenter recalculates the savings for the selected row.
            m_Presenter.UpdateSavings(LVReports.SelectedItems(0).Index.ToString, CDbl(txtTotalCost.Value) * 1000)
        End If
    End Sub

End Class
