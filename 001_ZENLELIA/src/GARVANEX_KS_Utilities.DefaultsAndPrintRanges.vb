' Keeps the user's defaults file in step with the running version and current preferences, and
' holds small helpers for saving, the autosave timer, print ranges, page counts and the
' parenting-time controls on the main form. UpdateDefFileWithPrefs copies the defaults file to a
' backup, then reads name/value records from that backup and rewrites the original, so the backup
' is both the input and the recovery copy. The print helpers read the RESIDENTIAL field through
' GetSpecificField to choose which defined names and how many pages apply. Option Compare Text
' makes every string = and Select Case test here case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Module GARVANEX_KS_Utilities


    '---------------------------------------------------------------------------------
    'Function to update default file with the user preferences...
    '---------------------------------------------------------------------------------
    Public Function UpdateDefFileWithPrefs() As Boolean
        ' Returns True only after every record has been copied. Each failure path leaves the
        ' result False: a non-numeric release suffix, an unexpected first record, or any runtime
        ' error.
        Dim strDefaultsFile As String
        Dim strDefaultsFileBackup As String
        Dim iDefaultNum As Integer
        Dim iBackupDefaultNum As Integer
        Dim i As String
        Dim sOldversion As String
        Dim bEncrypted As Boolean
        Dim sEncryptKey As String
        Dim sNewEncryptKey As String
        Dim strDefaultsFolder As String
        Dim sValues As String = ""
        Dim sNames As String = ""

        GARVANEX_Utilities.writeLogItem("Begin Update Default File", False)

        On Error GoTo VBErrorHandler

        ' The folder comes from the registry preferences under the running version's key, with a
        ' fixed fallback folder. Both file names are built by plain concatenation, so the stored
        ' folder must end in a backslash.
        strDefaultsFolder = GetSetting(GARVANEX_Utilities.Get_sVersion(), "Preferences", "Def_file_locs", "C:\program files\alvotra\Support\")
        strDefaultsFile = strDefaultsFolder & "Default.KS8"
        strDefaultsFileBackup = strDefaultsFolder & "Default_old_v33.ks8"

        'copy default file to backup defaults file
        If Dir(strDefaultsFile) <> "" Then
            ' The copy must come before the defaults file is opened for Output below, because
            ' Output empties it. From then on the backup is the only source of the old records.
            ' With no defaults file, the read below uses whatever backup already exists, and a
            ' missing backup raises an error handled at the end.
            FileCopy(strDefaultsFile, strDefaultsFileBackup)
        End If

        'open backup defaults file 
        iBackupDefaultNum = FreeFile()
        FileOpen(iBackupDefaultNum, strDefaultsFileBackup, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        'check to see if def file is encrypted
        Input(iBackupDefaultNum, sNames)
        ' WriteLine stores each record as a name/value pair, so two Input calls read one record. A
        ' plain first name of version, in any case, marks an unencrypted file; anything else is
        ' taken as encrypted and decoded with the fixed key.
        Input(iBackupDefaultNum, sValues)

        If LCase(sNames) = "version" Then
            bEncrypted = False
        Else
            bEncrypted = True
            sNames = Encrypt(sNames, "m4!:PG&TYHN194dlbq", False)
            sValues = Encrypt(sValues, "m4!:PG&TYHN194dlbq", False)
            ' Records after the first are keyed by the fixed key followed by the decoded value of
            ' the first record. For example, a first value of 8.1.0 - MR5 gives the fixed key plus
            ' 8.1.0 - MR5. The new file is keyed the same way from the new version string.
            sEncryptKey = "m4!:PG&TYHN194dlbq" & sValues
        End If


        ' Example: in 8.1.0 - MR5, MR starts at position 9 of 11 characters, so Right takes 11 -
        ' 10 = 1 character, giving 5, which is numeric and passes. A value with no MR gives 0. A
        ' suffix such as Unknown ends the function with False before the defaults file is touched.
        If sNames = "VERSION" Then
            sOldversion = Left$(sValues, 2)
            ' i is a String, so Option Strict Off converts InStr's position to text here and back
            ' to a number in the comparison and arithmetic below.
            i = InStr(1, sValues, "MR", CompareMethod.Text)
            If i > 0 Then
                sOldversion = Right$(sValues, Len(sValues) - (i + 1))
                If Not IsNumeric(sOldversion) Then
                    FileClose(iBackupDefaultNum)
                    UpdateDefFileWithPrefs = False
                    Exit Function
                End If
            Else
                sOldversion = "0"
            End If
        Else
            'Should never have a problem here.... but just in case....
            FileClose(iBackupDefaultNum)
            ' Reached only when the decoded first record is not the version record. The result
            ' stays False and the defaults file is still intact.
            MsgBox("There was an error and the default flile could not be updated. Try again or contact techsupport@vendor.example", MsgBoxStyle.Exclamation, "Error")
            Exit Function
        End If

        'open defaults file 
        iDefaultNum = FreeFile()
        ' Opening for Output empties the defaults file. From here on a failure must restore it
        ' from the backup, which the handler does once iDefaultNum is non-zero.
        FileOpen(iDefaultNum, strDefaultsFile, OpenMode.Output, OpenAccess.Write, OpenShare.Default, -1)
        'Write the version number in the first slot of the default file and all other fields straight. 
        sValues = My.Application.Info.Version.Major & "." _
        & My.Application.Info.Version.Minor & "." _
        & My.Application.Info.Version.Revision & " - MR" _
        & GetBSSetting(GARVANEX_Utilities.Get_sVersion(), "Preferences", "CurMaintRel", "Unknown")
        ' sValues now holds the new version string. For example, version 8.1.3 with CurMaintRel 5
        ' gives 8.1.3 - MR5, and a missing setting gives MRUnknown. The next run parses this value
        ' in the version check above and builds its record key from it.
        sNewEncryptKey = "m4!:PG&TYHN194dlbq" & sValues
        ' The header pair is encoded with the fixed key alone and keeps its original name, so a
        ' reader can decode it before it knows the per-version key.
        If bEncrypted Then
            sNames = Encrypt(sNames, "m4!:PG&TYHN194dlbq", True)
            sValues = Encrypt(sValues, "m4!:PG&TYHN194dlbq", True)
        End If
        WriteLine(iDefaultNum, sNames, sValues)

        'Go through table and update ***preference*** values with prefs supplied by users in case where defualts file uptodate
        Do While Not EOF(iBackupDefaultNum)
            'read Input form background data file 
            Input(iBackupDefaultNum, sNames)
            Input(iBackupDefaultNum, sValues)

            ' Old records are decoded with the old key and re-encoded with the new key, so the
            ' encoding of every later record follows the version stored in the header.
            If bEncrypted Then
                sNames = Encrypt(sNames, sEncryptKey, False)
                sValues = Encrypt(sValues, sEncryptKey, False)
            End If
            ' Only the listed preference names take their current value from GetSpecificField.
            ' Every other record is copied through unchanged, in its original order.
            Select Case sNames
                Case "ESIGNATURE", "EMAILADDRESS", "APPLYNLTZ", "APPLYENFORCEMENT", "ATTORNEYNAME", "FEEPERCENT", "FEEMAX", "FEEFIXED", "PHONE", "CITY", "ADDRESS2", "STREET", "FIRM", "FATHERLABEL", "MOTHERLABEL", "FORWHO"
                    sValues = GetSpecificField(sNames)
                Case Else
                    'Do noting
            End Select
            If bEncrypted Then
                sNames = Encrypt(sNames, sNewEncryptKey, True)
                sValues = Encrypt(sValues, sNewEncryptKey, True)
            End If
            WriteLine(iDefaultNum, sNames, sValues)
        Loop
        ' Both files are closed before success is reported; the backup file stays on disk.
        FileClose(iDefaultNum)
        FileClose(iBackupDefaultNum)
        UpdateDefFileWithPrefs = True
        Exit Function
VBErrorHandler:
        ' Resume clears the active error so execution continues in the restore block. The result
        ' is never set there, so it stays False.
        Resume RestoreDefaults
RestoreDefaults:
        ' A default file cut short is put back from the backup, and the user is told.
        On Error Resume Next
        FileClose(iDefaultNum, iBackupDefaultNum)
        ' iDefaultNum is still zero when the failure came before the defaults file was opened for
        ' output, so a defaults file that was never emptied is not overwritten.
        If iDefaultNum <> 0 Then FileCopy(strDefaultsFileBackup, strDefaultsFile)
        MsgBox("There was an error and the default flile could not be updated. Try again or contact techsupport@vendor.example", MsgBoxStyle.Exclamation, "Error")
        Exit Function
    End Function

    Public Sub SaveCurrentFile(ByRef bResave As Boolean)
        ' Passes the caller's resave flag on, with 0 as savefile's second argument.
        savefile(bResave, 0)
    End Sub

    Public Sub SetautoSaveTimer()
        ' The timer runs exactly when the global autosave flag is set, so this must be called
        ' again after that flag changes.
        FrmMainWin99.Timer1.Enabled = gbAUTOSAVE
    End Sub

    '--------------------------------------------------------------------------
    ' also replaced by better version
    Public Function GetRangesFromDefNames(ByRef tDefNamesToInclude As PRINTRANGEDEF) As String
        ' VIEWCOVER
        ' VIEWPAGE1
        ' VIEWPAGE2
        ' VIEWDATA
        ' VIEWTAXADJUSTSHARED
        ' TAXTABLE

        On Error Resume Next ' since profess covers might be nothing 
        ' The result starts as an empty string, and a semicolon is added only before the second
        ' and later ranges. With only VIEWCOVER and VIEWDATA set, the result is the cover range, a
        ' semicolon, then the data range. Ranges always appear in the fixed order of these checks.
        If tDefNamesToInclude.VIEWCOVER Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            ' Divided custody (RESIDENTIAL D) uses the divided cover range, although the flag is
            ' still VIEWCOVER.
            If GetSpecificField("RESIDENTIAL") = "D" Then
                GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWCOVERDIVIDED")
            Else
                GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWCOVER")
            End If
        End If
        If tDefNamesToInclude.VIEWMOMPAGE1 Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWMOMPAGE1")
        End If
        If tDefNamesToInclude.VIEWMOMPAGE2 Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWMOMPAGE2")
        End If
        If tDefNamesToInclude.VIEWDADPAGE1 Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWDADPAGE1")
        End If
        If tDefNamesToInclude.VIEWDADPAGE2 Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWDADPAGE2")
        End If
        If tDefNamesToInclude.VIEWPAGE1 Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWPAGE1")
        End If
        If tDefNamesToInclude.VIEWPAGE2 Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWPAGE2")
        End If
        If tDefNamesToInclude.VIEWDATA Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWDATA")
        End If
        ' VIEWDATA and VIEWDATADIVIDED are separate flags, so both ranges are added when both are
        ' set.
        If tDefNamesToInclude.VIEWDATADIVIDED Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWDATADIVIDED")
        End If
        ' next guys were missing
        If tDefNamesToInclude.VIEWTAXADJUSTMOM Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWTAXADJUSTMOM")
        End If
        If tDefNamesToInclude.VIEWTAXADJUSTDAD Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWTAXADJUSTDAD")
        End If
        If tDefNamesToInclude.VIEWTAXADJUSTSHARED Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWTAXADJUSTSHARED")
        End If
        If tDefNamesToInclude.VIEWTAXADJUST Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("VIEWTAXADJUST")
        End If
        If tDefNamesToInclude.TAXTABLE Then
            If GetRangesFromDefNames <> "" Then GetRangesFromDefNames = GetRangesFromDefNames & ";"
            GetRangesFromDefNames = GetRangesFromDefNames & F1Book1.DefinedName("TAXTABLE")
        End If
    End Function
    ''' <summary>
    ''' Declared with no return type, so the function's own value is Nothing. The count comes back
    ''' through lNumPages, which is reset to zero first.
    ''' </summary>
    Public Function KSGetNumPagesInDefSet(ByRef lNumPages As Integer)
        Dim sPring_Cov As String
        Dim sPrint_Wor As String
        Dim sPrint_Mis As String
        Dim sTemp As String
        On Error GoTo ErrorHandler
        lNumPages = 0
        'Note: All or nothing for worksheets, Must be same number of wor pages obviously
        Call get_Print_Prefs(sPring_Cov, sPrint_Wor, sPrint_Mis)

        ' With worksheets on, Y gives 4 pages, D gives 4 + 2 = 6, and N, F or M give 2 + 1 = 3.
        ' The child support sheet adds 1 more, so D with both on gives 7. Any other RESIDENTIAL
        ' value counts only the child support sheet.
        Select Case GetSpecificField("RESIDENTIAL")
            Case "Y", "D"
                If sPrint_Wor = "True" Then lNumPages = lNumPages + 4 ' two sheets per mom and two sheets per dad
            Case "N", "F", "M"
                If sPrint_Wor = "True" Then lNumPages = lNumPages + 2 ' two sheets per mom and two sheets per dad
        End Select

        If sPrint_Wor = "True" Then
            Select Case GetSpecificField("RESIDENTIAL")
                Case "D"  'We are in RES, D, 3rd cust, divorced ladska....
                    lNumPages = lNumPages + 2
                Case "N", "F", "M" 'within current limitations, sheared/single parent custody situations will have only 1 affidavit/cert of service page.
                    lNumPages = lNumPages + 1
            End Select
        End If
        ' Lets pending form events run before the count is finished.
        System.Windows.Forms.Application.DoEvents()
        'Child Supp sheet
        If sPrint_Mis = "True" Then
            lNumPages = lNumPages + 1
        End If
        Exit Function
' An error leaves lNumPages at whatever had been counted when it happened.
ErrorHandler:
    End Function
    'This sets the parenting times
    Public Sub SetParentingTimeSuggestion()
        Dim sCust As String
        sCust = GetSpecificField("RESIDENTIAL")
        ' PTUSERMODE index 0 hides every suggestion control, and indices 1 and 2 show them by
        ' custody code. Any other index matches no case and changes nothing.
        Select Case FrmMainWin99.PTUSERMODE.SelectedIndex
            Case 0
                Call writeLogItem("Setting PT Percent : MOM = 0% and DAD = 0%", False)

                FrmMainWin99.Label4.Visible = False
                FrmMainWin99.Label6.Visible = False
                FrmMainWin99._Label32_36.Visible = False
                FrmMainWin99._Label32_37.Visible = False
                FrmMainWin99._Label32_38.Visible = False
                FrmMainWin99.SUGGDADVISIT.Visible = False
                FrmMainWin99.SUGGMOMVISIT.Visible = False
                FrmMainWin99.SUGGDADVISITMK.Visible = False
                FrmMainWin99.SUGGMOMVISITDK.Visible = False
            Case 2
                ' For divided custody, EQUALTIMEDK index 1 shows _Label32_36 and SUGGMOMVISITDK,
                ' and EQUALTIMEMK index 1 shows Label6 and SUGGDADVISITMK. Label4 shows when
                ' either index is 1. An index other than 0 or 1 matches no branch and leaves these
                ' controls as they were.
                If sCust = "D" Then
                    FrmMainWin99.SUGGDADVISIT.Visible = False
                    FrmMainWin99.SUGGMOMVISIT.Visible = False
                    FrmMainWin99._Label32_37.Visible = False
                    FrmMainWin99._Label32_38.Visible = False

                    If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then
                        FrmMainWin99.Label4.Visible = False
                        FrmMainWin99.Label6.Visible = False
                        FrmMainWin99._Label32_36.Visible = False
                        FrmMainWin99.SUGGMOMVISITDK.Visible = False
                        FrmMainWin99.SUGGDADVISITMK.Visible = False
                    ElseIf FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
                        FrmMainWin99.Label4.Visible = True
                        FrmMainWin99.Label6.Visible = True
                        FrmMainWin99._Label32_36.Visible = False
                        FrmMainWin99.SUGGMOMVISITDK.Visible = False
                        FrmMainWin99.SUGGDADVISITMK.Visible = True
                    ElseIf FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then
                        FrmMainWin99.Label4.Visible = True
                        FrmMainWin99.Label6.Visible = False
                        FrmMainWin99._Label32_36.Visible = True
                        FrmMainWin99.SUGGMOMVISITDK.Visible = True
                        FrmMainWin99.SUGGDADVISITMK.Visible = False
                    ElseIf FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
                        FrmMainWin99.Label4.Visible = True
                        FrmMainWin99.Label6.Visible = True
                        FrmMainWin99._Label32_36.Visible = True
                        FrmMainWin99.SUGGMOMVISITDK.Visible = True
                        FrmMainWin99.SUGGDADVISITMK.Visible = True
                    End If
                Else
                    ' Outside divided custody the divided-custody controls are hidden and
                    ' EQUALTIME alone decides. When it is not 0, F shows the mom suggestion, M
                    ' shows the dad suggestion, and any other code shows only Label4.
                    FrmMainWin99.Label6.Visible = False
                    FrmMainWin99._Label32_36.Visible = False
                    FrmMainWin99.SUGGMOMVISITDK.Visible = False
                    FrmMainWin99.SUGGDADVISITMK.Visible = False
                    If FrmMainWin99.EQUALTIME.SelectedIndex = 0 Then
                        FrmMainWin99.Label4.Visible = False
                        FrmMainWin99.SUGGMOMVISIT.Visible = False
                        FrmMainWin99.SUGGDADVISIT.Visible = False
                        FrmMainWin99._Label32_37.Visible = False
                        FrmMainWin99._Label32_38.Visible = False
                    Else
                        FrmMainWin99.Label4.Visible = True
                        If sCust = "F" Then
                            FrmMainWin99.SUGGMOMVISIT.Visible = True
                            FrmMainWin99._Label32_37.Visible = True
                            FrmMainWin99._Label32_38.Visible = True
                        ElseIf sCust = "M" Then
                            FrmMainWin99.SUGGDADVISIT.Visible = True
                            FrmMainWin99._Label32_37.Visible = True
                            FrmMainWin99._Label32_38.Visible = True
                        End If
                    End If
                End If
            Case 1
                ' Uses the same divided-custody table as mode 2, except that SUGGMOMVISIT is not
                ' hidden here and keeps its previous visibility.
                If sCust = "D" Then
                    FrmMainWin99.SUGGDADVISIT.Visible = False
                    FrmMainWin99._Label32_37.Visible = False
                    FrmMainWin99._Label32_38.Visible = False
                    If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then
                        FrmMainWin99.Label4.Visible = False
                        FrmMainWin99.Label6.Visible = False
                        FrmMainWin99._Label32_36.Visible = False
                        FrmMainWin99.SUGGMOMVISITDK.Visible = False
                        FrmMainWin99.SUGGDADVISITMK.Visible = False
                    ElseIf FrmMainWin99.EQUALTIMEDK.SelectedIndex = 0 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
                        FrmMainWin99.Label4.Visible = True
                        FrmMainWin99.Label6.Visible = True
                        FrmMainWin99._Label32_36.Visible = False
                        FrmMainWin99.SUGGMOMVISITDK.Visible = False
                        FrmMainWin99.SUGGDADVISITMK.Visible = True
                    ElseIf FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 0 Then
                        FrmMainWin99.Label4.Visible = True
                        FrmMainWin99.Label6.Visible = False
                        FrmMainWin99._Label32_36.Visible = True
                        FrmMainWin99.SUGGMOMVISITDK.Visible = True
                        FrmMainWin99.SUGGDADVISITMK.Visible = False
                    ElseIf FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1 And FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
                        FrmMainWin99.Label4.Visible = True
                        FrmMainWin99.Label6.Visible = True
                        FrmMainWin99._Label32_36.Visible = True
                        FrmMainWin99.SUGGMOMVISITDK.Visible = True
                        FrmMainWin99.SUGGDADVISITMK.Visible = True
                    End If
                Else
                    FrmMainWin99.Label6.Visible = False
                    FrmMainWin99._Label32_36.Visible = False
                    FrmMainWin99.SUGGMOMVISITDK.Visible = False
                    FrmMainWin99.SUGGDADVISITMK.Visible = False
                    If FrmMainWin99.EQUALTIME.SelectedIndex = 0 Then
                        FrmMainWin99.Label4.Visible = False
                        FrmMainWin99.SUGGMOMVISIT.Visible = False
                        FrmMainWin99.SUGGDADVISIT.Visible = False
                        FrmMainWin99._Label32_37.Visible = False
                        FrmMainWin99._Label32_38.Visible = False
                    Else
                        ' Unlike mode 2, this mode shows the dad suggestion for every non-divided
                        ' custody code once EQUALTIME is not 0.
                        FrmMainWin99.Label4.Visible = True
                        FrmMainWin99.SUGGDADVISIT.Visible = True
                        FrmMainWin99._Label32_37.Visible = True
                        FrmMainWin99._Label32_38.Visible = True
                    End If
                End If
        End Select
        ' Lets the form repaint the visibility changes before returning.
        System.Windows.Forms.Application.DoEvents()


    End Sub

End Module
