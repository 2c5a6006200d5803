''' <summary>
''' Asks for the order number and key code (ReadXENThinClientSettingsFile reads txtOrderNumber and
''' txtKeyCode after the dialog). Cancel sets gbCloseTheAPP, on which the program closes.
''' </summary>
Friend Class frmRegCodeEntry
    Inherits System.Windows.Forms.Form

    Private Sub cmdOK_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdCancel.Click
        gbCloseTheAPP = True
        Me.Close()
    End Sub
End Class
