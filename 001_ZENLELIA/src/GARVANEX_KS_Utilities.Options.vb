' Loads and saves the options dialog settings, moving them between the registry-backed preference
' calls, the frmOptions controls and the F1Book1 workbook. It also reads parenting-time values
' from a data file, reads named workbook cells and turns on tab stops for pages of the main
' window. GetPrefs and SvPrefs are a matched pair, so their encodings must stay in step: letter
' codes for the party, "True"/"False" strings for check boxes, and the percentage fee stored as a
' fraction. GetSpecificField is the shared path for workbook lookups used by SplitCustody and
' Set3Tabs, and it moves the workbook selection as a side effect. Option Compare Text makes every
' string comparison in this file case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports AxFPSpreadADO
Imports System.Security.Cryptography
Imports Alnonix
Imports System.Web
Imports System.IO
Imports NAudio
Imports RestSharp
Imports System.Runtime.InteropServices.Marshal
Partial Module GARVANEX_KS_Utilities
    ''' <summary>
    ''' Fills frmOptions from stored preferences. General settings come from getprefFromReg and case
    ''' settings from GetKSPrefs, both keyed by Get_sVersion(), and every value arrives through the
    ''' ByRef locals declared here.
    ''' </summary>
    Public Sub GetPrefs()
        Dim s As String = ""
        Dim tDef_Worksheet As String
        Dim tDef_Details As String
        Dim tDef_Cover As String
        Dim tdef_dir As String
        Dim tDef_Attorney As String = ""
        Dim tDef_stAddress As String = ""
        Dim tDef_Address2 As String = ""
        Dim tDef_City As String = ""
        Dim tDef_PhoneNo As String = ""
        ' The fee values are Object so they can start as "" and be replaced by the number 0 below,
        ' which lets the fee-type tests compare numbers.
        Dim tDef_DollarFee As Object = ""
        Dim tDef_MaxFee As Object = ""
        Dim tDef_Percentage As Object = ""
        Dim tMotherLabel As String = ""
        Dim tFatherLabel As String = ""
        Dim tDef_attyname As String = ""
        Dim tDef_SplashMain As String
        Dim tDef_Splashnewfam As String
        Dim tDef_SplashWhatsNew As String
        Dim tDef_MaintPercent As String
        Dim tDef_ApplyEnforcement As Integer
        Dim tDef_SetNLTZ As Integer
        Dim tAttEmail As String
        Dim tAttEsig As String
        getprefFromReg(Get_sVersion(), tDef_Worksheet, tDef_Details, tDef_Cover, tdef_dir, tDef_SplashMain, tDef_Splashnewfam, tDef_SplashWhatsNew, tAttEsig)
        Dim useJocoGuidelines As String
        GetKSPrefs(Get_sVersion(), s, tDef_Attorney, tDef_stAddress, tDef_Address2, tDef_City, tDef_PhoneNo, tDef_DollarFee,
                   tDef_MaxFee, tDef_Percentage, tMotherLabel, tFatherLabel, tDef_attyname, tDef_MaintPercent,
           tDef_ApplyEnforcement, tDef_SetNLTZ,
                   tAttEmail, useJocoGuidelines)
        ' The letter codes match those SvPrefs writes. With Option Compare Text a lower-case
        ' letter also matches, and an unknown or empty code leaves every option button as it was.
        Select Case s
            Case "M"
                frmOptions.Mother.Checked = True
            Case "F"
                frmOptions.Father.Checked = True
            Case "C"
                frmOptions.Court.Checked = True
            Case "A"
                frmOptions.Hearing.Checked = True
            Case "T"
                frmOptions.Trustee.Checked = True
            Case "S"
                frmOptions.SRS.Checked = True
        End Select
        ' Only the text True, in any case, checks the box. Anything else, including an empty
        ' value, unchecks it.
        If tDef_Worksheet = "True" Then
            frmOptions.Worksheet.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            frmOptions.Worksheet.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If tDef_Details = "True" Then
            frmOptions.Details.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            frmOptions.Details.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If tDef_Cover = "True" Then
            frmOptions.Cover.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            frmOptions.Cover.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        frmOptions.Attorney.Text = tDef_Attorney
        frmOptions.StAddress.Text = tDef_stAddress
        frmOptions.Address2.Text = tDef_Address2
        frmOptions.CityState.Text = tDef_City
        frmOptions.PhoneNo.Text = tDef_PhoneNo
        ' An empty stored fee becomes 0, so both the text box and the fee-type tests below see a
        ' number.
        If tDef_DollarFee = "" Then tDef_DollarFee = 0
        frmOptions.DOLLARAMOUNT.Text = tDef_DollarFee
        If tDef_MaxFee = "" Then tDef_MaxFee = 0
        frmOptions.MAXFEE.Text = tDef_MaxFee
        If tDef_Percentage = "" Then tDef_Percentage = 0
        'percentage convertion to percentage n PC
        frmOptions.PERCENTAGE.Text = Val((CStr(tDef_Percentage * 100)))
        ' A numeric maintenance percent is rounded to a whole number, so "20.6" becomes "21".
        ' Anything else falls back to "20", the same default that SvPrefs uses.
        If IsNumeric(tDef_MaintPercent) = True Then
            tDef_MaintPercent = CStr(CInt(tDef_MaintPercent))
        Else
            tDef_MaintPercent = "20"
        End If
        frmOptions.MAINTPERCENT.Text = tDef_MaintPercent
        frmOptions.EMAILADDRESS.Text = tAttEmail
        frmOptions.txteSignature.Text = tAttEsig

        ' Pending window messages are processed here, before the fee option button is chosen.
        System.Windows.Forms.Application.DoEvents()
        ' The first matching test wins (dollar/max/percentage). 0/0/0 selects NoTrustFee. 25/0/0
        ' selects DollarFee, and so does 0/50/0. 0/50/0.02 selects PercFee. A dollar fee together
        ' with a percentage, or any negative value, reaches the last branch.
        If tDef_DollarFee = 0 And tDef_MaxFee = 0 And tDef_Percentage = 0 Then
            frmOptions.NoTrustFee.Checked = True
        ElseIf tDef_DollarFee >= 0 And tDef_MaxFee >= 0 And tDef_Percentage = 0 Then
            'changed to handle both dollarfee and maxfee
            frmOptions.DollarFee.Checked = True
        ElseIf tDef_DollarFee = 0 And tDef_MaxFee >= 0 And tDef_Percentage >= 0 Then
            frmOptions.PercFee.Checked = True
        Else
            'default - will clear incorrect settings and take you to fees screen to re-enter
            frmOptions.NoTrustFee.Checked = True
        End If

        ' Trim and UCase let " Father " match. FATHER maps to list index 0 and SRS or DCF to index
        ' 1. Anything else, including an empty label, maps to index 2, with the stored text shown
        ' in the visible text box and kept in its Tag. The text box always receives the stored
        ' label because SvPrefs saves the label from that box, not from the list.
        Select Case Trim(UCase(tFatherLabel))
            Case "FATHER"
                'default, do nothing
                frmOptions.FATHERLABEL.SelectedIndex = 0
                frmOptions.txtFORFATHERUSE.Text = tFatherLabel
                frmOptions.txtFORFATHERUSE.Visible = False
            Case "SRS", "DCF"
                'set to Payee
                frmOptions.FATHERLABEL.SelectedIndex = 1
                frmOptions.txtFORFATHERUSE.Text = tFatherLabel
                frmOptions.txtFORFATHERUSE.Visible = False
            Case Else
                'set to other, put stored value into text box
                frmOptions.FATHERLABEL.SelectedIndex = 2
                frmOptions.txtFORFATHERUSE.Text = tFatherLabel
                frmOptions.txtFORFATHERUSE.Tag = tFatherLabel
                frmOptions.txtFORFATHERUSE.Visible = True
        End Select

        ' Same mapping as the father label; SvPrefs saves it back from txtFORMOTHERUSE.
        Select Case Trim(UCase(tMotherLabel))
            Case "MOTHER" 'default, do nothing
                frmOptions.MOTHERLABEL.SelectedIndex = 0
                frmOptions.txtFORMOTHERUSE.Text = tMotherLabel
                frmOptions.txtFORMOTHERUSE.Visible = False
            Case "SRS", "DCF" 'set to Payee
                frmOptions.MOTHERLABEL.SelectedIndex = 1
                frmOptions.txtFORMOTHERUSE.Text = tMotherLabel
                frmOptions.txtFORMOTHERUSE.Visible = False
            Case Else
                'set to other, put stored value into text box
                frmOptions.MOTHERLABEL.SelectedIndex = 2
                frmOptions.txtFORMOTHERUSE.Text = tMotherLabel
                frmOptions.txtFORMOTHERUSE.Tag = tMotherLabel
                frmOptions.txtFORMOTHERUSE.Visible = True
        End Select

        ' The Father and Mother option buttons take the stored labels as their captions.
        frmOptions.Father.Text = tFatherLabel
        frmOptions.Mother.Text = tMotherLabel
        frmOptions.ATTORNEYNAME.Text = tDef_attyname
        frmOptions.Def_directory.Text = tdef_dir
        ' The third splash box is read from the seventh getprefFromReg slot, which SvPrefs fills
        ' from this same box when it calls SavePrefToReg.
        If tDef_SplashMain = "True" Then
            frmOptions.ckShowSplash(0).CheckState = System.Windows.Forms.CheckState.Checked
        Else
            frmOptions.ckShowSplash(0).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If tDef_Splashnewfam = "True" Then
            frmOptions.ckShowSplash(1).CheckState = System.Windows.Forms.CheckState.Checked
        Else
            frmOptions.ckShowSplash(1).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If tDef_SplashWhatsNew = "True" Then
            frmOptions.ckShowSplash(2).CheckState = System.Windows.Forms.CheckState.Checked
        Else
            frmOptions.ckShowSplash(2).CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' Any nonzero stored value checks the box. SvPrefs stores the CheckState number, so
        ' Checked comes back as 1.
        If tDef_ApplyEnforcement = 0 Then
            frmOptions.chkApplyEnforcement.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            frmOptions.chkApplyEnforcement.CheckState = System.Windows.Forms.CheckState.Checked
        End If
        If tDef_SetNLTZ = 0 Then
            frmOptions.chkNLTZ.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            frmOptions.chkNLTZ.CheckState = System.Windows.Forms.CheckState.Checked
        End If
        If useJocoGuidelines = 0 Then
            frmOptions.chkUseJocoGuidelines.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            frmOptions.chkUseJocoGuidelines.CheckState = System.Windows.Forms.CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' Reads a file of key/value fields and picks out the two average percentages and the schedule
    ''' type. It returns True when the file exists and is read without error, even if no key is
    ''' present. In that case both percentages stay "0" and nSchedType stays 0.
    ''' </summary>
    Public Function GetPTDataFromFile(ByRef fname As String, ByRef sMOMPercent As String, ByRef sDADPercent As String,
                                      ByRef nSchedType As Integer) As Boolean
        Dim data As String
        Dim data2 As String
        Dim ptfile As Short
        On Error GoTo LoadError

        GetPTDataFromFile = False
        nSchedType = 0 'default to no type

        If Dir(fname) <> "" Then
            'File Op code borrowed from the sub LOADNEWFAMILY in module GARVANEX_KS_UTILITIES
            'set the variables needed
            GetPTDataFromFile = True
            sMOMPercent = "0"
            sDADPercent = "0"
            'find the next available file number
            ptfile = FreeFile()
            FileOpen(ptfile, fname, OpenMode.Input)

            ' Each pass reads two fields, a key and its value. The loop stops early only after
            ' reading a percentage key when the other percentage and the schedule type are already
            ' set; if SCHEDULETYPE comes last, the file is read to its end. A non-numeric value is
            ' ignored for a percentage and resets nSchedType to 0.
            Do While Not EOF(ptfile)
                Input(ptfile, data)
                Input(ptfile, data2)
                If data = "AVGPERCENTMOM" Then
                    If IsNumeric(data2) Then sMOMPercent = data2
                    If (sDADPercent <> "0") And (nSchedType <> 0) Then
                        Exit Do
                    End If
                ElseIf data = "AVGPERCENTDAD" Then
                    If IsNumeric(data2) Then sDADPercent = data2
                    If (sMOMPercent <> "0") And (nSchedType <> 0) Then
                        Exit Do
                    End If

                ElseIf data = "SCHEDULETYPE" Then
                    If IsNumeric(data2) Then
                        nSchedType = CInt(data2)
                    Else
                        nSchedType = 0
                    End If
                End If
            Loop

            FileClose(ptfile)
        Else
            ' A missing file returns False with both percentages at "0" and nSchedType at 0.
            writeLogItem("GetPTDataFromFile -- error- file " & fname & " could not be found", False)
            sMOMPercent = "0"
            sDADPercent = "0"
        End If

        Exit Function

