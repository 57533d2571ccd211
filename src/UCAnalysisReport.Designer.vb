<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCAnalysisReport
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtnCompare = New System.Windows.Forms.Button
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.LVReports = New System.Windows.Forms.ListView
        Me.LVReportsCol1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVReportsCol2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVReportsCol3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVReportsCol4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVReportsCol5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LVReportsCol6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GBRightCalculation = New System.Windows.Forms.GroupBox
        Me.txtTotalCost = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblRightPipeType = New System.Windows.Forms.Label
        Me.LblTextPipeType2 = New System.Windows.Forms.Label
        Me.LblRightSerie = New System.Windows.Forms.Label
        Me.LblRightDN = New System.Windows.Forms.Label
        Me.LblTextYear2 = New System.Windows.Forms.Label
        Me.LblTextPercent2 = New System.Windows.Forms.Label
        Me.LblTextPercent4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblTextCost2 = New System.Windows.Forms.Label
        Me.LblTextSerie2 = New System.Windows.Forms.Label
        Me.LblTextDN2 = New System.Windows.Forms.Label
        Me.LblRightEnergyPrice = New System.Windows.Forms.Label
        Me.LblRightEnergiprisutveckling = New System.Windows.Forms.Label
        Me.LblRightIntrest = New System.Windows.Forms.Label
        Me.LblRightLifespan = New System.Windows.Forms.Label
        Me.LblRightCustomer = New System.Windows.Forms.Label
        Me.LblTextCustomer2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblTextEnergyPrice2 = New System.Windows.Forms.Label
        Me.LblTextEnergyPriceDevelopment2 = New System.Windows.Forms.Label
        Me.LblTextIntrest2 = New System.Windows.Forms.Label
        Me.LblTextLifespan2 = New System.Windows.Forms.Label
        Me.GBLeftCalculation = New System.Windows.Forms.GroupBox
        Me.LblLeftPipeType = New System.Windows.Forms.Label
        Me.LblTextPipeType1 = New System.Windows.Forms.Label
        Me.LblLeftSerie = New System.Windows.Forms.Label
        Me.LblLeftDN = New System.Windows.Forms.Label
        Me.LblTextSerie1 = New System.Windows.Forms.Label
        Me.LblTextDN1 = New System.Windows.Forms.Label
        Me.LblTextCost1 = New System.Windows.Forms.Label
        Me.LblTextPercent3 = New System.Windows.Forms.Label
        Me.LblTextPercent1 = New System.Windows.Forms.Label
        Me.LblTextYear1 = New System.Windows.Forms.Label
        Me.LblLeftEnergyPrice = New System.Windows.Forms.Label
        Me.LblLeftEnergiprisutveckling = New System.Windows.Forms.Label
        Me.LblLeftIntrest = New System.Windows.Forms.Label
        Me.LblLeftLifespan = New System.Windows.Forms.Label
        Me.LblLeftCustomer = New System.Windows.Forms.Label
        Me.LblTextCustomer1 = New System.Windows.Forms.Label
        Me.LblTextEnergyPrice1 = New System.Windows.Forms.Label
        Me.LblTextEnergyPriceDevelopment1 = New System.Windows.Forms.Label
        Me.LblTextIntrest1 = New System.Windows.Forms.Label
        Me.LblTextLifespan1 = New System.Windows.Forms.Label
        Me.LblTextEconomy = New System.Windows.Forms.Label
        Me.DialogOpen = New System.Windows.Forms.OpenFileDialog
        Me.GBRightCalculation.SuspendLayout()
        CType(Me.txtTotalCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBLeftCalculation.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCompare
        '
        Me.BtnCompare.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCompare.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCompare.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCompare.Location = New System.Drawing.Point(505, 426)
        Me.BtnCompare.Name = "BtnCompare"
        Me.BtnCompare.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCompare.Size = New System.Drawing.Size(89, 25)
        Me.BtnCompare.TabIndex = 192
        Me.BtnCompare.Text = "&Jämför med ..."
        Me.BtnCompare.UseVisualStyleBackColor = False
        '
        'BtnRemove
        '
        Me.BtnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRemove.Enabled = False
        Me.BtnRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRemove.Location = New System.Drawing.Point(425, 426)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRemove.Size = New System.Drawing.Size(73, 25)
        Me.BtnRemove.TabIndex = 191
        Me.BtnRemove.Text = "&Ta bort"
        Me.BtnRemove.UseVisualStyleBackColor = False
        '
        'LVReports
        '
        Me.LVReports.BackColor = System.Drawing.SystemColors.Window
        Me.LVReports.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVReportsCol1, Me.LVReportsCol2, Me.LVReportsCol3, Me.LVReportsCol4, Me.LVReportsCol5, Me.LVReportsCol6})
        Me.LVReports.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LVReports.FullRowSelect = True
        Me.LVReports.HideSelection = False
        Me.LVReports.LabelWrap = False
        Me.LVReports.Location = New System.Drawing.Point(16, 198)
        Me.LVReports.Name = "LVReports"
        Me.LVReports.Size = New System.Drawing.Size(578, 225)
        Me.LVReports.TabIndex = 133
        Me.LVReports.UseCompatibleStateImageBehavior = False
        Me.LVReports.View = System.Windows.Forms.View.Details
        '
        'LVReportsCol1
        '
        Me.LVReportsCol1.Text = "Dimension"
        Me.LVReportsCol1.Width = 103
        '
        'LVReportsCol2
        '
        Me.LVReportsCol2.Tag = "000000000.00|### ### ###|12"
        Me.LVReportsCol2.Text = "Besparing"
        Me.LVReportsCol2.Width = 85
        '
        'LVReportsCol3
        '
        Me.LVReportsCol3.Tag = "000000000.00|### ### ###|12"
        Me.LVReportsCol3.Text = "Besparing"
        Me.LVReportsCol3.Width = 76
        '
        'LVReportsCol4
        '
        Me.LVReportsCol4.Tag = "000000000.00|### ### ###|12"
        Me.LVReportsCol4.Text = "Investeringsskillnad"
        Me.LVReportsCol4.Width = 110
        '
        'LVReportsCol5
        '
        Me.LVReportsCol5.Tag = "000000000.00|### ### ###|12"
        Me.LVReportsCol5.Text = "Totalkostnad*"
        Me.LVReportsCol5.Width = 104
        '
        'LVReportsCol6
        '
        Me.LVReportsCol6.Tag = "000000000.00|### ### ###|12"
        Me.LVReportsCol6.Text = "Vinst/Kostnad"
        Me.LVReportsCol6.Width = 95
        '
        'GBRightCalculation
        '
        Me.GBRightCalculation.BackColor = System.Drawing.SystemColors.Control
        Me.GBRightCalculation.Controls.Add(Me.txtTotalCost)
        Me.GBRightCalculation.Controls.Add(Me.LblRightPipeType)
        Me.GBRightCalculation.Controls.Add(Me.LblTextPipeType2)
        Me.GBRightCalculation.Controls.Add(Me.LblRightSerie)
        Me.GBRightCalculation.Controls.Add(Me.LblRightDN)
        Me.GBRightCalculation.Controls.Add(Me.LblTextYear2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextPercent2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextPercent4)
        Me.GBRightCalculation.Controls.Add(Me.Label2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextCost2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextSerie2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextDN2)
        Me.GBRightCalculation.Controls.Add(Me.LblRightEnergyPrice)
        Me.GBRightCalculation.Controls.Add(Me.LblRightEnergiprisutveckling)
        Me.GBRightCalculation.Controls.Add(Me.LblRightIntrest)
        Me.GBRightCalculation.Controls.Add(Me.LblRightLifespan)
        Me.GBRightCalculation.Controls.Add(Me.LblRightCustomer)
        Me.GBRightCalculation.Controls.Add(Me.LblTextCustomer2)
        Me.GBRightCalculation.Controls.Add(Me.Label1)
        Me.GBRightCalculation.Controls.Add(Me.LblTextEnergyPrice2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextEnergyPriceDevelopment2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextIntrest2)
        Me.GBRightCalculation.Controls.Add(Me.LblTextLifespan2)
        Me.GBRightCalculation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GBRightCalculation.Location = New System.Drawing.Point(301, 14)
        Me.GBRightCalculation.Name = "GBRightCalculation"
        Me.GBRightCalculation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GBRightCalculation.Size = New System.Drawing.Size(265, 178)
        Me.GBRightCalculation.TabIndex = 95
        Me.GBRightCalculation.TabStop = False
        Me.GBRightCalculation.Text = "Ingen beräkning vald"
        '
        'txtTotalCost
        '
        Me.txtTotalCost.Location = New System.Drawing.Point(100, 141)
        Me.txtTotalCost.MaskInput = "nnnnnn"
        Me.txtTotalCost.Name = "txtTotalCost"
        Me.txtTotalCost.Size = New System.Drawing.Size(53, 21)
        Me.txtTotalCost.TabIndex = 144
        '
        'LblRightPipeType
        '
        Me.LblRightPipeType.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightPipeType.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightPipeType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightPipeType.Location = New System.Drawing.Point(142, 32)
        Me.LblRightPipeType.Name = "LblRightPipeType"
        Me.LblRightPipeType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightPipeType.Size = New System.Drawing.Size(65, 17)
        Me.LblRightPipeType.TabIndex = 143
        Me.LblRightPipeType.Text = "Label48"
        '
        'LblTextPipeType2
        '
        Me.LblTextPipeType2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextPipeType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextPipeType2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextPipeType2.Location = New System.Drawing.Point(16, 32)
        Me.LblTextPipeType2.Name = "LblTextPipeType2"
        Me.LblTextPipeType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextPipeType2.Size = New System.Drawing.Size(65, 17)
        Me.LblTextPipeType2.TabIndex = 142
        Me.LblTextPipeType2.Text = "Rörtyp:"
        '
        'LblRightSerie
        '
        Me.LblRightSerie.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightSerie.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightSerie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightSerie.Location = New System.Drawing.Point(142, 64)
        Me.LblRightSerie.Name = "LblRightSerie"
        Me.LblRightSerie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightSerie.Size = New System.Drawing.Size(89, 17)
        Me.LblRightSerie.TabIndex = 131
        Me.LblRightSerie.Text = "Label48"
        '
        'LblRightDN
        '
        Me.LblRightDN.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightDN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightDN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightDN.Location = New System.Drawing.Point(142, 48)
        Me.LblRightDN.Name = "LblRightDN"
        Me.LblRightDN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightDN.Size = New System.Drawing.Size(105, 17)
        Me.LblRightDN.TabIndex = 130
        Me.LblRightDN.Text = "Label48"
        '
        'LblTextYear2
        '
        Me.LblTextYear2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextYear2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextYear2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextYear2.Location = New System.Drawing.Point(160, 80)
        Me.LblTextYear2.Name = "LblTextYear2"
        Me.LblTextYear2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextYear2.Size = New System.Drawing.Size(17, 17)
        Me.LblTextYear2.TabIndex = 127
        Me.LblTextYear2.Text = "år"
        '
        'LblTextPercent2
        '
        Me.LblTextPercent2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextPercent2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextPercent2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextPercent2.Location = New System.Drawing.Point(160, 96)
        Me.LblTextPercent2.Name = "LblTextPercent2"
        Me.LblTextPercent2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextPercent2.Size = New System.Drawing.Size(17, 17)
        Me.LblTextPercent2.TabIndex = 126
        Me.LblTextPercent2.Text = "%"
        '
        'LblTextPercent4
        '
        Me.LblTextPercent4.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextPercent4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextPercent4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextPercent4.Location = New System.Drawing.Point(160, 112)
        Me.LblTextPercent4.Name = "LblTextPercent4"
        Me.LblTextPercent4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextPercent4.Size = New System.Drawing.Size(17, 17)
        Me.LblTextPercent4.TabIndex = 125
        Me.LblTextPercent4.Text = "%"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(159, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "kr/m"
        '
        'LblTextCost2
        '
        Me.LblTextCost2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextCost2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextCost2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextCost2.Location = New System.Drawing.Point(160, 128)
        Me.LblTextCost2.Name = "LblTextCost2"
        Me.LblTextCost2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextCost2.Size = New System.Drawing.Size(41, 17)
        Me.LblTextCost2.TabIndex = 124
        Me.LblTextCost2.Text = "kr/KWh"
        '
        'LblTextSerie2
        '
        Me.LblTextSerie2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextSerie2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextSerie2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextSerie2.Location = New System.Drawing.Point(16, 64)
        Me.LblTextSerie2.Name = "LblTextSerie2"
        Me.LblTextSerie2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextSerie2.Size = New System.Drawing.Size(49, 17)
        Me.LblTextSerie2.TabIndex = 123
        Me.LblTextSerie2.Text = "Serie:"
        '
        'LblTextDN2
        '
        Me.LblTextDN2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextDN2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextDN2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextDN2.Location = New System.Drawing.Point(16, 48)
        Me.LblTextDN2.Name = "LblTextDN2"
        Me.LblTextDN2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextDN2.Size = New System.Drawing.Size(57, 17)
        Me.LblTextDN2.TabIndex = 122
        Me.LblTextDN2.Text = "DN:"
        '
        'LblRightEnergyPrice
        '
        Me.LblRightEnergyPrice.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightEnergyPrice.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightEnergyPrice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightEnergyPrice.Location = New System.Drawing.Point(120, 128)
        Me.LblRightEnergyPrice.Name = "LblRightEnergyPrice"
        Me.LblRightEnergyPrice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightEnergyPrice.Size = New System.Drawing.Size(33, 17)
        Me.LblRightEnergyPrice.TabIndex = 115
        Me.LblRightEnergyPrice.Text = "Label39"
        Me.LblRightEnergyPrice.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblRightEnergiprisutveckling
        '
        Me.LblRightEnergiprisutveckling.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightEnergiprisutveckling.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightEnergiprisutveckling.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightEnergiprisutveckling.Location = New System.Drawing.Point(120, 112)
        Me.LblRightEnergiprisutveckling.Name = "LblRightEnergiprisutveckling"
        Me.LblRightEnergiprisutveckling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightEnergiprisutveckling.Size = New System.Drawing.Size(33, 17)
        Me.LblRightEnergiprisutveckling.TabIndex = 114
        Me.LblRightEnergiprisutveckling.Text = "Label39"
        Me.LblRightEnergiprisutveckling.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblRightIntrest
        '
        Me.LblRightIntrest.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightIntrest.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightIntrest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightIntrest.Location = New System.Drawing.Point(120, 96)
        Me.LblRightIntrest.Name = "LblRightIntrest"
        Me.LblRightIntrest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightIntrest.Size = New System.Drawing.Size(33, 17)
        Me.LblRightIntrest.TabIndex = 113
        Me.LblRightIntrest.Text = "Label39"
        Me.LblRightIntrest.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblRightLifespan
        '
        Me.LblRightLifespan.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightLifespan.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightLifespan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightLifespan.Location = New System.Drawing.Point(120, 80)
        Me.LblRightLifespan.Name = "LblRightLifespan"
        Me.LblRightLifespan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightLifespan.Size = New System.Drawing.Size(33, 17)
        Me.LblRightLifespan.TabIndex = 112
        Me.LblRightLifespan.Text = "Label39"
        Me.LblRightLifespan.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblRightCustomer
        '
        Me.LblRightCustomer.BackColor = System.Drawing.SystemColors.Control
        Me.LblRightCustomer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRightCustomer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRightCustomer.Location = New System.Drawing.Point(142, 16)
        Me.LblRightCustomer.Name = "LblRightCustomer"
        Me.LblRightCustomer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRightCustomer.Size = New System.Drawing.Size(105, 17)
        Me.LblRightCustomer.TabIndex = 111
        Me.LblRightCustomer.Text = "Label39"
        '
        'LblTextCustomer2
        '
        Me.LblTextCustomer2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextCustomer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextCustomer2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextCustomer2.Location = New System.Drawing.Point(16, 16)
        Me.LblTextCustomer2.Name = "LblTextCustomer2"
        Me.LblTextCustomer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextCustomer2.Size = New System.Drawing.Size(73, 17)
        Me.LblTextCustomer2.TabIndex = 105
        Me.LblTextCustomer2.Text = "Kund:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 145)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 17)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Totalkostnad:"
        '
        'LblTextEnergyPrice2
        '
        Me.LblTextEnergyPrice2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextEnergyPrice2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextEnergyPrice2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextEnergyPrice2.Location = New System.Drawing.Point(16, 128)
        Me.LblTextEnergyPrice2.Name = "LblTextEnergyPrice2"
        Me.LblTextEnergyPrice2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextEnergyPrice2.Size = New System.Drawing.Size(113, 17)
        Me.LblTextEnergyPrice2.TabIndex = 103
        Me.LblTextEnergyPrice2.Text = "Energipris:"
        '
        'LblTextEnergyPriceDevelopment2
        '
        Me.LblTextEnergyPriceDevelopment2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextEnergyPriceDevelopment2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextEnergyPriceDevelopment2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextEnergyPriceDevelopment2.Location = New System.Drawing.Point(16, 112)
        Me.LblTextEnergyPriceDevelopment2.Name = "LblTextEnergyPriceDevelopment2"
        Me.LblTextEnergyPriceDevelopment2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextEnergyPriceDevelopment2.Size = New System.Drawing.Size(129, 17)
        Me.LblTextEnergyPriceDevelopment2.TabIndex = 102
        Me.LblTextEnergyPriceDevelopment2.Text = "Energiprisutveckling:"
        '
        'LblTextIntrest2
        '
        Me.LblTextIntrest2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextIntrest2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextIntrest2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextIntrest2.Location = New System.Drawing.Point(16, 96)
        Me.LblTextIntrest2.Name = "LblTextIntrest2"
        Me.LblTextIntrest2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextIntrest2.Size = New System.Drawing.Size(89, 17)
        Me.LblTextIntrest2.TabIndex = 101
        Me.LblTextIntrest2.Text = "Kalkylränta: "
        '
        'LblTextLifespan2
        '
        Me.LblTextLifespan2.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextLifespan2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextLifespan2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextLifespan2.Location = New System.Drawing.Point(16, 80)
        Me.LblTextLifespan2.Name = "LblTextLifespan2"
        Me.LblTextLifespan2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextLifespan2.Size = New System.Drawing.Size(65, 17)
        Me.LblTextLifespan2.TabIndex = 100
        Me.LblTextLifespan2.Text = "Drifttid:"
        '
        'GBLeftCalculation
        '
        Me.GBLeftCalculation.BackColor = System.Drawing.SystemColors.Control
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftPipeType)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextPipeType1)
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftSerie)
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftDN)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextSerie1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextDN1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextCost1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextPercent3)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextPercent1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextYear1)
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftEnergyPrice)
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftEnergiprisutveckling)
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftIntrest)
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftLifespan)
        Me.GBLeftCalculation.Controls.Add(Me.LblLeftCustomer)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextCustomer1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextEnergyPrice1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextEnergyPriceDevelopment1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextIntrest1)
        Me.GBLeftCalculation.Controls.Add(Me.LblTextLifespan1)
        Me.GBLeftCalculation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GBLeftCalculation.Location = New System.Drawing.Point(13, 14)
        Me.GBLeftCalculation.Name = "GBLeftCalculation"
        Me.GBLeftCalculation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GBLeftCalculation.Size = New System.Drawing.Size(265, 163)
        Me.GBLeftCalculation.TabIndex = 94
        Me.GBLeftCalculation.TabStop = False
        Me.GBLeftCalculation.Text = "Referens"
        '
        'LblLeftPipeType
        '
        Me.LblLeftPipeType.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftPipeType.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftPipeType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftPipeType.Location = New System.Drawing.Point(142, 32)
        Me.LblLeftPipeType.Name = "LblLeftPipeType"
        Me.LblLeftPipeType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftPipeType.Size = New System.Drawing.Size(86, 17)
        Me.LblLeftPipeType.TabIndex = 146
        Me.LblLeftPipeType.Text = "Label1"
        '
        'LblTextPipeType1
        '
        Me.LblTextPipeType1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextPipeType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextPipeType1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextPipeType1.Location = New System.Drawing.Point(16, 32)
        Me.LblTextPipeType1.Name = "LblTextPipeType1"
        Me.LblTextPipeType1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextPipeType1.Size = New System.Drawing.Size(57, 17)
        Me.LblTextPipeType1.TabIndex = 145
        Me.LblTextPipeType1.Text = "Rörtyp:"
        '
        'LblLeftSerie
        '
        Me.LblLeftSerie.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftSerie.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftSerie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftSerie.Location = New System.Drawing.Point(142, 64)
        Me.LblLeftSerie.Name = "LblLeftSerie"
        Me.LblLeftSerie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftSerie.Size = New System.Drawing.Size(65, 17)
        Me.LblLeftSerie.TabIndex = 129
        Me.LblLeftSerie.Text = "Label48"
        '
        'LblLeftDN
        '
        Me.LblLeftDN.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftDN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftDN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftDN.Location = New System.Drawing.Point(142, 48)
        Me.LblLeftDN.Name = "LblLeftDN"
        Me.LblLeftDN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftDN.Size = New System.Drawing.Size(57, 17)
        Me.LblLeftDN.TabIndex = 128
        Me.LblLeftDN.Text = "Label48"
        '
        'LblTextSerie1
        '
        Me.LblTextSerie1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextSerie1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextSerie1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextSerie1.Location = New System.Drawing.Point(16, 64)
        Me.LblTextSerie1.Name = "LblTextSerie1"
        Me.LblTextSerie1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextSerie1.Size = New System.Drawing.Size(73, 17)
        Me.LblTextSerie1.TabIndex = 121
        Me.LblTextSerie1.Text = "Serie:"
        '
        'LblTextDN1
        '
        Me.LblTextDN1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextDN1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextDN1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextDN1.Location = New System.Drawing.Point(16, 48)
        Me.LblTextDN1.Name = "LblTextDN1"
        Me.LblTextDN1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextDN1.Size = New System.Drawing.Size(41, 17)
        Me.LblTextDN1.TabIndex = 120
        Me.LblTextDN1.Text = "DN:"
        '
        'LblTextCost1
        '
        Me.LblTextCost1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextCost1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextCost1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextCost1.Location = New System.Drawing.Point(160, 128)
        Me.LblTextCost1.Name = "LblTextCost1"
        Me.LblTextCost1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextCost1.Size = New System.Drawing.Size(41, 17)
        Me.LblTextCost1.TabIndex = 119
        Me.LblTextCost1.Text = "kr/KWh"
        '
        'LblTextPercent3
        '
        Me.LblTextPercent3.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextPercent3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextPercent3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextPercent3.Location = New System.Drawing.Point(160, 112)
        Me.LblTextPercent3.Name = "LblTextPercent3"
        Me.LblTextPercent3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextPercent3.Size = New System.Drawing.Size(17, 17)
        Me.LblTextPercent3.TabIndex = 118
        Me.LblTextPercent3.Text = "%"
        '
        'LblTextPercent1
        '
        Me.LblTextPercent1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextPercent1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextPercent1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextPercent1.Location = New System.Drawing.Point(160, 96)
        Me.LblTextPercent1.Name = "LblTextPercent1"
        Me.LblTextPercent1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextPercent1.Size = New System.Drawing.Size(17, 17)
        Me.LblTextPercent1.TabIndex = 117
        Me.LblTextPercent1.Text = "%"
        '
        'LblTextYear1
        '
        Me.LblTextYear1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextYear1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextYear1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextYear1.Location = New System.Drawing.Point(160, 80)
        Me.LblTextYear1.Name = "LblTextYear1"
        Me.LblTextYear1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextYear1.Size = New System.Drawing.Size(17, 17)
        Me.LblTextYear1.TabIndex = 116
        Me.LblTextYear1.Text = "år"
        '
        'LblLeftEnergyPrice
        '
        Me.LblLeftEnergyPrice.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftEnergyPrice.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftEnergyPrice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftEnergyPrice.Location = New System.Drawing.Point(120, 128)
        Me.LblLeftEnergyPrice.Name = "LblLeftEnergyPrice"
        Me.LblLeftEnergyPrice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftEnergyPrice.Size = New System.Drawing.Size(33, 17)
        Me.LblLeftEnergyPrice.TabIndex = 110
        Me.LblLeftEnergyPrice.Text = "Label39"
        Me.LblLeftEnergyPrice.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblLeftEnergiprisutveckling
        '
        Me.LblLeftEnergiprisutveckling.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftEnergiprisutveckling.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftEnergiprisutveckling.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftEnergiprisutveckling.Location = New System.Drawing.Point(120, 112)
        Me.LblLeftEnergiprisutveckling.Name = "LblLeftEnergiprisutveckling"
        Me.LblLeftEnergiprisutveckling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftEnergiprisutveckling.Size = New System.Drawing.Size(33, 17)
        Me.LblLeftEnergiprisutveckling.TabIndex = 109
        Me.LblLeftEnergiprisutveckling.Text = "Label39"
        Me.LblLeftEnergiprisutveckling.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblLeftIntrest
        '
        Me.LblLeftIntrest.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftIntrest.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftIntrest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftIntrest.Location = New System.Drawing.Point(120, 96)
        Me.LblLeftIntrest.Name = "LblLeftIntrest"
        Me.LblLeftIntrest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftIntrest.Size = New System.Drawing.Size(33, 17)
        Me.LblLeftIntrest.TabIndex = 108
        Me.LblLeftIntrest.Text = "Label39"
        Me.LblLeftIntrest.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblLeftLifespan
        '
        Me.LblLeftLifespan.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftLifespan.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftLifespan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftLifespan.Location = New System.Drawing.Point(121, 80)
        Me.LblLeftLifespan.Name = "LblLeftLifespan"
        Me.LblLeftLifespan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftLifespan.Size = New System.Drawing.Size(33, 17)
        Me.LblLeftLifespan.TabIndex = 107
        Me.LblLeftLifespan.Text = "Label39"
        Me.LblLeftLifespan.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblLeftCustomer
        '
        Me.LblLeftCustomer.AutoSize = True
        Me.LblLeftCustomer.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeftCustomer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLeftCustomer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLeftCustomer.Location = New System.Drawing.Point(142, 16)
        Me.LblLeftCustomer.Name = "LblLeftCustomer"
        Me.LblLeftCustomer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLeftCustomer.Size = New System.Drawing.Size(45, 13)
        Me.LblLeftCustomer.TabIndex = 106
        Me.LblLeftCustomer.Text = "Label39"
        '
        'LblTextCustomer1
        '
        Me.LblTextCustomer1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextCustomer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextCustomer1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextCustomer1.Location = New System.Drawing.Point(16, 16)
        Me.LblTextCustomer1.Name = "LblTextCustomer1"
        Me.LblTextCustomer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextCustomer1.Size = New System.Drawing.Size(81, 17)
        Me.LblTextCustomer1.TabIndex = 104
        Me.LblTextCustomer1.Text = "Kund:"
        '
        'LblTextEnergyPrice1
        '
        Me.LblTextEnergyPrice1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextEnergyPrice1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextEnergyPrice1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextEnergyPrice1.Location = New System.Drawing.Point(16, 128)
        Me.LblTextEnergyPrice1.Name = "LblTextEnergyPrice1"
        Me.LblTextEnergyPrice1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextEnergyPrice1.Size = New System.Drawing.Size(97, 17)
        Me.LblTextEnergyPrice1.TabIndex = 99
        Me.LblTextEnergyPrice1.Text = "Energipris:"
        '
        'LblTextEnergyPriceDevelopment1
        '
        Me.LblTextEnergyPriceDevelopment1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextEnergyPriceDevelopment1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextEnergyPriceDevelopment1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextEnergyPriceDevelopment1.Location = New System.Drawing.Point(16, 112)
        Me.LblTextEnergyPriceDevelopment1.Name = "LblTextEnergyPriceDevelopment1"
        Me.LblTextEnergyPriceDevelopment1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextEnergyPriceDevelopment1.Size = New System.Drawing.Size(105, 17)
        Me.LblTextEnergyPriceDevelopment1.TabIndex = 98
        Me.LblTextEnergyPriceDevelopment1.Text = "Energiprisutveckling:"
        '
        'LblTextIntrest1
        '
        Me.LblTextIntrest1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextIntrest1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextIntrest1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextIntrest1.Location = New System.Drawing.Point(16, 96)
        Me.LblTextIntrest1.Name = "LblTextIntrest1"
        Me.LblTextIntrest1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextIntrest1.Size = New System.Drawing.Size(89, 17)
        Me.LblTextIntrest1.TabIndex = 97
        Me.LblTextIntrest1.Text = "Kalkylränta: "
        '
        'LblTextLifespan1
        '
        Me.LblTextLifespan1.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextLifespan1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextLifespan1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextLifespan1.Location = New System.Drawing.Point(16, 80)
        Me.LblTextLifespan1.Name = "LblTextLifespan1"
        Me.LblTextLifespan1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextLifespan1.Size = New System.Drawing.Size(65, 17)
        Me.LblTextLifespan1.TabIndex = 96
        Me.LblTextLifespan1.Text = "Drifttid:"
        '
        'LblTextEconomy
        '
        Me.LblTextEconomy.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextEconomy.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTextEconomy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextEconomy.Location = New System.Drawing.Point(13, 182)
        Me.LblTextEconomy.Name = "LblTextEconomy"
        Me.LblTextEconomy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTextEconomy.Size = New System.Drawing.Size(73, 13)
        Me.LblTextEconomy.TabIndex = 134
        Me.LblTextEconomy.Text = "Ekonomi"
        '
        'DialogOpen
        '
        Me.DialogOpen.Filter = "Beräkningar|*.ed3|Alla filer|*.*"
        '
        'UCAnalysisReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BtnCompare)
        Me.Controls.Add(Me.BtnRemove)
        Me.Controls.Add(Me.GBLeftCalculation)
        Me.Controls.Add(Me.LblTextEconomy)
        Me.Controls.Add(Me.LVReports)
        Me.Controls.Add(Me.GBRightCalculation)
        Me.Name = "UCAnalysisReport"
        Me.Size = New System.Drawing.Size(609, 476)
        Me.GBRightCalculation.ResumeLayout(False)
        Me.GBRightCalculation.PerformLayout()
        CType(Me.txtTotalCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBLeftCalculation.ResumeLayout(False)
        Me.GBLeftCalculation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BtnCompare As System.Windows.Forms.Button
    Public WithEvents BtnRemove As System.Windows.Forms.Button
    Public WithEvents LVReports As System.Windows.Forms.ListView
    Public WithEvents LVReportsCol1 As System.Windows.Forms.ColumnHeader
    Public WithEvents LVReportsCol2 As System.Windows.Forms.ColumnHeader
    Public WithEvents LVReportsCol3 As System.Windows.Forms.ColumnHeader
    Public WithEvents LVReportsCol4 As System.Windows.Forms.ColumnHeader
    Public WithEvents LVReportsCol5 As System.Windows.Forms.ColumnHeader
    Public WithEvents LVReportsCol6 As System.Windows.Forms.ColumnHeader
    Public WithEvents GBRightCalculation As System.Windows.Forms.GroupBox
    Public WithEvents LblRightPipeType As System.Windows.Forms.Label
    Public WithEvents LblTextPipeType2 As System.Windows.Forms.Label
    Public WithEvents LblRightSerie As System.Windows.Forms.Label
    Public WithEvents LblRightDN As System.Windows.Forms.Label
    Public WithEvents LblTextYear2 As System.Windows.Forms.Label
    Public WithEvents LblTextPercent2 As System.Windows.Forms.Label
    Public WithEvents LblTextPercent4 As System.Windows.Forms.Label
    Public WithEvents LblTextCost2 As System.Windows.Forms.Label
    Public WithEvents LblTextSerie2 As System.Windows.Forms.Label
    Public WithEvents LblTextDN2 As System.Windows.Forms.Label
    Public WithEvents LblRightEnergyPrice As System.Windows.Forms.Label
    Public WithEvents LblRightEnergiprisutveckling As System.Windows.Forms.Label
    Public WithEvents LblRightIntrest As System.Windows.Forms.Label
    Public WithEvents LblRightLifespan As System.Windows.Forms.Label
    Public WithEvents LblRightCustomer As System.Windows.Forms.Label
    Public WithEvents LblTextCustomer2 As System.Windows.Forms.Label
    Public WithEvents LblTextEnergyPrice2 As System.Windows.Forms.Label
    Public WithEvents LblTextEnergyPriceDevelopment2 As System.Windows.Forms.Label
    Public WithEvents LblTextIntrest2 As System.Windows.Forms.Label
    Public WithEvents LblTextLifespan2 As System.Windows.Forms.Label
    Public WithEvents GBLeftCalculation As System.Windows.Forms.GroupBox
    Public WithEvents LblLeftPipeType As System.Windows.Forms.Label
    Public WithEvents LblTextPipeType1 As System.Windows.Forms.Label
    Public WithEvents LblLeftSerie As System.Windows.Forms.Label
    Public WithEvents LblLeftDN As System.Windows.Forms.Label
    Public WithEvents LblTextSerie1 As System.Windows.Forms.Label
    Public WithEvents LblTextDN1 As System.Windows.Forms.Label
    Public WithEvents LblTextCost1 As System.Windows.Forms.Label
    Public WithEvents LblTextPercent3 As System.Windows.Forms.Label
    Public WithEvents LblTextPercent1 As System.Windows.Forms.Label
    Public WithEvents LblTextYear1 As System.Windows.Forms.Label
    Public WithEvents LblLeftEnergyPrice As System.Windows.Forms.Label
    Public WithEvents LblLeftEnergiprisutveckling As System.Windows.Forms.Label
    Public WithEvents LblLeftIntrest As System.Windows.Forms.Label
    Public WithEvents LblLeftLifespan As System.Windows.Forms.Label
    Public WithEvents LblLeftCustomer As System.Windows.Forms.Label
    Public WithEvents LblTextCustomer1 As System.Windows.Forms.Label
    Public WithEvents LblTextEnergyPrice1 As System.Windows.Forms.Label
    Public WithEvents LblTextEnergyPriceDevelopment1 As System.Windows.Forms.Label
    Public WithEvents LblTextIntrest1 As System.Windows.Forms.Label
    Public WithEvents LblTextLifespan1 As System.Windows.Forms.Label
    Public WithEvents LblTextEconomy As System.Windows.Forms.Label
    Public WithEvents DialogOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTotalCost As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label2 As System.Windows.Forms.Label

End Class
