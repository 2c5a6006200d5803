''' <summary>
''' Chooses the folder of case files (the default file location of Options). OK keeps it as
''' Def_file_locs through save_File_Loc_prefs, ending in the backslash the code joins file names
''' with, and shows it in Options; Cancel keeps the folder as it was.
''' </summary>
Friend Class frmDef_Dir
	Inherits System.Windows.Forms.Form

	Private Sub frmDef_Dir_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
		txtDir.Text = GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\")
	End Sub

	Private Sub cmdBrowse_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdBrowse.Click
		Dim dlg As New FolderBrowserDialog
		dlg.Description = "Folder of case files"
		dlg.SelectedPath = txtDir.Text
		If dlg.ShowDialog() = DialogResult.OK Then
			txtDir.Text = dlg.SelectedPath
		End If
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdOK.Click
		Dim sDir As String = Trim(txtDir.Text)
		If sDir = "" Or Not IO.Directory.Exists(sDir) Then
			MsgBox("The folder """ & sDir & """ does not exist.", MsgBoxStyle.Exclamation, "Default File Location")
			txtDir.Focus()
			Exit Sub
		End If
		' Default.KS8 and the case files are joined straight onto this folder.
		If Not (sDir.EndsWith("\") Or sDir.EndsWith("/")) Then
			sDir = sDir & "\"
		End If
		save_File_Loc_prefs(sDir, EVTADOREgSettings.GetAppPath())
		' Options' Save writes its own copy of the folder back, so it must show the new one.
		frmOptions.Def_directory.Text = sDir
		Me.Close()
	End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
End Class
