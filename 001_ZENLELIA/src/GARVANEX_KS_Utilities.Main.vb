' Runs program startup: it reads registry preferences, checks the installation certificate and
' license type, may show splash, registration and first-time dialogs, then readies the main
' window, its spreadsheet book, the open file, the help file and print defaults before handing
' control to the message loop. Main counts its progress in lStep so the error handler can log how
' far it got. Globals such as gsInstallType, F1Book1, gRepaintOff and gbCloseTheAPP carry state
' between Main and the routines it calls. F1Book1 must be taken from the main form before the
' display book, the opened file and the field refreshes use it. Option Compare Text makes every
' string test here ignore case, so "true" matches "True" and "evaluation" matches "EVALUATION".
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module GARVANEX_KS_Utilities
    Sub Main()
        '*************************************************************************************************************************************************

        '  M A I N   P R O G R A M

        '*************************************************************************************************************************************************

        Dim lStep As Integer
        ' Filled by getCommandLine with the path named on the command line, which is opened at the
        ' end of startup when bDEFLOADED is True.
        Dim sCMNDLINE As String
        Dim sDEFFILE As String
        ' When getCommandLine leaves this False, the default file built from the Def_file_locs
        ' preference is opened instead.
        Dim bDEFLOADED As Boolean
        Dim iError As Short
        Dim UserDate As Date
        Dim sAppName As String
        ' Lets the registration dialog appear at most once: after it changes the install type,
        ' this is cleared and the license checks rerun without showing the dialog again.
        Dim bBeforeRegForm As Boolean
        Dim sSHOWSPLASH As String
        Dim sMessage As String
        ' Decides whether the first-time tips dialog is shown; it only matters for installs that
        ' are not EVALUATION.
        Dim bPrintOneTime As Boolean

        On Error GoTo ErrorHandler

        lStep = 1
        bBeforeRegForm = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' gsVersion is also used later to build the default file name, so "KS" gives
        ' "Default.KS8".
        gsVersion = "KS"
        sAppName = Get_sVersion()
        Dim sNULL As String

        sNULL = "" 'Inserted 7/17/2007
        Dim sFullVersionName As String = Get_sFullVersionName(sNULL)

        lStep = lStep + 1

        ' Read before the first writeLogItem so the logging choice already applies to the first
        ' entry; any stored value other than "1" turns logging off.
        If GetSetting(sAppName, "Preferences", "GenLogFile", "0") = "1" Then
            glGenLogFile = True
        Else
            glGenLogFile = False
        End If
        writeLogItem("Program initiated.", True)

        Call getCommandLine(sCMNDLINE, bDEFLOADED)
        lStep = lStep + 1
        writeLogItem("Parsed Command line= " & sCMNDLINE, False)
        'Write Registry Values to Log File
        WriteRegistrytoLog()

        lStep = lStep + 1


        Dim sSECTION As String
        Dim sENTRY As String
        Dim sDEFAULT As String
        Dim sValue As String

        sSECTION = "Preferences"
        sENTRY = "NoOneTime"
        sDEFAULT = "1"

        sValue = GetBSSetting(sAppName, sSECTION, sENTRY, sDEFAULT)

        ' Tips show only when NoOneTime is "1", which it is by default, and no AtrnyName has been
        ' stored; the odd fallback value passed to GetSetting only stands for "not set".
        If sValue = "1" Then
            If GetSetting(sAppName, "Preferences", "AtrnyName", "99gt") = "99gt" Then
                bPrintOneTime = True
            Else
                bPrintOneTime = False
            End If
        Else
            bPrintOneTime = False
        End If


