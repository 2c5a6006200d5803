''' <summary>
''' First-time tips, shown at start while NoOneTime is "1" and no attorney name is stored.
''' </summary>
Friend Class frmFirstTime
    Inherits System.Windows.Forms.Form

    Private Sub OKButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
