Partial Class UCInputForm
    Inherits System.Windows.Forms.UserControl

    Public WithEvents CBSingePipeSerie As System.Windows.Forms.ComboBox
    Public WithEvents picSinglePipe As System.Windows.Forms.PictureBox
    Public WithEvents ddDoublePipeDN As System.Windows.Forms.ComboBox
    Public WithEvents picDoublePipe As System.Windows.Forms.PictureBox
    Public WithEvents tbCustomer As System.Windows.Forms.TextBox
    Public WithEvents tbProjectName As System.Windows.Forms.TextBox
    Public WithEvents tbArea As System.Windows.Forms.TextBox
    Public WithEvents tbFromPos As System.Windows.Forms.TextBox
    Public WithEvents tbToPos As System.Windows.Forms.TextBox
    Public WithEvents tbFromStreet As System.Windows.Forms.TextBox
    Public WithEvents tbToStreet As System.Windows.Forms.TextBox
    Public WithEvents tbCreationDate As System.Windows.Forms.TextBox
    Public WithEvents tbDrawingNo As System.Windows.Forms.TextBox
    Public WithEvents frameConstruction As System.Windows.Forms.GroupBox
    Public WithEvents CBMy50 As System.Windows.Forms.ComboBox
    Public WithEvents CBPentanQuantity As System.Windows.Forms.ComboBox
    Public WithEvents LblTextHeatConductivity As System.Windows.Forms.Label
    Public WithEvents LblTextPentanAmount As System.Windows.Forms.Label
    Public WithEvents frameProduction As System.Windows.Forms.GroupBox
    Public WithEvents CBTout As System.Windows.Forms.ComboBox
    Public WithEvents CBTin As System.Windows.Forms.ComboBox
    Public WithEvents CBTOutdoor As System.Windows.Forms.ComboBox
    Public WithEvents LblTextTOut As System.Windows.Forms.Label
    Public WithEvents LblTextTIn As System.Windows.Forms.Label
    Public WithEvents LblTextToutdoor As System.Windows.Forms.Label
    Public WithEvents frameEconomy As System.Windows.Forms.GroupBox
    Public WithEvents TBEnergyPrice As System.Windows.Forms.TextBox
    Public WithEvents CBLifeSpan As System.Windows.Forms.ComboBox
    Public WithEvents CBIntrest As System.Windows.Forms.ComboBox
    Public WithEvents CBEnergiprisUtv As System.Windows.Forms.ComboBox
    Public WithEvents LblTextLifespan As System.Windows.Forms.Label
    Public WithEvents LblTextIntrest As System.Windows.Forms.Label
    Public WithEvents LblTextEnergyPriceDevelopment As System.Windows.Forms.Label
    Public WithEvents LblTextEnergyPrice As System.Windows.Forms.Label
    Public WithEvents LblTextCustomer As System.Windows.Forms.Label
End Class
