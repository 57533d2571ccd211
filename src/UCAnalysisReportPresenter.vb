' Keeps a keyed set of calculation inputs and recomputes savings for every entry whenever one is
' added, removed or has its investment changed, then publishes the whole result list through
' ValuesUpdated. Each entry's savings are computed against the first stored entry, so the order of
' entries decides the baseline. SetSelectedReport forwards the stored inputs for a key unchanged.
Imports System.Collections.Generic

Friend Class UCAnalysisReportPresenter
    Friend Event SelectedReportChanged(ByVal Values As ValueCollection)
    Friend Event ValuesUpdated(ByVal ResultCollection As List(Of CalculatedValues))

    Private m_CalculationValueCollection As New Dictionary(Of String, ValueCollection)
    Private m_CalculationValueResults As New List(Of CalculatedValues)

    Friend Sub SetSelectedReport(ByVal key As String)
        RaiseEvent SelectedReportChanged(m_CalculationValueCollection(key))
    End Sub

    Friend Sub AddCalculation(ByVal key As String, ByVal value As ValueCollection)
        ' Adding under an existing key replaces that entry instead of failing on a duplicate.
        If m_CalculationValueCollection.ContainsKey(key) Then
            m_CalculationValueCollection(key) = value
        Else
            m_CalculationValueCollection.Add(key, value)
        End If
        CalculateValues(True)
    End Sub

    Friend Sub RemoveCalculation(ByVal key As String)
        m_CalculationValueCollection.Remove(key)
        ' The view uses row indexes as keys, so the rest are numbered again from 0 in their order.
        Dim rest As New List(Of ValueCollection)(m_CalculationValueCollection.Values)
        m_CalculationValueCollection.Clear()
        For i As Integer = 0 To rest.Count - 1
            m_CalculationValueCollection.Add(i.ToString, rest(i))
        Next
        CalculateValues(True)
    End Sub

    ''' <summary>
    ''' Investment is written into the stored inputs, and the recalculation passes
    ''' recalculateInvestment as False, unlike add and remove.
    ''' </summary>
    Friend Sub UpdateSavings(ByVal key As String, ByVal investment As Double)
        m_CalculationValueCollection(key).Investment = investment
        CalculateValues()
    End Sub

    Private Sub CalculateValues(Optional ByVal recalculateInvestment As Boolean = False)

        ' The same list instance is cleared and refilled each time, so a listener holding it sees
        ' its contents change on the next recalculation.
        m_CalculationValueResults.Clear()

        For Each c As ValueCollection In m_CalculationValueCollection.Values
            ' The first stored entry is the baseline for every entry, itself included.
            m_CalculationValueResults.Add(Calculator.CalculateSavings(m_CalculationValueCollection.Values(0), _
                                                                      c, recalculateInvestment, ""))
        Next

        RaiseEvent ValuesUpdated(m_CalculationValueResults)

    End Sub
End Class
