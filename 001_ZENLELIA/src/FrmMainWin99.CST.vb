Partial Class FrmMainWin99

    ''' <summary>
    ''' Open from Alvotra Online: signs in with the saved CSTLogin/CSTPWD or the credentials dialog,
    ''' fetches the user's case list and shows it (LoadCSTCaseList, whose Open imports the chosen
    ''' case). A refused sign-in clears the saved credentials and gets one more try.
    ''' </summary>
    Private Sub mnuCST_Click(eventSender As Object, eventArgs As EventArgs) Handles mnuCST.Click
        Dim szUser As String, szPass As String
        Dim Post(1, 2) As String
        Dim azArray(0) As String
        Dim azHeaders(0) As String
        Dim SendType As String
        Dim sUnEncodedPostData As String
        Dim sURL As String
        Dim bRetry As Boolean
        Dim frmS As frmCSTSettings

        szUser = GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTLogin", "")
        szPass = GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTPWD", "")

retryLogin:
        If szUser = "" Or szPass = "" Then
            frmS = New frmCSTSettings
            frmS.Label5.Text = "Credentials for Opening FROM Alvotra Online"
            frmS.ShowDialog()
            If CDbl(frmS.Tag) <> 1 Then
                frmS.Close()
                Exit Sub
            End If
            szUser = frmS.txtLogin.Text
            szPass = frmS.txtPass.Text
            frmS.Close()
        End If

        Post(1, 1) = "cstpassword"
        Post(1, 2) = szPass
        SendType = 0
        sUnEncodedPostData = ""
        sURL = GARVANEX_Utilities.GetCSTServer() & "getcstcaselist.asp?username=" & szUser

        If Not GARVANEX_Utilities.GetCSTData(sURL, szUser, Post, azArray, azHeaders, SendType, sUnEncodedPostData) OrElse SendType <> "1" Then
            SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTLogin", "")
            SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTPWD", "")
            If bRetry = True Then
                MsgBox("Invalid Username or Password.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid")
                Exit Sub
            End If
            bRetry = True
            MsgBox("Invalid Username or Password - you'll get one more try.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid")
            szUser = ""
            szPass = ""
            GoTo retryLogin
        End If

        SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTLogin", szUser)
        SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTPWD", szPass)

        ' Shows the list (only this state's cases) or says the user has none.
        CSTIntegration.LoadCSTCaseList(azArray, azHeaders, szUser, szPass)
        ' The list closes itself with Hide; Mono then leaves the windows that the dialog disabled
        ' disabled, so they are enabled again here.
        For Each fOpen As Form In Application.OpenForms
            fOpen.Enabled = True
        Next
        SetCSTCaseNameVisibility()
    End Sub

    Private Sub mnuCSTHelp_Click(eventSender As Object, eventArgs As EventArgs) Handles mnuCSTHelp.Click
        frmCSTHelp.ShowDialog()
    End Sub

End Class