' Reentered after the registration dialog switches the install to another type, so the
' registration status and certificate are checked again.
TryLicenseCheckAgain:


        Call DetermineRegistrationStatus()

        Application.DoEvents()

        '  Read Evaluation LICENSE period from the registry

        Dim iIntialize As Integer = -1


        Dim sLastUpdate As Object = ""


        ' chkInstallCert sets iIntialize and UserDate as well as returning success. On failure, -1
        ' and any code other than 0 or 2 show the reinstall message, while 0 and 2 quit silently;
        ' End stops the process at once and no later startup code runs.
        If Not chkInstallCert(iIntialize, UserDate) Then
            Select Case iIntialize
                Case -1
                    sMessage = "This installation was incorrectly installed or the installation was somehow damaged." & Chr(13)
                    sMessage = sMessage & "Reinstall the software from our website www.calcsoftware.example to fix the problem." & Chr(13) & Chr(13)
                    sMessage = sMessage & "If you have reinstalled the software and still get this message" & Chr(13)
                    sMessage = sMessage & "contact technical support at techsupport@calcsoftware.example or call (555) 010-0100."

                    iError = MsgBox(sMessage, CShort(MsgBoxStyle.Critical) + CShort(MsgBoxStyle.Question) + CShort(MsgBoxStyle.MsgBoxHelp), sFullVersionName & " - Installation Problem")
                    End
                Case 0
                    End
                Case 2
                    End
                Case Else
                    sMessage = "This installation was incorrectly installed or the installation was somehow damaged." & Chr(13)
                    sMessage = sMessage & "Reinstall the software from our website www.calcsoftware.example to fix the problem." & Chr(13) & Chr(13)
                    sMessage = sMessage & "If you have reinstalled the software and still get this message" & Chr(13)
                    sMessage = sMessage & "contact technical support at techsupport@calcsoftware.example or call (555) 010-0100."

                    iError = MsgBox(sMessage, CShort(MsgBoxStyle.Critical) + CShort(MsgBoxStyle.Question) + CShort(MsgBoxStyle.MsgBoxHelp), sFullVersionName & " - Installation Problem")
                    End
            End Select
        Else
            ' On success only codes 0 to 6 let startup continue; any other code shows the
            ' reinstall message and ends.
            Select Case iIntialize
                Case 0
                Case 1
                Case 2
                Case 3
                Case 4
                Case 5
                Case 6
                Case Else
                    sMessage = "This installation was incorrectly installed or the installation was somehow damaged." & Chr(13)
                    sMessage = sMessage & "Reinstall the software from our website www.calcsoftware.example to fix the problem." & Chr(13) & Chr(13)
                    sMessage = sMessage & "If you have reinstalled the software and still get this message" & Chr(13)
                    sMessage = sMessage & "contact technical support at techsupport@calcsoftware.example or call (555) 010-0100."

                    iError = MsgBox(sMessage, CShort(MsgBoxStyle.Critical) + CShort(MsgBoxStyle.Question) + CShort(MsgBoxStyle.MsgBoxHelp), sFullVersionName & " - Installation Problem")
                    End
            End Select
        End If

        lStep = lStep + 1

        SaveSetting(sAppName, "Preferences", "LastAccess", VB.Today)

        'End of EVALUATION LICENSE

        Dim VB_YEAREND As Object = "#12/31/2024#"
        ' Adds one to the two-digit year to form the first day of the following year as a #...#
        ' string, used by the out-of-date check before the main form is shown.
        Dim VB_NEXTNEWYEAR As Object = "#1/1/20" & CStr(CLng("24") + 1) & "#"

        lStep = lStep + 1
        lStep = lStep + 1

        ' Stays True from here until the opened file has been loaded and all fields refreshed.
        gRepaintOff = True
        lStep = lStep + 1

        sSHOWSPLASH = GetSetting(sAppName, "Preferences", "ShowSplash", "True")
        lStep = lStep + 1

        '   Replace the screen saver with our splash screen
        If sSHOWSPLASH = "True" Then
            writeLogItem("Loading the Splash Screen", False)
            frmSplash.Show() ' vbModeless
            System.Windows.Forms.Application.DoEvents()
            TimeCountDown(1)
            frmSplash.Close()
            System.Windows.Forms.Application.DoEvents()
        Else
            writeLogItem("Splash Screen Not Loaded", False)
        End If
        lStep = lStep + 1

        writeLogItem("gsInstallType =" & gsInstallType & " bBeforeRegForm=" & CStr(bBeforeRegForm), False)

        ' Only TIMEBASED and EVALUATION installs see the registration dialog, and only on the
        ' first pass. Afterwards gbCloseTheAPP True quits; a changed install type reruns the
        ' license checks; otherwise loading resumes at ContinueLoading, skipping the log line
        ' below.
        If ((gsInstallType = "TIMEBASED") Or (gsInstallType = "EVALUATION")) And bBeforeRegForm Then
            gbCloseTheAPP = False

            Cursor.Current = System.Windows.Forms.Cursors.Default

            writeLogItem("Inside Unregistered License Form open", False)

            frmTIMEBASED.ShowDialog()

            If gbCloseTheAPP = True Then
                End
            End If

            If gsInstallType <> "TIMEBASED" And gsInstallType <> "EVALUATION" Then
                bBeforeRegForm = False    'added to get to avoid doing twice
                GoTo TryLicenseCheckAgain
            End If

            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            GoTo ContinueLoading
        End If

