' Keeps autosave preferences in the application's stored settings, under the sVersion application
' name and the Preferences section, and copies the status and interval into module globals.
' SetGlobalAutoSaveVars loads those globals, stamps the current time and calls SetautoSaveTimer.
' DoAutoSave then adds the interval in minutes to that stamp and compares the result with the
' clock. Once a save is due and a current file is recorded, it either prompts or saves directly,
' depending on the notify setting.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module modAutoSave
	Public gbAUTOSAVE As Boolean
	Public glAUTOSAVEINTERVAL As Integer
	Public gdLASTAUTOSAVETIME As Date
	
	Public Function GetAutoSaveStatus(ByRef sVersion As String) As Boolean
		On Error GoTo L0
		Dim bAS As Boolean
		Dim sAS As Integer
		bAS = False
		' The stored text is converted to Integer, so any nonzero number means on, and text that
		' is not a number jumps to L0 and gives False.
		sAS = GetSetting(sVersion, "Preferences", "AutoSaveStatus", 0)
		If sAS Then
			bAS = True
		End If
		GetAutoSaveStatus = bAS
		Exit Function
L0: 
		GetAutoSaveStatus = False
	End Function
	
	Public Function GetAutoSaveInterval(ByRef sVersion As String) As Integer
		On Error GoTo L0
		Dim sAS As Integer
		Dim lAS As Integer
		lAS = 10
		
		sAS = GetSetting(sVersion, "Preferences", "AutoSaveInterval", 10)
		If IsNumeric(sAS) Then
			lAS = sAS
		End If
		GetAutoSaveInterval = lAS
		Exit Function
L0: 
		GetAutoSaveInterval = 10
		
	End Function
	
	Public Sub SetGlobalAutoSaveVars(ByRef sVersion As String)
		On Error GoTo L0
		
		gbAUTOSAVE = GetAutoSaveStatus(sVersion)
		glAUTOSAVEINTERVAL = GetAutoSaveInterval(sVersion)
		gdLASTAUTOSAVETIME = VB.Now
		GARVANEX_KS_Utilities.SetautoSaveTimer()
		
		Exit Sub
L0: 
		gbAUTOSAVE = False
		glAUTOSAVEINTERVAL = 10
		GARVANEX_KS_Utilities.SetautoSaveTimer()
	End Sub
	
	Public Sub SaveAutoSaveStatus(ByRef sVersion As String, ByRef bStatus As Boolean)
		On Error GoTo L0
		Dim vAS As Object
		If bStatus Then
			vAS = 1
		Else
			vAS = 0
		End If
		SaveSetting(sVersion, "Preferences", "AutoSaveStatus", CStr(vAS))
		
		Exit Sub
L0:
	End Sub
	
	Public Sub SaveAutoSaveInterval(ByRef sVersion As String, ByRef lInterval As Integer)
		On Error GoTo L0
		
		SaveSetting(sVersion, "Preferences", "AutoSaveInterval", CStr(lInterval))
		
		Exit Sub
L0:
	End Sub
	
	Public Sub SaveAutoSaveNotify(ByRef sVersion As String, ByRef lNotify As Short)
		On Error GoTo L0
		
		SaveSetting(sVersion, "Preferences", "AutoSaveNotify", CStr(lNotify))
		
		Exit Sub
L0:        
    End Sub
	
	Public Function GetAutoSaveNotify(ByRef sVersion As String) As Integer
		
		Dim sAS As Integer
		Dim lAS As Integer
		
		sAS = GetSetting(sVersion, "Preferences", "AutoSaveNotify", 1)
		If IsNumeric(sAS) Then
			lAS = sAS
		End If
		GetAutoSaveNotify = lAS
	End Function
	
	
	Public Sub DoAutoSave(ByRef sVersion As String)
		
		Dim vDefault As Object
		' With a 10-minute interval and a last save at 09:00, every call before 09:10 returns
		' here.
		If DateAdd(Microsoft.VisualBasic.DateInterval.Minute, glAUTOSAVEINTERVAL, gdLASTAUTOSAVETIME) > VB.Now Then Exit Sub
		
		If GetSetting(sVersion, "FILELIST", "Currentfile", vDefault) = "" Then
			Exit Sub
		End If
		
		
		' Only a stored "0" skips the prompt, and then the file is saved under its current name.
		If GetSetting(sVersion, "Preferences", "AutoSaveNotify", 1) <> "0" Then
			
			
			' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the Yes/No/Cancel button set;
			' DefaultButton3 makes Cancel the default, and Cancel matches no case.
			Select Case VB.MsgBox("Chose an Autosave option?" & vbCrLf & "   YES = save as the current name" & vbCrLf & "   NO = save as another name" & vbCrLf & "   CANCEL = do not autosave", MsgBoxStyle.DefaultButton3 Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore, "AutoSave Notification")
				Case MsgBoxResult.Yes
					GARVANEX_KS_Utilities.SaveCurrentFile(True)
				Case MsgBoxResult.No
					GARVANEX_KS_Utilities.SaveCurrentFile(False)
			End Select
		Else
			GARVANEX_KS_Utilities.SaveCurrentFile(True)
		End If
		
		' This line is also reached after Cancel, so declining waits a full interval before asking
		' again.
		gdLASTAUTOSAVETIME = VB.Now
		
	End Sub
End Module
