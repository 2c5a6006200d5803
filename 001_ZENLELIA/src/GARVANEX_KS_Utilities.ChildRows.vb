' Keeps the six child rows of FrmMainWin99 in step with the workbook fields that
' ResetFieldInF1Book writes. A childNvisibility call shows or hides one row's controls. When
' hiding, it first blanks that row's form controls through ClearChildField, then writes blank or
' default values into that child's workbook fields through the matching add_remove routine. When
' showing, the add_remove routine replays the form's own event handlers and pushes the name text,
' so the workbook picks up whatever the visible controls already hold. All state lives on the form
' and the workbook; the module keeps none of its own.
Partial Module GARVANEX_KS_Utilities

    ''' <summary>
    ''' Adds or removes child 2 in the workbook. bAdd is typed Object, so the If converts it to
    ''' Boolean at run time. A Boolean works, and so does a number (non-zero counts as True) or a
    ''' string such as "True". A value that cannot convert throws an InvalidCastException.
    ''' </summary>
    Public Sub add_removeChild2FromSpread(ByRef bAdd As Object)
        If bAdd Then
            ' The handlers are called directly with a Nothing sender and an empty EventArgs, so
            ' each one must work without a sender. Whatever a handler does for its control happens
            ' here just as it would after user input.
            Call FrmMainWin99.CHILD2BIRTHDATE_LostFocus(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD2CLAIMEDBY_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD2PAST18_SelectedIndexChanged(Nothing, New System.EventArgs())
            ' No handler is replayed for the name, so its current text is written straight to the
            ' CHILD2NAME field.
            Call ResetFieldInF1Book("CHILD2NAME", FrmMainWin99.CHILD2NAME.Text, False)
            Call FrmMainWin99.CHILD2CUSTODIAN_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD2DAYCAREMOMAMT_Leave(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD2DAYCAREDADAMT_Leave(Nothing, New System.EventArgs())
        Else
            ' Removal writes fixed values and does not read the controls. Name, birth date,
            ' claimed-by and past-18 get blanks, custodian gets "2" and both day-care amounts get
            ' "0". Field names come from each control's Name property, so renaming a control
            ' changes which workbook field is cleared; only the name field uses a literal.
            Call ResetFieldInF1Book("CHILD2NAME", "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD2BIRTHDATE.Name, "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD2CLAIMEDBY.Name), "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD2PAST18.Name), "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD2CUSTODIAN.Name, "2", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD2DAYCAREMOMAMT.Name, "0", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD2DAYCAREDADAMT.Name, "0", False)
        End If
    End Sub

    ''' <summary>
    ''' Same add and remove sequence as the child 2 routine, applied to the child 3 controls and
    ''' fields.
    ''' </summary>
    Public Sub add_removechild3FromSpread(ByRef bAdd As Object)
        If bAdd Then
            Call FrmMainWin99.CHILD3BIRTHDATE_LostFocus(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD3CLAIMEDBY_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD3PAST18_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call ResetFieldInF1Book("CHILD3NAME", FrmMainWin99.CHILD3NAME.Text, False)
            Call FrmMainWin99.CHILD3CUSTODIAN_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD3DAYCAREMOMAMT_Leave(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD3DAYCAREDADAMT_Leave(Nothing, New System.EventArgs())
        Else
            Call ResetFieldInF1Book("CHILD3NAME", "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD3BIRTHDATE.Name, "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD3CLAIMEDBY.Name), "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD3PAST18.Name), "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD3CUSTODIAN.Name, "2", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD3DAYCAREMOMAMT.Name, "0", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD3DAYCAREDADAMT.Name, "0", False)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the child 2 routine, applied to the child 4 controls and fields.
    ''' </summary>
    Public Sub add_removechild4FromSpread(ByRef bAdd As Object)
        If bAdd Then
            Call FrmMainWin99.CHILD4BIRTHDATE_LostFocus(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD4CLAIMEDBY_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD4PAST18_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call ResetFieldInF1Book("CHILD4NAME", FrmMainWin99.CHILD4NAME.Text, False)
            Call FrmMainWin99.CHILD4CUSTODIAN_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD4DAYCAREMOMAMT_Leave(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD4DAYCAREDADAMT_Leave(Nothing, New System.EventArgs())
        Else
            Call ResetFieldInF1Book("CHILD4NAME", "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD4BIRTHDATE.Name, "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD4CLAIMEDBY.Name), "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD4PAST18.Name), "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD4CUSTODIAN.Name, "2", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD4DAYCAREMOMAMT.Name, "0", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD4DAYCAREDADAMT.Name, "0", False)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the child 2 routine, applied to the child 5 controls and fields.
    ''' </summary>
    Public Sub add_removechild5FromSpread(ByRef bAdd As Object)
        If bAdd Then
            Call FrmMainWin99.CHILD5BIRTHDATE_LostFocus(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD5CLAIMEDBY_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD5PAST18_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call ResetFieldInF1Book("CHILD5NAME", FrmMainWin99.CHILD5NAME.Text, False)
            Call FrmMainWin99.CHILD5CUSTODIAN_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD5DAYCAREMOMAMT_Leave(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD5DAYCAREDADAMT_Leave(Nothing, New System.EventArgs())
        Else
            Call ResetFieldInF1Book("CHILD5NAME", "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD5BIRTHDATE.Name, "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD5CLAIMEDBY.Name), "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD5PAST18.Name), "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD5CUSTODIAN.Name, "2", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD5DAYCAREMOMAMT.Name, "0", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD5DAYCAREDADAMT.Name, "0", False)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the child 2 routine for child 6, except that removal writes the birth date
    ''' after claimed-by and past-18.
    ''' </summary>
    Public Sub add_removechild6FromSpread(ByRef bAdd As Object)
        If bAdd Then
            Call FrmMainWin99.CHILD6BIRTHDATE_LostFocus(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD6CLAIMEDBY_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD6PAST18_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call ResetFieldInF1Book("CHILD6NAME", FrmMainWin99.CHILD6NAME.Text, False)
            Call FrmMainWin99.CHILD6CUSTODIAN_SelectedIndexChanged(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD6DAYCAREMOMAMT_Leave(Nothing, New System.EventArgs())
            Call FrmMainWin99.CHILD6DAYCAREDADAMT_Leave(Nothing, New System.EventArgs())
        Else
            Call ResetFieldInF1Book("CHILD6NAME", "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD6CLAIMEDBY.Name), "", False)
            Call ResetFieldInF1Book((FrmMainWin99.CHILD6PAST18.Name), "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD6BIRTHDATE.Name, "", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD6CUSTODIAN.Name, "2", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD6DAYCAREMOMAMT.Name, "0", False)
            Call ResetFieldInF1Book(FrmMainWin99.CHILD6DAYCAREDADAMT.Name, "0", False)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides every control of child row 1. This includes entry 1 of the CHILDAGE,
    ''' CHILDBRACKET and CHILDX control arrays, whose index is the child number.
    ''' </summary>
    Public Sub child1visibility(ByVal bOn As Boolean)
        FrmMainWin99.CHILDAGE(1).Visible = bOn
        FrmMainWin99.CHILD1BIRTHDATE.Visible = bOn
        FrmMainWin99.CHILDBRACKET(1).Visible = bOn
        FrmMainWin99.CHILD1CLAIMEDBY.Visible = bOn
        FrmMainWin99.CHILD1NAME.Visible = bOn
        FrmMainWin99.CHILD1PAST18.Visible = bOn
        FrmMainWin99.CHILDX(1).Visible = bOn
        FrmMainWin99.CHILD1CUSTODIAN.Visible = bOn
        FrmMainWin99.CHILD1DAYCAREDADAMT.Visible = bOn
        FrmMainWin99.CHILD1DAYCAREMOMAMT.Visible = bOn
        ' bOn = 0 is True exactly when bOn is False, because False converts to 0. The controls are
        ' cleared before the workbook update. Setting SelectedIndex or Text in ClearChildField can
        ' raise the controls' change events, and the remove branch's explicit values are written
        ' after any such handlers have run.
        If bOn = 0 Then
            Call ClearChildField(1)
        End If
        ' Passing the Boolean bOn into the Object parameter picks the add branch when the row is
        ' shown and the remove branch when it is hidden.
        add_removeChild1FromSpread(bOn) 'child name
    End Sub

    ''' <summary>
    ''' Same as child1visibility, for row 2 and its entries in the control arrays.
    ''' </summary>
    Public Sub child2visibility(ByVal bOn As Boolean)
        FrmMainWin99.CHILDAGE(2).Visible = bOn
        FrmMainWin99.CHILD2BIRTHDATE.Visible = bOn
        FrmMainWin99.CHILDBRACKET(2).Visible = bOn
        FrmMainWin99.CHILD2CLAIMEDBY.Visible = bOn
        FrmMainWin99.CHILD2NAME.Visible = bOn
        FrmMainWin99.CHILD2PAST18.Visible = bOn
        FrmMainWin99.CHILDX(2).Visible = bOn
        FrmMainWin99.CHILD2CUSTODIAN.Visible = bOn
        FrmMainWin99.CHILD2DAYCAREDADAMT.Visible = bOn
        FrmMainWin99.CHILD2DAYCAREMOMAMT.Visible = bOn
        If bOn = 0 Then
            Call ClearChildField(2)
        End If
        Call add_removeChild2FromSpread(bOn) 'child name
    End Sub

    ''' <summary>
    ''' Same as child1visibility, for row 3.
    ''' </summary>
    Public Sub child3visibility(ByVal bOn As Boolean)
        FrmMainWin99.CHILDAGE(3).Visible = bOn
        FrmMainWin99.CHILD3BIRTHDATE.Visible = bOn
        FrmMainWin99.CHILDBRACKET(3).Visible = bOn
        FrmMainWin99.CHILD3CLAIMEDBY.Visible = bOn
        FrmMainWin99.CHILD3NAME.Visible = bOn
        FrmMainWin99.CHILD3PAST18.Visible = bOn
        FrmMainWin99.CHILDX(3).Visible = bOn
        FrmMainWin99.CHILD3CUSTODIAN.Visible = bOn
        FrmMainWin99.CHILD3DAYCAREDADAMT.Visible = bOn
        FrmMainWin99.CHILD3DAYCAREMOMAMT.Visible = bOn
        If bOn = 0 Then
            Call ClearChildField(3)
        End If
        Call add_removechild3FromSpread(bOn) 'child name
    End Sub

    ''' <summary>
    ''' Same as child1visibility, for row 4.
    ''' </summary>
    Public Sub child4visibility(ByVal bOn As Boolean)
        FrmMainWin99.CHILDAGE(4).Visible = bOn
        FrmMainWin99.CHILD4BIRTHDATE.Visible = bOn
        FrmMainWin99.CHILDBRACKET(4).Visible = bOn
        FrmMainWin99.CHILD4CLAIMEDBY.Visible = bOn
        FrmMainWin99.CHILD4NAME.Visible = bOn
        FrmMainWin99.CHILD4PAST18.Visible = bOn
        FrmMainWin99.CHILDX(4).Visible = bOn
        FrmMainWin99.CHILD4CUSTODIAN.Visible = bOn
        FrmMainWin99.CHILD4DAYCAREDADAMT.Visible = bOn
        FrmMainWin99.CHILD4DAYCAREMOMAMT.Visible = bOn
        If bOn = 0 Then
            Call ClearChildField(4)
        End If
        Call add_removechild4FromSpread(bOn) 'child name
    End Sub

    ''' <summary>
    ''' Same as child1visibility, for row 5.
    ''' </summary>
    Public Sub child5visibility(ByVal bOn As Boolean)
        FrmMainWin99.CHILDAGE(5).Visible = bOn
        FrmMainWin99.CHILD5BIRTHDATE.Visible = bOn
        FrmMainWin99.CHILDBRACKET(5).Visible = bOn
        FrmMainWin99.CHILD5CLAIMEDBY.Visible = bOn
        FrmMainWin99.CHILD5NAME.Visible = bOn
        FrmMainWin99.CHILD5PAST18.Visible = bOn
        FrmMainWin99.CHILDX(5).Visible = bOn
        FrmMainWin99.CHILD5CUSTODIAN.Visible = bOn
        FrmMainWin99.CHILD5DAYCAREDADAMT.Visible = bOn
        FrmMainWin99.CHILD5DAYCAREMOMAMT.Visible = bOn
        If bOn = 0 Then
            Call ClearChildField(5)
        End If
        Call add_removechild5FromSpread(bOn) 'child name
    End Sub

    ''' <summary>
    ''' Same as child1visibility, for row 6.
    ''' </summary>
    Public Sub child6visibility(ByVal bOn As Boolean)
        FrmMainWin99.CHILDAGE(6).Visible = bOn
        FrmMainWin99.CHILD6BIRTHDATE.Visible = bOn
        FrmMainWin99.CHILDBRACKET(6).Visible = bOn
        FrmMainWin99.CHILD6CLAIMEDBY.Visible = bOn
        FrmMainWin99.CHILD6NAME.Visible = bOn
        FrmMainWin99.CHILD6PAST18.Visible = bOn
        FrmMainWin99.CHILDX(6).Visible = bOn
        FrmMainWin99.CHILD6CUSTODIAN.Visible = bOn
        FrmMainWin99.CHILD6DAYCAREDADAMT.Visible = bOn
        FrmMainWin99.CHILD6DAYCAREMOMAMT.Visible = bOn
        If bOn = 0 Then
            Call ClearChildField(6)
        End If
        Call add_removechild6FromSpread(bOn) 'child name
    End Sub

    ''' <summary>
    ''' Resets the form controls of one child row to their empty state. A number outside 1 to 6
    ''' matches no Case and changes nothing. Only the controls are touched, not the workbook; the
    ''' visibility routines update the workbook afterwards.
    ''' </summary>
    Public Sub ClearChildField(ByVal ichildnum As Short)
        Select Case ichildnum
            Case 1
                FrmMainWin99.CHILD1NAME.Text = ""
                ' A DateTimePicker always holds a value. Switching to a custom format of a single
                ' space makes it show blank whatever Value holds.
                FrmMainWin99.CHILD1BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
                FrmMainWin99.CHILD1BIRTHDATE.CustomFormat = " "
                ' Value is set to OLE Automation date 0 rather than the current date, so code that
                ' reads Value after a clear gets the same fixed date every time.
                FrmMainWin99.CHILD1BIRTHDATE.Value = DateTime.FromOADate(0)
                ' The list positions are fixed: index 3 for claimed-by, and index 2 for past-18
                ' and custodian. Claimed-by therefore needs at least four items and the other two
                ' at least three; a shorter list makes the assignment throw
                ' ArgumentOutOfRangeException.
                FrmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = 3
                FrmMainWin99.CHILD1PAST18.SelectedIndex = 2
                FrmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 2
                ' Both day-care amounts become the text "0", which matches the "0" the remove
                ' branch writes to the workbook.
                FrmMainWin99.CHILD1DAYCAREMOMAMT.Text = "0"
                FrmMainWin99.CHILD1DAYCAREDADAMT.Text = "0"
            ' Rows 2 to 6 repeat the row 1 resets on their own controls, with the same indexes and
            ' texts.
            Case 2
                FrmMainWin99.CHILD2NAME.Text = ""
                FrmMainWin99.CHILD2BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
                FrmMainWin99.CHILD2BIRTHDATE.CustomFormat = " "
                FrmMainWin99.CHILD2BIRTHDATE.Value = DateTime.FromOADate(0)
                FrmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = 3
                FrmMainWin99.CHILD2PAST18.SelectedIndex = 2
                FrmMainWin99.CHILD2CUSTODIAN.SelectedIndex = 2
                FrmMainWin99.CHILD2DAYCAREMOMAMT.Text = "0"
                FrmMainWin99.CHILD2DAYCAREDADAMT.Text = "0"
            Case 3
                FrmMainWin99.CHILD3NAME.Text = ""
                FrmMainWin99.CHILD3BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
                FrmMainWin99.CHILD3BIRTHDATE.CustomFormat = " "
                FrmMainWin99.CHILD3BIRTHDATE.Value = DateTime.FromOADate(0)
                FrmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = 3
                FrmMainWin99.CHILD3PAST18.SelectedIndex = 2
                FrmMainWin99.CHILD3CUSTODIAN.SelectedIndex = 2
                FrmMainWin99.CHILD3DAYCAREMOMAMT.Text = "0"
                FrmMainWin99.CHILD3DAYCAREDADAMT.Text = "0"
            Case 4
                FrmMainWin99.CHILD4NAME.Text = ""
                FrmMainWin99.CHILD4BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
                FrmMainWin99.CHILD4BIRTHDATE.CustomFormat = " "
                FrmMainWin99.CHILD4BIRTHDATE.Value = DateTime.FromOADate(0)
                FrmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = 3
                FrmMainWin99.CHILD4PAST18.SelectedIndex = 2
                FrmMainWin99.CHILD4CUSTODIAN.SelectedIndex = 2
                FrmMainWin99.CHILD4DAYCAREMOMAMT.Text = "0"
                FrmMainWin99.CHILD4DAYCAREDADAMT.Text = "0"
            Case 5
                FrmMainWin99.CHILD5NAME.Text = ""
                FrmMainWin99.CHILD5BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
                FrmMainWin99.CHILD5BIRTHDATE.CustomFormat = " "
                FrmMainWin99.CHILD5BIRTHDATE.Value = DateTime.FromOADate(0)
                FrmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = 3
                FrmMainWin99.CHILD5PAST18.SelectedIndex = 2
                FrmMainWin99.CHILD5CUSTODIAN.SelectedIndex = 2
                FrmMainWin99.CHILD5DAYCAREMOMAMT.Text = "0"
                FrmMainWin99.CHILD5DAYCAREDADAMT.Text = "0"
            Case 6
                FrmMainWin99.CHILD6NAME.Text = ""
                FrmMainWin99.CHILD6BIRTHDATE.Format = System.Windows.Forms.DateTimePickerFormat.Custom
                FrmMainWin99.CHILD6BIRTHDATE.CustomFormat = " "
                FrmMainWin99.CHILD6BIRTHDATE.Value = DateTime.FromOADate(0)
                FrmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = 3
                FrmMainWin99.CHILD6PAST18.SelectedIndex = 2
                FrmMainWin99.CHILD6CUSTODIAN.SelectedIndex = 2
                FrmMainWin99.CHILD6DAYCAREMOMAMT.Text = "0"
                FrmMainWin99.CHILD6DAYCAREDADAMT.Text = "0"
        End Select
    End Sub

End Module
