Partial Class UCInputForm
    Inherits System.Windows.Forms.UserControl

    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents CBManufacturingModel As System.Windows.Forms.ComboBox
    Public WithEvents LblTextManufactoringModel As System.Windows.Forms.Label

End Class
