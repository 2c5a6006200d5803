Partial Module GARVANEX_Utilities

    ' Start-up state read by Main and the licence forms.
    Public glGenLogFile As Boolean
    Public gbCloseTheAPP As Boolean
    Public gbIGNOREGETPARENTIMEDATA As Boolean
    Public giAppTab As Integer

    ''' <summary>
    ''' Title prefix of the program's message boxes, e.g. "KS-2024 - ".
    ''' </summary>
    Public ReadOnly Property msgtitle() As String
        Get
            msgtitle = Get_sFullVersionName() & " - "
        End Get
    End Property

    ''' <summary>
    ''' Appends a timestamped line to the log when GenLogFile turned logging on. bNewFile starts a
    ''' new log. The log is KS24log.txt beside the program, or in the user's temp folder when the
    ''' program's folder cannot be written.
    ''' </summary>
    Public Sub writeLogItem(ByVal sMessage As String, Optional ByVal bNewFile As Boolean = False)
        Dim sLine As String
        If Not glGenLogFile Then Exit Sub
        sLine = Format(Now, "yyyy-MM-dd HH:mm:ss") & "  " & sMessage & vbCrLf
        Try
            WriteLogLine(IO.Path.Combine(My.Application.Info.DirectoryPath, Get_sVersion() & "log.txt"), sLine, bNewFile)
        Catch
            Try
                WriteLogLine(IO.Path.Combine(IO.Path.GetTempPath(), Get_sVersion() & "log.txt"), sLine, bNewFile)
            Catch
            End Try
        End Try
    End Sub

    Private Sub WriteLogLine(ByVal sFile As String, ByVal sLine As String, ByVal bNewFile As Boolean)
        If bNewFile Then
            IO.File.WriteAllText(sFile, sLine)
        Else
            IO.File.AppendAllText(sFile, sLine)
        End If
    End Sub

    ''' <summary>
    ''' The case file named on the command line (the shell passes it when a case file is opened):
    ''' the first argument with the case-file extension, e.g. .KS8.
    ''' </summary>
    Public Sub getCommandLine(ByRef sCommandLine As String, ByRef bDefLoaded As Boolean)
        Dim aArgs() As String = Environment.GetCommandLineArgs()
        Dim i As Integer
        sCommandLine = ""
        For i = 1 To UBound(aArgs)
            If UCase(Right(aArgs(i), 4)) = "." & UCase(gsVersion) & "8" Then
                sCommandLine = aArgs(i)
                Exit For
            End If
        Next
        bDefLoaded = (sCommandLine <> "")
    End Sub

    ''' <summary>
    ''' Writes the program's Preferences settings to the log, one line each.
    ''' </summary>
    Public Sub WriteRegistrytoLog()
        Dim aSettings(,) As String
        Dim i As Integer
        If Not glGenLogFile Then Exit Sub
        aSettings = GetAllSettings(Get_sVersion(), "Preferences")
        If aSettings Is Nothing Then Exit Sub
        For i = 0 To UBound(aSettings, 1)
            writeLogItem("Preferences: " & aSettings(i, 0) & " = " & aSettings(i, 1), False)
        Next
    End Sub

    ''' <summary>
    ''' A time-based licence has Alvotra Online turned off (SetEvaluationVersion); the user is told
    ''' so at start. An evaluation copy's limits are explained by frmEvaluation.
    ''' </summary>
    Public Sub ShowFeatureWarning()
        If gsInstallType = "TIMEBASED" Then
            MsgBox("Opening cases from Alvotra Online is not available with a time-based license.", MsgBoxStyle.Information, msgtitle & "Features")
        End If
    End Sub

    ''' <summary>
    ''' Takes a newer maintenance release from the program's update file (PutUpdatesToRegistry),
    ''' then warns when updates were last checked more than NumDaysUntilWarn days ago (0 = never).
    ''' bShowAlways also reports the release when no warning is due; bMarkChecked records today as
    ''' the last check.
    ''' </summary>
    Public Sub DetermineLastUpdate(ByVal bShowAlways As Boolean, ByVal frm As Form, ByVal bMarkChecked As Boolean)
        Dim sVersion As String = Get_sVersion()
        Dim sLastChecked As String
        Dim nDays As Integer
        PutUpdatesToRegistry()
        sLastChecked = GetBSSetting(sVersion, "Preferences", "UpdateLastChecked", CStr(Today))
        nDays = Val(GetBSSetting(sVersion, "Preferences", "NumDaysUntilWarn", "0"))
        If nDays > 0 AndAlso IsDate(sLastChecked) AndAlso DateDiff(DateInterval.Day, CDate(sLastChecked), Today) > nDays Then
            MsgBox("Updates to this program were last checked on " & sLastChecked & "." & Chr(13) & "Check www.calcsoftware.example for a newer release.", MsgBoxStyle.Information, frm.Text)
        ElseIf bShowAlways Then
            MsgBox("This program is at maintenance release " & GetBSSetting(sVersion, "Preferences", "CurMaintRel", "0") & ".", MsgBoxStyle.Information, frm.Text)
        End If
        If bMarkChecked Then SaveBSSetting(sVersion, "Preferences", "UpdateLastChecked", CStr(Today))
    End Sub

    ''' <summary>
    ''' Sets the visibility of the controls that depend on the settled install type: Register is
    ''' offered only to an unregistered copy (evaluation or time-based).
    ''' </summary>
    Public Sub SetControlVisibility()
        FrmMainWin99.mnuRegister.Visible = (gsInstallType = "EVALUATION" Or gsInstallType = "TIMEBASED")
    End Sub

    ''' <summary>
    ''' Follows the out-of-date warning: says where the update is to be had.
    ''' </summary>
    Public Sub ShowVersionWarningHelp()
        MsgBox("Download the current version from www.calcsoftware.example." & Chr(13) & "For help contact technical support at techsupport@calcsoftware.example or call (555) 010-0100.", MsgBoxStyle.Information, msgtitle & "Program Update")
    End Sub

    ''' <summary>
    ''' Settles gsInstallType. The stored type (the installer's, or O on a machine without one) is
    ''' the requested type, so VerifyRequestedInstallType keeps E, S and N, and turns a time-based
    ''' type that BSInfo does not confirm, a virgin machine and anything else into evaluation.
    ''' </summary>
    Public Sub DetermineRegistrationStatus()
        Dim sVersion As String = Get_sVersion()
        Dim sRequested As String
        Dim sVerified As String = ""
        Dim lDays As Integer
        sRequested = Left(GetBSSetting(sVersion, "Preferences", "Installtype", cVIRGINTYPE), 1)
        VerifyRequestedInstallType(sVersion, sRequested, sVerified, lDays)
        gsInstallType = GetTextOfInstallType(sVerified)
        writeLogItem("DetermineRegistrationStatus: stored=" & sRequested & " verified=" & sVerified & " gsInstallType=" & gsInstallType, False)
    End Sub

    ''' <summary>
    ''' The install-certificate check. An evaluation install needs no certificate and passes with
    ''' code 0. Every other type needs the certificate its installer writes beside the program
    ''' (CERT&lt;year&gt;.INS): its code is returned (Main accepts 0 to 6) and the licence runs to the
    ''' end of the version year. Without a readable certificate the check fails with code -1.
    ''' </summary>
    Public Function chkInstallCert(ByRef iIntialize As Integer, ByRef UserDate As Date) As Boolean
        Dim sCertCode As String
        If gsInstallType = "EVALUATION" Then
            iIntialize = 0
            Return True
        End If
        gsFullVersionYear = Right(Get_sFullVersionName(), 4)
        sCertCode = GetCertContents(False, "")
        If Not IsNumeric(sCertCode) Then
            iIntialize = -1
            Return False
        End If
        iIntialize = CInt(sCertCode)
        UserDate = DateSerial(CInt(gsFullVersionYear), 12, 31)
        Return True
    End Function

    ''' <summary>
    ''' Writes sValue into the cell of the defined name sFieldName unless that cell is protected;
    ''' then sValue is handed back with what the cell holds, so a caller that shows its variable
    ''' shows the workbook. An unchanged value is not written again, so it does not mark the
    ''' workbook modified; an unknown name is logged. bRefreshWindow: the write comes from a dialog
    ''' over the main window (frmParentPercent, frmExtParentPercent), so the window's fields and
    ''' labels are refreshed from the workbook; False or omitted when the caller is the window's
    ''' own field or a batch of writes that the caller refreshes once. Returns whether it wrote.
    ''' </summary>
    Public Function ResetFieldInF1Book(ByRef sFieldName As String, ByRef sValue As String, Optional ByVal bRefreshWindow As Boolean = False) As Boolean
        Dim bLocked As Boolean
        Dim bHidden As Boolean
        On Error GoTo NoField
        F1Book1.Selection = F1Book1.DefinedName(sFieldName)
        F1Book1.GetProtection(bLocked, bHidden)
        If bLocked Then
            sValue = F1Book1.Entry
            Exit Function
        End If
        If F1Book1.Entry <> sValue Then
            F1Book1.Entry = sValue
            ResetFieldInF1Book = True
        End If
        If bRefreshWindow Then RefreshAllfieldsFromF1Book()
        Exit Function
NoField:
        writeLogItem("ResetFieldInF1Book " & sFieldName & ": " & Err.Number & " - " & Err.Description, False)
    End Function

    ''' <summary>
    ''' For each collected name (from index 1), finds the window's control of that name, through
    ''' its containers, and refreshes it from the cell, which is selected first because text boxes
    ''' and labels read the selected cell.
    ''' </summary>
    Public Sub RefreshLoopAllFieldsFromF1Book(ByVal frm As Form, ByRef sCellNames() As String, ByRef sCellContents() As String)
        Dim i As Integer
        Dim oFound() As Control
        For i = 1 To UBound(sCellNames)
            oFound = frm.Controls.Find(sCellNames(i), True)
            If oFound.Length > 0 Then
                F1Book1.Selection = F1Book1.DefinedName(sCellNames(i))
                ReFresh1FieldFromF1Book(oFound(0), sCellNames(i), sCellContents(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The workbook name an element of a display-label array shows: the Tag of the upgraded
    ''' element _&lt;array&gt;_&lt;index&gt; on the main window; "" when there is none.
    ''' </summary>
    Public Function GetFieldNameFromLabelName(ByVal sArrayName As String, ByVal nIndex As Integer) As String
        Dim oFound() As Control = FrmMainWin99.Controls.Find("_" & sArrayName & "_" & nIndex, True)
        If oFound.Length = 0 Then Return ""
        Return CStr(oFound(0).Tag)
    End Function

    ''' <summary>
    ''' Shows the support obligation in the window's status bar, which, like every field, is named
    ''' after the cell it shows (ReFresh1FieldFromF1Book writes "Support Obligation = > ...").
    ''' </summary>
    Public Sub set_vals_in_sup_obligation()
        Dim oControl As Control
        On Error GoTo L0
        For Each oControl In FrmMainWin99.Controls
            If TypeOf oControl Is AxComctlLib.AxStatusBar Then
                F1Book1.Selection = F1Book1.DefinedName(oControl.Name)
                ReFresh1FieldFromF1Book(oControl, oControl.Name, F1Book1.CtlText)
            End If
        Next
L0:
    End Sub

    ''' <summary>
    ''' Fits the view's columns nMinCol..nMaxCol to the width of the display book by its zoom
    ''' (ColWidth is in pixels at 100 %; the workbook allows 10 to 400 %).
    ''' </summary>
    Public Sub SetViewInF1Book1(ByVal nMinCol As Integer, ByVal nMaxCol As Integer)
        Dim nCol As Integer
        Dim nWidth As Integer = 0
        With FrmMainWin99.DisplayF1Book
            For nCol = nMinCol To nMaxCol
                nWidth = nWidth + .ColWidth(nCol)
            Next
            If nWidth > 0 Then .ViewScale = CShort(Math.Min(400, Math.Max(10, .ClientSize.Width * 100 \ nWidth)))
        End With
    End Sub

End Module
