' Lets the user view and edit stored preferences: preparer details, who the report is prepared
' for, trust fee style, party labels, maintenance percent and display toggles. On load, GetPrefs
' fills the controls and per-user VB registry settings set the rest. In an evaluation install, the
' contact fields are blanked and most controls are disabled. The recall button copies the previous
' version year's stored preferences into the same controls without saving them. OK runs SvPrefs,
' pushes the party labels and maintenance wording to FrmMainWin99, writes several registry values
' and may update the default file, while the party-label combo boxes and their text boxes share a
' custom label through each text box's Tag.
Option Strict Off
Option Explicit On
Imports GARVANEX_KS_Utilities
Imports GARVANEX_Utilities
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmOptions
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Selecting all text on entry means typing replaces the old value; StAddress, Attorney and
	''' CityState do the same using their own text length.
	''' </summary>
	Private Sub Address2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Address2.Enter
        With Address2
            Dim length As Integer

            .SelectionStart = 0
            length = Len(Address2.Text)
            .SelectionLength = length
        End With
	End Sub

    Private Sub Attorney_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Attorney.Enter
        With Attorney
            Dim length As Integer

            .SelectionStart = 0
            length = Len(Attorney.Text)
            .SelectionLength = length
        End With
    End Sub
    Private Sub CityState_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CityState.Enter
        With CityState
            Dim length As Integer

            .SelectionStart = 0
            length = Len(CityState.Text)
            .SelectionLength = length
        End With
    End Sub


    ''' <summary>
    ''' Closes without calling SvPrefs or writing any registry value, so edits made on the form are
    ''' dropped.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
          Me.Close()
    End Sub

    Private Sub cmdGetPrevYearSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetPrevYearSettings.Click
        ' Any runtime error below ends at RollBack instead of propagating to the caller.
        On Error GoTo RollBack
        Dim iResponse As Integer
        Dim XX, YY As String
        Dim sVersionYear As String
        Dim sVersion As String = GARVANEX_Utilities.Get_sVersion
        Dim sQuery As String
        ' Key for the previous year is the first two characters of the version plus the last two
        ' minus one, padded to two digits. A version such as AB24 gives AB23, and AB10 gives AB09.
        sQuery = Microsoft.VisualBasic.Left(sVersion, 2) & Format(CInt(Microsoft.VisualBasic.Right(sVersion, 2)) - 1, "00")
        ' The n/a default comes back when no InstallType exists under that key, which is taken to
        ' mean there is no stored profile for the prior year.
        If EVTADOREgSettings.GetBSSetting(sQuery, "Preferences", "InstallType", "n/a") = "n/a" Then
            MsgBox("There are no settings in your profile from last year.", 64, "Recall Options")
            Exit Sub
        End If

        ' Style 36 is a question icon with Yes and No buttons; anything but Yes cancels before any
        ' control is changed.
        iResponse = MsgBox("Are you sure you want to overwrite all of the option settings with those from last year?", 36, "Recall Options")

        If iResponse <> MsgBoxResult.Yes Then
            MsgBox("Action canceled", 0, "Recall Options")
            Exit Sub
        End If

        ' Rebuilds the same prior-year key as sQuery but pads by hand: last two digits 05 give 4,
        ' which is padded to 04.
        XX = Microsoft.VisualBasic.Left(sVersion, 2)
        sVersionYear = Microsoft.VisualBasic.Right(sVersion, 2)
        YY = CStr(CInt(sVersionYear) - 1)
        If Len(YY) = 1 Then
            YY = "0" & YY
        End If

        Dim sPrepareFor As String
        Dim sFirmName As String
        Dim sStreetAddress As String
        Dim sAddress2 As String
        Dim sCityState As String
        Dim sPhone As String
        Dim sDollarAmount As String
        Dim sMaxFee As String
        Dim sPercentage As String
        Dim sMotherLabel As String
        Dim sFatherLabel As String
        Dim sAttorneyName As String
        Dim sMaintPercent As String
        Dim iApplyEnforcement As Integer
        Dim iNLTZ As Integer
        Dim sEmailAddress As String
        Dim sMaintUseJoco As String

        Dim sWorksheet As String
        Dim sDetails As String
        Dim sCover As String
        Dim sSavePath As String
        Dim sShowSplash As String
        Dim sApplyToPrevious As String
        Dim sPrintAsOneFile As String
        Dim sESignature As String

        ' The values read here are only placed into this form's controls below, and the user is
        ' then told to review them and click SAVE.
        getKSPrefs(XX & YY, sPrepareFor, sFirmName, sStreetAddress, sAddress2, sCityState, sPhone, sDollarAmount, sMaxFee, sPercentage, sMotherLabel, sFatherLabel, sAttorneyName, sMaintPercent, iApplyEnforcement, iNLTZ, sEmailAddress, sMaintUseJoco)

        GARVANEX_Utilities.getprefFromReg(XX & YY, sWorksheet, sDetails, sCover, sSavePath, sShowSplash, sApplyToPrevious, sPrintAsOneFile, sESignature)

        ' Codes M, F, C, A, T and S each pick one prepared-for radio button; any other code leaves
        ' the current choice as it is.
        If sPrepareFor = "M" Then
            Mother.Checked = True
        ElseIf sPrepareFor = "F" Then
            Father.Checked = True
        ElseIf sPrepareFor = "C" Then
            Court.Checked = True
        ElseIf sPrepareFor = "A" Then
            Hearing.Checked = True
        ElseIf sPrepareFor = "T" Then
            Trustee.Checked = True
        ElseIf sPrepareFor = "S" Then
            SRS.Checked = True
        End If

        ' Stored booleans are compared with the text True, so any other text unchecks the box.
        If sWorksheet = "True" Then
            Me.Worksheet.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Worksheet.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If sDetails = "True" Then
            Me.Details.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Details.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If sCover = "True" Then
            Me.Cover.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Cover.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        Me.Attorney.Text = sFirmName
        Me.StAddress.Text = sStreetAddress
        Me.Address2.Text = sAddress2
        Me.CityState.Text = sCityState
        Me.PhoneNo.Text = sPhone

        ' Empty fee values become 0 so that the CDbl calls further down do not fail on them.
        If sDollarAmount = "" Then
            sDollarAmount = CStr(0)
        End If
        DOLLARAMOUNT.Text = sDollarAmount
        If sMaxFee = "" Then
            sMaxFee = CStr(0)
        End If
        MAXFEE.Text = sMaxFee

        If sPercentage = "" Then
            sPercentage = CStr(0)
        End If
        ' Percentage is stored as a fraction and shown as a whole percent, so 0.05 becomes 5.
        PERCENTAGE.Text = CStr(Val(CStr(CDbl(sPercentage) * 100)))

        ' A numeric maintenance percent is rounded to an integer by CInt, so 20.4 becomes 20;
        ' anything non-numeric falls back to 20.
        If IsNumeric(sMaintPercent) Then
            sMaintPercent = CStr(CInt(sMaintPercent))
        Else
            sMaintPercent = "20"
        End If

        MAINTPERCENT.Text = sMaintPercent

        EMAILADDRESS.Text = sEmailAddress
        txteSignature.Text = sESignature

        ' Lets pending window messages run before the fee radio button is chosen.
        System.Windows.Forms.Application.DoEvents()

        ' Picks the fee style from the three amounts. All zero gives NoTrustFee, and a dollar
        ' amount with zero percentage (25, 0, 0) gives DollarFee. Zero dollars with a percentage
        ' (0, 100, 0.05) gives PercFee. A dollar amount together with a percentage, or any
        ' negative value, falls to NoTrustFee.
        If CDbl(sDollarAmount) = 0 And CDbl(sMaxFee) = 0 And CDbl(sPercentage) = 0 Then
            NoTrustFee.Checked = True
        ElseIf CDbl(sDollarAmount) >= 0 And CDbl(sMaxFee) >= 0 And CDbl(sPercentage) = 0 Then
            DollarFee.Checked = True
        ElseIf CDbl(sDollarAmount) = 0 And CDbl(sMaxFee) >= 0 And CDbl(sPercentage) >= 0 Then
            PercFee.Checked = True
        Else
            NoTrustFee.Checked = True
        End If

        ' Setting SelectedIndex raises FATHERLABEL_SelectedIndexChanged when the index changes,
        ' which writes Father, DCF or the old Tag into the text box. The assignment after it then
        ' puts the recalled label back. Labels other than Father, SRS and DCF go to the custom
        ' entry, and Tag keeps them for later reselection.
        Select Case Trim(UCase(sFatherLabel))
            Case "FATHER"
                FATHERLABEL.SelectedIndex = 0
                txtFORFATHERUSE.Text = sFatherLabel
                txtFORFATHERUSE.Visible = False
            Case "SRS", "DCF"
                FATHERLABEL.SelectedIndex = 1
                txtFORFATHERUSE.Text = sFatherLabel
                txtFORFATHERUSE.Visible = False
            Case Else
                FATHERLABEL.SelectedIndex = 2
                txtFORFATHERUSE.Text = sFatherLabel
                txtFORFATHERUSE.Tag = sFatherLabel
                txtFORFATHERUSE.Visible = True
        End Select

        ' Same mapping as the father label, driving the MOTHERLABEL handlers and
        ' txtFORMOTHERUSE.Tag.
        Select Case Trim(UCase(sMotherLabel))
            Case "MOTHER"
                MOTHERLABEL.SelectedIndex = 0
                txtFORMOTHERUSE.Text = sMotherLabel
                txtFORMOTHERUSE.Visible = False
            Case "SRS", "DCF"
                MOTHERLABEL.SelectedIndex = 1
                txtFORMOTHERUSE.Text = sMotherLabel
                txtFORMOTHERUSE.Visible = False
            Case Else
                MOTHERLABEL.SelectedIndex = 2
                txtFORMOTHERUSE.Text = sMotherLabel
                txtFORMOTHERUSE.Tag = sMotherLabel
                txtFORMOTHERUSE.Visible = True
        End Select

        ' The prepared-for radio buttons take the recalled party labels as their captions.
        Father.Text = sFatherLabel
        Mother.Text = sMotherLabel
        ATTORNEYNAME.Text = sAttorneyName
        Me.Def_directory.Text = sSavePath

        ' ckShowSplash is a control array: index 0 holds the splash setting, 1 the
        ' apply-to-previous setting and 2 print-as-one-file.
        If sShowSplash = "True" Then
            ckShowSplash(0).CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ckShowSplash(0).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If sApplyToPrevious = "True" Then
            ckShowSplash(1).CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ckShowSplash(1).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If sPrintAsOneFile = "True" Then
            ckShowSplash(2).CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ckShowSplash(2).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' Enforcement and NLTZ flags are stored as integers; any nonzero value checks the box.
        If iApplyEnforcement = 0 Then
            Me.chkApplyEnforcement.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Me.chkApplyEnforcement.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        If iNLTZ = 0 Then
            Me.chkNLTZ.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Me.chkNLTZ.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        ' The JoCo option is always cleared after a recall; the value read into sMaintUseJoco is not used.
        Me.chkUseJocoGuidelines.CheckState = System.Windows.Forms.CheckState.Unchecked
        MsgBox("Done! Review the settings and click SAVE", MsgBoxStyle.Information, "Recall Options")

        Exit Sub
' Any runtime error above lands here and is shown. Controls set before the error keep their
' recalled values, and the "Done" box is never shown.
RollBack:
        MsgBox("The settings from last year could not all be recalled: " & Err.Description, MsgBoxStyle.Exclamation, "Recall Options")

    End Sub

    ''' <summary>
    ''' SvPrefs runs first. Then the main window gets the party labels from the text boxes, which
    ''' hold Father, DCF or the custom label depending on the combo choice.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        SvPrefs()

        FrmMainWin99.FATHERLABEL.Text = Me.txtFORFATHERUSE.Text
        FrmMainWin99.MOTHERLABEL.Text = Me.txtFORMOTHERUSE.Text
        RefreshPartyLabels()
        Dim lField As String
        Dim MaintPct As String
        lField = "RESIDENTIAL"
        SetCUSTODIALDisplay(CStr(GetSpecificField(lField)))
        'US 19397 Maintenance percent change for calculation.
        lField = "MAINTPERCENT"
        ' The stored MAINTPERCENT field is a fraction, so 0.2 becomes 20 for the caption. A
        ' non-numeric value is shown as 20, and the field is reset to 0.2 so the two agree.
        MaintPct = CStr(GetSpecificField(lField))
        If (IsNumeric(MaintPct)) Then
            MaintPct = CStr(CDbl(MaintPct) * 100)
        Else
            MaintPct = "20"
            lField = "MAINTPERCENT"

            ResetFieldInF1Book(lField, "0.2", False)
        End If

        ' The JoCo choice is written to the MAINTUSEJOCO field as 0 or -1 and decides the caption
        ' and two labels on FrmMainWin99. Unchecked with MaintPct 25, the caption reads 25%
        ' Maintenance Amount = .
        If (Me.chkUseJocoGuidelines.CheckState = System.Windows.Forms.CheckState.Unchecked) Then
            lField = "MAINTUSEJOCO"
            Call ResetFieldInF1Book(lField, "0", False)
            FrmMainWin99.Label22.Visible = False
            FrmMainWin99.Label23.Visible = False
            FrmMainWin99.Label32(28).Text = "       Suggestion>>>         " & VB6.Format(MaintPct, "#0") & "% Maintenance Amount  = "
        Else
            FrmMainWin99.Label32(28).Text = "       Suggestion>>>         JoCo Maintenance Amount  = "
            lField = "MAINTUSEJOCO"
            Call ResetFieldInF1Book(lField, "-1", False)
            FrmMainWin99.Label22.Visible = True
            FrmMainWin99.Label23.Visible = True

        End If

        SetEsignature()

        ' Registry values use CInt of CheckState, so checked is stored as 1 and unchecked as 0,
        ' unlike the -1 written to the field above.
        SaveSetting(Get_sVersion(), "Preferences", "MAINTUSEJOCO", CStr(CInt(Me.chkUseJocoGuidelines.CheckState)))
        SaveSetting(Get_sVersion(), "Preferences", "PrintFilenameinFooter", CStr(cmbPrintFileInFooter.SelectedIndex))
        SaveSetting(Get_sVersion(), "Preferences", "LabelWarning", CStr(CInt(Me.chkLabelWarning.CheckState)))
        SaveSetting(Get_sVersion(), "Preferences", "MaintRuleWarning", CStr(CInt(Me.chkMaintWarning.CheckState)))
        SaveSetting(Get_sVersion(), "Preferences", "InformOnSave", CStr(CInt(Me.ckWarnOnSave.CheckState)))


        ' Style 36 again asks Yes or No; the default file changes only on Yes.
        If MsgBox("Do you want to update your default file with these changes?", 36, "Update Default File?") = MsgBoxResult.Yes Then
            UpdateDefFileWithPrefs()
        End If

        Me.Close()
        System.Windows.Forms.Application.DoEvents()
        gRepaintOff = True
        gRepaintOff = False
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        ' The caption is refreshed from gbAUTOSAVE after the modal dialog closes, so it shows the
        ' flag's value at that moment.
        frmAutosave.ShowDialog()
        Command1.Text = If(gbAUTOSAVE, "AutoSave is ON", "AutoSave is OFF")

    End Sub

    ''' <summary>
    ''' Selects a fixed 10 characters rather than the text length, so typing replaces the amount.
    ''' </summary>
    Private Sub DollarAmount_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DOLLARAMOUNT.Enter
        DOLLARAMOUNT.SelStart = 0
        DOLLARAMOUNT.SelLength = 10
    End Sub


    ''' <summary>
    ''' Only digits 0 to 9 (ASCII 48 to 57), the period (46) and Backspace (8) get through; setting
    ''' keyAscii to 0 drops any other key.
    ''' </summary>
    Private Sub DollarAmount_KeyPressEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxSftMaskLib70._ISftMaskEvents_KeyPressEvent) Handles DOLLARAMOUNT.KeyPressEvent

        If (eventArgs.keyAscii <= 47 Or eventArgs.keyAscii >= 58) And eventArgs.keyAscii <> 46 Then
            If eventArgs.keyAscii <> 8 Then
                eventArgs.keyAscii = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' A non-numeric amount shows an exclamation message (style 48) and sends focus back to the
    ''' field.
    ''' </summary>
    Private Sub DollarAmount_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DOLLARAMOUNT.Leave
        Dim iResult As Short
        If Not IsNumeric(Me.DOLLARAMOUNT.Text) Then
            iResult = MsgBox("Dollar Fee is not a valid number", CInt("0" & "48"), "Invalid entry")
            Me.DOLLARAMOUNT.Focus()
        End If
    End Sub


    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set, so the work
    ''' is done only when this button becomes checked.
    ''' </summary>
    Private Sub DollarFee_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DollarFee.CheckedChanged
        If eventSender.Checked Then
            ' An error in the display changes jumps to the empty error label, and the handler ends
            ' silently.
            On Error GoTo DollarFee_CheckedChanged_Error

            ' Dollar fee shows just the amount field; maximum fee and percentage stay hidden along
            ' with their labels.
            DOLLARAMOUNT.Visible = True
            MAXFEE.Visible = False
            Label2.Visible = False
            PERCENTAGE.Visible = False
            Label13.Visible = False
            DOLLARAMOUNT.SelStart = 0
            DOLLARAMOUNT.SelLength = 9

        End If
        GoTo DollarFee_CheckedChanged_Exit
DollarFee_CheckedChanged_Error:

DollarFee_CheckedChanged_Exit:

    End Sub


    ''' <summary>
    ''' Does the same as the SelectedIndexChanged handler below, so either event keeps the text box
    ''' in step with the combo choice. Index 0 and 1 put fixed labels in a hidden box. Index 2
    ''' restores the custom label from Tag, shows the box and moves focus to it.
    ''' </summary>
    Private Sub FATHERLABEL_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FATHERLABEL.TextChanged
        If FATHERLABEL.SelectedIndex = 0 Then
            Me.txtFORFATHERUSE.Text = "Father"
            Me.txtFORFATHERUSE.Visible = False
        End If

        If FATHERLABEL.SelectedIndex = 1 Then
            Me.txtFORFATHERUSE.Text = "DCF"
            Me.txtFORFATHERUSE.Visible = False
        End If

        If FATHERLABEL.SelectedIndex = 2 Then
            Me.txtFORFATHERUSE.Text = Me.txtFORFATHERUSE.Tag
            Me.txtFORFATHERUSE.Visible = True
            If Me.txtFORFATHERUSE.Visible Then
                Me.txtFORFATHERUSE.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs whenever the index changes, including when code sets it during recall.
    ''' </summary>
    Private Sub FATHERLABEL_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FATHERLABEL.SelectedIndexChanged
        If FATHERLABEL.SelectedIndex = 0 Then
            Me.txtFORFATHERUSE.Text = "Father"
            Me.txtFORFATHERUSE.Visible = False
        End If

        If FATHERLABEL.SelectedIndex = 1 Then
            Me.txtFORFATHERUSE.Text = "DCF"
            Me.txtFORFATHERUSE.Visible = False
        End If

        If FATHERLABEL.SelectedIndex = 2 Then
            Me.txtFORFATHERUSE.Text = Me.txtFORFATHERUSE.Tag
            Me.txtFORFATHERUSE.Visible = True
            If Me.txtFORFATHERUSE.Visible Then
                Me.txtFORFATHERUSE.Focus()
            End If
        End If

    End Sub


    ''' <summary>
    ''' In an evaluation install the load code disables ATTORNEYNAME, so focus is left where it is.
    ''' </summary>
    Private Sub frmOptions_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If ATTORNEYNAME.Enabled Then
            ATTORNEYNAME.Focus()
        End If
    End Sub

    Private Sub frmOptions_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

    Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strAppPath, strHelpFile As String
        Dim iResponse As Short
        Dim x As String = GARVANEX_Utilities.Get_sVersion
        ' The caption year is 20 followed by the version's last two digits.
        Me.Text = "Kansas Child Support Calculator 20" + Microsoft.VisualBasic.Right(x, 2)

        ' The stored preferences are filled in first, so the evaluation clearing below stays.
        GetPrefs()
        If gsInstallType = "EVALUATION" Then
            StAddress.Text = ""
            Address2.Text = ""
            CityState.Text = ""
            PhoneNo.Text = ""
            ATTORNEYNAME.Text = ""
            StAddress.Enabled = False
            Address2.Enabled = False
            CityState.Enabled = False
            PhoneNo.Enabled = False
            Reset_Renamed.Enabled = False
            Attorney.Enabled = False
            ATTORNEYNAME.Enabled = False
            Attorney.Text = "Prepared with an unlicensed copy of the Alvotra Calculator"
            ckShowSplash(0).Enabled = False
            ckShowSplash(1).Enabled = False
            ckShowSplash(2).Enabled = False
            Command1.Enabled = False
            cmdGetPrevYearSettings.Enabled = False
            CheckBox1.Enabled = False
            chkMaintWarning.Enabled = False
        End If

        ' Disables recall when no prior-year profile exists, using the same key rule and n/a check
        ' as the recall button.
        Dim y As String = GARVANEX_Utilities.Get_sVersion
        Dim SQuery As String = Microsoft.VisualBasic.Left(y, 2) & Format(CInt(Microsoft.VisualBasic.Right(y, 2)) - 1, "00")
        If EVTADOREgSettings.GetBSSetting(SQuery, "Preferences", "InstallType", "n/a") = "n/a" Then
            cmdGetPrevYearSettings.Enabled = False
        End If

        System.Windows.Forms.Application.DoEvents()

        ' Both sides are converted to twips with the same functions, so this is a plain size
        ' check. If the form is wider or taller than the primary screen, it is maximized after a
        ' notice.
        If VB6.PixelsToTwipsX(CDbl(Screen.PrimaryScreen.Bounds.Width)) < VB6.PixelsToTwipsX(Me.Width) Or VB6.PixelsToTwipsY(CDbl(Screen.PrimaryScreen.Bounds.Height)) < VB6.PixelsToTwipsY(Me.Height) Then
            iResponse = MsgBox("Screen width or height is less than window, changing window scale.", 0, "maxing it out")
            Me.WindowState = FormWindowState.Maximized
        End If

        strAppPath = EVTADOREgSettings.GetAppPath()
        ' Help file name is the application path, the version string and the letter w with a .chm
        ' extension, so version AB24 gives AB24w.chm in that folder.
        strHelpFile = strAppPath & x & "w" & ".chm"
        HelpProvider1.HelpNamespace = strHelpFile


        ' Missing registry values default to 0, which picks the first footer option and leaves
        ' both warning boxes unchecked.
        Me.cmbPrintFileInFooter.SelectedIndex = CInt(GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "PrintFilenameinFooter", CStr(0)))
        Me.chkLabelWarning.CheckState = CShort(GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "LabelWarning", CStr(0)))
        Me.chkMaintWarning.CheckState = CShort(GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "MaintRuleWarning", CStr(0)))
        If gbAUTOSAVE = True Then
            Me.Command1.Text = "AutoSave is ON"
        Else
            Me.Command1.Text = "AutoSave is OFF"
        End If

        ' ResizerSet 0 means resizing is on (box checked) and 1 means off, matching what
        ' CheckBox1_CheckedChanged writes. If this assignment changes the box's Checked state,
        ' that handler runs too.
        If CDbl(GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "ResizerSet", CStr(0))) = 0 Then
            Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        Me.ckWarnOnSave.CheckState = CShort(GetSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "InformOnSave", CStr(0)))
    End Sub


    Private Sub Option1_Click()

    End Sub


    Private Sub GTMaskNum1_Click()

    End Sub


    ''' <summary>
    ''' Mirrors the FATHERLABEL handlers for the mother label, with Mother as the index 0 text.
    ''' </summary>
    Private Sub MOTHERLABEL_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MOTHERLABEL.TextChanged
        If MOTHERLABEL.SelectedIndex = 0 Then
            Me.txtFORMOTHERUSE.Text = "Mother"
            Me.txtFORMOTHERUSE.Visible = False
        End If

        If MOTHERLABEL.SelectedIndex = 1 Then
            Me.txtFORMOTHERUSE.Text = "DCF"
            Me.txtFORMOTHERUSE.Visible = False
        End If

        If MOTHERLABEL.SelectedIndex = 2 Then
            Me.txtFORMOTHERUSE.Text = Me.txtFORMOTHERUSE.Tag
            Me.txtFORMOTHERUSE.Visible = True
            If Me.txtFORMOTHERUSE.Visible Then
                Me.txtFORMOTHERUSE.Focus()
            End If
        End If
    End Sub
    Private Sub MOTHERLABEL_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MOTHERLABEL.SelectedIndexChanged
        If MOTHERLABEL.SelectedIndex = 0 Then
            Me.txtFORMOTHERUSE.Text = "Mother"
            Me.txtFORMOTHERUSE.Visible = False
        End If

        If MOTHERLABEL.SelectedIndex = 1 Then
            Me.txtFORMOTHERUSE.Text = "DCF"
            Me.txtFORMOTHERUSE.Visible = False
        End If

        If MOTHERLABEL.SelectedIndex = 2 Then
            Me.txtFORMOTHERUSE.Text = Me.txtFORMOTHERUSE.Tag
            Me.txtFORMOTHERUSE.Visible = True
            If Me.txtFORMOTHERUSE.Visible Then
                Me.txtFORMOTHERUSE.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Selects a fixed 10 characters, as in the dollar amount field.
    ''' </summary>
    Private Sub MaxFee_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MAXFEE.Enter
        MAXFEE.SelStart = 0
        MAXFEE.SelLength = 10
    End Sub


    ''' <summary>
    ''' Same key filter as the dollar amount: digits, period and Backspace only.
    ''' </summary>
    Private Sub MaxFee_KeyPressEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxSftMaskLib70._ISftMaskEvents_KeyPressEvent) Handles MAXFEE.KeyPressEvent

        If (eventArgs.keyAscii <= 47 Or eventArgs.keyAscii >= 58) And eventArgs.keyAscii <> 46 Then
            If eventArgs.keyAscii <> 8 Then
                eventArgs.keyAscii = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' Validates on exit: non-numeric text returns focus with a message. Otherwise CInt rounds the
    ''' value, so 0.4 and 0.5 count as zero and warn, while 0.6 becomes 1 and does not.
    ''' </summary>
    Private Sub MaxFee_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MAXFEE.Leave
        Dim iResult As Short

        If Not IsNumeric(Me.MAXFEE.Text) Then
            iResult = MsgBox("Maximum Fee is not a valid number", CInt("0" & "48"), "Invalid entry")
            Me.MAXFEE.Focus()
        Else
            If CInt(Me.MAXFEE.Text) = 0 Then
                MsgBox("WARNING: A Maximum Enforcement Fee of ZERO will always generate an Enforcement Fee of ZERO!", CInt("0" & "48"), "Warning")
            End If
        End If

    End Sub
    ''' <summary>
    ''' The exit menu takes the same path as Cancel.
    ''' </summary>
    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
          cmdCancel_Click(cmdCancel, New System.EventArgs())
    End Sub

    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click

    End Sub

    ''' <summary>
    ''' The save-and-exit menu runs the full OK path, including its prompts.
    ''' </summary>
    Public Sub MnuSaveExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSaveExit.Click
          cmdOK_Click(cmdOK, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' No trust fee hides every fee field and both fee labels.
    ''' </summary>
    Private Sub NoTrustFee_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NoTrustFee.CheckedChanged
        If eventSender.Checked Then
            DOLLARAMOUNT.Visible = False
            PERCENTAGE.Visible = False
            MAXFEE.Visible = False
            Label2.Visible = False
            Label13.Visible = False

        End If
    End Sub


    Private Sub Percentage_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PERCENTAGE.Enter
        PERCENTAGE.SelStart = 0
        PERCENTAGE.SelLength = 6
    End Sub


    ''' <summary>
    ''' Same digit, period and Backspace filter as the other fee fields.
    ''' </summary>
    Private Sub Percentage_KeyPressEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxSftMaskLib70._ISftMaskEvents_KeyPressEvent) Handles PERCENTAGE.KeyPressEvent

        If (eventArgs.keyAscii <= 47 Or eventArgs.keyAscii >= 58) And eventArgs.keyAscii <> 46 Then
            If eventArgs.keyAscii <> 8 Then
                eventArgs.keyAscii = 0
            End If
        End If
    End Sub


    Private Sub Percentage_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PERCENTAGE.Leave

    End Sub


    ''' <summary>
    ''' Percentage fee shows the percentage and maximum fee fields with their labels and hides the
    ''' dollar amount. Errors end the handler silently, as in DollarFee_CheckedChanged.
    ''' </summary>
    Private Sub PercFee_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PercFee.CheckedChanged
        If eventSender.Checked Then
            On Error GoTo PercFee_CheckedChanged_Error

            DOLLARAMOUNT.Visible = False
            MAXFEE.Visible = True
            Label2.Visible = True
            PERCENTAGE.Visible = True
            Label13.Visible = True
            PERCENTAGE.SelStart = 0
            PERCENTAGE.SelLength = 5

        End If
        GoTo PercFee_CheckedChanged_Exit
PercFee_CheckedChanged_Error:

PercFee_CheckedChanged_Exit:

    End Sub


    ''' <summary>
    ''' Selects the whole phone number so typing replaces it.
    ''' </summary>
    Private Sub PhoneNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PhoneNo.Enter
        PhoneNo.SelStart = 0
        PhoneNo.SelLength = Len(PhoneNo.Text)
    End Sub


    ''' <summary>
    ''' Opens frmDef_Dir modally; this button is disabled in an evaluation install.
    ''' </summary>
    Private Sub Reset_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Reset_Renamed.Click
        frmDef_Dir.ShowDialog()
    End Sub


    Private Sub StAddress_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StAddress.Enter
        With StAddress
            Dim length As Integer

            .SelectionStart = 0
            length = Len(StAddress.Text)
            .SelectionLength = length
        End With
    End Sub
    ''' <summary>
    ''' Saving the typed text in Tag lets the custom label come back when index 2 is chosen again
    ''' after switching to Father or DCF.
    ''' </summary>
    Private Sub txtFORFATHERUSE_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFORFATHERUSE.Leave
        Me.txtFORFATHERUSE.Tag = Me.txtFORFATHERUSE.Text
    End Sub
    Private Sub txtFORMOTHERUSE_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFORMOTHERUSE.Leave
        Me.txtFORMOTHERUSE.Tag = Me.txtFORMOTHERUSE.Text
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    Private Sub mnuHelpTopics_Click(sender As Object, e As EventArgs) Handles mnuHelpTopics.Click

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The keys removed are the window position, size, state and ResizerSet. The program then
        ' ends through Exit_The_System, as the prompt warns.
        If MsgBox("The program will close if you continue. Continue?", 36, "Continue?") = MsgBoxResult.Yes Then
            ' DeleteSetting raises an error for a key never saved; the other keys still go.
            On Error Resume Next
            DeleteSetting(Get_sVersion(), "Preferences", "Left")
            DeleteSetting(Get_sVersion(), "Preferences", "Top")
            DeleteSetting(Get_sVersion(), "Preferences", "Width")
            DeleteSetting(Get_sVersion(), "Preferences", "Height")
            DeleteSetting(Get_sVersion(), "Preferences", "WindowState")
            DeleteSetting(Get_sVersion(), "Preferences", "ResizerSet")
            Exit_The_System(0)
        End If
    End Sub


    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click
        ' Opens a fixed online PDF with the open verb, passing this form's handle; a launch
        ' failure is ignored.
        On Error Resume Next
        ShellEx("https://www.kscourts.org/KSCourts/media/KsCourts/Child%20Support%20Guidelines/Court-Trustee-Contact-List.pdf", 10, "", "", "open", Me.Handle.ToInt32)
    End Sub

    ''' <summary>
    ''' Unchecking asks for confirmation. Yes stores ResizerSet 1. No stores 0 and re-checks the
    ''' box, which runs this handler again and stores 0 once more. Checking stores 0.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Dim lResponse As Long
            lResponse = MsgBox("Are you CERTAIN you want to turn off resizing?", 36, "Resizer")
            If lResponse = MsgBoxResult.Yes Then
                SaveSetting(Get_sVersion(), "Preferences", "ResizerSet", "1")


            Else
                SaveSetting(Get_sVersion(), "Preferences", "ResizerSet", "0")
                CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked

            End If
        Else
            SaveSetting(Get_sVersion(), "Preferences", "ResizerSet", "0")

        End If
    End Sub
End Class
