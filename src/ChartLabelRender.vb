' Formats chart labels from the context table. Axis labels show the year parsed from ITEM_LABEL,
' cut to its last three digits. Other labels show that number and, on a second line, DATA_VALUE
' rounded to four decimals.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Core.Primitives

Public Class ChartLabelRender
Implements Infragistics.UltraChart.Resources.IRenderLabel

#Region "Implementation of IRenderLabel"

    Public Function ToString(ByVal context As System.Collections.Hashtable) As String Implements Infragistics.UltraChart.Resources.IRenderLabel.ToString
        Dim label As String = ""
        Dim renderLocation As String = Convert.ToString(context.Item("LABEL_RENDER_LOCATION"))

        If renderLocation = "Axis" Then
            ' ITEM_LABEL must convert to a Date, otherwise Year throws. A year of 2015 gives
            ' "015", which CInt turns into 15.
            label = (CInt(Right(Year(Convert.ToString(context.Item("ITEM_LABEL"))).ToString, 3))).ToString

        Else
            Dim item As String = (CInt(Right(Year(Convert.ToString(context.Item("ITEM_LABEL"))), 3))).ToString
            Dim value As Decimal = Decimal.Round(CDec(Convert.ToString(context.Item("DATA_VALUE"))), 4)
            label = "År:" & item & vbCrLf & "U värde:" & value.ToString
        End If

        Return label
    End Function

#End Region

End Class
