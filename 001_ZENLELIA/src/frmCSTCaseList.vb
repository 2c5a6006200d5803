' Shows a grid of online cases and opens the one the user picks, by either the Open button or a
' double-click. Column 1 of the selected row supplies the case ID. OpenCSTCase first authenticates
' with the user name and password held in two labels, falling back to a credentials dialog. It
' then requests the case data and passes the returned arrays to the importer. After a successful
' import the form refreshes the case-name display and the file list, then hides. Column widths are
' saved to settings whenever they change.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmCSTCaseList
	Inherits System.Windows.Forms.Form

	Private Sub Command1_Click(eventSender As Object, eventArgs As EventArgs) Handles Command1.Click
		Me.Hide()
	End Sub
	
	Private Sub Command2_Click(eventSender As Object, eventArgs As EventArgs) Handles Command2.Click
		
		On Error GoTo ErrHandler
		' Column 1 holds the case ID; setting Col and then Row selects the cell whose Text is read
		' below.
		fpSpread1.Col = 1
		If fpSpread1.ActiveRow > 0 Then 
			fpSpread1.Row = fpSpread1.ActiveRow
			If IsNumeric(fpSpread1.Text) Then 
				Dim nID As Integer = fpSpread1.Text
				Label2.Visible = True
				' The extra parentheses pass a copy of nID, so the ByRef parameter of OpenCSTCase
				' cannot change it.
				If OpenCSTCase((nID)) Then 
					Call GARVANEX_KS_Utilities.SetCSTCaseNameVisibility()
					
					Call GARVANEX_Utilities.filelistmanage("")
					
					Me.Hide()
				Else
					MsgBox("Case did not open" & vbNewLine & "Try again or contact Alvotra Software Tech support.", MsgBoxStyle.Exclamation, "Error")
				End If
			Else 
				MsgBox("Select a case and then click to open it!", MsgBoxStyle.Exclamation, "Open Case From Alvotra Online")
			End If
		Else 
			MsgBox("Select a case and then click to open it!", MsgBoxStyle.Exclamation, "Open Case From Alvotra Online")
		End If
		Exit Sub
		
' Any runtime error ends the handler with no message and leaves the form showing.
ErrHandler: 
	End Sub
	
	Private Sub fpSpread1_ColWidthChange(eventSender As Object, eventArgs As AxFPSpreadADO._DSpreadEvents_ColWidthChangeEvent) Handles fpSpread1.ColWidthChange
        ' One setting is stored per column, keyed like "FPSpread1-3" for column 3, under the
        ' "CSTCaseList" section.
        SaveSetting(GARVANEX_Utilities.Get_sVersion, "CSTCaseList", "FPSpread1" & "-" & eventArgs.col1, fpSpread1.ColWidth(eventArgs.col1))
	End Sub
	
	Private Sub fpSpread1_DblClick(eventSender As Object, eventArgs As AxFPSpreadADO._DSpreadEvents_DblClickEvent) Handles fpSpread1.DblClick
		On Error GoTo ErrHandler
		' A double-click reuses the Open button's logic on the active row.
		Call Command2_Click(Command2, New System.EventArgs())
		Exit Sub
ErrHandler: 
	End Sub
	
	Function OpenCSTCase(ByRef nCaseID As Integer) As Boolean
		On Error GoTo ErrHandler
		
        Dim szUser As String
        Dim szPass As String
        Dim nResponse As Integer
		
		Dim azarray(0) As String
		Dim azHeaders(0) As String
		Dim sUnEncodedPostData As String
		Dim sURL As String
		
		OpenCSTCase = False
		
		' bRetry marks that one attempt has already failed, so a second failure ends the function
		' instead of looping again.
		Dim bRetry As Boolean
		
