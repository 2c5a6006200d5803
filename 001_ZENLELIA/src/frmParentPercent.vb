' Shows a percentage adjustment to one or two parents' amounts, using values read through
' GetSpecificField. On load, the RESIDENTIAL field chooses the layout. "M" or "F" shows one panel
' for a single parent. Any other value shows up to two per-parent panels, each enabled by its
' selector on FrmMainWin99. Stored percentages are negated for display, and SetPTFieldsinKBS
' negates them back when cmdOK saves. Each Change handler repeats the load-time arithmetic, and
' each Validating handler only warns.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmParentPercent
	Inherits System.Windows.Forms.Form

	
	Private Sub frmParentPercent_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' With Resume Next, a failing read or conversion skips just that statement, so the
		' visibility settings further down still run.
		On Error Resume Next
		Dim wkstring As String
		' PTACalc stays 0 when a percentage or amount is not numeric, so the result label then
		' shows the line amount unchanged.
		Dim PTACalc As Double

		Dim wktrimmedMotherLabel As String = Trim(FrmMainWin99.MOTHERLABEL.Text)
		Dim wktrimmedFatherLabel As String = Trim(FrmMainWin99.FATHERLABEL.Text)

		wkstring = GetSpecificField("RESIDENTIAL")

		' Only "M" or "F" gives the single-panel layout; any other value, including empty, falls
		' to the joint branch.
		If wkstring = "M" Or wkstring = "F" Then
			If wkstring = "F" Then ' Mother is non-residential
				lblLINED5.Text = VB6.Format(GetSpecificField("MOMLINED4"), "#0.00")
				_Label1_6.Text = wktrimmedMotherLabel  ' use Mother's name
			Else        'non-residential is Father - this is what we usually have
				lblLINED5.Text = VB6.Format(GetSpecificField("DADLINED4"), "#0.00")
				_Label1_6.Text = wktrimmedFatherLabel ' use Father's name
			End If

			If IsNumeric(GetSpecificField("PTADJPERCENT")) Then
				' Stored percentages are kept negative, so a stored -10 shows as 10;
				' SetPTFieldsinKBS multiplies by -1 again before writing.
				PTADJPERCENT.Text = CStr(Val(GetSpecificField("PTADJPERCENT")) * -1)
			Else : PTADJPERCENT.Text = CStr(0)
			End If

			' Example: line amount 500.00 and percentage 10 give PTACalc 50, shown "50.00"; a
			' percentage of -10 gives -50, shown "(50.00)".
			If (IsNumeric(PTADJPERCENT.TextDisplay)) And _
					(IsNumeric(lblLINED5.Text)) Then
				PTACalc = Val(lblLINED5.Text) * (Val(PTADJPERCENT.TextDisplay) / 100)
				If PTACalc < 0 Then
					lblPTADJPERCENT.Text = "(" & VB6.Format(System.Math.Abs(PTACalc), "#0.00") & ")"
				Else : lblPTADJPERCENT.Text = VB6.Format(PTACalc, "#0.00")
				End If
			Else
				lblPTADJPERCENT.Text = "0.00"
			End If

			' The result is the line amount plus PTACalc, so with 500.00 and 10% it is "550.00". A
			' non-numeric amount leaves it blank.
			If Not IsNumeric(lblLINED5.Text) Then
				lblADJRESULT.Text = ""
			Else
				lblADJRESULT.Text = VB6.Format(CDbl(lblLINED5.Text) + PTACalc, "#0.00")
			End If

			' Shows the single-parent controls and hides both joint panels. The result label is
			' filled above but stays hidden.
			_Label1_6.Visible = True
			_Label1_1.Visible = True
			PTADJPERCENT.Visible = True
			lblLINED5.Visible = True
			lblPTADJPERCENT.Visible = True
			lblADJRESULT.Visible = False

			_Label2_1.Visible = False
			PTMOMADJPERCENTDK.Visible = False
			_Label1_3.Visible = False
			_Label1_5.Visible = False
			_Label1_9.Visible = False
			lblMOMLINED5.Visible = False
			lblPTMOMADJPERCENTDK.Visible = False
			lblPTMOMADJRESULTDK.Visible = False

			PTDADADJPERCENTMK.Visible = False
			_Label1_2.Visible = False
			_Label1_4.Visible = False
			_Label1_8.Visible = False
			lblDADLINED5.Visible = False
			lblPTDADADJPERCENTMK.Visible = False
			lblPTDADADJRESULTMK.Visible = False
		Else 'joint
			' In joint mode, _Label1_6 gets the father's name but is hidden just below. The two
			' "Children with" captions belong to the per-parent panels.
			_Label1_8.Text = "Children with " & wktrimmedMotherLabel
			_Label1_9.Text = "Children with " & wktrimmedFatherLabel

			_Label1_6.Text = wktrimmedFatherLabel  ' always show father in Analysis and Adjustment columns, regardless of residential parent
			_Label1_2.Text = wktrimmedFatherLabel
			_Label1_3.Text = wktrimmedMotherLabel

			' Everything starts hidden. Each panel appears only when its selector's SelectedIndex
			' is 1, so both, one or neither may show.
			_Label1_6.Visible = False
			_Label1_1.Visible = False
			PTADJPERCENT.Visible = False
			lblLINED5.Visible = False
			lblPTADJPERCENT.Visible = False
			lblADJRESULT.Visible = False

			_Label2_1.Visible = False
			_Label2_0.Visible = False
			PTMOMADJPERCENTDK.Visible = False
			PTDADADJPERCENTMK.Visible = False

			If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1 Then
				_Label2_1.Visible = True
				lblMOMLINED5.Text = VB6.Format(GetSpecificField("MOMLINED4DK"), "#0.00")
				If IsNumeric(GetSpecificField("PTMOMADJPERCENTDK")) Then
					' The unary minus converts the field value under Option Strict Off. "#0.0"
					' rounds to one decimal, so a stored -12.34 shows as 12.3 and is saved back as
					' -12.3.
					PTMOMADJPERCENTDK.Text = VB6.Format(-(GetSpecificField("PTMOMADJPERCENTDK")), "#0.0")
				Else : PTMOMADJPERCENTDK.Text = CStr(0)
				End If

				If (IsNumeric(PTMOMADJPERCENTDK.TextDisplay)) And _
						(IsNumeric(lblMOMLINED5.Text)) Then
					' CDbl is reached only after the IsNumeric check on the same text succeeds.
					PTACalc = Val(lblMOMLINED5.Text) * (CDbl(PTMOMADJPERCENTDK.TextDisplay) / 100)
					If PTACalc < 0 Then
						lblPTMOMADJPERCENTDK.Text = "(" & VB6.Format(System.Math.Abs(PTACalc), "#0.00") & ")"
					Else : lblPTMOMADJPERCENTDK.Text = VB6.Format(PTACalc, "#0.00")
					End If
				Else
					lblPTMOMADJPERCENTDK.Text = "0.00"
				End If

				If Not IsNumeric(lblMOMLINED5.Text) Then
					lblPTMOMADJRESULTDK.Text = ""
				Else
					lblPTMOMADJRESULTDK.Text = VB6.Format(CDbl(lblMOMLINED5.Text) + PTACalc, "#0.00")
				End If

				PTMOMADJPERCENTDK.Visible = True
				_Label1_3.Visible = True
				_Label1_5.Visible = True
				_Label1_9.Visible = True
				lblMOMLINED5.Visible = True
				lblPTMOMADJPERCENTDK.Visible = True
				lblPTMOMADJRESULTDK.Visible = False
			End If
			' This panel is checked independently of the one above and reuses PTACalc for its own
			' product.
			If FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
				_Label2_0.Visible = True
				lblDADLINED5.Text = VB6.Format(GetSpecificField("DADLINED4MK"), "#0.00")
				If IsNumeric(GetSpecificField("PTDADADJPERCENTMK")) Then
					PTDADADJPERCENTMK.Text = VB6.Format(-(GetSpecificField("PTDADADJPERCENTMK")), "#0.0")
				Else : PTDADADJPERCENTMK.Text = CStr(0)
				End If

				If (IsNumeric(PTDADADJPERCENTMK.TextDisplay)) And _
						(IsNumeric(lblDADLINED5.Text)) Then
					PTACalc = Val(lblDADLINED5.Text) * (CDbl(PTDADADJPERCENTMK.TextDisplay) / 100)
					If PTACalc < 0 Then
						lblPTDADADJPERCENTMK.Text = "(" & VB6.Format(System.Math.Abs(PTACalc), "#0.00") & ")"
					Else : lblPTDADADJPERCENTMK.Text = VB6.Format(PTACalc, "#0.00")
					End If
				Else
					lblPTDADADJPERCENTMK.Text = "0.00"
				End If

				If Not IsNumeric(lblDADLINED5.Text) Then
					lblPTDADADJRESULTMK.Text = ""
				Else
					lblPTDADADJRESULTMK.Text = VB6.Format(CDbl(lblDADLINED5.Text) + PTACalc, "#0.00")
				End If

				PTDADADJPERCENTMK.Visible = True
				_Label1_2.Visible = True
				_Label1_4.Visible = True
				_Label1_8.Visible = True
				lblDADLINED5.Visible = True
				lblPTDADADJPERCENTMK.Visible = True
				lblPTDADADJRESULTMK.Visible = False
			End If
		End If
	End Sub

	''' <summary>
	''' Writes the on-screen percentages back with their sign flipped. It uses the same RESIDENTIAL
	''' and selector tests as Load, so only fields that Load filled are written. A non-numeric
	''' TextDisplay makes CDbl raise. This method has no handler, so the error reaches cmdOK_Click.
	''' </summary>
	Public Sub SetPTFieldsinKBS()
		Dim wkstring As String
		Dim wkstring2 As String

		wkstring = GetSpecificField("RESIDENTIAL")

		If wkstring = "M" Or wkstring = "F" Then
			wkstring = "PTADJPERCENT"
			' A displayed 10 is written as "-10", which matches the negation done on load.
			wkstring2 = CStr(CDbl(Me.PTADJPERCENT.TextDisplay) * -1)
			ResetFieldInF1Book(wkstring, wkstring2, True)
		Else
			If FrmMainWin99.EQUALTIMEDK.SelectedIndex = 1 Then
				wkstring2 = "PTMOMADJPERCENTDK"
				' Here wkstring2 holds the field name and wkstring the value. The call still
				' passes the name first.
				wkstring = CStr(CDbl(Me.PTMOMADJPERCENTDK.TextDisplay) * -1)
				ResetFieldInF1Book(wkstring2, wkstring, True)
			End If
			If FrmMainWin99.EQUALTIMEMK.SelectedIndex = 1 Then
				wkstring = "PTDADADJPERCENTMK"
				wkstring2 = CStr(CDbl(Me.PTDADADJPERCENTMK.TextDisplay) * -1)
				ResetFieldInF1Book(wkstring, wkstring2, True)
			End If
		End If
	End Sub

	''' <summary>
	''' Recomputes the single-parent adjustment on every edit so the labels follow the typed value.
	''' PTACalc starts at 0 on each call.
	''' </summary>
	Private Sub PTADJPERCENT_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PTADJPERCENT.Change
		Dim PTACalc As Double

		If (IsNumeric(PTADJPERCENT.TextDisplay)) And _
				(IsNumeric(lblLINED5.Text)) Then
			PTACalc = Val(lblLINED5.Text) * (Val(PTADJPERCENT.TextDisplay) / 100)
			If PTACalc < 0 Then
				lblPTADJPERCENT.Text = "(" & VB6.Format(System.Math.Abs(PTACalc), "#0.00") & ")"
			Else : lblPTADJPERCENT.Text = VB6.Format(PTACalc, "#0.00")
			End If
		Else
			lblPTADJPERCENT.Text = "0.00"
		End If

		If Not IsNumeric(lblLINED5.Text) Then
			lblADJRESULT.Text = ""
		Else
			lblADJRESULT.Text = VB6.Format(CDbl(lblLINED5.Text) + PTACalc, "#0.00")
		End If
	End Sub

	''' <summary>
	''' Cancel is copied and written back unchanged, so focus is never held. Over 30 and below 0
	''' only raise a message box, and non-numeric text raises nothing.
	''' </summary>
	Private Sub PTADJPERCENT_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles PTADJPERCENT.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		' vEntriesMax only feeds the message text. The comparisons use a literal 30, so the two
		' must be changed together.
		Dim vEntriesMax As String = "30"

		If IsNumeric(PTADJPERCENT.TextDisplay) Then
			If CDbl(PTADJPERCENT.TextDisplay) > 30 Then
				MsgBox("WARNING: A percentage > 30% is not in accordance with the guidelines", MsgBoxStyle.Question, "Invalid entry")
			ElseIf CDbl(PTADJPERCENT.TextDisplay) < 0 Then
				MsgBox("Enter number between 0 and " & vEntriesMax, MsgBoxStyle.Question, "Invalid entry")
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Same arithmetic as Load's father panel: 400.00 at 5% gives 20.00 and a result of 420.00.
	''' </summary>
	Private Sub PTDADADJPERCENTMK_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PTDADADJPERCENTMK.Change
		Dim PTACalc As Double

		If (IsNumeric(PTDADADJPERCENTMK.TextDisplay)) And _
				(IsNumeric(lblDADLINED5.Text)) Then
			PTACalc = Val(lblDADLINED5.Text) * (CDbl(PTDADADJPERCENTMK.TextDisplay) / 100)
			If PTACalc < 0 Then
				lblPTDADADJPERCENTMK.Text = "(" & VB6.Format(System.Math.Abs(PTACalc), "#0.00") & ")"
			Else : lblPTDADADJPERCENTMK.Text = VB6.Format(PTACalc, "#0.00")
			End If
		Else
			lblPTDADADJPERCENTMK.Text = "0.00"
		End If

		If Not IsNumeric(lblDADLINED5.Text) Then
			lblPTDADADJRESULTMK.Text = ""
		Else
			lblPTDADADJRESULTMK.Text = VB6.Format(CDbl(lblDADLINED5.Text) + PTACalc, "#0.00")
		End If
	End Sub

	Private Sub PTDADADJPERCENTMK_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles PTDADADJPERCENTMK.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim vEntriesMax As String = "30"

		If IsNumeric(PTDADADJPERCENTMK.TextDisplay) Then
			If CDbl(PTDADADJPERCENTMK.TextDisplay) > 30 Then
				MsgBox("WARNING: A percentage > 30% is not in accordance with the guidelines", MsgBoxStyle.Question, "Invalid entry")
			ElseIf CDbl(PTDADADJPERCENTMK.TextDisplay) < 0 Then
				MsgBox("Enter number between 0 and " & vEntriesMax, MsgBoxStyle.Question, "Invalid entry")
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Same arithmetic as Load's mother panel. A negative product is shown in parentheses without
	''' its sign.
	''' </summary>
	Private Sub PTMOMADJPERCENTDK_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PTMOMADJPERCENTDK.Change
		Dim PTACalc As Double

		If (IsNumeric(PTMOMADJPERCENTDK.TextDisplay)) And _
				(IsNumeric(lblMOMLINED5.Text)) Then
			PTACalc = Val(lblMOMLINED5.Text) * (CDbl(PTMOMADJPERCENTDK.TextDisplay) / 100)
			If PTACalc < 0 Then
				lblPTMOMADJPERCENTDK.Text = "(" & VB6.Format(System.Math.Abs(PTACalc), "#0.00") & ")"
			Else : lblPTMOMADJPERCENTDK.Text = VB6.Format(PTACalc, "#0.00")
			End If
		Else
			lblPTMOMADJPERCENTDK.Text = "0.00"
		End If

		If Not IsNumeric(lblMOMLINED5.Text) Then
			lblPTMOMADJRESULTDK.Text = ""
		Else
			lblPTMOMADJRESULTDK.Text = VB6.Format(CDbl(lblMOMLINED5.Text) + PTACalc, "#0.00")
		End If
	End Sub

	Private Sub PTMOMADJPERCENTDK_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles PTMOMADJPERCENTDK.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim vEntriesMax As String = "30"

		If IsNumeric(PTMOMADJPERCENTDK.TextDisplay) Then
			If CDbl(PTMOMADJPERCENTDK.TextDisplay) > 30 Then
				MsgBox("WARNING: A percentage > 30% is not in accordance with the guidelines", MsgBoxStyle.Question, "Invalid entry")
			ElseIf CDbl(PTMOMADJPERCENTDK.TextDisplay) < 0 Then
				MsgBox("Enter number between 0 and " & vEntriesMax, MsgBoxStyle.Question, "Invalid entry")
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' DialogResult OK is set only after SetPTFieldsinKBS returns without raising. An error jumps
	''' to Err_Handler before the form closes.
	''' </summary>
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		On Error GoTo Err_Handler
		SetPTFieldsinKBS()
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
		Exit Sub

Err_Handler:
		MsgBox(CStr(Err.Number) & ": " & Err.Description)
		' A failed save shows its error and the dialog stays open.
		Exit Sub
	End Sub

	''' <summary>
	''' Nothing is written back, so any edited percentages are discarded; values reach storage only
	''' through SetPTFieldsinKBS.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub
End Class
