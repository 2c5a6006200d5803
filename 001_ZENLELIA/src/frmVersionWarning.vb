' Lets the user choose which of MOTHERLABEL and FATHERLABEL on FrmMainWin99 moves to the
' PETITIONER row, with the other going to the RESPONDENT row, then passes the chosen label's text
' as PETITIONERLABEL to ResetFieldInF1Book and closes.
Option Strict Off
Option Explicit On

Friend Class frmVersionWarning
	Inherits System.Windows.Forms.Form


   Private Sub frmVersionWarning_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
      Combo1.SelectedIndex = 0
   End Sub
	
	Private Sub OKButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles OKButton.Click
		' A failing step is skipped, so the form still closes.
		On Error Resume Next
		Dim sName As String
		Dim sVal As String
		
		If Me.Combo1.SelectedIndex = 0 Then
			FrmMainWin99.MOTHERLABEL.Top = FrmMainWin99.PETITIONER.Top
			FrmMainWin99.FATHERLABEL.Top = FrmMainWin99.RESPONDENT.Top
			sName = "PETITIONERLABEL"
			sVal = FrmMainWin99.MOTHERLABEL.Text
			GARVANEX_Utilities.ResetFieldInF1Book(sName, sVal, False)
		Else
			FrmMainWin99.MOTHERLABEL.Top = FrmMainWin99.RESPONDENT.Top
			FrmMainWin99.FATHERLABEL.Top = FrmMainWin99.PETITIONER.Top
			sName = "PETITIONERLABEL"
			sVal = FrmMainWin99.FATHERLABEL.Text
			GARVANEX_Utilities.ResetFieldInF1Book(sName, sVal, False)
		End If
		Me.Close()
	End Sub
End Class
