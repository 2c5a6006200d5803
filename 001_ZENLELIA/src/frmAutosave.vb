''' <summary>
''' AutoSave settings (opened from Options): on or off, the minutes between saves and whether to
''' ask first. OK stores them and applies them at once; Cancel changes nothing.
''' </summary>
Friend Class frmAutosave
    Inherits System.Windows.Forms.Form

    Private Sub frmAutosave_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Dim sVersion As String = Get_sVersion()
        chkAutoSave.Checked = GetAutoSaveStatus(sVersion)
        nudInterval.Value = Math.Min(nudInterval.Maximum, Math.Max(nudInterval.Minimum, GetAutoSaveInterval(sVersion)))
        chkNotify.Checked = GetAutoSaveNotify(sVersion) <> 0
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdOK.Click
        Dim sVersion As String = Get_sVersion()
        SaveAutoSaveStatus(sVersion, chkAutoSave.Checked)
        SaveAutoSaveInterval(sVersion, CInt(nudInterval.Value))
        SaveAutoSaveNotify(sVersion, If(chkNotify.Checked, 1S, 0S))
        SetGlobalAutoSaveVars(sVersion)
        Me.Close()
    End Sub

End Class
