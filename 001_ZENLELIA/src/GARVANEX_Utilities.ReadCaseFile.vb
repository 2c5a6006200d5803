' Loads a saved case file of name/value pairs into the F1Book1 spreadsheet by defined name, and
' provides helpers that turn the global program code gsVersion into install names, version strings
' and type codes. getdatafromfile reads the first pair to tell whether the file is encoded and to
' build a per-file key. It then loops over the remaining pairs, renaming or normalising some
' fields, selecting each field's defined name and writing the value into the cell. Flags set
' during the loop drive the state-specific defaults and warnings applied after the file closes.
' The version helpers compare gsVersion or a passed code against the two-letter constants at the
' end of the module.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VCF150
Partial Module GARVANEX_Utilities
	''' <summary>
	''' Key used on the first record of an encoded file, and also the prefix of the per-file key
	''' that getdatafromfile uses for every later record.
	''' </summary>
	Public Const CIENCRPWD As String = "m4!:PG&TYHN194dlbq"

	''' <summary>
	''' bDidntOpenFile is only ever set to True here, when verifyStateVersion rejects the file, so
	''' the caller's initial value stands otherwise. nVersionOverride is not read in this routine.
	''' </summary>
	Public Sub getdatafromfile(ByRef fname As String, ByRef bDidntOpenFile As Boolean, Optional ByRef nVersionOverride As Integer = 0)
		
        Dim fnum As Integer
		Dim sFieldname As String = ""
		Dim sFieldValue As String = ""
		Dim bProtected, bHidden As Boolean
		Dim sRecordKey As String
        Dim Col, Row As Long
		Dim bOKtoSave As Boolean
		Dim lError As Long
		Dim nPTusermode As Integer
		Dim bFileHasEnodedInfo As Boolean
		Dim bHaveGottenDate As Boolean
        Dim bBadFile As Boolean
		Dim bDayCareWarning As Boolean
		Dim bPTDADADJPERCENTMK As Boolean
		Dim bPTMOMADJPERCENTDK As Boolean
		Dim bPTADJPERCENT As Boolean
		
		' No handler is active yet, so a failure to open the file or to read the first pair goes
		' straight to the caller.
		On Error GoTo 0
		System.Windows.Forms.Application.DoEvents()
        fnum = FreeFile()
		FileOpen(fnum, fname, OpenMode.Input)
		
		writeLogItem("getdatafromfile 1")
        Input(fnum, sFieldname)
        Input(fnum, sFieldValue)
		
		' An unencoded file starts with a "version" field name; any other first name marks the
		' file as encoded.
		If LCase(sFieldname) = "version" Then 
            bFileHasEnodedInfo = False
		Else
            ' at top of file (the version in en/decoded)
			bFileHasEnodedInfo = True
			' Encoded first record: both parts pass through Encrypt with the fixed key and the
			' False flag. The resulting first value is appended to CIENCRPWD to form sRecordKey,
			' which every later record in this file uses.
			sFieldValue = (Encrypt((sFieldValue), (CIENCRPWD), (False)))
			sFieldname = (Encrypt((sFieldname), (CIENCRPWD), (False)))
			sRecordKey = CIENCRPWD & sFieldValue 
		End If

        If Left((Get_sVersion), 2) = gcKANSAS Then
            AddPre2012DefNameDefaults(sFieldname, sFieldValue)
        End If
        ' When the "SettingsInReg" preference is "True", APPLYENFORCEMENT comes from the registry
        ' instead of the file, and the file's own APPLYENFORCEMENT record is skipped inside the
        ' loop.
        If Left((Get_sVersion), 2) = gcKANSAS And GetSetting(Get_sVersion, "Preferences", "SettingsInReg", "False") = "True" Then
            sFieldValue = GetSetting(Get_sVersion, "Preferences", "APPLYENFORCEMENT", "0")
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book.get_DefinedName(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            F1Book1.Selection = F1Book1.get_DefinedName("APPLYENFORCEMENT")
            If Not bProtected Then F1Book1.Entry = sFieldValue
        End If
        ' Set here and never changed in this routine, so changeOldVals runs for every field that
        ' reaches the cell-writing step.
        bOKtoSave = True
        Err.Clear()
		bPTMOMADJPERCENTDK = False
		bPTDADADJPERCENTMK = False
		bPTADJPERCENT = False
		bHaveGottenDate = False
		bDayCareWarning = False
		
		lError = 0
		
		' From here on, any runtime error, such as get_DefinedName failing on an unknown field
		' name, records Err.Number in lError and resumes at the next line. The loop therefore
		' never aborts on a bad record.
		On Error GoTo LABEL_NOT_FOUND
        Do Until EOF(fnum)
            If bFileHasEnodedInfo = True Then
                Input(fnum, sFieldname)
                Input(fnum, sFieldValue)
                sFieldname = (Encrypt((sFieldname), sRecordKey, (False)))
                sFieldValue = (Encrypt((sFieldValue), sRecordKey, (False)))
            Else
                Input(fnum, sFieldname)
                Input(fnum, sFieldValue)
                ' In unencoded files this one literal value is stored for an empty field, so it is
                ' turned back into "" and later clears the cell.
                If sFieldValue = "N0+h1n6" Then sFieldValue = ""
            End If

            ' Names ending in "empty" and the print header and footer never go through the
            ' defined-name lookup. Header and footer go to the sheet's print settings instead.
            If Right(sFieldname, 5) = "empty" Then GoTo NEXT_LOOP
            If sFieldname = "HEADER" Then
                F1Book1.PrintHeader = sFieldValue
                GoTo NEXT_LOOP
            End If
            If sFieldname = "FOOTER" Then
                F1Book1.PrintFooter = sFieldValue
                GoTo NEXT_LOOP
            End If
            ' If verifyStateVersion flags the file as bad, the loop stops early. The file is still
            ' closed and the post-loop defaults still run.
            If sFieldname = "STATEDATE" Then
                bBadFile = False
                verifyStateVersion(sFieldValue, bBadFile)
                If bBadFile Then
                    bDidntOpenFile = True
                    Exit Do
                End If
                GoTo NEXT_LOOP
            End If
            ' These records are read but never written to a cell. The two labels share one
            ' location, so both jumps only clear Err and read the next pair.
            If sFieldname = "SNEAKPEEK" Then GoTo SKIP_OKCOUNT
            If sFieldname = "ESIGNATURE" Then GoTo SKIP_OKCOUNT
            If sFieldname = "RESIDENTIAL" Then GoTo SKIP_OKCOUNT

            ' These flags record which fields were present; after the loop, missing Kansas percent
            ' fields are set to 0 and a missing ASOFDATE resets the date choice for MO.
            If sFieldname = "ASOFDATE" Then bHaveGottenDate = True
            If sFieldname = "PTDADADJPERCENTMK" Then bPTDADADJPERCENTMK = True
            If sFieldname = "PTMOMADJPERCENTDK" Then bPTMOMADJPERCENTDK = True
            If sFieldname = "PTADJPERCENT" Then bPTADJPERCENT = True

            'upgrade fix
            If Left(sFieldname, 9) = "COPYRIGHT" Then GoTo SKIP_OKCOUNT
            ' Any positive numeric day-care cost in these fields raises the warning shown after
            ' loading for MO, KS and TX. The value itself is still written to its cell.
            If sFieldname = "MOMDAYCOSTS" Or sFieldname = "MOMDAYCOSTSMK" Or sFieldname = "MOMDAYCOSTSDK" Or sFieldname = "DADDAYCOSTS" Or sFieldname = "DADDAYCOSTSMK" Or sFieldname = "DADDAYCOSTSDK" Then
                If IsNumeric(sFieldValue) Then
                    If CDbl(sFieldValue) > 0 Then bDayCareWarning = True
                End If
            End If
            ' Income tax application is always loaded as off, whatever the file holds.
            If sFieldname = "APPLYINCOMETAX" Then sFieldValue = CStr(0)
            If sFieldname = "APPLYENFORCEMENT" Then
                If GetSetting(Get_sVersion, "Preferences", "SettingsInReg", "False") = "True" Then
                    GoTo NEXT_LOOP
                End If
            End If

            ' A non-numeric value gives 0. A numeric value too large for CInt raises an error,
            ' which sets lError, so the field is skipped.
            If sFieldname = "PTUSERMODE" Then
                If Not IsNumeric(sFieldValue) Then
                    nPTusermode = 0
                Else
                    nPTusermode = CInt(sFieldValue)
                End If
            End If
            ' Older names are renamed to the current DEDUCTIONS names. Letter codes stored under
            ' DEDUCTIONS_DK or DEDUCTIONS_MK become numbers, for example "B" becomes "b" and then
            ' "3"; any unrecognised letter becomes "4".
            If sFieldname = "STANDEDUCT" Or sFieldname = "STANDEDUCTDK" Or sFieldname = "STANDEDUCTMK" Or sFieldname = "DEDUCTIONS" Or sFieldname = "DEDUCTIONS_DK" Or sFieldname = "DEDUCTIONS_MK" Then
                If sFieldname = "DEDUCTIONS_DK" Or sFieldname = "DEDUCTIONS_MK" Then
                    If Not IsNumeric(sFieldValue) Then
                        Select Case LCase(sFieldValue)
                            Case "m" : sFieldValue = CStr(1)
                            Case "f" : sFieldValue = CStr(2)
                            Case "b" : sFieldValue = CStr(3)
                            Case "n" : sFieldValue = CStr(4)
                            Case Else : sFieldValue = CStr(4)
                        End Select
                    End If
                End If
                If sFieldname = "STANDEDUCT" Then sFieldname = "DEDUCTIONS"
                If sFieldname = "STANDEDUCTDK" Then sFieldname = "DEDUCTIONS_DK"
                If sFieldname = "STANDEDUCTMK" Then sFieldname = "DEDUCTIONS_MK"
            End If
			
			
			If sFieldname = "CHILD1CUSTODIAN" Then
				
			End If
			If sFieldname = "CHILD1PAST18" Then
				
			End If
            ' Per-child day-care amounts that are blank or non-numeric are loaded as "0" instead.
            If (sFieldname = "CHILD1DAYCAREDADAMT" Or sFieldname = "CHILD2DAYCAREDADAMT" Or sFieldname = "CHILD3DAYCAREDADAMT" Or sFieldname = "CHILD4DAYCAREDADAMT" Or sFieldname = "CHILD5DAYCAREDADAMT" Or sFieldname = "CHILD6DAYCAREDADAMT") And Not IsNumeric(sFieldValue) Then
                sFieldValue = "0"
            End If
            If (sFieldname = "CHILD1DAYCAREMOMAMT" Or sFieldname = "CHILD2DAYCAREMOMAMT" Or sFieldname = "CHILD3DAYCAREMOMAMT" Or sFieldname = "CHILD4DAYCAREMOMAMT" Or sFieldname = "CHILD5DAYCAREMOMAMT" Or sFieldname = "CHILD6DAYCAREMOMAMT") And Not IsNumeric(sFieldValue) Then
                sFieldValue = "0"
            End If
            If sFieldname = "CHILD1NAME" Or sFieldname = "CHILD2NAME" Or sFieldname = "CHILD3NAME" Or sFieldname = "CHILD4NAME" Or sFieldname = "CHILD5NAME" Or sFieldname = "CHILD6NAME" Then
            End If
			
			'NOW put it in the cell
			
			F1Book1.Selection = F1Book1.get_DefinedName(sFieldname)
			' A nonzero lError means an error was raised earlier in this pass, most likely because
			' the defined name was not found. The field is then dropped and lError is reset for
			' the next record.
			If lError > 0 Then
				lError = 0
            Else
                If sFieldname = "EQUALTIMEDK" Or sFieldname = "EQUALTIMEMK" Then 'the time is dependent on the interval and must be recalculated

                End If
                If bOKtoSave Then 'RemoveOKFields has not already been done; do it this time
                    changeOldVals(sFieldname, sFieldValue)
                End If
				
				' An empty value clears only the value of the selected single cell. A non-empty
				' value is written only when the cell is unprotected.
				If sFieldValue = "" Then
					Row = F1Book1.Row
					Col = F1Book1.Col
					'UPGRADE_WARNING: Couldn't resolve default property of object F1Book.ClearRange. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					F1Book1.ClearRange(Row, Col, Row, Col, F1ClearTypeConstants.F1ClearValues)
				Else
					F1Book1.GetProtection(bProtected, bHidden)
					If Not bProtected Then F1Book1.Entry = sFieldValue
				End If
            End If

NEXT_LOOP:
SKIP_OKCOUNT: 
			Err.Clear()
		Loop 

		FileClose(fnum)
		writeLogItem("getdatafromfile 2")
        ' Without an ASOFDATE record, the MO screen's USETODAY choice goes back to its first
        ' entry, and DoEvents lets the form repaint before the load continues.
        If Not bHaveGottenDate And gsVersion = gcMISSOURI Then
            'fro MO, reset the screen--when we load the data, it just leaves the numbers as they were before the load
            FrmMainWin99.USETODAY.SelectedIndex = 0
            System.Windows.Forms.Application.DoEvents()
        End If
        If bDayCareWarning And (gsVersion = gcMISSOURI Or gsVersion = gcKANSAS Or gsVersion = gcTEXAS) Then
            MsgBox("W A R N I N G: " & vbCrLf & "    The Day Care Costs in this file are being ignored" & vbCrLf & "    You must RE-ENTER them for each child.", MsgBoxStyle.Critical, "Incorrect Day Care Cost")
        End If

        ' Kansas files that lack these percent fields get 0 written to them. These writes do not
        ' check cell protection.
        If Not bPTDADADJPERCENTMK And gsVersion = gcKANSAS Then
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book1.Selection. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book.get_DefinedName(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            F1Book1.Selection = F1Book1.get_DefinedName("PTDADADJPERCENTMK")
            F1Book1.Entry = CStr(0)
        End If

        If Not bPTMOMADJPERCENTDK And gsVersion = gcKANSAS Then
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book1.Selection. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book.get_DefinedName(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            F1Book1.Selection = F1Book1.get_DefinedName("PTMOMADJPERCENTDK")
            F1Book1.Entry = CStr(0)
        End If

        If Not bPTADJPERCENT And gsVersion = gcKANSAS Then
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book1.Selection. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book.get_DefinedName(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            F1Book1.Selection = F1Book1.get_DefinedName("PTADJPERCENT")
            F1Book1.Entry = CStr(0)
        End If
        writeLogItem("getdatafromfile 3")

        ' This leaves the selection on EQUALTIMEMK for Kansas once the load finishes.
        If Left((Get_sVersion), 2) = gcKANSAS Then
            'UPGRADE_WARNING: Couldn't resolve default property of object F1Book1.Selection. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            F1Book1.Selection = F1Book1.get_DefinedName("EQUALTIMEMK")
        End If

        writeLogItem("getdatafromfile 4")
        System.Windows.Forms.Application.DoEvents()
        Exit Sub

' The handler only records the error number; the check after the named-range selection decides
' whether to skip the field.
LABEL_NOT_FOUND:
        lError = Err.Number
        Resume Next

    End Sub
	
	''' <summary>
	''' Maps a four-character install code such as "KS24" to its display name, returns "NADA" for
	''' any other code, and logs the result.
	''' </summary>
	Public Function getFullInstallName(ByVal sVersion As String) As String
		Select Case sVersion
            Case "TX24" : getFullInstallName = "2024 TX Child Support Calculator"
            Case "MO24" : getFullInstallName = "2024 MO Child Support Calculator"
            Case "KS24" : getFullInstallName = "2024 KS Child Support Calculator"
            Case "AM24" : getFullInstallName = "2024 ArrearsMaster Calculator"
            Case "PT24" : getFullInstallName = "2024 Alvotra Parenting Time Calculator"
            Case Else : getFullInstallName = "NADA"
		End Select
		writeLogItem("getFullInstallName = " & getFullInstallName)
	End Function
	
	''' <summary>
	''' Maps a one-letter code to its four-letter type; any other input, including lowercase
	''' letters, gives "".
	''' </summary>
	Public Function GetFourCharType(ByRef sCharCode As String)
		Select Case sCharCode
            Case "E" : GetFourCharType = "EVAL"
            Case "T" : GetFourCharType = "TIME"
            Case "S" : GetFourCharType = "STRD"
            Case "N" : GetFourCharType = "NET"
            Case "C" : GetFourCharType = "CASE"
            Case Else : GetFourCharType = ""
		End Select
	End Function
	
	
	''' <summary>
	''' Uses gsVersion when no code is passed. The return type is Object, so a code matching none of
	''' the branches returns Nothing.
	''' </summary>
	Public Function Get_sFullVersionName(Optional ByRef STVersion As String = "") 'UPGRADE_WARNING: Couldn't resolve default property of object Get_sFullVersionName. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Dim verToTest As String
		If STVersion = "" Then
            verToTest = gsVersion
		Else
			verToTest = STVersion
		End If
        If verToTest = gcKANSAS Then
            Get_sFullVersionName = "KS-2024"
        ElseIf verToTest = gcMISSOURI Then
            Get_sFullVersionName = "MO-2024"
        ElseIf verToTest = gcTEXAS Then
            Get_sFullVersionName = "TX-2024"
        ElseIf verToTest = gcARREARSMASTER Then
            Get_sFullVersionName = "AM-2024"
        ElseIf verToTest = gcPARENTINGTIME Then
            Get_sFullVersionName = "PT-2024"
        ElseIf verToTest = gcKANSASCOMBO Then
            Get_sFullVersionName = "KC-2024"
        ElseIf verToTest = gcMISSOURICOMBO Then
            Get_sFullVersionName = "MC-2024"
        ElseIf verToTest = gcTEXASCOMBO Then
            Get_sFullVersionName = "TC-2024"
        ElseIf verToTest = gcMETROCOMBO Then
            Get_sFullVersionName = "BC-2024"
        End If
    End Function

	''' <summary>
	''' Builds the four-character code from gsVersion, such as "KS24" for Kansas. Combo codes match
	''' no branch and return Nothing, so callers that take Left(Get_sVersion, 2) get "" for them.
	''' </summary>
	Public Function Get_sVersion() 'UPGRADE_WARNING: Couldn't resolve default property of object Get_sVersion. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        If gsVersion = gcKANSAS Then
            Get_sVersion = "KS24"
        ElseIf gsVersion = gcMISSOURI Then
            Get_sVersion = "MO24"
        ElseIf gsVersion = gcTEXAS Then
            Get_sVersion = "TX24"
        ElseIf gsVersion = gcARREARSMASTER Then
            Get_sVersion = "AM24"
        ElseIf gsVersion = gcPARENTINGTIME Then
            Get_sVersion = "PT24"
        End If
    End Function
	
	''' <summary>
	''' Like Get_sVersion but for a passed code, and it also resolves each combo to its base
	''' program: KC and BC give "KS24", MC gives "MO24", TC gives "TX24".
	''' </summary>
	Function GetMainProgType(ByRef txbsversion As String)
        If txbsversion = gcKANSAS Then
            GetMainProgType = "KS24"
        ElseIf txbsversion = gcMISSOURI Then
            GetMainProgType = "MO24"
        ElseIf txbsversion = gcTEXAS Then
            GetMainProgType = "TX24"
        ElseIf txbsversion = gcARREARSMASTER Then
            GetMainProgType = "AM24"
        ElseIf txbsversion = gcPARENTINGTIME Then
            GetMainProgType = "PT24"
        ElseIf txbsversion = gcKANSASCOMBO Then
            GetMainProgType = "KS24" 'hkCombo
        ElseIf txbsversion = gcMISSOURICOMBO Then
            GetMainProgType = "MO24" 'moCombo
        ElseIf txbsversion = gcTEXASCOMBO Then
            GetMainProgType = "TX24"
        ElseIf txbsversion = gcMETROCOMBO Then
            GetMainProgType = "KS24"
        End If
    End Function
	

    ''' <summary>
    ''' Two-letter program codes compared against gsVersion and passed codes by the helpers above;
    ''' the combo codes map to base programs only through GetMainProgType and Get_sFullVersionName.
    ''' </summary>
    Public Const gcTEXAS As String = "TX"
    Public Const gcMISSOURI As String = "MO"
    Public Const gcARREARSMASTER As String = "AM"
    Public Const gcPARENTINGTIME As String = "PT"
    Public Const gcTEXASCOMBO As String = "TC"
    Public Const gcMISSOURICOMBO As String = "MC"
    Public Const gcKANSASCOMBO As String = "KC"
    Public Const gcMETROCOMBO As String = "BC"

End Module
