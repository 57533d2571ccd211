' Keeps a keyed set of calculation inputs and recomputes U-values for each entry on its own
' whenever entries are added, replaced or removed, publishing the results through ValuesUpdated.
' Removal works by file name or in bulk, and the bulk removal keeps the entry keyed "Active".
Imports System.Collections.Generic

Friend Class UCHeatLossPresenter

    Friend Event ValuesUpdated(ByVal resultCollection As List(Of CalculatedValues))

    Private m_CalculationValueCollection As New Dictionary(Of String, ValueCollection)
    Private m_CalculationValueResults As New List(Of CalculatedValues)

    Friend Sub AddCalculation(ByVal key As String, ByVal value As ValueCollection)
        If m_CalculationValueCollection.ContainsKey(key) Then
            m_CalculationValueCollection(key) = value
        Else
            m_CalculationValueCollection.Add(key, value)
        End If
        CalculateValues()
    End Sub

    Friend Sub RemoveCalculation(ByVal fileName As String)
        ' If several entries share the file name, the last one enumerated is the only one removed.
        ' If none matches, nothing is removed, but results are still recalculated and raised.
        Dim key As String = ""

        For Each s As KeyValuePair(Of String, ValueCollection) In m_CalculationValueCollection
            If s.Value.FileName = fileName Then
                key = s.Key
            End If
        Next
        If key <> "" Then
            m_CalculationValueCollection.Remove(key)
        End If
        CalculateValues()
    End Sub
    Friend Sub RemoveAllCalculations()
        ' Keys are collected first because removing from a Dictionary while enumerating its Keys
        ' throws.
        Dim removeList As New List(Of String)

        For Each item As String In m_CalculationValueCollection.Keys
            If item <> "Active" Then
                removeList.Add(item)
            End If
        Next
        For Each item As String In removeList
            m_CalculationValueCollection.Remove(item)
        Next
        CalculateValues()
    End Sub
    Private Sub CalculateValues()
        m_CalculationValueResults.Clear()

        For Each c As ValueCollection In m_CalculationValueCollection.Values
            ' Unlike the savings presenters, each entry is computed alone with no baseline entry.
            m_CalculationValueResults.Add(Calculator.CalculateUValues(c))
        Next
        RaiseEvent ValuesUpdated(m_CalculationValueResults)
    End Sub
End Class
