''' <summary>
''' Holds an ordered list of calculation inputs plus a category, and recomputes savings for every
''' entry against the entry at index 0 whenever the list or the category changes. Results go out
''' through ValuesUpdated in one shared list. SetSelectedReport and GetDeltaT only read or forward
''' values.
''' </summary>
Friend Class UCEconomyReportPresenter

    Friend Event SelectedReportChanged(ByVal Values As ValueCollection)
    Friend Event ValuesUpdated(ByVal ResultCollection As List(Of CalculatedValues))

    Private m_Category As String

    Private m_CalculationValueCollection As New List(Of ValueCollection)
    Private m_CalculationValueResults As New List(Of CalculatedValues)

    Friend Sub SetCategory(ByVal category As String)
        ' Recalculating only on a real change avoids raising ValuesUpdated for a repeated
        ' category.
        If category <> m_Category Then
            m_Category = category
            CalculateValues()
        End If
    End Sub

    Friend Sub SetSelectedReport(ByVal index As Integer)
        RaiseEvent SelectedReportChanged(m_CalculationValueCollection(index))
    End Sub

    Friend Function GetDeltaT(ByVal values As ValueCollection) As Double
        Return Calculator.CalculateDeltaT(values)
    End Function

    Friend Sub AddCalculation(ByVal index As Integer, ByVal value As ValueCollection)
        ' Index 0 overwrites the base entry once one exists, and any other index appends, so the
        ' given index is never used as an insert position.
        If index = 0 And m_CalculationValueCollection.Count > 0 Then
            m_CalculationValueCollection(index) = value
        Else
            m_CalculationValueCollection.Add(value)
        End If
        CalculateValues()
    End Sub

    Friend Sub RemoveCalculation(ByVal index As Integer)
        ' Removing index 0 makes the next entry the baseline for all results.
        m_CalculationValueCollection.RemoveAt(index)
        CalculateValues()
    End Sub

    Private Sub CalculateValues()
        m_CalculationValueResults.Clear()

        For Each c As ValueCollection In m_CalculationValueCollection
            m_CalculationValueResults.Add(Calculator.CalculateSavings(m_CalculationValueCollection(0), c, True, m_Category))
        Next

        RaiseEvent ValuesUpdated(m_CalculationValueResults)
    End Sub


End Class
