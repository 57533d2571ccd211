' Stand-in for the Infragistics UltraLabel control, which no package registry serves: a plain Label.
Namespace Infragistics.Win.Misc
    Public Class UltraLabel
        Inherits System.Windows.Forms.Label
    End Class
End Namespace
