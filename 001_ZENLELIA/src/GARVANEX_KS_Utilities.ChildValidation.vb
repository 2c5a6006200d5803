Option Compare Text
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Module GARVANEX_KS_Utilities
    'Validates Child Info (No Referencing INPUTBOX for child's name and exchanging)
    Sub validateChildData(ByRef scurrentName As String, ByRef bIssueValidation As Boolean, ByRef iInvalidChild As Short, ByRef iLeftMostFieldError As Short, ByVal bShowWarning As Boolean)
        Dim bValidName As Boolean
        Dim bValidBirthDate As Boolean
        Dim bValidClaimedby As Boolean
        Dim bValidResideWith As Boolean ' Flag for Child 1's resides-with
        Dim swarning As String
        Dim smsgTitle As String
        Dim s As Object

        bValidName = True
        bValidBirthDate = True
        bValidClaimedby = True
        bValidResideWith = True

        ' The flag is cleared before any exit, so the early exits and the error handler all report
        ' no issue to the caller.
        bIssueValidation = False
        ' A non-numeric tab Tag makes CShort throw. Control then lands in the handler, which exits
        ' silently with bIssueValidation still False and iInvalidChild unchanged.
        On Error GoTo ErrorHandler
        ' ver 1.22
        If CStr(FrmMainWin99.SSTab1.Tag) = "NONE" Or CStr(FrmMainWin99.SSTab1.Tag) = "" Then Exit Sub
        ' ver 2.11 moved from GARVANEX_Utilities
        Dim victal As String = ""
        smsgTitle = GARVANEX_Utilities.Get_sFullVersionName(victal)

        ' Has the user selected a name from SSTAB? & has the current one just been validated?
        ' Find out which child was exchanged
        If scurrentName = FrmMainWin99.SSTab1.Tag Then
            ' Do nothing if child is being re-selected
        Else
            ' The Tag holds the number of the child tab being left (1 to 6). Any other number
            ' matches no branch, so all four flags stay True and iInvalidChild ends up 0.
            If CShort(FrmMainWin99.SSTab1.Tag) = 1 Then
                If Trim(FrmMainWin99.CHILD1NAME.Text) = "" Then
                    bValidName = False
                End If
                If Trim(FrmMainWin99.CHILD1BIRTHDATE.Text) = "" Then
                    bValidBirthDate = False
                End If
                ' A claimed-by index of 3, or no selection (-1), counts as not entered.
                If FrmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = -1 Or FrmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = 3 Then
                    bValidClaimedby = False
                End If
                ' A custodian index of 2, or no selection (-1), counts as not entered.
                If ((FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 2) Or (FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex = -1)) Then
                    bValidResideWith = False
                End If
                iInvalidChild = 1
            ElseIf CShort(FrmMainWin99.SSTab1.Tag) = 2 Then
                If Trim(FrmMainWin99.CHILD2NAME.Text) = "" Then
                    bValidName = False
                End If
                If Trim(FrmMainWin99.CHILD2BIRTHDATE.Text) = "" Then
                    bValidBirthDate = False
                End If
                If FrmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = 3 Or FrmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = -1 Then
                    bValidClaimedby = False
                End If
                If ((FrmMainWin99.CHILD2CUSTODIAN.SelectedIndex = 2) Or (FrmMainWin99.CHILD2CUSTODIAN.SelectedIndex = -1)) Then
                    bValidResideWith = False
                End If
                iInvalidChild = 2
            ElseIf CShort(FrmMainWin99.SSTab1.Tag) = 3 Then
                If Trim(FrmMainWin99.CHILD3NAME.Text) = "" Then
                    bValidName = False
                End If
                If Trim(FrmMainWin99.CHILD3BIRTHDATE.Text) = "" Then
                    bValidBirthDate = False
                End If
                If FrmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = 3 Or FrmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = -1 Then
                    bValidClaimedby = False
                End If
                If ((FrmMainWin99.CHILD3CUSTODIAN.SelectedIndex = 2) Or (FrmMainWin99.CHILD3CUSTODIAN.SelectedIndex = -1)) Then
                    bValidResideWith = False
                End If
                iInvalidChild = 3
            ElseIf CShort(FrmMainWin99.SSTab1.Tag) = 4 Then
                If Trim(FrmMainWin99.CHILD4NAME.Text) = "" Then
                    bValidName = False
                End If
                If Trim(FrmMainWin99.CHILD4BIRTHDATE.Text) = "" Then
                    bValidBirthDate = False
                End If
                If FrmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = 3 Or FrmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = -1 Then
                    bValidClaimedby = False
                End If
                If ((FrmMainWin99.CHILD4CUSTODIAN.SelectedIndex = 2) Or (FrmMainWin99.CHILD4CUSTODIAN.SelectedIndex = -1)) Then
                    bValidResideWith = False
                End If
                iInvalidChild = 4
            ElseIf CShort(FrmMainWin99.SSTab1.Tag) = 5 Then
                If Trim(FrmMainWin99.CHILD5NAME.Text) = "" Then
                    bValidName = False
                End If
                If Trim(FrmMainWin99.CHILD5BIRTHDATE.Text) = "" Then
                    bValidBirthDate = False
                End If
                If FrmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = 3 Or FrmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = -1 Then
                    bValidClaimedby = False
                End If
                If ((FrmMainWin99.CHILD5CUSTODIAN.SelectedIndex = 2) Or (FrmMainWin99.CHILD5CUSTODIAN.SelectedIndex = -1)) Then
                    bValidResideWith = False
                End If
                iInvalidChild = 5
            ElseIf CShort(FrmMainWin99.SSTab1.Tag) = 6 Then
                If Trim(FrmMainWin99.CHILD6NAME.Text) = "" Then
                    bValidName = False
                End If
                If Trim(FrmMainWin99.CHILD6BIRTHDATE.Text) = "" Then
                    bValidBirthDate = False
                End If
                If FrmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = 3 Or FrmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = -1 Then
                    bValidClaimedby = False
                End If
                If ((FrmMainWin99.CHILD6CUSTODIAN.SelectedIndex = 2) Or (FrmMainWin99.CHILD6CUSTODIAN.SelectedIndex = -1)) Then
                    bValidResideWith = False
                End If
                iInvalidChild = 6
            End If

            ' A child is flagged only when partly filled in. All four fields complete, or all four
            ' empty (an untouched tab), both give 0, so no warning is raised for a child never
            ' started.
            If bValidName = True And bValidBirthDate = True And bValidClaimedby = True And bValidResideWith = True Then
                iInvalidChild = 0
            ElseIf bValidName = False And bValidBirthDate = False And bValidClaimedby = False And bValidResideWith = False Then
                iInvalidChild = 0
            Else
                ' Make sure we don't throw back a wrong number (showing errors for child not being changed)
                If bShowWarning = True Then
                    swarning = "WARNING: The following data is not complete for child number "
                    swarning = swarning & FrmMainWin99.SSTab1.Tag & vbCr & vbCr
                    ' Also set default tabbing behavior to first issue field found
                    iLeftMostFieldError = 0
                    ' The first missing field in the order name, birthdate, claimed-by,
                    ' resides-with wins. The field codes are 1, 2, 3 and 5. For example, a missing
                    ' birthdate and resides-with gives 2.
                    If bValidName = False Then
                        swarning = swarning & "     Child's name not entered" & vbCr
                        iLeftMostFieldError = 1
                    End If
                    If bValidBirthDate = False Then
                        swarning = swarning & "     Child's Birthdate not entered" & vbCr
                        If iLeftMostFieldError = 0 Then iLeftMostFieldError = 2
                    End If
                    If bValidClaimedby = False Then
                        swarning = swarning & "     Tax-Deduction-to information was not entered" & vbCr
                        If iLeftMostFieldError = 0 Then iLeftMostFieldError = 3
                    End If
                    If bValidResideWith = False Then
                        swarning = swarning & "     Resides-with information not entered" & vbCr
                        If iLeftMostFieldError = 0 Then iLeftMostFieldError = 5
                    End If
                    ' Issue #64023
                    swarning = swarning & vbCr & "The calculated support obligation and printed output" & vbCr
                    swarning = swarning & "will NOT be correct until these fields are entered correctly."
                    s = MsgBox(swarning, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, smsgTitle)
                End If
                ' This is set whenever the child is partly filled in, whether or not the message
                ' box was shown.
                bIssueValidation = True
            End If
        End If
        Exit Sub
