''' <summary>
''' Dialog form that closes itself when its OK button is clicked.
''' </summary>
Friend Class frmAbout
    Inherits System.Windows.Forms.Form

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
