Option Explicit On

Imports Microsoft.Win32
''' <summary>
''' Settings are looked up in the per-user Visual Basic settings store first and then in two
''' machine-wide registry paths. Values found in the machine-wide registry are copied back into the
''' per-user store, so later reads are served from there.
''' </summary>
Module EVTADOREgSettings
	''' <summary>
	''' PutUpdatesToRegistry fills arrays of these pairs from index 1 upward, so index 0 stays
	''' empty.
	''' </summary>
	Public Structure RegistryData
		Public KeyName As String
		Public Setting As String
	End Structure
	
	''' <summary>
	''' Passed ByRef to RegCreateKeyEx. SaveBSSetting leaves the descriptor at 0, so a created key
	''' gets default security.
	''' </summary>
	Public Structure SECURITY_ATTRIBUTES
		Public nLength As Integer
		Public lpSecurityDescriptor As Integer
		Public bInheritHandle As Integer
	End Structure
	
	'try to grab setting from the registry - if it is not there then bring it in from the old
	'ini file and place it into teh registry
	Private a_BSInfo As BSInfo24.BSInstallInfo
	''' <summary>
	''' GetOSVersion opens this subkey under HKEY_LOCAL_MACHINE only when the major version is 6, to
	''' read ProductName.
	''' </summary>
	Private Const REG_PRODUCT_KEY As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"
	
	''' <summary>
	''' Lookup order: the per-user store, then the Wow6432Node path under HKEY_LOCAL_MACHINE, then
	''' the plain SOFTWARE path, then Default_Renamed. A value that came from the registry or the
	''' default is saved into the per-user store before it is returned. Any error returns
	''' Default_Renamed, and lStep in the log shows how far the call got.
	''' </summary>
	Public Function GetBSSetting(ByRef appName As String, ByRef Section As String, ByRef Key As String, Optional ByRef Default_Renamed As String = "") As String
		On Error GoTo err_GetBSSetting
		
		Dim err_GetBSSetting As String
		Dim sTempSetting As String
		Dim lStep As Long
		
		Dim slocMach, sLocMach64 As String
		
		lStep = 1
		writeLogItem("GetBSSetting - step=" & lStep, False)
		' "nada" marks a missing value, so a missing value and an empty stored string both fall
		' through to the registry lookup.
		sTempSetting = GetSetting(appName, Section, Key, "nada")
		
		lStep = 2
		writeLogItem("GetBSSetting - step=" & lStep, False)
		If sTempSetting = "nada" Or sTempSetting = "" Then
			lStep = 3
			writeLogItem("BEFORE GetRegKeyValue", False)
			lStep = 4
			' Each registry read gets its own marker as the default value, so the code can tell
			' which lookup failed to find the value.
			slocMach = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Alvotra Software\" & appName & "\" & Section, Key, "nada64")
			lStep = 5
			If slocMach = "nada64" Then
				lStep = 6
				slocMach = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Alvotra Software\" & appName & "\" & Section, Key, "nada32")
				lStep = 7
				If slocMach = "nada32" Then
					'get from setting
					lStep = 8
					sTempSetting = Default_Renamed
				Else
					lStep = 9
					sTempSetting = slocMach
				End If
			Else
				lStep = 10
				sTempSetting = slocMach
			End If
			lStep = 11
			' Caching the result here means the next call for the same key stops at the per-user
			' store. This holds even when the result is only the default.
			SaveSetting(appName, Section, Key, sTempSetting)
		End If
		
		writeLogItem("GetBSSetting - appName=" & appName & " | Section= " & Section & " | Key=" & Key & " |sTempSetting=" & sTempSetting, False)
		
		lStep = 12
		' An empty result becomes Default_Renamed, or "0" when no default was passed, because
		' assigning the integer 0 to the string yields "0".
		If sTempSetting = "" Then
			If Default_Renamed = "" Then
				sTempSetting = 0
			Else
				sTempSetting = Default_Renamed
			End If
		End If
		
		GetBSSetting = sTempSetting
		Exit Function
		
err_GetBSSetting: 
		GetBSSetting = Default_Renamed
		writeLogItem("Error in GetBSSetting - " & Err.Number & Err.Description & " at loc=" & lStep & " : appName=" & appName & " | Section= " & Section & " | Key=" & Key & " |sTempSetting=" & sTempSetting, False)
		
	End Function
	
	'NOTE - if Windows7 x64 is being usedit does not seem to be able to write to HKEY_LOCAL_MACHINE\SOFTWARE\Alvotra Software
	Public Function SaveBSSetting(ByRef appName As String, ByRef Section As String, ByRef Key As String, ByRef sDataa As String) As String
		' The value goes to the HKEY_LOCAL_MACHINE key, which is opened or created first, and then
		' to the per-user store. Errors are logged and Resume Next continues with the following
		' statement, so SaveSetting is still reached when a registry call fails.
		On Error GoTo err_SaveBSSetting
		
		Dim err_SaveBSSetting As String
		
		Dim lRetVal As Integer
		Dim lTheKey As Integer
		Dim smyKey As String
		Dim lMykeyres As Integer
		Dim myMoreInfo As String
		Dim kesec As SECURITY_ATTRIBUTES
		
		smyKey = "SOFTWARE\\Alvotra Software\" & appName & "\" & Section
		' A nonzero return means the key could not be opened, for example because it does not
		' exist or access is denied. In that case the key is created and then reopened.
		lRetVal = RegOpenKeyEx(HKEY_LOCAL_MACHINE, smyKey, 0&, KEY_ALL_ACCESS, lTheKey)
		If lRetVal <> 0 Then
			writeLogItem("SaveBSSetting - set LM\" & smyKey & "-" & Key & " =" & sDataa, False)
			
			'create key
			kesec.nLength = Len(kesec)
			kesec.lpSecurityDescriptor = 0
			kesec.bInheritHandle = True
			' RegCreateKeyEx reports through lMykeyres whether the key was created or already
			' existed. The reopen after it runs only when creation succeeded.
			lRetVal = RegCreateKeyEx(HKEY_LOCAL_MACHINE, smyKey, 0, vbNullString, 0, KEY_ALL_ACCESS, kesec, lTheKey, lMykeyres)
			If lRetVal = 0 Then
				lRetVal = RegOpenKeyEx(HKEY_LOCAL_MACHINE, smyKey, 0&, KEY_ALL_ACCESS, lTheKey)
			End If
		Else
			' The existing value is read only so it can be written to the log before it is
			' overwritten.
			myMoreInfo = GetRegistryValue(lTheKey, Key)
			writeLogItem("SaveBSSetting - Found LM Value " & smyKey & " kEY=" & lTheKey & " data=" & myMoreInfo, False)
		End If
		
		lRetVal = RegSetValueExString(lTheKey, Key, 0, REG_SZ, sDataa, Len(sDataa))
		writeLogItem("SaveBSSetting - lRetVal=" & lRetVal, False)
		lRetVal = RegCloseKey(lTheKey)
		' Mirroring the value into the per-user store makes GetBSSetting see it on its first
		' lookup, whatever happened to the registry write.
		SaveSetting(appName, Section, Key, sDataa)
		Application.DoEvents()
		
		Exit Function
		
err_SaveBSSetting:
		writeLogItem("SaveBSSetting Error =" & Err.Number & Err.Description, False)
		Resume Next
	End Function
	
	'will use this to delet from registry
	Public Function DeleteBSSetting(ByRef appName As String, ByRef Section As String, ByRef Key As String) As Integer
		Dim lRetVal As Integer
		Dim lTheKey As Integer
		Dim smyKey As String
		
		' Only the value under this HKEY_LOCAL_MACHINE path is removed. A copy cached in the
		' per-user store stays, so GetBSSetting keeps returning it. Every return code is
		' overwritten and the function result is never assigned, so the call returns 0.
		smyKey = "SOFTWARE\Alvotra Software\" & appName & "\" & Section
		
		lRetVal = RegOpenKeyEx(HKEY_LOCAL_MACHINE, smyKey, 0&, KEY_ALL_ACCESS, lTheKey)
		lRetVal = RegDeleteValueEx(lTheKey, Key)
		lRetVal = RegCloseKey(lTheKey)
		
	End Function
	
	''' <summary>
	''' Returns True only when a .bcf file next to the executable decodes to the current version,
	''' the registered order number and the registered key code. The order number comes from
	''' settings or, when absent, from the registration dialog.
	''' </summary>
	Public Function ReadXENThinClientSettingsFile() As Boolean
		On Error GoTo err_ReadXENThinClientSettingsFile
		Dim i, j, k As Object
		
		Dim sReadThinClntsetting, sReadThinClientOrdernum, sReadThinClientVersion As Object
		Dim sOrderNumber, _sYear, sInitialFileName As String
		Dim ilKeyNum As String
		
		Dim snewregkey As String
		Dim snewreknum As String
		Dim snewordnum As String
		Dim sRegistryOrdernum As String
		
		ReadXENThinClientSettingsFile = False
		
		' "NADAS" is returned when no order number has been stored.
		sRegistryOrdernum = GetBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "ORDERNUMBER", "NADAS")
		If sRegistryOrdernum = "NADAS" Then
			Cursor.Current = Cursors.Default
			' The dialog is modal. Its text boxes are read after it returns and before it is
			' closed.
			frmRegCodeEntry.ShowDialog()
			Cursor.Current = Cursors.WaitCursor
			Application.DoEvents()
			snewregkey = frmRegCodeEntry.txtKeyCode.Text
			sRegistryOrdernum = frmRegCodeEntry.txtOrderNumber.Text
			frmRegCodeEntry.Close()
			
			' When gbCloseTheAPP is True after the dialog, the user is told and End stops the
			' process at once.
			If gbCloseTheAPP = True Then
				MsgBox("The program will close now", MsgBoxStyle.OkOnly, "Program closing")
				End
			End If
		Else
			snewregkey = GetBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "KEYCODE", "NADAS")
		End If
		
		' The file name uses the last five characters of the order number. For example, order
		' "AB12345" gives "<version>12345.bcf". A missing file returns False.
		sOrderNumber = Right(sRegistryOrdernum, 5)
		sInitialFileName = My.Application.Info.DirectoryPath & "\" & GARVANEX_Utilities.Get_sVersion & sOrderNumber & ".bcf"
		
		If Dir(sInitialFileName, FileAttribute.Normal) = "" Then
			Exit Function
		End If
		
		Dim iFF As String
		iFF = FreeFile()
		Dim sBuf As String, sWrk As String, iObfusKey As Integer
		FileOpen(CInt(iFF), sInitialFileName, OpenMode.Input)
		' Input reads only the first field of the file into sBuf.
		Input(CInt(iFF), sBuf)
		FileClose(CInt(iFF))
		sWrk = ""
		' The shift is the last two characters of Get_sVersion read as a number. If they are "24",
		' a character with code 104 becomes code 80.
		iObfusKey = CInt(Right(GARVANEX_Utilities.Get_sVersion, 2))
		For i = 1 To Len(sBuf)
			sWrk = sWrk & Chr(Asc(Mid(sBuf, i, 1)) - iObfusKey)
		Next
		' The decoded text is laid out as four version characters, then the order number up to the
		' first "|", then the key code. For "ABCD12345|XYZ", "|" is at position 10, so the order
		' number is Mid(…, 5, 5) = "12345" and the setting is "XYZ". Without a "|" the length is
		' negative, and the error handler returns False.
		sReadThinClientVersion = Left(sWrk, 4)
		sReadThinClientOrdernum = Mid(sWrk, 5, InStr(1, sWrk, "|") - 5)
		sReadThinClntsetting = Right(sWrk, Len(sWrk) - InStr(1, sWrk, "|"))
		If sReadThinClientVersion = GARVANEX_Utilities.Get_sVersion Then
			If sReadThinClientOrdernum = sRegistryOrdernum Then
				If sReadThinClntsetting = snewregkey Then
					' The values are saved only when no order number is stored yet, that is, when
					' they came from the dialog.
					If GetBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "ORDERNUMBER", "NADAS") = "NADAS" Then
						SaveBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "ORDERNUMBER", sRegistryOrdernum)
						SaveBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "KEYCODE", snewregkey)
					End If
					ReadXENThinClientSettingsFile = True
				End If
			End If
		End If
