' Saves the open workbook F1Book1 to a text file in which every record is an encrypted name and
' value pair. When resave is False, the target comes from a save dialog, with an overwrite prompt.
' When resave is True, the target is the "Currentfile" registry setting. Until the file is opened,
' each step raises IntLoc and writes it to the log, so the last logged location shows how far a
' save got. After opening, any error jumps to SaveFileErr. On success the window title, the file
' list and the Modified flag are updated, and gRepaintOff is reset together with F1Book1.Repaint.
Option Strict Off
Option Explicit On

Partial Module GARVANEX_Utilities

    ''' <summary>
    ''' Set back to False, together with F1Book1.Repaint = True, after a successful save and also in
    ''' SaveFileErr.
    ''' </summary>
    Public gRepaintOff As Boolean
    ''' <summary>
    ''' Read by callers after savefile returns, to tell a dialog cancel apart from a completed save.
    ''' </summary>
    Public gbSaveCancelled As Boolean
    

    ''' <summary>
    ''' resave True skips the dialog and the overwrite prompt and writes straight to the
    ''' "Currentfile" path from the registry.
    ''' </summary>
    Public Sub savefile(ByRef resave As Boolean, Optional ByRef nGuidelines As Integer = 0)

        Dim lResult, n, MyResult As Object
        Dim dlgResult As DialogResult
        Dim errnum As Object
        Dim msg As Object
        Dim sFullVersionName As String
        Dim sversion2, sfooter, sheader As String
        Dim Start As Date
        Dim Finish As Date
        Dim TotalTime As Long
        Dim sRecordKey As String
        Dim sCellName As String
        Dim filen As Short
        Dim filen2 As String
        Dim nCount As Object
        Dim sVersion As String
        Dim hiddenflag, Lockstatus As Boolean
        Dim scellcont As String
        Dim SaveDlg As New SaveFileDialog
        Dim bUsingLegacySaveDialog As Boolean
        ' Progress marker for the log. It reaches 5 before the branch (steps at 38, 41, 53 and
        ' 61). The dialog path then adds 1000, giving 1005, so any logged location above 1000 came
        ' from the dialog path, while the resave path logs 6 and 7.
        Dim IntLoc As Integer = 1


        gbSaveCancelled = False
        writeLogItem("SaveFile process started", False)

        IntLoc = IntLoc + 1
        sVersion = Get_sVersion()
        sFullVersionName = Get_sFullVersionName("")
        IntLoc = IntLoc + 1
        ' Captured before any dialog opens, so the values written to the file are the ones in
        ' place when the save began.
        sfooter = F1Book1.PrintFooter
        sheader = F1Book1.PrintHeader

        bUsingLegacySaveDialog = False
        ' A nonzero UseAltSaveDialog preference switches to the local SaveDlg in place of the main
        ' window's SaveFileDialog1. Both are set up the same way below.
        If GetSetting(sVersion, "Preferences", "UseAltSaveDialog", 0) <> 0 Then
            bUsingLegacySaveDialog = True
            writeLogItem("SaveFile using ALTERNATE save dialog.", False)
        Else
            writeLogItem("SaveFile using STANDARD save dialog.", False)
        End If

        IntLoc = IntLoc + 1

        ' Until the file is opened errors do not stop the save. After each step Err is checked,
        ' logged with the current IntLoc and cleared, so IntLoc in the log shows how far it got.
        On Error Resume Next
        filen2 = ""
        ' Seeds the dialog's FileName with the last saved path, or an empty string if none is
        ' stored.
        filen2 = GetSetting(sVersion, "FILELIST", "Currentfile", "")

        IntLoc = IntLoc + 1
        writeLogItem("SaveFile location=" & intLoc, False)

        If Err.Number <> 0 Then
            writeLogItem("Save error at location =" & IntLoc, False)
            writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


            Err.Clear()
        End If

        If Not resave Then 'could be new entry, or save as existing entry


            IntLoc = IntLoc + 1000
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

                Err.Clear()
            End If

' Reached again when the user answers No to the replace prompt. By then filen2 holds the name just
' chosen, so the dialog reopens showing it.
RETRYFILESAVE:
            If bUsingLegacySaveDialog = False Then
                ' The second filter is the program's own type, with the extension built as
                ' gsVersion & "8". For example, a gsVersion of "AB" gives the pattern *.AB8.
                FrmMainWin99.SaveFileDialog1.Filter = "All Files (*.*)|*.*|" & gsVersion & "GARVANEX Files (*." & gsVersion & "8)|*." & gsVersion & "8"
            Else
                SaveDlg.Filter = "All Files (*.*)|*.*|" & gsVersion & "GARVANEX Files (*." & gsVersion & "8)|*." & gsVersion & "8"
            End If

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If

            If bUsingLegacySaveDialog = False Then
                ' FilterIndex is 1-based, so 2 preselects the program's own file type, not "All
                ' Files".
                FrmMainWin99.SaveFileDialog1.FilterIndex = 2
            Else
                SaveDlg.FilterIndex = 2
            End If

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If

            writeLogItem("SaveFile InitialDirectory=" & GetSetting(sVersion, "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\"), False)

            If bUsingLegacySaveDialog = False Then
                ' Uses the Def_file_locs preference as the starting folder, or the fixed path when
                ' that preference is missing.
                FrmMainWin99.SaveFileDialog1.InitialDirectory = GetSetting(sVersion, "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\")
            Else
                SaveDlg.InitialDirectory = GetSetting(sVersion, "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\")
            End If

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If


            If bUsingLegacySaveDialog = False Then
                FrmMainWin99.SaveFileDialog1.FileName = filen2
            Else
                SaveDlg.FileName = filen2
            End If

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If


            IntLoc = IntLoc + 1


            ' The main form is the owner, so the dialog is modal to it. The log suffixes a/b (main
            ' dialog) and c/d (alternate) show which dialog ran and whether it raised an error.
            If bUsingLegacySaveDialog = False Then
                dlgResult = FrmMainWin99.SaveFileDialog1.ShowDialog(FrmMainWin99)

                If Err.Number <> 0 Then
                    writeLogItem("Save error at location =" & IntLoc, False)
                    writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

                    Err.Clear()
                    writeLogItem("SaveFile location=" & IntLoc & "a", False)
                Else
                    writeLogItem("SaveFile MyResult =" & dlgResult.ToString(), False)
                    writeLogItem("SaveFile filename=" & FrmMainWin99.SaveFileDialog1.FileName, False)
                    writeLogItem("SaveFile location=" & IntLoc & "b", False)
                End If
            Else
                dlgResult = SaveDlg.ShowDialog(FrmMainWin99)
                If Err.Number <> 0 Then
                    writeLogItem("Save error at location =" & IntLoc, False)
                    writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

                    Err.Clear()
                    writeLogItem("SaveFile location=" & IntLoc & "c", False)
                Else
                    writeLogItem("SaveFile MyResult =" & dlgResult.ToString(), False)
                    writeLogItem("SaveFile filename=" & SaveDlg.FileName, False)
                    writeLogItem("SaveFile location=" & IntLoc & "d", False)
                End If
            End If

            On Error Resume Next
            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If

            ' Cancel goes straight to Cleanup, so nothing is written and F1Book1.Modified keeps
            ' its value.
            If dlgResult = DialogResult.Cancel Then
                writeLogItem("SaveFile dialog result - cancel", False)
                ' gbSaveCancelled is True only when the dialog was cancelled. It is reset to False at the
                ' start and on every path that goes on to save.
                gbSaveCancelled = True
                GoTo Cleanup
            Else
                gbSaveCancelled = False
            End If

            If bUsingLegacySaveDialog = False Then
                filen2 = FrmMainWin99.SaveFileDialog1.FileName
            Else
                filen2 = SaveDlg.FileName
            End If

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

                Err.Clear()
            End If
            If Err.Number = 2 Then Exit Sub
            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If

            ' Dir returns the file's name when the path exists and "" when it does not, so a
            ' non-empty n means the save would overwrite.
            n = Dir(filen2)


            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                Err.Clear()
            End If

            If n <> "" Then
                msg = filen2 & Chr(13) & "File exists. " & Chr(13) & Chr(13)

                IntLoc = IntLoc + 1
                writeLogItem("SaveFile location=" & intLoc, False)

                If Err.Number <> 0 Then
                    writeLogItem("Save error at location =" & IntLoc, False)
                    writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                    Err.Clear()
                End If

                msg = msg & "Replace the existing file?"
                IntLoc = IntLoc + 1
                writeLogItem("SaveFile location=" & intLoc, False)

                If Err.Number <> 0 Then
                    writeLogItem("Save error at location =" & IntLoc, False)
                    writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                    Err.Clear()
                End If

                ' Yes goes on to write the file. Cancel is caught at the lResult check after this
                ' branch and ends the save without writing. gbSaveCancelled stays False in that
                ' case. No loops back to RETRYFILESAVE.
                lResult = MsgBox(msg, MsgBoxStyle.YesNoCancel, sFullVersionName & "File Save")

                IntLoc = IntLoc + 1
                writeLogItem("SaveFile location=" & intLoc, False)

                If Err.Number <> 0 Then
                    writeLogItem("Save error at location =" & IntLoc, False)
                    writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)


                    Err.Clear()
                End If
                If lResult = MsgBoxResult.Yes Or lResult = MsgBoxResult.Cancel Then
                Else
                    GoTo RETRYFILESAVE
                End If
            End If
        Else
            gbSaveCancelled = False
            ' No dialog on this path. The stored current file is overwritten without asking.
            filen2 = GetSetting(sVersion, "FILELIST", "Currentfile", "")

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

                Err.Clear()
            End If


            n = Dir(filen2)

            IntLoc = IntLoc + 1
            writeLogItem("SaveFile location=" & intLoc, False)

            If Err.Number <> 0 Then
                writeLogItem("Save error at location =" & IntLoc, False)
                writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

                Err.Clear()
            End If

            ' Forces the later Cancel check to pass, so a resave always proceeds to writing.
            lResult = MsgBoxResult.Yes

        End If


        ' On the dialog path with a new file name, lResult was never assigned. Nothing compares as
        ' 0 here, not as Cancel, so the save continues.
        If lResult = MsgBoxResult.Cancel Then
            GoTo Cleanup
        End If

        ' Reserves an unused file number for FileOpen below.
        filen = FreeFile()
        IntLoc = IntLoc + 1
        writeLogItem("SaveFile location=" & intLoc, False)

        If Err.Number <> 0 Then
            writeLogItem("Save error at location =" & IntLoc, False)
            writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

            Err.Clear()
        End If

        ' FileClose with no arguments closes every file opened with FileOpen, so a number left
        ' open by an earlier failed save does not linger.
        FileClose()
        IntLoc = IntLoc + 1
        writeLogItem("SaveFile location=" & intLoc, False)

        If Err.Number <> 0 Then
            writeLogItem("Save error at location =" & IntLoc, False)
            writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

            Err.Clear()
        End If


        'SAVVNDT-68 This test deletes results from the table when results exist on a screen that is not the currently saved case file
        If GetSetting(sVersion, "FILELIST", "Currentfile", "") <> "" Then
            ' The comparison ignores case. When saving under a new name and the version prefix
            ' equals gcKANSAS, the CSTCASENUM named cell is blanked before writing, so the new
            ' file does not carry that value.
            If UCase(filen2) <> UCase(GetSetting(sVersion, "FILELIST", "Currentfile", "")) Then
                If Left(Get_sVersion(), 2) = gcKANSAS Then
                    F1Book1.Selection = F1Book1.DefinedName("CSTCASENUM")
                    F1Book1.CtlText = ""
                End If
            End If
        End If
        
        IntLoc = IntLoc + 1
        writeLogItem("SaveFile location=" & intLoc, False)

        If Err.Number <> 0 Then
            writeLogItem("Save error at location =" & IntLoc, False)
            writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)

            Err.Clear()
        End If

        Start = Now()
        ' A file that cannot be opened or written is reported at SaveFileErr, and the book stays
        ' modified and off the recent list.
        On Error GoTo SaveFileErr
        ' Output mode creates the file or truncates an existing one, so the whole file is
        ' rewritten on every save.
        FileOpen(filen, filen2, OpenMode.Output, OpenAccess.Write)
        sversion2 = "" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision & " - " & "MR" & EVTADOREgSettings.GetBSSetting(Get_sVersion(), "Preferences", "CurMaintRel", "Unknown")
        ' FileSystem.WriteLine writes each string quoted and comma-separated, so each line holds
        ' one name and value pair. Only this VERSION record uses CIENCRPWD alone, so a reader has
        ' to decrypt it first to rebuild the key for every later record.
        FileSystem.WriteLine(filen, Encrypt("VERSION", CIENCRPWD, True), Encrypt(sversion2, CIENCRPWD, True))
        ' Because the key includes sversion2, files from different builds are encrypted with
        ' different keys.
        sRecordKey = CIENCRPWD & sversion2
        FileSystem.WriteLine(filen, Encrypt("STATEDATE", sRecordKey, True), Encrypt(sVersion, sRecordKey, True))
        FileSystem.WriteLine(filen, Encrypt("FOOTER", sRecordKey, True), Encrypt(sfooter, sRecordKey, True))
        FileSystem.WriteLine(filen, Encrypt("HEADER", sRecordKey, True), Encrypt(sheader, sRecordKey, True))

        ' Seeds Rnd from the timer, so the number of filler records changes from one save to the
        ' next.
        Randomize()
        ' New dummy definedname added to the state file so that we
        ' can load older exported files.
        nCount = Int(25 * Rnd() + 1)
        For n = 1 To nCount
            FileSystem.WriteLine(filen, Encrypt(n & "empty", sRecordKey, True), Encrypt(n & "nohit", sRecordKey, True))
        Next n
        
        ' n is reused as the loop index. Defined names are read by 1-based index.
        nCount = F1Book1.DefinedNameCount()
        ' Kept off while the loop moves Selection through every defined name. It is switched back
        ' on after the loop and also in SaveFileErr, since an error can occur mid-loop.
        F1Book1.DoSelChange = False
        For n = 1 To nCount
            F1Book1.Selection = F1Book1.DefinedNameByIndex(n)
            ' Fills LockStatus and HiddenFlag for the current selection. Only unlocked cells are
            ' written, so locked cells are never stored in the file.
            F1Book1.GetProtection(LockStatus, HiddenFlag)
            If LockStatus = False Then
                scellcont = F1Book1.Entry
                sCellName = F1Book1.DefinedNameByIndex(n)
                ' Names starting with "_xlfn" are jumped over and not written.
                If Left(sCellName, 5) = "_xlfn" Then GoTo SKIPCELLS
                FileSystem.WriteLine(filen, Encrypt(sCellName, sRecordKey, True), Encrypt(scellcont, sRecordKey, True))
SKIPCELLS:
            End If
        Next
        F1Book1.DoSelChange = True
        ' Closed before the window and file list change, so those only reflect a file that was
        ' fully written.
        FileClose(filen)

        ' Returns to the first sheet, because the loop above changed the selection across the
        ' book.
        F1Book1.Sheet = 1
        Application.DoEvents()
        FrmMainWin99.Text = My.Application.Info.Title & "  -  " & filen2
        Finish = Now()
        ' DateDiff counts whole seconds, so a save under one second logs 0.
        TotalTime = DateDiff(DateInterval.Second, Start, Finish)
        writeLogItem("Save time in seconds=" & TotalTime, False)

        filelistmanage(filen2)

        F1Book1.Repaint = True
        gRepaintOff = False

        ' Reached only after a complete write, so the book is marked unmodified only once it is on
        ' disk.
        F1Book1.Modified = False

Cleanup:
        ' Keeps the success and cancel paths from falling through into SaveFileErr.
        Exit Sub

SaveFileErr:
        writeLogItem("Save error at location =" & IntLoc, False)
        writeLogItem("Save error :" & Err.Number & " : " & Err.Description, False)
        errnum = Err.Number
        ' Error 32755 is logged but not shown to the user. Codes 20001 to 20999 are turned into
        ' text by F1Book1.ErrorNumberToText. Any other code, for example 53, is shown as "Error
        ' 53" followed by ErrorToString's text.
        If errnum <> 32755 Then
            If CShort(errnum) > 20000 And CShort(errnum) < 21000 Then
                MyResult = MsgBox(F1Book1.ErrorNumberToText(errnum), MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Else
                MyResult = MsgBox("Error " & errnum & Chr(13) & ErrorToString(errnum), MsgBoxStyle.OkOnly, My.Application.Info.Title)
            End If
        End If
        ' Closes whatever part of the file was written and restores the grid flags. Modified is
        ' left unchanged.
        FileClose(filen)
        F1Book1.DoSelChange = True
        F1Book1.Repaint = True
        gRepaintOff = False

    End Sub

    
End Module
