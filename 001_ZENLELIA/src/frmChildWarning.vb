' Checks the six child rows entered on frmMainWin99 when this form loads. It sorts each row into
' one of three cases: blank, complete, or partly filled. If any row is partly filled, it marks
' each failing field of that row with a red ERROR label, marks blank rows N/A, records 1 on
' frmMainWin99.label1(5).Tag and shows itself. Otherwise it records 0 and closes itself through
' the same handler that Command1 uses. All of the work happens in the Load handler, and the state
' it reads lives on frmMainWin99, not on this form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmChildWarning
	Inherits Form
	''' <summary>
	''' Only closes the form. Load also calls it directly when no row has an error, so the button
	''' and the no-error path end the same way.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Works in two passes. The first pass turns each child row's controls on frmMainWin99 into
	''' flags. The second pass, run only if some row is partly filled, writes those flags onto the
	''' label arrays of this form, which are indexed 1 to 6 by child number.
	''' </summary>
	Private Sub frmChildWarning_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any runtime error, such as a label array with no element for a child number, jumps to L0
		' and ends the Sub. In that case Tag is not set, and this code neither shows nor closes
		' the form.
		On Error GoTo L0
        ' Each field flag starts True and is only ever cleared by the checks below. UserError
        ' starts False, is set when at least one check fails, and is cleared again for a row where
        ' every check fails.
        Dim lChild1NameOK As Boolean = True
        Dim lChild1BirthdateOK As Boolean = True
        Dim lChild1ClaimedByOK As Boolean = True
        Dim lChild1ResidesWithOK As Boolean = True
        Dim lChild1UserError As Boolean = False

        Dim lChild2NameOK As Boolean = True
        Dim lChild2BirthdateOK As Boolean = True
        Dim lChild2ClaimedByOK As Boolean = True
        Dim lChild2ResidesWithOK As Boolean = True
        Dim lChild2UserError As Boolean = False

        Dim lChild3NameOK As Boolean = True
        Dim lChild3BirthdateOK As Boolean = True
        Dim lChild3ClaimedByOK As Boolean = True
        Dim lChild3ResidesWithOK As Boolean = True
        Dim lChild3UserError As Boolean = False

        Dim lChild4NameOK As Boolean = True
        Dim lChild4BirthdateOK As Boolean = True
        Dim lChild4ClaimedByOK As Boolean = True
        Dim lChild4ResidesWithOK As Boolean = True
        Dim lChild4UserError As Boolean = False

        Dim lChild5NameOK As Boolean = True
        Dim lChild5BirthdateOK As Boolean = True
        Dim lChild5ClaimedByOK As Boolean = True
        Dim lChild5ResidesWithOK As Boolean = True
        Dim lChild5UserError As Boolean = False

        Dim lChild6NameOK As Boolean = True
        Dim lChild6BirthdateOK As Boolean = True
        Dim lChild6ClaimedByOK As Boolean = True
        Dim lChild6ResidesWithOK As Boolean = True
        Dim lChild6UserError As Boolean = False

        ' Entered stays True unless all four checks fail for that child. A False value sends the
        ' row to the N/A branch in the display pass.
        Dim lChild1Entered As Boolean = True
        Dim lChild2Entered As Boolean = True
        Dim lChild3Entered As Boolean = True
        Dim lChild4Entered As Boolean = True
        Dim lChild5Entered As Boolean = True
        Dim lChild6Entered As Boolean = True

		'****analyze child one information****
        If Trim(frmMainWin99.CHILD1NAME.Text) = "" Then lChild1NameOK = False
        ' Trim makes a whitespace-only entry count as empty. Any non-empty text passes, because no
        ' date format is checked here.
        If Trim(frmMainWin99.CHILD1BIRTHDATE.Text) = "" Then lChild1BirthdateOK = False
        ' ClaimedBy fails with no selection (-1) or with index 3; index 0, 1 or 2 passes. Rows two
        ' to six test the same two values in the opposite order, with the same result.
        If frmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = -1 Or frmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = 3 Then lChild1ClaimedByOK = False
        ' Custodian fails with no selection (-1) or with index 2 or 3. Any other index, such as 0
        ' or 1, passes.
        If frmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD1CUSTODIAN.SelectedIndex = -1 Then lChild1ResidesWithOK = False

		'If any are false, set the user error flag to true
        If lChild1NameOK = False Or lChild1BirthdateOK = False Or lChild1ClaimedByOK = False Or lChild1ResidesWithOK = False Then lChild1UserError = True

		'if entire line is blank, then set user error to false for this child
        If lChild1NameOK = False And lChild1BirthdateOK = False And lChild1ClaimedByOK = False And lChild1ResidesWithOK = False Then
            ' Example of a row that is not blank: a name of only spaces and an empty birthdate
            ' with ClaimedBy at index 0. ClaimedBy passes, so not all four checks fail, and the
            ' row stays a user error on name and birthdate. A row counts as blank only when both
            ' texts are empty and both lists sit at a failing index, even a chosen one like 3.
            lChild1UserError = False
            ' A blank row is skipped by the error test but still receives N/A labels if another
            ' row is in error.
            lChild1Entered = False
        End If

		'****analyze child two information****
        If Trim(frmMainWin99.CHILD2NAME.Text) = "" Then lChild2NameOK = False
        If Trim(frmMainWin99.CHILD2BIRTHDATE.Text) = "" Then lChild2BirthdateOK = False
        ' The same four rules as child one apply here and to every later child, so a change to one
        ' row's rule must be copied to all six.
        If frmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = -1 Then lChild2ClaimedByOK = False
        If frmMainWin99.CHILD2CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD2CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD2CUSTODIAN.SelectedIndex = -1 Then lChild2ResidesWithOK = False


		'If any are false then set the user error flag to true
        If lChild2NameOK = False Or lChild2BirthdateOK = False Or lChild2ClaimedByOK = False Or lChild2ResidesWithOK = False Then lChild2UserError = True

		'if entire line is blank, then set user error to false for this child
        If lChild2NameOK = False And lChild2BirthdateOK = False And lChild2ClaimedByOK = False And lChild2ResidesWithOK = False Then
            ' As for child one, a row with every check failing is treated as not entered rather
            ' than wrong.
            lChild2UserError = False
            lChild2Entered = False
        End If

		'****analyze child three information****
        If Trim(frmMainWin99.CHILD3NAME.Text) = "" Then lChild3NameOK = False
        If Trim(frmMainWin99.CHILD3BIRTHDATE.Text) = "" Then lChild3BirthdateOK = False
        If frmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = -1 Then lChild3ClaimedByOK = False
        If frmMainWin99.CHILD3CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD3CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD3CUSTODIAN.SelectedIndex = -1 Then lChild3ResidesWithOK = False

		'If any are false then set the user error flag to true
        If lChild3NameOK = False Or lChild3BirthdateOK = False Or lChild3ClaimedByOK = False Or lChild3ResidesWithOK = False Then lChild3UserError = True

		'if entire line is blank, then set user error to false for this child
        If lChild3NameOK = False And lChild3BirthdateOK = False And lChild3ClaimedByOK = False And lChild3ResidesWithOK = False Then
            lChild3UserError = False
            lChild3Entered = False
        End If

		'****analyze child four information****
        If Trim(frmMainWin99.CHILD4NAME.Text) = "" Then lChild4NameOK = False
        ' Example for child four: name "Ann", birthdate empty, ClaimedBy index 0, Custodian index
        ' 1. Only the birthdate check fails, so UserError is True, Entered stays True, and only
        ' lblBirthdate(4) becomes a red ERROR.
        If Trim(frmMainWin99.CHILD4BIRTHDATE.Text) = "" Then lChild4BirthdateOK = False
        If frmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = -1 Then lChild4ClaimedByOK = False
        If frmMainWin99.CHILD4CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD4CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD4CUSTODIAN.SelectedIndex = -1 Then lChild4ResidesWithOK = False

		'If any are false then set the user error flag to true
        If lChild4NameOK = False Or lChild4BirthdateOK = False Or lChild4ClaimedByOK = False Or lChild4ResidesWithOK = False Then lChild4UserError = True

		'if entire line is blank, then set user error to false for this child
        If lChild4NameOK = False And lChild4BirthdateOK = False And lChild4ClaimedByOK = False And lChild4ResidesWithOK = False Then
            lChild4UserError = False
            lChild4Entered = False
        End If

		'****analyze child five information****
        If Trim(frmMainWin99.CHILD5NAME.Text) = "" Then lChild5NameOK = False
        If Trim(frmMainWin99.CHILD5BIRTHDATE.Text) = "" Then lChild5BirthdateOK = False
        If frmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = -1 Then lChild5ClaimedByOK = False
        If frmMainWin99.CHILD5CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD5CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD5CUSTODIAN.SelectedIndex = -1 Then lChild5ResidesWithOK = False

		'If any are false then set the user error flag to true
        If lChild5NameOK = False Or lChild5BirthdateOK = False Or lChild5ClaimedByOK = False Or lChild5ResidesWithOK = False Then lChild5UserError = True

		'if entire line is blank, then set user error to false for this child
        If lChild5NameOK = False And lChild5BirthdateOK = False And lChild5ClaimedByOK = False And lChild5ResidesWithOK = False Then
            ' Child five follows the same blank-row rule, so its labels can only read N/A or ERROR
            ' if some row is in error.
            lChild5UserError = False
            lChild5Entered = False
        End If

		'****analyze child six information****
        If Trim(frmMainWin99.CHILD6NAME.Text) = "" Then lChild6NameOK = False
        If Trim(frmMainWin99.CHILD6BIRTHDATE.Text) = "" Then lChild6BirthdateOK = False
        If frmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = -1 Then lChild6ClaimedByOK = False
        If frmMainWin99.CHILD6CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD6CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD6CUSTODIAN.SelectedIndex = -1 Then lChild6ResidesWithOK = False

		'If any are false then set the user error flag to true
        If lChild6NameOK = False Or lChild6BirthdateOK = False Or lChild6ClaimedByOK = False Or lChild6ResidesWithOK = False Then lChild6UserError = True

		'if entire line is blank, then set user error to false for this child
        If lChild6NameOK = False And lChild6BirthdateOK = False And lChild6ClaimedByOK = False And lChild6ResidesWithOK = False Then
            ' Child six is the last row read; after this all thirty flags are final and the
            ' display pass only reads them.
            lChild6UserError = False
            lChild6Entered = False
        End If

		'***ERROR CHECK ROUTINE
		'This section is executed if at least one child has a user error
		'This section converts all error lables to red if they need to
        If lChild6UserError = True Or lChild5UserError = True Or lChild4UserError = True Or lChild3UserError = True Or lChild2UserError = True Or lChild1UserError = True Then
            ' In an entered row only the failing fields change. Labels of passing fields, and
            ' every label of a complete row, keep the text and colour they had when the form
            ' loaded.
            If lChild1Entered = True Then
                If lChild1UserError = True Then
                    If lChild1NameOK = False Then
                        ' The label arrays are indexed by child number, so lblNameOK,
                        ' lblBirthdate, lblClaimedBy and lblResidesWith each need elements 1 to 6.
                        lblNameOK(1).Text = "ERROR"
                        lblNameOK(1).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild1BirthdateOK = False Then
                        lblBirthdate(1).Text = "ERROR"
                        lblBirthdate(1).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild1ClaimedByOK = False Then
                        lblClaimedBy(1).Text = "ERROR"
                        lblClaimedBy(1).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild1ResidesWithOK = False Then
                        lblResidesWith(1).Text = "ERROR"
                        lblResidesWith(1).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            Else
                ' N/A changes only the text; ForeColor is left as it was at load.
                lblNameOK(1).Text = "N/A"
                lblBirthdate(1).Text = "N/A"
                lblClaimedBy(1).Text = "N/A"
                lblResidesWith(1).Text = "N/A"
            End If

            ' Child two is handled exactly like child one, using element 2 of each label array.
            If lChild2Entered = True Then
                If lChild2UserError = True Then
                    If lChild2NameOK = False Then
                        lblNameOK(2).Text = "ERROR"
                        lblNameOK(2).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild2BirthdateOK = False Then
                        lblBirthdate(2).Text = "ERROR"
                        lblBirthdate(2).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild2ClaimedByOK = False Then
                        lblClaimedBy(2).Text = "ERROR"
                        lblClaimedBy(2).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild2ResidesWithOK = False Then
                        lblResidesWith(2).Text = "ERROR"
                        lblResidesWith(2).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            Else
                lblNameOK(2).Text = "N/A"
                lblBirthdate(2).Text = "N/A"
                lblClaimedBy(2).Text = "N/A"
                lblResidesWith(2).Text = "N/A"
            End If

            ' Child three uses element 3. An entered row with no error gets no branch at all, so
            ' its labels are not written.
            If lChild3Entered = True Then
                If lChild3UserError = True Then
                    If lChild3NameOK = False Then
                        lblNameOK(3).Text = "ERROR"
                        lblNameOK(3).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild3BirthdateOK = False Then
                        lblBirthdate(3).Text = "ERROR"
                        lblBirthdate(3).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild3ClaimedByOK = False Then
                        lblClaimedBy(3).Text = "ERROR"
                        lblClaimedBy(3).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild3ResidesWithOK = False Then
                        lblResidesWith(3).Text = "ERROR"
                        lblResidesWith(3).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            Else
                lblNameOK(3).Text = "N/A"
                lblBirthdate(3).Text = "N/A"
                lblClaimedBy(3).Text = "N/A"
                lblResidesWith(3).Text = "N/A"
            End If

            ' Child four uses element 4, following the same nested Entered, UserError and
            ' per-field tests.
            If lChild4Entered = True Then
                If lChild4UserError = True Then
                    If lChild4NameOK = False Then
                        lblNameOK(4).Text = "ERROR"
                        lblNameOK(4).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild4BirthdateOK = False Then
                        lblBirthdate(4).Text = "ERROR"
                        lblBirthdate(4).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild4ClaimedByOK = False Then
                        lblClaimedBy(4).Text = "ERROR"
                        lblClaimedBy(4).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild4ResidesWithOK = False Then
                        lblResidesWith(4).Text = "ERROR"
                        lblResidesWith(4).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            Else
                lblNameOK(4).Text = "N/A"
                lblBirthdate(4).Text = "N/A"
                lblClaimedBy(4).Text = "N/A"
                lblResidesWith(4).Text = "N/A"
            End If

            ' Child five uses element 5, and its blank case writes N/A to all four labels.
            If lChild5Entered = True Then
                If lChild5UserError = True Then
                    If lChild5NameOK = False Then
                        lblNameOK(5).Text = "ERROR"
                        lblNameOK(5).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild5BirthdateOK = False Then
                        lblBirthdate(5).Text = "ERROR"
                        lblBirthdate(5).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild5ClaimedByOK = False Then
                        lblClaimedBy(5).Text = "ERROR"
                        lblClaimedBy(5).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild5ResidesWithOK = False Then
                        lblResidesWith(5).Text = "ERROR"
                        lblResidesWith(5).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            Else
                lblNameOK(5).Text = "N/A"
                lblBirthdate(5).Text = "N/A"
                lblClaimedBy(5).Text = "N/A"
                lblResidesWith(5).Text = "N/A"
            End If

            ' Child six is the last row shown and uses element 6.
            If lChild6Entered = True Then
                If lChild6UserError = True Then
                    If lChild6NameOK = False Then
                        lblNameOK(6).Text = "ERROR"
                        lblNameOK(6).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild6BirthdateOK = False Then
                        lblBirthdate(6).Text = "ERROR"
                        lblBirthdate(6).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild6ClaimedByOK = False Then
                        lblClaimedBy(6).Text = "ERROR"
                        lblClaimedBy(6).ForeColor = System.Drawing.Color.Red
                    End If
                    If lChild6ResidesWithOK = False Then
                        lblResidesWith(6).Text = "ERROR"
                        lblResidesWith(6).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            Else
                lblNameOK(6).Text = "N/A"
                lblBirthdate(6).Text = "N/A"
                lblClaimedBy(6).Text = "N/A"
                lblResidesWith(6).Text = "N/A"
            End If
            ' The outcome is stored on frmMainWin99.label1(5).Tag: 1 here when at least one row is
            ' partly filled, and 0 in the Else branch.
            frmMainWin99.label1(5).Tag = 1
            ' Resets a minimized or maximized state to Normal before the form is made visible.
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            'Display the form
            Me.Visible = True
        Else
            'There are no user errors
            frmMainWin99.label1(5).Tag = 0
            ' Passes Command1 and an empty EventArgs so the button handler closes the form while
            ' it is still loading, before the user sees it.
            Command1_Click(Command1, New System.EventArgs())
        End If
        ' Exit Sub keeps normal completion out of the L0 error target; both paths end the Sub with
        ' nothing more done.
        Exit Sub
		'***END ERROR CHECK ROUTINE

L0:
	End Sub
End Class