end_ReadXENThinClientSettingsFile:
		Exit Function
err_ReadXENThinClientSettingsFile: 
		writeLogItem("Error in end_ReadXENThinClientSettingsFile: " & Err.Number & ": " & Err.Description, False)
		' Errors are logged and the function leaves through the end label. The result is still the
		' False set at the start.
		Resume end_ReadXENThinClientSettingsFile 'We don't need to worry about it if we can't access the file since it may not be there if older filing system.
	End Function
	
	''' <summary>
	''' GetVersionExA fills S, and its platform, major and minor numbers pick the label.
	''' Combinations not listed, such as major 5 with minor 3, keep "Unknown".
	''' </summary>
	Public Function GetOSVersion() As String
		Dim sVersion As String
		Dim S As OSVERSIONINFO
		Dim i, lRetVal As Integer
		
		sVersion = "Unknown"
		
		' Set the structure size
		S.dwOSVersionInfoSize = 148
		
		' Create a buffer
		S.szCSDVersion = Space(128)
		
		' Get the version information
		GetVersionExA(S)
		
		Dim buf As String
		Dim hKey As Integer
		' The platform ids come from the constants at the end of the module. Case 4 has no
		' constant.
		Select Case S.dwPlatformId
			Case VER_PLATFORM_WIN32s ' Win32s on Windows 3.1
				sVersion = "Win 3.1"
			Case VER_PLATFORM_WIN32_WINDOWS ' Win32 on Windows
				Select Case S.dwMinorVersion
					Case 0 'Windows 95
						sVersion = "Win95"
					Case 10 ' Windows 98
						sVersion = "Win98"
					Case 90 'Windows ME
						sVersion = "WinME"
					Case Else ' Unknown Win32 platform
						sVersion = "Unknown Win32"
				End Select
			Case VER_PLATFORM_WIN32_NT ' Windows NT/Win2K/XP/Win2003 etc...
				Select Case S.dwMajorVersion
					Case 3 ' NT 3.51
						sVersion = "NT 3.51"
					Case 4 ' NT 4
						sVersion = "NT 4.0"
					Case 5 ' Win-2000 or WinXP or Win2003
						Select Case S.dwMinorVersion
							Case 0 'Win 2000
								sVersion = "Win2000"
							Case 1 'Win XP
								sVersion = "WinXP"
							Case 2 'win 2003
								sVersion = "Win2003"
						End Select
					Case 6 'Win Vista or Win2008
						' For major version 6 the label comes from the lowercased ProductName. A
						' name containing "vista" gives Vista, and one containing "server" gives
						' Win2008. "Windows 7 Professional" gives "Unknown Win32NT6 windows 7
						' professional". If the key fails to open, buf is empty and only the
						' prefix is returned.
						lRetVal = RegOpenKeyEx(HKEY_LOCAL_MACHINE, REG_PRODUCT_KEY, 0, KEY_QUERY_VALUE, hKey)
						
						If lRetVal <> 0 Then
							buf = ""
						Else
							buf = GetRegistryValue(hKey, "ProductName")
							If RegCloseKey(hKey) <> 0 Then
								MsgBox("Error closing key.")
							End If
						End If
						
						buf = LCase(buf)
						If InStr(buf, "vista") > 0 Then
							sVersion = "Vista"
						ElseIf InStr(buf, "server") > 0 Then 
							sVersion = "Win2008"
						Else
							sVersion = "Unknown Win32NT6 " & buf
						End If
					Case Else ' Unknown Win32NT platform
						sVersion = "Unknown Win32NT"
				End Select
			Case VER_PLATFORM_WIN32_CE 'windows CE
				sVersion = "Win CE"
			Case 4 'unix
				sVersion = "Unix"
		End Select
		GetOSVersion = sVersion
	End Function
	
	''' <summary>
	''' Reads the value named subkey_name into a 256-character buffer. On success data_size holds
	''' the byte count including the terminating null, which Left removes. Any failure, including a
	''' value too long for the buffer, returns "&lt;Error&gt;".
	''' </summary>
	Private Function GetRegistryValue(ByVal hKey As Integer, ByVal subkey_name As String) As String
		
		Dim value_name As String
		Dim dataa As String
		Dim data_size As Integer
		Dim value_type As Integer
		Dim i As Integer
		
		data_size = 256
		dataa = Space(data_size)
		
		Dim lRetVal As Integer
		lRetVal = RegQueryValueEx(hKey, subkey_name, 0&, value_type, dataa, data_size)
		If lRetVal <> 0 Then
			dataa = "<Error>"
		Else 'Remove extra null character
			dataa = Left(dataa, data_size - 1)
		End If
		
		Dim lTheKey As String
		
		GetRegistryValue = dataa
		
	End Function
	
	''' <summary>
	''' Reads key/setting pairs from update.txt. If the file's CurMaintRel is numerically greater
	''' than the stored one, the three stored preferences are replaced with the matching file
	''' values. Returns True only in that case.
	''' </summary>
	Public Function PutUpdatesToRegistry() As Boolean
		On Error GoTo err_PutUpdatesToRegistry
		
		Dim err_PutUpdatesToRegistry As String
		
		'Clears update data from last stored data to registry that has not yet been written to real bsa*.dll file
		Dim fname As Object
		Dim ReadSetting, ReadKeyName, DPath As Object
		Dim tRegistryData() As RegistryData
		
		Dim iBsaOldRegistry(3) As RegistryData
		
		writeLogItem("PutUpdatesToRegistry started", False)
		fname = False
		PutUpdatesToRegistry = False
		
		Dim val, i, invar As Integer
		
		DPath = My.Application.Info.DirectoryPath
		If Right(DPath, 1) <> "/" And Right(DPath, 1) <> "\" Then DPath = DPath & "\"
		DPath = DPath & GARVANEX_Utilities.Get_sVersion & "update.txt"
		
		If Dir(DPath, FileAttribute.Normal) <> "" Then
			writeLogItem("PutUpdatesToRegistry found update file", False)
			val = FreeFile()
			FileOpen(val, DPath, OpenMode.Input)
			
			'crap time! we have an update file stored in this data directory!!
			i = 1
			' Each pass reads two fields, the key name and then the setting, and grows the array
			' by one slot.
			While Not EOF(val)
				Input(val, ReadKeyName)
				Input(val, ReadSetting)
				ReDim Preserve tRegistryData(i)
				tRegistryData(i).KeyName = CStr(ReadKeyName)
				tRegistryData(i).Setting = CStr(ReadSetting)
				
				i = i + 1
			End While
			
			FileClose(val)
			'update the stored update setting in the registry
			iBsaOldRegistry(1).KeyName = "CurMaintRel"
			iBsaOldRegistry(1).Setting = GetBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CurMaintRel", "0")
			iBsaOldRegistry(2).KeyName = "NumDaysUntilWarn"
			iBsaOldRegistry(2).Setting = GetBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "NumDaysUntilWarn", "0")
			iBsaOldRegistry(3).KeyName = "UpdateLastChecked"
			iBsaOldRegistry(3).Setting = GetBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "UpdateLastChecked", CStr(Today))
			
			' After Exit For, i still indexes the CurMaintRel entry. An empty file leaves the
			' array unallocated, so UBound raises an error and the handler returns False.
			For i = 1 To UBound(tRegistryData)
				If tRegistryData(i).KeyName = "CurMaintRel" Then
					invar = True
					Exit For
				End If
			Next
			If invar = True Then
				invar = False
				
				' Both values must be numeric. With stored "3" and file "5" the update proceeds.
				' With stored "5" and file "5" nothing is written and the result is False.
				If IsNumeric(iBsaOldRegistry(1).Setting) And IsNumeric(tRegistryData(i).Setting) Then
					If (CInt(iBsaOldRegistry(1).Setting) < CInt(tRegistryData(i).Setting)) Then
						invar = True
					End If
				End If
				
				If invar Then
					invar = False
					' Each stored entry takes the first file entry with the same name. Entries the
					' file lacks keep their current value.
					For val = 1 To UBound(iBsaOldRegistry)
						For i = 1 To UBound(tRegistryData)
							'look for a match...
							If iBsaOldRegistry(val).KeyName = tRegistryData(i).KeyName Then
								iBsaOldRegistry(val).Setting = tRegistryData(i).Setting
								Exit For
							End If
						Next
					Next val
					
					
					'CODE FOR BSA
					'save setting to net rver new registry
					SaveBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CurMaintRel", iBsaOldRegistry(1).Setting)
					SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "CurMaintRel", iBsaOldRegistry(1).Setting)
					
					SaveBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "NumDaysUntilWarn", iBsaOldRegistry(2).Setting)
					SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "NumDaysUntilWarn", iBsaOldRegistry(2).Setting)
					
					SaveBSSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "UpdateLastChecked", iBsaOldRegistry(3).Setting)
					SaveSetting(GARVANEX_Utilities.Get_sVersion, "Preferences", "UpdateLastChecked", iBsaOldRegistry(3).Setting)
					
					PutUpdatesToRegistry = True
				End If
			End If
		End If
