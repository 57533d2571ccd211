<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCHeatLoss
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.lbSelectedCalculation = New System.Windows.Forms.Label
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.BtnRemoveAll = New System.Windows.Forms.Button
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.cbCalculations = New System.Windows.Forms.ComboBox
        Me.chartHeatLoss = New Infragistics.Win.UltraWinChart.UltraChart
        Me.DialogOpen = New System.Windows.Forms.OpenFileDialog
        Me.Frame1.SuspendLayout()
        CType(Me.chartHeatLoss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.lbSelectedCalculation)
        Me.Frame1.Controls.Add(Me.BtnRemove)
        Me.Frame1.Controls.Add(Me.BtnRemoveAll)
        Me.Frame1.Controls.Add(Me.BtnAdd)
        Me.Frame1.Controls.Add(Me.cbCalculations)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(19, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(639, 76)
        Me.Frame1.TabIndex = 90
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Beräkning"
        '
        'lbSelectedCalculation
        '
        Me.lbSelectedCalculation.AutoSize = True
        Me.lbSelectedCalculation.Location = New System.Drawing.Point(7, 45)
        Me.lbSelectedCalculation.Name = "lbSelectedCalculation"
        Me.lbSelectedCalculation.Size = New System.Drawing.Size(84, 13)
        Me.lbSelectedCalculation.TabIndex = 142
        Me.lbSelectedCalculation.Text = "Vald dimension: "
        '
        'BtnRemove
        '
        Me.BtnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRemove.Enabled = False
        Me.BtnRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRemove.Location = New System.Drawing.Point(479, 45)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRemove.Size = New System.Drawing.Size(73, 25)
        Me.BtnRemove.TabIndex = 141
        Me.BtnRemove.Text = "&Ta bort"
        Me.BtnRemove.UseVisualStyleBackColor = False
        '
        'BtnRemoveAll
        '
        Me.BtnRemoveAll.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRemoveAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRemoveAll.Enabled = False
        Me.BtnRemoveAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRemoveAll.Location = New System.Drawing.Point(558, 45)
        Me.BtnRemoveAll.Name = "BtnRemoveAll"
        Me.BtnRemoveAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRemoveAll.Size = New System.Drawing.Size(73, 25)
        Me.BtnRemoveAll.TabIndex = 87
        Me.BtnRemoveAll.Text = "Ta bort &alla"
        Me.BtnRemoveAll.UseVisualStyleBackColor = False
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAdd.Location = New System.Drawing.Point(400, 45)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAdd.Size = New System.Drawing.Size(73, 25)
        Me.BtnAdd.TabIndex = 86
        Me.BtnAdd.Text = "&Lägg till"
        Me.BtnAdd.UseVisualStyleBackColor = False
        '
        'cbCalculations
        '
        Me.cbCalculations.BackColor = System.Drawing.SystemColors.Window
        Me.cbCalculations.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbCalculations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCalculations.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbCalculations.Location = New System.Drawing.Point(6, 16)
        Me.cbCalculations.Name = "cbCalculations"
        Me.cbCalculations.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbCalculations.Size = New System.Drawing.Size(624, 21)
        Me.cbCalculations.TabIndex = 83
        '
        'chartHeatLoss
        '
        Me.chartHeatLoss.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        Me.chartHeatLoss.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.chartHeatLoss.Axis.PE = PaintElement1
        Me.chartHeatLoss.Axis.X.Extent = 33
        Me.chartHeatLoss.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chartHeatLoss.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chartHeatLoss.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chartHeatLoss.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chartHeatLoss.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.chartHeatLoss.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chartHeatLoss.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.X.LineThickness = 1
        Me.chartHeatLoss.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chartHeatLoss.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.X.MajorGridLines.Visible = True
        Me.chartHeatLoss.Axis.X.Margin.Far.Value = 1.25
        Me.chartHeatLoss.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chartHeatLoss.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.X.MinorGridLines.Visible = False
        Me.chartHeatLoss.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chartHeatLoss.Axis.X.Visible = True
        Me.chartHeatLoss.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chartHeatLoss.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chartHeatLoss.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chartHeatLoss.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chartHeatLoss.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chartHeatLoss.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.chartHeatLoss.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chartHeatLoss.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chartHeatLoss.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.X2.Labels.Visible = False
        Me.chartHeatLoss.Axis.X2.LineThickness = 1
        Me.chartHeatLoss.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chartHeatLoss.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.X2.MajorGridLines.Visible = True
        Me.chartHeatLoss.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chartHeatLoss.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.X2.MinorGridLines.Visible = False
        Me.chartHeatLoss.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chartHeatLoss.Axis.X2.Visible = False
        Me.chartHeatLoss.Axis.Y.Extent = 22
        Me.chartHeatLoss.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chartHeatLoss.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chartHeatLoss.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0.00>"
        Me.chartHeatLoss.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chartHeatLoss.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.chartHeatLoss.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chartHeatLoss.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Y.LineThickness = 1
        Me.chartHeatLoss.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chartHeatLoss.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Y.MajorGridLines.Visible = True
        Me.chartHeatLoss.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chartHeatLoss.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Y.MinorGridLines.Visible = False
        Me.chartHeatLoss.Axis.Y.TickmarkInterval = 40
        Me.chartHeatLoss.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chartHeatLoss.Axis.Y.Visible = True
        Me.chartHeatLoss.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chartHeatLoss.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chartHeatLoss.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chartHeatLoss.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.chartHeatLoss.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Y2.Labels.Visible = False
        Me.chartHeatLoss.Axis.Y2.LineThickness = 1
        Me.chartHeatLoss.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chartHeatLoss.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Y2.MajorGridLines.Visible = True
        Me.chartHeatLoss.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chartHeatLoss.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Y2.MinorGridLines.Visible = False
        Me.chartHeatLoss.Axis.Y2.TickmarkInterval = 40
        Me.chartHeatLoss.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chartHeatLoss.Axis.Y2.Visible = False
        Me.chartHeatLoss.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chartHeatLoss.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chartHeatLoss.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chartHeatLoss.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Z.Labels.Visible = False
        Me.chartHeatLoss.Axis.Z.LineThickness = 1
        Me.chartHeatLoss.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chartHeatLoss.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Z.MajorGridLines.Visible = True
        Me.chartHeatLoss.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chartHeatLoss.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Z.MinorGridLines.Visible = False
        Me.chartHeatLoss.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chartHeatLoss.Axis.Z.Visible = False
        Me.chartHeatLoss.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chartHeatLoss.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.Z2.Labels.ItemFormatString = ""
        Me.chartHeatLoss.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chartHeatLoss.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chartHeatLoss.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chartHeatLoss.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.Axis.Z2.Labels.Visible = False
        Me.chartHeatLoss.Axis.Z2.LineThickness = 1
        Me.chartHeatLoss.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chartHeatLoss.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Z2.MajorGridLines.Visible = True
        Me.chartHeatLoss.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chartHeatLoss.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chartHeatLoss.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chartHeatLoss.Axis.Z2.MinorGridLines.Visible = False
        Me.chartHeatLoss.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chartHeatLoss.Axis.Z2.Visible = False
        Me.chartHeatLoss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chartHeatLoss.ColorModel.AlphaLevel = CType(150, Byte)
        Me.chartHeatLoss.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        Me.chartHeatLoss.Effects.Effects.Add(GradientEffect1)
        Me.chartHeatLoss.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
        Me.chartHeatLoss.Legend.Visible = True
        Me.chartHeatLoss.Location = New System.Drawing.Point(19, 93)
        Me.chartHeatLoss.Name = "chartHeatLoss"
        Me.chartHeatLoss.Size = New System.Drawing.Size(639, 507)
        Me.chartHeatLoss.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.chartHeatLoss.TabIndex = 92
        Me.chartHeatLoss.TitleBottom.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.TitleBottom.Text = "År"
        Me.chartHeatLoss.TitleBottom.VerticalAlign = System.Drawing.StringAlignment.Near
        Me.chartHeatLoss.TitleBottom.Visible = False
        Me.chartHeatLoss.TitleLeft.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chartHeatLoss.TitleLeft.Text = "Värmetransmission"
        Me.chartHeatLoss.TitleLeft.VerticalAlign = System.Drawing.StringAlignment.Far
        Me.chartHeatLoss.TitleLeft.Visible = True
        Me.chartHeatLoss.TitleRight.Margins.Bottom = 90
        Me.chartHeatLoss.TitleRight.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chartHeatLoss.TitleRight.Text = "År"
        Me.chartHeatLoss.TitleRight.VerticalAlign = System.Drawing.StringAlignment.Far
        Me.chartHeatLoss.TitleRight.Visible = True
        Me.chartHeatLoss.TitleTop.Text = "     W/mK                                                        Beräkning av U över tiden"
        Me.chartHeatLoss.Tooltips.FormatString = """<SERIES_VALUE>: <DATA_VALUE:00.##>"
        Me.chartHeatLoss.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chartHeatLoss.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'DialogOpen
        '
        Me.DialogOpen.Filter = "Beräkningar|*.ed3|Alla filer|*.*"
        '
        'UCHeatLoss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chartHeatLoss)
        Me.Controls.Add(Me.Frame1)
        Me.Name = "UCHeatLoss"
        Me.Size = New System.Drawing.Size(678, 620)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.chartHeatLoss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents BtnRemove As System.Windows.Forms.Button
    Public WithEvents BtnRemoveAll As System.Windows.Forms.Button
    Public WithEvents BtnAdd As System.Windows.Forms.Button
    Public WithEvents cbCalculations As System.Windows.Forms.ComboBox
    Private WithEvents chartHeatLoss As Infragistics.Win.UltraWinChart.UltraChart
    Public WithEvents DialogOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbSelectedCalculation As System.Windows.Forms.Label

End Class