' A read error, such as reading past the end when the file has an odd number of fields, closes the
' file, logs the error number and text, and returns False with both percentages reset. nSchedType
' keeps whatever value was read before the error.
LoadError:

        GetPTDataFromFile = False
        FileClose(ptfile)
        writeLogItem("GetPTDataFromFile - error - " & Err().Number & " - " & Err().Description, False)
        sMOMPercent = "0"
        sDADPercent = "0"

    End Function
    ''' <summary>
    ''' Returns the text of the workbook cell with the given defined name by selecting it first,
    ''' which leaves the workbook's selection on that cell. An unknown name or any other error
    ''' returns DBNull.Value instead of text.
    ''' </summary>
    Public Function GetSpecificField(ByRef sFieldName As String)
        On Error GoTo NoRangeHere
        F1Book1.Selection = F1Book1.DefinedName(sFieldName)
        GetSpecificField = F1Book1.CtlText
        Exit Function
NoRangeHere:
        GetSpecificField = System.DBNull.Value
    End Function

    ''' <summary>
    ''' Returns True only when the RESIDENTIAL cell reads D. Any failure in the lookup or the
    ''' comparison leaves False. Both paths reach the label and fall through to the end.
    ''' </summary>
    Public Function SplitCustody() As Object
        SplitCustody = False
        On Error GoTo WARPED
        If GetSpecificField("RESIDENTIAL") = "D" Then SplitCustody = True
WARPED:
    End Function

    ''' <summary>
    ''' Reads every control in frmOptions, converts the values to their stored forms, writes them to
    ''' the workbook and the registry, and then refreshes labels. Because of On Error Resume Next, a
    ''' failing step is skipped and the later saves still run, possibly with that variable left
    ''' empty.
    ''' </summary>
    Public Sub SvPrefs()
        On Error Resume Next
        Dim ddefaults As Object
        Dim dCFirm As String
        Dim dCAddress2, dCStAddress, tAttEsig As String
        Dim dCCityState As String

        Dim tdef_Cover, tdef_Details As String
        Dim tdef_Worksheet As String
        Dim tForWho As String
        Dim tdef_MaintPercent As String
        Dim tfees As String
        Dim tfees2 As String
        Dim tfees3 As String
        Dim tAttyname As String
        Dim tDefDir As String

        Dim tShowMain As String
        Dim tShowNew As String
        Dim tPrintAsOneFile As String
        Dim tMotherLabel, tFatherLabel As String
        Dim tphon As String


        ' The first checked button wins. If none is checked, tForWho stays Nothing.
        If frmOptions.Mother.Checked Then
            tForWho = "M"
        ElseIf frmOptions.Father.Checked Then
            tForWho = "F"
        ElseIf frmOptions.Court.Checked Then
            tForWho = "C"
        ElseIf frmOptions.Trustee.Checked Then
            tForWho = "T"
        ElseIf frmOptions.Hearing.Checked Then
            tForWho = "A"
        ElseIf frmOptions.SRS.Checked Then
            tForWho = "S"
        End If

        ' An indeterminate box is saved as "False".
        If frmOptions.Worksheet.CheckState = System.Windows.Forms.CheckState.Checked Then
            tdef_Worksheet = "True"
        Else
            tdef_Worksheet = "False"
        End If
        If frmOptions.Details.CheckState = System.Windows.Forms.CheckState.Checked Then
            tdef_Details = "True"
        Else
            tdef_Details = "False"
        End If
        If frmOptions.Cover.CheckState = System.Windows.Forms.CheckState.Checked Then
            tdef_Cover = "True"
        Else
            tdef_Cover = "False"
        End If

        dCFirm = frmOptions.Attorney.Text  'ATTORNEY NAME
        dCStAddress = frmOptions.StAddress.Text 'ADDRESS
        dCAddress2 = frmOptions.Address2.Text
        dCCityState = frmOptions.CityState.Text 'CITY STATE
        ' The phone box is masked, and its display text equals the empty mask when nothing was
        ' typed. That case is saved as an empty string.
        If Trim(frmOptions.PhoneNo.TextDisplay) <> "(   )    -" Then
            tphon = frmOptions.PhoneNo.TextDisplay
        Else
            tphon = ""
        End If 'PHONE


        ' The three fee strings hold the dollar amount, the maximum fee and the percentage. Only
        ' the chosen fee type keeps its values; the others are saved as "0". The percentage is
        ' saved as a fraction, so 15 becomes "0.15", which GetPrefs multiplies back by 100. If no
        ' fee button is checked, all three stay Nothing.
        If frmOptions.NoTrustFee.Checked Then
            tfees = "0"
            tfees2 = "0"
            tfees3 = "0"
        ElseIf frmOptions.DollarFee.Checked Then
            'added trust fee, commiting it to percentage removed the
            'requirement to have both items populated
            tfees = frmOptions.DOLLARAMOUNT.TextDisplay
            tfees2 = "0"
            tfees3 = "0"
        ElseIf frmOptions.PercFee.Checked Then
            tfees = "0"
            tfees2 = frmOptions.MAXFEE.TextDisplay
            tfees3 = CStr(CDbl(frmOptions.PERCENTAGE.TextDisplay) / 100)
        End If
        ' The labels are taken from the text boxes, which GetPrefs fills for every list choice.
        tMotherLabel = frmOptions.txtFORMOTHERUSE.Text
        tFatherLabel = frmOptions.txtFORFATHERUSE.Text
        tAttyname = frmOptions.ATTORNEYNAME.Text
        tDefDir = frmOptions.Def_directory.Text

        If frmOptions.ckShowSplash.Item(0).CheckState = System.Windows.Forms.CheckState.Checked Then
            tShowMain = "True"
        Else
            tShowMain = "False"
        End If
        If frmOptions.ckShowSplash.Item(1).CheckState = System.Windows.Forms.CheckState.Checked Then
            tShowNew = "True"
        Else
            tShowNew = "False"
        End If
        ' The third splash box is saved in the slot named for printing as one file, and GetPrefs
        ' reads it back from the same position.
        If frmOptions.ckShowSplash.Item(2).CheckState = System.Windows.Forms.CheckState.Checked Then
            tPrintAsOneFile = "True"
        Else
            tPrintAsOneFile = "False"
        End If

        ' CInt rounds a half to the even whole number, so "20.5" is saved as 20 and "21.5" as 22.
        Dim tmPercent As String
        If IsNumeric(frmOptions.MAINTPERCENT.Text) = True Then
            tmPercent = frmOptions.MAINTPERCENT.Text
        Else
            tmPercent = "20"
        End If
        ' The text is rounded to a whole number before scaling. For example, "20.6" becomes 21,
        ' then "0.21" for the worksheet, and tdef_MaintPercent becomes "21" for the case prefs.
        tmPercent = CStr(CInt(tmPercent) / 100)
        tdef_MaintPercent = CStr(CDbl(tmPercent) * 100)

        ' The fraction is written straight into the workbook's MAINTPERCENT cell, while the
        ' registry receives the whole-number form.
        F1Book1.Selection = F1Book1.DefinedName("MAINTPERCENT")
        F1Book1.CtlText = tmPercent
        If (ddefaults.ListIndex = -1) Then
            ddefaults.ListIndex = 0
            System.Windows.Forms.Application.DoEvents()
        End If

        Dim tDef_SetNLTZ As Integer
        Dim tDef_ApplyEnforcement As Integer
        ' CheckState is stored as its number: 0 unchecked, 1 checked, 2 indeterminate. GetPrefs
        ' treats any nonzero value as checked.
        tDef_ApplyEnforcement = frmOptions.chkApplyEnforcement.CheckState
        tDef_SetNLTZ = frmOptions.chkNLTZ.CheckState
        Dim tAttEmail As String = frmOptions.EMAILADDRESS.Text
        tAttEsig = frmOptions.txteSignature.Text
        ' Always 0 from this dialog, so SavePrefToF1Book leaves the workbook's Modified flag set.
        Dim nClearModified As Integer = 0
        ' The same party, address, fee, label and contact values go to both the workbook and the
        ' case registry prefs, while display settings go to SavePrefToReg. The e-signature goes to
        ' the workbook and to SavePrefToReg, but not to SaveKSPrefToReg. ReFreshLabels runs only
        ' after every save.
        SavePrefToF1Book(tForWho, dCFirm, dCStAddress, dCAddress2, dCCityState, tphon, tfees, tfees2, tfees3, tMotherLabel,
                         tFatherLabel,  tAttyname, nClearModified, tDef_ApplyEnforcement, tDef_SetNLTZ, tAttEmail, tAttEsig)
        SaveKSPrefToReg(tForWho, dCFirm, dCStAddress, dCAddress2, dCCityState, tphon, tfees, tfees2, tfees3, tMotherLabel, tFatherLabel,
                        tAttyname, tdef_MaintPercent, tDef_ApplyEnforcement, tDef_SetNLTZ, tAttEmail)
        SavePrefToReg(tdef_Worksheet, tdef_Details, tdef_Cover, tDefDir, tShowMain, tShowNew, tPrintAsOneFile, tAttEsig)
        ReFreshLabels()
    End Sub

    ''' <summary>
    ''' Turns on tab stops for the first page of FrmMainWin99 and puts focus on the court name
    ''' field. It never clears a tab stop, so stops set for other pages stay as they were.
    ''' </summary>
    Sub Set0Tabs()
        FrmMainWin99.ATTORNEYFOR.TabStop = True
        FrmMainWin99.COURTNAME.TabStop = True
        FrmMainWin99.COURTLINE2.TabStop = True
        FrmMainWin99.CAPTIONLINE1.TabStop = True
        FrmMainWin99.CASENO.TabStop = True
        FrmMainWin99.COURTNO.TabStop = True
        FrmMainWin99.RESPONDENT.TabStop = True
        FrmMainWin99.PETITIONER.TabStop = True
        FrmMainWin99.FORWHO.TabStop = True
        FrmMainWin99.bNextPage.TabStop = True
        FrmMainWin99.USETODAY.TabStop = True
        FrmMainWin99.ASOFDATE.TabStop = True

        ' Puts the caret at the start of the ATTORNEYFOR text.
        FrmMainWin99.ATTORNEYFOR.SelectionStart = 0
        FrmMainWin99.MOTHERLABEL.TabStop = True
        FrmMainWin99.FATHERLABEL.TabStop = True
        FrmMainWin99.cmbeFILE.TabStop = True
        FrmMainWin99.COURTNAME.Focus()
    End Sub
    ''' <summary>
    ''' Makes no tab-stop changes for the second page.
    ''' </summary>
    Sub Set1Tabs()
    End Sub
    ''' <summary>
    ''' Turns on tab stops for both parents' income fields and the page navigation, then focuses
    ''' PERIOD.
    ''' </summary>
    Sub Set2Tabs()
        FrmMainWin99.PERIOD.TabStop = True
        FrmMainWin99.MOMFILESAS.TabStop = True
        FrmMainWin99.MOMWAGES.TabStop = True
        FrmMainWin99.MOMOTHINCOME.TabStop = True
        FrmMainWin99.MOMBUSEXP.TabStop = True
        FrmMainWin99.MOMSSEGROSS.TabStop = True

        FrmMainWin99.DADFILESAS.TabStop = True
        FrmMainWin99.DADWAGES.TabStop = True
        FrmMainWin99.DADBUSEXP.TabStop = True
        FrmMainWin99.DADSSEGROSS.TabStop = True
        FrmMainWin99.DADOTHINCOME.TabStop = True
        FrmMainWin99.EXTENDEDINC.TabStop = True

        FrmMainWin99.bNextPage.TabStop = True
        FrmMainWin99.MOMAGI.TabStop = True
        FrmMainWin99.DADAGI.TabStop = True

        FrmMainWin99.PERIOD.Focus()
    End Sub
    ''' <summary>
    ''' Turns on tab stops for the third page, choosing the insurance and visit fields by custody
    ''' type, then focuses MOMOTHCS.
    ''' </summary>
    Sub Set3Tabs()

        FrmMainWin99.MOMOTHCS.TabStop = True
        FrmMainWin99.DADOTHCS.TabStop = True
        FrmMainWin99.MAINTTHISCASE.TabStop = True
        FrmMainWin99.MOMOTHMAINT.TabStop = True
        FrmMainWin99.DADOTHMAINT.TabStop = True

        FrmMainWin99.COLADJST.TabStop = True
        FrmMainWin99.DADSTATE.TabStop = True

        FrmMainWin99.MOMSTATE.TabStop = True
        FrmMainWin99.bNextPage.TabStop = True

        'TABS THROUGH FIRST COLUMN
        FrmMainWin99.cmdParenTime.TabStop = True
        ' This is the same D test that SplitCustody makes. D enables the MK and DK variants of the
        ' insurance and visit fields; any other value enables the single-field variants. There is
        ' no error handler here, unlike in SplitCustody.
        If GetSpecificField("RESIDENTIAL") = "D" Then
            FrmMainWin99.MOMMEDINSMK.TabStop = True
            FrmMainWin99.DADMEDINSMK.TabStop = True
            FrmMainWin99.MOMMEDINSDK.TabStop = True
            FrmMainWin99.DADMEDINSDK.TabStop = True
            FrmMainWin99.DADVISITMK.TabStop = True
            FrmMainWin99.MOMVISITDK.TabStop = True
        Else
            FrmMainWin99.MOMMEDINS.TabStop = True
            FrmMainWin99.DADMEDINS.TabStop = True
            FrmMainWin99.DADVISIT.TabStop = True
        End If

        FrmMainWin99.MOMOTHCS.Focus()
    End Sub
End Module
