Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Dialog for the extended parenting time percentage. It has a single-parent layout and a shared
''' layout with a column per parent, and it writes the entered values back through
''' SetEPTFieldsinKBS.
''' </summary>
Friend Class frmExtParentPercent
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the labels from the worksheet and chooses which controls are visible. It computes the
    ''' adjustment and result once here; the Change handlers recompute them after edits.
    ''' </summary>
    Private Sub frmExtParentPercent_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim desc As String
        Dim EPTACalc As Double
        Dim MOMName As String
        Dim DADName As String
        Dim sResidential As String

        ' Any failing lookup or conversion below is skipped, which can leave a label blank or at
        ' its earlier value.
        On Error Resume Next

        'Set defaults
        MOMName = Trim(frmMainWin99.MOTHERLABEL.Text)
        DADName = Trim(frmMainWin99.FATHERLABEL.Text)

        ' Only "M" or "F" selects the single-parent layout. Any other value, including empty,
        ' takes the shared branch.
        sResidential = GetSpecificField("RESIDENTIAL")

        If sResidential = "M" Or sResidential = "F" Then  'If not shared use line D.4

            ' With "F" the mother's line D.4 and name are shown. With "M" the father's are shown.
            If sResidential = "F" Then
                lblLINED5.Text = VB6.Format(GetSpecificField("MOMLINED4"), "#0.00")
                _Label1_6.Text = MOMName
            Else
                lblLINED5.Text = VB6.Format(GetSpecificField("DADLINED4"), "#0.00")
                _Label1_6.Text = DADName
            End If


            If IsNumeric(GetSpecificField("NONDIVEPTAPCT")) Then
                ' The stored percentage is negated for display, so a stored -20 shows as 20.
                PTADJPERCENT.Text = Val(GetSpecificField("NONDIVEPTAPCT")) * -1
            Else
                Me.PTADJPERCENT.Text = 0
            End If


            'Display result in amount text fields on form
            If (IsNumeric(PTADJPERCENT.TextDisplay) And IsNumeric(lblLINED5.Text)) Then 'Display Adjustment Result
                EPTACalc = Val(lblLINED5.Text) * (Val(PTADJPERCENT.TextDisplay) / 100)

                'Format adjustment amount with sign
                If EPTACalc < 0 Then
                    ' Negative amounts appear in parentheses. Abs keeps the minus sign out of the
                    ' text.
                    lblEPTAAMOUNT.Text = "(" & VB6.Format(System.Math.Abs(EPTACalc), "#0.00") & ")"
                Else
                    lblEPTAAMOUNT.Text = VB6.Format(EPTACalc, "#0.00")
                End If
            Else
                lblEPTAAMOUNT.Text = "0.00"
            End If

            'Line amount + Adjustment amount = Adjustment result
            'Explicitly blank the result if line is blank to avoid a problem with
            'stale value being mistakenly recalculated to first line item
            If IsNumeric(lblLINED5.Text) Then
                ' EPTACalc stays 0 when the percentage is not numeric, so the result then equals
                ' the line amount.
                lblEPTARESULT.Text = VB6.Format(CDbl(lblLINED5.Text) + EPTACalc, "#0.00")
            Else
                lblEPTARESULT.Text = ""
            End If

            'Show common display items
            _Label1_6.Visible = True
            _Label1_1.Visible = True
            PTADJPERCENT.Visible = True
            lblLINED5.Visible = True
            lblEPTAAMOUNT.Visible = True
            ' The result is computed above but kept hidden.
            lblEPTARESULT.Visible = False

            'Hide the mother's fields
            _Label2_1.Visible = False
            PTMOMADJPERCENTDK.Visible = False
            _Label1_3.Visible = False
            _Label1_5.Visible = False
            _Label1_9.Visible = False
            lblMOMLINED5.Visible = False
            lblMOMEPTAAMOUNT.Visible = False
            lblMOMEPTARESULT.Visible = False

            'Hide the other variables 
            PTDADADJPERCENTMK.Visible = False
            _Label1_2.Visible = False
            _Label1_4.Visible = False
            _Label1_8.Visible = False
            lblDADLINED5.Visible = False
            lblDADEPTAAMOUNT.Visible = False
            lblDADEPTARESULT.Visible = False

            'Shared parents?
        Else

            'Set shared labels
            _Label1_8.Text = "Children with " & MOMName
            _Label1_9.Text = "Children with " & DADName
            _Label1_6.Text = DADName
            _Label1_2.Text = DADName
            _Label1_3.Text = MOMName

            'Invisible non-shared variables
            _Label1_8.Visible = False
            _Label1_6.Visible = False
            _Label1_1.Visible = False
            _Label1_9.Visible = False
            _Label1_3.Visible = False
            _Label1_2.Visible = False
            PTADJPERCENT.Visible = False

            'Invisible other variables
            lblLINED5.Visible = False
            lblEPTAAMOUNT.Visible = False
            lblEPTARESULT.Visible = False
            lblMOMLINED5.Visible = False
            lblDADLINED5.Visible = False
            lblMOMEPTAAMOUNT.Visible = False
            lblDADEPTAAMOUNT.Visible = False
            lblMOMEPTARESULT.Visible = False
            lblDADEPTARESULT.Visible = False
            _Label2_1.Visible = False
            _Label2_0.Visible = False
            PTMOMADJPERCENTDK.Visible = False
            PTDADADJPERCENTMK.Visible = False


            'Mothers
            If frmMainWin99.EQUALTIMEDK.SelectedIndex = 1 Then
                _Label2_1.Visible = True

                ' The shared lines keep their cents, as the single-parent line does.
                lblMOMLINED5.Text = VB6.Format(GetSpecificField("MOMLINED4DK"), "#0.00")
                If IsNumeric(GetSpecificField("MOMEPTAPCT")) Then
                    ' With Option Strict Off, the field text is converted implicitly for the
                    ' multiplication. A non-numeric value is caught by the IsNumeric test first.
                    PTMOMADJPERCENTDK.Text = VB6.Format(GetSpecificField("MOMEPTAPCT") * -1, "#0.0")
                Else
                    PTMOMADJPERCENTDK.Text = 0
                End If

                'Display result in amount text fields on form
                If IsNumeric(PTMOMADJPERCENTDK.TextDisplay) And IsNumeric(lblMOMLINED5.Text) Then 'Display Adjustment Result
                    EPTACalc = Val(lblMOMLINED5.Text) * (PTMOMADJPERCENTDK.TextDisplay / 100)

                    'Format adjustment amount with sign
                    If EPTACalc < 0 Then
                        lblMOMEPTAAMOUNT.Text = "(" & VB6.Format(System.Math.Abs(EPTACalc), "#0.00") & ")"
                    Else
                        lblMOMEPTAAMOUNT.Text = VB6.Format(EPTACalc, "#0.00")
                    End If
                Else
                    lblMOMEPTAAMOUNT.Text = "0.00"
                End If

                'Line amount + Adjustment amount = Adjustment result
                'Explicitly blank the result if line is blank to avoid a problem with
                'stale value being mistakenly recalculated to first line item
                If IsNumeric(lblMOMLINED5.Text) Then
                    lblMOMEPTARESULT.Text = VB6.Format(CDbl(lblMOMLINED5.Text) + EPTACalc, "#0.00")
                Else
                    lblMOMEPTARESULT.Text = ""
                End If

                'Show Mother's fields  
                PTMOMADJPERCENTDK.Visible = True
                _Label1_3.Visible = True
                _Label1_5.Visible = True
                _Label1_9.Visible = True
                lblMOMLINED5.Visible = True
                lblMOMEPTAAMOUNT.Visible = True
                ' The result is computed but kept hidden, the same as in the single-parent layout.
                lblMOMEPTARESULT.Visible = False

            End If


            'Father
            If frmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
                _Label2_0.Visible = True

                lblDADLINED5.Text = VB6.Format(GetSpecificField("DADLINED4MK"), "#0.00")

                If IsNumeric(GetSpecificField("DADEPTAPCT")) Then
                    PTDADADJPERCENTMK.Text = VB6.Format(GetSpecificField("DADEPTAPCT") * -1, "#0.0")
                Else
                    PTDADADJPERCENTMK.Text = 0
                End If


                'Display result in amount text fields on form
                If IsNumeric(PTDADADJPERCENTMK.TextDisplay) And IsNumeric(lblDADLINED5.Text) Then 'Display Adjustment Result
                    EPTACalc = Val(lblDADLINED5.Text) * (PTDADADJPERCENTMK.TextDisplay / 100)

                    'Format adjustment amount with sign
                    If EPTACalc < 0 Then
                        lblDADEPTAAMOUNT.Text = "(" & VB6.Format(System.Math.Abs(EPTACalc), "#0.00") & ")"
                    Else
                        lblDADEPTAAMOUNT.Text = VB6.Format(EPTACalc, "#0.00")
                    End If
                Else
                    lblDADEPTAAMOUNT.Text = "0.00"
                End If

                'Line amount + Adjustment amount = Adjustment result
                'Explicitly blank the result if line is blank to avoid a problem with
                'stale value being mistakenly recalculated to first line item
                If IsNumeric(lblDADLINED5.Text) Then
                    lblDADEPTARESULT.Text = VB6.Format(CDbl(lblDADLINED5.Text) + EPTACalc, "#0.00")
                Else
                    lblDADEPTARESULT.Text = ""
                End If

                'Show Father's fields  
                PTDADADJPERCENTMK.Visible = True
                _Label1_2.Visible = True
                _Label1_4.Visible = True
                _Label1_8.Visible = True
                lblDADLINED5.Visible = True
                lblDADEPTAAMOUNT.Visible = True
                lblDADEPTARESULT.Visible = False

            End If
        End If 'Shared parent

    End Sub
	''' <summary>
	''' Saves the visible percentage fields to the worksheet. It uses the same RESIDENTIAL and
	''' selector tests as Load, so it writes the same fields Load displayed.
	''' </summary>
	Public Sub SetEPTFieldsinKBS()
		Dim sResidential As String

        sResidential = GetSpecificField("RESIDENTIAL")

        If sResidential = "M" Or sResidential = "F" Then
            ' The percentage is written with its sign flipped back. CDbl raises an error if
            ' TextDisplay is not numeric.
            ResetFieldInF1Book("NONDIVEPTAPCT", CStr(-CDbl(PTADJPERCENT.TextDisplay)), True)
        Else

            ' Only the columns shown on load are written. A parent whose selector is not at index
            ' 1 keeps the stored value.
            If frmMainWin99.EQUALTIMEDK.SelectedIndex = 1 Then
                ResetFieldInF1Book("MOMEPTAPCT", CStr(-CDbl(PTMOMADJPERCENTDK.TextDisplay)), True)
            End If

            If frmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
                ResetFieldInF1Book("DADEPTAPCT", CStr(-CDbl(PTDADADJPERCENTMK.TextDisplay)), True)
            End If
        End If

	End Sub
    ''' <summary>
    ''' Recomputes the single-parent adjustment and result on each edit. A positive percentage gives
    ''' a positive amount here.
    ''' </summary>
    Private Sub PTADJPERCENT_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PTADJPERCENT.Change
        Dim EPTACalc As Double

        'Display result in amount text fields on form
        If IsNumeric(PTADJPERCENT.TextDisplay) And IsNumeric(lblLINED5.Text) Then 'Display Adjustment Result
            EPTACalc = Val(lblLINED5.Text) * (Val(PTADJPERCENT.TextDisplay) / 100)

            'Format adjustment amount with sign
            If EPTACalc < 0 Then
                lblEPTAAMOUNT.Text = "(" & VB6.Format(System.Math.Abs(EPTACalc), "#0.00") & ")"
            Else
                lblEPTAAMOUNT.Text = VB6.Format(EPTACalc, "#0.00")
            End If
        Else
            lblEPTAAMOUNT.Text = "0.00"
        End If

        'Line amount + Adjustment amount = Adjustment result
        'Explicitly blank the result if line is blank to avoid a problem with
        'stale value being mistakenly recalculated to first line item
        If IsNumeric(lblLINED5.Text) Then
            lblEPTARESULT.Text = VB6.Format(CDbl(lblLINED5.Text) + EPTACalc, "#0.00")
        End If
    End Sub

	Private Sub PTADJPERCENT_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles PTADJPERCENT.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim max As Object
		
		'Determine maximum support for this reason.
		max = "50"

        If Val(PTADJPERCENT.TextDisplay) > 50 Then
            ' MsgBoxStyle.Question only sets the icon. The box has a single OK button, so the user
            ' cannot decline.
            MsgBox("WARNING: A percentage > 50% is not in accordance with the guidelines", MsgBoxStyle.Question, "Invalid entry")

        ElseIf Val(PTADJPERCENT.TextDisplay) < 0 Then
            ' max is used only in this message text. The limit compared against is the literal 50
            ' above.
            MsgBox("Enter number between 0 and " & max, MsgBoxStyle.Question, "Invalid entry")
        End If
		' Cancel is written back unchanged, so validation never stops focus from leaving. Values
		' above 50 or below 0 are kept, and the messages only warn.
		eventArgs.Cancel = Cancel
	End Sub
	
    
	''' <summary>
	''' Same recomputation as the mother's column, using the father's line and percentage.
	''' </summary>
	Private Sub PTDADADJPERCENTMK_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PTDADADJPERCENTMK.Change
        Dim EPTACalc As Double
		
		'Display result in amount text fields on form
        If IsNumeric(PTDADADJPERCENTMK.TextDisplay) And IsNumeric(lblDADLINED5.Text) Then 'Display Adjustment Result
            EPTACalc = Val(lblDADLINED5.Text) * (PTDADADJPERCENTMK.TextDisplay / 100)

            'Format adjustment amount with sign
            If EPTACalc < 0 Then
                lblDADEPTAAMOUNT.Text = "(" & VB6.Format(System.Math.Abs(EPTACalc), "#0.00") & ")"
            Else
                lblDADEPTAAMOUNT.Text = VB6.Format(EPTACalc, "#0.00")
            End If
        Else
            lblDADEPTAAMOUNT.Text = "0.00"
        End If

        'Line amount + Adjustment amount = Adjustment result
        'Explicitly blank the result if line is blank to avoid a problem with
        'stale value being mistakenly recalculated to first line item
        If IsNumeric(lblDADLINED5.Text) Then
            lblDADEPTARESULT.Text = VB6.Format(CDbl(lblDADLINED5.Text) + EPTACalc, "#0.00")
        Else
            lblDADEPTARESULT.Text = ""
        End If
		
	End Sub
	Private Sub PTDADADJPERCENTMK_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles PTDADADJPERCENTMK.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim max As Object
		
		'Determine maximum support for this reason.
		max = "50"
		
        If Val(PTDADADJPERCENTMK.TextDisplay) > 50 Then
            MsgBox("WARNING: A percentage > 50% is not in accordance with the guidelines", MsgBoxStyle.Question, "Invalid entry")

        ElseIf Val(PTDADADJPERCENTMK.TextDisplay) < 0 Then
            MsgBox("Enter number between 0 and " & max, MsgBoxStyle.Question, "Invalid entry")
        End If
		eventArgs.Cancel = Cancel
	End Sub
    Private Sub PTMOMADJPERCENTDK_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PTMOMADJPERCENTDK.Change
        Dim EPTACalc As Double

        'Display result in amount text fields on form
        If IsNumeric(PTMOMADJPERCENTDK.TextDisplay) And IsNumeric(lblMOMLINED5.Text) Then 'Display Adjustment Result
            EPTACalc = Val(lblMOMLINED5.Text) * (PTMOMADJPERCENTDK.TextDisplay / 100)

            'Format adjustment amount with sign
            If EPTACalc < 0 Then
                lblMOMEPTAAMOUNT.Text = "(" & VB6.Format(System.Math.Abs(EPTACalc), "#0.00") & ")"
            Else
                lblMOMEPTAAMOUNT.Text = VB6.Format(EPTACalc, "#0.00")
            End If
        Else
            lblMOMEPTAAMOUNT.Text = "0.00"
        End If

        'Line amount + Adjustment amount = Adjustment result
        'Explicitly blank the result if line is blank to avoid a problem with
        'stale value being mistakenly recalculated to first line item
        If IsNumeric(lblMOMLINED5.Text) Then
            lblMOMEPTARESULT.Text = VB6.Format(CDbl(lblMOMLINED5.Text) + EPTACalc, "#0.00")
        Else
            lblMOMEPTARESULT.Text = ""
        End If
    End Sub
    Private Sub PTMOMADJPERCENTDK_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles PTMOMADJPERCENTDK.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim max As Object

        'Determine maximum support for this reason.
        max = "50"

        If Val(PTMOMADJPERCENTDK.TextDisplay) > 50 Then
            MsgBox("WARNING: A percentage > 50% is not in accordance with the guidelines", MsgBoxStyle.Question, "Invalid entry")

        ElseIf Val(PTMOMADJPERCENTDK.TextDisplay) < 0 Then
            MsgBox("Enter number between 0 and " & max, MsgBoxStyle.Question, "Invalid entry")
        End If
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' If the save fails, the message is shown and the dialog stays open.
        On Error GoTo ErrHandler
        SetEPTFieldsinKBS()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

        Exit Sub
ErrHandler:
        MsgBox(Err.Number & ": " & Err.Description)
        Exit Sub

    End Sub
    ''' <summary>
    ''' Writes nothing back, so the worksheet keeps its earlier percentages.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
