' Implements a page setup dialog that edits print margins, a print scale or fit-to-page choice,
' and page header and footer text. On load it reads header and footer text through
' GARVANEX_KS_Utilities.GetSpecificField, and reads margins and print options from the VB settings
' store under the application name returned by Get_sVersion. The first two characters of gsVersion
' choose the default values. When the RESIDENTIAL field is "D", three option buttons each select
' one of three header/footer pairs, and Option1_CheckedChanged shows only the selected pair. OK
' validates the margins, writes the text and settings back, and closes the form; Cancel closes it
' without saving.
Option Strict Off
Option Explicit On

Friend Class frmPageSetup
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Colour values passed to ColorTranslator.FromOle in Option1_CheckedChanged: OPRED colours the
	''' selected option's caption and OPBLACK colours the other two.
	''' </summary>
	Const OPRED As Integer = &HC0
	Const OPBLACK As Integer = &H80000012
	
	Private Sub bCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bCancel.Click
		Me.Close()
	End Sub
	
	Private Sub bOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bOK.Click

        ' The comparisons are strict, so a top margin of exactly 1.6 passes and 1.7 is rejected.
        ' The first failing margin shows a message, takes focus, and stops the save before
        ' anything is written.
        If gtnTopMargin.TextDisplay > 1.6 Or gtnTopMargin.TextDisplay < 0 Then
            MsgBox("Top Margin cannot be more than 1.6 or less than 0", MsgBoxStyle.Information, "Top Margin")
            gtnTopMargin.Focus()
            Exit Sub
        End If
        If gtnBottomMargin.TextDisplay > 1 Or gtnBottomMargin.TextDisplay < 0 Then
            MsgBox("Bottom Margin cannot be more than 1 or less than 0", MsgBoxStyle.Information, "Bottom Margin")
            gtnBottomMargin.Focus()
            Exit Sub
        End If
        If gtnRightMargin.TextDisplay > 1.6 Or gtnRightMargin.TextDisplay < 0 Then
            MsgBox("Right Margin cannot be more than 1 or less than 0", MsgBoxStyle.Information, "Right Margin")
            gtnRightMargin.Focus()
            Exit Sub
        End If
        If gtnLeftMargin.TextDisplay > 1.6 Or gtnLeftMargin.TextDisplay < 0 Then
            MsgBox("Left Margin cannot be more than 1 or less than 0", MsgBoxStyle.Information, "Left Margin")
            gtnLeftMargin.Focus()
            Exit Sub
        End If
        Dim sVersion As String
        ' With RESIDENTIAL "D", all three pairs are saved: index 1 to the DK keys, index 2 to the
        ' MK keys and index 0 to the plain keys. Otherwise only the plain keys are written, and
        ' any stored DK/MK text stays as it was.
        If GARVANEX_KS_Utilities.GetSpecificField("RESIDENTIAL") = "D" Then
            GARVANEX_Utilities.SetValInDefName("FOOTERTEXTDK", PageFooter(1).Text)
            GARVANEX_Utilities.SetValInDefName("HEADERTEXTDK", PageHeader(1).Text)
            GARVANEX_Utilities.SetValInDefName("FOOTERTEXTMK", PageFooter(2).Text)
            GARVANEX_Utilities.SetValInDefName("HEADERTEXTMK", PageHeader(2).Text)
            GARVANEX_Utilities.SetValInDefName("FOOTERTEXT", PageFooter(0).Text)
            GARVANEX_Utilities.SetValInDefName("HEADERTEXT", PageHeader(0).Text)
        Else
            GARVANEX_Utilities.SetValInDefName("FOOTERTEXT", PageFooter(0).Text)
            GARVANEX_Utilities.SetValInDefName("HEADERTEXT", PageHeader(0).Text)
        End If
        ' The settings are stored under the application name from Get_sVersion, section
        ' "Preferences". frmPageSetup_Load reads these same six keys, so a key renamed here must
        ' also be renamed there.
        sVersion = GARVANEX_Utilities.Get_sVersion
        SaveSetting(sVersion, "Preferences", "BottomMargin", gtnBottomMargin.TextDisplay)
        SaveSetting(sVersion, "Preferences", "TopMargin", gtnTopMargin.TextDisplay)
        SaveSetting(sVersion, "Preferences", "RightMargin", gtnRightMargin.TextDisplay)
        SaveSetting(sVersion, "Preferences", "LeftMargin", gtnLeftMargin.TextDisplay)
        ' CheckState is written as its numeric value, for example "1" for Checked, which Load
        ' turns back into a state with CShort.
        SaveSetting(sVersion, "Preferences", "PrintToFit", Check1.CheckState)
        SaveSetting(sVersion, "Preferences", "PrintScale", gtnPrintScale.TextDisplay)
        Me.Close()

    End Sub
	''' <summary>
	''' Only the Checked state hides the scale field and its two labels. Unchecked and Indeterminate
	''' both fall to the Else branch and show them.
	''' </summary>
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
			' fit to page
			gtnPrintScale.Visible = False
			Label8.Visible = False
			Label9.Visible = False
		Else
			gtnPrintScale.Visible = True
			Label8.Visible = True
			Label9.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' Copies the header and footer of the selected option into all three pairs. The checks run
	''' from index 2 down to 0 and the first checked option wins. Each branch tests whether
	''' Option1(n).Checked equals True.
	''' </summary>
	Private Sub cmdApplyToAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyToAll.Click
		Dim sFoot As String
		Dim sHead As String
        Dim nChecked As Boolean

        nChecked = True
		
		If nChecked = Option1(2).Checked Then
			sHead = PageHeader(2).Text
			sFoot = PageFooter(2).Text
		ElseIf nChecked = Option1(1).Checked Then 
			sHead = PageHeader(1).Text
			sFoot = PageFooter(1).Text
		ElseIf nChecked = Option1(0).Checked Then 
			sHead = PageHeader(0).Text
			sFoot = PageFooter(0).Text
		End If
		
		PageHeader(2).Text = sHead
		PageFooter(2).Text = sFoot
		PageHeader(1).Text = sHead
		PageFooter(1).Text = sFoot
		PageHeader(0).Text = sHead
		PageFooter(0).Text = sFoot
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Resets the fields to defaults chosen by the gsVersion prefix. For example, a prefix of
        ' "KS" gives top and bottom margins of 1, left and right margins of 0.5, scale 400 and
        ' fit-to-page checked. Setting Check1 raises CheckStateChanged, which hides the scale
        ' field. These values are not saved until OK is pressed.
        If Microsoft.VisualBasic.Left(gsVersion, 2) = "KS" Then
            Check1.CheckState = System.Windows.Forms.CheckState.Checked
            gtnPrintScale.Text = 400
            gtnTopMargin.Text = 1
            gtnBottomMargin.Text = 1
            ' 1 * 0.5 evaluates to 0.5, and Option Strict Off lets this Double be converted
            ' implicitly to the Text string.
            gtnLeftMargin.Text = 1 * 0.5
            gtnRightMargin.Text = 1 * 0.5

        ElseIf Microsoft.VisualBasic.Left(gsVersion, 2) = "MO" Then
            Check1.CheckState = System.Windows.Forms.CheckState.Checked
            gtnPrintScale.Text = 400
            gtnTopMargin.Text = 1
            gtnBottomMargin.Text = 0.75
            gtnLeftMargin.Text = 1 * 0.75
            gtnRightMargin.Text = 1 * 0.75

        Else
            Check1.CheckState = System.Windows.Forms.CheckState.Checked
            gtnPrintScale.Text = 400
            gtnTopMargin.Text = 1
            gtnBottomMargin.Text = 1
            gtnLeftMargin.Text = 1
            gtnRightMargin.Text = 1

        End If
	End Sub
	
	Private Sub frmPageSetup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' In the "D" case, all six text boxes are hidden first, and Option1_CheckedChanged later
        ' makes visible only the pair that matches the checked option.
        If GARVANEX_KS_Utilities.GetSpecificField("RESIDENTIAL") = "D" Then
            Option1(1).Visible = True
            Option1(2).Visible = True
            Option1(0).Visible = True
            ' only show 3 rows if the option buttons are visible
            PageHeader(0).Visible = False
            PageHeader(2).Visible = False
            PageHeader(1).Visible = False

            PageFooter(0).Visible = False
            PageFooter(2).Visible = False
            PageFooter(1).Visible = False

            PageHeader(2).Text = GARVANEX_KS_Utilities.GetSpecificField("HEADERTEXTMK")
            PageHeader(1).Text = GARVANEX_KS_Utilities.GetSpecificField("HEADERTEXTDK")
            PageFooter(2).Text = GARVANEX_KS_Utilities.GetSpecificField("FOOTERTEXTMK")
            PageFooter(1).Text = GARVANEX_KS_Utilities.GetSpecificField("FOOTERTEXTDK")

            PageHeader(0).Text = GARVANEX_KS_Utilities.GetSpecificField("HEADERTEXT")
            PageFooter(0).Text = GARVANEX_KS_Utilities.GetSpecificField("FOOTERTEXT")
            cmdApplyToAll.Visible = True

            ' The handler is called directly with option 2 as the sender. It only acts if that
            ' option is already checked; in that case it colours the captions and shows the
            ' index-2 pair.
            Option1_CheckedChanged(Option1.Item(2), New System.EventArgs())
        Else
            Option1(1).Visible = False
            Option1(2).Visible = False
            Option1(0).Visible = False
            ' only show 3 rows if the option buttons are visible
            PageHeader(0).Visible = True
            PageHeader(2).Visible = False
            PageHeader(1).Visible = False

            PageFooter(0).Visible = True
            PageFooter(2).Visible = False
            PageFooter(1).Visible = False

            PageHeader(0).Text = GARVANEX_KS_Utilities.GetSpecificField("HEADERTEXT")
            PageFooter(0).Text = GARVANEX_KS_Utilities.GetSpecificField("FOOTERTEXT")
            cmdApplyToAll.Visible = False
        End If

        Dim sVersion As String
        sVersion = GARVANEX_Utilities.Get_sVersion
		' settings Name, Key, Value , default value

        If Microsoft.VisualBasic.Left(gsVersion, 2) = "KS" Then
            gtnBottomMargin.Text = GetSetting(sVersion, "Preferences", "BottomMargin", CStr(1))
            gtnTopMargin.Text = GetSetting(sVersion, "Preferences", "TopMargin", CStr(1.6))
            gtnRightMargin.Text = GetSetting(sVersion, "Preferences", "RightMargin", CStr(0.5))
            gtnLeftMargin.Text = GetSetting(sVersion, "Preferences", "LeftMargin", CStr(0.5))
            ' The stored text, or the default CStr(CheckState.Checked), is converted with CShort
            ' and then implicitly to a CheckState.
            Check1.CheckState = CShort(GetSetting(sVersion, "Preferences", "PrintToFit", CStr(CheckState.Checked)))
            gtnPrintScale.Text = GetSetting(sVersion, "Preferences", "PrintScale", CStr(400))
            ' The handler is called explicitly because CheckStateChanged is not raised when the
            ' loaded state equals the current one. The call keeps the visibility of the scale
            ' field in step with the checkbox.
            Check1_CheckStateChanged(Check1, New System.EventArgs())
        ElseIf Microsoft.VisualBasic.Left(gsVersion, 2) = "MO" Then
            gtnBottomMargin.Text = GetSetting(sVersion, "Preferences", "BottomMargin", CStr(0.75))
            gtnTopMargin.Text = GetSetting(sVersion, "Preferences", "TopMargin", CStr(1))
            gtnRightMargin.Text = GetSetting(sVersion, "Preferences", "RightMargin", CStr(0.75))
            gtnLeftMargin.Text = GetSetting(sVersion, "Preferences", "LeftMargin", CStr(0.75))
            Check1.CheckState = CShort(GetSetting(sVersion, "Preferences", "PrintToFit", CStr(CheckState.Checked)))
            gtnPrintScale.Text = GetSetting(sVersion, "Preferences", "PrintScale", CStr(400))
            Check1_CheckStateChanged(Check1, New System.EventArgs())
        Else
            gtnBottomMargin.Text = GetSetting(sVersion, "Preferences", "BottomMargin", CStr(1))
            gtnTopMargin.Text = GetSetting(sVersion, "Preferences", "TopMargin", CStr(1))
            gtnRightMargin.Text = GetSetting(sVersion, "Preferences", "RightMargin", CStr(1))
            gtnLeftMargin.Text = GetSetting(sVersion, "Preferences", "LeftMargin", CStr(1))
            Check1.CheckState = CShort(GetSetting(sVersion, "Preferences", "PrintToFit", CStr(CheckState.Checked)))
            gtnPrintScale.Text = GetSetting(sVersion, "Preferences", "PrintScale", CStr(400))
            Check1_CheckStateChanged(Check1, New System.EventArgs())
        End If

    End Sub

    'UPGRADE_WARNING: Event Option1.CheckedChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' eventSender is typed as Object, so .Checked resolves through late binding, which Option
        ' Strict Off allows. The handler fires for both the option being cleared and the one being
        ' set, and this test makes only the newly checked one do any work.
        If eventSender.Checked Then
            Dim Index As Short = Option1.GetIndex(eventSender)
            ' All three flags start False and at most one is set below. An index outside 0 to 2
            ' therefore leaves every flag False and hides all six text boxes.
            Dim bMomChecked, bDadChecked, bOutChecked As Boolean

            bMomChecked = False
            bDadChecked = False
            bOutChecked = False

            Select Case Index
                Case 0
                    ' Out
                    Option1.Item(0).ForeColor = System.Drawing.ColorTranslator.FromOle(OPRED)
                    Option1.Item(1).ForeColor = System.Drawing.ColorTranslator.FromOle(OPBLACK)
                    Option1.Item(2).ForeColor = System.Drawing.ColorTranslator.FromOle(OPBLACK)
                    bOutChecked = True
                Case 1
                    ' Dad
                    Option1.Item(0).ForeColor = System.Drawing.ColorTranslator.FromOle(OPBLACK)
                    Option1.Item(1).ForeColor = System.Drawing.ColorTranslator.FromOle(OPRED)
                    Option1.Item(2).ForeColor = System.Drawing.ColorTranslator.FromOle(OPBLACK)
                    bDadChecked = True
                Case 2
                    ' mom
                    Option1.Item(0).ForeColor = System.Drawing.ColorTranslator.FromOle(OPBLACK)
                    Option1.Item(1).ForeColor = System.Drawing.ColorTranslator.FromOle(OPBLACK)
                    Option1.Item(2).ForeColor = System.Drawing.ColorTranslator.FromOle(OPRED)
                    bMomChecked = True
            End Select
            ' Index 2 drives PageHeader(2) and PageFooter(2), and likewise for indexes 1 and 0.
            ' This matches the MK, DK and plain keys used in bOK_Click and Load.
            PageHeader(2).Visible = bMomChecked
            PageHeader(1).Visible = bDadChecked
            PageHeader(0).Visible = bOutChecked

            PageFooter(2).Visible = bMomChecked
            PageFooter(1).Visible = bDadChecked
            PageFooter(0).Visible = bOutChecked

        End If
    End Sub

    Private Sub AxSftMaskIE1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub AxSftMask1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
