' Keeps the main form FrmMainWin99 and its F1 workbooks in step with the program's version and
' party names. get_latest_KS2012_VTS searches the application folder for the rules workbook whose
' name carries the highest number for this version. It loads that workbook into F1BookKS through
' the shared F1Book1 reference and then sets display options on DisplayF1Book. The combo helpers
' work as a pair: SetKSBlankOptionOnGARVANEXTab appends a blank choice after the party entries,
' and RefreshPartyLabels rewrites only items 0 and 1, so the blank survives. Option Compare Text
' makes the = and <> string tests here case-insensitive, such as the "YES" and "EVALUATION"
' checks.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Imports System.Windows.Forms
Imports VCF150
Imports RestSharp

Partial Module GARVANEX_KS_Utilities


    ''' <summary>
    ''' Each check on the current item count makes the insert happen once, so repeated calls add no
    ''' second blank. Claimed-by lists start with three entries and take the blank at index 3.
    ''' Past-18 and custodian lists start with two and take it at index 2, which in each case is the
    ''' end of the list. A list with any other count is left as it is.
    ''' </summary>
    Public Sub SetKSBlankOptionOnGARVANEXTab()


        'add a blank option to the custodian and claimed by boxes on the
        'GARVANEX tab.  they should default to blank until they are filled in by
        'the appropriate party or if they will never be used.

        If FrmMainWin99.CHILD1CLAIMEDBY.Items.Count = 3 Then FrmMainWin99.CHILD1CLAIMEDBY.Items.Insert(3, " ")
        If FrmMainWin99.CHILD2CLAIMEDBY.Items.Count = 3 Then FrmMainWin99.CHILD2CLAIMEDBY.Items.Insert(3, " ")
        If FrmMainWin99.CHILD3CLAIMEDBY.Items.Count = 3 Then FrmMainWin99.CHILD3CLAIMEDBY.Items.Insert(3, " ")
        If FrmMainWin99.CHILD4CLAIMEDBY.Items.Count = 3 Then FrmMainWin99.CHILD4CLAIMEDBY.Items.Insert(3, " ")
        If FrmMainWin99.CHILD5CLAIMEDBY.Items.Count = 3 Then FrmMainWin99.CHILD5CLAIMEDBY.Items.Insert(3, " ")
        If FrmMainWin99.CHILD6CLAIMEDBY.Items.Count = 3 Then FrmMainWin99.CHILD6CLAIMEDBY.Items.Insert(3, " ")

        If FrmMainWin99.CHILD1PAST18.Items.Count = 2 Then FrmMainWin99.CHILD1PAST18.Items.Insert(2, " ")
        If FrmMainWin99.CHILD2PAST18.Items.Count = 2 Then FrmMainWin99.CHILD2PAST18.Items.Insert(2, " ")
        If FrmMainWin99.CHILD3PAST18.Items.Count = 2 Then FrmMainWin99.CHILD3PAST18.Items.Insert(2, " ")
        If FrmMainWin99.CHILD4PAST18.Items.Count = 2 Then FrmMainWin99.CHILD4PAST18.Items.Insert(2, " ")
        If FrmMainWin99.CHILD5PAST18.Items.Count = 2 Then FrmMainWin99.CHILD5PAST18.Items.Insert(2, " ")
        If FrmMainWin99.CHILD6PAST18.Items.Count = 2 Then FrmMainWin99.CHILD6PAST18.Items.Insert(2, " ")

        If FrmMainWin99.CHILD1CUSTODIAN.Items.Count = 2 Then FrmMainWin99.CHILD1CUSTODIAN.Items.Insert(2, " ")
        If FrmMainWin99.CHILD2CUSTODIAN.Items.Count = 2 Then FrmMainWin99.CHILD2CUSTODIAN.Items.Insert(2, " ")
        If FrmMainWin99.CHILD3CUSTODIAN.Items.Count = 2 Then FrmMainWin99.CHILD3CUSTODIAN.Items.Insert(2, " ")
        If FrmMainWin99.CHILD4CUSTODIAN.Items.Count = 2 Then FrmMainWin99.CHILD4CUSTODIAN.Items.Insert(2, " ")
        If FrmMainWin99.CHILD5CUSTODIAN.Items.Count = 2 Then FrmMainWin99.CHILD5CUSTODIAN.Items.Insert(2, " ")
        If FrmMainWin99.CHILD6CUSTODIAN.Items.Count = 2 Then FrmMainWin99.CHILD6CUSTODIAN.Items.Insert(2, " ")

    End Sub
    ''' <summary>
    ''' Builds a Dir wildcard from gsVersion, the two-digit major and minor version and the
    ''' evaluation flag, then walks all matches to pick the file with the highest number at name
    ''' positions 4 to 9. nVersion = 2 forces the minor part to "01"; the parameter is ByRef but
    ''' never changed here. If nothing matches, or no match yields a number above 1, the sub exits
    ''' before touching F1Book1, so the current workbook stays loaded.
    ''' </summary>
    Public Sub get_latest_KS2012_VTS(Optional ByRef nVersion As Integer = 0)

        Dim vMinor_Key, vMajor_Key As Object
        Dim vF1Book, ky_version, icf As Object
        Dim tPath, CheckThis, icf_revstr As String
        Dim sVTSName, Evstr As String
        Dim sMessage As String
        Dim nRet As Short
        Dim Lit_Len As Integer
        Dim found_icf As Integer
        '******************************************************************
        '          Version 03.55
        ' Search For Latest 2012 Rules .bs File
        ' If not found use latest .bs'
        '******************************************************************
        found_icf = 1
        sVTSName = ""
        ' Str puts a leading space before a positive number, which Trim drops; a major version of
        ' 3 becomes "03" and 12 stays "12", so the key is two digits for versions 0 to 99.
        If My.Application.Info.Version.Major < 10 Then
            vMajor_Key = "0" & Trim(Str(My.Application.Info.Version.Major))
        Else
            vMajor_Key = Trim(Str(My.Application.Info.Version.Major))
        End If
        If nVersion = 2 Then
            vMinor_Key = "01"
        Else
            If My.Application.Info.Version.Minor < 10 Then
                vMinor_Key = "0" & Trim(Str(My.Application.Info.Version.Minor))
            Else
                vMinor_Key = Trim(Str(My.Application.Info.Version.Minor))
            End If
        End If
        Dim app_path As String
        Dim sVersion As String
        Dim sInstallType As String
        sVersion = Get_sVersion()
        app_path = EVTADOREgSettings.GetAppPath()
        If gsInstallType = "EVALUATION" Then
            Evstr = "E"
        Else
            Evstr = ""
        End If
        '
        ' Set latest BS file name
        '
        Evstr = gsVersion & "_" + vMajor_Key + vMinor_Key + "**" + Evstr + "." + VB.LCase(VB.Left(gsVersion, 1)) + "bs"
        writeLogItem("Searching for rule file name =  " & app_path & Evstr, False)
        ' Find the Most Current run.bs File
        CheckThis = Dir(app_path & Evstr, FileAttribute.Normal)
        If CheckThis <> "" Then
            ' The first match becomes the best so far without the "E" test that later matches get.
            If IsNumeric(VB.Mid(CheckThis, 4, 6)) Then
                found_icf = CInt(VB.Mid(CheckThis, 4, 6))
                sVTSName = CheckThis
                sMessage = "Found an updated rules file = " & sVTSName & vbNewLine
            End If
        Else
            Exit Sub

        End If

        ' Find the Most Current Vtms.bs File
        Do
            CheckThis = Dir()
            If CheckThis <> "" Then
                sMessage = sMessage & "                            Found updated rules file " & CheckThis & vbNewLine

                ' Only a later match with a number at positions 4 to 9 is weighed, as the first is;
                ' any other counts as 0. With major 3, minor 5, "030512" there gives 30512.
                If IsNumeric(VB.Mid(CheckThis, 4, 6)) Then Lit_Len = CInt(VB.Mid(CheckThis, 4, 6)) Else Lit_Len = 0
                ' Only a strictly higher number replaces the choice, so ties keep the earlier
                ' file, and a name with "E" as its tenth character is passed over.
                If Lit_Len > found_icf And VB.Mid(CheckThis, 10, 1) <> "E" Then
                    found_icf = Lit_Len
                    sVTSName = CheckThis
                    sMessage = sMessage & "                            Updated rules file " & Evstr & " not found" & vbNewLine

                End If
            Else
                Exit Do
            End If
        Loop

        writeLogItem(sMessage, False)
        ' found_icf still at 1 means no numbered file was picked, so nothing is loaded.
        If found_icf = 1 Then Exit Sub
        tPath = app_path & Get_sVersion() & "eval." & VB.Left(gsVersion, 1) & "bs"
        ' For evaluation installs the workbook now in F1Book1 is saved to a temp file before
        ' F1Book1 is repointed, so it can be restored if the new file fails the check below. This
        ' write must come before the reassignment on the next lines.
        If gsInstallType = "EVALUATION" Then F1Book1.Write(tPath, 5)

        F1Book1 = Nothing
        F1Book1 = FrmMainWin99.F1BookKS

        ' Read the Center VTS file into F1Book1
        F1Book1.Read(app_path & sVTSName, nRet)
        writeLogItem("Updated rules file " & app_path & sVTSName & " has been loaded", False)
        ' After loading, an evaluation install must read back INSTALLTYPE as "EVALUATION"; a null
        ' or any other value reloads the saved temp copy over the new rules. The temp file is
        ' deleted in both outcomes.
        If gsInstallType = "EVALUATION" Then
            sInstallType = "INSTALLTYPE"
            ky_version = GetSpecificField(sInstallType)
            If (IsDBNull(ky_version)) Or (ky_version <> "EVALUATION") Then
                F1Book1.Read(tPath, nRet)
                writeLogItem("Evaluation Update file test failed - reloading tempfile " & tPath, False)
            End If
            Kill(tPath)
        Else
            icf_revstr = "EngVersion"
            icf = VB.Left(GetSpecificField(icf_revstr), 2)
            vF1Book = CStr(VB.Mid(sVTSName, 4, 2))
            If ((icf <> vF1Book) Or (icf <> My.Application.Info.Version.Major)) Then
            End If
        End If

        Application.DoEvents()

        '
        ' Set sme of the defatuls
        '


        FrmMainWin99.DisplayF1Book.ShowGridLines = False
        ' These display settings run only when a newer file was loaded, since every earlier exit
        ' skips them.
        FrmMainWin99.DisplayF1Book.ShowColHeading = False
        FrmMainWin99.DisplayF1Book.ShowRowHeading = False
        FrmMainWin99.DisplayF1Book.ShowTabs = F1ShowTabsConstants.F1TabsOff
        FrmMainWin99.DisplayF1Book.ShowEditBar = False
        FrmMainWin99.DisplayF1Book.EnableProtection = True

    End Sub

    ''' <summary>
    ''' Acts only when InputData is "version" in any case, and then reads the first four characters
    ''' of Cellcontent. CInt rounds, so "25.3" gives 25 and passes the &lt;= 25.1 test, while "25.6"
    ''' gives 26 and does not. For such sheets twelve fields go through ResetFieldInF1Book: the
    ''' DIRECTPAIDBY trio with "M", "F", "M" and the nine EQUAL fields with "N". The return value is
    ''' never set, so it is False, and any error jumps to bail and ends quietly.
    ''' </summary>
    Public Function AddPre2012DefNameDefaults(ByRef InputData As Object, ByRef Cellcontent As Object) As Boolean


        On Error GoTo bail


        ' this sub will reset some values in pre-2012 disbursement sheets
        ' if they are left at a blank that rendors the 2012 PA out of 
        ' commission

        If VB.LCase(InputData) = "version" Then
            If IsNumeric(VB.Left(Cellcontent, 4)) Then
                If CInt(VB.Left(Cellcontent, 4)) <= 25.1 Then   'pre 2012 disbursement sheets are 25.1 or 25.3
                    'RADIO BUTTONS
                    Call ResetFieldInF1Book("DIRECTPAIDBY", "M", False)
                    Call ResetFieldInF1Book("DIRECTPAIDBYDK", "F", False)
                    Call ResetFieldInF1Book("DIRECTPAIDBYMK", "M", False)
                    Call ResetFieldInF1Book("EQUALCLOTHING", "N", False)
                    Call ResetFieldInF1Book("EQUALCLOTHINGDK", "N", False)
                    Call ResetFieldInF1Book("EQUALCLOTHINGMK", "N", False)
                    Call ResetFieldInF1Book("EQUALEXPENSE", "N", False)
                    Call ResetFieldInF1Book("EQUALEXPENSEDK", "N", False)
                    Call ResetFieldInF1Book("EQUALEXPENSEMK", "N", False)
                    Call ResetFieldInF1Book("EQUALTIME", "N", False)
                    Call ResetFieldInF1Book("EQUALTIMEDK", "N", False)
                    Call ResetFieldInF1Book("EQUALTIMEMK", "N", False)
                End If
            End If
        End If


