' Sets the display state of the main form frmMainWin99, using values read through GetSpecificField
' and the global gsInstallType. It sets tab stops and starting focus, switches evaluation mode on
' or off, rewrites the custody question label, moves focus to the first bad field of a child,
' writes preferences with SaveSetting, sets how many child rows show, and fills rounded
' parenting-time amounts into the visit boxes. Several of these methods branch on the same
' RESIDENTIAL field. Option Compare Text makes every "=" string test in the module
' case-insensitive, so a stored "d" matches "D".
Option Compare Text
Option Strict Off
Option Explicit On
Imports ComctlLib
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility
Imports AxFPSpreadADO
Partial Module GARVANEX_KS_Utilities

    ''' <summary>
    ''' The RESIDENTIAL value "D" turns on tab stops for the paired MK/DK controls, and any other
    ''' value turns on the single controls. Tab stops are only ever set to True here, so controls
    ''' switched on by an earlier call in the other branch keep their tab stop. Focus then moves to
    ''' the first visit field of the chosen set.
    ''' </summary>
    Public Sub Set4Tabs()

        '07/25/2014 adjust tab index for 4 tabs on child so they are in correct order
        frmMainWin99.bNextPage.TabStop = True 'set next page tab stop to true for all options 09/07/2016
        If GetSpecificField("RESIDENTIAL") = "D" Then
            frmMainWin99.MOMLDVISITMK.TabStop = True
            frmMainWin99.DADLDVISITMK.TabStop = True
            frmMainWin99.MOMLDVISITDK.TabStop = True
            frmMainWin99.DADLDVISITDK.TabStop = True
            frmMainWin99.MOMSPNEEDSMK.TabStop = True
            frmMainWin99.DADSPNEEDSMK.TabStop = True
            frmMainWin99.MOMSPNEEDSDK.TabStop = True
            frmMainWin99.DADSPNEEDSDK.TabStop = True
            frmMainWin99.TAXADJUSTMK.TabStop = True
            frmMainWin99.TAXADJUSTDK.TabStop = True
            frmMainWin99.DADAPMMK.TabStop = True
            frmMainWin99.MOMAPMMK.TabStop = True
            frmMainWin99.DADAPMDK.TabStop = True
            frmMainWin99.MOMAPMDK.TabStop = True
            frmMainWin99.DADOFCMK.TabStop = True
            frmMainWin99.MOMOFCMK.TabStop = True
            frmMainWin99.DADOFCDK.TabStop = True
            frmMainWin99.MOMOFCDK.TabStop = True
            frmMainWin99.SSDIDK.TabStop = True
            frmMainWin99.SSDIMK.TabStop = True
            frmMainWin99.TRUSTEEMK.TabStop = True
            frmMainWin99.HOHADJMK.TabStop = True
            frmMainWin99.TRUSTEEDK.TabStop = True
            frmMainWin99.HOHADJDK.TabStop = True
            frmMainWin99.DEDUCTIONS.TabStop = True
            ' Focus is set after all the tab stops, so the next Tab key moves through the controls
            ' enabled above.
            frmMainWin99.MOMLDVISITMK.Focus()
        Else
            frmMainWin99.MOMSPNEEDS.TabStop = True
            frmMainWin99.DADSPNEEDS.TabStop = True
            frmMainWin99.MOMLDVISIT.TabStop = True
            frmMainWin99.DADLDVISIT.TabStop = True
            frmMainWin99.TAXADJUST.TabStop = True
            frmMainWin99.DADAPM.TabStop = True
            frmMainWin99.MOMAPM.TabStop = True
            frmMainWin99.DADOFC.TabStop = True
            frmMainWin99.MOMOFC.TabStop = True
            frmMainWin99.SSDI.TabStop = True
            frmMainWin99.TRUSTEE.TabStop = True
            frmMainWin99.HOHADJ.TabStop = True
            frmMainWin99.DEDUCTIONS.TabStop = True
            frmMainWin99.MOMLDVISIT.Focus()

        End If

    End Sub

    ''' <summary>
    ''' True disables printing, the File menu and toolbar buttons 6, 7 and 9, shows the evaluation
    ''' banner and hides license transfer. False reverses each of these.
    ''' </summary>
    Sub SetEvaluationVersion(ByRef bSetEval As Boolean)

        If bSetEval Then 'turn off saving and printing
            frmMainWin99.mnuFilePrint.Enabled = False
            ' Toolbar buttons are addressed by position, so reordering the toolbar means these
            ' indexes must change too.
            frmMainWin99.Toolbar1.Buttons.Control(6).Enabled = False    'save button
            frmMainWin99.Toolbar1.Buttons.Control(7).Enabled = False
            frmMainWin99.Toolbar1.Buttons.Control(9).Enabled = False
            frmMainWin99.TBeVALUATION.Visible = True
            frmMainWin99.mnufile.Enabled = False
            frmMainWin99.mnuTransferLicense.Visible = False 'no change to license if evaluation window is visible
        Else 'set up normal operation
            frmMainWin99.mnuFilePrint.Enabled = True
            frmMainWin99.Toolbar1.Buttons.Control(6).Enabled = True 'save button enabled
            frmMainWin99.Toolbar1.Buttons.Control(7).Enabled = True
            frmMainWin99.Toolbar1.Buttons.Control(9).Enabled = True
            frmMainWin99.TBeVALUATION.Visible = False
            frmMainWin99.mnufile.Enabled = True
            '02/24/2010 If evaluation version, disable changing counties
            If (gsInstallType = "TIMEBASED" Or gsInstallType = "EVALUATION") Then
                frmMainWin99.mnuCST.Enabled = False '02/17/2010 If on menus, disable changing counties
            End If
            frmMainWin99.mnuTransferLicense.Visible = True 'license OK to be changed out of eval version
        End If

    End Sub

    ''' <summary>
    ''' Label 56 shows only when RESIDENTIAL is "D". Label 13 is rewritten with the trimmed parent
    ''' label text. For example, with "F" and MOTHERLABEL " Mother ", it reads "Of how many OTHER
    ''' children does Mother have primary custody?". Any value other than F, M or D leaves label 13
    ''' as it was.
    ''' </summary>
    Public Sub SetKSDividedCustodyLabelVisibility()

        Dim sMomText As String
        Dim sDadText As String
        ' Trimming keeps stray spaces in the parent labels from doubling the spaces in the
        ' question.
        sMomText = Trim(frmMainWin99.MOTHERLABEL.Text)
        sDadText = Trim(frmMainWin99.FATHERLABEL.Text)

        Dim sResidential As String

        sResidential = GetSpecificField("RESIDENTIAL")

        If sResidential = "D" Then
            frmMainWin99.label1(CShort(56)).Visible = True
        Else
            frmMainWin99.label1(CShort(56)).Visible = False
        End If

        ' "F" names the mother's label in the question, and "M" names the father's. The custody
        ' question is asked about the other parent.
        If sResidential = "F" Then
            frmMainWin99.label1(13).text = "Of how many OTHER children does " + sMomText + " have primary custody?"
        ElseIf sResidential = "M" Then
            frmMainWin99.label1(13).text = "Of how many OTHER children does " + sDadText + " have primary custody?"
        ElseIf sResidential = "D" Then
            frmMainWin99.label1(13).text = "Of how many OTHER children does each parent have primary custody?"
        End If

    End Sub

    ''' <summary>
    ''' iInvalidChild picks child 1 to 6 and iLeftMostFieldError picks the field: 1 name, 2 birth
    ''' date, 3 claimed by, 4 daycare amount, 5 custodian. A child number outside 1 to 6 does
    ''' nothing. A field code outside 1 to 5 moves no focus but still stores the child number.
    ''' </summary>
    Public Sub SetChildErrorFocus(ByVal iInvalidChild As Short, ByVal iLeftMostFieldError As Short)
        'set focus to the invalid field of the child
        Select Case iInvalidChild

            Case 1
                If iLeftMostFieldError = 1 Then
                    frmMainWin99.CHILD1NAME.Focus()
                ElseIf iLeftMostFieldError = 2 Then  'birth date
                    frmMainWin99.CHILD1BIRTHDATE.Focus()
                ElseIf iLeftMostFieldError = 3 Then 'Claimed By
                    frmMainWin99.CHILD1CLAIMEDBY.Focus()
                ElseIf iLeftMostFieldError = 4 Then 'daycare
                    frmMainWin99.CHILD1DAYCAREMOMAMT.Focus()
                ElseIf iLeftMostFieldError = 5 Then 'primary custodian - Secondary Custodian now
                    frmMainWin99.CHILD1CUSTODIAN.Focus()
                End If
                ' SSTab1.Tag records which child holds the error, whether or not a field got
                ' focus.
                frmMainWin99.SSTab1.Tag = 1

            Case 2
                If iLeftMostFieldError = 1 Then
                    frmMainWin99.CHILD2NAME.Focus()
                ElseIf iLeftMostFieldError = 2 Then  'birth date
                    frmMainWin99.CHILD2BIRTHDATE.Focus()
                ElseIf iLeftMostFieldError = 3 Then 'Claimed By
                    frmMainWin99.CHILD2CLAIMEDBY.Focus()
                ElseIf iLeftMostFieldError = 4 Then 'daycare
                    frmMainWin99.CHILD2DAYCAREMOMAMT.Focus()
                ElseIf iLeftMostFieldError = 5 Then 'primary custodian - Secondary Custodian now
                    frmMainWin99.CHILD2CUSTODIAN.Focus()
                End If
                frmMainWin99.SSTab1.Tag = 2

            Case 3
                If iLeftMostFieldError = 1 Then
                    frmMainWin99.CHILD3NAME.Focus()
                ElseIf iLeftMostFieldError = 2 Then  'birth date
                    frmMainWin99.CHILD3BIRTHDATE.Focus()
                ElseIf iLeftMostFieldError = 3 Then 'Claimed By
                    frmMainWin99.CHILD3CLAIMEDBY.Focus()
                ElseIf iLeftMostFieldError = 4 Then 'daycare
                    frmMainWin99.CHILD3DAYCAREMOMAMT.Focus()
                ElseIf iLeftMostFieldError = 5 Then 'primary custodian - Secondary Custodian now
                    frmMainWin99.CHILD3CUSTODIAN.Focus()
                End If
                frmMainWin99.SSTab1.Tag = 3

            Case 4
                If iLeftMostFieldError = 1 Then
                    frmMainWin99.CHILD4NAME.Focus()
                ElseIf iLeftMostFieldError = 2 Then  'birth date
                    frmMainWin99.CHILD4BIRTHDATE.Focus()
                ElseIf iLeftMostFieldError = 3 Then 'Claimed By
                    frmMainWin99.CHILD4CLAIMEDBY.Focus()
                ElseIf iLeftMostFieldError = 4 Then 'daycare
                    frmMainWin99.CHILD4DAYCAREMOMAMT.Focus()
                ElseIf iLeftMostFieldError = 5 Then 'primary custodian - Secondary Custodian now
                    frmMainWin99.CHILD4CUSTODIAN.Focus()
                End If
                frmMainWin99.SSTab1.Tag = 4

            Case 5
                If iLeftMostFieldError = 1 Then
                    frmMainWin99.CHILD5NAME.Focus()
                ElseIf iLeftMostFieldError = 2 Then  'birth date
                    frmMainWin99.CHILD5BIRTHDATE.Focus()
                ElseIf iLeftMostFieldError = 3 Then 'Claimed By
                    frmMainWin99.CHILD5CLAIMEDBY.Focus()
                ElseIf iLeftMostFieldError = 4 Then 'daycare
                    frmMainWin99.CHILD5DAYCAREMOMAMT.Focus()
                ElseIf iLeftMostFieldError = 5 Then 'primary custodian - Secondary Custodian now
                    frmMainWin99.CHILD5CUSTODIAN.Focus()
                End If
                frmMainWin99.SSTab1.Tag = 5

            Case 6
                If iLeftMostFieldError = 1 Then
                    frmMainWin99.CHILD6NAME.Focus()
                ElseIf iLeftMostFieldError = 2 Then  'birth date
                    frmMainWin99.CHILD6BIRTHDATE.Focus()
                ElseIf iLeftMostFieldError = 3 Then 'Claimed By
                    frmMainWin99.CHILD6CLAIMEDBY.Focus()
                ElseIf iLeftMostFieldError = 4 Then 'daycare
                    frmMainWin99.CHILD6DAYCAREMOMAMT.Focus()
                ElseIf iLeftMostFieldError = 5 Then 'primary custodian - Secondary Custodian now
                    frmMainWin99.CHILD6CUSTODIAN.Focus()
                End If
                frmMainWin99.SSTab1.Tag = 6

        End Select
    End Sub

    ''' <summary>
    ''' Each value is written under the "Preferences" section of the application name returned by
    ''' Get_sVersion. The two Integer flags are stored as text through CStr.
    ''' </summary>
    Sub SaveKSPrefToReg(ByRef FORWHO As String, ByRef firm As String, ByRef StAddress As String, ByRef AddressLn2 As String, ByRef CityState As String, ByRef phone As String, ByRef dollar As String, ByRef MAXFEE As String, ByRef Percent As String, ByRef MomPrtyLbl As String, ByRef DadPrtyLbl As String, ByRef AtrnyName As String, ByRef nMaintPercent As String, ByRef APPLYENFORCEMENT As Integer, ByRef nApplyNLTZ As Integer, ByRef sEmailaddress As String) '08/26/2010 Add Maint fee to registry
        On Error GoTo ErrHandler
        Dim vers, Msg As String
        ' vers is the SaveSetting application key, so preferences saved under one Get_sVersion
        ' value are kept apart from those under another.
        vers = Get_sVersion()
        SaveSetting(vers, "Preferences", "FORWHO", FORWHO)
        SaveSetting(vers, "Preferences", "firm", firm)
        SaveSetting(vers, "Preferences", "StAddress", StAddress)
        SaveSetting(vers, "Preferences", "AddressLn2", AddressLn2)
        SaveSetting(vers, "Preferences", "CityState", CityState)
        SaveSetting(vers, "Preferences", "phone", phone)
        SaveSetting(vers, "Preferences", "dollar", dollar) '03/08/2010 add MAXFEE
        SaveSetting(vers, "Preferences", "MAXFEE", MAXFEE)
        SaveSetting(vers, "Preferences", "Percent", Percent)
        SaveSetting(vers, "Preferences", "MomPrtyLbl", MomPrtyLbl)
        SaveSetting(vers, "Preferences", "DadPrtyLbl", DadPrtyLbl)
        SaveSetting(vers, "Preferences", "AtrnyName", AtrnyName)
        SaveSetting(vers, "Preferences", "MaintPercent", nMaintPercent)
        SaveSetting(vers, "Preferences", "APPLYENFORCEMENT", CStr(APPLYENFORCEMENT))
        SaveSetting(vers, "Preferences", "APPLYNLTZ", CStr(nApplyNLTZ))
        SaveSetting(vers, "Preferences", "EMAILADDRESS", sEmailaddress)
        ' SettingsInReg is written last. Any failed write jumps to ErrHandler first, so this flag
        ' is set only after every preference above was written.
        SaveSetting(vers, "Preferences", "SettingsInReg", "True")
        Exit Sub

ErrHandler:
        ' The message shows Err.Number and titles the box with msgtitle plus "Save Preferences".
        ' Whichever button the user presses, the sub ends and the caller is not told.
        Msg = MsgBox("error number " & Err.Number & Chr(13) & "Unknown error occurred. Unable to save preferences", MsgBoxStyle.OKCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, msgtitle & "Save Preferences")

    End Sub

    'set visibility of the child rows
    Sub set_child_field_visibility()

        ' Holds the count of child rows to show, taken from the highest-numbered child with a
        ' name.
        Dim iInvisible As Short

        ' Names are checked from child 6 down, so gaps still count. If only children 2 and 4 are
        ' named, the count is 4. If no name is filled in, it falls to 1.
        If Trim(frmMainWin99.CHILD6NAME.Text) <> "" Then
            iInvisible = 6
        ElseIf Trim(frmMainWin99.CHILD5NAME.Text) <> "" Then
            iInvisible = 5
        ElseIf Trim(frmMainWin99.CHILD4NAME.Text) <> "" Then
            iInvisible = 4
        ElseIf Trim(frmMainWin99.CHILD3NAME.Text) <> "" Then
            iInvisible = 3
        ElseIf Trim(frmMainWin99.CHILD2NAME.Text) <> "" Then
            iInvisible = 2
        Else
            iInvisible = 1
        End If

        '09/26/2008 set invisible fields for evaluation copy
        If gsInstallType = "EVALUATION" Then iInvisible = 2

        SetVisChildRows(iInvisible)

    End Sub

    ''' <summary>
    ''' When RESIDENTIAL is "M" or "F", MOMLINEE1A and DADLINEE1A fill MOMVISIT and DADVISIT.
    ''' Otherwise, MOMLINEE1ADK and DADLINEE1AMK fill MOMVISITDK and DADVISITMK. Only the text shown
    ''' is rounded, and the stored field values are left as they are.
    ''' </summary>
    Public Sub SetParentingTimeAdjustmentDisplay()
        '03/27/2019 round display on child screens but not summary screens
        Dim sResidential As String
        Dim sMomCapturedAmount As String
        Dim sDadCapturedAmount As String
        Dim nMomNumber As Decimal
        Dim nDadNumber As Decimal
        sResidential = GetSpecificField("RESIDENTIAL")
        If sResidential = "M" Or sResidential = "F" Then
            sMomCapturedAmount = GetSpecificField("MOMLINEE1A")
            sDadCapturedAmount = GetSpecificField("DADLINEE1A")
            ' A blank value, or one Decimal.TryParse rejects under the current culture, leaves the
            ' box showing its earlier text.
            If Not String.IsNullOrWhiteSpace(sMomCapturedAmount) Then
                If Decimal.TryParse(sMomCapturedAmount, nMomNumber) Then
                    ' Decimal.Round with no mode rounds halves to the even number, so 12.5 shows
                    ' as 12 and 13.5 shows as 14.
                    frmMainWin99.MOMVISIT.Text = Decimal.Round(nMomNumber).ToString
                End If
            End If
            If Not String.IsNullOrWhiteSpace(sDadCapturedAmount) Then
                If Decimal.TryParse(sDadCapturedAmount, nDadNumber) Then
                    frmMainWin99.DADVISIT.Text = Decimal.Round(nDadNumber).ToString
                End If
            End If
        Else
            ' The mother's amount comes from the DK key and the father's from the MK key, matching
            ' the boxes they fill below.
            sMomCapturedAmount = GetSpecificField("MOMLINEE1ADK")
            sDadCapturedAmount = GetSpecificField("DADLINEE1AMK")
            If Not String.IsNullOrWhiteSpace(sMomCapturedAmount) Then
                If Decimal.TryParse(sMomCapturedAmount, nMomNumber) Then
                    frmMainWin99.MOMVISITDK.Text = Decimal.Round(nMomNumber).ToString
                End If
            End If
            If Not String.IsNullOrWhiteSpace(sDadCapturedAmount) Then
                If Decimal.TryParse(sDadCapturedAmount, nDadNumber) Then
                    frmMainWin99.DADVISITMK.Text = Decimal.Round(nDadNumber).ToString
                End If
            End If
        End If
    End Sub

End Module
