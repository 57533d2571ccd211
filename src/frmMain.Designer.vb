<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileSeparator As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMode As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOrderForm As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCalculation As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tabMain As System.Windows.Forms.TabControl
    Public WithEvents tabInput As System.Windows.Forms.TabPage
    Public WithEvents tabHeatLoss As System.Windows.Forms.TabPage
    Public WithEvents tabAnalysis As System.Windows.Forms.TabPage
    Public WithEvents tabEconomy As System.Windows.Forms.TabPage
    Friend WithEvents InputForm As EkoDim.UCInputForm
    Friend WithEvents HeatLoss As EkoDim.UCHeatLoss
    Friend WithEvents AnalysisReport As EkoDim.UCAnalysisReport
    Friend WithEvents EconomyReport As EkoDim.UCEconomyReport
    Public WithEvents DialogOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents DialogSave As System.Windows.Forms.SaveFileDialog
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderForm = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCalculation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.tabInput = New System.Windows.Forms.TabPage
        Me.InputForm = New EkoDim.UCInputForm
        Me.tabHeatLoss = New System.Windows.Forms.TabPage
        Me.HeatLoss = New EkoDim.UCHeatLoss
        Me.tabAnalysis = New System.Windows.Forms.TabPage
        Me.AnalysisReport = New EkoDim.UCAnalysisReport
        Me.tabEconomy = New System.Windows.Forms.TabPage
        Me.EconomyReport = New EkoDim.UCEconomyReport
        Me.DialogOpen = New System.Windows.Forms.OpenFileDialog
        Me.DialogSave = New System.Windows.Forms.SaveFileDialog
        Me.MainMenu.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tabInput.SuspendLayout()
        Me.tabHeatLoss.SuspendLayout()
        Me.tabAnalysis.SuspendLayout()
        Me.tabEconomy.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuMode, Me.mnuHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(784, 24)
        Me.MainMenu.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuSave, Me.mnuSaveAs, Me.mnuFileSeparator, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&Arkiv"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Text = "&Ny"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Text = "&Öppna..."
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Text = "&Spara"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Text = "Spara &som..."
        '
        'mnuFileSeparator
        '
        Me.mnuFileSeparator.Name = "mnuFileSeparator"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "&Avsluta"
        '
        'mnuMode
        '
        Me.mnuMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOrderForm, Me.mnuCalculation})
        Me.mnuMode.Name = "mnuMode"
        Me.mnuMode.Text = "&Läge"
        '
        'mnuOrderForm
        '
        Me.mnuOrderForm.Checked = True
        Me.mnuOrderForm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderForm.Name = "mnuOrderForm"
        Me.mnuOrderForm.Text = "&Beställning"
        '
        'mnuCalculation
        '
        Me.mnuCalculation.Name = "mnuCalculation"
        Me.mnuCalculation.Text = "B&eräkning"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Hjälp"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Text = "&Om EkoDim..."
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabInput)
        Me.tabMain.Controls.Add(Me.tabHeatLoss)
        Me.tabMain.Controls.Add(Me.tabAnalysis)
        Me.tabMain.Controls.Add(Me.tabEconomy)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 24)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(784, 656)
        Me.tabMain.TabIndex = 1
        '
        'tabInput
        '
        Me.tabInput.AutoScroll = True
        Me.tabInput.Controls.Add(Me.InputForm)
        Me.tabInput.Name = "tabInput"
        Me.tabInput.Text = "Indata"
        Me.tabInput.UseVisualStyleBackColor = True
        '
        'InputForm
        '
        Me.InputForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputForm.Name = "InputForm"
        '
        'tabHeatLoss
        '
        Me.tabHeatLoss.AutoScroll = True
        Me.tabHeatLoss.Controls.Add(Me.HeatLoss)
        Me.tabHeatLoss.Name = "tabHeatLoss"
        Me.tabHeatLoss.Text = "Värmeförlust"
        Me.tabHeatLoss.UseVisualStyleBackColor = True
        '
        'HeatLoss
        '
        Me.HeatLoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeatLoss.Name = "HeatLoss"
        '
        'tabAnalysis
        '
        Me.tabAnalysis.AutoScroll = True
        Me.tabAnalysis.Controls.Add(Me.AnalysisReport)
        Me.tabAnalysis.Name = "tabAnalysis"
        Me.tabAnalysis.Text = "Analys"
        Me.tabAnalysis.UseVisualStyleBackColor = True
        '
        'AnalysisReport
        '
        Me.AnalysisReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnalysisReport.Name = "AnalysisReport"
        '
        'tabEconomy
        '
        Me.tabEconomy.AutoScroll = True
        Me.tabEconomy.Controls.Add(Me.EconomyReport)
        Me.tabEconomy.Name = "tabEconomy"
        Me.tabEconomy.Text = "Ekonomi"
        Me.tabEconomy.UseVisualStyleBackColor = True
        '
        'EconomyReport
        '
        Me.EconomyReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EconomyReport.Name = "EconomyReport"
        '
        'DialogOpen
        '
        Me.DialogOpen.Filter = "Beräkningar|*.ed3|Alla filer|*.*"
        '
        'DialogSave
        '
        Me.DialogSave.DefaultExt = "ed3"
        Me.DialogSave.Filter = "Beräkningar|*.ed3|Alla filer|*.*"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 680)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.MainMenu)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EkoDim"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.tabInput.ResumeLayout(False)
        Me.tabHeatLoss.ResumeLayout(False)
        Me.tabAnalysis.ResumeLayout(False)
        Me.tabEconomy.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
