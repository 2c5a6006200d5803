Partial Class FrmMainWin99

    ''' <summary>
    ''' Releases this machine's registration after a confirmation: what registration saved
    ''' (ORDERNUMBER, KEYCODE, Installtype) is deleted from both stores, so the next start is an
    ''' evaluation install. The program then closes.
    ''' </summary>
    Private Sub mnuTransferLicense_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuTransferLicense.Click
        Dim sVersion As String = Get_sVersion()
        Dim sKey As String
        If MsgBox("This releases the license on this computer so that it can be registered on another one." & Chr(13) & "The program then closes, and on this computer it runs as an evaluation copy." & Chr(13) & Chr(13) & "Release the license?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, msgtitle & "Transfer License") <> MsgBoxResult.Yes Then Exit Sub
        ' DeleteBSSetting removes the machine-wide value; DeleteSetting the per-user copy that
        ' GetBSSetting reads first. A value that is not there is skipped.
        On Error Resume Next
        For Each sKey In New String() {"ORDERNUMBER", "KEYCODE", "Installtype"}
            DeleteBSSetting(sVersion, "Preferences", sKey)
            DeleteSetting(sVersion, "Preferences", sKey)
        Next
        On Error GoTo 0
        MsgBox("The license has been released from this computer.", MsgBoxStyle.Information, msgtitle & "Transfer License")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Registration from the menu through the Unregistered License Form. Quitting there closes the
    ''' program; a registration takes effect at the next start, when the licence is checked.
    ''' </summary>
    Private Sub mnuRegister_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuRegister.Click
        Dim sInstallType As String = gsInstallType
        gbCloseTheAPP = False
        frmTIMEBASED.ShowDialog()
        If gbCloseTheAPP Then
            Me.Close()
        ElseIf gsInstallType <> sInstallType Then
            MsgBox("Restart the program to finish the registration.", MsgBoxStyle.Information, msgtitle & "Registration")
        End If
    End Sub

End Class