end_PutUpdatesToRegistry:
		Exit Function
err_PutUpdatesToRegistry: 
		writeLogItem("ERROR in PutUpdatesToRegistry:" & Err.Number & Err.Description, False)
		' The file is closed here as well, because an error can occur while it is still open.
		FileClose(val)
		Resume end_PutUpdatesToRegistry
	End Function
	
	''' <summary>
	''' Appends a backslash unless the directory already ends in either separator.
	''' </summary>
	Public Function GetAppPath() As String
		Dim sReturn As String
		sReturn = My.Application.Info.DirectoryPath
		If Right(sReturn, 1) <> "\" And Right(sReturn, 1) <> "/" Then
			sReturn = sReturn & "\"
		End If
		GetAppPath = sReturn
	End Function
	Public Function GetIs64bVersion() As Boolean
		' Returns True if this is a 64-bit platform.
		
		GetIs64bVersion = False
		Dim cpu_arch As String
		' IntPtr.Size is 4 in a 32-bit process and 8 in a 64-bit one, so the result follows the
		' bitness of the running process.
		If IntPtr.Size * 8 = 32 Then
			cpu_arch = "X86"
		Else
			cpu_arch = "X64"
		End If
		If cpu_arch = "X64" Then GetIs64bVersion = True
	End Function
	
	''' <summary>
	''' Reads the same two HKEY_LOCAL_MACHINE paths as GetBSSetting but skips the per-user store.
	''' The result is True only for the exact string "NETWORK", and any error gives False.
	''' </summary>
	Public Function ISNetworkversion(ByRef appName As String, ByRef Section As String, ByRef Key As String, Optional ByRef Default_Renamed As String = "") As Boolean
		On Error GoTo err_BSE_GetSetting
		ISNetworkversion = False
		
		Dim err_BSE_GetSetting As String
		Dim slocMach, sLocMach64 As String
		
		Dim sTempSetting As String
		sTempSetting = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Alvotra Software\" & appName & "\" & Section, Key, "nada64")
		writeLogItem("ISNetworkversion - 64b result =" & sTempSetting, False)
		
		If sTempSetting = "nada64" Then
			sTempSetting = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Alvotra Software\" & appName & "\" & Section, Key, "nada32")
			writeLogItem("ISNetworkversion - 32b result =" & sTempSetting, False)
		End If
		
		If sTempSetting = "NETWORK" Then
			ISNetworkversion = True
		End If
		Exit Function
		
err_BSE_GetSetting: 
		ISNetworkversion = False
		writeLogItem("ISNetworkversion ERROR:" & Err.Number & Err.Description, False)
	End Function
	
	'Win32 declarations used above (the HKEY_LOCAL_MACHINE and RegOpenKeyEx/RegQueryValueEx/RegCloseKey ones are in InitRegSettings)
	Public Const KEY_ALL_ACCESS As Integer = &HF003F
	''' <summary>
	''' RegSetValueExString is called with this value type, so values are stored as strings.
	''' </summary>
	Public Const REG_SZ As Integer = 1
	Public Const VER_PLATFORM_WIN32s As Integer = 0
	Public Const VER_PLATFORM_WIN32_WINDOWS As Integer = 1
	Public Const VER_PLATFORM_WIN32_NT As Integer = 2
	Public Const VER_PLATFORM_WIN32_CE As Integer = 3
	''' <summary>
	''' The field layout must match the ANSI structure that GetVersionExA fills. ByValTStr with 128
	''' characters keeps the buffer inline, which gives the 148 bytes set in GetOSVersion.
	''' </summary>
	Public Structure OSVERSIONINFO
		Public dwOSVersionInfoSize As Integer
		Public dwMajorVersion As Integer
		Public dwMinorVersion As Integer
		Public dwBuildNumber As Integer
		Public dwPlatformId As Integer
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Public szCSDVersion As String
	End Structure
	Public Declare Function GetVersionExA Lib "kernel32" (ByRef lpVersionInformation As OSVERSIONINFO) As Integer
	''' <summary>
	''' These declarations use the ANSI ("A") entry points and pass handles as Integer.
	''' </summary>
	Public Declare Function RegCreateKeyEx Lib "advapi32.dll" Alias "RegCreateKeyExA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByVal Reserved As Integer, ByVal lpClass As String, ByVal dwOptions As Integer, ByVal samDesired As Integer, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, ByRef phkResult As Integer, ByRef lpdwDisposition As Integer) As Integer
	Public Declare Function RegSetValueExString Lib "advapi32.dll" Alias "RegSetValueExA" (ByVal hKey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByVal lpValue As String, ByVal cbData As Integer) As Integer
	Public Declare Function RegDeleteValueEx Lib "advapi32.dll" Alias "RegDeleteValueA" (ByVal hKey As Integer, ByVal lpValueName As String) As Integer
End Module
