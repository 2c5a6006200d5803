Partial Module GARVANEX_Utilities

    ''' <summary>
    ''' How ShellEx shows the window of what it opens. The code names the one value it uses in two
    ''' ways: eShellShowDefault and SW_SHOWDEFAULT (10, the opener's own default).
    ''' </summary>
    Public Enum EShellShowConstants
        eShellShowDefault = 10
        SW_SHOWDEFAULT = 10
    End Enum

    ''' <summary>
    ''' Reads the Options of version sVersion kept under its Preferences settings: the pages to print
    ''' by default (worksheet, tax adjustment detail page, cover page, "True" or "False"), the
    ''' folder of case files (Def_file_locs, ending in a backslash), the three start-up/save flags
    ''' (splash screen, apply settings to earlier worksheets when opened, print several pages as one
    ''' file) and the e-signature. The arguments follow the Options boxes they fill: GetPrefs puts
    ''' sWorksheet into Worksheet, sDetails into Details and sCover into Cover.
    ''' </summary>
    Public Sub getprefFromReg(ByVal sVersion As String, ByRef sWorksheet As String, ByRef sDetails As String, ByRef sCover As String, ByRef sDefDir As String, ByRef sShowSplash As String, ByRef sApplySettings As String, ByRef sPrintAsOneFile As String, ByRef sESignature As String)
        sWorksheet = GetSetting(sVersion, "Preferences", "PrintWorksheet", "True")
        sDetails = GetSetting(sVersion, "Preferences", "PrintDetails", "False")
        sCover = GetSetting(sVersion, "Preferences", "PrintCover", "True")
        ' The same default folder the program opens Default.KS8 from.
        sDefDir = GetSetting(sVersion, "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\")
        ' Main shows the splash screen unless ShowSplash is "False"; the file-open code applies the
        ' preferences to a file it opens only when ApplySettings is "True".
        sShowSplash = GetSetting(sVersion, "Preferences", "ShowSplash", "True")
        sApplySettings = GetSetting(sVersion, "Preferences", "ApplySettings", "False")
        sPrintAsOneFile = GetSetting(sVersion, "Preferences", "PrintAsOneFile", "False")
        ' SetEsignature puts this text on the signature lines of a final worksheet.
        sESignature = GetSetting(sVersion, "Preferences", "Esignature", "")
    End Sub

    ''' <summary>
    ''' The counterpart of getprefFromReg: keeps the same eight Options, in the same order, under the
    ''' current version's Preferences.
    ''' </summary>
    Public Sub SavePrefToReg(ByRef sWorksheet As String, ByRef sDetails As String, ByRef sCover As String, ByRef sDefDir As String, ByRef sShowSplash As String, ByRef sApplySettings As String, ByRef sPrintAsOneFile As String, ByRef sESignature As String)
        Dim sVersion As String = Get_sVersion()
        SaveSetting(sVersion, "Preferences", "PrintWorksheet", sWorksheet)
        SaveSetting(sVersion, "Preferences", "PrintDetails", sDetails)
        SaveSetting(sVersion, "Preferences", "PrintCover", sCover)
        SaveSetting(sVersion, "Preferences", "Def_file_locs", sDefDir)
        SaveSetting(sVersion, "Preferences", "ShowSplash", sShowSplash)
        SaveSetting(sVersion, "Preferences", "ApplySettings", sApplySettings)
        SaveSetting(sVersion, "Preferences", "PrintAsOneFile", sPrintAsOneFile)
        SaveSetting(sVersion, "Preferences", "Esignature", sESignature)
    End Sub

    ''' <summary>
    ''' Writes the preferences into their workbook names, the same names getKSPrefs reads them from
    ''' and in the same order (the fee percent as a fraction, the flags as 0 or 1). The thirteenth
    ''' argument has no cell: a nonzero value clears the workbook's Modified flag after the writes
    ''' ("clear F1 upon save"), zero leaves the writes counted as changes to the case. An empty
    ''' e-signature (the callers that have none pass "") leaves ESIGNATURE, which SetEsignature keeps,
    ''' as it is.
    ''' </summary>
    Public Sub SavePrefToF1Book(ByRef sForWho As String, ByRef sFirm As String, ByRef sStreet As String, ByRef sAddress2 As String, ByRef sCity As String, ByRef sPhone As String, ByRef sFeeFixed As String, ByRef sFeeMax As String, ByRef sFeePercent As String, ByRef sMotherLabel As String, ByRef sFatherLabel As String, ByRef sAttorneyName As String, ByRef nClearModified As Integer, ByRef nApplyEnforcement As Integer, ByRef nApplyNLTZ As Integer, ByRef sEmailAddress As String, ByRef sESignature As String)
        ResetFieldInF1Book("FORWHO", sForWho, False)
        ResetFieldInF1Book("FIRM", sFirm, False)
        ResetFieldInF1Book("STREET", sStreet, False)
        ResetFieldInF1Book("ADDRESS2", sAddress2, False)
        ResetFieldInF1Book("CITY", sCity, False)
        ResetFieldInF1Book("PHONE", sPhone, False)
        ResetFieldInF1Book("FEEFIXED", sFeeFixed, False)
        ResetFieldInF1Book("FEEMAX", sFeeMax, False)
        ResetFieldInF1Book("FEEPERCENT", sFeePercent, False)
        ResetFieldInF1Book("MOTHERLABEL", sMotherLabel, False)
        ResetFieldInF1Book("FATHERLABEL", sFatherLabel, False)
        ResetFieldInF1Book("ATTORNEYNAME", sAttorneyName, False)
        ResetFieldInF1Book("APPLYENFORCEMENT", CStr(nApplyEnforcement), False)
        ResetFieldInF1Book("APPLYNLTZ", CStr(nApplyNLTZ), False)
        ResetFieldInF1Book("EMAILADDRESS", sEmailAddress, False)
        If sESignature <> "" Then
            ResetFieldInF1Book("ESIGNATURE", sESignature, False)
        End If
        If nClearModified <> 0 Then
            F1Book1.Modified = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the enforcement (trustee) fee preferences of version sVersion: the dollar fee, the
    ''' maximum fee and the percent (a fraction), each "0" when not stored, and the kind of fee as
    ''' SetTrusteeFee takes it: "N" none, "D" dollar, "P" percent, by the rule GetPrefs picks the fee
    ''' button with.
    ''' </summary>
    Public Sub getTrusteeFeePrefs(ByVal sVersion As String, ByRef strDollar As Object, ByRef strMaxFee As Object, ByRef strPercent As Object, ByRef strFeeType As String)
        strDollar = GetSetting(sVersion, "Preferences", "dollar", "0")
        strMaxFee = GetSetting(sVersion, "Preferences", "MAXFEE", "0")
        strPercent = GetSetting(sVersion, "Preferences", "Percent", "0")
        If Val(strDollar) = 0 And Val(strMaxFee) = 0 And Val(strPercent) = 0 Then
            strFeeType = "N"
        ElseIf Val(strDollar) >= 0 And Val(strMaxFee) >= 0 And Val(strPercent) = 0 Then
            strFeeType = "D"
        ElseIf Val(strDollar) = 0 And Val(strMaxFee) >= 0 And Val(strPercent) >= 0 Then
            strFeeType = "P"
        Else
            strFeeType = "N"
        End If
    End Sub

    ''' <summary>
    ''' The pages Options chose to print by default, each "True" or "False": the cover page, the
    ''' worksheet pages and the tax adjustment detail page (sPrintMisc).
    ''' </summary>
    Public Sub get_Print_Prefs(ByRef sPrintCover As String, ByRef sPrintWorksheet As String, ByRef sPrintMisc As String)
        Dim sDefDir As String = "", sShowSplash As String = "", sApplySettings As String = ""
        Dim sPrintAsOneFile As String = "", sESignature As String = ""
        getprefFromReg(Get_sVersion(), sPrintWorksheet, sPrintMisc, sPrintCover, sDefDir, sShowSplash, sApplySettings, sPrintAsOneFile, sESignature)
    End Sub

    ''' <summary>
    ''' Applies the stored preferences to the window and the workbook at start, as Options' Save
    ''' applies them: the maintenance suggestion follows the JoCo setting (MAINTUSEJOCO "0"/"-1" in
    ''' the workbook, the JoCo labels, the suggestion caption with the maintenance percent), and the
    ''' e-signature choice starts at DefaultESignature with the stored e-signature on its lines.
    ''' </summary>
    Public Sub putpreferences()
        On Error Resume Next
        Dim sVersion As String = Get_sVersion()
        Dim sMaintPct As String

        ' MAINTPERCENT is a fraction in the workbook: 0.2 shows as 20.
        sMaintPct = GetSpecificField("MAINTPERCENT") & ""
        If IsNumeric(sMaintPct) Then
            sMaintPct = CStr(CDbl(sMaintPct) * 100)
        Else
            sMaintPct = "20"
        End If

        ' Options keeps the JoCo box as its CheckState, 0 or 1.
        If Val(GetSetting(sVersion, "Preferences", "MAINTUSEJOCO", "0")) = 0 Then
            ResetFieldInF1Book("MAINTUSEJOCO", "0", False)
            FrmMainWin99.Label22.Visible = False
            FrmMainWin99.Label23.Visible = False
            FrmMainWin99.Label32(28).Text = "       Suggestion>>>         " & Format(CDbl(sMaintPct), "#0") & "% Maintenance Amount  = "
        Else
            ResetFieldInF1Book("MAINTUSEJOCO", "-1", False)
            FrmMainWin99.Label22.Visible = True
            FrmMainWin99.Label23.Visible = True
            FrmMainWin99.Label32(28).Text = "       Suggestion>>>         JoCo Maintenance Amount  = "
        End If

        FrmMainWin99.cmbeFILE.SelectedIndex = CInt(GetSetting(sVersion, "Preferences", "DefaultESignature", "0"))
        SetEsignature()
    End Sub

    ''' <summary>
    ''' Puts sValue into the cell of the defined name sDefName, locked or not (the header and footer
    ''' texts of Header-Footer Setup). An unknown name raises an error to the caller.
    ''' </summary>
    Public Sub SetValInDefName(ByVal sDefName As String, ByVal sValue As String)
        F1Book1.Selection = F1Book1.DefinedName(sDefName)
        F1Book1.CtlText = sValue
    End Sub

    ''' <summary>
    ''' Hands sFile (a document, a program or an address) to the system's opener with the verb
    ''' sOperation, as Explorer would open it (on Linux/Mono that is xdg-open). Owner, a window
    ''' handle, is the parent of the system's error message when there is one. Returns True when the
    ''' opener took it, False when it could not be opened.
    ''' </summary>
    Public Function ShellEx(ByVal sFile As String, Optional ByVal eShowCmd As EShellShowConstants = EShellShowConstants.eShellShowDefault, Optional ByVal sParameters As String = "", Optional ByVal sDefaultDir As String = "", Optional ByVal sOperation As String = "open", Optional ByVal Owner As Integer = 0) As Boolean
        Dim oStart As New System.Diagnostics.ProcessStartInfo(sFile, sParameters)
        oStart.UseShellExecute = True
        oStart.Verb = sOperation
        oStart.WorkingDirectory = sDefaultDir
        If Owner <> 0 Then
            oStart.ErrorDialog = True
            oStart.ErrorDialogParentHandle = New IntPtr(Owner)
        End If
        Try
            System.Diagnostics.Process.Start(oStart)
            ShellEx = True
        Catch ex As Exception
            writeLogItem("ShellEx could not open " & sFile & ": " & ex.Message, False)
            ShellEx = False
        End Try
    End Function

    ''' <summary>
    ''' Ends the program with exit code nCode: every open window is closed, the last opened first,
    ''' then the process ends.
    ''' </summary>
    Public Sub Exit_The_System(ByVal nCode As Integer)
        On Error Resume Next
        writeLogItem("Exit_The_System(" & nCode & ")", False)
        Dim oForms(System.Windows.Forms.Application.OpenForms.Count - 1) As Form
        DirectCast(System.Windows.Forms.Application.OpenForms, ICollection).CopyTo(oForms, 0)
        For i As Integer = oForms.Length - 1 To 0 Step -1
            oForms(i).Close()
        Next
        FileClose()
        Environment.Exit(nCode)
    End Sub

    ''' <summary>
    ''' The print settings at start: sValue names the printer the worksheet pages go to; empty, as
    ''' Main passes it, means the system's default printer, whose name comes back in sValue.
    ''' </summary>
    Public Sub setDefPrintSettings(ByRef sValue As String)
        On Error Resume Next
        If sValue = "" Then
            sValue = New System.Drawing.Printing.PrinterSettings().PrinterName
        End If
        writeLogItem("Print settings: printer = " & sValue, False)
    End Sub

    ''' <summary>
    ''' Keeps the name of the system's default printer under sAppName's Preferences (DefaultPrinter),
    ''' as it was when the program started.
    ''' </summary>
    Public Sub SaveDefaultPrinterInRegistry(ByVal sAppName As String)
        On Error Resume Next
        SaveSetting(sAppName, "Preferences", "DefaultPrinter", New System.Drawing.Printing.PrinterSettings().PrinterName)
    End Sub

End Module
