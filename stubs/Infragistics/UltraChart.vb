' Stand-in for the Infragistics UltraChart control, which no package registry serves. It keeps
' the settings it is given and draws the bound table as a plain line chart: one line per row over
' the columns after the first, which holds the row's legend text. Of the settings it reads only
' the titles, the legend, the Y label format, the X label format with its LabelHash renderer and
' the tooltip format; the others are kept and ignored.
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.UltraChart.Shared.Styles
    ''' <summary>
    ''' Only LineChart is defined in this stub, and OnPaint draws lines whatever ChartType holds.
    ''' The library offers many chart types, such as column, bar and pie, and draws each one.
    ''' </summary>
    Public Enum ChartType
        LineChart
    End Enum
    Public Enum PaintElementType
        None
    End Enum
    Public Enum AxisLabelLayoutBehaviors
        Auto
    End Enum
    Public Enum TextOrientation
        Horizontal
        VerticalLeftFacing
    End Enum
    Public Enum LineDrawStyle
        Dot
    End Enum
    Public Enum AxisTickStyle
        Smart
    End Enum
    Public Enum ColorModels
        CustomSkin
    End Enum
    ''' <summary>
    ''' Bottom is the only location here, and the legend is drawn under the plot whatever Location
    ''' holds. The library can also place it at the left, right or top.
    ''' </summary>
    Public Enum LegendLocation
        Bottom
    End Enum
    Public Enum TooltipStyle
        [Default]
        Custom
    End Enum
    Public Enum AxisItemLabelFormat
        [Default]
        Custom
    End Enum
    Public Enum NullHandling
        DontPlot
    End Enum
End Namespace

