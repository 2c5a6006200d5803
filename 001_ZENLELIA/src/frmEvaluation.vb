''' <summary>
''' The evaluation instructions, shown at start on an EVALUATION install.
''' </summary>
Friend Class frmEvaluation
    Inherits System.Windows.Forms.Form

    Private Sub OKButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
