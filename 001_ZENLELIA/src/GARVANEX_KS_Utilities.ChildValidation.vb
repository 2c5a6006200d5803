' Helpers for the main form's child data live in this module part, and all of them read or write
' FrmMainWin99 controls directly. The validation routine checks the four required fields of the
' child whose number is stored in the tab control's Tag. It reports a partly filled child through
' ByRef outputs and, if asked, a warning box. The preferences routine first reads settings stored
' under the previous two-digit version and then writes them to the current version's stores. The
' daycare routine adds up six per-child amounts for each parent and shows the two totals in
' labels.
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

        ' Each flag starts True and is cleared only when its field fails a check. A Tag outside 1
        ' to 6 runs no branch, so all four stay True and iInvalidChild is then reset to 0 below.
        bValidName = True
        bValidBirthDate = True
        bValidClaimedby = True
        bValidResideWith = True

        ' This is cleared before any early exit, so the caller sees False whenever no partial
        ' child is found, including when the Tag is empty or an error occurs first.
        bIssueValidation = False
        ' Any runtime error jumps to ErrorHandler and leaves silently, such as CShort failing on a
        ' Tag that is not numeric or a missing control. Outputs keep whatever values were set
        ' before the error.
        On Error GoTo ErrorHandler
        ' ver 1.22
        If CStr(FrmMainWin99.SSTab1.Tag) = "NONE" Or CStr(FrmMainWin99.SSTab1.Tag) = "" Then Exit Sub
        ' ver 2.11 moved from GARVANEX_Utilities
        Dim sNULL As String = ""
        ' The full version name, fetched with an empty string passed by reference, becomes the
        ' title of the warning box.
        smsgTitle = GARVANEX_Utilities.Get_sFullVersionName(sNULL)

        ' Has the user selected a name from SSTAB? & has the current one just been validated?
        ' Find out which child was exchanged
        If scurrentName = FrmMainWin99.SSTab1.Tag Then
            ' Do nothing if child is being re-selected
        Else
            ' The Tag holds the number of the child tab being left. When scurrentName equals the
            ' Tag (a case-insensitive text comparison under Option Compare Text), the same child
            ' was reselected and nothing is checked.
            If CShort(FrmMainWin99.SSTab1.Tag) = 1 Then
                If Trim(FrmMainWin99.CHILD1NAME.Text) = "" Then
                    bValidName = False
                End If
                If Trim(FrmMainWin99.CHILD1BIRTHDATE.Text) = "" Then
                    bValidBirthDate = False
                End If
                ' A ClaimedBy index of -1 (no selection) and index 3 both count as not entered.
                ' The other five child blocks apply the same two values.
                If FrmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = -1 Or FrmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = 3 Then
                    bValidClaimedby = False
                End If
                ' For the custodian list, index 2 is treated as missing, as is no selection.
                If ((FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 2) Or (FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex = -1)) Then
                    bValidResideWith = False
                End If
                ' The child number is recorded provisionally. The outcome test below resets it to
                ' 0 unless the child is only partly filled.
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

            ' Only a mixed result counts as an issue. For example, with name and birthdate filled
            ' but ClaimedBy unselected, iInvalidChild stays at the child number and
            ' bIssueValidation becomes True. When all four fields are missing, the slot is treated
            ' as unused, so iInvalidChild is 0 and no warning appears.
            If bValidName = True And bValidBirthDate = True And bValidClaimedby = True And bValidResideWith = True Then
                iInvalidChild = 0
            ElseIf bValidName = False And bValidBirthDate = False And bValidClaimedby = False And bValidResideWith = False Then
                iInvalidChild = 0
            Else
                ' Make sure we don't throw back a wrong number (showing errors for child not being changed)
                If bShowWarning = True Then
                    ' The message is built and shown only when bShowWarning is True. In that case
                    ' the Tag text is appended directly as the child number.
                    swarning = "WARNING: The following data is not complete for child number "
                    swarning = swarning & FrmMainWin99.SSTab1.Tag & vbCr & vbCr
                    ' Also set default tabbing behavior to first issue field found
                    iLeftMostFieldError = 0
                    ' iLeftMostFieldError receives the code of the first failing field, checked in
                    ' the order name 1, birthdate 2, claimed-by 3, resides-with 5. Later checks
                    ' write only while it is still 0, so missing birthdate and resides-with gives
                    ' 2. When no warning is shown, the caller's value is left untouched.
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
                    ' The OK-only exclamation box blocks until the user dismisses it, and only
                    ' then is the issue flag set.
                    s = MsgBox(swarning, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, smsgTitle)
                End If
                ' This is set whether or not the warning was shown, so callers can act on a
                ' partial child silently.
                bIssueValidation = True
            End If
        End If
        Exit Sub
