''' <summary>
''' Unregistered License Form, shown by Main for TIMEBASED and EVALUATION installs and from the
''' Register menu: continue evaluating, register, or quit.
''' </summary>
Friend Class frmTIMEBASED
    Inherits System.Windows.Forms.Form

    Private Sub cmdContinue_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdContinue.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' ReadXENThinClientSettingsFile asks for the order number and key code when none is stored and
    ''' checks them against the key file beside the program. Only then is the copy registered
    ''' (gsInstallType changes, and Main checks the licence again); otherwise the user is told.
    ''' </summary>
    Private Sub cmdRegister_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdRegister.Click
        If ReadXENThinClientSettingsFile() Then
            SaveBSSetting(Get_sVersion(), "Preferences", "Installtype", cSTANDALONETYPE)
            gsInstallType = GetTextOfInstallType(cSTANDALONETYPE)
            MsgBox("This copy of the program is now registered.", MsgBoxStyle.Information, msgtitle & "Registration")
            Me.Close()
        Else
            MsgBox("The order number and key code could not be verified, so this copy was not registered." & Chr(13) & "Check both, or contact technical support at techsupport@calcsoftware.example or (555) 010-0100.", MsgBoxStyle.Exclamation, msgtitle & "Registration refused")
        End If
    End Sub

    Private Sub cmdQuit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdQuit.Click
        gbCloseTheAPP = True
        Me.Close()
    End Sub
End Class
