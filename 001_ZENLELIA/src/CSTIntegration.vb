' Turns parallel tag and value arrays from a remote case service into a case picker and into named
' cells of F1Book1. Each public routine takes sOutTags and sOutData read from index 1, where the
' tag at a position names the value at the same position. LoadCSTCaseList shows, in a modal grid,
' the cases whose program code matches this program's version prefix. ImportCSTCaseData reads one
' case's program code and, for KS, hands the arrays to ImportKSCSTCaseData, which cleans the child
' and parent entries and sends every pair through ImportFieldIntoF1Book. GetStringDate formats
' date values for the grid, and every routine handles its own errors, so callers of the Boolean
' functions only see False.
Imports System.Security.Cryptography
Imports System.Reflection
Imports System.Net.NetworkInformation
Imports RestSharp
Imports Microsoft.VisualBasic.Compatibility

Module CSTIntegration
    ''' <summary>
    ''' Returns True only after the case dialog has been shown and closed; every other path,
    ''' including no cases and handled errors, leaves the default False. The credentials passed in
    ''' are copied onto the form's labels before it opens. The form is disposed on every exit
    ''' because both the normal path and the error path flow through Error_Handler_Exit.
    ''' </summary>
    Public Function LoadCSTCaseList(ByRef sOutTags() As String, ByRef sOutData() As String, ByRef sUsername As String, ByRef sPassword As String) As Boolean
        Dim sCTag As String

        Dim i As Integer, iCaseqty As Integer, j As Integer, iCaseIDX As Integer
        Dim z As Integer
        Dim sControl As String, bWrite4 As Boolean
        Dim sVer As String, fCSTwin As New frmCSTCaseList

        ' The version string is the settings application name for saved column widths and, through
        ' its first two characters, the program code a case must carry to be listed.
        sVer = Get_sVersion()

        'populate user id in the form
        fCSTwin.lblUser.Text = sUsername
        fCSTwin.lblPWD.Text = sPassword
        fCSTwin.Label1.Text = "Cases for user: " & sUsername
        On Error GoTo Error_Handler

        ' A reply with five or fewer elements after index 0 is treated as having no cases.
        If UBound(sOutTags) > 5 Then
            'get case count
            iCaseqty = 0
            ' The loop does not stop at the first match, so if several caseqty tags exist the last
            ' numeric one wins; a non-numeric value leaves the count at zero and leads to the
            ' no-cases message.
            For i = 1 To UBound(sOutTags)
                If sOutTags(i) = "caseqty" Then
                    If IsNumeric(sOutData(i)) Then
                        iCaseqty = CInt(sOutData(i))
                    Else

                    End If
                End If
            Next
            If iCaseqty > 0 Then
                'add rows to the grid
                fCSTwin.fpSpread1.Visible = False
                System.Windows.Forms.Application.DoEvents()
                ' Rows are sized for every reported case here and trimmed after the loop to the
                ' number actually written.
                fCSTwin.fpSpread1.MaxRows = iCaseqty
                fCSTwin.fpSpread1.MaxCols = 6
                fCSTwin.fpSpread1.VisibleCols = 6
                ' Row 0 is the header row, so setting Text while Row is 0 writes column captions.
                ' Saved widths are read from section CSTCaseList and fall back to the current
                ' width when no setting exists.
                fCSTwin.fpSpread1.Row = 0
                fCSTwin.fpSpread1.Col = 1
                fCSTwin.fpSpread1.Text = "Case ID"
                fCSTwin.fpSpread1.set_ColWidth(2, GetSetting(sVer, "CSTCaseList", "FPSpread1-2", fCSTwin.fpSpread1.get_ColWidth(2)))
                fCSTwin.fpSpread1.set_ColUserSortIndicator(2, 1)
                fCSTwin.fpSpread1.Col = 2
                fCSTwin.fpSpread1.Text = "Case Name"
                fCSTwin.fpSpread1.set_ColWidth(3, GetSetting(sVer, "CSTCaseList", "FPSpread1-3", fCSTwin.fpSpread1.get_ColWidth(3)))
                fCSTwin.fpSpread1.set_ColUserSortIndicator(3, 1)
                fCSTwin.fpSpread1.Col = 3
                fCSTwin.fpSpread1.Text = "Case Expiry Date"
                fCSTwin.fpSpread1.set_ColWidth(4, GetSetting(sVer, "CSTCaseList", "FPSpread1-4", fCSTwin.fpSpread1.get_ColWidth(4)))
                fCSTwin.fpSpread1.set_ColUserSortIndicator(4, 1)
                fCSTwin.fpSpread1.Col = 4
                fCSTwin.fpSpread1.Text = "Last Calculated"
                fCSTwin.fpSpread1.set_ColWidth(5, GetSetting(sVer, "CSTCaseList", "FPSpread1-5", fCSTwin.fpSpread1.get_ColWidth(5)))
                fCSTwin.fpSpread1.set_ColUserSortIndicator(5, 1)
                fCSTwin.fpSpread1.Col = 5
                fCSTwin.fpSpread1.Text = "Last Modified"
                fCSTwin.fpSpread1.set_ColWidth(6, GetSetting(sVer, "CSTCaseList", "FPSpread1-6", fCSTwin.fpSpread1.get_ColWidth(6)))
                fCSTwin.fpSpread1.set_ColUserSortIndicator(6, 1)
                fCSTwin.fpSpread1.Col = 6
                fCSTwin.fpSpread1.Text = "Program Type"
                fCSTwin.fpSpread1.set_ColWidth(7, GetSetting(sVer, "CSTCaseList", "FPSpread1-7", fCSTwin.fpSpread1.get_ColWidth(7)))
                fCSTwin.fpSpread1.set_ColUserSortIndicator(7, 1)
                ' j counts the rows actually written, so skipped cases leave no gaps in the grid.
                j = 0
                ' Errors inside the fill loop are ignored so that one malformed tag or value does
                ' not abort the whole list.
                On Error Resume Next
                ' Each case is found by scanning all tags twice: the first pass decides whether to
                ' list it and the second writes its values. Case tags carry the case number in
                ' characters 5 to 7 and the field name after character 7, so "item012name" gives
                ' case 12 and field "name".
                For i = 1 To iCaseqty
                    bWrite4 = True
                    For iCaseIDX = 1 To UBound(sOutTags)
                        If IsNumeric(Mid(sOutTags(iCaseIDX), 5, 3)) Then
                            z = CInt(Mid(sOutTags(iCaseIDX), 5, 3))
                            If z = i Then
                                sCTag = Right(sOutTags(iCaseIDX), Len(sOutTags(iCaseIDX)) - 7)

                                'then get program
                                '<program>KS-23456789012345</program>
                                Select Case sCTag
                                    Case "program"
                                        ' A case is listed only when its program value equals the
                                        ' first two characters of the version string; a case with
                                        ' no program tag keeps bWrite4 True and is listed.
                                        If sOutData(iCaseIDX) <> Strings.Left(sVer, 2) Then
                                            bWrite4 = False 'dont add it to list because its not from this version
                                        End If
                                End Select
                            End If
                        Else
                        End If
                    Next
                    If bWrite4 = True Then
                        j = j + 1
                        fCSTwin.fpSpread1.Row = j
                        For iCaseIDX = 1 To UBound(sOutTags)
                            If IsNumeric(Mid(sOutTags(iCaseIDX), 5, 3)) Then
                                'bring in the data
                                '<item9><id>ARBIT1019000037-1618868159222</id><lastmod>2017-04-19 12:32:39.300000</lastmod>
                                '<program>MO-20190067</program><was_program>currently no translation</was_program><did_calculate>1084</did_calculate></item9>
                                z = CInt(Mid(sOutTags(iCaseIDX), 5, 3))
                                If z = i Then
                                    'ok this data is for this row
                                    sCTag = Right(sOutTags(iCaseIDX), Len(sOutTags(iCaseIDX)) - 7)

                                    sControl = ""
                                    ' Fields map to fixed columns: id to 1, zero-padded to six
                                    ' digits so "42" becomes "000042", name to 2, expiration to 3,
                                    ' lastcalc to 4, lastmod to 5 and program to 6. Date fields
                                    ' pass through GetStringDate, and other field names are
                                    ' ignored.
                                    Select Case sCTag
                                        Case "id"
                                            fCSTwin.fpSpread1.Col = 1
                                            fCSTwin.fpSpread1.Text = VB6.Format(sOutData(iCaseIDX), "000000")
                                        Case "name"
                                            fCSTwin.fpSpread1.Col = 2
                                            fCSTwin.fpSpread1.Text = sOutData(iCaseIDX)
                                        Case "expiration"
                                            fCSTwin.fpSpread1.Col = 3
                                            fCSTwin.fpSpread1.Text = GetStringDate(sOutData(iCaseIDX))
                                        Case "lastmod"
                                            fCSTwin.fpSpread1.Col = 5
                                            fCSTwin.fpSpread1.Text = GetStringDate(sOutData(iCaseIDX))
                                        Case "lastcalc"
                                            fCSTwin.fpSpread1.Col = 4
                                            fCSTwin.fpSpread1.Text = GetStringDate(sOutData(iCaseIDX))
                                        Case "program"
                                            fCSTwin.fpSpread1.Col = 6
                                            fCSTwin.fpSpread1.Text = sOutData(iCaseIDX)
                                    End Select
                                End If
                            Else
                            End If
                        Next
                    End If
                Next i
                On Error GoTo Error_Handler
                ' Shrinks the grid to the rows filled, dropping the rows reserved for skipped
                ' cases.
                fCSTwin.fpSpread1.MaxRows = j
                ' Row -1 addresses a whole column, so each Lock applies to every cell in it;
                ' Protect then makes those locks take effect.
                fCSTwin.fpSpread1.Row = -1
                fCSTwin.fpSpread1.Col = 1
                fCSTwin.fpSpread1.Lock = True
                fCSTwin.fpSpread1.Col = 2
                fCSTwin.fpSpread1.Lock = True
                fCSTwin.fpSpread1.Col = 3
                fCSTwin.fpSpread1.Lock = True
                fCSTwin.fpSpread1.Col = 4
                fCSTwin.fpSpread1.Lock = True
                fCSTwin.fpSpread1.Col = 5
                fCSTwin.fpSpread1.Lock = True
                fCSTwin.fpSpread1.Col = 6
                fCSTwin.fpSpread1.Lock = True
                fCSTwin.fpSpread1.Protect = True
                fCSTwin.fpSpread1.Visible = True
                ' Row mode selects whole rows, and the sort column action lets a header click sort
                ' the list.
                fCSTwin.fpSpread1.OperationMode = FPSpreadADO.OperationModeConstants.OperationModeRow ' = 2 = Row Mode
                fCSTwin.fpSpread1.UserColAction = FPSpreadADO.UserColActionConstants.UserColActionSort

                ' ShowDialog blocks until the user closes the form, and only then is True
                ' returned.
                fCSTwin.ShowDialog()
                LoadCSTCaseList = True

            Else
                MsgBox("No Cases Exist for this login!", MsgBoxStyle.Information, "Open From Alvotra Online")
            End If
        Else
            ' Reached when the reply is too short to hold any case data.
            MsgBox("No Cases Exist for this login!", MsgBoxStyle.Information, "Open From Alvotra Online")
        End If