ErrorHandler:
        ' The handler simply returns, so errors are swallowed and never reach the caller.
        Exit Sub

    End Sub

    '--- SetPrefsFromOlderVersion
    ' Upgrade a user's preferences (settings) to allow for automatic updates
    ' as described in the development document:
    ' Automatic Updates Development Project file
    ' ver 2.27.10 - moved here to avoid using OptionsWin menu & prompting for version to set as
    Public Sub SetPrefsFromOlderVersion(ByVal sCurrentVersion As String)
        Dim sWorksheet As String
        Dim sDetails As String
        Dim sCurrVerPrefix As String
        Dim sCurrVerSuffix As String
        Dim sPrevVerSuffix As String
        Dim iPrevVerSuffix As Integer
        Dim sAttorneyName As String
        Dim sMaxFee As String
        Dim iClearModified As Integer
        Dim sMaintPercent As String
        Dim sDollarAmount As String
        Dim sCityState As String
        Dim sPhone As String
        Dim sMotherLabel As String
        Dim iApplyEnforcement As Integer
        Dim sStreetAddress As String
        Dim sAddress2 As String
        Dim sFirmName As String
        Dim sPercentage As String
        Dim sPrepareFor As String
        Dim sEmailAddress As String
        Dim iApplyNLTZ As Integer
        Dim sMaintUseJoco As String
        Dim sFatherLabel As String
        Dim sCover As String
        Dim sDefDir As String
        Dim sShowSplash As String
        Dim sApplySettings As String
        Dim sPrintAsOneFile As String
        Dim sESignature As String

        '1. Separate the passed Version Number into a sCurrVerPrefix and sCurrVerSuffix
        '   The current version (pre-change) is sCurrentVersion
        '   The current version prefix (i.e. 01.20) is sCurrVerPrefix
        '   The previous version suffix (i.e. 99) is sPrevVerSuffix
        '   ***bug 2966 change for adoption file version 2-digit number***
        sCurrVerPrefix = Left(sCurrentVersion, 2)
        ' Only the first two and last two characters of the version are used. For "0127", the
        ' prefix is "01", the suffix "27" becomes 26, and settings are read from "0126".
        sCurrVerSuffix = Right(sCurrentVersion, 2)
        ' CInt throws on a suffix that is not numeric. There is no error handler here, so the
        ' exception reaches the caller.
        iPrevVerSuffix = CInt(sCurrVerSuffix) - 1

        sPrevVerSuffix = CStr(iPrevVerSuffix)
        'If the suffix has a length of 1, add leading zero to make a 2 digit value again
        If Len(sPrevVerSuffix) = 1 Then
            ' Padding restores two digits, so a suffix of "10" yields "09" and the key "0109". A
            ' suffix of "00" gives -1, whose text "-1" already has length 2 and is not padded.
            sPrevVerSuffix = "0" & sPrevVerSuffix
        End If

        '2. Read in current KS's Prefs from previous version (sCurrVerPrefix & sPrevVerSuffix)
        '   and save as appropriate variables
        getKSPrefs(sCurrVerPrefix & sPrevVerSuffix, sPrepareFor, sFirmName, _
                sStreetAddress, sAddress2, sCityState, sPhone, sDollarAmount, _
                sMaxFee, sPercentage, sMotherLabel, sFatherLabel, _
                sAttorneyName, sMaintPercent, iApplyEnforcement, iApplyNLTZ, _
                sEmailAddress, sMaintUseJoco)

        ' Both reads use the same previous-version key and finish before any save begins. The
        ' values written below therefore all come from the older version, not from a mix of old
        ' and current settings.
        getprefFromReg(sCurrVerPrefix & sPrevVerSuffix, sWorksheet, sDetails, sCover, sDefDir, sShowSplash, sApplySettings, _
             sPrintAsOneFile, sESignature)

        '3. Save prefs to new (current) version
        '  a. Save previous version's prefs to F1 (clear F1 upon save = true, false for preserving)
        iClearModified = 0
        ' The F1 book receives the worksheet-style preferences, with iClearModified set to 0 and
        ' an empty string passed as the final argument. sMaintPercent is not passed here but is
        ' passed to the registry save that follows.
        SavePrefToF1Book(sPrepareFor, sFirmName, sStreetAddress, _
            sAddress2, sCityState, sPhone, sDollarAmount, _
            sMaxFee, sPercentage, sMotherLabel, sFatherLabel, sAttorneyName, _
            iClearModified, iApplyEnforcement, iApplyNLTZ, sEmailAddress, "")
        'b. Save previous version's prefs to registry
        SaveKSPrefToReg(sPrepareFor, sFirmName, sStreetAddress, sAddress2, _
            sCityState, sPhone, sDollarAmount, sMaxFee, sPercentage, sMotherLabel, sFatherLabel, sAttorneyName, _
            sMaintPercent, iApplyEnforcement, iApplyNLTZ, sEmailAddress)
        'c. Save previous version's prefs to registry
        SavePrefToReg(sWorksheet, sDetails, sCover, _
                               sDefDir, sShowSplash, sApplySettings, sPrintAsOneFile, _
                               sESignature)
    End Sub

    ''' <summary>
    ''' Six per-child daycare amounts for each parent are read from the form's display text and
    ''' summed into one father total and one mother total. Each total is then written to its label
    ''' with two decimals.
    ''' </summary>
    Public Sub UpdateTotalChildCareCostLabels()
        Dim lDadDaycare As Double
        Dim lMomDaycare As Double
        Dim curChild1DadDaycare As Double
        Dim curChild2DadDaycare As Double
        Dim curChild3DadDaycare As Double
        Dim curChild4DadDaycare As Double
        Dim curChild5DadDaycare As Double
        Dim curChild6DadDaycare As Double
        Dim curChild1MomDaycare As Double
        Dim curChild2MomDaycare As Double
        Dim curChild3MomDaycare As Double
        Dim curChild4MomDaycare As Double
        Dim curChild5MomDaycare As Double
        Dim curChild6MomDaycare As Double

        ' Every amount starts at zero, so a child whose field is blank or holds text adds nothing
        ' to the totals.
        curChild1DadDaycare = 0
        curChild2DadDaycare = 0
        curChild3DadDaycare = 0
        curChild4DadDaycare = 0
        curChild5DadDaycare = 0
        curChild6DadDaycare = 0
        curChild1MomDaycare = 0
        curChild2MomDaycare = 0
        curChild3MomDaycare = 0
        curChild4MomDaycare = 0
        curChild5MomDaycare = 0
        curChild6MomDaycare = 0

        ' IsNumeric guards each CDbl, so a field that is blank or not numeric is skipped rather
        ' than raising an error. For example, child 1 father "150", child 2 father "abc" and the
        ' rest blank give a father total of 150.
        If IsNumeric(FrmMainWin99.CHILD1DAYCAREDADAMT.TextDisplay) Then
            curChild1DadDaycare = CDbl(FrmMainWin99.CHILD1DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD2DAYCAREDADAMT.TextDisplay) Then
            curChild2DadDaycare = CDbl(FrmMainWin99.CHILD2DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD3DAYCAREDADAMT.TextDisplay) Then
            curChild3DadDaycare = CDbl(FrmMainWin99.CHILD3DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD4DAYCAREDADAMT.TextDisplay) Then
            curChild4DadDaycare = CDbl(FrmMainWin99.CHILD4DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD5DAYCAREDADAMT.TextDisplay) Then
            curChild5DadDaycare = CDbl(FrmMainWin99.CHILD5DAYCAREDADAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD6DAYCAREDADAMT.TextDisplay) Then
            curChild6DadDaycare = CDbl(FrmMainWin99.CHILD6DAYCAREDADAMT.TextDisplay)
        End If
        ' The DAYCAREMOMAMT total goes to Label36(5), and the DAYCAREDADAMT total goes to
        ' Label36(6).
        If IsNumeric(FrmMainWin99.CHILD1DAYCAREMOMAMT.TextDisplay) Then
            curChild1MomDaycare = CDbl(FrmMainWin99.CHILD1DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD2DAYCAREMOMAMT.TextDisplay) Then
            curChild2MomDaycare = CDbl(FrmMainWin99.CHILD2DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD3DAYCAREMOMAMT.TextDisplay) Then
            curChild3MomDaycare = CDbl(FrmMainWin99.CHILD3DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD4DAYCAREMOMAMT.TextDisplay) Then
            curChild4MomDaycare = CDbl(FrmMainWin99.CHILD4DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD5DAYCAREMOMAMT.TextDisplay) Then
            curChild5MomDaycare = CDbl(FrmMainWin99.CHILD5DAYCAREMOMAMT.TextDisplay)
        End If
        If IsNumeric(FrmMainWin99.CHILD6DAYCAREMOMAMT.TextDisplay) Then
            curChild6MomDaycare = CDbl(FrmMainWin99.CHILD6DAYCAREMOMAMT.TextDisplay)
        End If
        ' The sums are plain Double additions of all six children, whether or not a child's tab
        ' holds other data. Negative entries that pass IsNumeric reduce the total.
        lDadDaycare = curChild1DadDaycare + curChild2DadDaycare + curChild3DadDaycare + curChild4DadDaycare + curChild5DadDaycare + curChild6DadDaycare
        lMomDaycare = curChild1MomDaycare + curChild2MomDaycare + curChild3MomDaycare + curChild4MomDaycare + curChild5MomDaycare + curChild6MomDaycare

        ' The "#0.00" format always shows at least one integer digit and exactly two decimals. A
        ' total of 0 shows as "0.00", and 1234.5 shows as "1234.50", with no thousands separator.
        FrmMainWin99.Label36(6).Text = VB6.Format(lDadDaycare, "#0.00")
        FrmMainWin99.Label36(5).Text = VB6.Format(lMomDaycare, "#0.00")
    End Sub

    ' Does not affect checkboxes
    Public Sub SetDiabledListContents(ByRef bFalse As Boolean, ByRef oControlname As System.Windows.Forms.Control)

    End Sub

End Module
