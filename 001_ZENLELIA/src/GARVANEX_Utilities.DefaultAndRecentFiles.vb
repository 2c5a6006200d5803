Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Environment
Imports System.Math

Partial Module GARVANEX_Utilities

        Public gsInstallType As String 'Setup in INI as environment = ?  If "EVALUATION" then its an evaluation install otherwise it is
        'a licensed install.
    'Purpose for the above is so the user cannot be tempted to save the evaluation install
    Public Const cEVALUATIONINSTALL As String = "EVALUATION" 'This String is placed in the ini as the environment clause in order to
    'disable the capability of the evaluation version of the software to save.

        'Many of these constants are here for uniqueness and readability

        ''' <summary>
        ''' Saves the current sheet's unlocked named fields as a state-specific defaults file, as
        ''' key and value lines.
        ''' </summary>
        Sub saveDefaultfile()
            On Error GoTo ErrSection
            Dim DefinedNameCount As Object
            Dim curFileNumber As Object
            Dim FooterStr As Object
            Dim HeaderStr As Object
            Dim filename As String
            Dim EntryStr As Object
            Dim lNameNum As Object
            Dim PrintFooterStr As Object
            Dim objectcount As Object
            Dim TempStr As Object

            Dim Locked As Object

            Dim VersionString As String
            Dim I, ix As Object
            Dim defaultext As Object
            Dim Err_no As Object


            gbSaveCancelled = False

            VersionString = Get_sVersion()

            Dim FullVersionname As String
            FullVersionname = Get_sFullVersionName("")

            ' Only the first two characters of the version string pick the extension. For example,
            ' "MO" gives "mo8".
            Select Case VB.Left(VersionString, 2)

                Case gcKANSAS
                    defaultext = "ks8"
                Case gcMISSOURI
                    defaultext = "mo8"
                Case gcTEXAS
                    defaultext = "tx8"
                Case gcARREARSMASTER
                    defaultext = "am8"
                Case Else
                    defaultext = ""
            End Select

            ' An unrecognised two-letter prefix ends the procedure before any file is opened.
            ' Nothing is written and Modified stays as it was.
            If defaultext = "" Then
                Exit Sub
            End If


            PrintFooterStr = f1book1.PrintFooter
            HeaderStr = f1book1.PrintHeader
            ' On Error Resume Next Deleted to ensure error trap on output to file
            filename = GetSetting(VersionString, "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\") & "Default." & UCase(defaultext)  'Example - C:\program files\Alvotra\support\default.mo8
            curFileNumber = FreeFile()

            ' FileClose with no arguments closes every file opened through FileOpen, so any handle
            ' still open elsewhere is shut before the defaults file is written.
            FileClose()
            ' Output mode creates or truncates the file, so each save replaces the whole previous
            ' defaults file rather than adding to it.
            FileOpen(curFileNumber, filename, OpenMode.Output) 'Open the file

            ' Each line is a key followed by a value. The four header keys VERSION, STATEDATE,
            ' FOOTER and HEADER always come before the field lines. With Major 3, Minor 2,
            ' Revision 7 and CurMaintRel "4", the version value is "3.2.7 - MR4", and the build
            ' number is left out.
            WriteLine(curFileNumber, "VERSION", My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision & " - MR" & GetBSSetting(Get_sVersion(), "Preferences", "CurMaintRel", "Unknown"))
            WriteLine(curFileNumber, "STATEDATE", VersionString)
            WriteLine(curFileNumber, "FOOTER", PrintFooterStr)
            WriteLine(curFileNumber, "HEADER", HeaderStr)

            objectcount = f1book1.DefinedNameCount()
            ' Selecting each defined name moves the selection, so selection-change handling is
            ' switched off for the scan and turned back on after it.
            f1book1.DoSelChange = False
            ' scan the defined names on the sheet
            For lNameNum = 1 To objectcount

                ' Selecting the named range makes the Entry and GetProtection calls below read
                ' that range.
                f1book1.Selection = f1book1.DefinedNameByIndex(lNameNum)

                ' Only unlocked cells are written, so locked cells never reach the defaults file.
                f1book1.GetProtection(Nothing, Locked)

                If Locked = False Then
                    EntryStr = f1book1.Entry
                    TempStr = f1book1.DefinedNameByIndex(lNameNum)
                    ' The case number key is still written, but with an empty value, so a case
                    ' number is never stored as a default.
                    If TempStr = "CSTCASENUM" Then
                        EntryStr = ""
                    End If
                    WriteLine(curFileNumber, TempStr, EntryStr)
                    EntryStr = ""
                End If

            Next

            f1book1.DoSelChange = True

            FileClose(curFileNumber)

            ' The scan leaves the last named range selected, so the book is set back to sheet 1.
            f1book1.Sheet = 1 'Used to be oldsheet

            System.Windows.Forms.Application.DoEvents()

            f1book1.Repaint = True

            gRepaintOff = False

            ' Writing the defaults does not count as saving the case, but the book is still marked
            ' unmodified afterwards.
            f1book1.Modified = False

            Exit Sub

ErrSection:
            Err_no = Err.Number

            ' Error 32755 is passed over without a message. Errors in the 20000 to 21000 range are
            ' shown using the spreadsheet's own error text. Either way, repainting is turned back
            ' on below.
            Select Case Err_no

                Case 32755

                Case 20000 To 21000

                    Dim Message = f1book1.ErrorNumberToText(Err_no)
                    If (Windows.Forms.DialogResult.Retry = MsgBox(Message, MsgBoxStyle.OkOnly, My.Application.Info.Title)) Then
                        'Retry
                    Else
                        'Cancel
                    End If
                Case Else
                    Dim Message = "Error " & Err_no & Chr(13) & ErrorToString(Err_no)
                    If (Windows.Forms.DialogResult.Retry = MsgBox(Message, MsgBoxStyle.OkOnly, My.Application.Info.Title)) Then
                        'Retry
                    Else
                        'Cancel
                    End If

            End Select

            FileClose(curFileNumber)
            f1book1.DoSelChange = True
            f1book1.Repaint = True
            gRepaintOff = False
        End Sub

        ''' <summary>
        ''' Asks to save only when the book is modified. Yes saves, and No discards the changes, and
        ''' both clear Modified.
        ''' </summary>
        Public Sub SaveForChkUpdate()
            Dim VersionString As String
            Dim FullVersionname As String
            Dim CURRENT_FILE As Object
            Dim bFileNamed As Boolean

            VersionString = Get_sVersion()
            FullVersionname = Get_sFullVersionName("")

            If f1book1.Modified Then 'Asks if user wishes to save file if it has been modifed
                'If there is no modified file then user choice will not be given
                Select Case CShort(MsgBox("Do you want to save your changes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, FullVersionname))
                    'Saves the changes in the present file
                    Case MsgBoxResult.Yes
                        CURRENT_FILE = GetSetting(VersionString, "FILELIST", "Currentfile", "")
                        ' An empty Currentfile setting means the sheet has no stored file name
                        ' yet, so savefile is told the file is not named.
                        If (CURRENT_FILE = "") Then 'If File is just taken then it will be true
                            bFileNamed = False
                        Else 'If File has not just been created then it will be false
                            bFileNamed = True
                        End If
                        savefile(bFileNamed, 0)

                        f1book1.Modified = False 'resets "modifed" property to false

                        ' InformOnSave is compared with 1. Any other stored value, including the
                        ' default of 0, skips the confirmation.
                        If GetSetting(Get_sVersion(), "Preferences", "InformOnSave", 0) = 1 Then
                            MsgBox("Save Complete!", MsgBoxStyle.OkOnly, "Save File")
                        End If
                    Case MsgBoxResult.No
                        f1book1.Modified = False 'resets "modifed" property to false
                    Case Else
                End Select
            End If
        End Sub

        '*********************************************************************************************
        '** Procedure: recallrecentfile
        '** Accepts: filenumber
        '*********************************************************************************************
        '*********************************************************************************************
        Sub recallrecentfile(ByRef filenumber As Short)
            ' Any run-time error ends the procedure at ErrSection, which shows it and turns repainting
            ' back on.
            On Error GoTo ErrSection
            Dim Answer As Object
            Dim FileFound As Object
            Dim CURRENT_FILE As Object
            Dim filename As String
            Dim DONTSAVE As Boolean
            Dim COMMAKEY As String
            Dim VersionString As String
            Dim FullVersionname As String
            Dim POINTKEY As String
            Dim CurPrefFile As Object

            VersionString = Get_sVersion()
            FullVersionname = Get_sFullVersionName("")
            Dim Message As String

            'The function will open the most recent file selected from the file menu
            If (filenumber < 1) Or (filenumber > 8) Then
                Answer = MsgBox("Incorrect file number. Unable to open selected file", MsgBoxStyle.Exclamation, FullVersionname & "File open error")
                Exit Sub
            Else
                ' An evaluation install cannot reopen recent files. It only shows the warning.
                If gsInstallType = cEVALUATIONINSTALL Then
                    ShowEvaluationWarning()
                    Exit Sub
                End If

                'Instead of taking the constant this takes the file at the given scope from the Windows Regisrty
                'Each program that is run by this application will be store the currently running file with the key "file1.file8" or "file2"
                filename = GetSetting(VersionString, "FILELIST", CStr(filenumber), "")
                CurPrefFile = filename

                If ok_to_get_file(filename) Then
                    ' Repainting stays off while the sheet is cleared and reloaded, and it is
                    ' turned back on after the load.
                    f1book1.Repaint = False
                    gRepaintOff = True

                    If (f1book1.Modified) Then
                        CURRENT_FILE = GetSetting(VersionString, "FILELIST", "Currentfile", "")
                        ' Dir returns an empty string for a missing file. A missing file or an
                        ' empty Currentfile both lead to the "not saved" prompt, which saves with
                        ' bFileNamed False.
                        FileFound = Dir(CURRENT_FILE) 'If the file does not exist then an empty string will be returned

                        If (FileFound = "" Or CURRENT_FILE = "") Then
                            Answer = MsgBox("The currentfile has not been saved. Do you wish to save it now?", CInt(MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question), FullVersionname & "File not saved")
                            If (Answer = MsgBoxResult.Yes) Then 'saves the current file if the user chooses to save the file upon the prompting
                                savefile(False, 0)
                                If GetSetting(Get_sVersion(), "Preferences", "InformOnSave", 0) = 1 Then
                                    MsgBox("Save Complete!", MsgBoxStyle.OkOnly, "Save File")
                                End If
                                ' Existing children are removed and the Kansas parenting time is
                                ' reset before the new file is read, so values from the previous
                                ' case do not carry over.
                                GARVANEX_KS_Utilities.RemoveEveryChildFromSpread()

                                If gsVersion = gcKANSAS Then
                                    resetParentingTimeToZero()
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                ' The new file is added to the recent list only when DONTSAVE is
                                ' still False after the read.
                                getdatafromfile(filename, DONTSAVE, 0) 'reads the file to be opened
                                GARVANEX_KS_Utilities.CheckInvalidChildDataInSpread()
                                If gsVersion = gcKANSAS Then
                                    SetParentingTimeSuggestion()
                                    ' Issue #447
                                    GARVANEX_KS_Utilities.DisplayAO284Warning(filename)
                                    ' The e-signature choice is reset from the DefaultESignature
                                    ' preference, with 0 when it is unset, each time a Kansas file
                                    ' is opened.
                                    FrmMainWin99.cmbeFILE.SelectedIndex = GetSetting(Get_sVersion(), "Preferences", "DefaultESignature", 0)
                                    SetEsignature()
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                                If (DONTSAVE = False) Then
                                    filelistmanage(filename) 'save's the most recently opened file if the user chooses to save the current file upon the prompting.
                                End If
                            ElseIf (Answer = MsgBoxResult.No) Then
                                GARVANEX_KS_Utilities.RemoveEveryChildFromSpread()
                                If gsVersion = gcKANSAS Then
                                    resetParentingTimeToZero()
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                getdatafromfile(filename, DONTSAVE, 0) 'reads the file to be opened
                                GARVANEX_KS_Utilities.CheckInvalidChildDataInSpread()
                                If gsVersion = gcKANSAS Then
                                    SetParentingTimeSuggestion()
                                    ' Issue #447
                                    GARVANEX_KS_Utilities.DisplayAO284Warning(filename)
                                    FrmMainWin99.cmbeFILE.SelectedIndex = GetSetting(Get_sVersion(), "Preferences", "DefaultESignature", 0)
                                    SetEsignature()
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                                If (DONTSAVE = False) Then
                                    filelistmanage(filename) 'save's the most recently opened file if the user chooses to save the current file upon the prompting.
                                End If
                            ElseIf (Answer = MsgBoxResult.Cancel) Then
                                f1book1.Repaint = True
                                gRepaintOff = False
                                Exit Sub
                            End If
                        Else
                            Answer = MsgBox("The current file has been modified. Do you wish to save it now?", CInt(MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question), FullVersionname & "Save File")
                            If (Answer = MsgBoxResult.Yes) Then
                                'saves the current file if the user chooses to save the file upon the prompting
                                savefile(True, 0)
                                If GetSetting(Get_sVersion(), "Preferences", "InformOnSave", 0) = 1 Then
                                    MsgBox("Save Complete!", MsgBoxStyle.OkOnly, "Save File")
                                End If
                                If gsVersion = gcKANSAS Then
                                    resetParentingTimeToZero()
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                GARVANEX_KS_Utilities.RemoveEveryChildFromSpread()
                                getdatafromfile(filename, DONTSAVE, 0) 'reads the file to be opened.
                                GARVANEX_KS_Utilities.CheckInvalidChildDataInSpread()
                                If gsVersion = gcKANSAS Then
                                    SetParentingTimeSuggestion()
                                    ' Issue #447
                                    GARVANEX_KS_Utilities.DisplayAO284Warning(filename)
                                    FrmMainWin99.cmbeFILE.SelectedIndex = GetSetting(Get_sVersion(), "Preferences", "DefaultESignature", 0)
                                    SetEsignature()
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                                If (DONTSAVE = False) Then
                                    filelistmanage(filename) 'save's the most recently opened file if the user chooses to save the current file upon the prompting.
                                End If
                            ElseIf (Answer = MsgBoxResult.No) Then
                                GARVANEX_KS_Utilities.RemoveEveryChildFromSpread()
                                If gsVersion = gcKANSAS Then
                                    resetParentingTimeToZero()
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                getdatafromfile(filename, DONTSAVE, 0) 'Reads the file to be opened.
                                GARVANEX_KS_Utilities.CheckInvalidChildDataInSpread()
                                If gsVersion = gcKANSAS Then
                                    SetParentingTimeSuggestion()
                                    ' Issue #447
                                    GARVANEX_KS_Utilities.DisplayAO284Warning(filename)
                                    FrmMainWin99.cmbeFILE.SelectedIndex = GetSetting(Get_sVersion(), "Preferences", "DefaultESignature", 0)
                                    SetEsignature()
                                    System.Windows.Forms.Application.DoEvents()
                                End If
                                If (DONTSAVE = False) Then
                                    filelistmanage(filename) 'save's the most recently opened file if the user chooses to either save the current file upon the prompting or to not save it and open the file saved above.
                                End If
                            ElseIf (Answer = MsgBoxResult.Cancel) Then
                                f1book1.Repaint = True
                                gRepaintOff = False
                                Exit Sub
                            End If
                        End If
                    Else
                        GARVANEX_KS_Utilities.RemoveEveryChildFromSpread()
                        If gsVersion = gcKANSAS Then
                            resetParentingTimeToZero()
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        getdatafromfile(filename, DONTSAVE, 0) 'Reads the file to be opened.
                        GARVANEX_KS_Utilities.CheckInvalidChildDataInSpread()
                        If gsVersion = gcKANSAS Then
                            SetParentingTimeSuggestion()
                            ' Issue #447
                            GARVANEX_KS_Utilities.DisplayAO284Warning(filename)
                            FrmMainWin99.cmbeFILE.SelectedIndex = GetSetting(Get_sVersion(), "Preferences", "DefaultESignature", 0)
                            SetEsignature()
                            System.Windows.Forms.Application.DoEvents()
                        End If
                        If (DONTSAVE = False) Then
                            filelistmanage(filename) 'save's the most recently opened file if the user chooses to either save the current file upon the prompting or to not save it and open the file saved above.
                        End If
                    End If
                Else
                    ' CStr(1) & CStr(48) joins the two to make "148", so the style value passed is
                    ' 148.
                    Answer = MsgBox(filename & vbCr & "File does not Exist. Unable to open file", CDbl(CStr(1) & CStr(48)), FullVersionname & "Open file")
                    Exit Sub
                End If

                System.Windows.Forms.Application.DoEvents()
                f1book1.Repaint = True
                gRepaintOff = False

                ' After a load, sheet 1 and cell A1 are made active.
                f1book1.Sheet = 1
                f1book1.SetActiveCell( 1, 1 )

                Dim strApplySettings As String
                ' The preference is stored as text. Only the exact string "True" applies the saved
                ' state preferences.
                strApplySettings = GetSetting(VersionString, "Preferences", "ApplySettings", "False")

                If "True" = strApplySettings Then
                    Dim strForWho As String = ""

                    Dim strMOWorksheetA As String
                    Dim strMOWorksheetB As String
                    Dim strMOWorksheetC As String
                    Dim strMOWorksheetD As String

                    Dim strFirm As String = ""
                    Dim strStreet As String = ""
                    Dim strAddress2 As String = ""
                    Dim strCity As String = ""
                    Dim strPhone As String = ""

                    Dim strFeeFixed As Object = ""
                    Dim strFeeMax As Object = ""
                    Dim strFeePercent As Object = ""
                    Dim strMotherLabel As String = ""
                    Dim strFatherLabel As String = ""
                    Dim strAttorneyName As String = ""
                    Dim strFeeType As String

                    Dim strMaintPercent As String
                    Dim nApplyEnforcement As Integer
                    Dim nApplyNLTZ As Integer
                    Dim strEmailAddress As String
                    Dim strMaintUseJoCo As String
                    Dim nClearModified As Integer

                    ' The test is true when the last 12 characters of CurPrefFile are a backslash
                    ' followed by "default". For example, "...\default.ks8" is exactly 12
                    ' characters, so nClearModified becomes 1.
                    If (VB.Left(LCase(VB.Right(CurPrefFile, 12)), 1) = "\") And (Mid(LCase(VB.Right(CurPrefFile, 12)), 2, 7) = "default") Then
                        nClearModified = 1
                    Else
                        nClearModified = 0
                    End If

                    ' Kansas and Texas read the trustee fee preferences first, then their state
                    ' preferences, and both write through SavePrefToF1Book. Missouri uses its own
                    ' pair of calls. Any other version applies nothing.
                    If gsVersion = gcKANSAS Then
                        getTrusteeFeePrefs(VersionString, strFeeFixed, strFeeMax, strFeePercent, strFeeType)
                        getKSPrefs(VersionString, strForWho, strFirm, strStreet,
                           strAddress2, strCity, strPhone,
                           strFeeFixed, strFeeMax, strFeePercent, strMotherLabel, strFatherLabel,
                           strAttorneyName, strMaintPercent, nApplyEnforcement, nApplyNLTZ, strEmailAddress, strMaintUseJoCo)

                        SavePrefToF1Book(strForWho, strFirm, strStreet,
                         strAddress2, strCity, strPhone,
                         strFeeFixed, strFeeMax, strFeePercent, strMotherLabel, strFatherLabel,
                         strAttorneyName, nClearModified, nApplyEnforcement, nApplyNLTZ, strEmailAddress, "")
                    ElseIf gsVersion = gcMISSOURI Then
                        getMoPrefs(VersionString, strFirm, strStreet, strAddress2, strCity, strPhone)
                        SaveMOPrefToF1Book(strFirm, strStreet, strAddress2, strCity, strPhone)

                    ElseIf gsVersion = gcTEXAS Then
                        getTrusteeFeePrefs(VersionString, strFeeFixed, strFeeMax, strFeePercent, strFeeType)
                        getTXPrefs(VersionString, strForWho, strFirm, strStreet,
                               strAddress2, strCity, strPhone,
                               strFeeFixed, strFeeMax, strFeePercent, strMotherLabel, strFatherLabel,
                               strAttorneyName)

                        ' Texas passes 0, 0 and "" for the enforcement, NLTZ and e-mail address
                        ' arguments that Kansas fills from getKSPrefs.
                        SavePrefToF1Book(strForWho, strFirm, strStreet,
                              strAddress2, strCity, strPhone,
                              strFeeFixed, strFeeMax, strFeePercent, strMotherLabel, strFatherLabel,
                              strAttorneyName, nClearModified, 0, 0, "", "")

                    End If
                End If

                ''********* Need to Set the Child DOB's  *****************
                Dim strChild1Name, strChild1NameHldr As String
                strChild1Name = ""
                strChild1NameHldr = ""

                strChild1Name = GetSpecificField("CHILD1NAME")

                ' The on-screen fields are refreshed from the book after any preferences have been
                ' written, so they show the applied values.
                RefreshAllfieldsFromF1Book()

                If gsVersion = gcKANSAS Then
                    ' The opposing-party entries are refreshed only for Kansas.
                    refreshopposingentries()
                End If

                strChild1NameHldr = GetSpecificField("CHILD1NAME")
                ' Modified is cleared last, so the reload, the applied preferences and the refresh
                ' are not treated as user edits when the next save prompt is checked.
                f1book1.Modified = False

            End If

            Exit Sub
ErrSection:
            MsgBox("Error " & Err.Number & Chr(13) & Err.Description, MsgBoxStyle.Exclamation, FullVersionname & "File open error")
            f1book1.Repaint = True
            gRepaintOff = False
        End Sub
        '*********************************************************************************************
    End Module
