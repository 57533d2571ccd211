''' <summary>
''' A user control that compares economy calculations for pipes: a reference calculation on the
''' left, a table of calculations, and the chosen one on the right. Calculations go to the presenter
''' through AddCalculation, from callers or from a file opened with Compare. When the presenter
''' raises ValuesUpdated, the whole list view is rebuilt. Selecting a row passes its index to the
''' presenter. The presenter then raises SelectedReportChanged, which fills the right-hand labels.
''' List row positions are used as presenter indexes, so both must keep the same order.
''' </summary>
Friend Class UCEconomyReport

    ''' <summary>
    ''' WithEvents lets the Handles clauses below subscribe to the presenter's ValuesUpdated and
    ''' SelectedReportChanged events.
    ''' </summary>
    Private WithEvents m_Presenter As New UCEconomyReportPresenter

    ''' <summary>
    ''' Only forwards to the presenter; the list view is redrawn by the ValuesUpdated handler, not
    ''' here.
    ''' </summary>
    Friend Sub AddCalculation(ByVal index As Integer, ByVal Values As ValueCollection)
        m_Presenter.AddCalculation(index, Values)
    End Sub

    Private Sub m_Presenter_ValuesUpdated(ByVal ResultCollection As System.Collections.Generic.List(Of EkoDim.CalculatedValues)) Handles m_Presenter.ValuesUpdated
        ' The list is cleared and rebuilt on every update, so each row's index equals its position
        ' in ResultCollection.
        LVReports.Items.Clear()
        For Each ResultValues As CalculatedValues In ResultCollection
            Dim item As ListViewItem
            ' For rigid pipes, Single with DN 100 and DY 200 shows "DN 100/200", and Double shows
            ' "DN 2*100/200". IIf evaluates both of its value arguments, so the properties of both
            ' pipe objects are read whatever the type.
            If ResultValues.InputValues.PipeType = ValueCollection.PipeTypes.Single Or _
                ResultValues.InputValues.PipeType = ValueCollection.PipeTypes.Double Then
                item = LVReports.Items.Add("DN " & IIf(ResultValues.InputValues.PipeType = ValueCollection.PipeTypes.Single, _
                                                       ResultValues.InputValues.SinglePipe.DN.ToString & "/" & ResultValues.InputValues.SinglePipe.DY.ToString, _
                                                       "2*" & ResultValues.InputValues.DoublePipe.DN.ToString & "/" & ResultValues.InputValues.DoublePipe.DY.ToString))
            Else
                ' Reached for every type other than Single and Double; any type other than
                ' SingleFlex is shown as double flex. This text has two spaces after "DN".
                item = LVReports.Items.Add("DN  " & IIf(ResultValues.InputValues.PipeType = ValueCollection.PipeTypes.SingleFlex, _
                                                       ResultValues.InputValues.SingleFlexPipe.DN.ToString & "/" & ResultValues.InputValues.SingleFlexPipe.DY.ToString, _
                                                       "2*" & ResultValues.InputValues.DoubleFlexPipe.DN.ToString & "/" & ResultValues.InputValues.DoubleFlexPipe.DY.ToString))

            End If
            ' Without this, the per-subitem ForeColor set below would be ignored in favour of the
            ' item's style.
            item.UseItemStyleForSubItems = False
            ' Energy savings is shown as is; the money columns are divided by 1000 and shown with
            ' no decimals, so a Result of 12400 displays as 12.
            item.SubItems.Add(FormatNumber(ResultValues.EnergySavings, 0))
            item.SubItems.Add(FormatNumber(ResultValues.EnergySavingsInMoney / 1000, 0))
            item.SubItems.Add(FormatNumber(ResultValues.CostIncreaseBasedOnCatalog / 1000, 0))
            item.SubItems.Add(FormatNumber(ResultValues.TotalCost / 1000, 0))
            item.SubItems.Add(FormatNumber(ResultValues.Result / 1000, 0))
            ' The row just added is the last one; it is deselected so rebuilding does not leave a
            ' selection.
            LVReports.Items(LVReports.Items.Count - 1).Selected = False
            ' Subitem 5 is the Result column: the item text is subitem 0, followed by the five
            ' added subitems. Positive results are blue, zero is black, negative is red.
            If ResultValues.Result > 0 Then
                item.SubItems.Item(5).ForeColor = Color.Blue
            ElseIf ResultValues.Result = 0 Then
                item.SubItems.Item(5).ForeColor = Color.Black
            Else
                item.SubItems.Item(5).ForeColor = Color.Red
            End If
        Next
    End Sub

    Private Sub m_Presenter_SelectedReportChanged(ByVal Values As ValueCollection) Handles m_Presenter.SelectedReportChanged
        With Values
            gpRightCalculation.Text = .ProjectName
            LblRightCustomer.Text = .CustomerName

            Select Case .PipeType
                Case ValueCollection.PipeTypes.Single
                    LblRightPipeType.Text = "Enkelrör"
                    LblRightDN.Text = .SinglePipe.DN.ToString
                    LblRightSerie.Text = .SinglePipe.Serie
                Case ValueCollection.PipeTypes.Double
                    LblRightPipeType.Text = "Dubbelrör"
                    LblRightDN.Text = .DoublePipe.DN.ToString
                    LblRightSerie.Text = .DoublePipe.Serie
                Case ValueCollection.PipeTypes.SingleFlex
                    LblRightPipeType.Text = "Flexrör enkel"
                    LblRightDN.Text = .SingleFlexPipe.DN.ToString
                    LblRightSerie.Text = .SingleFlexPipe.Serie
                Case ValueCollection.PipeTypes.DoubleFlex
                    LblRightPipeType.Text = "Flexrör dubbel"
                    LblRightDN.Text = .DoubleFlexPipe.DN.ToString
                    LblRightSerie.Text = .DoubleFlexPipe.Serie
            End Select
            LblRightLifespan.Text = .Lifespan.ToString
            LblRightIntrest.Text = .Interest.ToString
            LblRightEnergiprisutveckling.Text = .EnergyPriceDevelopment.ToString
            LblRightEnergyPrice.Text = .EnergyPrice.ToString
            ' Delta T is not stored on the values; the presenter computes it from them.
            LblRightDeltaT.Text = m_Presenter.GetDeltaT(Values).ToString
        End With
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        ' Only the first selected row is removed. The right-hand panel is then blanked, because it
        ' may have shown the removed calculation.
        If LVReports.SelectedItems.Count > 0 Then
            m_Presenter.RemoveCalculation(LVReports.SelectedItems(0).Index)
            RemoveValues()
        End If
    End Sub

    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompare.Click
        DialogOpen.InitialDirectory = My.Settings.SaveDirectory
        Dim res As DialogResult = DialogOpen.ShowDialog

        ' Cancelling leaves the list untouched.
        If res = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim Values As ValueCollection = Utillity.OpenFile(DialogOpen.FileName)
        ' Using the current row count as the index appends the opened calculation after the
        ' existing rows.
        AddCalculation(LVReports.Items.Count, Values)
    End Sub

    Private Sub cbCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCategory.SelectedIndexChanged
        m_Presenter.SetCategory(cbCategory.Text)
    End Sub

    Private Sub lvReports_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LVReports.ItemSelectionChanged
        ' Remove is enabled only for indexes above 0, so the first row cannot be removed. This
        ' event fires on both selection and deselection, and the index is forwarded to the
        ' presenter in either case.
        If e.ItemIndex > 0 Then
            BtnRemove.Enabled = True
        Else
            BtnRemove.Enabled = False
        End If
        m_Presenter.SetSelectedReport(e.ItemIndex)
    End Sub

    ''' <summary>
    ''' Fills the left reference panel from Values, blanks the right panel and resets the category
    ''' to the first entry.
    ''' </summary>
    Friend Sub SetDefaultValues(ByVal Values As ValueCollection)
        gpLeftCalculation.Text = "Referens"
        LblLeftCustomer.Text = Values.CustomerName

        Select Case Values.PipeType
            Case ValueCollection.PipeTypes.Single
                LblLeftPipeType.Text = "Enkelrör"
                LblLeftDN.Text = Values.SinglePipe.DN.ToString
                LblLeftSerie.Text = Values.SinglePipe.Serie
            Case ValueCollection.PipeTypes.Double
                LblLeftPipeType.Text = "Dubbelrör"
                LblLeftDN.Text = Values.DoublePipe.DN.ToString
                LblLeftSerie.Text = Values.DoublePipe.Serie
            Case ValueCollection.PipeTypes.SingleFlex
                LblLeftPipeType.Text = "Flexrör enkel"
                LblLeftDN.Text = Values.SingleFlexPipe.DN.ToString
                LblLeftSerie.Text = Values.SingleFlexPipe.Serie
            Case ValueCollection.PipeTypes.DoubleFlex
                LblLeftPipeType.Text = "Flexrör dubbel"
                LblLeftDN.Text = Values.DoubleFlexPipe.DN.ToString
                LblLeftSerie.Text = Values.DoubleFlexPipe.Serie
        End Select
        LblLeftLifespan.Text = Values.Lifespan.ToString
        LblLeftIntrest.Text = Values.Interest.ToString
        LblLeftEnergiprisutveckling.Text = Values.EnergyPriceDevelopment.ToString
        LblLeftEnergyPrice.Text = Values.EnergyPrice.ToString
        LblLeftDeltaT.Text = m_Presenter.GetDeltaT(Values).ToString

        ' These are the same labels that RemoveValues blanks. The right group box caption is not
        ' cleared here or there.
        LblRightCustomer.Text = ""
        LblRightPipeType.Text = ""
        LblRightDN.Text = ""
        LblRightSerie.Text = ""
        LblRightLifespan.Text = ""
        LblRightIntrest.Text = ""
        LblRightEnergiprisutveckling.Text = ""
        LblRightEnergyPrice.Text = ""
        LblRightDeltaT.Text = ""
        ' Setting SelectedIndex raises SelectedIndexChanged only when the index actually changes.
        ' The explicit SetCategory call makes sure the presenter gets the category even when the
        ' first entry was already selected.
        cbCategory.SelectedIndex = 0
        m_Presenter.SetCategory(cbCategory.Text)
    End Sub

    ''' <summary>
    ''' Blanks the right-hand detail labels only; gpRightCalculation keeps the last project name as
    ''' its caption.
    ''' </summary>
    Friend Sub RemoveValues()
        LblRightCustomer.Text = ""
        LblRightPipeType.Text = ""
        LblRightDN.Text = ""
        LblRightSerie.Text = ""
        LblRightLifespan.Text = ""
        LblRightIntrest.Text = ""
        LblRightEnergiprisutveckling.Text = ""
        LblRightEnergyPrice.Text = ""
        LblRightDeltaT.Text = ""
    End Sub

End Class
