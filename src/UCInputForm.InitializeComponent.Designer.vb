Partial Class UCInputForm
	Inherits System.Windows.Forms.UserControl

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCInputForm))
		Me.CBSingePipeSerie = New System.Windows.Forms.ComboBox
		Me.picSinglePipe = New System.Windows.Forms.PictureBox
		Me.ddDoublePipeDN = New System.Windows.Forms.ComboBox
		Me.picDoublePipe = New System.Windows.Forms.PictureBox
		Me.tbCustomer = New System.Windows.Forms.TextBox
		Me.tbProjectName = New System.Windows.Forms.TextBox
		Me.tbArea = New System.Windows.Forms.TextBox
		Me.tbFromPos = New System.Windows.Forms.TextBox
		Me.tbToPos = New System.Windows.Forms.TextBox
		Me.tbFromStreet = New System.Windows.Forms.TextBox
		Me.tbToStreet = New System.Windows.Forms.TextBox
		Me.tbCreationDate = New System.Windows.Forms.TextBox
		Me.tbDrawingNo = New System.Windows.Forms.TextBox
		Me.frameConstruction = New System.Windows.Forms.GroupBox
		Me.CBManufacturingModel = New System.Windows.Forms.ComboBox
		Me.LblTextManufactoringModel = New System.Windows.Forms.Label
		Me.CBMy50 = New System.Windows.Forms.ComboBox
		Me.CBPentanQuantity = New System.Windows.Forms.ComboBox
		Me.LblTextHeatConductivity = New System.Windows.Forms.Label
		Me.LblTextPentanAmount = New System.Windows.Forms.Label
		Me.frameProduction = New System.Windows.Forms.GroupBox
		Me.CBTout = New System.Windows.Forms.ComboBox
		Me.CBTin = New System.Windows.Forms.ComboBox
		Me.CBTOutdoor = New System.Windows.Forms.ComboBox
		Me.LblTextTOut = New System.Windows.Forms.Label
		Me.LblTextTIn = New System.Windows.Forms.Label
		Me.LblTextToutdoor = New System.Windows.Forms.Label
		Me.frameEconomy = New System.Windows.Forms.GroupBox
		Me.TBEnergyPrice = New System.Windows.Forms.TextBox
		Me.CBLifeSpan = New System.Windows.Forms.ComboBox
		Me.CBIntrest = New System.Windows.Forms.ComboBox
		Me.CBEnergiprisUtv = New System.Windows.Forms.ComboBox
		Me.LblTextLifespan = New System.Windows.Forms.Label
		Me.LblTextIntrest = New System.Windows.Forms.Label
		Me.LblTextEnergyPriceDevelopment = New System.Windows.Forms.Label
		Me.LblTextEnergyPrice = New System.Windows.Forms.Label
		Me.LblTextCustomer = New System.Windows.Forms.Label
		Me.tabPipeType = New System.Windows.Forms.TabControl
		Me.tabSinglePipe = New System.Windows.Forms.TabPage
		Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
		Me.tbSinglePipeLmark = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSinglePipeH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSinglePipeDY = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSinglePipeDE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSinglePipeD = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSinglePipeC = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.CBSinglePipeDN = New System.Windows.Forms.ComboBox
		Me.LblTextSingleD = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextSingleC = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextSingleSerie = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextSingleH = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextSingleDN = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextSingleDE = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextSingleDY = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextSingleLmark = New Infragistics.Win.Misc.UltraLabel
		Me.tabDoublePipe = New System.Windows.Forms.TabPage
		Me.CBDoublePipeSerie = New System.Windows.Forms.ComboBox
		Me.LblTextDoubleSerie = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextDoubleDN = New Infragistics.Win.Misc.UltraLabel
		Me.tbDoublePipeLmark = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoublePipeH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoublePipeDY = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoublePipeDE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoublePipeD = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoublePipeC = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextDoubleD = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextDoubleC = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextDoubleH = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextDoubleDE = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextDoubleDY = New Infragistics.Win.Misc.UltraLabel
		Me.LblTextDoubleLmark = New Infragistics.Win.Misc.UltraLabel
		Me.tabSingleFlexPipe = New System.Windows.Forms.TabPage
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.CBSingleFlexPipeSerie = New System.Windows.Forms.ComboBox
		Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
		Me.ddSingleFlexPipeDN = New System.Windows.Forms.ComboBox
		Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
		Me.tbSingleFlexPipeLmark = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSingleFlexPipeH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSingleFlexPipeDY = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSingleFlexPipeDE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSingleFlexPipeD = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbSingleFlexPipeC = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
		Me.tabDoubleFlexPipe = New System.Windows.Forms.TabPage
		Me.CBDoubleFlexPipeSerie = New System.Windows.Forms.ComboBox
		Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
		Me.ddDoubleFlexPipeDN = New System.Windows.Forms.ComboBox
		Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
		Me.tbDoubleFlexPipeLmark = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoubleFlexPipeH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoubleFlexPipeDY = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoubleFlexPipeDE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoubleFlexPipeD = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.tbDoubleFlexPipeC = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.LblTextProject = New System.Windows.Forms.Label
		Me.LblTextArea = New System.Windows.Forms.Label
		Me.LblTextFromPos = New System.Windows.Forms.Label
		Me.LblTextToPos = New System.Windows.Forms.Label
		Me.LblTextDrawingNo = New System.Windows.Forms.Label
		Me.LblTextDate = New System.Windows.Forms.Label
		Me.LblTextFromStreet = New System.Windows.Forms.Label
		Me.LblTextToStreet = New System.Windows.Forms.Label
		CType(Me.picSinglePipe, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picDoublePipe, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.frameConstruction.SuspendLayout()
		Me.frameProduction.SuspendLayout()
		Me.frameEconomy.SuspendLayout()
		Me.tabPipeType.SuspendLayout()
		Me.tabSinglePipe.SuspendLayout()
		CType(Me.tbSinglePipeLmark, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSinglePipeH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSinglePipeDY, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSinglePipeDE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSinglePipeD, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSinglePipeC, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabDoublePipe.SuspendLayout()
		CType(Me.tbDoublePipeLmark, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoublePipeH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoublePipeDY, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoublePipeDE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoublePipeD, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoublePipeC, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabSingleFlexPipe.SuspendLayout()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSingleFlexPipeLmark, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSingleFlexPipeH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSingleFlexPipeDY, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSingleFlexPipeDE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSingleFlexPipeD, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbSingleFlexPipeC, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabDoubleFlexPipe.SuspendLayout()
		CType(Me.tbDoubleFlexPipeLmark, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoubleFlexPipeH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoubleFlexPipeDY, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoubleFlexPipeDE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoubleFlexPipeD, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbDoubleFlexPipeC, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CBSingePipeSerie
		'
		Me.CBSingePipeSerie.BackColor = System.Drawing.SystemColors.Window
		Me.CBSingePipeSerie.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBSingePipeSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBSingePipeSerie.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CBSingePipeSerie.Items.AddRange(New Object() {resources.GetString("CBSingePipeSerie.Items"), resources.GetString("CBSingePipeSerie.Items1"), resources.GetString("CBSingePipeSerie.Items2"), resources.GetString("CBSingePipeSerie.Items3")})
		resources.ApplyResources(Me.CBSingePipeSerie, "CBSingePipeSerie")
		Me.CBSingePipeSerie.Name = "CBSingePipeSerie"
		'
		'picSinglePipe
		'
		Me.picSinglePipe.BackColor = System.Drawing.SystemColors.Control
		Me.picSinglePipe.Cursor = System.Windows.Forms.Cursors.Default
		Me.picSinglePipe.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.picSinglePipe, "picSinglePipe")
		Me.picSinglePipe.Name = "picSinglePipe"
		Me.picSinglePipe.TabStop = False
		'
		'ddDoublePipeDN
		'
		Me.ddDoublePipeDN.BackColor = System.Drawing.SystemColors.Window
		Me.ddDoublePipeDN.Cursor = System.Windows.Forms.Cursors.Default
		Me.ddDoublePipeDN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ddDoublePipeDN.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.ddDoublePipeDN, "ddDoublePipeDN")
		Me.ddDoublePipeDN.Name = "ddDoublePipeDN"
		'
		'picDoublePipe
		'
		Me.picDoublePipe.BackColor = System.Drawing.SystemColors.Control
		Me.picDoublePipe.Cursor = System.Windows.Forms.Cursors.Default
		Me.picDoublePipe.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.picDoublePipe, "picDoublePipe")
		Me.picDoublePipe.Name = "picDoublePipe"
		Me.picDoublePipe.TabStop = False
		'
		'tbCustomer
		'
		Me.tbCustomer.AcceptsReturn = True
		Me.tbCustomer.BackColor = System.Drawing.SystemColors.Window
		Me.tbCustomer.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbCustomer.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbCustomer, "tbCustomer")
		Me.tbCustomer.Name = "tbCustomer"
		'
		'tbProjectName
		'
		Me.tbProjectName.AcceptsReturn = True
		Me.tbProjectName.BackColor = System.Drawing.SystemColors.Window
		Me.tbProjectName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbProjectName.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbProjectName, "tbProjectName")
		Me.tbProjectName.Name = "tbProjectName"
		'
		'tbArea
		'
		Me.tbArea.AcceptsReturn = True
		Me.tbArea.BackColor = System.Drawing.SystemColors.Window
		Me.tbArea.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbArea.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbArea, "tbArea")
		Me.tbArea.Name = "tbArea"
		'
		'tbFromPos
		'
		Me.tbFromPos.AcceptsReturn = True
		Me.tbFromPos.BackColor = System.Drawing.SystemColors.Window
		Me.tbFromPos.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbFromPos.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbFromPos, "tbFromPos")
		Me.tbFromPos.Name = "tbFromPos"
		'
		'tbToPos
		'
		Me.tbToPos.AcceptsReturn = True
		Me.tbToPos.BackColor = System.Drawing.SystemColors.Window
		Me.tbToPos.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbToPos.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbToPos, "tbToPos")
		Me.tbToPos.Name = "tbToPos"
		'
		'tbFromStreet
		'
		Me.tbFromStreet.AcceptsReturn = True
		Me.tbFromStreet.BackColor = System.Drawing.SystemColors.Window
		Me.tbFromStreet.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbFromStreet.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbFromStreet, "tbFromStreet")
		Me.tbFromStreet.Name = "tbFromStreet"
		'
		'tbToStreet
		'
		Me.tbToStreet.AcceptsReturn = True
		Me.tbToStreet.BackColor = System.Drawing.SystemColors.Window
		Me.tbToStreet.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbToStreet.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbToStreet, "tbToStreet")
		Me.tbToStreet.Name = "tbToStreet"
		'
		'tbCreationDate
		'
		Me.tbCreationDate.AcceptsReturn = True
		Me.tbCreationDate.BackColor = System.Drawing.SystemColors.Window
		Me.tbCreationDate.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbCreationDate.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbCreationDate, "tbCreationDate")
		Me.tbCreationDate.Name = "tbCreationDate"
		'
		'tbDrawingNo
		'
		Me.tbDrawingNo.AcceptsReturn = True
		Me.tbDrawingNo.BackColor = System.Drawing.SystemColors.Window
		Me.tbDrawingNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbDrawingNo.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.tbDrawingNo, "tbDrawingNo")
		Me.tbDrawingNo.Name = "tbDrawingNo"
		'
		'frameConstruction
		'
		Me.frameConstruction.BackColor = System.Drawing.SystemColors.Control
		Me.frameConstruction.Controls.Add(Me.CBManufacturingModel)
		Me.frameConstruction.Controls.Add(Me.LblTextManufactoringModel)
		Me.frameConstruction.Controls.Add(Me.CBMy50)
		Me.frameConstruction.Controls.Add(Me.CBPentanQuantity)
		Me.frameConstruction.Controls.Add(Me.LblTextHeatConductivity)
		Me.frameConstruction.Controls.Add(Me.LblTextPentanAmount)
		Me.frameConstruction.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.frameConstruction, "frameConstruction")
		Me.frameConstruction.Name = "frameConstruction"
		Me.frameConstruction.TabStop = False
		'
		'CBManufacturingModel
		'
		Me.CBManufacturingModel.BackColor = System.Drawing.SystemColors.Window
		Me.CBManufacturingModel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBManufacturingModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBManufacturingModel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CBManufacturingModel.Items.AddRange(New Object() {resources.GetString("CBManufacturingModel.Items"), resources.GetString("CBManufacturingModel.Items1")})
		resources.ApplyResources(Me.CBManufacturingModel, "CBManufacturingModel")
		Me.CBManufacturingModel.Name = "CBManufacturingModel"
		'
		'LblTextManufactoringModel
		'
		Me.LblTextManufactoringModel.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextManufactoringModel.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextManufactoringModel.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextManufactoringModel, "LblTextManufactoringModel")
		Me.LblTextManufactoringModel.Name = "LblTextManufactoringModel"
		'
		'CBMy50
		'
		Me.CBMy50.BackColor = System.Drawing.SystemColors.Window
		Me.CBMy50.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBMy50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBMy50.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBMy50, "CBMy50")
		Me.CBMy50.Name = "CBMy50"
		'
		'CBPentanQuantity
		'
		Me.CBPentanQuantity.BackColor = System.Drawing.SystemColors.Window
		Me.CBPentanQuantity.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBPentanQuantity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBPentanQuantity.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBPentanQuantity, "CBPentanQuantity")
		Me.CBPentanQuantity.Name = "CBPentanQuantity"
		'
		'LblTextHeatConductivity
		'
		Me.LblTextHeatConductivity.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextHeatConductivity.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextHeatConductivity.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextHeatConductivity, "LblTextHeatConductivity")
		Me.LblTextHeatConductivity.Name = "LblTextHeatConductivity"
		'
		'LblTextPentanAmount
		'
		Me.LblTextPentanAmount.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextPentanAmount.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextPentanAmount.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextPentanAmount, "LblTextPentanAmount")
		Me.LblTextPentanAmount.Name = "LblTextPentanAmount"
		'
		'frameProduction
		'
		Me.frameProduction.BackColor = System.Drawing.SystemColors.Control
		Me.frameProduction.Controls.Add(Me.CBTout)
		Me.frameProduction.Controls.Add(Me.CBTin)
		Me.frameProduction.Controls.Add(Me.CBTOutdoor)
		Me.frameProduction.Controls.Add(Me.LblTextTOut)
		Me.frameProduction.Controls.Add(Me.LblTextTIn)
		Me.frameProduction.Controls.Add(Me.LblTextToutdoor)
		Me.frameProduction.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.frameProduction, "frameProduction")
		Me.frameProduction.Name = "frameProduction"
		Me.frameProduction.TabStop = False
		'
		'CBTout
		'
		Me.CBTout.BackColor = System.Drawing.SystemColors.Window
		Me.CBTout.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBTout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBTout.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBTout, "CBTout")
		Me.CBTout.Name = "CBTout"
		'
		'CBTin
		'
		Me.CBTin.BackColor = System.Drawing.SystemColors.Window
		Me.CBTin.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBTin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBTin.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBTin, "CBTin")
		Me.CBTin.Name = "CBTin"
		'
		'CBTOutdoor
		'
		Me.CBTOutdoor.BackColor = System.Drawing.SystemColors.Window
		Me.CBTOutdoor.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBTOutdoor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBTOutdoor.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBTOutdoor, "CBTOutdoor")
		Me.CBTOutdoor.Name = "CBTOutdoor"
		'
		'LblTextTOut
		'
		Me.LblTextTOut.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextTOut.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextTOut.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextTOut, "LblTextTOut")
		Me.LblTextTOut.Name = "LblTextTOut"
		'
		'LblTextTIn
		'
		Me.LblTextTIn.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextTIn.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextTIn.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextTIn, "LblTextTIn")
		Me.LblTextTIn.Name = "LblTextTIn"
		'
		'LblTextToutdoor
		'
		Me.LblTextToutdoor.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextToutdoor.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextToutdoor.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextToutdoor, "LblTextToutdoor")
		Me.LblTextToutdoor.Name = "LblTextToutdoor"
		'
		'frameEconomy
		'
		Me.frameEconomy.BackColor = System.Drawing.SystemColors.Control
		Me.frameEconomy.Controls.Add(Me.TBEnergyPrice)
		Me.frameEconomy.Controls.Add(Me.CBLifeSpan)
		Me.frameEconomy.Controls.Add(Me.CBIntrest)
		Me.frameEconomy.Controls.Add(Me.CBEnergiprisUtv)
		Me.frameEconomy.Controls.Add(Me.LblTextLifespan)
		Me.frameEconomy.Controls.Add(Me.LblTextIntrest)
		Me.frameEconomy.Controls.Add(Me.LblTextEnergyPriceDevelopment)
		Me.frameEconomy.Controls.Add(Me.LblTextEnergyPrice)
		Me.frameEconomy.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.frameEconomy, "frameEconomy")
		Me.frameEconomy.Name = "frameEconomy"
		Me.frameEconomy.TabStop = False
		'
		'TBEnergyPrice
		'
		Me.TBEnergyPrice.AcceptsReturn = True
		Me.TBEnergyPrice.BackColor = System.Drawing.SystemColors.Window
		Me.TBEnergyPrice.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TBEnergyPrice.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.TBEnergyPrice, "TBEnergyPrice")
		Me.TBEnergyPrice.Name = "TBEnergyPrice"
		'
		'CBLifeSpan
		'
		Me.CBLifeSpan.BackColor = System.Drawing.SystemColors.Window
		Me.CBLifeSpan.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBLifeSpan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBLifeSpan.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBLifeSpan, "CBLifeSpan")
		Me.CBLifeSpan.Name = "CBLifeSpan"
		'
		'CBIntrest
		'
		Me.CBIntrest.BackColor = System.Drawing.SystemColors.Window
		Me.CBIntrest.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBIntrest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBIntrest.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBIntrest, "CBIntrest")
		Me.CBIntrest.Name = "CBIntrest"
		'
		'CBEnergiprisUtv
		'
		Me.CBEnergiprisUtv.BackColor = System.Drawing.SystemColors.Window
		Me.CBEnergiprisUtv.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBEnergiprisUtv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBEnergiprisUtv.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBEnergiprisUtv, "CBEnergiprisUtv")
		Me.CBEnergiprisUtv.Name = "CBEnergiprisUtv"
		'
		'LblTextLifespan
		'
		Me.LblTextLifespan.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextLifespan.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextLifespan.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextLifespan, "LblTextLifespan")
		Me.LblTextLifespan.Name = "LblTextLifespan"
		'
		'LblTextIntrest
		'
		Me.LblTextIntrest.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextIntrest.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextIntrest.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextIntrest, "LblTextIntrest")
		Me.LblTextIntrest.Name = "LblTextIntrest"
		'
		'LblTextEnergyPriceDevelopment
		'
		Me.LblTextEnergyPriceDevelopment.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextEnergyPriceDevelopment.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextEnergyPriceDevelopment.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextEnergyPriceDevelopment, "LblTextEnergyPriceDevelopment")
		Me.LblTextEnergyPriceDevelopment.Name = "LblTextEnergyPriceDevelopment"
		'
		'LblTextEnergyPrice
		'
		Me.LblTextEnergyPrice.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextEnergyPrice.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextEnergyPrice.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextEnergyPrice, "LblTextEnergyPrice")
		Me.LblTextEnergyPrice.Name = "LblTextEnergyPrice"
		'
		'LblTextCustomer
		'
		Me.LblTextCustomer.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextCustomer.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextCustomer.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextCustomer, "LblTextCustomer")
		Me.LblTextCustomer.Name = "LblTextCustomer"
		'
		'tabPipeType
		'
		Me.tabPipeType.Controls.Add(Me.tabSinglePipe)
		Me.tabPipeType.Controls.Add(Me.tabDoublePipe)
		Me.tabPipeType.Controls.Add(Me.tabSingleFlexPipe)
		Me.tabPipeType.Controls.Add(Me.tabDoubleFlexPipe)
		resources.ApplyResources(Me.tabPipeType, "tabPipeType")
		Me.tabPipeType.Name = "tabPipeType"
		Me.tabPipeType.SelectedIndex = 0
		'
		'tabSinglePipe
		'
		Me.tabSinglePipe.Controls.Add(Me.UltraLabel6)
		Me.tabSinglePipe.Controls.Add(Me.tbSinglePipeLmark)
		Me.tabSinglePipe.Controls.Add(Me.tbSinglePipeH)
		Me.tabSinglePipe.Controls.Add(Me.tbSinglePipeDY)
		Me.tabSinglePipe.Controls.Add(Me.tbSinglePipeDE)
		Me.tabSinglePipe.Controls.Add(Me.tbSinglePipeD)
		Me.tabSinglePipe.Controls.Add(Me.tbSinglePipeC)
		Me.tabSinglePipe.Controls.Add(Me.CBSinglePipeDN)
		Me.tabSinglePipe.Controls.Add(Me.CBSingePipeSerie)
		Me.tabSinglePipe.Controls.Add(Me.picSinglePipe)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleD)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleC)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleSerie)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleH)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleDN)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleDE)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleDY)
		Me.tabSinglePipe.Controls.Add(Me.LblTextSingleLmark)
		resources.ApplyResources(Me.tabSinglePipe, "tabSinglePipe")
		Me.tabSinglePipe.Name = "tabSinglePipe"
		Me.tabSinglePipe.UseVisualStyleBackColor = True
		'
		'UltraLabel6
		'
		resources.ApplyResources(Me.UltraLabel6, "UltraLabel6")
		Me.UltraLabel6.Name = "UltraLabel6"
		'
		'tbSinglePipeLmark
		'
		resources.ApplyResources(Me.tbSinglePipeLmark, "tbSinglePipeLmark")
		Me.tbSinglePipeLmark.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSinglePipeLmark.MaskInput = "{double:2.1}"
		Me.tbSinglePipeLmark.Name = "tbSinglePipeLmark"
		Me.tbSinglePipeLmark.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSinglePipeLmark.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbSinglePipeH
		'
		resources.ApplyResources(Me.tbSinglePipeH, "tbSinglePipeH")
		Me.tbSinglePipeH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSinglePipeH.MaskInput = "{double:2.1}"
		Me.tbSinglePipeH.Name = "tbSinglePipeH"
		Me.tbSinglePipeH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSinglePipeH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbSinglePipeDY
		'
		resources.ApplyResources(Me.tbSinglePipeDY, "tbSinglePipeDY")
		Me.tbSinglePipeDY.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSinglePipeDY.MaskInput = "nnnn"
		Me.tbSinglePipeDY.Name = "tbSinglePipeDY"
		Me.tbSinglePipeDY.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbSinglePipeDY.ReadOnly = True
		'
		'tbSinglePipeDE
		'
		resources.ApplyResources(Me.tbSinglePipeDE, "tbSinglePipeDE")
		Me.tbSinglePipeDE.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSinglePipeDE.MaskInput = "{double:4.1}"
		Me.tbSinglePipeDE.Name = "tbSinglePipeDE"
		Me.tbSinglePipeDE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSinglePipeDE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbSinglePipeDE.ReadOnly = True
		'
		'tbSinglePipeD
		'
		resources.ApplyResources(Me.tbSinglePipeD, "tbSinglePipeD")
		Me.tbSinglePipeD.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSinglePipeD.MaskInput = "{double:2.1}"
		Me.tbSinglePipeD.Name = "tbSinglePipeD"
		Me.tbSinglePipeD.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSinglePipeD.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbSinglePipeC
		'
		resources.ApplyResources(Me.tbSinglePipeC, "tbSinglePipeC")
		Me.tbSinglePipeC.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSinglePipeC.MaskInput = "{double:2.3}"
		Me.tbSinglePipeC.Name = "tbSinglePipeC"
		Me.tbSinglePipeC.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSinglePipeC.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'CBSinglePipeDN
		'
		Me.CBSinglePipeDN.BackColor = System.Drawing.SystemColors.Window
		Me.CBSinglePipeDN.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBSinglePipeDN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBSinglePipeDN.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.CBSinglePipeDN, "CBSinglePipeDN")
		Me.CBSinglePipeDN.Name = "CBSinglePipeDN"
		'
		'LblTextSingleD
		'
		resources.ApplyResources(Me.LblTextSingleD, "LblTextSingleD")
		Me.LblTextSingleD.Name = "LblTextSingleD"
		'
		'LblTextSingleC
		'
		resources.ApplyResources(Me.LblTextSingleC, "LblTextSingleC")
		Me.LblTextSingleC.Name = "LblTextSingleC"
		'
		'LblTextSingleSerie
		'
		resources.ApplyResources(Me.LblTextSingleSerie, "LblTextSingleSerie")
		Me.LblTextSingleSerie.Name = "LblTextSingleSerie"
		'
		'LblTextSingleH
		'
		resources.ApplyResources(Me.LblTextSingleH, "LblTextSingleH")
		Me.LblTextSingleH.Name = "LblTextSingleH"
		'
		'LblTextSingleDN
		'
		resources.ApplyResources(Me.LblTextSingleDN, "LblTextSingleDN")
		Me.LblTextSingleDN.Name = "LblTextSingleDN"
		'
		'LblTextSingleDE
		'
		resources.ApplyResources(Me.LblTextSingleDE, "LblTextSingleDE")
		Me.LblTextSingleDE.Name = "LblTextSingleDE"
		'
		'LblTextSingleDY
		'
		resources.ApplyResources(Me.LblTextSingleDY, "LblTextSingleDY")
		Me.LblTextSingleDY.Name = "LblTextSingleDY"
		'
		'LblTextSingleLmark
		'
		resources.ApplyResources(Me.LblTextSingleLmark, "LblTextSingleLmark")
		Me.LblTextSingleLmark.Name = "LblTextSingleLmark"
		'
		'tabDoublePipe
		'
		Me.tabDoublePipe.Controls.Add(Me.CBDoublePipeSerie)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleSerie)
		Me.tabDoublePipe.Controls.Add(Me.ddDoublePipeDN)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleDN)
		Me.tabDoublePipe.Controls.Add(Me.tbDoublePipeLmark)
		Me.tabDoublePipe.Controls.Add(Me.tbDoublePipeH)
		Me.tabDoublePipe.Controls.Add(Me.tbDoublePipeDY)
		Me.tabDoublePipe.Controls.Add(Me.tbDoublePipeDE)
		Me.tabDoublePipe.Controls.Add(Me.tbDoublePipeD)
		Me.tabDoublePipe.Controls.Add(Me.tbDoublePipeC)
		Me.tabDoublePipe.Controls.Add(Me.UltraLabel10)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleD)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleC)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleH)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleDE)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleDY)
		Me.tabDoublePipe.Controls.Add(Me.LblTextDoubleLmark)
		Me.tabDoublePipe.Controls.Add(Me.picDoublePipe)
		resources.ApplyResources(Me.tabDoublePipe, "tabDoublePipe")
		Me.tabDoublePipe.Name = "tabDoublePipe"
		Me.tabDoublePipe.UseVisualStyleBackColor = True
		'
		'CBDoublePipeSerie
		'
		Me.CBDoublePipeSerie.BackColor = System.Drawing.SystemColors.Window
		Me.CBDoublePipeSerie.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBDoublePipeSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBDoublePipeSerie.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CBDoublePipeSerie.Items.AddRange(New Object() {resources.GetString("CBDoublePipeSerie.Items"), resources.GetString("CBDoublePipeSerie.Items1"), resources.GetString("CBDoublePipeSerie.Items2")})
		resources.ApplyResources(Me.CBDoublePipeSerie, "CBDoublePipeSerie")
		Me.CBDoublePipeSerie.Name = "CBDoublePipeSerie"
		'
		'LblTextDoubleSerie
		'
		resources.ApplyResources(Me.LblTextDoubleSerie, "LblTextDoubleSerie")
		Me.LblTextDoubleSerie.Name = "LblTextDoubleSerie"
		'
		'LblTextDoubleDN
		'
		resources.ApplyResources(Me.LblTextDoubleDN, "LblTextDoubleDN")
		Me.LblTextDoubleDN.Name = "LblTextDoubleDN"
		'
		'tbDoublePipeLmark
		'
		resources.ApplyResources(Me.tbDoublePipeLmark, "tbDoublePipeLmark")
		Me.tbDoublePipeLmark.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoublePipeLmark.MaskInput = "{double:2.1}"
		Me.tbDoublePipeLmark.Name = "tbDoublePipeLmark"
		Me.tbDoublePipeLmark.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoublePipeLmark.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbDoublePipeH
		'
		resources.ApplyResources(Me.tbDoublePipeH, "tbDoublePipeH")
		Me.tbDoublePipeH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoublePipeH.MaskInput = "{double:2.1}"
		Me.tbDoublePipeH.Name = "tbDoublePipeH"
		Me.tbDoublePipeH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoublePipeH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbDoublePipeDY
		'
		resources.ApplyResources(Me.tbDoublePipeDY, "tbDoublePipeDY")
		Me.tbDoublePipeDY.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoublePipeDY.MaskInput = "nnnn"
		Me.tbDoublePipeDY.Name = "tbDoublePipeDY"
		Me.tbDoublePipeDY.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbDoublePipeDY.ReadOnly = True
		'
		'tbDoublePipeDE
		'
		resources.ApplyResources(Me.tbDoublePipeDE, "tbDoublePipeDE")
		Me.tbDoublePipeDE.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoublePipeDE.MaskInput = "{double:4.1}"
		Me.tbDoublePipeDE.Name = "tbDoublePipeDE"
		Me.tbDoublePipeDE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoublePipeDE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbDoublePipeDE.ReadOnly = True
		'
		'tbDoublePipeD
		'
		resources.ApplyResources(Me.tbDoublePipeD, "tbDoublePipeD")
		Me.tbDoublePipeD.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoublePipeD.MaskInput = "{double:2.1}"
		Me.tbDoublePipeD.Name = "tbDoublePipeD"
		Me.tbDoublePipeD.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoublePipeD.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbDoublePipeC
		'
		resources.ApplyResources(Me.tbDoublePipeC, "tbDoublePipeC")
		Me.tbDoublePipeC.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoublePipeC.MaskInput = "{double:2.3}"
		Me.tbDoublePipeC.MinValue = 0.001R
		Me.tbDoublePipeC.Name = "tbDoublePipeC"
		Me.tbDoublePipeC.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoublePipeC.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'UltraLabel10
		'
		resources.ApplyResources(Me.UltraLabel10, "UltraLabel10")
		Me.UltraLabel10.Name = "UltraLabel10"
		'
		'LblTextDoubleD
		'
		resources.ApplyResources(Me.LblTextDoubleD, "LblTextDoubleD")
		Me.LblTextDoubleD.Name = "LblTextDoubleD"
		'
		'LblTextDoubleC
		'
		resources.ApplyResources(Me.LblTextDoubleC, "LblTextDoubleC")
		Me.LblTextDoubleC.Name = "LblTextDoubleC"
		'
		'LblTextDoubleH
		'
		resources.ApplyResources(Me.LblTextDoubleH, "LblTextDoubleH")
		Me.LblTextDoubleH.Name = "LblTextDoubleH"
		'
		'LblTextDoubleDE
		'
		resources.ApplyResources(Me.LblTextDoubleDE, "LblTextDoubleDE")
		Me.LblTextDoubleDE.Name = "LblTextDoubleDE"
		'
		'LblTextDoubleDY
		'
		resources.ApplyResources(Me.LblTextDoubleDY, "LblTextDoubleDY")
		Me.LblTextDoubleDY.Name = "LblTextDoubleDY"
		'
		'LblTextDoubleLmark
		'
		resources.ApplyResources(Me.LblTextDoubleLmark, "LblTextDoubleLmark")
		Me.LblTextDoubleLmark.Name = "LblTextDoubleLmark"
		'
		'tabSingleFlexPipe
		'
		Me.tabSingleFlexPipe.Controls.Add(Me.PictureBox1)
		Me.tabSingleFlexPipe.Controls.Add(Me.CBSingleFlexPipeSerie)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel1)
		Me.tabSingleFlexPipe.Controls.Add(Me.ddSingleFlexPipeDN)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel2)
		Me.tabSingleFlexPipe.Controls.Add(Me.tbSingleFlexPipeLmark)
		Me.tabSingleFlexPipe.Controls.Add(Me.tbSingleFlexPipeH)
		Me.tabSingleFlexPipe.Controls.Add(Me.tbSingleFlexPipeDY)
		Me.tabSingleFlexPipe.Controls.Add(Me.tbSingleFlexPipeDE)
		Me.tabSingleFlexPipe.Controls.Add(Me.tbSingleFlexPipeD)
		Me.tabSingleFlexPipe.Controls.Add(Me.tbSingleFlexPipeC)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel3)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel4)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel5)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel7)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel8)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel9)
		Me.tabSingleFlexPipe.Controls.Add(Me.UltraLabel11)
		resources.ApplyResources(Me.tabSingleFlexPipe, "tabSingleFlexPipe")
		Me.tabSingleFlexPipe.Name = "tabSingleFlexPipe"
		Me.tabSingleFlexPipe.UseVisualStyleBackColor = True
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
		Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictureBox1.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.PictureBox1, "PictureBox1")
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.TabStop = False
		'
		'CBSingleFlexPipeSerie
		'
		Me.CBSingleFlexPipeSerie.BackColor = System.Drawing.SystemColors.Window
		Me.CBSingleFlexPipeSerie.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBSingleFlexPipeSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBSingleFlexPipeSerie.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CBSingleFlexPipeSerie.Items.AddRange(New Object() {resources.GetString("CBSingleFlexPipeSerie.Items"), resources.GetString("CBSingleFlexPipeSerie.Items1")})
		resources.ApplyResources(Me.CBSingleFlexPipeSerie, "CBSingleFlexPipeSerie")
		Me.CBSingleFlexPipeSerie.Name = "CBSingleFlexPipeSerie"
		'
		'UltraLabel1
		'
		resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
		Me.UltraLabel1.Name = "UltraLabel1"
		'
		'ddSingleFlexPipeDN
		'
		Me.ddSingleFlexPipeDN.BackColor = System.Drawing.SystemColors.Window
		Me.ddSingleFlexPipeDN.Cursor = System.Windows.Forms.Cursors.Default
		Me.ddSingleFlexPipeDN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ddSingleFlexPipeDN.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.ddSingleFlexPipeDN, "ddSingleFlexPipeDN")
		Me.ddSingleFlexPipeDN.Name = "ddSingleFlexPipeDN"
		'
		'UltraLabel2
		'
		resources.ApplyResources(Me.UltraLabel2, "UltraLabel2")
		Me.UltraLabel2.Name = "UltraLabel2"
		'
		'tbSingleFlexPipeLmark
		'
		resources.ApplyResources(Me.tbSingleFlexPipeLmark, "tbSingleFlexPipeLmark")
		Me.tbSingleFlexPipeLmark.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSingleFlexPipeLmark.MaskInput = "{double:2.1}"
		Me.tbSingleFlexPipeLmark.Name = "tbSingleFlexPipeLmark"
		Me.tbSingleFlexPipeLmark.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSingleFlexPipeLmark.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbSingleFlexPipeH
		'
		resources.ApplyResources(Me.tbSingleFlexPipeH, "tbSingleFlexPipeH")
		Me.tbSingleFlexPipeH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSingleFlexPipeH.MaskInput = "{double:2.1}"
		Me.tbSingleFlexPipeH.Name = "tbSingleFlexPipeH"
		Me.tbSingleFlexPipeH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSingleFlexPipeH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbSingleFlexPipeDY
		'
		resources.ApplyResources(Me.tbSingleFlexPipeDY, "tbSingleFlexPipeDY")
		Me.tbSingleFlexPipeDY.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSingleFlexPipeDY.MaskInput = "nnnn"
		Me.tbSingleFlexPipeDY.Name = "tbSingleFlexPipeDY"
		Me.tbSingleFlexPipeDY.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbSingleFlexPipeDY.ReadOnly = True
		'
		'tbSingleFlexPipeDE
		'
		resources.ApplyResources(Me.tbSingleFlexPipeDE, "tbSingleFlexPipeDE")
		Me.tbSingleFlexPipeDE.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSingleFlexPipeDE.MaskInput = "{double:4.1}"
		Me.tbSingleFlexPipeDE.Name = "tbSingleFlexPipeDE"
		Me.tbSingleFlexPipeDE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSingleFlexPipeDE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbSingleFlexPipeDE.ReadOnly = True
		'
		'tbSingleFlexPipeD
		'
		resources.ApplyResources(Me.tbSingleFlexPipeD, "tbSingleFlexPipeD")
		Me.tbSingleFlexPipeD.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSingleFlexPipeD.MaskInput = "{double:2.1}"
		Me.tbSingleFlexPipeD.Name = "tbSingleFlexPipeD"
		Me.tbSingleFlexPipeD.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSingleFlexPipeD.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbSingleFlexPipeC
		'
		resources.ApplyResources(Me.tbSingleFlexPipeC, "tbSingleFlexPipeC")
		Me.tbSingleFlexPipeC.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbSingleFlexPipeC.MaskInput = "{double:2.3}"
		Me.tbSingleFlexPipeC.MinValue = 0.001R
		Me.tbSingleFlexPipeC.Name = "tbSingleFlexPipeC"
		Me.tbSingleFlexPipeC.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbSingleFlexPipeC.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'UltraLabel3
		'
		resources.ApplyResources(Me.UltraLabel3, "UltraLabel3")
		Me.UltraLabel3.Name = "UltraLabel3"
		'
		'UltraLabel4
		'
		resources.ApplyResources(Me.UltraLabel4, "UltraLabel4")
		Me.UltraLabel4.Name = "UltraLabel4"
		'
		'UltraLabel5
		'
		resources.ApplyResources(Me.UltraLabel5, "UltraLabel5")
		Me.UltraLabel5.Name = "UltraLabel5"
		'
		'UltraLabel7
		'
		resources.ApplyResources(Me.UltraLabel7, "UltraLabel7")
		Me.UltraLabel7.Name = "UltraLabel7"
		'
		'UltraLabel8
		'
		resources.ApplyResources(Me.UltraLabel8, "UltraLabel8")
		Me.UltraLabel8.Name = "UltraLabel8"
		'
		'UltraLabel9
		'
		resources.ApplyResources(Me.UltraLabel9, "UltraLabel9")
		Me.UltraLabel9.Name = "UltraLabel9"
		'
		'UltraLabel11
		'
		resources.ApplyResources(Me.UltraLabel11, "UltraLabel11")
		Me.UltraLabel11.Name = "UltraLabel11"
		'
		'tabDoubleFlexPipe
		'
		Me.tabDoubleFlexPipe.Controls.Add(Me.CBDoubleFlexPipeSerie)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel12)
		Me.tabDoubleFlexPipe.Controls.Add(Me.ddDoubleFlexPipeDN)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel13)
		Me.tabDoubleFlexPipe.Controls.Add(Me.tbDoubleFlexPipeLmark)
		Me.tabDoubleFlexPipe.Controls.Add(Me.tbDoubleFlexPipeH)
		Me.tabDoubleFlexPipe.Controls.Add(Me.tbDoubleFlexPipeDY)
		Me.tabDoubleFlexPipe.Controls.Add(Me.tbDoubleFlexPipeDE)
		Me.tabDoubleFlexPipe.Controls.Add(Me.tbDoubleFlexPipeD)
		Me.tabDoubleFlexPipe.Controls.Add(Me.tbDoubleFlexPipeC)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel14)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel15)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel16)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel17)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel18)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel19)
		Me.tabDoubleFlexPipe.Controls.Add(Me.UltraLabel20)
		Me.tabDoubleFlexPipe.Controls.Add(Me.PictureBox2)
		resources.ApplyResources(Me.tabDoubleFlexPipe, "tabDoubleFlexPipe")
		Me.tabDoubleFlexPipe.Name = "tabDoubleFlexPipe"
		Me.tabDoubleFlexPipe.UseVisualStyleBackColor = True
		'
		'CBDoubleFlexPipeSerie
		'
		Me.CBDoubleFlexPipeSerie.BackColor = System.Drawing.SystemColors.Window
		Me.CBDoubleFlexPipeSerie.Cursor = System.Windows.Forms.Cursors.Default
		Me.CBDoubleFlexPipeSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CBDoubleFlexPipeSerie.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CBDoubleFlexPipeSerie.Items.AddRange(New Object() {resources.GetString("CBDoubleFlexPipeSerie.Items"), resources.GetString("CBDoubleFlexPipeSerie.Items1")})
		resources.ApplyResources(Me.CBDoubleFlexPipeSerie, "CBDoubleFlexPipeSerie")
		Me.CBDoubleFlexPipeSerie.Name = "CBDoubleFlexPipeSerie"
		'
		'UltraLabel12
		'
		resources.ApplyResources(Me.UltraLabel12, "UltraLabel12")
		Me.UltraLabel12.Name = "UltraLabel12"
		'
		'ddDoubleFlexPipeDN
		'
		Me.ddDoubleFlexPipeDN.BackColor = System.Drawing.SystemColors.Window
		Me.ddDoubleFlexPipeDN.Cursor = System.Windows.Forms.Cursors.Default
		Me.ddDoubleFlexPipeDN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ddDoubleFlexPipeDN.ForeColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.ddDoubleFlexPipeDN, "ddDoubleFlexPipeDN")
		Me.ddDoubleFlexPipeDN.Name = "ddDoubleFlexPipeDN"
		'
		'UltraLabel13
		'
		resources.ApplyResources(Me.UltraLabel13, "UltraLabel13")
		Me.UltraLabel13.Name = "UltraLabel13"
		'
		'tbDoubleFlexPipeLmark
		'
		resources.ApplyResources(Me.tbDoubleFlexPipeLmark, "tbDoubleFlexPipeLmark")
		Me.tbDoubleFlexPipeLmark.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoubleFlexPipeLmark.MaskInput = "{double:2.1}"
		Me.tbDoubleFlexPipeLmark.Name = "tbDoubleFlexPipeLmark"
		Me.tbDoubleFlexPipeLmark.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoubleFlexPipeLmark.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbDoubleFlexPipeH
		'
		resources.ApplyResources(Me.tbDoubleFlexPipeH, "tbDoubleFlexPipeH")
		Me.tbDoubleFlexPipeH.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoubleFlexPipeH.MaskInput = "{double:2.1}"
		Me.tbDoubleFlexPipeH.Name = "tbDoubleFlexPipeH"
		Me.tbDoubleFlexPipeH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoubleFlexPipeH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbDoubleFlexPipeDY
		'
		resources.ApplyResources(Me.tbDoubleFlexPipeDY, "tbDoubleFlexPipeDY")
		Me.tbDoubleFlexPipeDY.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoubleFlexPipeDY.MaskInput = "nnnn"
		Me.tbDoubleFlexPipeDY.Name = "tbDoubleFlexPipeDY"
		Me.tbDoubleFlexPipeDY.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbDoubleFlexPipeDY.ReadOnly = True
		'
		'tbDoubleFlexPipeDE
		'
		resources.ApplyResources(Me.tbDoubleFlexPipeDE, "tbDoubleFlexPipeDE")
		Me.tbDoubleFlexPipeDE.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoubleFlexPipeDE.MaskInput = "{double:4.1}"
		Me.tbDoubleFlexPipeDE.Name = "tbDoubleFlexPipeDE"
		Me.tbDoubleFlexPipeDE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoubleFlexPipeDE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tbDoubleFlexPipeDE.ReadOnly = True
		'
		'tbDoubleFlexPipeD
		'
		resources.ApplyResources(Me.tbDoubleFlexPipeD, "tbDoubleFlexPipeD")
		Me.tbDoubleFlexPipeD.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoubleFlexPipeD.MaskInput = "{double:2.1}"
		Me.tbDoubleFlexPipeD.Name = "tbDoubleFlexPipeD"
		Me.tbDoubleFlexPipeD.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoubleFlexPipeD.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'tbDoubleFlexPipeC
		'
		resources.ApplyResources(Me.tbDoubleFlexPipeC, "tbDoubleFlexPipeC")
		Me.tbDoubleFlexPipeC.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tbDoubleFlexPipeC.MaskInput = "{double:2.3}"
		Me.tbDoubleFlexPipeC.MinValue = 0.001R
		Me.tbDoubleFlexPipeC.Name = "tbDoubleFlexPipeC"
		Me.tbDoubleFlexPipeC.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.tbDoubleFlexPipeC.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		'
		'UltraLabel14
		'
		resources.ApplyResources(Me.UltraLabel14, "UltraLabel14")
		Me.UltraLabel14.Name = "UltraLabel14"
		'
		'UltraLabel15
		'
		resources.ApplyResources(Me.UltraLabel15, "UltraLabel15")
		Me.UltraLabel15.Name = "UltraLabel15"
		'
		'UltraLabel16
		'
		resources.ApplyResources(Me.UltraLabel16, "UltraLabel16")
		Me.UltraLabel16.Name = "UltraLabel16"
		'
		'UltraLabel17
		'
		resources.ApplyResources(Me.UltraLabel17, "UltraLabel17")
		Me.UltraLabel17.Name = "UltraLabel17"
		'
		'UltraLabel18
		'
		resources.ApplyResources(Me.UltraLabel18, "UltraLabel18")
		Me.UltraLabel18.Name = "UltraLabel18"
		'
		'UltraLabel19
		'
		resources.ApplyResources(Me.UltraLabel19, "UltraLabel19")
		Me.UltraLabel19.Name = "UltraLabel19"
		'
		'UltraLabel20
		'
		resources.ApplyResources(Me.UltraLabel20, "UltraLabel20")
		Me.UltraLabel20.Name = "UltraLabel20"
		'
		'PictureBox2
		'
		Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
		Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictureBox2.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.PictureBox2, "PictureBox2")
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.TabStop = False
		'
		'LblTextProject
		'
		Me.LblTextProject.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextProject.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextProject.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextProject, "LblTextProject")
		Me.LblTextProject.Name = "LblTextProject"
		'
		'LblTextArea
		'
		Me.LblTextArea.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextArea.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextArea.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextArea, "LblTextArea")
		Me.LblTextArea.Name = "LblTextArea"
		'
		'LblTextFromPos
		'
		Me.LblTextFromPos.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextFromPos.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextFromPos.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextFromPos, "LblTextFromPos")
		Me.LblTextFromPos.Name = "LblTextFromPos"
		'
		'LblTextToPos
		'
		Me.LblTextToPos.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextToPos.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextToPos.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextToPos, "LblTextToPos")
		Me.LblTextToPos.Name = "LblTextToPos"
		'
		'LblTextDrawingNo
		'
		Me.LblTextDrawingNo.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextDrawingNo.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextDrawingNo.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextDrawingNo, "LblTextDrawingNo")
		Me.LblTextDrawingNo.Name = "LblTextDrawingNo"
		'
		'LblTextDate
		'
		Me.LblTextDate.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextDate.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextDate, "LblTextDate")
		Me.LblTextDate.Name = "LblTextDate"
		'
		'LblTextFromStreet
		'
		Me.LblTextFromStreet.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextFromStreet.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextFromStreet.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextFromStreet, "LblTextFromStreet")
		Me.LblTextFromStreet.Name = "LblTextFromStreet"
		'
		'LblTextToStreet
		'
		Me.LblTextToStreet.BackColor = System.Drawing.SystemColors.Control
		Me.LblTextToStreet.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTextToStreet.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me.LblTextToStreet, "LblTextToStreet")
		Me.LblTextToStreet.Name = "LblTextToStreet"
		'
		'UCInputForm
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.tabPipeType)
		Me.Controls.Add(Me.LblTextToStreet)
		Me.Controls.Add(Me.LblTextFromStreet)
		Me.Controls.Add(Me.LblTextDate)
		Me.Controls.Add(Me.LblTextDrawingNo)
		Me.Controls.Add(Me.LblTextToPos)
		Me.Controls.Add(Me.LblTextFromPos)
		Me.Controls.Add(Me.LblTextArea)
		Me.Controls.Add(Me.LblTextProject)
		Me.Controls.Add(Me.LblTextCustomer)
		Me.Controls.Add(Me.tbCustomer)
		Me.Controls.Add(Me.tbProjectName)
		Me.Controls.Add(Me.tbArea)
		Me.Controls.Add(Me.tbFromPos)
		Me.Controls.Add(Me.tbToPos)
		Me.Controls.Add(Me.tbFromStreet)
		Me.Controls.Add(Me.tbToStreet)
		Me.Controls.Add(Me.tbCreationDate)
		Me.Controls.Add(Me.tbDrawingNo)
		Me.Controls.Add(Me.frameEconomy)
		Me.Controls.Add(Me.frameConstruction)
		Me.Controls.Add(Me.frameProduction)
		Me.Name = "UCInputForm"
		CType(Me.picSinglePipe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picDoublePipe, System.ComponentModel.ISupportInitialize).EndInit()
		Me.frameConstruction.ResumeLayout(False)
		Me.frameProduction.ResumeLayout(False)
		Me.frameEconomy.ResumeLayout(False)
		Me.frameEconomy.PerformLayout()
		Me.tabPipeType.ResumeLayout(False)
		Me.tabSinglePipe.ResumeLayout(False)
		Me.tabSinglePipe.PerformLayout()
		CType(Me.tbSinglePipeLmark, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSinglePipeH, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSinglePipeDY, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSinglePipeDE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSinglePipeD, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSinglePipeC, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabDoublePipe.ResumeLayout(False)
		Me.tabDoublePipe.PerformLayout()
		CType(Me.tbDoublePipeLmark, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoublePipeH, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoublePipeDY, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoublePipeDE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoublePipeD, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoublePipeC, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabSingleFlexPipe.ResumeLayout(False)
		Me.tabSingleFlexPipe.PerformLayout()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSingleFlexPipeLmark, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSingleFlexPipeH, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSingleFlexPipeDY, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSingleFlexPipeDE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSingleFlexPipeD, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbSingleFlexPipeC, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabDoubleFlexPipe.ResumeLayout(False)
		Me.tabDoubleFlexPipe.PerformLayout()
		CType(Me.tbDoubleFlexPipeLmark, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoubleFlexPipeH, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoubleFlexPipeDY, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoubleFlexPipeDE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoubleFlexPipeD, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbDoubleFlexPipeC, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
