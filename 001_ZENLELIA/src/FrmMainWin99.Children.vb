''' <summary>
''' The children's rows and the parenting-time controls of the main window. Each child handler
''' writes its control into the workbook in the coding ReFresh1FieldFromF1Book reads back (M/F/A,
''' Y/N, custodian M/F or "2" for none, dates, amounts), then refreshes that child's age, bracket
''' and count labels and the day care totals. The modules call these handlers with no sender.
''' </summary>
Partial Class FrmMainWin99

    ''' <summary>
    ''' Each of the six child rows has the same six handlers, and each handler passes its control
    ''' with the row's number, 1 to 6, which selects the CHILDAGE, CHILDBRACKET and CHILDX labels to
    ''' refresh. A new control in a row needs a handler that passes that row's number.
    ''' </summary>
    Public Sub CHILD1BIRTHDATE_LostFocus(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD1BIRTHDATE.LostFocus
        ChildDateToBook(CHILD1BIRTHDATE, 1)
    End Sub

    Public Sub CHILD1CLAIMEDBY_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD1CLAIMEDBY.SelectedIndexChanged
        ChildChoiceToBook(CHILD1CLAIMEDBY, 1)
    End Sub

    Public Sub CHILD1PAST18_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD1PAST18.SelectedIndexChanged
        ChildChoiceToBook(CHILD1PAST18, 1)
    End Sub

    ''' <summary>
    ''' The custodian is written to the workbook before RefreshCustodyLayout runs, so the
    ''' RESIDENTIAL value that RefreshCustodyLayout reads already reflects the new choice. None of
    ''' the other child fields re-run the custody layout.
    ''' </summary>
    Public Sub CHILD1CUSTODIAN_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD1CUSTODIAN.SelectedIndexChanged
        ChildChoiceToBook(CHILD1CUSTODIAN, 1)
        RefreshCustodyLayout()
    End Sub

    Public Sub CHILD1DAYCAREMOMAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD1DAYCAREMOMAMT.Leave
        ChildDayCareToBook(CHILD1DAYCAREMOMAMT, 1)
    End Sub

    Public Sub CHILD1DAYCAREDADAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD1DAYCAREDADAMT.Leave
        ChildDayCareToBook(CHILD1DAYCAREDADAMT, 1)
    End Sub

    Public Sub CHILD2BIRTHDATE_LostFocus(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD2BIRTHDATE.LostFocus
        ChildDateToBook(CHILD2BIRTHDATE, 2)
    End Sub

    Public Sub CHILD2CLAIMEDBY_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD2CLAIMEDBY.SelectedIndexChanged
        ChildChoiceToBook(CHILD2CLAIMEDBY, 2)
    End Sub

    Public Sub CHILD2PAST18_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD2PAST18.SelectedIndexChanged
        ChildChoiceToBook(CHILD2PAST18, 2)
    End Sub

    Public Sub CHILD2CUSTODIAN_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD2CUSTODIAN.SelectedIndexChanged
        ChildChoiceToBook(CHILD2CUSTODIAN, 2)
        RefreshCustodyLayout()
    End Sub

    Public Sub CHILD2DAYCAREMOMAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD2DAYCAREMOMAMT.Leave
        ChildDayCareToBook(CHILD2DAYCAREMOMAMT, 2)
    End Sub

    Public Sub CHILD2DAYCAREDADAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD2DAYCAREDADAMT.Leave
        ChildDayCareToBook(CHILD2DAYCAREDADAMT, 2)
    End Sub

    Public Sub CHILD3BIRTHDATE_LostFocus(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD3BIRTHDATE.LostFocus
        ChildDateToBook(CHILD3BIRTHDATE, 3)
    End Sub

    Public Sub CHILD3CLAIMEDBY_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD3CLAIMEDBY.SelectedIndexChanged
        ChildChoiceToBook(CHILD3CLAIMEDBY, 3)
    End Sub

    Public Sub CHILD3PAST18_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD3PAST18.SelectedIndexChanged
        ChildChoiceToBook(CHILD3PAST18, 3)
    End Sub

    Public Sub CHILD3CUSTODIAN_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD3CUSTODIAN.SelectedIndexChanged
        ChildChoiceToBook(CHILD3CUSTODIAN, 3)
        RefreshCustodyLayout()
    End Sub

    Public Sub CHILD3DAYCAREMOMAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD3DAYCAREMOMAMT.Leave
        ChildDayCareToBook(CHILD3DAYCAREMOMAMT, 3)
    End Sub

    Public Sub CHILD3DAYCAREDADAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD3DAYCAREDADAMT.Leave
        ChildDayCareToBook(CHILD3DAYCAREDADAMT, 3)
    End Sub

    Public Sub CHILD4BIRTHDATE_LostFocus(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD4BIRTHDATE.LostFocus
        ChildDateToBook(CHILD4BIRTHDATE, 4)
    End Sub

    Public Sub CHILD4CLAIMEDBY_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD4CLAIMEDBY.SelectedIndexChanged
        ChildChoiceToBook(CHILD4CLAIMEDBY, 4)
    End Sub

    Public Sub CHILD4PAST18_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD4PAST18.SelectedIndexChanged
        ChildChoiceToBook(CHILD4PAST18, 4)
    End Sub

    Public Sub CHILD4CUSTODIAN_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD4CUSTODIAN.SelectedIndexChanged
        ChildChoiceToBook(CHILD4CUSTODIAN, 4)
        RefreshCustodyLayout()
    End Sub

    Public Sub CHILD4DAYCAREMOMAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD4DAYCAREMOMAMT.Leave
        ChildDayCareToBook(CHILD4DAYCAREMOMAMT, 4)
    End Sub

    Public Sub CHILD4DAYCAREDADAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD4DAYCAREDADAMT.Leave
        ChildDayCareToBook(CHILD4DAYCAREDADAMT, 4)
    End Sub

    Public Sub CHILD5BIRTHDATE_LostFocus(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD5BIRTHDATE.LostFocus
        ChildDateToBook(CHILD5BIRTHDATE, 5)
    End Sub

    Public Sub CHILD5CLAIMEDBY_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD5CLAIMEDBY.SelectedIndexChanged
        ChildChoiceToBook(CHILD5CLAIMEDBY, 5)
    End Sub

    Public Sub CHILD5PAST18_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD5PAST18.SelectedIndexChanged
        ChildChoiceToBook(CHILD5PAST18, 5)
    End Sub

    Public Sub CHILD5CUSTODIAN_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD5CUSTODIAN.SelectedIndexChanged
        ChildChoiceToBook(CHILD5CUSTODIAN, 5)
        RefreshCustodyLayout()
    End Sub

    Public Sub CHILD5DAYCAREMOMAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD5DAYCAREMOMAMT.Leave
        ChildDayCareToBook(CHILD5DAYCAREMOMAMT, 5)
    End Sub

    Public Sub CHILD5DAYCAREDADAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD5DAYCAREDADAMT.Leave
        ChildDayCareToBook(CHILD5DAYCAREDADAMT, 5)
    End Sub

    Public Sub CHILD6BIRTHDATE_LostFocus(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD6BIRTHDATE.LostFocus
        ChildDateToBook(CHILD6BIRTHDATE, 6)
    End Sub

    Public Sub CHILD6CLAIMEDBY_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD6CLAIMEDBY.SelectedIndexChanged
        ChildChoiceToBook(CHILD6CLAIMEDBY, 6)
    End Sub

    Public Sub CHILD6PAST18_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD6PAST18.SelectedIndexChanged
        ChildChoiceToBook(CHILD6PAST18, 6)
    End Sub

    Public Sub CHILD6CUSTODIAN_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD6CUSTODIAN.SelectedIndexChanged
        ChildChoiceToBook(CHILD6CUSTODIAN, 6)
        RefreshCustodyLayout()
    End Sub

    Public Sub CHILD6DAYCAREMOMAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD6DAYCAREMOMAMT.Leave
        ChildDayCareToBook(CHILD6DAYCAREMOMAMT, 6)
    End Sub

    Public Sub CHILD6DAYCAREDADAMT_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD6DAYCAREDADAMT.Leave
        ChildDayCareToBook(CHILD6DAYCAREDADAMT, 6)
    End Sub

    ''' <summary>
    ''' A picker in the blank custom format holds no date, and its cell is emptied.
    ''' </summary>
    Private Sub ChildDateToBook(ByVal oPicker As DateTimePicker, ByVal nChild As Short)
        ' Starts empty, so a blank picker writes an empty cell rather than its hidden placeholder
        ' value.
        Dim sDate As String = ""
        ' Uses And, so both tests always run. A Custom picker whose CustomFormat is " " trims to
        ' "", counts as blank and writes "". Any picker in another format writes its Value in the
        ' current culture's short date pattern.
        If Not (oPicker.Format = DateTimePickerFormat.Custom And Trim(oPicker.CustomFormat) = "") Then sDate = oPicker.Value.ToShortDateString()
        ' The control's Name is used as the workbook field name, so the control and the field must
        ' keep the same name.
        ResetFieldInF1Book(oPicker.Name, sDate)
        ' Runs after the write, so the age and bracket labels are worked out from the new date.
        RefreshChildLabels(nChild)
    End Sub

    Private Sub ChildChoiceToBook(ByVal oChoice As ComboBox, ByVal nChild As Short)
        ' The value written is what ComboCode returns for the combo, keyed by the combo's Name in
        ' the same way as the dates.
        ResetFieldInF1Book(oChoice.Name, ComboCode(oChoice))
        RefreshChildLabels(nChild)
    End Sub

    ''' <summary>
    ''' A blank or non-numeric day care amount is written as 0, as a case file loads it.
    ''' </summary>
    Private Sub ChildDayCareToBook(ByVal oAmount As AxSftMaskLib70.AxSftMask, ByVal nChild As Short)
        ' The masked control's text is written as it stands when it is numeric. For example,
        ' "125.50" is written unchanged, while "" or "abc" fail IsNumeric and become "0".
        Dim sAmount As String = oAmount.Text
        If Not IsNumeric(sAmount) Then sAmount = "0"
        ResetFieldInF1Book(oAmount.Name, sAmount)
        RefreshChildLabels(nChild)
    End Sub

    ''' <summary>
    ''' CHILDAGE, CHILDBRACKET and CHILDX are indexed by the child number, so nChild must be 1 to 6.
    ''' The day care totals cover every child, so they are refreshed whichever row changed.
    ''' </summary>
    Private Sub RefreshChildLabels(ByVal nChild As Short)
        RefreshContainerLabels(CHILDAGE(nChild))
        RefreshContainerLabels(CHILDBRACKET(nChild))
        RefreshContainerLabels(CHILDX(nChild))
        UpdateTotalChildCareCostLabels()
    End Sub

    ''' <summary>
    ''' Where the children live decides the residential custody the workbook reports, and with it
    ''' the single or divided layout of the window.
    ''' </summary>
    Private Sub RefreshCustodyLayout()
        ' If one step fails, execution goes on to the next, so a failed read of RESIDENTIAL still
        ' lets the visibility and suggestion steps run.
        On Error Resume Next
        ' The window's custody display is set from RESIDENTIAL first, before the label, AO261 and
        ' suggestion steps that follow it.
        SetCUSTODIALDisplay(CStr(GetSpecificField("RESIDENTIAL")))
        SetKSDividedCustodyLabelVisibility()
        SetAO261Visibility()
        SetParentingTimeSuggestion()
    End Sub

    ''' <summary>
    ''' A date picked into a blank picker switches it from the blank format to the short date. The
    ''' placeholder date that blanks a picker leaves it blank.
    ''' </summary>
    Private Sub CHILDBIRTHDATE_ValueChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CHILD1BIRTHDATE.ValueChanged, CHILD2BIRTHDATE.ValueChanged, CHILD3BIRTHDATE.ValueChanged, CHILD4BIRTHDATE.ValueChanged, CHILD5BIRTHDATE.ValueChanged, CHILD6BIRTHDATE.ValueChanged
        ' Only the six birth date pickers are wired to this handler, so the sender is always a
        ' DateTimePicker.
        Dim oPicker As DateTimePicker = eventSender
        ' The format only ever switches from Custom to Short here. A picked date therefore leaves
        ' the picker out of the blank format before LostFocus calls ChildDateToBook, which then
        ' writes the date instead of an empty cell.
        If oPicker.Format = DateTimePickerFormat.Custom And oPicker.Value <> DateTime.FromOADate(0) Then oPicker.Format = DateTimePickerFormat.Short
    End Sub

    ''' <summary>
    ''' The "..." beside a child's name deletes that child; the later children move up a row.
    ''' </summary>
    Private Sub cmdDelChild_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdDelChild1.Click, cmdDelChild2.Click, cmdDelChild3.Click, cmdDelChild4.Click, cmdDelChild5.Click, cmdDelChild6.Click
        Dim nChild As Short
        ' A sender name outside these six cases removes nothing, but all rows are still refreshed.
        Select Case CType(eventSender, Control).Name
            Case "cmdDelChild1" : RemoveNo1Child()
            Case "cmdDelChild2" : RemoveNo2Child()
            Case "cmdDelChild3" : RemoveNo3Child()
            Case "cmdDelChild4" : RemoveNo4Child()
            Case "cmdDelChild5" : RemoveNo5Child()
            Case "cmdDelChild6" : RemoveNo6Child()
        End Select
        ' Removing a child moves every later child up a row, so all six rows' labels can change
        ' and each one is refreshed, not only the deleted row.
        For nChild = 1 To 6
            RefreshChildLabels(nChild)
        Next
    End Sub

    ''' <summary>
    ''' The way the parenting-time adjustment is found: 0 none (the parenting time is zeroed when
    ''' the user chooses it), 1 percentages entered in the two dialogs, 2 the ParentingTime program.
    ''' Its buttons show only while the parenting time is not equal, the test SetAO261Visibility
    ''' makes before it shows this list.
    ''' </summary>
    Public Sub PTUSERMODE_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PTUSERMODE.SelectedIndexChanged
        ' SelectedIndex is -1 when the list has no selection. That case returns before anything is
        ' written.
        Dim nMode As Integer = PTUSERMODE.SelectedIndex
        Dim bTimeAdjusted As Boolean
        If nMode < 0 Then Exit Sub
        ' Uses And, so the mode is always written to the workbook. TurnOffPTSuggestion runs only
        ' when ResetFieldInF1Book returns True and the mode is 0.
        If ResetFieldInF1Book(PTUSERMODE.Name, CStr(nMode)) And nMode = 0 Then TurnOffPTSuggestion()
        ' Mode 0 also unchecks chkUSEPARENTINGTIME, while modes 1 and 2 turn the suggestion on.
        If nMode = 0 Then
            chkUSEPARENTINGTIME.CheckState = CheckState.Unchecked
        Else
            TurnONPTSuggestion()
        End If
        ' In split custody either of the two lists can mark the time as not equal. For example,
        ' EQUALTIMEMK at 0 and EQUALTIMEDK at 1 give True.
        If SplitCustody() Then
            bTimeAdjusted = EQUALTIMEMK.SelectedIndex <> 0 Or EQUALTIMEDK.SelectedIndex <> 0
        Else
            bTimeAdjusted = EQUALTIME.SelectedIndex <> 0
        End If
        ' In the example above, mode 1 shows both percentage buttons and hides cmdParenTime, mode
        ' 2 shows only cmdParenTime, and mode 0 hides all three.
        cmdSetPTPercent.Visible = bTimeAdjusted And nMode = 1
        cmdSetEPTPercent.Visible = bTimeAdjusted And nMode = 1
        cmdParenTime.Visible = bTimeAdjusted And nMode = 2
        ' Runs last, after the mode and the buttons are settled.
        SetParentingTimeSuggestion()
    End Sub

    Private Sub cmdSetPTPercent_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdSetPTPercent.Click
        ' Using disposes the dialog when it closes. Only an OK result reloads every field from the
        ' workbook; any other result leaves the window unchanged.
        Using fPercent As New frmParentPercent
            If fPercent.ShowDialog() = DialogResult.OK Then RefreshAllfieldsFromF1Book()
        End Using
    End Sub

    Private Sub cmdSetEPTPercent_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdSetEPTPercent.Click
        Using fPercent As New frmExtParentPercent
            If fPercent.ShowDialog() = DialogResult.OK Then RefreshAllfieldsFromF1Book()
        End Using
    End Sub

    ''' <summary>
    ''' Reads the parents' average parenting time from a schedule the ParentingTime program saved
    ''' (.PT8); GetParentingTimeData refuses one that is not hourly.
    ''' </summary>
    Private Sub cmdImportFromPT_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdImportFromPT.Click
        ' Both percentages start at "0", but they are written only when GetParentingTimeData
        ' returns True, so a refused or cancelled import changes nothing.
        Dim sMOMPercent As String = "0"
        Dim sDADPercent As String = "0"
        If GetParentingTimeData(sMOMPercent, sDADPercent) Then
            Call ResetFieldInF1Book("MOMPARENTIME", sMOMPercent, False)
            Call ResetFieldInF1Book("DADPARENTIME", sDADPercent, False)
            ' The mode is set to 2, the ParentingTime program, to match where the percentages came
            ' from. The window is then reloaded from the workbook so the new values and mode show
            ' before the suggestion is recomputed.
            SetKSPTUSERMODE(2)
            RefreshAllfieldsFromF1Book()
            SetParentingTimeSuggestion()
        End If
    End Sub

    ''' <summary>
    ''' Runs the ParentingTime program when Main found it beside this program; its schedule can then
    ''' be imported.
    ''' </summary>
    Private Sub cmdParenTime_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdParenTime.Click
        ' The comparison is with the exact text "TRUE". A button with no Tag gives "" through CStr
        ' and gets the message instead.
        If CStr(cmdParenTime.Tag) = "TRUE" Then
            ' Both settings are written before the launch, so they are already stored when the
            ' other program starts.
            SaveSetting(Get_sVersion(), "Preferences", "RunningPT", CStr(True))
            SaveSetting("PT24", "Preferences", "Spawned", CStr(True))
            ' The path is quoted so that folders with spaces still work. GetAppPath is joined
            ' straight to the file name, so it must end in a path separator.
            Shell("""" & GetAppPath() & "PT2024.exe""", AppWinStyle.NormalFocus)
            ' Shell returns without waiting for the program to finish, so the import button is
            ' only shown here. The schedule is read later, when the user clicks it.
            cmdImportFromPT.Visible = True
        Else
            MsgBox("The ParentingTime" & Chr(174) & " program (PT2024.exe) is not installed in " & GetAppPath(), MsgBoxStyle.Information, "ParentingTime")
        End If
    End Sub

End Class
