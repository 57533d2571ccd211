Partial Class UCInputForm
    Inherits System.Windows.Forms.UserControl

    Public WithEvents CBSinglePipeDN As System.Windows.Forms.ComboBox
    Public WithEvents LblTextProject As System.Windows.Forms.Label
    Public WithEvents LblTextArea As System.Windows.Forms.Label
    Public WithEvents LblTextFromPos As System.Windows.Forms.Label
    Public WithEvents LblTextToPos As System.Windows.Forms.Label
    Public WithEvents LblTextDrawingNo As System.Windows.Forms.Label
    Public WithEvents LblTextDate As System.Windows.Forms.Label
    Public WithEvents LblTextFromStreet As System.Windows.Forms.Label
    Public WithEvents LblTextToStreet As System.Windows.Forms.Label
    Public WithEvents CBDoublePipeSerie As System.Windows.Forms.ComboBox
    Public WithEvents CBSingleFlexPipeSerie As System.Windows.Forms.ComboBox
    Public WithEvents ddSingleFlexPipeDN As System.Windows.Forms.ComboBox
    Public WithEvents CBDoubleFlexPipeSerie As System.Windows.Forms.ComboBox
    Public WithEvents ddDoubleFlexPipeDN As System.Windows.Forms.ComboBox
End Class
