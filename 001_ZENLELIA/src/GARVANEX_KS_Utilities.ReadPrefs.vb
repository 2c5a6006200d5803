Option Compare Text

Imports System.Data.SqlClient
Imports System.IO
Imports ADODB
Imports Pabo.Calendar
Imports ProgressBarWindow
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports VB = Microsoft.VisualBasic

Partial Module GARVANEX_KS_Utilities
	
	'-------------------------
	
	Public Sub ResetChildrenControlHeights()
		
		' Holds twips; the CLAIMEDBY box of child 1 is the reference height for all six child
		' rows.
		Dim ChildHgt As Integer
		Dim MonthHgt As Integer
		
		' HOW TO RESET HEIGHTS ON KIDS
        ' STUPID BUT COMPLICATED
		ChildHgt = PixelsToTwipsY(FrmMainWin99.CHILD1CLAIMEDBY.Height)
		
		FrmMainWin99.CHILD1NAME.Height = TwipsToPixelsY(ChildHgt)
		' The birth date box gets its height by dividing twips by twips per pixel instead of
		' through TwipsToPixelsY. Assigning to an Integer rounds the result. At 15 twips per
		' pixel, 300 twips gives 20 pixels.
		MonthHgt = ChildHgt / VB6.TwipsPerPixelY
		FrmMainWin99.CHILD1BIRTHDATE.Height = MonthHgt
		FrmMainWin99.CHILDAGE(1).Height = TwipsToPixelsY(ChildHgt)
		FrmMainWin99.CHILDBRACKET(1).Height = TwipsToPixelsY(ChildHgt)
		
		'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.CHILD2NAME.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		FrmMainWin99.CHILD2NAME.Height = TwipsToPixelsY(ChildHgt)
		MonthHgt = ChildHgt / VB6.TwipsPerPixelY
		FrmMainWin99.CHILD2BIRTHDATE.Height = MonthHgt
		FrmMainWin99.CHILDAGE(2).Height = TwipsToPixelsY(ChildHgt)
		FrmMainWin99.CHILDBRACKET(2).Height = TwipsToPixelsY(ChildHgt)
		
		'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.CHILD3NAME.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		FrmMainWin99.CHILD3NAME.Height = TwipsToPixelsY(ChildHgt)
		MonthHgt = ChildHgt / VB6.TwipsPerPixelY
		FrmMainWin99.CHILD3BIRTHDATE.Height = MonthHgt
		FrmMainWin99.CHILDAGE(3).Height = TwipsToPixelsY(ChildHgt)
		FrmMainWin99.CHILDBRACKET(3).Height = TwipsToPixelsY(ChildHgt)

		
		'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.CHILD4NAME.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		FrmMainWin99.CHILD4NAME.Height = TwipsToPixelsY(ChildHgt)
		MonthHgt = ChildHgt / VB6.TwipsPerPixelY
		FrmMainWin99.CHILD4BIRTHDATE.Height = MonthHgt
		FrmMainWin99.CHILDAGE(4).Height = TwipsToPixelsY(ChildHgt)
		FrmMainWin99.CHILDBRACKET(4).Height = TwipsToPixelsY(ChildHgt)


		'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.CHILD5NAME.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		FrmMainWin99.CHILD5NAME.Height = TwipsToPixelsY(ChildHgt)
		MonthHgt = ChildHgt / VB6.TwipsPerPixelY
		FrmMainWin99.CHILD5BIRTHDATE.Height = MonthHgt
		FrmMainWin99.CHILDAGE(5).Height = TwipsToPixelsY(ChildHgt)
		FrmMainWin99.CHILDBRACKET(5).Height = TwipsToPixelsY(ChildHgt)
		
		
		'UPGRADE_WARNING: Couldn't resolve default property of object FrmMainWin99.CHILD6NAME.Height. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		FrmMainWin99.CHILD6NAME.Height = TwipsToPixelsY(ChildHgt)
		MonthHgt = ChildHgt / VB6.TwipsPerPixelY
		FrmMainWin99.CHILD6BIRTHDATE.Height = MonthHgt
		FrmMainWin99.CHILDAGE(6).Height = TwipsToPixelsY(ChildHgt)
		FrmMainWin99.CHILDBRACKET(6).Height = TwipsToPixelsY(ChildHgt)
	End Sub
	
	
	''' <summary>
	''' Counts the six CHILDX boxes whose text is exactly "x" or "X", so the result is 0 to 6,
	''' returned boxed as Object. Text with spaces or other characters does not count.
	''' </summary>
	Public Function GetNumberOfChildren() As Object
		GetNumberOfChildren = 0
        If UCase(FrmMainWin99.CHILDX(1).Text) = "X" Then GetNumberOfChildren = GetNumberOfChildren + 1
		If UCase(FrmMainWin99.CHILDX(2).Text) = "X" Then GetNumberOfChildren = GetNumberOfChildren + 1
		If UCase(FrmMainWin99.CHILDX(3).Text) = "X" Then GetNumberOfChildren = GetNumberOfChildren + 1
		If UCase(FrmMainWin99.CHILDX(4).Text) = "X" Then GetNumberOfChildren = GetNumberOfChildren + 1
		If UCase(FrmMainWin99.CHILDX(5).Text) = "X" Then GetNumberOfChildren = GetNumberOfChildren + 1
		If UCase(FrmMainWin99.CHILDX(6).Text) = "X" Then GetNumberOfChildren = GetNumberOfChildren + 1
	End Function
	
	''' <summary>
	''' Fills every ByRef argument from named cells in F1Book1, or from the registry section for
	''' sVersion when SettingsInReg is set.
	''' </summary>
	Public Sub getKSPrefs(ByVal sVersion As String, ByRef FORWHO As String, ByRef firm As String, ByRef StAddress As String, ByRef AddressLn2 As String, ByRef CityState As String, ByRef phone As String, ByRef dollar As Object, ByRef MAXFEE As Object, ByRef Percent As Object, ByRef MomPrtyLbl As String, ByRef DadPrtyLbl As String, ByRef AtrnyName As String, ByRef MAINTPERCENT As String, ByRef APPLYENFORCEMENT As Integer, ByRef nApplyNLTZ As Integer, ByRef sEmailaddress As String, ByRef MAINTUSEJOCO As String)
		
		' A failing step is skipped and the run goes on. The ByRef argument for that step keeps
		' whatever value the caller passed in.
		On Error Resume Next
		' Option Compare Text makes this test ignore case. Any stored value other than "False"
		' makes the registry branch run.
		If GetSetting(sVersion, "Preferences", "SettingsInReg", "False") = "False" Then
			
			F1Book1.Selection = F1Book1.DefinedName("FORWHO")
			FORWHO = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("FIRM")
			firm = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("STREET")
			StAddress = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("ADDRESS2")
			AddressLn2 = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("CITY")
			CityState = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("PHONE")
			phone = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("FEEFIXED")
			'UPGRADE_WARNING: Couldn't resolve default property of object dollar. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			dollar = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("FEEMAX")
			'UPGRADE_WARNING: Couldn't resolve default property of object MAXFEE. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MAXFEE = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("FEEPERCENT")
			If IsNumeric(F1Book1.CtlText) Then
				' The sheet holds the fee percent as a fraction, as the registry branch does, and both
				' hand it on unscaled (0.15 stays 0.15; GetPrefs shows it as 15).
				Percent = F1Book1.CtlText
			Else
				Percent = "0"
			End If
			F1Book1.Selection = F1Book1.DefinedName("MOTHERLABEL")
			MomPrtyLbl = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("FATHERLABEL")
			DadPrtyLbl = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("ATTORNEYNAME")
			AtrnyName = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("MAINTPERCENT")
			' The sheet holds a fraction (0.2); the registry keeps the whole percent (20), as here.
			MAINTPERCENT = F1Book1.CtlText * 100
			F1Book1.Selection = F1Book1.DefinedName("EMAILADDRESS")
			sEmailaddress = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("APPLYENFORCEMENT")
			If IsNumeric(F1Book1.CtlText) Then
				APPLYENFORCEMENT = F1Book1.CtlText
			Else
				APPLYENFORCEMENT = 0
			End If
			
			F1Book1.Selection = F1Book1.DefinedName("APPLYNLTZ")
			If IsNumeric(F1Book1.CtlText) Then
				nApplyNLTZ = F1Book1.CtlText
			Else
				nApplyNLTZ = 0
			End If
			
			F1Book1.Selection = F1Book1.DefinedName("MAINTUSEJOCO")
			If IsNumeric(F1Book1.CtlText) Then
				' Keeps only the first character of the numeric text, so "1.0" becomes "1". A
				' non-numeric cell gives "0".
				MAINTUSEJOCO = VB.Left(F1Book1.CtlText, 1)
			Else
				MAINTUSEJOCO = 0
			End If
		Else
			FORWHO = GetSetting(sVersion, "Preferences", "FORWHO", "")
			firm = GetSetting(sVersion, "Preferences", "firm", "")
			StAddress = GetSetting(sVersion, "Preferences", "StAddress", "")
			AddressLn2 = GetSetting(sVersion, "Preferences", "AddressLn2", "")
			CityState = GetSetting(sVersion, "Preferences", "CityState", "")
			phone = GetSetting(sVersion, "Preferences", "phone", "")
			'UPGRADE_WARNING: Couldn't resolve default property of object dollar. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			dollar = GetSetting(sVersion, "Preferences", "dollar", "")
			'UPGRADE_WARNING: Couldn't resolve default property of object MAXFEE. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MAXFEE = GetSetting(sVersion, "Preferences", "MAXFEE", "")
			'UPGRADE_WARNING: Couldn't resolve default property of object Percent. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Percent = GetSetting(sVersion, "Preferences", "Percent", "")
			MomPrtyLbl = GetSetting(sVersion, "Preferences", "MomPrtyLbl", "")
			DadPrtyLbl = GetSetting(sVersion, "Preferences", "DadPrtyLbl", "")
			sEmailaddress = GetSetting(sVersion, "Preferences", "EMAILADDRESS", "")
			
			' The party labels always come from the spreadsheet, even in the registry branch, and
			' replace the registry values read just above.
			F1Book1.Selection = F1Book1.DefinedName("MOTHERLABEL")
			MomPrtyLbl = F1Book1.CtlText
			F1Book1.Selection = F1Book1.DefinedName("FATHERLABEL")
			DadPrtyLbl = F1Book1.CtlText
			
			AtrnyName = GetSetting(sVersion, "Preferences", "AtrnyName", "")
			MAINTPERCENT = GetSetting(sVersion, "Preferences", "MaintPercent", "")
			' GetSetting returns a string that is converted to Integer here. A non-numeric stored
			' value raises an error, and the argument keeps the caller's value.
			APPLYENFORCEMENT = GetSetting(sVersion, "Preferences", "APPLYENFORCEMENT", "0")
			nApplyNLTZ = GetSetting(sVersion, "Preferences", "APPLYNLTZ", "0")
			MAINTUSEJOCO = GetSetting(sVersion, "Preferences", "MAINTUSEJOCO", "0")
		End If
		
	End Sub
	
	
	Public Sub SaveMOPrefToF1Book(ByRef firm As String, ByRef StAddress As String, ByRef AddressLn2 As String, ByRef CityState As String, ByRef phone As String)


	End Sub
	
	Public Sub getMoPrefs(ByVal sVersion As String, ByRef firm As String, ByRef StAddress As String, ByRef AddressLn2 As String, ByRef CityState As String, ByRef phone As String)

	End Sub
	
	Public Sub getTXPrefs(ByVal sVersion As String, ByRef FORWHO As String, ByRef firm As String, ByRef StAddress As String, ByRef AddressLn2 As String, ByRef CityState As String, ByRef phone As String, ByRef dollar As Object, ByRef MAXFEE As Object, ByRef Percent As Object, ByRef MomPrtyLbl As String, ByRef DadPrtyLbl As String, ByRef AtrnyName As String)


	End Sub
	
	''' <summary>
	''' Returns True only when the chosen file is read and its schedule type is 1 or 3. Every other outcome
	''' returns False.
	''' </summary>
	Public Function GetParentingTimeData(ByRef sMOMPercent As String, ByRef sDADPercent As String) As Boolean
        Dim nSchedType As Integer

        On Error GoTo GetPTFileDataError
		

        FrmMainWin99.CommonDialog1Open.Filter = "All Files (*.*)|*.*|PTM Files (*.PT8)|*.PT8"
        ' FilterIndex counts from 1, so 2 selects the PT8 filter.
        FrmMainWin99.CommonDialog1Open.FilterIndex = 2
		'UPGRADE_WARNING: Couldn't resolve default property of object Get_sVersion(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        FrmMainWin99.CommonDialog1Open.InitialDirectory = GetSetting(Get_sVersion(), "Preferences", "Def_file_locs", "C:\Program files\Alvotra\support\")

		' GRAB the file name
		Dim fResult As System.Windows.Forms.DialogResult
		fResult = FrmMainWin99.CommonDialog1Open.ShowDialog
		' Cancel leaves sMOMPercent and sDADPercent as the caller passed them; they are not
		' zeroed.
		If fResult = System.Windows.Forms.DialogResult.Cancel Then Exit Function
		Dim sFileName As String
		sFileName = FrmMainWin99.CommonDialog1Open.FileName
		
		' GET THE DATA
		If GetPTDataFromFile(sFileName, sMOMPercent, sDADPercent, nSchedType) Then
			' A rejected schedule does not zero the percentages here, unlike the failed read
			' below.
			If nSchedType = 1 Or nSchedType = 3 Then
				GetParentingTimeData = True
			Else
				MsgBox("The ParentingTime schedule selected is not an hourly schedule." & vbCrLf & "No Import Performed", MsgBoxStyle.Information, "Import NOT performed")
				GetParentingTimeData = False
			End If
		Else
			' ZERO THE DATA
			sMOMPercent = "0"
			sDADPercent = "0"
			GetParentingTimeData = False
		End If
		' ON FUTURE ERRORS, JUST GO AWAY... THIS GETS CALLED WHEN A CANCEL IS HIT
		Exit Function
		
' Any error, including one from the dialog or the file read, zeroes both percentages and returns
' False after the error is logged.
GetPTFileDataError: 
		writeLogItem("GetPTFileDataError - error - " & Err.Number & " - " & Err.Description, False)
		' ZERO THE DATA
		sMOMPercent = "0"
		sDADPercent = "0"
		GetParentingTimeData = False
	End Function

	End Module
