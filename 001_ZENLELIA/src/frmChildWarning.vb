Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Dialog that reads the child entries straight from the controls on frmMainWin99 and reports the
''' result in its own labels and in frmMainWin99.label1(5).Tag.
''' </summary>
Friend Class frmChildWarning
	Inherits Form
	''' <summary>
	''' The designer sets ControlBox to False, so this button is the only way the user can close the
	''' dialog.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Checks the six child rows on frmMainWin99 when this form loads. A row with all four fields
	''' missing counts as not entered and shows N/A. A row with some fields missing is a user error,
	''' and only its missing fields are relabelled ERROR. Fields that pass keep the designer text
	''' "OK".
	''' </summary>
	Private Sub frmChildWarning_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any runtime error in this handler jumps to L0 and ends Load, so the labels and
		' frmMainWin99.label1(5).Tag keep whatever values they had before.
		On Error GoTo L0
        ' Each lUserError flag is True while its field is filled and False when the field is
        ' missing, so the names read the opposite way. Each child has four flags in this order:
        ' name, birthdate, claimed by, resides with.
        Dim lUserError1 As Boolean = True
        Dim lUserError2 As Boolean = True
        Dim lUserError3 As Boolean = True
        Dim lUserError4 As Boolean = True
        Dim lChild1UserError As Boolean = False

        Dim lUserError5 As Boolean = True
        Dim lUserError6 As Boolean = True
        Dim lUserError7 As Boolean = True
        Dim lUserError8 As Boolean = True
        Dim lChild2UserError As Boolean = False

        Dim lUserError9 As Boolean = True
        Dim lUserError10 As Boolean = True
        Dim lUserError11 As Boolean = True
        Dim lUserError12 As Boolean = True
        Dim lChild3UserError As Boolean = False

        Dim lUserError13 As Boolean = True
        Dim lUserError14 As Boolean = True
        Dim lUserError15 As Boolean = True
        Dim lUserError16 As Boolean = True
        Dim lChild4UserError As Boolean = False

        Dim lUserError17 As Boolean = True
        Dim lUserError18 As Boolean = True
        Dim lUserError19 As Boolean = True
        Dim lUserError20 As Boolean = True
        Dim lChild5UserError As Boolean = False

        Dim lUserError21 As Boolean = True
        Dim lUserError22 As Boolean = True
        Dim lUserError23 As Boolean = True
        Dim lUserError24 As Boolean = True
        Dim lChild6UserError As Boolean = False

        ' Stays True unless all four fields of that child are missing.
        Dim lChild1Entered As Boolean = True
        Dim lChild2Entered As Boolean = True
        Dim lChild3Entered As Boolean = True
        Dim lChild4Entered As Boolean = True
        Dim lChild5Entered As Boolean = True
        Dim lChild6Entered As Boolean = True

		'****analyze child one information****
        If Trim(frmMainWin99.CHILD1NAME.Text) = "" Then lUserError1 = False
        ' Trim makes a name or birthdate made only of spaces count as missing. The birthdate text
        ' is not checked further, so any non-blank text passes.
        If Trim(frmMainWin99.CHILD1BIRTHDATE.Text) = "" Then lUserError2 = False
        ' SelectedIndex -1 (nothing chosen) and 3 both count as missing for claimed by. The other
        ' children test the same two values in the opposite order, with the same result.
        If frmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = -1 Or frmMainWin99.CHILD1CLAIMEDBY.SelectedIndex = 3 Then lUserError3 = False
        ' For resides with, indexes 2 and 3 count as missing as well as -1. Choosing either one
        ' marks the field ERROR, the same as leaving the box empty.
        If frmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD1CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD1CUSTODIAN.SelectedIndex = -1 Then lUserError4 = False

		'If any are false, set the user error flag to true
        If lUserError1 = False Or lUserError2 = False Or lUserError3 = False Or lUserError4 = False Then lChild1UserError = True

		'if entire line is blank, then set user error to false for this child
        If lUserError1 = False And lUserError2 = False And lUserError3 = False And lUserError4 = False Then
            ' This all-blank test must run after the any-missing test because it overrides that
            ' result. Example: with all four fields missing, lChild1UserError is set True above
            ' and back to False here, so the row shows N/A. With only claimed by missing, it stays
            ' True and only that column shows ERROR.
            lChild1UserError = False
            lChild1Entered = False
        End If

		'****analyze child two information****
        If Trim(frmMainWin99.CHILD2NAME.Text) = "" Then lUserError5 = False
        If Trim(frmMainWin99.CHILD2BIRTHDATE.Text) = "" Then lUserError6 = False
        If frmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD2CLAIMEDBY.SelectedIndex = -1 Then lUserError7 = False
        If frmMainWin99.CHILD2CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD2CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD2CUSTODIAN.SelectedIndex = -1 Then lUserError8 = False


		'If any are false then set the user error flag to true
        If lUserError5 = False Or lUserError6 = False Or lUserError7 = False Or lUserError8 = False Then lChild2UserError = True

		'if entire line is blank, then set user error to false for this child
        If lUserError5 = False And lUserError6 = False And lUserError7 = False And lUserError8 = False Then
            lChild2UserError = False
            lChild2Entered = False
        End If

		'****analyze child three information****
        If Trim(frmMainWin99.CHILD3NAME.Text) = "" Then lUserError9 = False
        If Trim(frmMainWin99.CHILD3BIRTHDATE.Text) = "" Then lUserError10 = False
        If frmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD3CLAIMEDBY.SelectedIndex = -1 Then lUserError11 = False
        If frmMainWin99.CHILD3CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD3CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD3CUSTODIAN.SelectedIndex = -1 Then lUserError12 = False

		'If any are false then set the user error flag to true
        If lUserError9 = False Or lUserError10 = False Or lUserError11 = False Or lUserError12 = False Then lChild3UserError = True

		'if entire line is blank, then set user error to false for this child
        If lUserError9 = False And lUserError10 = False And lUserError11 = False And lUserError12 = False Then
            lChild3UserError = False
            lChild3Entered = False
        End If

		'****analyze child four information****
        If Trim(frmMainWin99.CHILD4NAME.Text) = "" Then lUserError13 = False
        If Trim(frmMainWin99.CHILD4BIRTHDATE.Text) = "" Then lUserError14 = False
        If frmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD4CLAIMEDBY.SelectedIndex = -1 Then lUserError15 = False
        If frmMainWin99.CHILD4CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD4CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD4CUSTODIAN.SelectedIndex = -1 Then lUserError16 = False

		'If any are false then set the user error flag to true
        If lUserError13 = False Or lUserError14 = False Or lUserError15 = False Or lUserError16 = False Then lChild4UserError = True

		'if entire line is blank, then set user error to false for this child
        If lUserError13 = False And lUserError14 = False And lUserError15 = False And lUserError16 = False Then
            lChild4UserError = False
            lChild4Entered = False
        End If

		'****analyze child five information****
        If Trim(frmMainWin99.CHILD5NAME.Text) = "" Then lUserError17 = False
        If Trim(frmMainWin99.CHILD5BIRTHDATE.Text) = "" Then lUserError18 = False
        If frmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD5CLAIMEDBY.SelectedIndex = -1 Then lUserError19 = False
        If frmMainWin99.CHILD5CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD5CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD5CUSTODIAN.SelectedIndex = -1 Then lUserError20 = False

		'If any are false then set the user error flag to true
        If lUserError17 = False Or lUserError18 = False Or lUserError19 = False Or lUserError20 = False Then lChild5UserError = True

		'if entire line is blank, then set user error to false for this child
        If lUserError17 = False And lUserError18 = False And lUserError19 = False And lUserError20 = False Then
            lChild5UserError = False
            lChild5Entered = False
        End If

		'****analyze child six information****
        If Trim(frmMainWin99.CHILD6NAME.Text) = "" Then lUserError21 = False
        If Trim(frmMainWin99.CHILD6BIRTHDATE.Text) = "" Then lUserError22 = False
        If frmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = 3 Or frmMainWin99.CHILD6CLAIMEDBY.SelectedIndex = -1 Then lUserError23 = False
        If frmMainWin99.CHILD6CUSTODIAN.SelectedIndex = 2 Or frmMainWin99.CHILD6CUSTODIAN.SelectedIndex = 3 Or frmMainWin99.CHILD6CUSTODIAN.SelectedIndex = -1 Then lUserError24 = False

		'If any are false then set the user error flag to true
        If lUserError21 = False Or lUserError22 = False Or lUserError23 = False Or lUserError24 = False Then lChild6UserError = True

		'if entire line is blank, then set user error to false for this child
        If lUserError21 = False And lUserError22 = False And lUserError23 = False And lUserError24 = False Then
            lChild6UserError = False
            lChild6Entered = False
        End If

		'***ERROR CHECK ROUTINE
		'This section is executed if at least one child has a user error
		'This section converts all error lables to red if they need to
        If lChild6UserError = True Or lChild5UserError = True Or lChild4UserError = True Or lChild3UserError = True Or lChild2UserError = True Or lChild1UserError = True Then
            ' A row with no missing fields goes through neither inner branch and keeps "OK" in
            ' every column.
            If lChild1Entered = True Then
                If lChild1UserError = True Then
                    If lUserError1 = False Then
                        lblNameOK(1).Text = "ERROR"
                        lblNameOK(1).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError2 = False Then
                        lblBirthdate(1).Text = "ERROR"
                        lblBirthdate(1).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError3 = False Then
                        lblClaimedBy(1).Text = "ERROR"
                        lblClaimedBy(1).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError4 = False Then
                        lblResidesWith(1).Text = "ERROR"
                        lblResidesWith(1).ForeColor = System.Drawing.Color.Red
                    End If
                End If
            Else
                ' The N/A labels keep their default colour; only ERROR labels are turned red.
                lblNameOK(1).Text = "N/A"
                lblBirthdate(1).Text = "N/A"
                lblClaimedBy(1).Text = "N/A"
                lblResidesWith(1).Text = "N/A"
            End If

            If lChild2Entered = True Then
                If lChild2UserError = True Then
                    If lUserError5 = False Then
                        lblNameOK(2).Text = "ERROR"
                        lblNameOK(2).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError6 = False Then
                        lblBirthdate(2).Text = "ERROR"
                        lblBirthdate(2).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError7 = False Then
                        lblClaimedBy(2).Text = "ERROR"
                        lblClaimedBy(2).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError8 = False Then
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

            If lChild3Entered = True Then
                If lChild3UserError = True Then
                    If lUserError9 = False Then
                        lblNameOK(3).Text = "ERROR"
                        lblNameOK(3).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError10 = False Then
                        lblBirthdate(3).Text = "ERROR"
                        lblBirthdate(3).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError11 = False Then
                        lblClaimedBy(3).Text = "ERROR"
                        lblClaimedBy(3).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError12 = False Then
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

            If lChild4Entered = True Then
                If lChild4UserError = True Then
                    If lUserError13 = False Then
                        lblNameOK(4).Text = "ERROR"
                        lblNameOK(4).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError14 = False Then
                        lblBirthdate(4).Text = "ERROR"
                        lblBirthdate(4).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError15 = False Then
                        lblClaimedBy(4).Text = "ERROR"
                        lblClaimedBy(4).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError16 = False Then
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

            If lChild5Entered = True Then
                If lChild5UserError = True Then
                    If lUserError17 = False Then
                        lblNameOK(5).Text = "ERROR"
                        lblNameOK(5).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError18 = False Then
                        lblBirthdate(5).Text = "ERROR"
                        lblBirthdate(5).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError19 = False Then
                        lblClaimedBy(5).Text = "ERROR"
                        lblClaimedBy(5).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError20 = False Then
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

            If lChild6Entered = True Then
                If lChild6UserError = True Then
                    If lUserError21 = False Then
                        lblNameOK(6).Text = "ERROR"
                        lblNameOK(6).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError22 = False Then
                        lblBirthdate(6).Text = "ERROR"
                        lblBirthdate(6).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError23 = False Then
                        lblClaimedBy(6).Text = "ERROR"
                        lblClaimedBy(6).ForeColor = System.Drawing.Color.Red
                    End If
                    If lUserError24 = False Then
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
            ' Tag 1 tells frmMainWin99 that at least one row has an error, and the other branch
            ' writes 0 when none do. Label3 tells the user that ERROR areas must be resolved
            ' before moving on.
            frmMainWin99.label1(5).Tag = 1
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            'Display the form
            Me.Visible = True
        Else
            'There are no user errors
            frmMainWin99.label1(5).Tag = 0
            ' With no errors the form closes from inside Load without being shown, so the N/A
            ' labels are never set on this path.
            Command1_Click(Command1, New System.EventArgs())
        End If
        Exit Sub
		'***END ERROR CHECK ROUTINE

L0:
	End Sub
End Class
