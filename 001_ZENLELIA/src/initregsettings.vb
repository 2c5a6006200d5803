' Reads and records install-related state for the application: a code from a CERT file, an install
' date from the per-user VB settings key, and the install type to use on this run.
' VerifyRequestedInstallType pairs the requested one-letter type with the type stored under
' Preferences and, for time-based requests, consults the module-level a_BSInfo object before
' settling on one of the codes declared here, logging each decision through writeLogItem. The
' registry readers open a key with the ANSI Win32 calls, size a buffer from RegQueryInfoKey, read
' one value, strip its trailing null and close the key. It also splits up to three command-line
' arguments, maps install codes to display names, and finds an executable through a list of
' registry install-path keys.
Option Strict Off
Option Explicit On

Imports BSInfo24
Imports Microsoft.VisualBasic.Compatibility

Module InitRegSettings

    '*******************************************************************
    '
    ' Windows API/Global Declarations for:  REGISTRY
    '

    Private Const HKEY_CURRENT_USER As Int32 = &H80000001
    ''' <summary>
    ''' Predefined root handles passed as hKey to RegOpenKeyEx; as Int32 these hex literals are
    ''' negative values, matching the 32-bit handle type used in every declaration here.
    ''' </summary>
    Public Const HKEY_LOCAL_MACHINE As Int32 = &H80000002
    Private Const SYNCHRONIZE As Int32 = &H100000
    Private Const READ_CONTROL As Int32 = &H20000
    Private Const KEY_ENUMERATE_SUB_KEYS As Int32 = &H8
    Private Const KEY_NOTIFY As Int32 = &H10
    Private Const STANDARD_RIGHTS_READ As Int32 = (READ_CONTROL)
    ''' <summary>
    ''' &amp;H20000 Or &amp;H1 Or &amp;H8 Or &amp;H10 gives &amp;H20019; the SYNCHRONIZE bit is not
    ''' among those, so the And Not mask leaves the value unchanged.
    ''' </summary>
    Private Const KEY_READ As Int32 = ((STANDARD_RIGHTS_READ Or &H1 Or KEY_ENUMERATE_SUB_KEYS Or KEY_NOTIFY) And (Not SYNCHRONIZE))
    Private Const REG_PRODUCT_KEY As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"
    ''' <summary>
    ''' ANSI entry points, so strings are marshalled as ANSI and lpData must be a preallocated
    ''' String whose length is passed in lpcbData.
    ''' </summary>
    Public Declare Function RegOpenKeyEx Lib "advapi32.dll" Alias "RegOpenKeyExA" (ByVal hKey As Int32, ByVal lpSubKey As String, ByVal ulOptions As Int32, ByVal samDesired As Int32, ByRef phkResult As Int32) As Int32
    Public Declare Function RegQueryValueEx Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hKey As Int32, ByVal lpValueName As String, ByVal lpReserved As Int32, ByRef lpType As Int32, ByVal lpData As String, ByRef lpcbData As Int32) As Int32
    ''' <summary>
    ''' Only lpcbMaxValueNameLen is used by the callers here, to size the buffer for the following
    ''' RegQueryValueEx.
    ''' </summary>
    Private Declare Function RegQueryInfoKey Lib "advapi32.dll" Alias "RegQueryInfoKeyA" (ByVal hKey As Int32, ByVal lpClass As String, ByRef lpcbClass As Int32, ByVal lpReserved As Int32, ByRef lpcSubKeys As Int32, ByRef lpcbMaxSubKeyLen As Int32, ByRef lpcbMaxClassLen As Int32, ByRef lpcValues As Int32, ByRef lpcbMaxValueNameLen As Int32, ByRef lpcbMaxValueLen As Int32, ByRef lpcbSecurityDescriptor As Int32, ByRef lpftLastWriteTime As FILETIME) As Int32
    Public Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Int32) As Int32
    ''' <summary>
    ''' Receives the key's last write time from RegQueryInfoKey; nothing reads it afterwards.
    ''' </summary>
    Private Structure FILETIME
        Dim dwLowDateTime As Int32
        Dim dwHighDateTime As Int32
    End Structure


    ''' <summary>
    ''' Forms part of the CERT file name in GetCertContents, so it must be set before that call.
    ''' </summary>
    Public gsFullVersionYear As String
    Public giSuccess As Boolean
    Public gbGenDebugFile As Boolean

    ''' <summary>
    ''' Its only effect in this module is that GetTextOfInstallType reports the network type as
    ''' THINCLIENT when this is True.
    ''' </summary>
    Public gbThinClient As Boolean    'for thin client when running on the server remote to the S: drive. ONLY WORKS
    'WITH ACCESS AND NETWORK VERSIONS

    Dim a_BSInfo As New BSInstallInfo
    ''' <summary>
    ''' One-letter install type codes; VerifyRequestedInstallType matches two-letter pairs built
    ''' from them (requested then current), so each must stay a single character.
    ''' </summary>
    Public Const cEVALTYPE = "E"
    Public Const cTIMEBASEDTYPE = "T"
    Public Const cSTANDALONETYPE = "S"
    Public Const cNETTYPE = "N"
    ''' <summary>
    ''' Passed as the default argument when the stored Installtype is read in
    ''' VerifyRequestedInstallType.
    ''' </summary>
    Public Const cVIRGINTYPE = "O"
    Public Const cBOGUSTYPE = "F"
    Public Const cCASEBASED = "C"

    ''' <summary>
    ''' Day limit for the time-based checks: in the TO branch, 0, 1 or 2 days since the start date
    ''' keeps T, while 3 or more, or a negative count, gives F.
    ''' </summary>
    Private Const cTBDAYLIMIT As Integer = 2

    ''' <summary>
    ''' Returns the filtered code from the CERT file, or an empty string when Dir finds no such
    ''' file; nothing here traps an error while opening or reading, so it reaches the caller.
    ''' </summary>
    Public Function GetCertContents(ByRef bCheckFloppy As Boolean, ByRef sMediaLocation As String) As Object
        'otherwise empty string is returned if no code found
        'if bCheckFloppy is true the search starts on the floppy media
        Dim i As Object
        Dim j As String
        Dim FileHandle As Short
        Dim sCertCode As String
        Dim version As String
        Dim f As String
        Dim sNoISN As String

        version = gsFullVersionYear

        If bCheckFloppy = True Then
            ' Media path and file name are joined with no separator, so sMediaLocation must
            ' already end in a path delimiter.
            f = sMediaLocation & "cert" & version & ".ins"
        Else
            f = getAppPath()

            f = f + "CERT" & version & ".INS"

        End If


        ' Passing FileAttribute.Hidden makes Dir match the file whether or not it is hidden; an
        ' empty result means the file is absent.
        j = Dir(f, FileAttribute.Hidden)
        If j = "" Then
            GetCertContents = ""
        Else

            FileHandle = FreeFile()
            FileOpen(FileHandle, f, OpenMode.Binary, OpenAccess.Read)

            ' FileGet on a String in binary mode reads as many bytes as the string already holds,
            ' so this four-character seed fixes each read at four bytes.
            sCertCode = "0000"
            ' Reads bytes 5 to 8; the read from position 1 that follows overwrites them, so the
            ' value filtered below is the file's first four bytes.
            FileGet(FileHandle, sCertCode, 5)
            'get last char - letter --- doesnt seem like certcode is letter anymore it seems.
            FileGet(FileHandle, sCertCode, 1)
            FileClose(FileHandle)
            sNoISN = ""
            'skip any letters or characters when building the string to return
            For i = 1 To Len(sCertCode)
                ' Keeps character codes 48 to 122, which covers digits, both letter cases and the
                ' symbols between them such as : @ [ _; for example 12-A becomes 12A because '-'
                ' is 45.
                If Asc(Mid(sCertCode, i, 1)) > 47 And Asc(Mid(sCertCode, i, 1)) < 123 Then 'this is a number
                    sNoISN = sNoISN & Mid(sCertCode, i, 1)
                End If
            Next
            GetCertContents = sNoISN
        End If


    End Function
    ''' <summary>
    ''' Stores Def_file_locs with SaveSetting, which writes under HKEY_CURRENT_USER\Software\VB and
    ''' VBA Program Settings\&lt;app&gt;\Preferences with the Get_sVersion name as the app; the full
    ''' version name fetched here is not part of what is saved.
    ''' </summary>
    Public Sub save_File_Loc_prefs(ByRef Def_file_locs As String, ByRef App_path As String)
        Dim sVersion As String = Get_sVersion()
        Dim sInstallType As String = ""
        Dim sFullName As String
        sFullName = Get_sFullVersionName(sInstallType)

        SaveSetting(sVersion, "Preferences", "Def_file_locs", Def_file_locs)
    End Sub
    ''' <summary>
    ''' Reads InstallDate directly from the application's key in the same per-user tree that
    ''' SaveSetting writes to, at the app level rather than in a section below it; sInstallDate is
    ''' left unchanged when the key cannot be opened.
    ''' </summary>
    Sub get_Reg_Install_date(ByRef sInstallDate As String)
        Dim hKey As Int32
        Dim KeyPath As String
        Dim hKeyVal As Int32
        Dim hKeyLen As Int32
        Dim hKeyType As Int32
        Dim sKeyHolder As String
        Dim nErrnum As Int32
        Dim sVersion As String = Get_sVersion()

        writeLogItem("Getting Registry Information", False)

        '** Try to open the Registry Key of interest
        KeyPath = "Software\VB and VBA Program Settings\" & sVersion

        'Note: always include the term "SOFTWARE" in the key pathname, DO NOT include the term 'HKEY_LOCAL_MACHINE'
        hKeyLen = Len(KeyPath)
        nErrnum = RegOpenKeyEx(HKEY_CURRENT_USER, KeyPath, hKeyLen, KEY_READ, hKey)

        If nErrnum = 0 Then ' Successfully opened the Key

            Dim sKeyName As String
            Dim hKeyNameLen As Int32
            Dim lpcbMaxValueNameLen As Int32
            Dim FILEtimeX As New FILETIME
            Dim Dummy As Int32

            ' RegQueryInfoKey is given a 255-character class buffer and its length; only the
            ' maximum value-name length it reports is used.
            sKeyName = Space(255)
            hKeyNameLen = Len(sKeyName)

            nErrnum = RegQueryInfoKey(hKey, sKeyName, hKeyNameLen, 0, Dummy, Dummy, Dummy, Dummy, Dummy, lpcbMaxValueNameLen, Dummy, FILEtimeX)

            '*** Retrieve the registry value for the key
            sKeyHolder = Space(lpcbMaxValueNameLen + 1)
            ' hKeyVal goes in as the buffer size and comes back as the byte count written, which
            ' for a string value includes the terminating null.
            hKeyVal = Len(sKeyHolder)

            nErrnum = RegQueryValueEx(hKey, "InstallDate", 0, hKeyType, sKeyHolder, hKeyVal)
            ' Dropping the last counted character strips that null; a 10-character value returns
            ' hKeyVal 11 and Left keeps 10.
            sInstallDate = Left(sKeyHolder, hKeyVal - 1)
            Call RegCloseKey(hKey)
        End If

    End Sub



    ''' <summary>
    ''' Chooses the install type for this run from the requested code and the stored Installtype,
    ''' returning it in sVerifiedInstallType; any runtime error jumps to SubError1, which returns E.
    ''' </summary>
    Public Sub VerifyRequestedInstallType(ByVal sVersion As String, ByVal sRequestedInstallType As String, ByRef sVerifiedInstallType As String, ByRef lDaysInstalled As Integer)

        Dim vDaysInstalled, vInterval As Object
        Dim sStartDate, sFullName, sHFinstaldate, sTerror As String

        On Error GoTo SubError1


        Dim lDays As Integer
        Dim daysInstalled As Object
        Dim sCurrentInstallType As String

        ' Only the first character of the stored value is compared, so a stored Nxyz is treated as
        ' N.
        sCurrentInstallType = Left(GetBSSetting(sVersion, "Preferences", "Installtype", cVIRGINTYPE), 1)
        writeLogItem("Starting VerifyRequestedInstallType: Requested= " & Trim(sRequestedInstallType) & " - Current= " & Trim(sCurrentInstallType), False)

        ' The match key is requested then current, both trimmed; requested T against stored O
        ' gives TO. Pairs not listed, such as EF, SC, TF, or any requested code other than E, S, N
        ' or T, fall to Case Else and become E.
        Select Case Trim(sRequestedInstallType) & Trim(sCurrentInstallType)
            ' A requested E, S or N is accepted unchanged against a current E, T, S, N or O.
            Case "EE", "ET", "ES", "EN", "EO"
                sVerifiedInstallType = sRequestedInstallType

            Case "SE", "ST", "SS", "SN", "SO"
                sVerifiedInstallType = sRequestedInstallType

            Case "NE", "NT", "NS", "NN", "NO"
                sVerifiedInstallType = sRequestedInstallType

            Case "TO" 'check HF and LMinstalldate

                ' When getHiddenInstallDate returns False, the LM registry check decides: no LM
                ' date keeps T, and an existing one gives E.
                If (a_BSInfo.getHiddenInstallDate(sVersion, sStartDate, sFullName, sHFinstaldate, "YOUR_SERVICE_TOKEN")) = False Then

                    If (a_BSInfo.get_Reg_LM_Install_date(sStartDate, sVersion, sTerror, "YOUR_SERVICE_TOKEN")) = False Then 'lm install does not exist in registry 
                        sVerifiedInstallType = cTIMEBASEDTYPE

                    Else 'this virgin timebased system has LM install already set in registry - set to evaluation
                        sVerifiedInstallType = cEVALTYPE
                        writeLogItem("Changing installType to EVAL -No HF exists but LM installdate already on machine", False)
                    End If
                Else 'timebased is installed - this virgin goes to eval

                    ' When the hidden-file date exists it must equal the fixed date literal; any
                    ' other date gives E.
                    If DateDiff(CStr(vInterval), CDate(sHFinstaldate), CDate("12/27/1999")) <> 0 Then
                        sVerifiedInstallType = cEVALTYPE
                        writeLogItem("Changing installType to EVAL -HF exists but HF date not correct", False)
                    Else 'HF date is 12/27/1999
                        ' lDays counts from sStartDate to today; with cTBDAYLIMIT at 2, values 0
                        ' to 2 keep T, while 3 or more, or a start date after today, give F.
                        lDays = DateDiff(CStr(vInterval), CDate(sStartDate), Today, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
                        If lDays > cTBDAYLIMIT Or lDays < 0 Then
                            sVerifiedInstallType = cBOGUSTYPE
                            writeLogItem("Changing installType to BOGUS -HF exists and has correct date but days installed > limit", False)

                        Else
                            sVerifiedInstallType = cTIMEBASEDTYPE
                            writeLogItem("Changing installType to TIMEBASED- HF exists and has correct date and days are within limit", False)
                        End If

                    End If
                End If 'virgin can only to to tbase if tbase hidden file present 

            ' A requested T against a current N, S or E is always turned into E.
            Case "TN"
                sVerifiedInstallType = cEVALTYPE
                writeLogItem("Changing installType to EVAL ", False)
            Case "TS"
                sVerifiedInstallType = cEVALTYPE
                writeLogItem("Changing installType to EVAL ", False)
            Case "TE"
                sVerifiedInstallType = cEVALTYPE
                writeLogItem("Changing installType to EVAL ", False)

            Case "TT"
                daysInstalled = GetFullInstallName(sVersion)
                ' lDaysInstalled is handed to CheckTValid by reference; False gives E, and True
                ' picks F or E from the comparison with cTBDAYLIMIT below.
                If (a_BSInfo.CheckTValid(sVersion, lDaysInstalled, sTerror, "YOUR_SERVICE_TOKEN")) = False Then
                    sVerifiedInstallType = cEVALTYPE
                    writeLogItem("Changing installType to EVAL -CheckTValid = false", False)
                Else
                    If vDaysInstalled <= cTBDAYLIMIT Then
                        sVerifiedInstallType = cBOGUSTYPE
                        writeLogItem("Changing installType to BOGUS -  CheckTValid = True - daysinstalled = " & vDaysInstalled, False)
                    Else
                        sVerifiedInstallType = cEVALTYPE
                        writeLogItem("Changing installType to EVAL -  CheckTValid = True - daysinstalled = " & vDaysInstalled, False)
                    End If
                End If

            Case Else
                sVerifiedInstallType = cEVALTYPE
                writeLogItem("Changing installType to EVAL -invalid requested type", False)
        End Select

        writeLogItem("VerifyRequestedInstallType - sVerifiedInstallType = " & sVerifiedInstallType, False)
        Exit Sub

' Every trapped error, including those from a_BSInfo calls or date conversion, yields E and logs
' the error number and text.
SubError1:
        sVerifiedInstallType = cEVALTYPE
        writeLogItem("VerifyRequestedInstallType - ERROR - " & Err.Number & " - desc=" & Err.Description, False)

    End Sub


    ''' <summary>
    ''' Maps a one-letter code to display text; O, F and any unknown code reach the empty Case Else
    ''' and return Nothing, which VB string handling treats as empty.
    ''' </summary>
    Public Function GetTextOfInstallType(ByVal sInstalltype As String) As String

        Select Case sInstalltype
            Case cEVALTYPE
                GetTextOfInstallType = "EVALUATION"
            Case cTIMEBASEDTYPE
                GetTextOfInstallType = "TIMEBASED"
            Case cSTANDALONETYPE
                GetTextOfInstallType = "STANDALONE"
            Case cNETTYPE
                If gbThinClient = True Then
                    GetTextOfInstallType = "THINCLIENT"
                Else
                    GetTextOfInstallType = "NETWORK"
                End If

            Case cCASEBASED
                GetTextOfInstallType = "CASEBASED"

            Case Else

        End Select


    End Function




    ''' <summary>
    ''' Builds the string from today's date: two-digit day, four-digit year, two-digit month (mm
    ''' after yyyy is read as month), then the first three letters of the weekday name, which follow
    ''' the current culture.
    ''' </summary>
    Public Function genPass() As String
        genPass = VB6.Format(Today, "ddyyyymm") & Left(VB6.Format(Today, "dddd"), 3)
    End Function

    ''' <summary>
    ''' Always returns True; the count and all three slots are reset first, so unused slots come
    ''' back empty.
    ''' </summary>
    Public Function ParseCommandLine(ByVal cCmdLine As String, ByRef iNumArgs As Short, ByRef sArg1 As String, ByRef sArg2 As String, ByRef sArg3 As String) As Boolean

        'This procedure will parse the command line and return the number and components
        'of any command line arguments. Each parameter (if any) will be returned in sArg1,
        'sArg2, or sArg3.

        Dim sTempStr As Object
        Dim bLastCharSpace As Boolean
        Dim iCurArg, iLenCmdLine As Integer
        Dim iCharCtr As Object

        sArg1 = ""
        sArg2 = ""
        sArg3 = ""
        iNumArgs = 0
        bLastCharSpace = True
        iCurArg = 1

        iLenCmdLine = Len(cCmdLine)

        ' Example: " ab  cd ef gh" gives iNumArgs 3 with ab, cd and ef; leading and doubled spaces
        ' are skipped, and the space after ef ends the scan before gh.
        For iCharCtr = 1 To iLenCmdLine
            sTempStr = Mid(cCmdLine, iCharCtr, 1)

            ' Only space and tab separate arguments; quotes get no special treatment, so a quoted
            ' path with spaces splits into several arguments.
            If sTempStr <> " " And sTempStr <> vbTab Then 'handle the argument

                If bLastCharSpace Then 'hit the start of the next argument
                    If iNumArgs = 3 Then Exit For 'exceeded the max number of args so bail out
                    iNumArgs = iNumArgs + 1
                    bLastCharSpace = False
                End If

                If iCurArg = 1 Then
                    sArg1 = sArg1 & sTempStr
                ElseIf iCurArg = 2 Then
                    sArg2 = sArg2 & sTempStr
                Else
                    sArg3 = sArg3 & sTempStr
                End If

            ElseIf Not bLastCharSpace Then 'handle the white space
                ' Each run of whitespace after an argument moves to the next slot once; leading
                ' and repeated whitespace is skipped.
                bLastCharSpace = True
                If iCurArg = 1 Then
                    iCurArg = 2
                ElseIf iCurArg = 2 Then
                    iCurArg = 3
                Else
                    ' Whitespace after the third argument ends the scan whatever follows.
                    Exit For 'we're only looking for 3 args so bail out
                End If

            End If
        Next iCharCtr

        ParseCommandLine = True

    End Function


    ''' <summary>
    ''' Returns True with the full executable path in sEXEpath when a registered folder holds the
    ''' expected file; otherwise sEXEpath holds the folder found (file missing) or an empty string
    ''' (no key opened or an error).
    ''' </summary>
    Public Function findAcroBat(ByRef sEXEpath As String) As Boolean

        Dim lFiles As Object
        Dim i As Object

        Dim ErrNum, hKey, hKeyVal As Int32
        Dim KeyPath As String
        Dim sKeyHolder, sVersion As String
        Dim sKeyName As String
        Dim nValueType As Int32

        Dim sFile As String
        Dim hKeyNameLen As Int32
        Dim lpcbMaxValueNameLen As Int32
        Dim FILEtimeX As New FILETIME
        Dim Dummy As Int32
        Dim lGenRootKey As Int32

        findAcroBat = False
        On Error GoTo ErrHandler
        sVersion = Get_sVersion()

        writeLogItem("Getting Acrobat Information", False)
        'check the registry for reader install
        'check for acrordr32.exe in main directory or reads/win32 folder. go down the chain of adobere versions to find exe
        For i = 1 To 28
            ' Entries 1-7 and 8-14 walk two key families at versions 4.0 to 10.0 under
            ' HKEY_CURRENT_USER, each family with its own sFile, and 15-28 repeat them under
            ' HKEY_LOCAL_MACHINE; lGenRootKey and sFile are set only where they change and carry
            ' over, so the case order matters.
            Select Case i
                Case 1
                    lGenRootKey = HKEY_CURRENT_USER
                    sFile = "AcroRd32.exe"
                    KeyPath = "Software\Adobe\Acrobat Reader\4.0\Installpath"
                Case 2
                    KeyPath = "Software\Adobe\Acrobat Reader\5.0\Installpath"
                Case 3
                    KeyPath = "Software\Adobe\Acrobat Reader\6.0\Installpath"
                Case 4
                    KeyPath = "Software\Adobe\Acrobat Reader\7.0\Installpath"
                Case 5
                    KeyPath = "Software\Adobe\Acrobat Reader\8.0\Installpath"
                Case 6
                    KeyPath = "Software\Adobe\Acrobat Reader\9.0\Installpath"
                Case 7
                    KeyPath = "Software\Adobe\Acrobat Reader\10.0\Installpath"
                Case 8
                    sFile = "Acrobat.exe"
                    KeyPath = "Software\Adobe\Adobe Acrobat\4.0\Installpath"
                Case 9
                    KeyPath = "Software\Adobe\Adobe Acrobat\5.0\Installpath"
                Case 10
                    KeyPath = "Software\Adobe\Adobe Acrobat\6.0\InstallPath"
                Case 11
                    KeyPath = "Software\Adobe\Adobe Acrobat\7.0\Installpath"
                Case 12
                    KeyPath = "Software\Adobe\Adobe Acrobat\8.0\Installpath"
                Case 13
                    KeyPath = "Software\Adobe\Adobe Acrobat\9.0\Installpath"
                Case 14
                    KeyPath = "Software\Adobe\Adobe Acrobat\10.0\Installpath"
                Case 15
                    lGenRootKey = HKEY_LOCAL_MACHINE
                    sFile = "AcroRd32.exe"
                    KeyPath = "Software\Adobe\Acrobat Reader\4.0\Installpath"
                Case 16
                    KeyPath = "Software\Adobe\Acrobat Reader\5.0\Installpath"
                Case 17
                    KeyPath = "Software\Adobe\Acrobat Reader\6.0\Installpath"
                Case 18
                    KeyPath = "Software\Adobe\Acrobat Reader\7.0\Installpath"
                Case 19
                    KeyPath = "Software\Adobe\Acrobat Reader\8.0\Installpath"
                Case 20
                    KeyPath = "Software\Adobe\Acrobat Reader\9.0\Installpath"
                Case 21
                    KeyPath = "Software\Adobe\Acrobat Reader\10.0\Installpath"
                Case 22
                    sFile = "Acrobat.exe"
                    KeyPath = "Software\Adobe\Adobe Acrobat\4.0\Installpath"
                Case 23
                    KeyPath = "Software\Adobe\Adobe Acrobat\5.0\Installpath"
                Case 24
                    KeyPath = "Software\Adobe\Adobe Acrobat\6.0\Installpath"
                Case 25
                    KeyPath = "Software\Adobe\Adobe Acrobat\7.0\Installpath"
                Case 26
                    KeyPath = "Software\Adobe\Adobe Acrobat\8.0\Installpath"
                Case 27
                    KeyPath = "Software\Adobe\Adobe Acrobat\9.0\Installpath"
                Case 28
                    KeyPath = "Software\Adobe\Adobe Acrobat\10.0\Installpath"

            End Select

            ' The first key that opens wins, so lower versions and the per-user hive take
            ' precedence over higher versions and machine-wide keys.
            ErrNum = RegOpenKeyEx(lGenRootKey, KeyPath, 0, KEY_READ, hKey)
            If ErrNum = 0 Then 'found a value so exit the loop
                Exit For
            End If
            ' After the last candidate fails, the jump to ErrHandler returns False with an empty
            ' path; no key is open at that point.
            If i = 28 Then GoTo ErrHandler
        Next i

        sKeyName = Space(255)
        hKeyNameLen = Len(sKeyName)

        ErrNum = RegQueryInfoKey(hKey, sKeyName, hKeyNameLen, 0, Dummy, Dummy, Dummy, Dummy, Dummy, lpcbMaxValueNameLen, Dummy, FILEtimeX)

        '*** Retrieve the registry value for the key

        ' Determine how big the string needs to be before
        ' passing into RegQueryValueEx.

        sKeyHolder = Space(lpcbMaxValueNameLen + 1)

        ' This call should be passing the length of the string
        hKeyVal = Len(sKeyHolder)

        ' The empty value name reads the key's default value, which is taken as the install
        ' folder.
        ErrNum = RegQueryValueEx(hKey, "", 0, nValueType, sKeyHolder, hKeyVal)
        RegCloseKey(hKey)

        ' Strips the trailing null counted in hKeyVal, as get_Reg_Install_date does.
        sEXEpath = Left(sKeyHolder, hKeyVal - 1)
        ' Dir returns the file name if that file is in the folder and an empty string otherwise; a
        ' backslash is placed between folder and file.
        lFiles = Dir(sEXEpath & "\" & sFile, FileAttribute.Normal)
        If lFiles <> "" Then
            findAcroBat = True
            sEXEpath = sEXEpath & "\" & sFile
        Else
            findAcroBat = False
        End If
        writeLogItem("Acrobat: " & lFiles, False)
        Exit Function

' Reached both by a trapped runtime error and by running through all 28 keys; findAcroBat stays
' False from its first assignment.
ErrHandler:
        sEXEpath = ""
        'this catches several problems with onstalls of adobe tha are not obivious.
        writeLogItem("Acrobat: " & lFiles, False)
        writeLogItem("Acrobat Error: " & Err.Number & " - " & Err.Description, False)

    End Function

End Module
