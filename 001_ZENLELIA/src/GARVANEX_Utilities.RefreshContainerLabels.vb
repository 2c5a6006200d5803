' Refreshes the text of one form control from named cells in the F1Book1 spreadsheet. The
' control's type and name pick the defined name to read and the display format to use. When the
' version prefix matches gcTEXAS, amounts show two decimals; otherwise they show whole numbers.
' Most branches move F1Book1.Selection to a named cell and then read CtlText or Number, so the
' sheet's selection changes as a side effect. After any control, including one that matches no
' case, set_vals_in_sup_obligation runs. An error is logged and execution resumes at the statement
' after the one that failed.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module GARVANEX_Utilities

    ''' <summary>
    ''' Sets oLControl.Text for Label, AxSftMask and Button controls whose names appear below;
    ''' controls with other types or names keep their text.
    ''' </summary>
    Public Sub RefreshContainerLabels(oLControl As Control)
        Dim DisplayGTNLabel As AxSftMaskArray
        ' Because the handler ends in Resume Next, a failing line is skipped and the rest of the
        ' method still runs, including the final set_vals_in_sup_obligation call.
        On Error GoTo errhandler
        Dim sFieldName As String
        Dim TX As AxSftMaskLib70.AxSftMask
        Dim tex As Boolean
        ' tex is True when the first two characters of the version string equal gcTEXAS; every
        ' amount branch below uses it to choose between two-decimal and whole-number formats.
        If Left(Get_sVersion(), 2) = gcTEXAS Then
            tex = True
        Else
            tex = False
        End If

        If TypeOf oLControl Is System.Windows.Forms.Label Then  'Fill out Fields
            Select Case oLControl.Name
                'child1ax
                Case "_CHILDAGE_1", "_CHILDAGE_2", "_CHILDAGE_3", "_CHILDAGE_4", "_CHILDAGE_5", "_CHILDAGE_6"
                    ' The last character of the label name is the child number, so "_CHILDAGE_3"
                    ' reads the cell named "CHILD3AGE"; "#0.0" shows one decimal, for example 7.26
                    ' becomes "7.3".
                    F1Book1.Selection = F1Book1.DefinedName("CHILD" & Right(oLControl.Name, 1) & "AGE")
                    oLControl.Text = VB6.Format(F1Book1.CtlText, "#0.0")
                    'child1br
                Case "_CHILDBRACKET_1", "_CHILDBRACKET_2", "_CHILDBRACKET_3", "_CHILDBRACKET_4", "_CHILDBRACKET_5", "_CHILDBRACKET_6"
                    F1Book1.Selection = F1Book1.DefinedName("CHILD" & Right(oLControl.Name, 1) & "BRACKET")
                    oLControl.Text = F1Book1.CtlText
                    'child1x
                Case "_CHILDX_1", "_CHILDX_2", "_CHILDX_3", "_CHILDX_4", "_CHILDX_5", "_CHILDX_6"
                    F1Book1.Selection = F1Book1.DefinedName("CHILD" & Right(oLControl.Name, 1) & "X")
                    oLControl.Text = F1Book1.CtlText

                ' For these labels the control name is itself the defined name; "#,###,##0" adds
                ' thousands separators and drops decimals, for example 12345.6 becomes "12,346".
                Case "MOMHALFSE", "DADHALFSE", "MOMTOTSE", "DADTOTSE", "MOMNETSEI", "DADNETSEI", "MOMTOTINC", "DADTOTINC", "DADTOTADJ", "MOMTOTADJ"
                    F1Book1.Selection = F1Book1.DefinedName(oLControl.Name)
                    oLControl.Text = VB6.Format(F1Book1.CtlText, "#,###,##0")
                    'MSOC
                Case "VISITPERCENT", "MOMVISITPERCENT", "DADVISITPERCENT"
                    F1Book1.Selection = F1Book1.DefinedName(oLControl.Name)
                    ' The % in the format multiplies by 100, so 0.255 shows as "25.5%".
                    oLControl.Text = VB6.Format(F1Book1.CtlText, "#0.0%")

                Case "VISITADJUST", "MOMVISITADJUST", "DADVISITADJUST"
                    F1Book1.Selection = F1Book1.DefinedName(oLControl.Name)

                    ' Numeric cells are formatted from Number with an explicit negative section,
                    ' for example -1234.56 becomes "-1,234.56" when tex is True and "-1,235"
                    ' otherwise; non-numeric cell text is copied as is.
                    If IsNumeric(F1Book1.CtlText) Then
                        If tex = True Then
                            oLControl.Text = VB6.Format(F1Book1.Number, "#,###,##0.00;-#,###,##0.00")
                        Else
                            oLControl.Text = VB6.Format(F1Book1.Number, "#,###,##0;-#,###,##0")

                        End If
                    Else
                        oLControl.Text = F1Book1.CtlText

                    End If

                Case "DisplayLBLLabel"
                    sFieldName = GetFieldNameFromLabelName("DisplayLBLLabel", CInt(Right(oLControl.Name, 1)))
                    ' An empty field name from GetFieldNameFromLabelName leaves the label's text
                    ' unchanged.
                    If sFieldName <> "" Then
                        F1Book1.Selection = F1Book1.DefinedName(Trim(sFieldName))
                        If tex = True Then
                            oLControl.Text = VB6.Format(F1Book1.CtlText, "#,###,##0.00;-#,###,##0.00")
                        Else
                            oLControl.Text = VB6.Format(F1Book1.CtlText, "#,###,##0;-#,###,##0")

                        End If
                    End If


                Case "MOMPERCENT", "DADPERCENT"
                    'maintenance colindex

                    F1Book1.Selection = F1Book1.DefinedName(oLControl.Name)
                    If IsNumeric(F1Book1.CtlText) Then
                        ' The named Percent format multiplies by 100 and shows two decimals, so
                        ' 0.4 becomes "40.00%".
                        oLControl.Text = VB6.Format(F1Book1.Number, "PERCENT")
                    Else
                        oLControl.Text = VB6.Format(F1Book1.CtlText, "PERCENT")
                    End If
                Case "DisplayGTTLabel"
                    sFieldName = GetFieldNameFromLabelName("DisplayGTTLabel", CInt(Right(oLControl.Name, 1)))
                    ' When no field name is found, the label's text is left unchanged.
                    If sFieldName <> "" Then
                        F1Book1.Selection = F1Book1.DefinedName(sFieldName)
                        If IsNumeric(F1Book1.CtlText) Then
                            ' "0.0###" keeps at least one and at most four decimals, so 1.5 shows
                            ' as "1.5" and 1.23456 shows as "1.2346".
                            oLControl.Text = VB6.Format(F1Book1.Number, "0.0###")
                        Else
                            oLControl.Text = VB6.Format(F1Book1.CtlText, "0.0###")
                        End If
                    End If
                Case "MOMCOLARATIO", "DADCOLARATIO"
                    F1Book1.Selection = F1Book1.DefinedName(oLControl.Name)
                    If IsNumeric(F1Book1.CtlText) Then
                        oLControl.Text = VB6.Format(F1Book1.Number, "0.0###")
                    Else
                        oLControl.Text = VB6.Format(F1Book1.CtlText, "0.0###")
                    End If

                Case "MOMCOLAINCOME", "DADCOLAINCOME"
                    F1Book1.Selection = F1Book1.DefinedName(oLControl.Name)
                    oLControl.Text = (VB6.Format(F1Book1.CtlText, "#,###,##0"))


                ' The fee description comes from three fields rather than the sheet selection. A
                ' flat fee other than "0" takes precedence. Otherwise a non-zero percent is shown
                ' with its maximum: "0.05" and "500" give "(5.0% - Max $500)". The comparisons are
                ' against the string "0", so a value such as "0.00" does not count as zero.
                Case "Label16"
                    'get values for flat fee, percent fee and maximum
                    Dim sMaxFee As String
                    Dim sFeePercent As String
                    Dim sFlatFee As String
                    sFlatFee = GetSpecificField("FEEFIXED")
                    sFeePercent = GetSpecificField("FEEPERCENT")
                    sMaxFee = GetSpecificField("FEEMAX")
                    If sFlatFee <> "0" Then
                        oLControl.Text = "(Flat - $" & sFlatFee & ")"
                    Else
                        If sFeePercent = "0" Then
                            oLControl.Text = "(no fee specified)"
                        Else
                            oLControl.Text = "(" & Format(CDbl(sFeePercent) * 100, "#0.0#") & "% - Max $" & sMaxFee & ")"
                        End If
                    End If
            End Select

        ElseIf TypeOf oLControl Is AxSftMaskLib70.AxSftMask Then
            ' Holds the control as an AxSftMask so that its Mask property can be read in the
            ' branches below.
            TX = oLControl
            Select Case TX.Name
                Case "SUGGTAXADJUST", "SUGGMAINTENANCE", "SUGGENFORCEMENT", "SUGGTAXADJUSTMK", "SUGGTAXADJUSTDK", "SUGGENFORCEMENTDK", "SUGGENFORCEMENTMK", "SUGGDADVISIT", "SUGGMOMVISIT", "SUGGMOMVISITDK", "SUGGDADVISITMK", "MOMFIT", "MOMFICA", "DADFIT", "DADFICA", "MOMTOTADJ", "DADTOTADJ", "MOMNETINCOME", "DADNETINCOME", "DADTOTWAGEADJ", "MOMTOTWAGEADJ", "MOMAGISUGG", "DADAGISUGG", "MOMEPTA", "DADEPTA", "MOMEPTAMK", "DADEPTAMK", "MOMEPTADK", "DADEPTADK"
                    F1Book1.Selection = F1Book1.DefinedName(TX.Name)
                    If IsNumeric(F1Book1.CtlText) Then
                        ' Positive values use a plain format. For zero or negative values, the
                        ' code checks the control's mask: if the mask contains neither "-" nor
                        ' "(", the control shows 0 instead of the signed value.
                        If F1Book1.Number > 0 Then
                            If tex = True Then  'show decimals
                                TX.Text = VB6.Format(F1Book1.CtlText, "#,###,##0.00")

                            Else
                                TX.Text = VB6.Format(F1Book1.CtlText, "#,###,##0")
                            End If
                        Else
                            ' When the mask allows a sign, a negative value is shown signed, for
                            ' example -250 becomes "-250" or "-250.00".
                            If InStr(1, TX.Mask, "-") = 0 And InStr(1, TX.Mask, "(") = 0 Then

                                If tex = True Then  'show decimals
                                    TX.Text = VB6.Format(0, "0.00")

                                Else
                                    TX.Text = 0
                                End If

                            Else
                                If tex = True Then  'show decimals
                                    TX.Text = VB6.Format(F1Book1.Number, "#,###,##0.00;-#,###,##0.00")

                                Else
                                    TX.Text = VB6.Format(F1Book1.Number, "##,###,##0;-##,###,##0")

                                End If
                            End If
                        End If
                    Else
                        ' Non-numeric cell text, such as an empty cell, is shown as zero in the
                        ' current decimal style.
                        If tex = True Then
                            TX.Text = VB6.Format(0, "0.00")

                        Else
                            TX.Text = 0

                        End If
                    End If
                Case "SUGGMOMCCTC", "SUGGDADCCTC", "MOMCCTC", "DADCCTC", "DADTOTSUPADJDK", "MOMTOTSUPADJDK", "DADTOTSUPADJMK", "MOMTOTSUPADJMK", "DADTOTSUPADJ", "MOMTOTSUPADJ", "DADDAYCOSTS", "MOMDAYCOSTS"
                    F1Book1.Selection = F1Book1.DefinedName(TX.Name)
                    If IsNumeric(F1Book1.CtlText) Then
                        If F1Book1.Number > 0 Then
                            If tex = True Then  'show decimals
                                TX.Text = VB6.Format(F1Book1.Number, "#,###,##0.00;-#,###,##0.00")

                            Else
                                ' When tex is False, these four credit fields show a positive
                                ' value as negative, so 300 becomes "-300"; the tex branch above
                                ' shows the same value unnegated.
                                If TX.Name = "SUGGMOMCCTC" Or TX.Name = "SUGGDADCCTC" Or TX.Name = "MOMCCTC" Or TX.Name = "DADCCTC" Then
                                    TX.Text = Format(F1Book1.Number * -1, "#,###,##0;-#,###,##0")

                                Else
                                    TX.Text = Format(F1Book1.Number, "#,###,##0;-#,###,##0")

                                End If
                            End If
                        Else
                            If InStr(1, TX.Mask, "-") = 0 And InStr(1, TX.Mask, "(") = 0 Then
                                If tex = True Then  'show decimals
                                    TX.Text = VB6.Format(0, "0.00")

                                Else
                                    TX.Text = 0
                                End If

                            Else
                                If tex = True Then  'show decimals
                                    TX.Text = VB6.Format(F1Book1.Number, "#,###,##0.00;-#,###,##0.00")

                                Else
                                    TX.Text = VB6.Format(F1Book1.Number, "#,###,##0;-#,###,##0")

                                End If
                            End If
                        End If
                    Else
                        If tex = True Then
                            TX.Text = VB6.Format(0, "0.00")

                        Else
                            TX.Text = 0

                        End If
                    End If

                Case "DisplayGTNLabel"
                    'get ground total labels
                    'get field name from groundtotal label name
                    sFieldName = GetFieldNameFromLabelName("DisplayGTNLabel", DisplayGTNLabel.GetIndex(oLControl))
                    ' If no field is mapped to this control's index, the control shows zero rather
                    ' than keeping its old text.
                    If sFieldName <> "" Then
                        'get val of  field
                        F1Book1.Selection = F1Book1.DefinedName(sFieldName)
                        If IsNumeric(F1Book1.CtlText) Then
                            If F1Book1.Number > 0 Then
                                If tex = True Then  'show decimals
                                    TX.Text = VB6.Format(F1Book1.Number, "#,###,##0.00;-#,###,##0.00")

                                Else
                                    TX.Text = VB6.Format(F1Book1.Number, "#,###,##0;-#,###,##0")

                                End If
                            Else
                                If InStr(1, TX.Mask, "(") = 0 And InStr(1, TX.Mask, "-") = 0 Then

                                    If tex = True Then  'show decimals
                                        TX.Text = VB6.Format(0, "0.00")

                                    Else
                                        TX.Text = 0
                                    End If
                                Else
                                    If tex = True Then  'show decimals
                                        ' Val turns the formatted string back into a number, so
                                        ' the text has no thousands separator and no trailing
                                        ' zeros: -1234.5 formats as "-1234.50" and is shown as
                                        ' -1234.5.
                                        TX.Text = Val(VB6.Format(F1Book1.Number, "0.00;-0.00"))

                                    Else
                                        TX.Text = VB6.Format(F1Book1.Number, "#,###,##0;-#,###,##0")

                                    End If
                                End If
                            End If
                        Else
                            If tex = True Then
                                TX.Text = VB6.Format(0, "0.00")

                            Else
                                TX.Text = 0

                            End If
                        End If
                    Else
                        If tex = True Then
                            TX.Text = VB6.Format(0, "0.00")

                        Else
                            TX.Text = 0

                        End If
                    End If
                Case "MAINTMOM"
                    F1Book1.Selection = F1Book1.DefinedName(TX.Name)
                    If IsNumeric(F1Book1.CtlText) Then
                        ' Unlike the cases above, any non-zero value, including a negative one, is
                        ' formatted with a signed format whatever the control's mask allows; only
                        ' an exact zero shows 0.
                        If F1Book1.Number <> 0 Then
                            If tex = True Then  'show decimals
                                TX.Text = VB6.Format(F1Book1.Number, "#,###,##0.00;-#,###,##0.00")
                            Else
                                TX.Text = VB6.Format(F1Book1.Number, "#,###,##0;-#,###,##0")
                            End If
                        Else
                            If tex = True Then  'show decimals
                                TX.Text = VB6.Format(0, "0.00")

                            Else
                                TX.Text = 0
                            End If

                        End If
                    Else
                        If tex = True Then
                            TX.Text = VB6.Format(0, "0.00")

                        Else
                            TX.Text = 0

                        End If
                    End If
            End Select

        ElseIf TypeOf oLControl Is System.Windows.Forms.Button Then
            ' Each button's caption takes the percentage from a defined name that depends on the
            ' button's name. cmdMSOPERCENTMOMDK reads MSOPERCENTDAD, and cmdMSOPERCENTDADMK reads
            ' MSOPERCENTMOM. The value is shown as already scaled, so 33.333 becomes "33.3 %".
            If oLControl.Name = "cmdMSOPERCENTMOMDK" Then
                F1Book1.Selection = F1Book1.DefinedName("MSOPERCENTDAD")
                oLControl.Text = VB6.Format(F1Book1.CtlText, "#0.0") & " %"

            ElseIf oLControl.Name = "cmdMSOPERCENTDADMK" Then
                F1Book1.Selection = F1Book1.DefinedName("MSOPERCENTMOM")
                oLControl.Text = VB6.Format(F1Book1.CtlText, "#0.0") & " %"

            ElseIf oLControl.Name = "cmdMSOPERCENTMOM" Then
                F1Book1.Selection = F1Book1.DefinedName("MSOPERCENTMOM")
                oLControl.Text = VB6.Format(F1Book1.CtlText, "#0.0") & " %"

            ElseIf oLControl.Name = "cmdMSOPERCENTDAD" Then
                F1Book1.Selection = F1Book1.DefinedName("MSOPERCENTDAD")
                oLControl.Text = VB6.Format(F1Book1.CtlText, "#0.0") & " %"

            End If
        End If
        ' Runs after every refresh, whether or not a case matched, so the support-obligation
        ' values follow each control update.
        Call set_vals_in_sup_obligation()
        Exit Sub

errhandler:
        ' CtlText here is whatever cell is selected when the error occurs, which may be a cell
        ' selected earlier rather than the one this control needed.
        writeLogItem(oLControl.Name & "has an error while in RefreshContainerlabels. Data is " & F1Book1.CtlText, False)
        Resume Next
    End Sub



End Module
