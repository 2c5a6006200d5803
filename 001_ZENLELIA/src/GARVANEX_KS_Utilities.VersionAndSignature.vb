' Helpers for the main form FrmMainWin99 and the F1Book1 worksheet: checking a saved file's
' version header, setting e-signature text and signature-line borders, combining tax rates into
' maintenance percentages, blanking unused child rows and mirroring paired mother/father entries.
' Most routines read sheet values through GetSpecificField and write back through
' ResetFieldInF1Book, so the form and the sheet are updated together. SetSignatureLineFormat
' formats whatever F1Book1 currently has selected, so each caller must set F1Book1.Selection
' first. Option Compare Text makes every string "=" and "<>" comparison in this module
' case-insensitive.
Option Compare Text

Imports VCF150
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module GARVANEX_KS_Utilities
    ''' <summary>
    ''' Holds one Boolean flag per view or page (cover, mother/father pages, data, tax adjustments,
    ''' tax table); it carries no logic of its own.
    ''' </summary>
    Public Structure PRINTRANGEDEF
        Dim VIEWTAXADJUSTMOM As Boolean
        Dim VIEWTAXADJUSTDAD As Boolean
        Dim VIEWTAXADJUSTSHARED As Boolean
        Dim VIEWTAXADJUST As Boolean
        Dim VIEWCOVER As Boolean
        Dim VIEWMOMPAGE1 As Boolean
        Dim VIEWMOMPAGE2 As Boolean
        Dim VIEWDADPAGE1 As Boolean
        Dim VIEWDADPAGE2 As Boolean
        Dim VIEWPAGE1 As Boolean
        Dim VIEWPAGE2 As Boolean
        Dim VIEWDATA As Boolean
        Dim VIEWDATADIVIDED As Boolean
        Dim TAXTABLE As Boolean
    End Structure
    ''' <summary>
    ''' Reads the first two values of the file with Input. A first value of ACCINDX returns True at
    ''' once. A first value of "version" sends the first four characters of the second value to the
    ''' numeric test: "30.1.2" gives 30.1, above 29, so False, while "12.3" gives True. Any other
    ''' first value is first passed through Encrypt with the fixed key and the same test is applied.
    ''' A non-numeric version returns True, and any I/O error returns False.
    ''' </summary>
    Public Function VersionPriorToAO284(ByRef recentfilename As String) As Boolean
        '***********************************************************
        'AO-284 - This function checks if the recent file was created
        'before version 30 (prior to AO-284). If so, return true.
        '***********************************************************
        Dim val1 As String, val2 As String
        Dim fhandle As Integer
        Dim tempString As String
        writeLogItem("ENTERING VersionPriorToAO284 Module - filename = " & recentfilename, False)

        On Error GoTo errorhandler
        VersionPriorToAO284 = False
        writeLogItem("VersionPriorToAO284 Module - filename = " & recentfilename, False)
        ' Lets pending window messages run before the file is opened.
        Application.DoEvents()
        fhandle = FreeFile()
        ' A record length of -1 keeps the default, and the handle from FreeFile is also what the
        ' error handler closes.
        FileOpen(fhandle, recentfilename, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        ' Check if it is an essential file.
        Input(fhandle, val1)
        Input(fhandle, val2)
        ' The file is closed right after the two reads, so every later decision uses only val1 and
        ' val2.
        FileClose(fhandle)
        writeLogItem("VersionPriorToAO284 Module - appversion = " & val2, False)
        'check legacy version if "ACCINDX"
        If val1 = "ACCINDX" Then
            VersionPriorToAO284 = True
            Exit Function
        End If
        If LCase(val1) = "version" Then
            ' The IsNumeric guard keeps CDbl from raising; a version that is not a number counts
            ' as older. A value shorter than four characters is tested whole.
            If IsNumeric(Left(val2, 4)) Then
                If CDbl(Left(val2, 4)) > 29 Then
                    VersionPriorToAO284 = False
                Else
                    VersionPriorToAO284 = True
                End If
            Else
                VersionPriorToAO284 = True
            End If
        Else
            ' Both header values go through Encrypt with the third argument False. The result must
            ' read "version" before the second value is handled the same way.
            If LCase(Encrypt(val1, "m4!:PG&TYHN194dlbq", False)) = "version" Then
                tempString = Encrypt(val2, "m4!:PG&TYHN194dlbq", False)
                If IsNumeric(Left(tempString, 4)) Then
                    If CDbl(Left(tempString, 4)) > 29 Then
                        VersionPriorToAO284 = False
                    Else
                        VersionPriorToAO284 = True
                    End If
                Else
                    VersionPriorToAO284 = True
                End If
            Else
                VersionPriorToAO284 = True
            End If
        End If

        Exit Function
' Missing, unreadable or too-short files end here. The error is logged and False is returned, so
' callers treat the file as not older.
errorhandler:
        Dim ertemp As Integer
        ertemp = Err.Number
        writeLogItem("VersionPriorToAO284 Module - ERROR  = " & ertemp & " - " & ErrorToString(ertemp), False)
        If fhandle <> 0 Then FileClose(fhandle)
        VersionPriorToAO284 = False
    End Function
    ''' <summary>
    ''' Files reported older open the warning dialog modally. All other files, including files whose
    ''' check failed, reposition the parent labels instead.
    ''' </summary>
    Public Function DisplayAO284Warning(ByRef fname As String)
        If VersionPriorToAO284(fname) = True Then
            frmVersionWarning.ShowDialog()
        Else
            SetLabelsforOlderVersion()
        End If
    End Function
    ''' <summary>
    ''' The eFILE choice picks the text. Index 0 gives blanks, 1 gives PROPOSED, and 2 gives the
    ''' stored Esignature preference. When both FORWHO and ATTORNEYFOR are "court", the final case
    ''' puts the preference in the judge's field and leaves the party's blank. A True flag draws a
    ''' top border and False removes it, so a line shows only where the text is blank. For example,
    ''' index 1 puts PROPOSED on the A/B ranges without a line, while C/D keep blank text with a
    ''' line.
    ''' </summary>
    Public Sub SetEsignature()
        On Error Resume Next
        Dim esig As String
        Dim jsig As String = "   "
        Dim esigvalue As Boolean
        Dim jsigvalue As Boolean = True
        ' When no item is selected, no Case matches: esig stays Nothing and esigvalue False, so
        ' the A/B ranges lose their border.
        Select Case FrmMainWin99.cmbeFILE.SelectedIndex
            Case 0 'will produce blank signature line
                esig = "  "
                esigvalue = True
            Case 1 'proposed
                esig = "PROPOSED"
                esigvalue = False
            Case 2 'final
                If LCase(Trim(FrmMainWin99.FORWHO.Text)) = "court" And LCase(Trim(FrmMainWin99.ATTORNEYFOR.Text)) = "court" Then
                    esig = "   "
                    esigvalue = True
                    ' The default of two spaces trims to "", so a missing preference is treated
                    ' the same as an empty one.
                    jsig = GetSetting(CStr(Get_sVersion()), "Preferences", "Esignature", "  ")
                    If Trim(jsig) = "" Then
                        jsig = "   "
                        jsigvalue = True
                    Else
                        jsigvalue = False
                    End If
                Else
                    esig = GetSetting(CStr(Get_sVersion()), "Preferences", "Esignature", "  ")
                    If Trim(esig) = "" Then
                        esig = "   "
                        esigvalue = True
                    Else
                        esigvalue = False
                    End If
                End If
        End Select
        ResetFieldInF1Book("ESIGNATURE", esig, False)
        ResetFieldInF1Book("JUDGESESIGNATURE", jsig, False)
        ' The P1, P1MOM and P1DAD pages each have four ranges. A and B follow the party flag and C
        ' and D follow the judge flag. The selection must change before each call because
        ' SetSignatureLineFormat formats only the current selection.
        F1Book1.Selection = F1Book1.DefinedName("P1ESIGA")
        Call SetSignatureLineFormat(esigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1ESIGB")
        Call SetSignatureLineFormat(esigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1ESIGC")
        Call SetSignatureLineFormat(jsigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1ESIGD")
        Call SetSignatureLineFormat(jsigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1MOMESIGA")
        Call SetSignatureLineFormat(esigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1MOMESIGB")
        Call SetSignatureLineFormat(esigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1MOMESIGC")
        Call SetSignatureLineFormat(jsigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1MOMESIGD")
        Call SetSignatureLineFormat(jsigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1DADESIGA")
        Call SetSignatureLineFormat(esigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1DADESIGB")
        Call SetSignatureLineFormat(esigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1DADESIGC")
        Call SetSignatureLineFormat(jsigvalue)
        F1Book1.Selection = F1Book1.DefinedName("P1DADESIGD")
        Call SetSignatureLineFormat(jsigvalue)

    End Sub
    Public Sub ValidationOfChildrenInput()
        On Error GoTo Errorhandler
        Exit Sub
Errorhandler:

    End Sub
    ''' <summary>
    ''' Compares the stored PETITIONERLABEL sheet value with the father label's text. On a match,
    ''' the father label moves to the petitioner row with tab index 5 and the mother to the
    ''' respondent row with 7; otherwise they swap. Tab order thus follows the vertical order.
    ''' </summary>
    Public Sub SetLabelsforOlderVersion()
        'the form was updated to switch the positions of stacked petitioner and respondent
        'a legacy defined variable now stores whether mother was previously petitioner or respondent
        'this determines whether to switch the positions on load.
        On Error Resume Next
        Dim petstatus As String
        petstatus = GetSpecificField("PETITIONERLABEL")
        If Trim(UCase(petstatus)) = Trim(UCase(FrmMainWin99.FATHERLABEL.Text)) Then
            FrmMainWin99.FATHERLABEL.Top = FrmMainWin99.PETITIONER.Top
            FrmMainWin99.MOTHERLABEL.Top = FrmMainWin99.RESPONDENT.Top
            FrmMainWin99.FATHERLABEL.TabIndex = 5
            FrmMainWin99.MOTHERLABEL.TabIndex = 7

        Else
            FrmMainWin99.MOTHERLABEL.Top = FrmMainWin99.PETITIONER.Top
            FrmMainWin99.FATHERLABEL.Top = FrmMainWin99.RESPONDENT.Top
            FrmMainWin99.MOTHERLABEL.TabIndex = 5
            FrmMainWin99.FATHERLABEL.TabIndex = 7
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Returns False only when the father label sits exactly at the petitioner row's Top. Any other
    ''' position, or an error reading the controls, leaves the initial True.
    ''' </summary>
    Public Function IsMotherPetitioner() As Boolean
        'Mother is at the top if the labels were switched
        On Error GoTo L1
        IsMotherPetitioner = True
        ' Both sides use the same pixel-to-twip conversion, so this equals comparing the raw Top
        ' values.
        If VB6.PixelsToTwipsY(FrmMainWin99.FATHERLABEL.Top) = VB6.PixelsToTwipsY(FrmMainWin99.PETITIONER.Top) Then
            Return False
        End If
L0:
        Exit Function
L1:
        Resume L0
    End Function
    ''' <summary>
    ''' Builds a fresh cell format with only the top border set and applies it to F1Book1's current
    ''' selection. Errors are swallowed, and bStatus is read but never changed.
    ''' </summary>
    Public Sub SetSignatureLineFormat(ByRef bStatus As Boolean)
        '*****************************************************************************
        'This method sets the format of a visible signature line if the value is true,
        'otherwise set to blank signature line (no border)
        '*****************************************************************************
        On Error GoTo errorhandler
        Dim fmt As F1CellFormat
        fmt = F1Book1.CreateNewCellFormat()
        If bStatus = True Then
            fmt.BorderStyle(F1BorderConstants.F1BorderTop) = F1BorderStyleConstants.F1BorderStyleThin
        Else
            fmt.BorderStyle(F1BorderConstants.F1BorderTop) = F1BorderStyleConstants.F1BorderStyleNone
        End If
        F1Book1.SetCellFormat(fmt)
        Exit Sub
errorhandler:
    End Sub
    ''' <summary>
    ''' An argument of zero disables the CST menu and any other value enables it. The function
    ''' returns False on every path shown, and an error also leaves the menu disabled.
    ''' </summary>
    Public Function SetCSTLinkStatus(ByRef nAllowCSTLink As Integer) As Boolean
        On Error GoTo errorhandler
        SetCSTLinkStatus = False
        If nAllowCSTLink = 0 Then
            FrmMainWin99.mnuCST.Enabled = False
        Else
            FrmMainWin99.mnuCST.Enabled = True
        End If
        Exit Function
errorhandler:
        FrmMainWin99.mnuCST.Enabled = False
        SetCSTLinkStatus = False
    End Function
    ''' <summary>
    ''' An empty case name hides label 55 of the label1 array; a non-empty name is shown there with
    ''' a fixed prefix.
    ''' </summary>
    Public Function SetCSTCaseNameVisibility() As Boolean
        'displays the CST case name at the bottom
        Dim sCstCaseName As String
        sCstCaseName = GetCurrentCSTCaseName()

        If sCstCaseName <> "" Then
            FrmMainWin99.label1(55).Text = "Alvotra Online Case Name: " & sCstCaseName
            FrmMainWin99.label1(55).Visible = True
        Else
            FrmMainWin99.label1(55).Visible = False
        End If
    End Function
    ''' <summary>
    ''' For each margin rule set to index 1, reads the parent's KS marginal and federal tax rates
    ''' from the sheet as fractions, with non-numeric values counted as 0. The sum is shown on the
    ''' form as a percent and sent back to the sheet divided by 100. For example, 0.22 and 0.05 show
    ''' as 27 and the sheet receives 0.27.
    ''' </summary>
    Public Function UpdateMaintMargRates() As Boolean
        Dim sfedRateStr As String
        Dim sKSRateStr As String
        Dim sfield As String
        Dim dFedpct As Double
        Dim dKSpct As Double

        'for first run: combines KS and FED rates for margin and maint. calcs
        'and sets them in the control and sheet variable.

        'Father (labeled Dad in code)
        If FrmMainWin99.MAINTRULE.SelectedIndex = 1 Then
            'margin is used so set pctfield = Tax+disab
            'get KS rate and FED rate
            sfield = "DADSMARGTAXRATEKS"
            sKSRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sKSRateStr) Then
                sKSRateStr = "0"
            End If
            sfield = "DADFEDTAXRATE"
            sfedRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sfedRateStr) Then
                sfedRateStr = "0"
            End If
            'SET PCTFIELD IN DETAIL SHEET
            FrmMainWin99.MAINTRATEDAD.Text = CStr(CDbl(sfedRateStr) * 100 + CDbl(sKSRateStr) * 100)
            ' The sheet receives the control's TextDisplay value over 100 rather than the raw sum.
            ' The sheet therefore holds the fraction as the control presents it.
            ResetFieldInF1Book(FrmMainWin99.MAINTRATEDAD.Name, CStr(FrmMainWin99.MAINTRATEDAD.TextDisplay / 100), False)

            dKSpct = 0
            dFedpct = 0
            ' The main-rule branch disables both computed rate fields. Nothing here re-enables
            ' them when the rule is not 1, and the OTHMAINT branches leave their fields enabled.
            FrmMainWin99.MAINTRATEDAD.Enabled = False

            'Mother
            sfield = "MOMMARGTAXRATEKS"
            sKSRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sKSRateStr) Then
                sKSRateStr = "0"
            End If
            sfield = "MOMFEDTAXRATE"
            sfedRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sfedRateStr) Then
                sfedRateStr = "0"
            End If

            'SET PCTFIELD IN DETAIL SHEET
            FrmMainWin99.MAINTRATEMOM.Text = CStr(CDbl(sfedRateStr) * 100 + CDbl(sKSRateStr) * 100)
            sfield = FrmMainWin99.MAINTRATEMOM.Name
            sKSRateStr = CStr(FrmMainWin99.MAINTRATEMOM.TextDisplay / 100)
            ResetFieldInF1Book(sfield, sKSRateStr, False)
            FrmMainWin99.MAINTRATEMOM.Enabled = False
        End If

        'Mother's OTHMAINTRULEMOM
        If FrmMainWin99.OTHMAINTRULEMOM.SelectedIndex = 1 Then
            'margin is used so set pctfield = Tax+disab
            'get KS rate and FED rate
            dKSpct = 0
            dFedpct = 0
            sfield = "MOMMARGTAXRATEKS"
            sKSRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sKSRateStr) Then
                sKSRateStr = "0"
            End If
            sfield = "MOMFEDTAXRATE"
            sfedRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sfedRateStr) Then
                sfedRateStr = "0"
            End If

            'SET PCTFIELD IN DETAIL SHEET
            FrmMainWin99.OTHMAINTRATEMOM.Text = CStr(CDbl(sfedRateStr) * 100 + CDbl(sKSRateStr) * 100)
            sfield = FrmMainWin99.OTHMAINTRATEMOM.Name
            sKSRateStr = CStr(FrmMainWin99.OTHMAINTRATEMOM.TextDisplay / 100)
            ResetFieldInF1Book(sfield, sKSRateStr, False)
        End If
        'Father OTHMAINTRULEDAD
        If FrmMainWin99.OTHMAINTRULEDAD.SelectedIndex = 1 Then
            'margin is used so set pctfield = Tax+disab
            'get KS rate and FED rate
            dKSpct = 0
            dFedpct = 0
            sfield = "DADSMARGTAXRATEKS"
            sKSRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sKSRateStr) Then
                sKSRateStr = "0"
            End If
            sfield = "DADFEDTAXRATE"
            sfedRateStr = GetSpecificField(sfield)
            If Not IsNumeric(sfedRateStr) Then
                sfedRateStr = "0"
            End If

            'SET PCTFIELD IN DETAIL SHEET
            FrmMainWin99.OTHMAINTRATEDAD.Text = CStr(CDbl(sfedRateStr) * 100 + CDbl(sKSRateStr) * 100)
            sfield = FrmMainWin99.OTHMAINTRATEDAD.Name
            sKSRateStr = CStr(FrmMainWin99.OTHMAINTRATEDAD.TextDisplay / 100)
            ResetFieldInF1Book(sfield, sKSRateStr, False)
        End If
    End Function
    ''' <summary>
    ''' Checks child slots 1 to 6. A slot whose name is blank and whose birthdate is not a date is
    ''' treated as empty: claimed-by and past-18 are cleared, both daycare amounts become 0 and the
    ''' custodian becomes "2". A slot with only one of the two missing keeps its data.
    ''' </summary>
    Public Sub CheckInvalidChildDataInSpread()
        On Error GoTo L0
        Dim x As Integer
        Dim sfield As String
        Dim svalue As String
        Dim bName As Boolean
        For x = 1 To 6
            sfield = "CHILD" & x & "NAME"
            bName = (Trim(GetSpecificField(sfield)) = "")
            sfield = "CHILD" & x & "BIRTHDATE"
            ' Both conditions are required; a named child with a bad date is left untouched.
            If bName And Not IsDate(GetSpecificField(sfield)) Then
                sfield = "CHILD" & x & "CLAIMEDBY"
                svalue = ""
                ResetFieldInF1Book(sfield, svalue, False)
                sfield = "CHILD" & x & "PAST18"
                svalue = ""
                ResetFieldInF1Book(sfield, svalue, False)
                sfield = "CHILD" & x & "DAYCAREMOMAMT"
                svalue = "0"
                ResetFieldInF1Book(sfield, svalue, False)
                sfield = "CHILD" & x & "DAYCAREDADAMT"
                svalue = "0"
                ResetFieldInF1Book(sfield, svalue, False)
                sfield = "CHILD" & x & "CUSTODIAN"
                svalue = "2"
                ResetFieldInF1Book(sfield, svalue, False)
            End If
        Next x
        Exit Sub
L0:
        ' Any failing step skips to the next statement, so one bad field does not stop the
        ' remaining slots.
        Resume Next
    End Sub
    ''' <summary>
    ''' For each pair, the source field's number is negated into its partner, so a source of 150
    ''' becomes -150. A non-numeric source sets both fields to 0. The source side varies by pair:
    ''' MAINTTHISCASE, MOMVISITDK, DADVISITMK, DADVISIT, DADEPTA and the three TAXADJUST fields feed
    ''' their partners.
    ''' </summary>
    Public Sub RefreshOpposingEntries() 'Client Request:If an entry or change is made to an opposing mother/father value, the opposing parent values in the worksheet tabs should automatically update. 
        ' Records the last step reached; the Catch logs it. An exception ends the whole sub, so
        ' later pairs are not refreshed.
        Dim er As Integer = 0
        Try
            'Maint
            er = 1
            If IsNumeric(FrmMainWin99.MAINTTHISCASE.Text) Then
                FrmMainWin99.MOMMAINTTHISCASE.Text = CStr(CDbl(FrmMainWin99.MAINTTHISCASE.Text) * -1)
            Else
                FrmMainWin99.MAINTTHISCASE.Text = CStr(0)
                FrmMainWin99.MOMMAINTTHISCASE.Text = CStr(0)
            End If
            'visitation days
            er = 2
            If IsNumeric(FrmMainWin99.MOMVISITDK.Text) Then
                FrmMainWin99.DADVISITDK.Text = CStr(CDbl(FrmMainWin99.MOMVISITDK.Text) * -1)
            Else
                FrmMainWin99.MOMVISITDK.Text = CStr(0)
                FrmMainWin99.DADVISITDK.Text = CStr(0)
            End If
            er = 3
            If IsNumeric(FrmMainWin99.DADVISITMK.Text) Then
                FrmMainWin99.MOMVISITMK.Text = CStr(CDbl(FrmMainWin99.DADVISITMK.Text) * -1)
            Else
                FrmMainWin99.DADVISITMK.Text = CStr(0)
                FrmMainWin99.MOMVISITMK.Text = CStr(0)
            End If
            er = 4
            If IsNumeric(FrmMainWin99.DADVISIT.Text) Then
                FrmMainWin99.MOMVISIT.Text = CStr(CDbl(FrmMainWin99.DADVISIT.Text) * -1)
            Else
                FrmMainWin99.DADVISIT.Text = CStr(0)
                FrmMainWin99.MOMVISIT.Text = CStr(0)
            End If
            'add ons
            If IsNumeric(FrmMainWin99.DADEPTA.Text) Then
                FrmMainWin99.MOMEPTA.Text = CStr(CDbl(FrmMainWin99.DADEPTA.Text) * -1)
            Else
                FrmMainWin99.MOMEPTA.Text = CStr(0)
                FrmMainWin99.DADEPTA.Text = CStr(0)
            End If
            er = 5
            If IsNumeric(FrmMainWin99.TAXADJUSTMK.Text) Then
                FrmMainWin99.MOMTAXADJUSTMK.Text = CStr(CDbl(FrmMainWin99.TAXADJUSTMK.Text) * -1)
            Else
                FrmMainWin99.TAXADJUSTMK.Text = CStr(0)
                FrmMainWin99.MOMTAXADJUSTMK.Text = CStr(0)
            End If
            er = 6
            If IsNumeric(FrmMainWin99.TAXADJUST.Text) Then
                FrmMainWin99.MOMTAXADJUST.Text = CStr(CDbl(FrmMainWin99.TAXADJUST.Text) * -1)
            Else
                FrmMainWin99.TAXADJUST.Text = CStr(0)
                FrmMainWin99.MOMTAXADJUST.Text = CStr(0)
            End If
            er = 7
            If IsNumeric(FrmMainWin99.TAXADJUSTDK.Text) Then
                FrmMainWin99.MOMTAXADJUSTDK.Text = CStr(CDbl(FrmMainWin99.TAXADJUSTDK.Text) * -1)
            Else
                FrmMainWin99.TAXADJUSTDK.Text = CStr(0)
                FrmMainWin99.MOMTAXADJUSTDK.Text = CStr(0)
            End If
        Catch
            'mainly for overflow issues
            Call writeLogItem("Error in RefreshOpposingEntries - step:" & er, False)
        End Try
    End Sub
    ''' <summary>
    ''' Warns only while the MaintRuleWarning preference is 0, which is also its default, and
    ''' MAINTTHISCASE's text differs from its Tag. A preference above 0 turns the warning off.
    ''' </summary>
    Public Function ShowMaintenanceWarning() As Boolean
        ShowMaintenanceWarning = False
        'must change the tag value and set hte local value to True. For this, the MAINTTHISCASE is used.
        'maint rule warning defaults to 0. If greater than 0, don't display warning
        'get the value of maint this case and keep resetting tag to now value after the change. 
        'if the value of tag and maint this case are different...show warning true
        If CShort(GetSetting(CStr(Get_sVersion()), "Preferences", "MaintRuleWarning", CStr(0))) = 0 Then
            ' This function only reads Tag; the caller must store the current value in Tag, or the
            ' warning repeats on every call.
            If FrmMainWin99.MAINTTHISCASE.Text <> FrmMainWin99.MAINTTHISCASE.Tag Then
                ShowMaintenanceWarning = True
            End If
        End If
    End Function
    Public Sub SetTaxVersion()
        On Error GoTo errorhandler
        Exit Sub
errorhandler:

    End Sub

End Module
