Partial Module GARVANEX_Utilities

    ''' <summary>
    ''' Opens a case file into the worksheet and the window, in the steps of recallrecentfile.
    ''' nMode 0 opens it as named without asking (Main at start-up, with the command-line file or
    ''' the defaults file); any other mode is the user's (Open, New), which first asks to save a
    ''' modified case. The defaults file starts a new case, which has no file of its own, so
    ''' Currentfile is cleared for it; any other file becomes the current and most recent file.
    ''' </summary>
    Public Sub openfile(ByRef sFileName As String, ByVal nMode As Integer)
        Dim bDidntOpenFile As Boolean

        On Error GoTo ErrSection
        writeLogItem("openfile " & sFileName & " mode " & nMode, False)
        If Not ok_to_get_file(sFileName) Then
            MsgBox(sFileName & vbCr & "File does not Exist. Unable to open file", MsgBoxStyle.Exclamation, msgtitle & "Open file")
            Exit Sub
        End If

        If nMode <> 0 Then
            gbSaveCancelled = False
            SaveForChkUpdate()
            ' The save dialog was cancelled: the case stays, still unsaved.
            If gbSaveCancelled Then
                F1Book1.Modified = True
                Exit Sub
            End If
        End If

        F1Book1.Repaint = False
        gRepaintOff = True
        GARVANEX_KS_Utilities.RemoveEveryChildFromSpread()
        If gsVersion = gcKANSAS Then
            resetParentingTimeToZero()
        End If
        System.Windows.Forms.Application.DoEvents()
        getdatafromfile(sFileName, bDidntOpenFile, 0)
        ' A file refused by verifyStateVersion is not made the current file.
        If Not bDidntOpenFile Then
            GARVANEX_KS_Utilities.CheckInvalidChildDataInSpread()
            If gsVersion = gcKANSAS Then
                SetParentingTimeSuggestion()
                GARVANEX_KS_Utilities.DisplayAO284Warning(sFileName)
                FrmMainWin99.cmbeFILE.SelectedIndex = GetSetting(Get_sVersion(), "Preferences", "DefaultESignature", 0)
                SetEsignature()
            End If
            If UCase(System.IO.Path.GetFileName(sFileName)) = UCase("Default." & gsVersion & "8") Then
                filelistmanage("")
            Else
                filelistmanage(sFileName)
            End If
        End If

        F1Book1.Repaint = True
        gRepaintOff = False
        F1Book1.Sheet = 1
        F1Book1.SetActiveCell(1, 1)
        RefreshAllfieldsFromF1Book()
        If gsVersion = gcKANSAS Then
            refreshopposingentries()
        End If
        F1Book1.Modified = False
        Exit Sub

ErrSection:
        writeLogItem("openfile error: " & Err.Number & " - " & Err.Description, False)
        MsgBox(sFileName & vbCr & "Unable to open file: " & Err.Description, MsgBoxStyle.Exclamation, msgtitle & "Open file")
        F1Book1.Repaint = True
        gRepaintOff = False
    End Sub

    ''' <summary>
    ''' True when the name is a file that exists, so that it can be read.
    ''' </summary>
    Public Function ok_to_get_file(ByVal sFileName As String) As Boolean
        ok_to_get_file = Trim(sFileName) <> "" AndAlso System.IO.File.Exists(sFileName)
    End Function

    ''' <summary>
    ''' STATEDATE holds the program version that wrote the file (Get_sVersion, e.g. "KS24"). A file
    ''' of another state's program (its combo programs count as their state, GetMainProgType) is
    ''' refused with a message and bBadFile set. A value that names no state (older files) passes.
    ''' </summary>
    Public Sub verifyStateVersion(ByRef sFieldValue As String, ByRef bBadFile As Boolean)
        Dim sFileState As String = UCase(Left(Trim(sFieldValue), 2))
        Dim sMainType As String

        If Not sFileState Like "[A-Z][A-Z]" Then Exit Sub
        sMainType = GetMainProgType(sFileState)
        If sMainType = "" Then sMainType = sFileState
        If Left(sMainType, 2) <> Left(Get_sVersion(), 2) Then
            bBadFile = True
            MsgBox("This file was saved by the " & sFieldValue & " program." & vbCr & "It cannot be opened by " & Get_sFullVersionName("") & ".", MsgBoxStyle.Exclamation, msgtitle & "Open file")
        End If
    End Sub

    ''' <summary>
    ''' Gives a value from an older file the form the current worksheet needs. Fields that later
    ''' versions added are left empty by older files; they get the defaults updateDefaultFile
    ''' (SSDI, maintenance date and rule) and AddPre2012DefNameDefaults (the equal-time, clothing and
    ''' expense choices) give them. The name is kept: the cell is already selected.
    ''' </summary>
    Public Sub changeOldVals(ByRef sFieldName As String, ByRef sFieldValue As String)
        If Trim(sFieldValue) <> "" Then Exit Sub
        Select Case UCase(sFieldName)
            Case "SSDI", "SSDIMK", "SSDIDK", "MAINTRULE", "OTHMAINTRULEDAD", "OTHMAINTRULEMOM"
                sFieldValue = "0"
            Case "MAINTDATE", "OTHMAINTDATEDAD", "OTHMAINTDATEMOM"
                sFieldValue = "Y"
            Case "EQUALCLOTHING", "EQUALCLOTHINGDK", "EQUALCLOTHINGMK", "EQUALEXPENSE", "EQUALEXPENSEDK", "EQUALEXPENSEMK", "EQUALTIME", "EQUALTIMEDK", "EQUALTIMEMK"
                sFieldValue = "N"
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the last eight case files under FILELIST "1".."8", newest first and each once (names
    ''' compared without case), and makes sFileName the Currentfile shown in the window's title.
    ''' An empty name (a case imported from Alvotra Online, or a new case) leaves no current file.
    ''' </summary>
    Public Sub filelistmanage(ByVal sFileName As String)
        Dim sVersion As String = Get_sVersion()
        Dim aFiles As New List(Of String)
        Dim sEntry As String
        Dim n As Integer

        If sFileName <> "" Then
            aFiles.Add(sFileName)
            For n = 1 To 8
                sEntry = GetSetting(sVersion, "FILELIST", CStr(n), "")
                If sEntry <> "" And UCase(sEntry) <> UCase(sFileName) Then aFiles.Add(sEntry)
            Next
            For n = 1 To 8
                If n <= aFiles.Count Then
                    SaveSetting(sVersion, "FILELIST", CStr(n), aFiles(n - 1))
                Else
                    SaveSetting(sVersion, "FILELIST", CStr(n), "")
                End If
            Next
        End If
        SaveSetting(sVersion, "FILELIST", "Currentfile", sFileName)

        If sFileName = "" Then
            FrmMainWin99.Text = My.Application.Info.Title
        Else
            FrmMainWin99.Text = My.Application.Info.Title & "  -  " & sFileName
        End If
    End Sub

    ''' <summary>
    ''' Tells the user that an evaluation install cannot do what was asked.
    ''' </summary>
    Public Sub ShowEvaluationWarning()
        MsgBox("This is an evaluation copy of the program." & vbCr & "Opening and saving case files and printing are not available in it.", MsgBoxStyle.Information, msgtitle & "Evaluation Version")
    End Sub

End Module