bye:
        Exit Function

bail:

    End Function

    ''' <summary>
    ''' The Preferences value FirstUse, stored under the name from Get_sVersion, defaults to "YES",
    ''' so the block runs until "NO" is saved for that name. On that first run, the what's-new PDF
    ''' opens only if it exists in the application folder, with the main form as owner window, and
    ''' both margins are saved as 0.5. The error path also writes "NO", so a failure here is not
    ''' retried on the next start.
    ''' </summary>
    Public Sub SetKSFirstTimeUserSettings()


        Dim app_name As String


        On Error GoTo bail
        app_name = Get_sVersion()

        If GetSetting(app_name, "Preferences", "FirstUse", "YES") = "YES" Then
            ' pop up a window with the updated features and recent enhancements
            Dim sKS_Whats_New As String
            sKS_Whats_New = EVTADOREgSettings.GetAppPath & "whatsnew.pdf"
            If Dir(sKS_Whats_New) <> "" Then 'File is there
                ShellEx(sKS_Whats_New, EShellShowConstants.SW_SHOWDEFAULT, "", "", "open", FrmMainWin99.Handle.ToInt32)
            End If
            SaveSetting(app_name, "Preferences", "LeftMargin", 0.5)
            SaveSetting(app_name, "Preferences", "RightMargin", 0.5)
            SaveSetting(app_name, "Preferences", "FirstUse", "NO")
        End If
        Exit Sub

bail:
        SaveSetting(app_name, "Preferences", "FirstUse", "NO")


    End Sub
    ''' <summary>
    ''' Calls the four change handlers directly with no sender and empty event args, so their label
    ''' logic reruns without a user edit; any handler reading its sender gets Nothing.
    ''' </summary>
    Public Sub RefreshVersionSpecificLabels()


        Call FrmMainWin99.MAINTTHISCASE_Change(Nothing, New System.EventArgs())
        Call FrmMainWin99.TAXADJUSTDK_Change(Nothing, New System.EventArgs())
        Call FrmMainWin99.TAXADJUSTMK_Change(Nothing, New System.EventArgs())
        Call FrmMainWin99.TAXADJUST_Change(Nothing, New System.EventArgs())

    End Sub
    ''' <summary>
    ''' On Error Resume Next swallows the error an out-of-range index raises, leaving the current
    ''' selection in place.
    ''' </summary>
    Public Sub SetKSPTUSERMODE(ByRef nVal As Integer)

        On Error Resume Next

        FrmMainWin99.PTUSERMODE.SelectedIndex = nVal


    End Sub
    Public Sub RefreshGTControls(ByRef oControlname As System.Windows.Forms.Control, ByRef vCellContent As Object)


    End Sub

    ''' <summary>
    ''' Copies the trimmed mother and father label texts onto labels, frames, view names and combo
    ''' items, with item 0 the mother and item 1 the father. A statement that fails is skipped by
    ''' Resume Next and the rest still run, so a failing control leaves only its own caption stale.
    ''' </summary>
    Public Sub RefreshPartyLabels()


        On Error GoTo bail

        Dim sMotherLabel, sFatherLabel As String

        sMotherLabel = Trim(FrmMainWin99.MOTHERLABEL.Text)
        sFatherLabel = Trim(FrmMainWin99.FATHERLABEL.Text)

        FrmMainWin99.Label36.Item(3).Text = sMotherLabel
        FrmMainWin99.Label36.Item(10).Text = sMotherLabel
        FrmMainWin99.Label36.Item(12).Text = sMotherLabel
        FrmMainWin99._label1_42.Text = sMotherLabel
        FrmMainWin99.Frame1(0).Text = sMotherLabel
        FrmMainWin99.Frame1(90).Text = sMotherLabel
        FrmMainWin99.label1(44).Text = sMotherLabel
        FrmMainWin99.label1(46).Text = sMotherLabel
        FrmMainWin99.Frame1(14).Text = "Children with " & sMotherLabel
        FrmMainWin99.Frame1(18).Text = "Children with " & sMotherLabel
        FrmMainWin99._label1_50.Text = sMotherLabel
        FrmMainWin99.label1(48).Text = sMotherLabel
        FrmMainWin99.Frame1(9).Text = sMotherLabel

        FrmMainWin99.oViewName(6).Text = sMotherLabel & " pg 1"
        FrmMainWin99.oViewName(7).Text = sMotherLabel & " pg 2"
        FrmMainWin99.oViewName(11).Text = sMotherLabel & " Tax Adjustments"
        FrmMainWin99.oViewName(13).Text = sMotherLabel & " Equal PT Worksheet"

        FrmMainWin99.Label36.Item(2).Text = sFatherLabel
        FrmMainWin99.Label36.Item(11).Text = sFatherLabel
        FrmMainWin99.Label36.Item(13).Text = sFatherLabel
        FrmMainWin99._label1_43.Text = sFatherLabel
        FrmMainWin99.Frame1(1).Text = sFatherLabel
        FrmMainWin99.Frame1(91).Text = sFatherLabel
        FrmMainWin99.label1(45).Text = sFatherLabel
        FrmMainWin99.label1(47).Text = sFatherLabel
        FrmMainWin99.Frame1(15).Text = "Children with " & sFatherLabel
        FrmMainWin99._Frame1_19.Text = "Children with " & sFatherLabel
        FrmMainWin99._label1_51.Text = sFatherLabel
        FrmMainWin99.label1(49).Text = sFatherLabel
        FrmMainWin99.Frame1(8).Text = sFatherLabel

        FrmMainWin99.oViewName(8).Text = sFatherLabel & " pg 1"
        FrmMainWin99.oViewName(9).Text = sFatherLabel & " pg 2"
        FrmMainWin99.oViewName(10).Text = sFatherLabel & " Tax Adjustments"
        FrmMainWin99.oViewName(14).Text = sFatherLabel & " Equal PT Worksheet"
        'now fix the combo boxes
        VB6.SetItemString(FrmMainWin99.CHILD1CUSTODIAN, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD2CUSTODIAN, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD3CUSTODIAN, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD4CUSTODIAN, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD5CUSTODIAN, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD6CUSTODIAN, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD1CUSTODIAN, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD2CUSTODIAN, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD3CUSTODIAN, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD4CUSTODIAN, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD5CUSTODIAN, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD6CUSTODIAN, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD1CLAIMEDBY, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD2CLAIMEDBY, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD3CLAIMEDBY, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD4CLAIMEDBY, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD5CLAIMEDBY, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD6CLAIMEDBY, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD1CLAIMEDBY, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD2CLAIMEDBY, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD3CLAIMEDBY, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD4CLAIMEDBY, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD5CLAIMEDBY, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.CHILD6CLAIMEDBY, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.DIRECTPAIDBY, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.DIRECTPAIDBYDK, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.DIRECTPAIDBYMK, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.DIRECTPAIDBY, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.DIRECTPAIDBYDK, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.DIRECTPAIDBYMK, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.DEDUCTIONS, 0, sMotherLabel)
        VB6.SetItemString(FrmMainWin99.DEDUCTIONS, 1, sFatherLabel)
        VB6.SetItemString(FrmMainWin99.FORWHO, 0, sMotherLabel)

        VB6.SetItemString(FrmMainWin99.FORWHO, 1, sFatherLabel)
        ' set some labels
        FrmMainWin99.Label32.Item(23).Text = "9) Who takes Standard Deduction, (" & VB.Left(sMotherLabel, 1) & ")" & VB.Right(sMotherLabel, Len(sMotherLabel) - 1) & ", (" & VB.Left(sFatherLabel, 1) & ")" & VB.Right(sFatherLabel, Len(sFatherLabel) - 1) & ", (B)oth, (N)either"


bye:
        Exit Sub
' Resume Next continues at the statement after the one that failed. The deduction caption puts
' each label's first letter in brackets before the rest, so "Mother" shows as "(M)other". An empty
' label hands Right a length of -1, which raises, so that caption keeps its old text.
bail:
        Resume Next
    End Sub
End Module