' Reached only by falling through when the registration dialog was not shown.
TryLicenseCheckAgain3:

        writeLogItem("failed test to open Unregistered License Form ", False)

ContinueLoading:

        System.Windows.Forms.Application.DoEvents()

        ShowFeatureWarning()

        writeLogItem("Loading the main form", False)

        System.Windows.Forms.Application.DoEvents()

        lStep = lStep + 1 'To get error number

        ' Errors while taking the spreadsheet from the main form skip the handler; Err.Clear makes
        ' the first entry read 0, so the second one shows whether the assignment failed.
        On Error Resume Next

        Err.Clear()

        writeLogItem("before attach f1book error: " & Err.Number & " - " & Err.Description, False)
        F1Book1 = FrmMainWin99.F1BookKS
        writeLogItem("after Updated rules error: " & Err.Number & " - " & Err.Description, False)
        On Error GoTo ErrorHandler

        FrmMainWin99.EQUALTIME.SelectedIndex = 1
        FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1
        FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1

        lStep = lStep + 1
        'Change Label to Read Evaluation Version License Expires on: Mar 31, 2006
        If gsInstallType = "EVALUATION" Then
            writeLogItem("Loading the Evaluation settings", False)
            SetEvaluationVersion(True)
            FrmMainWin99.label1(54).Text = "Evaluation Version"
        Else
            writeLogItem("Loading the non-Evaluation settings", False)
            Call SetEvaluationVersion(False)
            If IsDate(UserDate) Then
                If UserDate > Now Then
                    FrmMainWin99.label1(54).Text = "License Expires on: " & VB6.Format(UserDate, "mmm-dd-yyyy")
                Else
                    FrmMainWin99.label1(54).Text = ""
                End If
            Else
                FrmMainWin99.label1(54).Text = ""
            End If
        End If

        lStep = lStep + 1

        'Moved the following so it reflects the day selected when saved.
        writeLogItem("Running DetermineLastUpdate", False)

#If TaxBook <> 1 Then
        ' Compiled in only when the TaxBook constant is not 1.
        Call DetermineLastUpdate(False, FrmMainWin99, False)