retryLogin: 
        szUser = lblUSER.Text
        szPass = lblPWD.Text
		If szPass = "" Or szUser = "" Then
			GoTo NoValLogin
		End If
		
		Dim Post(1, 2) As String
		Post(1, 1) = "cstpassword"
		Post(1, 2) = szPass
		
		Dim SendType As String
		' GetCSTData is expected to set SendType, and "1" is read as success afterwards.
		SendType = 0
		
		sURL = GARVANEX_Utilities.GetCSTServer() & "getcstauth.asp?username=" & szUser
		
		' First page hit - authenticates user
		If GARVANEX_Utilities.GetCSTData(sURL, szUser, Post, azarray, azHeaders, SendType, sUnEncodedPostData) Then
			' A SendType of "1" means accepted; any other value clears the saved login and asks for
			' it again.
			If SendType <> "1" Then
				SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTLogin", "")
				lblUSER.Text = ""
				SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTPWD", "")
				lblPWD.Text = ""
				' The labels are now empty, so the jump back reaches the empty check and opens the
				' credentials dialog.
				bRetry = True
				GoTo retryLogin
			Else 'OK
				GoTo Openit
			End If
		Else 
            ' USer/pass is bad
            SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTLogin", "")
            lblUSER.Text = ""
            SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CSTPWD", "")
            lblPWD.Text = ""
            ' On the second rejection the function gives up and returns False.
            If bRetry = True Then
                nResponse = MsgBox("Invalid Username or Password.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid")
                Exit Function
            End If
            bRetry = True
            nResponse = MsgBox("Invalid Username or Password - you'll get one more try.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid")
            GoTo retryLogin
		End If
		
NoValLogin: 
		Dim frmS As New frmCSTSettings
retryNow: 
		frmS.Label5.Text = "Credentials for Opening FROM Alvotra Online"
		frmS.ShowDialog()
		' A Tag of 1 means the dialog was confirmed; otherwise answering No to the cancel prompt
		' shows the dialog again.
		If CDbl(frmS.Tag) <> 1 Then 
			nResponse = MsgBox("Cancel Open from Alvotra Online?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Cancel?")
			If nResponse = vbYes Then frmS.Dispose() : Exit Function
			GoTo retryNow
		End If
		
		szUser = frmS.txtLogin.Text
		szPass = frmS.txtPass.Text
		
		frmS.Close()
		frmS.Dispose()
		
Openit: 
		' The arrays and post data are reset so nothing from the authentication call carries into
		' the case request.
		ReDim azarray(0)
		ReDim azHeaders(0)
		ReDim Post(1, 2)
		Post(1, 1) = "cstpassword"
		Post(1, 2) = szPass
		
		SendType = 0
		sUnEncodedPostData = ""
		' For user "jo" and case 42 this builds "…getcstcasedata.asp?username=jo&caseid=42".
		sURL = GARVANEX_Utilities.GetCSTServer() & "getcstcasedata.asp?username=" & szUser & "&caseid=" & nCaseID
		If GARVANEX_Utilities.GetCSTData(sURL, szUser, Post, azarray, azHeaders, SendType, sUnEncodedPostData) Then
			If SendType = "1" Then
				' got the case OK
				If UBound(azarray) > 6 Then
					If CSTIntegration.ImportCSTCaseData(azarray, azHeaders) = True Then
						OpenCSTCase = True
					End If
				Else
					MsgBox("There is no case data for this case.", vbInformation + vbOKOnly, "Open from Alvotra Online")
				End If
				
			Else
                MsgBox("Invalid user login - action canceled", vbInformation + vbOKOnly, "Open From Alvotra Online")
            End If
        Else
            MsgBox("Invalid user login - action canceled", vbInformation + vbOKOnly, "Open From Alvotra Online")
        End If

CloseSub: 
		
		Exit Function
		
ErrHandler: 
		' The error text is shown, and Resume then returns the current result, which is False
		' unless the import already succeeded.
		MsgBox(Err.Description)
		Resume CloseSub
	End Function


	Private Sub frmCSTCaseList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