ErrorHandler:
        Exit Sub

    End Sub

    '--- SetPrefsFromOlderVersion
    ' Upgrade a user's preferences (settings) to allow for automatic updates
    ' as described in the development document:
    ' Automatic Updates Development Project file
    ' ver 2.27.10 - moved here to avoid using OptionsWin menu & prompting for version to set as
    Public Sub SetPrefsFromOlderVersion(ByVal sCurrentVersion As String)
        Dim sOldVal As String
        Dim sNewVal As String
        Dim sCurrVerPrefix As String
        Dim sCurrVerSuffix As String
        Dim sPrevVerSuffix As String
        Dim oPriorVersionSuffix As Integer
        Dim sPath_KS_Db As String
        Dim dEmancipationAge As String
        Dim iRapidPrint As Integer
        Dim sRapidPrint As String
        Dim bWarningOn As String
        Dim bAutoMaxAmtCP As String
        Dim bSSSNoVerify As String
        Dim bNoODSspprt As String
        Dim bUseHiLimits As Integer
        Dim sSuppDebtHi As String
        Dim sSuppDebtLo As String
        Dim bUsePreTax As String
        Dim bNoJailflg As String
        Dim sPath_Bad_Case_Directory As String
        Dim sPath_Web_Calc_Service As String
        Dim bAutomaticUpdates As Integer
        Dim sLastUpdateCheck As String
        Dim bAllowEditingPreviousCaseNames As String
        Dim bInJobSearchInfo As String
        Dim bChild1Over19Sel As String
        Dim bChild2Over19Sel As String
        Dim bChild3Over19Sel As String
        Dim bChild4Over19Sel As String
        Dim bChild5Over19Sel As String

        '1. Separate the passed Version Number into a sCurrVerPrefix and sCurrVerSuffix
        '   The current version (pre-change) is sCurrentVersion
        '   The current version prefix (i.e. 01.20) is sCurrVerPrefix
        '   The previous version suffix (i.e. 99) is sPrevVerSuffix
        '   ***bug 2966 change for adoption file version 2-digit number***
        sCurrVerPrefix = Left(sCurrentVersion, 2)
        sCurrVerSuffix = Right(sCurrentVersion, 2)
        ' CInt throws on a non-numeric suffix, and this Sub has no handler, so the error goes to
        ' the caller.
        oPriorVersionSuffix = CInt(sCurrVerSuffix) - 1

        sPrevVerSuffix = CStr(oPriorVersionSuffix)
        'If the suffix has a length of 1, add leading zero to make a 2 digit value again
        If Len(sPrevVerSuffix) = 1 Then
            sPrevVerSuffix = "0" & sPrevVerSuffix
        End If

        '2. Read in current KS's Prefs from previous version (sCurrVerPrefix & sPrevVerSuffix)
        '   and save as appropriate variables
        getKSPrefs(sCurrVerPrefix & sPrevVerSuffix, sPath_Bad_Case_Directory, bUsePreTax, _
                sSuppDebtHi, sSuppDebtLo, bAutoMaxAmtCP, bSSSNoVerify, bWarningOn, _
                dEmancipationAge, bNoJailflg, bNoODSspprt, bAllowEditingPreviousCaseNames, _
                sPath_KS_Db, sRapidPrint, bUseHiLimits, bAutomaticUpdates, _
                sPath_Web_Calc_Service, sLastUpdateCheck)

        ' Both reads use the previous version's key. The three saves that follow write to the
        ' current version.
        getprefFromReg(sCurrVerPrefix & sPrevVerSuffix, sOldVal, sNewVal, bInJobSearchInfo, bChild1Over19Sel, bChild2Over19Sel, bChild3Over19Sel, _
             bChild4Over19Sel, bChild5Over19Sel)

        '3. Save prefs to new (current) version
        '  a. Save previous version's prefs to F1 (clear F1 upon save = true, false for preserving)
        iRapidPrint = 0
        SavePrefToF1Book(sPath_Bad_Case_Directory, bUsePreTax, sSuppDebtHi, _
            sSuppDebtLo, bAutoMaxAmtCP, bSSSNoVerify, bWarningOn, _
            dEmancipationAge, bNoJailflg, bNoODSspprt, bAllowEditingPreviousCaseNames, sPath_KS_Db, _
            iRapidPrint, bUseHiLimits, bAutomaticUpdates, sPath_Web_Calc_Service, "")
        'b. Save previous version's prefs to registry
        SaveKSPrefToReg(sPath_Bad_Case_Directory, bUsePreTax, sSuppDebtHi, sSuppDebtLo, _
            bAutoMaxAmtCP, bSSSNoVerify, bWarningOn, dEmancipationAge, bNoJailflg, bNoODSspprt, bAllowEditingPreviousCaseNames, sPath_KS_Db, _
            sRapidPrint, bUseHiLimits, bAutomaticUpdates, sPath_Web_Calc_Service)
        'c. Save previous version's prefs to registry
        SavePrefToReg(sOldVal, sNewVal, bInJobSearchInfo, _
                               bChild1Over19Sel, bChild2Over19Sel, bChild3Over19Sel, bChild4Over19Sel, _
                               bChild5Over19Sel)
    End Sub

    ''' <summary>
    ''' This recomputes both totals from all six children on every call, so it can run after any
    ''' single amount changes.
    ''' </summary>
    Public Sub UpdateTotalChildCareCostLabels()
        Dim lDaycare As Double
        Dim lAfterschoolcare As Double
        Dim curChild1Daycare As Double
        Dim curChild2Daycare As Double
        Dim curChild3Daycare As Double
        Dim curChild4Daycare As Double
        Dim curChild5Daycare As Double
        Dim curChild6Daycare As Double
        Dim curChild1Aftschool As Double
        Dim curChild2Aftschool As Double
        Dim curChild3Aftschool As Double
        Dim curChild4Aftschool As Double
        Dim curChild5Aftschool As Double
        Dim curChild6Aftschool As Double

        curChild1Daycare = 0
        curChild2Daycare = 0
        curChild3Daycare = 0
        curChild4Daycare = 0
        curChild5Daycare = 0
        curChild6Daycare = 0
        curChild1Aftschool = 0
        curChild2Aftschool = 0
        curChild3Aftschool = 0
        curChild4Aftschool = 0
        curChild5Aftschool = 0
        curChild6Aftschool = 0

        ' A blank or non-numeric amount counts as 0, so one bad field never stops the total from
        ' being shown.
        If IsNumeric(FrmMainWin99.CHILD1DAYCAREDADAMT.TextDisplay) Then
            curChild1Daycare = CDbl(FrmMainWin99.CHILD1DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD2DAYCAREDADAMT.TextDisplay) Then
            curChild2Daycare = CDbl(FrmMainWin99.CHILD2DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD3DAYCAREDADAMT.TextDisplay) Then
            curChild3Daycare = CDbl(FrmMainWin99.CHILD3DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD4DAYCAREDADAMT.TextDisplay) Then
            curChild4Daycare = CDbl(FrmMainWin99.CHILD4DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD5DAYCAREDADAMT.TextDisplay) Then
            curChild5Daycare = CDbl(FrmMainWin99.CHILD5DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD6DAYCAREDADAMT.TextDisplay) Then
            curChild6Daycare = CDbl(FrmMainWin99.CHILD6DAYCAREDADAMT.TextDisplay)
        End If
        ' The "Aftschool" values are read from the DAYCAREMOMAMT fields. Their total goes to
        ' Label36(5), and the DAYCAREDADAMT total goes to Label36(6).
        If IsNumeric(FrmMainWin99.CHILD1DAYCAREMOMAMT.TextDisplay) Then
            curChild1Aftschool = CDbl(FrmMainWin99.CHILD1DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD2DAYCAREMOMAMT.TextDisplay) Then
            curChild2Aftschool = CDbl(FrmMainWin99.CHILD2DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD3DAYCAREMOMAMT.TextDisplay) Then
            curChild3Aftschool = CDbl(FrmMainWin99.CHILD3DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD4DAYCAREMOMAMT.TextDisplay) Then
            curChild4Aftschool = CDbl(FrmMainWin99.CHILD4DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD5DAYCAREMOMAMT.TextDisplay) Then
            curChild5Aftschool = CDbl(FrmMainWin99.CHILD5DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD6DAYCAREMOMAMT.TextDisplay) Then
            curChild6Aftschool = CDbl(FrmMainWin99.CHILD6DAYCAREMOMAMT.TextDisplay)
        End If
        lDaycare = curChild1Daycare + curChild2Daycare + curChild3Daycare + curChild4Daycare + curChild5Daycare + curChild6Daycare
        lAfterschoolcare = curChild1Aftschool + curChild2Aftschool + curChild3Aftschool + curChild4Aftschool + curChild5Aftschool + curChild6Aftschool

        ' "#0.00" always shows two decimals and at least one integer digit. For example, 1234.5
        ' shows as "1234.50" and 0 shows as "0.00".
        FrmMainWin99.Label36(6).Text = VB6.Format(lDaycare, "#0.00")
        FrmMainWin99.Label36(5).Text = VB6.Format(lAfterschoolcare, "#0.00")
    End Sub

    ' Does not affect checkboxes
    Public Sub SetDiabledListContents(ByRef bFalse As Boolean, ByRef oControlname As System.Windows.Forms.Control)

    End Sub

End Module
