' Migrates the saved Default.KS8 token/value file to the current release format, and runs only
' while the registry flag UpdateDefaultFile is not "0". The existing file is first copied to a
' backup named for the major version. That backup is then read pair by pair and Default.KS8 is
' rewritten from it, with a new version header. The branch chosen depends on the old header's
' two-character major and its MR number. For encrypted files, each pair is decrypted with a key
' built from the old header and re-encrypted with a key built from the new header. Option Compare
' Text makes every string comparison below case-insensitive, including the lexical version checks.
Option Compare Text

Partial Module GARVANEX_KS_Utilities

    Sub updateDefaultFile()
        Dim sErr As String, sSaveVersion As String, sSaveDefFile As String
        Dim sReadTxt As String
        ' Each of these flags records that the matching per-child amount token was seen while
        ' copying, so that only the missing ones are appended with a default.
        Dim bChild6DadAmt As Boolean, bChild5DadAmt As Boolean, bChild4DadAmt As Boolean, bChild3DadAmt As Boolean, bChild2DadAmt As Boolean, bChild1DadAmt As Boolean
        Dim bChild6MomAmt As Boolean, bChild5MomAmt As Boolean, bChild4MomAmt As Boolean, bChild3MomAmt As Boolean, bChild2MomAmt As Boolean, bChild1MomAmt As Boolean
        ' These flags serve the same purpose for the SSDI and maintenance tokens handled in the
        ' pre-33 branch.
        Dim bSSDI As Boolean, bSSDIMK As Boolean, bSSDIDK As Boolean, bMaintDate As Boolean, bMaintRule As Boolean, bOthDadMaintDate As Boolean, bOthDadMainRule As Boolean, bOthMomMaintDate As Boolean, bOthMomMainRule As Boolean
        Dim sDefFileLoc As String
        Dim sToken As String = "", sValue As String = "", sOldEncryptKey As String, sNewEncryptKey As String
        Dim lDefRfFileNum As Integer, lDefWrFileNum As Integer, sTypeMajor As String
        Dim vMRPos As String, lServVersion As Integer
        Dim vServMR As String
        Dim bEncrypt As Boolean

        '  Sub to update the Default file for any changes to parameters or help from one release to the next
        '  assumption is the file version has been manually updated by the programmer when needed - file opened and visually verified
        '  this routine will just accomplish token/value updates

        writeLogItem("Begin Update Default File", False)

        Dim sCurVersion As String = GARVANEX_Utilities.Get_sVersion
        ' A value of "0" means no update is pending. Every non-error exit clears the flag at
        ' DefFileDone, so a successful or skipped run happens only once per setting of the flag.
        Dim sDoUpdateDefaultFile As String = EVTADOREgSettings.GetBSSetting(sCurVersion, "Preferences", "UpdateDefaultFile", "0")

        If sDoUpdateDefaultFile = "0" Then

            writeLogItem("No Update required for Default File", False)

            GoTo DefFileDone
        End If

        ' The handler is armed only after the flag check, so an error here closes both file
        ' numbers and leaves the flag set, and the update is tried again on the next run.
        On Error GoTo DefFileErr

        sDefFileLoc = GetSetting(sCurVersion, "Preferences", "Def_file_locs", "C:\program files\alvotra\Support\")
        sSaveDefFile = sDefFileLoc & "Default.KS8"
        ' The backup name carries the running major version; for example, major 8 gives
        ' Default_old_v8.ks8. All reading is done from this copy while Default.KS8 itself is
        ' overwritten.
        sSaveVersion = sDefFileLoc & "Default_old_v" & My.Application.Info.Version.Major & ".ks8"

        ' If Default.KS8 is missing, the copy is skipped and the open below uses any existing
        ' backup of that name; if there is none, the open raises and control goes to DefFileErr.
        If Dir(sSaveDefFile) <> "" Then FileCopy(sSaveDefFile, sSaveVersion)
        lDefRfFileNum = FreeFile()
        FileOpen(lDefRfFileNum, sSaveVersion, OpenMode.Input)

        ' Input reads the comma-delimited fields that WriteLine produces, so each record is a
        ' token field followed by a value field. The first record is the version header.
        Input(lDefRfFileNum, sToken)
        Input(lDefRfFileNum, sValue)

        ' A plaintext header means the whole file is unencrypted. Otherwise the header is
        ' decrypted with the fixed header key, using the False mode that every read in this
        ' routine uses.
        If LCase(sToken) = "version" Then
            bEncrypt = False
        Else
            bEncrypt = True
            sReadTxt = sToken
            sToken = Encrypt(sReadTxt, "ENCRYPTION_KEY_PLACEHOLDER", False)
            sReadTxt = sValue
            sValue = Encrypt(sReadTxt, "ENCRYPTION_KEY_PLACEHOLDER", False)

            ' The body key is the fixed key followed by the decrypted header value, so every
            ' file's body is keyed by its own version stamp.
            sOldEncryptKey = "ENCRYPTION_KEY_PLACEHOLDER" & sValue

        End If

        ' A header that is not VERSION, even after decryption, ends the run without rewriting; the
        ' flag is still cleared.
        If sToken = "VERSION" Then
            sTypeMajor = Left(sValue, 2)
            vMRPos = InStr(1, sValue, "MR", CompareMethod.Text)
            If vMRPos > 0 Then
                ' This takes everything after "MR". For "33.1.0 - MR5", Len is 12 and MR starts at
                ' 10, so Right keeps 12 - 11 = 1 character, giving "5".
                vServMR = Right(sValue, Len(sValue) - (vMRPos + 1))
                If Not IsNumeric(vServMR) Then
                    FileClose(lDefRfFileNum)
                    GoTo DefFileDone
                End If
            Else
                vServMR = "0"
            End If
        Else
            FileClose(lDefRfFileNum)
            GoTo DefFileDone
        End If

        ' check if updates are required
        ' first check the major version

        If sTypeMajor = "18" Then
            ' A major of "18" with MR 4 or higher skips this block and falls into the pre-33
            ' branch below, because "18" < "33".
            lServVersion = vServMR
            If lServVersion < 4 Then

                writeLogItem("Update to Default File is required - beginning update", False)

                lDefWrFileNum = FreeFile()
                FileOpen(lDefWrFileNum, sSaveDefFile, OpenMode.Output, OpenAccess.Write)
                ' The new stamp is Major.Minor.Revision followed by " - MR" and the registry
                ' CurMaintRel value. In this branch, the header and every pair are written exactly
                ' as read, with no decrypt or encrypt step.
                WriteLine(lDefWrFileNum, sToken, My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision & " - MR" & EVTADOREgSettings.GetBSSetting(GARVANEX_Utilities.Get_sVersion(), "Preferences", "CurMaintRel", "Unknown"))

                bChild1DadAmt = False
                bChild2DadAmt = False
                bChild3DadAmt = False
                bChild4DadAmt = False
                bChild5DadAmt = False
                bChild6DadAmt = False

                bChild1MomAmt = False
                bChild2MomAmt = False
                bChild3MomAmt = False
                bChild4MomAmt = False
                bChild5MomAmt = False
                bChild6MomAmt = False
                    While Not EOF(lDefRfFileNum)
                        Input(lDefRfFileNum, sToken)
                        Input(lDefRfFileNum, sValue)
                        ' The empty Then branch drops these twelve daycare tokens from the
                        ' rewritten file; every other pair is copied through unchanged.
                        If sToken = "DADDAYCOSTS" Or sToken = "DADDAYCOSTSMK" Or sToken = "DADDAYCOSTSDK" Or sToken = "MOMDAYCOSTS" Or sToken = "MOMDAYCOSTSMK" Or sToken = "MOMDAYCOSTSDK" Or sToken = "CHILD6DAYCARE" Or sToken = "CHILD5DAYCARE" Or sToken = "CHILD4DAYCARE" Or sToken = "CHILD3DAYCARE" Or sToken = "CHILD2DAYCARE" Or sToken = "CHILD1DAYCARE" Then
                        Else
                            If sToken = "CHILD6DAYCAREMOMAMT" Then bChild6MomAmt = True
                        If sToken = "CHILD5DAYCAREMOMAMT" Then bChild5MomAmt = True
                            If sToken = "CHILD4DAYCAREMOMAMT" Then bChild4MomAmt = True
                            If sToken = "CHILD3DAYCAREMOMAMT" Then bChild3MomAmt = True
                            If sToken = "CHILD2DAYCAREMOMAMT" Then bChild2MomAmt = True
                            If sToken = "CHILD1DAYCAREMOMAMT" Then bChild1MomAmt = True
                            If sToken = "CHILD6DAYCAREDADAMT" Then bChild6DadAmt = True
                            If sToken = "CHILD5DAYCAREDADAMT" Then bChild5DadAmt = True
                            If sToken = "CHILD4DAYCAREDADAMT" Then bChild4DadAmt = True
                            If sToken = "CHILD3DAYCAREDADAMT" Then bChild3DadAmt = True
                            If sToken = "CHILD2DAYCAREDADAMT" Then bChild2DadAmt = True
                            If sToken = "CHILD1DAYCAREDADAMT" Then bChild1DadAmt = True
                            WriteLine(lDefWrFileNum, sToken, sValue)

                        End If
                    End While
                    FileClose(lDefRfFileNum)

                    ' Only the amount tokens that were not found are appended, each with "0",
                    ' after all copied pairs, so existing values are kept.
                    If Not bChild1MomAmt Then WriteLine(lDefWrFileNum, "CHILD1DAYCAREMOMAMT", "0")
                If Not bChild1DadAmt Then WriteLine(lDefWrFileNum, "CHILD1DAYCAREDADAMT", "0")
                If Not bChild2MomAmt Then WriteLine(lDefWrFileNum, "CHILD2DAYCAREMOMAMT", "0")
                    If Not bChild2DadAmt Then WriteLine(lDefWrFileNum, "CHILD2DAYCAREDADAMT", "0")
                    If Not bChild3MomAmt Then WriteLine(lDefWrFileNum, "CHILD3DAYCAREMOMAMT", "0")
                    If Not bChild3DadAmt Then WriteLine(lDefWrFileNum, "CHILD3DAYCAREDADAMT", "0")
                    If Not bChild4MomAmt Then WriteLine(lDefWrFileNum, "CHILD4DAYCAREMOMAMT", "0")
                    If Not bChild4DadAmt Then WriteLine(lDefWrFileNum, "CHILD4DAYCAREDADAMT", "0")
                    If Not bChild5MomAmt Then WriteLine(lDefWrFileNum, "CHILD5DAYCAREMOMAMT", "0")
                If Not bChild5DadAmt Then WriteLine(lDefWrFileNum, "CHILD5DAYCAREDADAMT", "0")
                If Not bChild6MomAmt Then WriteLine(lDefWrFileNum, "CHILD6DAYCAREMOMAMT", "0")
                    If Not bChild6DadAmt Then WriteLine(lDefWrFileNum, "CHILD6DAYCAREDADAMT", "0")

                FileClose(lDefWrFileNum)
                ' Jumping out here means a file from major 18 receives only this step in a run and
                ' not the later branches.
                GoTo DefFileDone
            End If
        End If
        ' The comparison is lexical on two characters. "32" < "33" is true, but a major read as
        ' "9." is not, because "9" sorts after "3".
        If sTypeMajor < "33" Then
            ' need to change the SSDI to SSDIMK/Dk, add maint date and maint rule, add othmaintdatedad/mom and othmaintruledad/mom for move from .32 to .33
            lDefWrFileNum = FreeFile()
            FileOpen(lDefWrFileNum, sSaveDefFile, OpenMode.Output, OpenAccess.Write)
            sValue = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision & " - MR" & EVTADOREgSettings.GetBSSetting(GARVANEX_Utilities.Get_sVersion(), "Preferences", "CurMaintRel", "Unknown")

            ' The header is always encrypted with the fixed key so that it can be read before the
            ' body key is known.
            If bEncrypt Then
                sReadTxt = sToken
                sToken = Encrypt(sReadTxt, "ENCRYPTION_KEY_PLACEHOLDER", True)
                ' Built from the new plaintext stamp before sValue is encrypted on the lines
                ' below; building it afterwards would key the body with ciphertext, and the body
                ' could no longer be read back through its header.
                sNewEncryptKey = "ENCRYPTION_KEY_PLACEHOLDER" & sValue
                sReadTxt = sValue
                sValue = Encrypt(sReadTxt, "ENCRYPTION_KEY_PLACEHOLDER", True)
            End If
            WriteLine(lDefWrFileNum, sToken, sValue)

            bSSDI = False
            bSSDIMK = False
            bSSDIDK = False
            bMaintDate = False
            bMaintRule = False
            bOthDadMaintDate = False
            bOthDadMainRule = False
            bOthMomMaintDate = False
            bOthMomMainRule = False

            While Not EOF(lDefRfFileNum)
                Input(lDefRfFileNum, sToken)
                Input(lDefRfFileNum, sValue)

                ' Each pair is decrypted with the old body key before the token checks, because
                ' the presence flags must test plaintext names.
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sOldEncryptKey, False)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sOldEncryptKey, False)
                End If
                ' Every decrypted pair is echoed to the console before it is re-encrypted.
                Console.Write(sToken & " = " & sValue & vbCrLf)

                If sToken = "SSDI" Then bSSDI = True
                If sToken = "SSDIMK" Then bSSDIMK = True
                If sToken = "SSDIDK" Then bSSDIDK = True

                If sToken = "MAINTDATE" Then bMaintDate = True
                If sToken = "MAINTRULE" Then bMaintRule = True
                If sToken = "OTHMAINTDATEDAD" Then bOthDadMaintDate = True
                If sToken = "OTHMAINTRULEDAD" Then bOthDadMainRule = True
                If sToken = "OTHMAINTDATEMOM" Then bOthMomMaintDate = True
                If sToken = "OTHMAINTRULEMOM" Then bOthMomMainRule = True

                If sToken = "COURTNAME" Then Console.Write("Got to Courtname" & vbCrLf)
                ' Re-encrypting with the key built from the new stamp keeps every body pair
                ' readable through the rewritten header.
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End While
            FileClose(lDefRfFileNum)

            ' Missing tokens are appended after all copied pairs. SSDI, the rule tokens and the
            ' two SSDI variants default to "0", and the three date tokens default to "Y". Each one
            ' is encrypted with the same new key as the rest of the body.
            If Not bSSDI Then
                sToken = "SSDI"
                sValue = "0"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If

            If Not bSSDIMK Then
                sToken = "SSDIMK"
                sValue = "0"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If
            If Not bSSDIDK Then
                sToken = "SSDIDK"
                sValue = "0"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If
            If Not bMaintDate Then
                sToken = "MAINTDATE"
                sValue = "Y"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If
            If Not bMaintRule Then
                sToken = "MAINTRULE"
                sValue = "0"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If
            If Not bOthDadMaintDate Then
                sToken = "OTHMAINTDATEDAD"
                sValue = "Y"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If
            If Not bOthDadMainRule Then
                sToken = "OTHMAINTRULEDAD"
                sValue = "0"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If
            If Not bOthMomMaintDate Then
                sToken = "OTHMAINTDATEMOM"
                sValue = "Y"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If
            If Not bOthMomMainRule Then
                sToken = "OTHMAINTRULEMOM"
                sValue = "0"
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End If

            FileClose(lDefWrFileNum)
            GoTo DefFileDone
        End If
        ' This branch adds and drops no tokens. It only restamps the header and re-keys every pair
        ' from the old body key to the new one, so an unencrypted file is copied unchanged apart
        ' from its header.
        If sTypeMajor < "35" Then
            '  need to change type statement in file for move from 34 to 35
            lDefWrFileNum = FreeFile()
            FileOpen(lDefWrFileNum, sSaveDefFile, OpenMode.Output, OpenAccess.Write)
            sValue = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision & " - MR" & EVTADOREgSettings.GetBSSetting(GARVANEX_Utilities.Get_sVersion(), "Preferences", "CurMaintRel", "Unknown")
            If bEncrypt Then
                sReadTxt = sToken
                sToken = Encrypt(sReadTxt, "ENCRYPTION_KEY_PLACEHOLDER", True)
                ' As in the pre-33 branch, the key is taken from the plaintext stamp before sValue
                ' is replaced by its ciphertext.
                sNewEncryptKey = "ENCRYPTION_KEY_PLACEHOLDER" & sValue
                sReadTxt = sValue
                sValue = Encrypt(sReadTxt, "ENCRYPTION_KEY_PLACEHOLDER", True)
            End If
            WriteLine(lDefWrFileNum, sToken, sValue)
            While Not EOF(lDefRfFileNum)
                Input(lDefRfFileNum, sToken)
                Input(lDefRfFileNum, sValue)
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sOldEncryptKey, False)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sOldEncryptKey, False)
                End If
                Console.Write(sToken & " = " & sValue & vbCrLf)
                If bEncrypt Then
                    sReadTxt = sToken
                    sToken = Encrypt(sReadTxt, sNewEncryptKey, True)
                    sReadTxt = sValue
                    sValue = Encrypt(sReadTxt, sNewEncryptKey, True)
                End If
                WriteLine(lDefWrFileNum, sToken, sValue)
            End While
            FileClose(lDefRfFileNum)
            FileClose(lDefWrFileNum)
        Else
            ' A major of "35" or higher, compared lexically, leaves Default.KS8 untouched,
            ' although the backup copy has already been made.
            FileClose(lDefRfFileNum)
        End If

' All normal paths, including the early exits for a bad header or a non-numeric MR, end here and
' reset the flag to "0".
DefFileDone:
        writeLogItem("Update Default File complete", False)
        EVTADOREgSettings.SaveBSSetting(sCurVersion, "Preferences", "UpdateDefaultFile", "0")
        Exit Sub
' Output mode truncates Default.KS8 when it is opened, so an error after that open can leave the
' file partly written. The backup still holds the old content, and the flag stays set.
DefFileErr:
        sErr = "Error updating Default file - err num=-" & Err.Number & "-" & Err.Description
        writeLogItem(sErr, False)
        MsgBox(sErr, MsgBoxStyle.Information, "Default file update")
        ' Both file numbers are closed because the error may come before, during or after either
        ' file was opened.
        FileClose(lDefWrFileNum)
        FileClose(lDefRfFileNum)

    End Sub


End Module
