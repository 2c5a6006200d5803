Partial Class FrmMainWin99

    ''' <summary>
    ''' New case: after the save-changes prompt, the case starts from the defaults file.
    ''' </summary>
    Private Sub mnuFileNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileNew.Click, tbNew.Click
        openfile(GetSetting(Get_sVersion(), "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\") & "Default." & gsVersion & "8", 1)
    End Sub

    ''' <summary>
    ''' Open: the user picks a case file in the default folder; openfile asks to save a modified
    ''' case first.
    ''' </summary>
    Private Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Click, tbOpen.Click
        CommonDialog1Open.Filter = "All Files (*.*)|*.*|" & gsVersion & "GARVANEX Files (*." & gsVersion & "8)|*." & gsVersion & "8"
        CommonDialog1Open.FilterIndex = 2
        CommonDialog1Open.InitialDirectory = GetSetting(Get_sVersion(), "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\")
        CommonDialog1Open.FileName = ""
        If CommonDialog1Open.ShowDialog(Me) = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        openfile(CommonDialog1Open.FileName, 1)
    End Sub

    ''' <summary>
    ''' Save: a case with a file is saved under it; a new case asks for a name (savefile).
    ''' </summary>
    Private Sub mnuFileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Click, tbSave.Click
        savefile(GetSetting(Get_sVersion(), "FILELIST", "Currentfile", "") <> "", 0)
        If Not gbSaveCancelled And GetSetting(Get_sVersion(), "Preferences", "InformOnSave", 0) = 1 Then
            MsgBox("Save Complete!", MsgBoxStyle.OkOnly, "Save File")
        End If
    End Sub

    Private Sub mnuFileSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAs.Click, tbSaveAs.Click
        savefile(False, 0)
    End Sub

    ''' <summary>
    ''' Save as default: the current case becomes the defaults file that new cases start from.
    ''' </summary>
    Private Sub mnuFileSaveDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveDefault.Click
        saveDefaultfile()
    End Sub

    ''' <summary>
    ''' The recent-file items show the FILELIST entries each time the File menu opens; empty
    ''' entries are hidden, and the separator with them when there are none.
    ''' </summary>
    Private Sub mnufile_DropDownOpening(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnufile.DropDownOpening
        Dim n As Short
        Dim sFile As String
        mnuRecentSeparator.Visible = False
        For n = 1 To 8
            sFile = GetSetting(Get_sVersion(), "FILELIST", CStr(n), "")
            mnuRecentFile(n).Text = "&" & n & " " & sFile
            mnuRecentFile(n).Visible = sFile <> ""
            If sFile <> "" Then mnuRecentSeparator.Visible = True
        Next
    End Sub

    Private Sub mnuRecentFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRecentFile.Click
        Dim Index As Short = mnuRecentFile.GetIndex(eventSender)
        recallrecentfile(Index)
    End Sub

    Private Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing the window asks to save a modified case; a cancelled save dialog keeps it open.
    ''' </summary>
    Private Sub FrmMainWin99_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        gbSaveCancelled = False
        SaveForChkUpdate()
        If gbSaveCancelled Then
            F1Book1.Modified = True
            eventArgs.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Autosave when its interval has passed; the timer waits while the autosave prompt is open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        DoAutoSave(Get_sVersion())
        SetautoSaveTimer()
    End Sub

End Class