#End If

        writeLogItem("Beginning to search for latest *BS file", False)

        Call get_latest_KS2012_VTS()

        lStep = lStep + 1
        SetControlVisibility()

        lStep = lStep + 1
        Call setToolTipTextFRMMAINWIN()
        lStep = lStep + 1

        ' The display book attaches by F1Book1's Title, so F1Book1 must already hold the main
        ' form's book.
        writeLogItem("Display book is being attached", False)
        lStep = lStep + 1
        'attach it to the display book
        FrmMainWin99.DisplayF1Book.Attach(F1Book1.Title)

        lStep = lStep + 1

        System.Windows.Forms.Application.DoEvents()

        Dim Choice As Object = VB.Today
        ' A date past the next-year value only warns and opens help; startup goes on either way.
        If Choice > VB_NEXTNEWYEAR Then
            sMessage = "This version of the program is out of date." & Chr(13) & Chr(13)
            sMessage = sMessage & "A program UPDATE is needed." & Chr(13)
            sMessage = sMessage & "Click OK to continue" & Chr(13)
            iError = MsgBox(sMessage, MsgBoxStyle.Exclamation, "WARNING - Outdated Version")
            ShowVersionWarningHelp()
        End If

        ' As with the book, errors from showing the main form are logged around the call rather
        ' than sent to the handler.
        On Error Resume Next

        Err.Clear()

        writeLogItem("before load form error: " & Err.Number & " - " & Err.Description, False)
        FrmMainWin99.Show()
        writeLogItem("after load form error: " & Err.Number & " - " & Err.Description, False)
        On Error GoTo ErrorHandler

        'Causes the Form_Activate to trigger in the Form to load
        FrmMainWin99.Enabled = False


        lStep = lStep + 1
        writeLogItem("Showing main form", False)

        SetKSBlankOptionOnGARVANEXTab()
        System.Windows.Forms.Application.DoEvents()
        FrmMainWin99.SSTab1.SelectedIndex = 0 'Make sure on First Tab
        System.Windows.Forms.Application.DoEvents()

        lStep = lStep + 1

        gbIGNOREGETPARENTIMEDATA = False
        ' The Tag records as the text "TRUE" or "FALSE" whether the named executable sits in the
        ' application folder.
        If VB.Dir(GetAppPath() & "PT2024.exe") = "" Then
            FrmMainWin99.cmdParenTime.Tag = "FALSE"
        Else
            FrmMainWin99.cmdParenTime.Tag = "TRUE"
        End If
        ' Both flags are reset to False on every start, so no state from an earlier run carries
        ' over.
        SaveSetting(Get_sVersion(), "Preferences", "RunningPT", CStr(False))
        SaveSetting("PT24", "Preferences", "Spawned", CStr(False))
        FrmMainWin99.cmdImportFromPT.Visible = False

        Call updateDefaultFile()

        'Open the default file, if any
        System.Windows.Forms.Application.DoEvents()

        ' The Def_file_locs value is joined straight to "Default.KS8", so a stored folder must end
        ' with a backslash.
        If bDEFLOADED Then
            Call openfile(sCMNDLINE, 0)
            lStep = lStep + 1
        Else
            sDEFFILE = GetSetting(sAppName, "Preferences", "Def_file_locs", "C:\program files\Alvotra\support\")
            sDEFFILE = sDEFFILE & "Default." & gsVersion & "8"
            Call openfile(sDEFFILE, 0)
            lStep = lStep + 1
        End If

        System.Windows.Forms.Application.DoEvents()
        writeLogItem("calling RefreshAllfieldsFromF1Book", False)
        Call RefreshAllfieldsFromF1Book()


        lStep = lStep + 1
        Call putpreferences()
        lStep = lStep + 1

        ' Cleared only after the file is open and the fields are refreshed, before the label and
        ' visibility updates that follow.
        gRepaintOff = False

        RefreshPartyLabels()

        SetKSDividedCustodyLabelVisibility()
        SetAO261Visibility()
        SetCSTCaseNameVisibility()

        UpdateTotalChildCareCostLabels()

        SetTaxVersion()

        F1Book1.Modified = False 'This is so spreadsheet doesn't refresh when form re-activated

        Dim VB_HELPLOCAL As Object
        Dim bCopyFile As Boolean

        ' Network installs read the help folder from HELP_File_Loc and save it back with a
        ' trailing backslash. The help file is copied from the application folder when it is
        ' missing there, or when the folders differ (ignoring case) and its copy is older; other
        ' installs use the application folder directly.
        If gsInstallType = "NETWORK" Then
            writeLogItem("Network Install - checking Help file", False)

            ' PROGRAM CODE ****** BEGIN

            sSECTION = "Preferences"
            sENTRY = "HELP_File_Loc"
            sDEFAULT = "C:\program files\Alvotra\" & sAppName & "\"

            VB_HELPLOCAL = GetBSSetting(sAppName, sSECTION, sENTRY, sDEFAULT)
            bCopyFile = False

            writeLogItem("Help location = " & VB_HELPLOCAL, False)
            writeLogItem("App location = " & GetAppPath(), False)

            If VB.Right(VB_HELPLOCAL, 1) <> "\" Then
                VB_HELPLOCAL = VB_HELPLOCAL & "\"
                SaveSetting(sAppName, "Preferences", sENTRY, CStr(VB_HELPLOCAL))
            End If

            If VB.Dir(VB_HELPLOCAL & sAppName & "w.chm") = "" Then
                'Need to copy file
                writeLogItem("Help file not in Help location - need to copy file", False)
                bCopyFile = True
            Else
                'Check Date/Time Stamp
                If VB.LCase(VB_HELPLOCAL) <> VB.LCase(GetAppPath()) Then
                    If FileDateTime(VB_HELPLOCAL & sAppName & "w.chm") < FileDateTime(GetAppPath() & sAppName & "w.chm") Then
                        writeLogItem("Help file not up to date - need to copy file", False)
                        bCopyFile = True
                    End If
                End If
            End If

            If bCopyFile Then
                'Need to copy Only file that is designed for this User Version
                writeLogItem("Copying help file from App location to Help location", False)
                FileCopy(GetAppPath() & sAppName & "w.chm", VB_HELPLOCAL & sAppName & "w.chm")
            End If

            ' PROGRAM CODE ****** END
        Else
            VB_HELPLOCAL = GetAppPath()
        End If

        ' Help file name is the folder plus sAppName plus "w.chm", so an app name "X" under
        ' "C:\H\" gives "C:\H\Xw.chm".
        Dim sHelpFile As Object = VB_HELPLOCAL & sAppName & "w.chm"
        lStep = lStep + 1
        FrmMainWin99.HelpProvider1.HelpNamespace = sHelpFile

        System.Windows.Forms.Application.DoEvents()

        lStep = lStep + 1

        System.Windows.Forms.Application.DoEvents()

        writeLogItem("Setting the KS Print default settings", False)


        sNULL = ""
        setDefPrintSettings(sNULL)
        Call SaveDefaultPrinterInRegistry(sAppName)

        lStep = lStep + 1

        'find version number of the engine for printing purposes at bottom of page

        writeLogItem("BuildNumber: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision, False)

        Dim sEngineVersion As String

        ' Selecting the defined name ENGVERSION makes CtlText return that cell's text, which is
        ' logged as the engine version.
        F1Book1.Selection = F1Book1.DefinedName("ENGVERSION")
        sEngineVersion = F1Book1.CtlText

        writeLogItem("EngineVersion: " & sEngineVersion, False)
        giAppTab = 0


        ' Evaluation installs show the evaluation dialog, then overwrite the firm field with the
        ' unlicensed notice, clear the attorney name and set street, second address line, city and
        ' phone to a single space. ResetFieldInF1Book takes the field name first and the value
        ' second, though sValue and sDEFAULT swap roles between calls.
        If gsInstallType = "EVALUATION" Then
            'set defaults on all pages then run instructions for evaluation
            Call frmEvaluation.ShowDialog()

            writeLogItem("Setting Evaluation default preferences settings", False)

            sValue = "FIRM"
            sDEFAULT = "Prepared with an unlicensed copy of the Alvotra Calculator."
            Call ResetFieldInF1Book(sValue, sDEFAULT)
            sDEFAULT = "ATTORNEYNAME"
            sValue = ""
            Call ResetFieldInF1Book(sDEFAULT, sValue)

            sValue = "STREET"
            sDEFAULT = " "
            Call ResetFieldInF1Book(sValue, sDEFAULT)

            sDEFAULT = "ADDRESS2"
            sValue = " "
            Call ResetFieldInF1Book(sDEFAULT, sValue)

            sValue = "CITY"
            sDEFAULT = " "
            Call ResetFieldInF1Book(sValue, sDEFAULT)

            sDEFAULT = "PHONE"
            sValue = " "
            Call ResetFieldInF1Book(sDEFAULT, sValue)
        Else
            If bPrintOneTime Then  'Show Tips on Startup of Program
                frmFirstTime.ShowDialog()
            End If
        End If

        lStep = lStep + 1

        ' TIMEBASED licenses hide the transfer-license menu.
        If gsInstallType = "TIMEBASED" Then
            FrmMainWin99.mnuTransferLicense.Visible = False
        End If


        writeLogItem("Set Petitioner Focus", False)


        lStep = lStep + 1

        lStep = lStep + 1

        lStep = lStep + 1
        writeLogItem("Call PETITIONER_GotFocus", False)
        lStep = lStep + 1
        ' Calls the Enter handler directly with Nothing as sender, so that handler must not depend
        ' on its sender.
        Call FrmMainWin99.PETITIONER_Enter((Nothing), (New System.EventArgs()))

        lStep = lStep + 1

        System.Windows.Forms.Application.DoEvents()


        lStep = lStep + 1

        writeLogItem("Setting Engine not modified = False", False)

        lStep = lStep + 1

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default


        lStep = lStep + 1

        ' Auto-save variables and first-time user settings are set last, once the file and
        ' preferences are loaded.
        Call SetGlobalAutoSaveVars(sAppName)
        SetKSFirstTimeUserSettings()

        writeLogItem("Program Main Complete", False)

        System.Windows.Forms.Application.DoEvents()
        F1Book1.Modified = False
        'This is so spreadsheet doesn't refresh when form re-activated

        FrmMainWin99.Enabled = True
        ' Turns the handler off before the message loop, so errors raised while the main window
        ' runs are no longer caught here.
        On Error GoTo 0

        frmStartUpForm.Visible = True
        ' Application.Run blocks until FrmMainWin99 closes, so Main ends only when the program
        ' does.
        System.Windows.Forms.Application.Run(FrmMainWin99)

        Exit Sub

' Any error raised while this handler is active is logged with lStep, how far Main had got, and
' resumes at the statement after the failing one, so startup carries on.
ErrorHandler:
Sub_Error:

        ' Re-enables the main form so a failure after it was disabled does not leave the window
        ' unusable.
        FrmMainWin99.Enabled = True
        writeLogItem("Error in Main at area " & lStep & " = " & Err.Number & " - " & Err.Description, False)
        writeLogItem("Error in Main at area " & lStep & " - Tab = " & FrmMainWin99.SSTab1.SelectedIndex & " - " & Err.Number & " - " & Err.Description, False)

        Resume Next

    End Sub

    ''' <summary>
    ''' Keeps the splash screen up for iNumber seconds, using DoEvents while the label counts down.
    ''' VB.Timer gives seconds since midnight, so the second test ends the wait if midnight rolls
    ''' the timer back below startTime. CShort rounds the remaining time: with iNumber = 1 and 0.4 s
    ''' elapsed, 0.6 is shown as 1.
    ''' </summary>
    Sub TimeCountDown(ByRef iNumber As Object)

        Dim startTime As Object
        Dim i As Object
        frmSplash.Label1.Text = CStr(iNumber)
        startTime = VB.Timer
        i = 0

        Do While VB.Timer < startTime + iNumber And VB.Timer >= startTime

            System.Windows.Forms.Application.DoEvents()

            frmSplash.Label1.Text = CStr(CShort(iNumber + startTime - VB.Timer))

        Loop

    End Sub

    ''' <summary>
    ''' Checks the box that turns the parenting-time suggestion on.
    ''' </summary>
    Sub TurnONPTSuggestion()
        FrmMainWin99.chkUSEPARENTINGTIME.CheckState = System.Windows.Forms.CheckState.Checked
    End Sub
    ''' <summary>
    ''' Zeroes MOMPARENTIME and DADPARENTIME in the book, then hides the suggestion labels and the
    ''' three suggestion fields. As in Main, ResetFieldInF1Book gets the field name first and the
    ''' value second, although the two variables swap roles between the calls.
    ''' </summary>
    Sub TurnOffPTSuggestion()

        Dim sValue As String
        Dim sDEFAULT As String
        sDEFAULT = "MOMPARENTIME"
        sValue = "0"
        Call ResetFieldInF1Book(sDEFAULT, sValue)


        sValue = "DADPARENTIME"
        sDEFAULT = "0"
        Call ResetFieldInF1Book(sValue, sDEFAULT)

        FrmMainWin99.Label4.Visible = False
        FrmMainWin99.Label6.Visible = False
        FrmMainWin99._Label32_36.Visible = False
        FrmMainWin99._Label32_37.Visible = False
        FrmMainWin99._Label32_38.Visible = False

        FrmMainWin99.SUGGDADVISIT.Visible = False
        FrmMainWin99.SUGGDADVISITMK.Visible = False
        FrmMainWin99.SUGGMOMVISITDK.Visible = False

    End Sub

End Module