Error_Handler_Exit:
        On Error Resume Next
        fCSTwin.Dispose()
        Exit Function
Error_Handler:
        MsgBox(Err.Description & vbCrLf & "in Case List Import Function of Restfunctions.vb", vbExclamation + vbOKOnly, "Error")
        Resume Error_Handler_Exit

    End Function

    ''' <summary>
    ''' Dispatches one case's data by its program code. It returns True only after the KS import
    ''' succeeds and the form fields are refreshed; every other code, including a missing program
    ''' tag, shows the unsupported-type message and returns False.
    ''' </summary>
    Public Function ImportCSTCaseData(ByRef sOutTags() As String, ByRef sOutData() As String) As Boolean
        '---------------------------------------------------------------------------------------
        ' Procedure : ImportCSTCaseData
        ' Date      : 1/21/2017
        ' Purpose   : Brings data in from CST
        '---------------------------------------------------------------------------------------

        Dim sProgramType As String
        Dim iTag As Integer
        On Error GoTo Error_Handler

        ' Set first so that an early exit or a handled error returns False.
        ImportCSTCaseData = False

        'find program id
        For iTag = 1 To UBound(sOutTags)
            ' The match is exact and case-sensitive, and the first program tag found wins.
            If sOutTags(iTag) = "program" Then
                sProgramType = sOutData(iTag)
                Exit For
            End If
        Next iTag

        ' When no program tag exists, sProgramType stays Nothing and falls through to Case Else.
        Select Case sProgramType
            Case "KS"
                'kansas def
                If ImportKSCSTCaseData(sOutTags, sOutData) Then
                    'worked fine
                Else
                    Exit Function
                End If
            Case "MO"
                MsgBox("The case you are trying to open is not a currently supported type.", MsgBoxStyle.Information, "Error")
                Exit Function
            Case "TX"
                MsgBox("The case you are trying to open is not a currently supported type.", MsgBoxStyle.Information, "Error")
                Exit Function
            Case "AM"
                MsgBox("The case you are trying to open is not a currently supported type.", MsgBoxStyle.Information, "Error")
                Exit Function
            Case Else
                MsgBox("The case you are trying to open is not a currently supported type.", MsgBoxStyle.Information, "Error")
                Exit Function
        End Select

        'drop in all the stuff.
        'just making sure that the custodian situation is handled correctly
        RefreshAllfieldsFromF1Book()
        ' Runs after RefreshAllfieldsFromF1Book has reloaded the fields. The handler is called
        ' directly with a Nothing sender rather than through a control event.
        FrmMainWin99.CHILD1CUSTODIAN_SelectedIndexChanged(Nothing, New System.EventArgs())
        ImportCSTCaseData = True

Error_Handler_Exit:
        On Error Resume Next
        Exit Function
Error_Handler:
        MsgBox(Err.Description & vbCrLf & "in Case Data Import Function of Restfunctions.vb", vbExclamation + vbOKOnly, "Error")
        Resume Error_Handler_Exit

    End Function
    'Call the article/chapter import according to the state.

    'KANSAS CST INTEGRATION
    Public Function ImportKSCSTCaseData(ByRef sOutTags() As String, ByRef sOutData() As String) As Boolean
        '---------------------------------------------------------------------------------------
        ' Procedure : ImportKSCSTCaseData
        ' Date      : 1/21/2017
        '---------------------------------------------------------------------------------------
        Dim sCaseNum As String

        Dim i As Integer, k As Integer, iChildIndex As Integer
        Dim sControlToPutInto As String
        ' btmp runs from 0 to 6, and only indices 1 to 6 are set, one flag per child slot.
        Dim btmp(6) As Boolean, bHasBirthdate As Boolean, bHasName As Boolean
        On Error GoTo Error_Handler

        ' Set before any work so that an error anywhere below returns False through the handler.
        ImportKSCSTCaseData = False

        'delete all existing children
        RemoveAllChildren()

        'Determine if a child actually exists based on dob and name both containing a value.
        'Create a boolean array with six values. Set them all initially to false.
        'Test each. If a child exists then set his/her value to true.

        For iChildIndex = 1 To 6
            ' The three flags reset for each slot, and every tag is scanned again for each slot.
            btmp(iChildIndex) = False
            bHasBirthdate = False
            bHasName = False
            For k = 1 To UBound(sOutTags)
                ' A tag belongs to child n when its first six characters, lowercased, are "child"
                ' plus n, and the rest of the tag names the field. For example, "Child2Name"
                ' matches slot 2 with field "name".
                If (LCase(Left(sOutTags(k), 6)) = "child" & iChildIndex) Then
                    If (LCase(Right(sOutTags(k), Len(sOutTags(k)) - 6)) = "birthdate") Then
                        If Trim(sOutData(k)) <> "" Then
                            bHasBirthdate = True
                        End If
                    Else
                        If LCase(Right(sOutTags(k), Len(sOutTags(k)) - 6)) = "name" Then
                            If Trim(sOutData(k)) <> "" Then
                                bHasName = True
                            End If
                        End If
                    End If
                End If
            Next
            ' A slot counts as present only when both its name and its birthdate are non-blank; a
            ' slot with only one of them is treated as absent, and its values are cleared later.
            If (bHasName And bHasBirthdate) Then btmp(iChildIndex) = True
        Next
        'Should now have the array of which children we actually have.

        'Get mother's and Father's first name
        For i = 1 To UBound(sOutTags)
            ' An empty motherlabel is filled from the first word of the petitioner value, or with
            ' the word "petitioner" when there is none. An empty fatherlabel follows the same rule
            ' using respondent. The new value is written back into sOutData, so the caller's array
            ' changes too.
            If LCase(sOutTags(i)) = "motherlabel" Then
                If Trim(sOutData(i)) = "" Then
                    Dim sPetitionerName As String
                    'mother field is empty. Look for petitioner label and insert it's first name
                    sPetitionerName = ""
                    For k = 1 To UBound(sOutTags)
                        If LCase(sOutTags(k)) = "petitioner" Then
                            sPetitionerName = sOutData(k)
                            Exit For
                        End If
                    Next
                    If sPetitionerName = "" Then
                        sOutData(i) = "petitioner"
                    Else
                        ' Left up to the position of the first space keeps that space, so "First
                        ' Last" becomes "First " with a trailing blank.
                        If InStr(1, sPetitionerName, " ") > 0 Then
                            'we have a first space in the name
                            sOutData(i) = Left(sPetitionerName, InStr(1, sPetitionerName, " "))
                        Else
                            sOutData(i) = sPetitionerName
                        End If
                    End If
                End If
            ElseIf LCase(sOutTags(i)) = "fatherlabel" Then
                If Trim(sOutData(i)) = "" Then
                    Dim sRespondentNAme As String
                    'father field is empty. Look for respondent label and insert it's first name
                    sRespondentNAme = ""
                    For k = 1 To UBound(sOutTags)
                        If LCase(sOutTags(k)) = "respondent" Then
                            ' The respondent value is trimmed before it is tested and split.
                            sRespondentNAme = Trim(sOutData(k))
                            Exit For
                        End If
                    Next
                    If sRespondentNAme = "" Then
                        sOutData(i) = "respondent"
                    Else
                        If InStr(1, sRespondentNAme, " ") > 0 Then
                            'we have a first space in the name
                            sOutData(i) = Left(sRespondentNAme, InStr(1, sRespondentNAme, " "))
                        Else
                            sOutData(i) = sRespondentNAme
                        End If
                    End If


                End If
            End If


        Next

        'Start taking out the extra children if a child does not exist
        For i = 1 To UBound(sOutTags)
            If LCase(sOutTags(i)) = "cstcasenum" Then
                sCaseNum = sOutData(i)
            End If
            ' Child values for slots not confirmed above are blanked here, so
            ' ImportFieldIntoF1Book clears those cells instead of filling them. The slot is the
            ' single character after "child"; a non-digit makes CInt fail and a digit above 6
            ' falls outside btmp, and either case ends the import through the error handler with
            ' False.
            If LCase(Left(sOutTags(i), 5)) = "child" Then
                iChildIndex = CInt(Mid(sOutTags(i), 6, 1))
                If btmp(iChildIndex) = False Then sOutData(i) = ""
            End If
            ' Handle special labels used by CST system
            If (LCase(sOutTags(i)) = "motherlabel") Then
                'The mother's label
                FrmMainWin99.MOTHERLABEL.Text = sOutData(i)
            Else
                If LCase(sOutTags(i)) = "fatherlabel" Then
                    'The father's label
                    FrmMainWin99.FATHERLABEL.Text = sOutData(i)
                End If
            End If
            If LCase(sOutTags(i)) = "momothcs" Then
                'make sure that helper gets used automatically
            End If

            'put the data in the fields in the f1 book
            ImportFieldIntoF1Book(sOutTags(i), sOutData(i))

        Next

        ' Called once, after all fields have been written.
        RefreshPartyLabels()
        ImportKSCSTCaseData = True

Error_Handler_Exit:
        On Error Resume Next
        Exit Function
Error_Handler:
        MsgBox(Err.Description & vbCrLf & "in Case KANSAS Import Function of Restfunctions.vb", vbExclamation + vbOKOnly, "Error")
        Resume Error_Handler_Exit
    End Function

    'Routine to put value from CST in case into spread book
    '01/26/2016
    Public Sub ImportFieldIntoF1Book(ByRef sControlName As String, ByRef sFieldValue As String)

        ' Filled by GetProtection for the cell just selected.
        Dim bLocked As Boolean
        Dim bHidden As Boolean
        On Error GoTo Error_Handler

        ' The wait cursor is restored in Error_Handler_Exit on both the normal path and the error
        ' path.
        Cursor.Current = Cursors.WaitCursor

        ' The tag is used as a workbook defined name. Any error while selecting or writing jumps
        ' to Error_Handler, which returns without a message, so that field is skipped.
        F1Book1.Selection = F1Book1.get_DefinedName(sControlName)
        F1Book1.GetProtection(bLocked, bHidden)

        ' Nothing is written when GetProtection reports the cell locked.
        If Not bLocked Then
            If sFieldValue <> "" Then
                ' Parentheses are rewritten as a minus sign, so "(150)" becomes "-150". The cell
                ' is written only when its numeric value differs, which avoids needless edits.
                If IsNumeric(sFieldValue) Then
                    sFieldValue = Replace(sFieldValue, "(", "-")
                    sFieldValue = Replace(sFieldValue, ")", "")
                    If Val(F1Book1.Entry) <> Val(sFieldValue) Then F1Book1.Entry = sFieldValue
                Else
                    ' Dates are compared after CDate conversion, so a value in a different
                    ' spelling for the same moment leaves the cell untouched, while an empty cell
                    ' is always written.
                    If IsDate(sFieldValue) Then
                        If F1Book1.Entry <> "" Then
                            If F1Book1.Entry <> CDate(sFieldValue) Then
                                F1Book1.Entry = sFieldValue
                            End If
                        Else
                            F1Book1.Entry = sFieldValue
                        End If
                    Else
                        ' Other text goes through CtlText and is written only when it differs from
                        ' the current text.
                        If F1Book1.CtlText <> sFieldValue Then F1Book1.CtlText = sFieldValue
                    End If
                End If
                ' Recalc runs after any non-empty value, so dependent formulas update before the
                ' next field is imported.
                F1Book1.Recalc()
            Else
                ' An empty value clears the cell's value, and this is how blanked child fields are
                ' removed from the workbook.
                If F1Book1.Entry <> "" Then F1Book1.EditClear(VCF150.F1ClearTypeConstants.F1ClearValues)
            End If
            If LCase(sControlName) = "child1custodian" Then
            End If
        End If

Error_Handler_Exit:
        On Error Resume Next
        Cursor.Current = Cursors.Default

        Exit Sub
Error_Handler:
        Resume Error_Handler_Exit

    End Sub
    ''' <summary>
    ''' Declared without a return type, so the result is an Object. It is a formatted string for
    ''' values IsDate accepts, the input unchanged for values it rejects, and Nothing if an error
    ''' occurs. The output is year/month/day followed by a 12-hour time with AM or PM, with month,
    ''' day and time parts padded to two digits.
    ''' </summary>
    Public Function GetStringDate(ByRef sDate As String)

        On Error GoTo Error_Handler

        If IsDate(sDate) Then
            Dim sDateString As String, iMonth As String, iDay As String, iYear As String, iHour As String
            Dim iMinute As String, iSecond As String, iTime As String

            iMonth = CStr(Month(sDate))
            iYear = CStr(Year(sDate))
            iDay = CStr(Microsoft.VisualBasic.Day(sDate))
            iHour = CStr(Hour(sDate))
            iMinute = CStr(Minute(sDate))
            iSecond = CStr(Second(sDate))
            sDateString = VB6.Format(iYear, "00") & "/" & VB6.Format(iMonth, "00") & "/" & VB6.Format(iDay, "00")

            ' Hours above 12 lose 12 and get PM, hour 12 stays 12 with PM, and hours 0 to 11 get
            ' AM; so 15 gives "03 PM" and 0 gives "00 AM".
            If CInt(iHour) > 12 Then
                sDateString = sDateString & " " & VB6.Format(CInt(iHour) - 12, "00")
                iTime = "PM"
            Else
                ' iHour is a String here, compared with the number 12 through VB's implicit
                ' conversion.
                If iHour = 12 Then
                    sDateString = sDateString & " " & VB6.Format(iHour, "00")
                    iTime = "PM"
                Else
                    sDateString = sDateString & " " & VB6.Format(iHour, "00")
                    iTime = "AM"
                End If
            End If

            sDateString = sDateString & ":" & VB6.Format(iMinute, "00")
            sDateString = sDateString & ":" & VB6.Format(iSecond, "00")
            sDateString = sDateString & " " & iTime

            GetStringDate = sDateString

        Else
            GetStringDate = sDate
        End If
Error_Handler_Exit:
        On Error Resume Next
        Exit Function
Error_Handler:
        Resume Error_Handler_Exit
    End Function

End Module
