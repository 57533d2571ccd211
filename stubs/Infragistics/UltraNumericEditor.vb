' Stand-in for the Infragistics UltraNumericEditor control, which no package registry serves:
' a TextBox whose Value is the number in its text. Masks and the minimum are kept, not enforced.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinMaskedEdit
    Public Enum MaskMode
        Raw
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer]
        [Double]
    End Enum

    Public Class UltraNumericEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler

        Public Property MinValue As Object
        Public Property MaskInput As String
        Public Property MaskDisplayMode As Infragistics.Win.UltraWinMaskedEdit.MaskMode
        Public Property NumericType As NumericType
        Public Property PromptChar As Char

        ''' <summary>The number in the text, or Nothing while the text is empty.</summary>
        Public Property Value As Object
            Get
                If Text.Trim() = "" Then Return Nothing
                Return CDbl(Text)
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", CDbl(value).ToString())
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
