' Manages up to six child entries on the main form and keeps the spreadsheet in step with them.
' Removing a child clears its slot, pushes that slot to the spreadsheet, then shifts each later
' visible slot up one place with movechild and calls the visibility routine for the highest slot
' that had been filled. movechild copies one slot's controls into another and then refreshes the
' target slot in the spreadsheet through the matching add_remove routine, which replays the form's
' own event handlers. All state lives in FrmMainWin99's controls; the visibility of each
' CHILDnNAME box is what records which slots are filled. Option Strict Off lets the code below
' pass strings into date and index properties without explicit conversion.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports ZENLELIA.GARVANEX_Utilities
Imports ZENLELIA.KS_Enumerations
Partial Module GARVANEX_KS_Utilities
    ''' <summary>
    ''' Holds &amp;H1, the same value as the Win32 registry access right for reading a key's values.
    ''' </summary>
    Public Const KEY_QUERY_VALUE As Integer = &H1

    ''' <summary>
    ''' Clears slot 1, then shifts slots 2 to 6 down one place each, stopping at the first slot
    ''' whose name box is hidden.
    ''' </summary>
    Public Sub RemoveNo1Child()

        writeLogItem("StartRemovechild1")
        ' The slot is cleared before the spreadsheet update so that the update sends empty values;
        ' if slot 2 exists, movechild(2, 1) later overwrites slot 1 and sends it again.
        Call ClearChildField(1)
        ' and call the add_remove to let the spreadsheet know we're deleting
        writeLogItem("call add_removechild1")
        Call add_removeChild1FromSpread(True)
        writeLogItem("returned from add_removeChild1fromspread")
        ' and then move everyone up and fix the labels

        writeLogItem("form visiblility = " & FrmMainWin99.Visible)
        writeLogItem("tab visiblility = " & FrmMainWin99.SSTab1.Visible)   ' should be true

        ' The nested If chain assumes filled slots are contiguous: a hidden name box ends the
        ' shifting, so any visible slot above a hidden one is never moved.
        If FrmMainWin99.CHILD2NAME.Visible Then
            'determine if child 2,3,4,5,6 exists

            writeLogItem("calling movechild2,1")
            ' Copies slot 2's values into slot 1 and refreshes slot 1 in the spreadsheet; slot 2
            ' keeps its values until it is overwritten by slot 3 or handled by the visibility
            ' call.
            Call movechild(2, 1)
            writeLogItem("returning from movechild2,1 to removechild1")

            'here we moved child 2 to 1.  now move every one above 2 in numberering

            If FrmMainWin99.CHILD3NAME.Visible Then
                'child 2-6 exist
                writeLogItem("movechild3,2")
                Call movechild(3, 2)
                If FrmMainWin99.CHILD4NAME.Visible Then
                    writeLogItem("movechild4,3")
                    Call movechild(4, 3)
                    If FrmMainWin99.CHILD5NAME.Visible Then
                        Call movechild(5, 4)
                        If FrmMainWin99.CHILD6NAME.Visible Then
                            Call movechild(6, 5)
                            ' Only the visibility routine for the highest slot that was filled
                            ' before the removal is called, here slot 6.
                            Call child6visibility(True)
                        Else
                            'child 5 visible but child 6 not visible
                            Call child5visibility(True)
                        End If
                    Else
                        'child 4 visible but not child 5
                        Call child4visibility(True)
                    End If
                Else
                    'child 3 visible but not child 4
                    Call child3visibility(True)
                End If
            Else
                'child3 not visible
                'only child 2 exists so make it 1
                writeLogItem("calling child2visibility")
                ' When only slots 1 and 2 were filled, child2visibility(True) runs after the
                ' single move. When only slot 1 was filled, no visibility routine is called at
                ' all.
                Call child2visibility(True)
                writeLogItem("return from Child2visibility to removechild1")
            End If
        End If
        writeLogItem("End Removechild1")
    End Sub

    ''' <summary>
    ''' Same shifting as RemoveNo1Child, starting from slot 3. Example with slots 1 to 4 filled:
    ''' clear 2, move 3 to 2, move 4 to 3, then child4visibility(True) runs because CHILD5NAME is
    ''' hidden. If slot 3 is hidden, no visibility routine runs.
    ''' </summary>
    Public Sub RemoveNo2Child()

        'remove the name from the field
        Call ClearChildField(2)
        Call add_removeChild2FromSpread(True)
        'move the other kids

        If FrmMainWin99.CHILD3NAME.Visible Then
            'child 2-6 exist
            Call movechild(3, 2)
            If FrmMainWin99.CHILD4NAME.Visible Then
                Call movechild(4, 3)
                If FrmMainWin99.CHILD5NAME.Visible Then
                    Call movechild(5, 4)
                    If FrmMainWin99.CHILD6NAME.Visible Then
                        Call movechild(6, 5)
                        Call child6visibility(True)
                    Else
                        'child 5 visible but child 6 not visible
                        Call child5visibility(True)
                    End If
                Else
                    'child 4 visible but not child 5
                    Call child4visibility(True)
                End If
            Else
                'child 3 visible but not child 4
                Call child3visibility(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears slot 3 and shifts slots 4 to 6 down one place. Unlike the routines for slots 1 and 2,
    ''' it calls child3visibility(True) when nothing follows.
    ''' </summary>
    Public Sub RemoveNo3Child()

        Call ClearChildField(3)
        Call add_removechild3FromSpread(True)
        If FrmMainWin99.CHILD4NAME.Visible Then
            Call movechild(4, 3)
            If FrmMainWin99.CHILD5NAME.Visible Then
                Call movechild(5, 4)
                If FrmMainWin99.CHILD6NAME.Visible Then
                    Call movechild(6, 5)
                    Call child6visibility(True)
                Else
                    'child 5 visible but child 6 not visible
                    Call child5visibility(True)
                End If
            Else
                'child 4 visible but not child 5
                Call child4visibility(True)
            End If
        Else
            'child4 not visible
            Call child3visibility(True)
        End If

    End Sub

    ''' <summary>
    ''' Clears slot 4, shifts slots 5 and 6 down when visible, and calls the visibility routine for
    ''' the highest slot that had been filled.
    ''' </summary>
    Public Sub RemoveNo4Child()

        Call ClearChildField(4)
        Call add_removechild4FromSpread(True)
        If FrmMainWin99.CHILD5NAME.Visible Then
            Call movechild(5, 4)
            If FrmMainWin99.CHILD6NAME.Visible Then
                Call movechild(6, 5)
                Call child6visibility(True)
            Else
                'child 5 visible but child 6 not visible
                Call child5visibility(True)
            End If
        Else
            'child5 not visible
            Call child4visibility(True)
        End If

    End Sub

    ''' <summary>
    ''' With slot 6 filled, it moves to 5 and child6visibility(True) runs. Otherwise
    ''' child5visibility(True) runs for the slot just cleared.
    ''' </summary>
    Public Sub RemoveNo5Child()

        Call ClearChildField(5)
        Call add_removechild5FromSpread(True)
        If FrmMainWin99.CHILD6NAME.Visible Then
            Call movechild(6, 5)
            Call child6visibility(True)
        Else
            'child 5 visible but child 6 not visible
            Call child5visibility(True)
        End If

    End Sub

    ''' <summary>
    ''' Slot 6 is last, so nothing moves; as for the other slots, it is cleared and then the
    ''' spreadsheet is updated from it.
    ''' </summary>
    Public Sub RemoveNo6Child()
        Call ClearChildField(6)
        Call add_removechild6FromSpread(True)
    End Sub

    ''' <summary>
    ''' Passes True to every slot, so it re-sends the current form values of all six slots through
    ''' the event handlers rather than writing blank defaults.
    ''' </summary>
    Public Sub RemoveEveryChildFromSpread()
        Call add_removeChild1FromSpread(True)
        Call add_removeChild2FromSpread(True)
        Call add_removechild3FromSpread(True)
        Call add_removechild4FromSpread(True)
        Call add_removechild5FromSpread(True)
        Call add_removechild6FromSpread(True)
    End Sub

    ''' <summary>
    ''' Removes the slots from 6 down to 1. Each RemoveNoN call therefore runs after the higher
    ''' slots have already been cleared, so any shifting it does copies cleared values.
    ''' </summary>
    Public Sub RemoveAllChildren()
        ' Resume Next at ProcError means a runtime error in any call skips that statement and
        ' carries on, so the remaining slots are still processed.
        On Error GoTo ProcError

        Dim i As Integer
        i = 6

        Call RemoveNo6Child()
        i = i - 1

        Call RemoveNo5Child()
        i = i - 1

        Call RemoveNo4Child()
        i = i - 1

        Call RemoveNo3Child()
        i = i - 1

        Call RemoveNo2Child()
        i = i - 1

        Call RemoveNo1Child()
        i = i - 1


        ' Lets pending window messages run, so the form repaints after the many control changes
        ' before control returns.
        System.Windows.Forms.Application.DoEvents()

        Exit Sub


ProcError:
        Resume Next

    End Sub

    ''' <summary>
    ''' Copies one slot's birthdate, name, claimed-by, past-18, custodian and two day-care amounts
    ''' into another slot, then refreshes the target slot in the spreadsheet. The source slot itself
    ''' is left unchanged.
    ''' </summary>
    Public Sub movechild(ByVal iFrom As Short, ByVal iTo As Short) 'MOVE CHILD FIELDS FROM ONE PLACE ON FORM TO ANOTHER
        Writelogitem("     starting movechild2,1")

        Dim cBirthdateFrom As String

        Dim cFcname As String
        ' These locals are Short while SelectedIndex is Integer; an unselected list gives -1,
        ' which fits and clears the target's selection when written back.
        Dim cFcclaimed, cFcpast18 As Short
        Dim cFDayCare As Object
        ' cFCustodian is a String because of the shared As clause, so the custodian index
        ' round-trips as text, for example 2 becomes "2" and is converted back on assignment.
        Dim cFDayCareDad, cFDayCareMom, cFCustodian As String

        ' These defaults remain if iFrom is outside 1 to 6, in which case the target slot is
        ' filled with a blank birthdate and an empty name.
        cBirthdateFrom = "0"
        cFcname = ""


        ' The first Select reads the source controls into locals. This must be finished before the
        ' second Select writes, because iFrom and iTo may name the same slot.
        Select Case iFrom
            Case 1
                Writelogitem("     from case 1")
                ' Any text that is not a date is replaced by "0", which the write step then treats
                ' as having no birthdate.
                If IsDate(FrmMainWin99.CHILD1BIRTHDATE.Text) Then
                    cBirthdateFrom = FrmMainWin99.CHILD1BIRTHDATE.Text
                Else
                    cBirthdateFrom = "0"
                End If

                cFcname = FrmMainWin99.CHILD1NAME.Text
                cFcclaimed = FrmMainWin99.CHILD1CLAIMEDBY.SelectedIndex
                cFcpast18 = FrmMainWin99.CHILD1PAST18.SelectedIndex
                cFDayCareDad = FrmMainWin99.CHILD1DAYCAREDADAMT.Text
                cFDayCareMom = FrmMainWin99.CHILD1DAYCAREMOMAMT.Text
                cFCustodian = FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex
            Case 2
                Writelogitem("     from case 2")
                If IsDate(FrmMainWin99.CHILD2BIRTHDATE.Text) Then
                    cBirthdateFrom = FrmMainWin99.CHILD2BIRTHDATE.Text
                Else
                    cBirthdateFrom = "0"
                End If

                cFcname = FrmMainWin99.CHILD2NAME.Text
                cFcclaimed = FrmMainWin99.CHILD2CLAIMEDBY.SelectedIndex
                cFcpast18 = FrmMainWin99.CHILD2PAST18.SelectedIndex
                cFDayCareDad = FrmMainWin99.CHILD2DAYCAREDADAMT.Text
                cFDayCareMom = FrmMainWin99.CHILD2DAYCAREMOMAMT.Text
                cFCustodian = FrmMainWin99.CHILD2CUSTODIAN.SelectedIndex
            Case 3
                Writelogitem("     from case 3")
                If IsDate(FrmMainWin99.CHILD3BIRTHDATE.Text) Then
                    cBirthdateFrom = FrmMainWin99.CHILD3BIRTHDATE.Text
                Else
                    cBirthdateFrom = "0"
                End If

                cFcname = FrmMainWin99.CHILD3NAME.Text
                cFcclaimed = FrmMainWin99.CHILD3CLAIMEDBY.SelectedIndex
                cFcpast18 = FrmMainWin99.CHILD3PAST18.SelectedIndex
                cFDayCareDad = FrmMainWin99.CHILD3DAYCAREDADAMT.Text
                cFDayCareMom = FrmMainWin99.CHILD3DAYCAREMOMAMT.Text
                cFCustodian = FrmMainWin99.CHILD3CUSTODIAN.SelectedIndex
            Case 4
                Writelogitem("     from case 4")
                If IsDate(FrmMainWin99.CHILD4BIRTHDATE.Text) Then
                    cBirthdateFrom = FrmMainWin99.CHILD4BIRTHDATE.Text
                Else
                    cBirthdateFrom = "0"
                End If

                cFcname = FrmMainWin99.CHILD4NAME.Text
                cFcclaimed = FrmMainWin99.CHILD4CLAIMEDBY.SelectedIndex
                cFcpast18 = FrmMainWin99.CHILD4PAST18.SelectedIndex
                cFDayCareDad = FrmMainWin99.CHILD4DAYCAREDADAMT.Text
                cFDayCareMom = FrmMainWin99.CHILD4DAYCAREMOMAMT.Text
                cFCustodian = FrmMainWin99.CHILD4CUSTODIAN.SelectedIndex
            Case 5
                Writelogitem("     from case 5")
                If IsDate(FrmMainWin99.CHILD5BIRTHDATE.Text) Then
                    cBirthdateFrom = FrmMainWin99.CHILD5BIRTHDATE.Text
                Else
                    cBirthdateFrom = "0"
                End If

                cFcname = FrmMainWin99.CHILD5NAME.Text
                cFcclaimed = FrmMainWin99.CHILD5CLAIMEDBY.SelectedIndex
                cFcpast18 = FrmMainWin99.CHILD5PAST18.SelectedIndex
                cFDayCareDad = FrmMainWin99.CHILD5DAYCAREDADAMT.Text
                cFDayCareMom = FrmMainWin99.CHILD5DAYCAREMOMAMT.Text
                cFCustodian = FrmMainWin99.CHILD5CUSTODIAN.SelectedIndex
            Case 6
                Writelogitem("     from case 6")
                If IsDate(FrmMainWin99.CHILD6BIRTHDATE.Text) Then
                    cBirthdateFrom = FrmMainWin99.CHILD6BIRTHDATE.Text
                Else
                    cBirthdateFrom = "0"
                End If

                cFcname = FrmMainWin99.CHILD6NAME.Text
                cFcclaimed = FrmMainWin99.CHILD6CLAIMEDBY.SelectedIndex
                cFcpast18 = FrmMainWin99.CHILD6PAST18.SelectedIndex
                cFDayCareDad = FrmMainWin99.CHILD6DAYCAREDADAMT.Text
                cFDayCareMom = FrmMainWin99.CHILD6DAYCAREMOMAMT.Text
                cFCustodian = FrmMainWin99.CHILD6CUSTODIAN.SelectedIndex
        End Select

        ' The second Select writes the saved values into the target slot; the six cases differ
        ' only in which controls they use.
        Select Case iTo
            Case 1
                Writelogitem("     to case 1")
                Writelogitem("cFcbirth = " & cBirthdateFrom & "; cFcname = " & cFcname & "; cFcclaimed = " & cFcclaimed & "; cFcpast18 = " & cFcpast18 & "; cFDayCare = " & cFDayCare & "; cFcustodian = " & cFCustodian)
                Writelogitem("     changing birthdate")

                ' IsDate("0") is False, so a source without a date takes the Else branch.
                If IsDate(cBirthdateFrom) Then
                    FrmMainWin99.CHILD1BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Short
                    ' Under Option Strict Off, the date string is converted implicitly to the
                    ' picker's Date value.
                    FrmMainWin99.CHILD1BIRTHDATE.Value = cBirthdateFrom
                Else
                    ' Switching to a custom format of a single space makes the picker look empty.
                    ' Its Value is still set, to the OLE Automation base date returned by
                    ' FromOADate(0), because a DateTimePicker cannot hold no value.
                    FrmMainWin99.CHILD1BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Custom
                    FrmMainWin99.CHILD1BIRTHDATE.CustomFormat = " "
                    FrmMainWin99.CHILD1BIRTHDATE.Value = System.DateTime.FromOADate(0)
                End If

                Writelogitem("     changing name")
                FrmMainWin99.CHILD1NAME.Text = cFcname
                Writelogitem("     changing claimed by")
                FrmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = cFcclaimed
                Writelogitem("     changing past18")
                FrmMainWin99.CHILD1PAST18.SelectedIndex = cFcpast18
                Writelogitem("     changing custodian")
                FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex = cFCustodian
                Writelogitem("     changing daycare")
                FrmMainWin99.CHILD1DAYCAREDADAMT.Text = cFDayCareDad
                FrmMainWin99.CHILD1DAYCAREMOMAMT.Text = cFDayCareMom

                Writelogitem("     calling add_removechild1fromspread")
                ' The refresh runs only after every target control has been set, so the handlers
                ' it triggers read the copied values.
                Call add_removeChild1FromSpread(True)

            Case 2
                Writelogitem("     to case 2")

                If IsDate(cBirthdateFrom) Then
                    FrmMainWin99.CHILD2BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Short
                    FrmMainWin99.CHILD2BIRTHDATE.Value = cBirthdateFrom
                Else
                    FrmMainWin99.CHILD2BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Custom
                    FrmMainWin99.CHILD2BIRTHDATE.CustomFormat = " "
                    FrmMainWin99.CHILD2BIRTHDATE.Value = System.DateTime.FromOADate(0)
                End If

                FrmMainWin99.CHILD2NAME.Text = cFcname
                FrmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = cFcclaimed
                FrmMainWin99.CHILD2PAST18.SelectedIndex = cFcpast18
                Writelogitem("     changing custodian")
                FrmMainWin99.CHILD2CUSTODIAN.SelectedIndex = cFCustodian
                Writelogitem("     changing daycare")
                FrmMainWin99.CHILD2DAYCAREDADAMT.Text = cFDayCareDad
                FrmMainWin99.CHILD2DAYCAREMOMAMT.Text = cFDayCareMom
                Writelogitem("     calling add_removechild2fromspread")
                Call add_removeChild2FromSpread(True)
            Case 3
                Writelogitem("     to case 3")
                If IsDate(cBirthdateFrom) Then
                    FrmMainWin99.CHILD3BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Short
                    FrmMainWin99.CHILD3BIRTHDATE.Value = cBirthdateFrom
                Else
                    FrmMainWin99.CHILD3BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Custom
                    FrmMainWin99.CHILD3BIRTHDATE.CustomFormat = " "
                    FrmMainWin99.CHILD3BIRTHDATE.Value = System.DateTime.FromOADate(0)
                End If

                FrmMainWin99.CHILD3NAME.Text = cFcname
                FrmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = cFcclaimed
                FrmMainWin99.CHILD3PAST18.SelectedIndex = cFcpast18
                Writelogitem("     changing custodian")
                FrmMainWin99.CHILD3CUSTODIAN.SelectedIndex = cFCustodian
                Writelogitem("     changing daycare")
                FrmMainWin99.CHILD3DAYCAREDADAMT.Text = cFDayCareDad
                FrmMainWin99.CHILD3DAYCAREMOMAMT.Text = cFDayCareMom
                Writelogitem("     calling add_removechild3fromspread")
                Call add_removechild3FromSpread(True)
            Case 4
                Writelogitem("     to case 4")
                If IsDate(cBirthdateFrom) Then
                    FrmMainWin99.CHILD4BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Short
                    FrmMainWin99.CHILD4BIRTHDATE.Value = cBirthdateFrom
                Else
                    FrmMainWin99.CHILD4BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Custom
                    FrmMainWin99.CHILD4BIRTHDATE.CustomFormat = " "
                    FrmMainWin99.CHILD4BIRTHDATE.Value = System.DateTime.FromOADate(0)
                End If

                FrmMainWin99.CHILD4NAME.Text = cFcname
                FrmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = cFcclaimed
                FrmMainWin99.CHILD4PAST18.SelectedIndex = cFcpast18
                Writelogitem("     changing custodian")
                FrmMainWin99.CHILD4CUSTODIAN.SelectedIndex = cFCustodian
                Writelogitem("     changing daycare")
                FrmMainWin99.CHILD4DAYCAREDADAMT.Text = cFDayCareDad
                FrmMainWin99.CHILD4DAYCAREMOMAMT.Text = cFDayCareMom
                Writelogitem("     calling add_removechild4fromspread")
                Call add_removechild4FromSpread(True)
            Case 5
                Writelogitem("     to case 5")
                If IsDate(cBirthdateFrom) Then
                    FrmMainWin99.CHILD5BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Short
                    FrmMainWin99.CHILD5BIRTHDATE.Value = cBirthdateFrom
                Else
                    FrmMainWin99.CHILD5BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Custom
                    FrmMainWin99.CHILD5BIRTHDATE.CustomFormat = " "
                    FrmMainWin99.CHILD5BIRTHDATE.Value = System.DateTime.FromOADate(0)
                End If

                FrmMainWin99.CHILD5NAME.Text = cFcname
                FrmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = cFcclaimed
                FrmMainWin99.CHILD5PAST18.SelectedIndex = cFcpast18
                Writelogitem("     changing custodian")
                FrmMainWin99.CHILD5CUSTODIAN.SelectedIndex = cFCustodian
                Writelogitem("     changing daycare")
                FrmMainWin99.CHILD5DAYCAREDADAMT.Text = cFDayCareDad
                FrmMainWin99.CHILD5DAYCAREMOMAMT.Text = cFDayCareMom
                Writelogitem("     calling add_removechild5fromspread")
                Call add_removechild5FromSpread(True)
            Case 6
                Writelogitem("     to case 6")
                If IsDate(cBirthdateFrom) Then
                    FrmMainWin99.CHILD6BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Short
                    FrmMainWin99.CHILD6BIRTHDATE.Value = cBirthdateFrom
                Else
                    FrmMainWin99.CHILD6BIRTHDATE.Format = Windows.Forms.DateTimePickerFormat.Custom
                    FrmMainWin99.CHILD6BIRTHDATE.CustomFormat = " "
                    FrmMainWin99.CHILD6BIRTHDATE.Value = System.DateTime.FromOADate(0)
                End If

                FrmMainWin99.CHILD6NAME.Text = cFcname
                FrmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = cFcclaimed
                FrmMainWin99.CHILD6PAST18.SelectedIndex = cFcpast18
                Writelogitem("     changing custodian")
                FrmMainWin99.CHILD6CUSTODIAN.SelectedIndex = cFCustodian
                Writelogitem("     changing daycare")
                FrmMainWin99.CHILD6DAYCAREDADAMT.Text = cFDayCareDad
                FrmMainWin99.CHILD6DAYCAREMOMAMT.Text = cFDayCareMom
                Writelogitem("     calling add_removechild6fromspread")
                Call add_removechild6FromSpread(True)
        End Select


        Writelogitem("     Ending movechild")
    End Sub
    ''' <summary>
    ''' Pushes slot 1 to the spreadsheet. When bAdd is True it replays the form's own event handlers
    ''' for each control; when False it writes fixed default values keyed by control name. Every
    ''' call in this module passes True.
    ''' </summary>
    Public Sub add_removeChild1FromSpread(ByRef bAdd As Boolean)
        'to be called from remove child in the event the child needs to be removed from the spreadsheeet

        'or from ReAddCHildTo Spreadsheet

        Dim crtl_array, crtl_value As String

        writelogitem("starting add_removechild1fromspread")

        If bAdd = True Then
            ' the child is being added and the fields need to be populated
            writelogitem("bAdd was true")

            ' The handlers are called directly with a Nothing sender and empty arguments, so the
            ' code that runs on user edits also writes the current values into the workbook.
            Call FrmMainWin99.CHILD1BIRTHDATE_LostFocus(Nothing, New System.EventArgs())
            FrmMainWin99.CHILD1CLAIMEDBY_SelectedIndexChanged(Nothing, New System.EventArgs())
            FrmMainWin99.CHILD1PAST18_SelectedIndexChanged(Nothing, New System.EventArgs())

            crtl_array = "CHILD1NAME"
            crtl_value = FrmMainWin99.CHILD1NAME.Text
            ' The name has no handler called here; it is written through ResetFieldInF1Book using
            ' the control name as the key, and the text is then set from crtl_value again.
            Call ResetFieldInF1Book(crtl_array, crtl_value)
            FrmMainWin99.CHILD1NAME.Text = crtl_value

            FrmMainWin99.CHILD1CUSTODIAN_SelectedIndexChanged(Nothing, New System.EventArgs())
            FrmMainWin99.CHILD1DAYCAREMOMAMT_Leave(Nothing, New System.EventArgs())
            FrmMainWin99.CHILD1DAYCAREDADAMT_Leave(Nothing, New System.EventArgs())

        Else
            ' Without the handlers, each field is written to the workbook directly: first an empty
            ' name, then defaults for the other six fields.
            writelogitem("bAdd was false")

            'delete the child from the speadsheet
            Call ResetFieldInF1Book("CHILD1NAME", "")
            ' Now reset everything: CHILD1NAME, CHILD1BIRTHDATE, CHILD1CLAIMEDBY, CHILD1PAST18,
            ' CHILD1CUSTODIAN, CHILD1DAYCAREDADAMT, CHILD1DAYCAREMOMAMT
            crtl_array = FrmMainWin99.CHILD1BIRTHDATE.Name
            ' The birthdate, claimed-by and past-18 cells are given an empty string.
            crtl_value = ""
            Call ResetFieldInF1Book(crtl_array, crtl_value)
            FrmMainWin99.CHILD1BIRTHDATE.Name = crtl_array

            crtl_array = FrmMainWin99.CHILD1CLAIMEDBY.Name
            crtl_value = ""
            Call ResetFieldInF1Book(crtl_array, crtl_value)

            crtl_array = FrmMainWin99.CHILD1PAST18.Name
            crtl_value = ""
            Call ResetFieldInF1Book(crtl_array, crtl_value)
            crtl_array = FrmMainWin99.CHILD1DAYCAREMOMAMT.Name
            ' The two day-care amount cells are given "0" rather than an empty string.
            crtl_value = "0"
            Call ResetFieldInF1Book(crtl_array, crtl_value)
            FrmMainWin99.CHILD1DAYCAREMOMAMT.Name = crtl_array
            crtl_array = FrmMainWin99.CHILD1DAYCAREDADAMT.Name
            crtl_value = "0"
            Call ResetFieldInF1Book(crtl_array, crtl_value)
            FrmMainWin99.CHILD1DAYCAREDADAMT.Name = crtl_array
            crtl_array = FrmMainWin99.CHILD1CUSTODIAN.Name
            ' The custodian cell is given "2" instead of being left empty.
            crtl_value = "2"
            Call ResetFieldInF1Book(crtl_array, crtl_value)
            FrmMainWin99.CHILD1CUSTODIAN.Name = crtl_array
        End If


        ' Both branches reach this log line; nothing here reports whether the workbook writes
        ' succeeded.
        writelogitem("done with add_removechild1fromspread")

    End Sub

End Module
