''' <summary>
''' A short start-up note, shown modeless over the main window at the end of Main.
''' </summary>
Friend Class frmStartUpForm
    Inherits System.Windows.Forms.Form

    Private Sub cmdClose_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
