Friend Class frmCSTSettings
    Inherits System.Windows.Forms.Form

    ' The opener reads Tag after ShowDialog: 1 means OK, anything else a cancel.
    Private Sub cmdOK_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdOK.Click
        Me.Tag = 1
        Me.Hide()
    End Sub

    Private Sub cmdCancel_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdCancel.Click
        Me.Tag = 0
        Me.Hide()
    End Sub
End Class