Namespace Infragistics.UltraChart.Resources
    ''' <summary>Gives a label's text from a context of LABEL_RENDER_LOCATION, ITEM_LABEL and DATA_VALUE.</summary>
    Public Interface IRenderLabel
        Function ToString(context As Hashtable) As String
    End Interface
End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance
    Public Class PaintElement
        Public Property ElementType As PaintElementType
        Public Property Fill As Color
    End Class
    Public Class GradientEffect
    End Class
End Namespace

Namespace Infragistics.UltraChart.Shared.Events
    ''' <summary>
    ''' Carries no data in this stub, so a DataItemOver handler cannot learn which item is under the
    ''' mouse. The library's arguments identify the hovered row, column and value.
    ''' </summary>
    Public Class ChartDataEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinChart

    Public Class LabelLayout
        Public Property Behavior As AxisLabelLayoutBehaviors
    End Class

    Public Class SeriesLabelAppearance
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property FormatString As String
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As TextOrientation
        Public ReadOnly Property Layout As New LabelLayout
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisLabelAppearance
        Inherits SeriesLabelAppearance
        Public Property ItemFormat As AxisItemLabelFormat
        Public Property ItemFormatString As String
        Public ReadOnly Property SeriesLabels As New SeriesLabelAppearance
    End Class

    Public Class GridLinesAppearance
        Public Property AlphaLevel As Byte
        Public Property Color As Color
        Public Property DrawStyle As LineDrawStyle
        Public Property Visible As Boolean
    End Class

    Public Class MarginValue
        Public Property Value As Double
    End Class

    Public Class AxisMargin
        Public ReadOnly Property Far As New MarginValue
    End Class

    Public Class AxisItem
        Public Property Extent As Integer
        Public ReadOnly Property Labels As New AxisLabelAppearance
        Public Property LineThickness As Integer
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance
        Public ReadOnly Property Margin As New AxisMargin
        Public Property TickmarkStyle As AxisTickStyle
        Public Property TickmarkInterval As Double
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisAppearance
        Public Property BackColor As Color
        Public Property PE As PaintElement
        Public ReadOnly Property X As New AxisItem
        Public ReadOnly Property X2 As New AxisItem
        Public ReadOnly Property Y As New AxisItem
        Public ReadOnly Property Y2 As New AxisItem
        Public ReadOnly Property Z As New AxisItem
        Public ReadOnly Property Z2 As New AxisItem
    End Class

    Public Class ColorModelAppearance
        Public Property AlphaLevel As Byte
        Public Property ModelStyle As ColorModels
    End Class

    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New List(Of Object)
    End Class

    Public Class LegendAppearance
        Public Property Location As LegendLocation
        Public Property Visible As Boolean
    End Class

    Public Class TitleMargins
        Public Property Bottom As Integer
    End Class

    Public Class TitleAppearance
        Public Property Text As String = ""
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As TextOrientation
        Public ReadOnly Property Margins As New TitleMargins
        Public Property Visible As Boolean = True
    End Class

    Public Class TooltipsAppearance
        Public Property Format As TooltipStyle
        Public Property FormatString As String
        Public Property HighlightFillColor As Color
        Public Property HighlightOutlineColor As Color
    End Class

    Public Class LineChartAppearance
        Public Property TreatDateTimeAsString As Boolean
    End Class

    Public Class ColumnChartAppearance
        Public Property NullHandling As NullHandling
    End Class

    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly LineColors As Color() = {Color.RoyalBlue, Color.Firebrick, Color.ForestGreen, Color.DarkOrange, Color.Purple, Color.Teal}

        Private m_Table As DataTable
        ' Screen points of the plotted cells, with their row and column in m_Table.
        Private ReadOnly m_Points As New List(Of KeyValuePair(Of PointF, Integer()))
        Private ReadOnly m_Tip As New ToolTip
        Private m_TipText As String = ""

        Public Event DataItemOver(sender As Object, e As ChartDataEventArgs)

        Public Property ChartType As ChartType
        Public ReadOnly Property Axis As New AxisAppearance
        Public ReadOnly Property ColorModel As New ColorModelAppearance
        Public ReadOnly Property Effects As New EffectsAppearance
        Public ReadOnly Property Legend As New LegendAppearance
        Public ReadOnly Property TitleTop As New TitleAppearance
        Public ReadOnly Property TitleBottom As New TitleAppearance
        Public ReadOnly Property TitleLeft As New TitleAppearance
        Public ReadOnly Property TitleRight As New TitleAppearance
        Public ReadOnly Property Tooltips As New TooltipsAppearance
        Public ReadOnly Property LineChart As New LineChartAppearance
        Public ReadOnly Property ColumnChart As New ColumnChartAppearance
        Public Property SmoothingMode As Drawing2D.SmoothingMode
        Public Property LabelHash As Hashtable
        Public Property DataSource As Object

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        ''' <summary>Takes the rows of the DataTable in DataSource and draws them anew.</summary>
        Public Sub DataBind()
            ' Only a DataTable is taken. Any other source, such as a DataView or an array, leaves
            ' m_Table Nothing and draws an empty frame, while the library binds those kinds of
            ' source as well.
            m_Table = TryCast(DataSource, DataTable)
            Invalidate()
        End Sub

        ''' <summary>
        ''' The renderer's text where the format is "&lt;KEY&gt;" and LabelHash holds an IRenderLabel
        ''' under KEY, else Nothing.
        ''' </summary>
        Private Function RenderLabel(format As String, location As String, itemLabel As String, value As Object) As String
            If format Is Nothing OrElse Not format.StartsWith("<") OrElse Not format.EndsWith(">") OrElse LabelHash Is Nothing Then Return Nothing
            Dim renderer As IRenderLabel = TryCast(LabelHash(format.Substring(1, format.Length - 2)), IRenderLabel)
            If renderer Is Nothing Then Return Nothing
            Dim context As New Hashtable
            context("LABEL_RENDER_LOCATION") = location
            context("ITEM_LABEL") = itemLabel
            context("DATA_VALUE") = value
            Return renderer.ToString(context)
        End Function

        Private Function AxisLabel(column As DataColumn) As String
            Dim labels As AxisLabelAppearance = Axis.X.Labels
            Dim text As String = Nothing
            If labels.ItemFormat = AxisItemLabelFormat.Custom Then text = RenderLabel(labels.ItemFormatString, "Axis", column.ColumnName, Nothing)
            Return If(text, column.ColumnName)
        End Function

        ''' <summary>A Y value in the format of "&lt;DATA_VALUE:format&gt;", else as it is.</summary>
        Private Function ValueLabel(value As Double) As String
            Dim format As String = If(Axis.Y.Labels.ItemFormatString, "")
            ' Only the DATA_VALUE token with a numeric format is expanded: "<DATA_VALUE:00.##>"
            ' turns 3.14159 into "03.14". Any other Y format, such as one naming a LabelHash
            ' renderer, gives the bare number here, while the library expands such tokens and
            ' renderers.
            If format.StartsWith("<DATA_VALUE:") AndAlso format.EndsWith(">") Then Return value.ToString(format.Substring(12, format.Length - 13))
            Return value.ToString()
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode
            m_Points.Clear()
            Dim lineHeight As Integer = Font.Height + 2
            Dim rows As Integer = If(m_Table Is Nothing, 0, m_Table.Rows.Count)
            Dim legendHeight As Integer = If(Legend.Visible, rows * lineHeight + 4, 0)
            Dim plot As New Rectangle(60, lineHeight + 8, Width - 90, Height - (lineHeight + 8) - lineHeight - 8 - legendHeight)
            If TitleTop.Visible Then g.DrawString(TitleTop.Text, Font, Brushes.Black, 4, 4)
            DrawSideTitle(g, TitleLeft, 4, plot)
            DrawSideTitle(g, TitleRight, Width - lineHeight - 4, plot)
            g.DrawRectangle(Pens.Gray, plot)
            If rows = 0 OrElse m_Table.Columns.Count < 2 OrElse plot.Width <= 0 OrElse plot.Height <= 0 Then Return

            Dim minValue As Double = Double.MaxValue
            Dim maxValue As Double = Double.MinValue
            For Each row As DataRow In m_Table.Rows
                For c As Integer = 1 To m_Table.Columns.Count - 1
                    If Not IsDBNull(row(c)) Then
                        minValue = Math.Min(minValue, CDbl(row(c)))
                        maxValue = Math.Max(maxValue, CDbl(row(c)))
                    End If
                Next
            Next
            If minValue > maxValue Then Return
            If maxValue - minValue < 0.000001 Then
                minValue -= 0.5
                maxValue += 0.5
            End If

            Dim columns As Integer = m_Table.Columns.Count - 1
            Dim stepX As Single = CSng(plot.Width / Math.Max(columns - 1, 1))
            Dim lastLabelRight As Single = Single.MinValue
            For c As Integer = 1 To columns
                Dim x As Single = plot.Left + (c - 1) * stepX
                Dim text As String = AxisLabel(m_Table.Columns(c))
                Dim size As SizeF = g.MeasureString(text, Font)
                If x - size.Width / 2 > lastLabelRight Then
                    g.DrawString(text, Font, Brushes.DimGray, x - size.Width / 2, plot.Bottom + 2)
                    lastLabelRight = x + size.Width / 2 + 2
                End If
            Next
            For i As Integer = 0 To 4
                Dim value As Double = minValue + (maxValue - minValue) * i / 4
                Dim y As Single = CSng(plot.Bottom - plot.Height * i / 4)
                g.DrawLine(Pens.Gainsboro, plot.Left, y, plot.Right, y)
                Dim text As String = ValueLabel(value)
                g.DrawString(text, Font, Brushes.DimGray, plot.Left - g.MeasureString(text, Font).Width - 2, y - lineHeight \ 2)
            Next

            For r As Integer = 0 To rows - 1
                Dim line As New List(Of PointF)
                For c As Integer = 1 To columns
                    Dim cell As Object = m_Table.Rows(r)(c)
                    If Not IsDBNull(cell) Then
                        Dim point As New PointF(plot.Left + (c - 1) * stepX, CSng(plot.Bottom - plot.Height * (CDbl(cell) - minValue) / (maxValue - minValue)))
                        line.Add(point)
                        m_Points.Add(New KeyValuePair(Of PointF, Integer())(point, {r, c}))
                    End If
                Next
                Using pen As New Pen(LineColors(r Mod LineColors.Length), 2)
                    If line.Count > 1 Then g.DrawLines(pen, line.ToArray())
                    If Legend.Visible Then
                        Dim y As Integer = plot.Bottom + lineHeight + 6 + r * lineHeight
                        g.DrawLine(pen, 4, y + lineHeight \ 2, 24, y + lineHeight \ 2)
                        g.DrawString(Convert.ToString(m_Table.Rows(r)(0)), Font, Brushes.Black, 28, y)
                    End If
                End Using
            Next
        End Sub

        Private Sub DrawSideTitle(g As Graphics, title As TitleAppearance, x As Integer, plot As Rectangle)
            If Not title.Visible OrElse title.Text = "" Then Return
            Dim state As Drawing2D.GraphicsState = g.Save()
            g.TranslateTransform(x, plot.Top + (plot.Height + g.MeasureString(title.Text, Font).Width) / 2)
            g.RotateTransform(-90)
            g.DrawString(title.Text, Font, Brushes.Black, 0, 0)
            g.Restore(state)
        End Sub

        ''' <summary>Over a plotted value, raises DataItemOver and shows the tooltip.</summary>
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim text As String = ""
            For Each item As KeyValuePair(Of PointF, Integer()) In m_Points
                If Math.Abs(item.Key.X - e.X) <= 4 AndAlso Math.Abs(item.Key.Y - e.Y) <= 4 Then
                    RaiseEvent DataItemOver(Me, New ChartDataEventArgs)
                    If Tooltips.Format = TooltipStyle.Custom Then
                        text = RenderLabel(Tooltips.FormatString, "Tooltip", m_Table.Columns(item.Value(1)).ColumnName, m_Table.Rows(item.Value(0))(item.Value(1)))
                    End If
                    Exit For
                End If
            Next
            If text <> m_TipText Then
                m_TipText = If(text, "")
                If m_TipText = "" Then m_Tip.Hide(Me) Else m_Tip.Show(m_TipText, Me, e.X + 12, e.Y + 12)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
