' Charts heat-loss calculations loaded from files. Each loaded file goes to a presenter under a
' new key. When the presenter reports its updated result list, the control rebuilds a DataTable
' with one row per calculation and one column per year, then rebinds the chart. A combo box lists
' the loaded file names, and a dictionary keyed by file name supplies the pipe dimension shown for
' the selected entry. The add, remove and remove-all buttons keep the presenter, combo box,
' dictionary and button states in step.
Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports System.Collections.Generic

Friend Class UCHeatLoss
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Declared WithEvents so that m_Presenter_ValuesUpdated is bound to its ValuesUpdated event,
    ''' through which every chart refresh arrives.
    ''' </summary>
    Private WithEvents m_Presenter As New UCHeatLossPresenter

    Friend Sub AddCalculation(ByVal Key As String, ByVal Values As ValueCollection)
        ' The "<CUSTOM>" tooltip format names the same key that m_Presenter_ValuesUpdated
        ' registers in the chart's label hash.
        Me.chartHeatLoss.Tooltips.Format = TooltipStyle.Custom
        Me.chartHeatLoss.Tooltips.FormatString = "<CUSTOM>"
        m_Presenter.AddCalculation(Key, Values)
    End Sub

    Private Sub m_Presenter_ValuesUpdated(ByVal ResultCollection As System.Collections.Generic.List(Of CalculatedValues)) Handles m_Presenter.ValuesUpdated
        ' A fresh hashtable maps the CUSTOM key to a ChartLabelRender on each update; the
        ' "<CUSTOM>" format strings on the tooltips and x-axis labels refer to this key.
        Dim table As System.Collections.Hashtable = New System.Collections.Hashtable()
        table.Add("CUSTOM", New ChartLabelRender())
        Me.chartHeatLoss.LabelHash = table

        chartHeatLoss.Axis.X.Labels.ItemFormat = AxisItemLabelFormat.Custom

        chartHeatLoss.Axis.X.Labels.ItemFormatString = "<CUSTOM>"

        Me.chartHeatLoss.LineChart.TreatDateTimeAsString = False

        ' Null cells, left where a calculation has fewer values than the table has year columns,
        ' are not plotted by the column chart.
        Me.chartHeatLoss.ColumnChart.NullHandling = NullHandling.DontPlot

        ' set data source
        Me.chartHeatLoss.DataSource = GetColumnData(ResultCollection)
        ' bind data 
        Me.chartHeatLoss.DataBind()
    End Sub

    ''' <summary>
    ''' Column 0 holds a text label per calculation, followed by one Double column per year from 0
    ''' to the largest Lifespan inclusive; each row fills its year cells from
    ''' IntermediateHeatTransferValues in order.
    ''' </summary>
    Private Shared Function GetColumnData(ByVal ResultCollection As List(Of CalculatedValues)) As DataTable

        Dim dt As New DataTable()
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dt.Columns.Add("Series Labels", GetType(String))

        ' Starts at 0, so an empty result list still yields one year column and no rows.
        Dim maxColumns As Integer = 0
        For Each Result As CalculatedValues In ResultCollection
            If Result.InputValues.Lifespan > maxColumns Then
                maxColumns = Result.InputValues.Lifespan
            End If
        Next

        ' The bound is inclusive, giving maxColumns + 1 columns; for a largest Lifespan of 12 the
        ' names run from 2000-01-01 to 2012-01-01, which is 13 columns. Indexes below 10 get the
        ' "200" prefix so their year still has four digits.
        For colIX As Integer = 0 To maxColumns
            Dim year As String = IIf(colIX < 10, "200" + colIX.ToString() + "-" + "01" + "-" + "01", "20" + colIX.ToString() + "-" + "01" + "-" + "01").ToString()
            dt.Columns.Add(year, GetType(Double))
        Next

        For Each Result As CalculatedValues In ResultCollection

            ' create array
            Dim row(Result.IntermediateHeatTransferValues.Count) As Object

            ' Ändra mellan enkel-- och dubbelrörsledning.
            If Result.InputValues.PipeType = ValueCollection.PipeTypes.Single Or Result.InputValues.PipeType = ValueCollection.PipeTypes.Double Then
                ' The label holds the project name, the pipe dimension (DN/DY, or 2*DN/DY for a
                ' double pipe), and the first, last and average heat transfer values with four
                ' decimals. First() and Last() throw on an empty list, so each result needs at
                ' least one value. IIf evaluates both branches, so both SinglePipe and DoublePipe
                ' are read whatever the type.
                row(0) = " " + Result.InputValues.ProjectName + ": DN " + IIf(Result.InputValues.PipeType = ValueCollection.PipeTypes.Single, Result.InputValues.SinglePipe.DN.ToString() + "/" + Result.InputValues.SinglePipe.DY.ToString(), "2*" + Result.InputValues.DoublePipe.DN.ToString() + "/" + Result.InputValues.DoublePipe.DY.ToString()) + ", Startv: " + Result.IntermediateHeatTransferValues.First().ToString("#0.0000") + " W/mK, Slutv: " + Result.IntermediateHeatTransferValues.Last().ToString("#0.0000") + " W/mK, U-medelv: " + Result.IntermediateHeatTransferAverageValue.ToString("#0.0000") + " W/mK"
            Else
                ' Any type other than Single or Double lands here: SingleFlex picks SingleFlexPipe
                ' and every other value picks DoubleFlexPipe.
                row(0) = " " + Result.InputValues.ProjectName + ": DN  " + IIf(Result.InputValues.PipeType = ValueCollection.PipeTypes.SingleFlex, Result.InputValues.SingleFlexPipe.DN.ToString() + "/" + Result.InputValues.SingleFlexPipe.DY.ToString(), "2*" + Result.InputValues.DoubleFlexPipe.DN.ToString() + "/" + Result.InputValues.DoubleFlexPipe.DY.ToString()) + ", Startv: " + Result.IntermediateHeatTransferValues.First().ToString("#0.0000") + " W/mK, Slutv: " + Result.IntermediateHeatTransferValues.Last().ToString("#0.0000") + " W/mK, U-medelv: " + Result.IntermediateHeatTransferAverageValue.ToString("#0.0000") + " W/mK"

            End If

            ' VB array bounds are inclusive, so row has Count + 1 slots: slot 0 for the label and
            ' slots 1 to Count for the values. With 5 values and 13 year columns, the last 8 cells
            ' stay null.
            For i As Integer = 0 To Result.IntermediateHeatTransferValues.Count - 1
                row(i + 1) = Result.IntermediateHeatTransferValues(i)
            Next
            ' add a row of data to the data table
            dt.Rows.Add(row)
        Next Result

        Return dt

    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' The open dialog starts in the directory kept in My.Settings.SaveDirectory.
        DialogOpen.InitialDirectory = My.Settings.SaveDirectory

        Dim result As DialogResult = DialogOpen.ShowDialog()

        If result <> DialogResult.Cancel Then


            Dim FileValueCollection As ValueCollection = Utillity.OpenFile(DialogOpen.FileName)

            Me.cbCalculations.Items.Add(FileValueCollection.FileName)
            ' Selecting the new item raises SelectedIndexChanged before its dimension is stored,
            ' which is why that handler checks ContainsKey first.
            Me.cbCalculations.SelectedIndex = cbCalculations.Items.Count() - 1
            ' A key of its own, as the item count repeats after a removal.
            Me.AddCalculation(Guid.NewGuid().ToString(), FileValueCollection)
            ' Must run before the label lookup below, which indexes m_DimensionValues by the
            ' selected file name and would throw if that entry were absent.
            Me.AddDimensionToCollection(FileValueCollection)

            Me.lbSelectedCalculation.Text = "Vald dimension: DN " + m_DimensionValues(Me.cbCalculations.SelectedItem.ToString()).ToString()

        End If

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        m_Presenter.RemoveCalculation(Me.cbCalculations.SelectedItem.ToString())

        Me.cbCalculations.Items.Remove(Me.cbCalculations.SelectedItem)

        ' After the removal, only an index above 0 keeps the buttons enabled; index 0 or no
        ' selection disables them and clears the dimension text.
        If Me.cbCalculations.SelectedIndex > 0 Then
            Me.BtnRemoveAll.Enabled = True
            Me.BtnRemove.Enabled = True
            If Me.m_DimensionValues.ContainsKey(Me.cbCalculations.SelectedItem.ToString()) Then
                Me.lbSelectedCalculation.Text = "Vald dimension: DN " + m_DimensionValues(Me.cbCalculations.SelectedItem.ToString()).ToString()
            End If
        Else
            Me.BtnRemoveAll.Enabled = False
            Me.BtnRemove.Enabled = False
            Me.lbSelectedCalculation.Text = "Vald dimension: "
        End If

    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveAll.Click
        m_Presenter.RemoveAllCalculations()

        ' Clearing the dictionary means the next AddDimensionToCollection takes its direct Add
        ' branch.
        Me.m_DimensionValues.Clear()
        Me.cbCalculations.Items.Clear()

        ' The list was just cleared, so there is no selection and the disabling branch runs.
        If Me.cbCalculations.SelectedIndex > 0 Then
            Me.BtnRemoveAll.Enabled = True
            Me.BtnRemove.Enabled = True
        Else
            Me.BtnRemoveAll.Enabled = False
            Me.BtnRemove.Enabled = False
            Me.lbSelectedCalculation.Text = "Vald dimension: "
        End If
    End Sub

    Private Sub cbCalculations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCalculations.SelectedIndexChanged
        ' The buttons are enabled when the index is above 0 or the selected item has text, so
        ' index 0 with a non-empty name also counts; with nothing selected, CStr gives Nothing,
        ' which VB compares equal to an empty string.
        If (Me.cbCalculations.SelectedIndex > 0 Or CStr(Me.cbCalculations.SelectedItem) <> "") Then
            Me.BtnRemoveAll.Enabled = True
            Me.BtnRemove.Enabled = True
            If Me.m_DimensionValues.ContainsKey(Me.cbCalculations.SelectedItem.ToString()) Then
                Me.lbSelectedCalculation.Text = "Vald dimension: DN " + m_DimensionValues(Me.cbCalculations.SelectedItem.ToString()).ToString()
            End If
        Else
            Me.BtnRemoveAll.Enabled = False
            Me.BtnRemove.Enabled = False
            Me.lbSelectedCalculation.Text = "Vald dimension: "
        End If
    End Sub

    Private Sub AddDimensionToCollection(ByVal collection As ValueCollection)
        ' Entries are keyed by file name and Dictionary.Add throws on a duplicate key. Once
        ' entries exist, a name already present is skipped and its first dimension is kept. The
        ' check reads the combo box selection, which btnAdd_Click has just set to this file name.
        If m_DimensionValues.Count = 0 Then
            m_DimensionValues.Add(collection.FileName.ToString(), Me.getDimensionFromCollection(collection))
        Else
            If Not m_DimensionValues.ContainsKey(Me.cbCalculations.SelectedItem.ToString()) Then
                Me.m_DimensionValues.Add(collection.FileName.ToString(), Me.getDimensionFromCollection(collection))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns "DN/DY" for single pipes and "2*DN/DY" for double pipes; DN 100 with DY 200 gives
    ''' "100/200" or "2*100/200". This matches the dimension text in the chart row labels.
    ''' </summary>
    Private Function getDimensionFromCollection(ByVal collection As ValueCollection) As String
        Dim value As String = ""
        If collection.PipeType = ValueCollection.PipeTypes.Single Or collection.PipeType = ValueCollection.PipeTypes.Double Then
            value = IIf(collection.PipeType = ValueCollection.PipeTypes.Single, collection.SinglePipe.DN.ToString() + "/" + collection.SinglePipe.DY.ToString(), "2*" + collection.DoublePipe.DN.ToString() + "/" + collection.DoublePipe.DY.ToString())
        Else
            value = IIf(collection.PipeType = ValueCollection.PipeTypes.SingleFlex, collection.SingleFlexPipe.DN.ToString() + "/" + collection.SingleFlexPipe.DY.ToString(), "2*" + collection.DoubleFlexPipe.DN.ToString() + "/" + collection.DoubleFlexPipe.DY.ToString())

        End If
        Return value
    End Function

    Private Sub chartHeatLoss_DataItemOver(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles chartHeatLoss.DataItemOver

    End Sub

    ''' <summary>
    ''' Maps a loaded file name to its dimension text for lbSelectedCalculation; it is filled by
    ''' AddDimensionToCollection and cleared by btnRemoveAll_Click.
    ''' </summary>
    Private m_DimensionValues As System.Collections.Generic.Dictionary(Of String, String) = New System.Collections.Generic.Dictionary(Of String, String)

End Class
