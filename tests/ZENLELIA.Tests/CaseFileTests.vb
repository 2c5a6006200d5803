Imports System.IO

''' <summary>
''' Case files: open and save, the recent-file list, the defaults file and autosave.
''' </summary>
Public Class CaseFileTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "zenlelia-cases-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so this folder is created before
    ''' every test and removed by Dispose after it. Because the name carries a fresh GUID in "N"
    ''' form, tests never share case or defaults files.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The True argument makes the delete recursive, so every case and defaults file a test
        ' wrote goes with the folder.
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Writes a case file of name/value pairs, with the program's cipher when asked.</summary>
    Private Function CaseFile(sName As String, bEncrypted As Boolean, ParamArray aPairs() As String) As String
        ' The pairs alternate name, value, name, value. An odd count would make aPairs(i + 1) run
        ' past the end of the array.
        Dim sFile As String = Path.Combine(Folder, sName)
        Dim sVersion As String = "35.0.0 - MR0"
        ' The VERSION line is encrypted with the bare key, and every later line with the key
        ' followed by the version text. A reader must therefore take the version from the first
        ' line before it can read the rest.
        Dim sKey As String = CIENCRPWD & sVersion
        ' FreeFile gives an unused file number, and Output mode creates the file or empties an
        ' existing one.
        Dim n As Integer = FreeFile()
        FileOpen(n, sFile, OpenMode.Output)
        If bEncrypted Then
            ' WriteLine with two values puts them quoted and comma-separated on one line, as in
            ' "VERSION","35.0.0 - MR0". The defaults-file tests below write that same form by
            ' hand.
            WriteLine(n, Encrypt("VERSION", CIENCRPWD, True), Encrypt(sVersion, CIENCRPWD, True))
        Else
            WriteLine(n, "VERSION", sVersion)
        End If
        ' Step 2 visits only the name positions: for the eight strings passed by
        ' PlainAndEncryptedFilesLoad, i takes 0, 2, 4 and 6.
        For i As Integer = 0 To aPairs.Length - 1 Step 2
            If bEncrypted Then
                WriteLine(n, Encrypt(aPairs(i), sKey, True), Encrypt(aPairs(i + 1), sKey, True))
            Else
                WriteLine(n, aPairs(i), aPairs(i + 1))
            End If
        Next
        ' The file is closed before its path is returned, so the program can open it without the
        ' handle still being held here.
        FileClose(n)
        Return sFile
    End Function

    Private Shared Sub SetField(sName As String, sValue As String)
        ResetFieldInF1Book(sName, sValue, False)
    End Sub

    ''' <summary>Runs code on the program's thread with the defaults folder setting at this test's folder, then back at the shipped files.</summary>
    Private Sub RunWithDefaultsHere(act As Action)
        ' The folder is stored with a trailing separator because the program adds the file name to
        ' this setting. SavedDefaultsStartTheNewCase bears this out by finding Default.KS8
        ' directly in Folder after saveDefaultfile.
        SaveSetting("KS24", "Preferences", "Def_file_locs", Folder & Path.DirectorySeparatorChar)
        Try
            Ui.Run(act)
        Finally
            ' Finally restores the setting even when act throws, so later tests never read
            ' defaults from a folder that Dispose has deleted.
            SaveSetting("KS24", "Preferences", "Def_file_locs", Ui.AppDir)
        End Try
    End Sub

    <Fact>
    Public Sub SaveThenOpenGivesBackTheValues()
        Dim sFile As String = Path.Combine(Folder, "Roe v Roe.KS8")
        Ui.Run(Sub()
                   SetField("PETITIONER", "Jane Roe")
                   ' CASENO is saved empty and then changed before the open. Getting "" back shows
                   ' that an empty field is stored and restored, not skipped.
                   SetField("CASENO", "")
                   SaveSetting("KS24", "FILELIST", "Currentfile", sFile)
                   ' savefile writes to whatever path FILELIST Currentfile holds, which is why
                   ' that setting is set just above.
                   savefile(True, 0)
                   SetField("PETITIONER", "Someone Else")
                   SetField("CASENO", "24-DM-100")
                   openfile(sFile, 0)
               End Sub)
        Assert.Equal("Jane Roe", Ui.Cell("PETITIONER"))
        Assert.Equal("", Ui.Cell("CASENO"))
        Assert.Equal(sFile, GetSetting("KS24", "FILELIST", "Currentfile", ""))
    End Sub

    <Fact>
    Public Sub SaveThatCannotWriteTheFileSaysSoAndKeepsTheCaseModified()
        ' The parent folder does not exist, so writing the file fails.
        Dim sFile As String = Path.Combine(Folder, "no such folder", "case.KS8")
        Ui.StartProgram()
        ' Ui.Dialogs holds every dialog since the program started. Counting first lets the
        ' assertion look only at the dialogs this test raised.
        Dim nDialogs As Integer = Ui.Dialogs.Count
        ' The answer is registered before the run so the modal message box is dismissed instead of
        ' blocking the program's thread.
        Ui.Answer("Kansas Child Support Calculator", DialogResult.OK)
        Assert.True(Ui.Run(Function()
                               F1Book1.Modified = True
                               SaveSetting("KS24", "FILELIST", "Currentfile", sFile)
                               savefile(True, 0)
                               ' Modified is read on the program's thread and returned, so the
                               ' assertion runs on the test thread; it must still be True after
                               ' the failed write.
                               Return F1Book1.Modified
                           End Function))
        Assert.Equal({"Kansas Child Support Calculator"}, Ui.Dialogs.Skip(nDialogs).ToArray())
        ' A save that failed must not put its path at the top of the recent list.
        Assert.NotEqual(sFile, GetSetting("KS24", "FILELIST", "1", ""))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub PlainAndEncryptedFilesLoad(bEncrypted As Boolean)
        ' The file leaves out PTMOMADJPERCENTDK on purpose, to test how a missing field is loaded.
        Dim sFile As String = CaseFile("case.KS8", bEncrypted, "STATEDATE", "KS24", "PETITIONER", "Ann Doe", "CASENO", "", "PTDADADJPERCENTDK", "-0.3")
        Ui.Run(Sub()
                   ' "stale" and -0.2 are set first, so the later values "" and "0" can only come
                   ' from the load.
                   SetField("CASENO", "stale")
                   SetField("PTMOMADJPERCENTDK", "-0.2")
                   openfile(sFile, 0)
               End Sub)
        Assert.Equal("Ann Doe", Ui.Cell("PETITIONER"))
        Assert.Equal("", Ui.Cell("CASENO"))
        ' A file without the mother's divided-custody percentage sets it to 0.
        Assert.Equal({"0", "-0.3"}, {Ui.Cell("PTMOMADJPERCENTDK"), Ui.Cell("PTDADADJPERCENTDK")})
    End Sub

    <Fact>
    Public Sub AnotherStatesFileIsRefused()
        ' STATEDATE says MO24 where this program expects KS24.
        Dim sFile As String = CaseFile("missouri.MO8", False, "STATEDATE", "MO24", "PETITIONER", "From Missouri")
        Ui.StartProgram()
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Ui.Answer("KS-2024 - Open file", DialogResult.OK)
        Ui.Run(Sub()
                   SetField("PETITIONER", "Kept")
                   ' Current file is cleared first, so the empty value asserted afterwards shows
                   ' the refused open did not adopt the path.
                   SaveSetting("KS24", "FILELIST", "Currentfile", "")
                   openfile(sFile, 0)
               End Sub)
        Assert.Equal("Kept", Ui.Cell("PETITIONER"))
        Assert.Equal("", GetSetting("KS24", "FILELIST", "Currentfile", ""))
        Assert.NotEqual(sFile, GetSetting("KS24", "FILELIST", "1", ""))
        Assert.Contains("KS-2024 - Open file", Ui.Dialogs.Skip(nDialogs))
    End Sub

    <Fact>
    Public Sub MissingFileIsRefused()
        Dim sFile As String = Path.Combine(Folder, "none.KS8")
        Ui.StartProgram()
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Ui.Answer("KS-2024 - Open file", DialogResult.OK)
        Ui.Run(Sub()
                   SetField("PETITIONER", "Kept")
                   openfile(sFile, 1)
               End Sub)
        Assert.Equal("Kept", Ui.Cell("PETITIONER"))
        Assert.Equal({"KS-2024 - Open file"}, Ui.Dialogs.Skip(nDialogs).ToArray())
    End Sub

    <Fact>
    Public Sub RecentListKeepsOrderAndDropsTheNinth()
        Ui.Run(Sub()
                   For i As Integer = 1 To 9
                       ' Nine distinct paths go into eight slots, so the oldest, case1, must fall
                       ' off.
                       filelistmanage("/cases/case" & i & ".KS8")
                   Next
                   filelistmanage("/CASES/CASE5.KS8")
               End Sub)
        Dim aList = Enumerable.Range(1, 8).Select(Function(i) GetSetting("KS24", "FILELIST", CStr(i), "")).ToArray()
        ' Traced: after nine adds the list is case9 down to case2. Adding CASE5 removes the
        ' lower-case case5 and puts the new entry first, giving CASE5, 9, 8, 7, 6, 4, 3, 2. This
        ' shows paths are matched without regard to case.
        Assert.Equal({"/CASES/CASE5.KS8", "/cases/case9.KS8", "/cases/case8.KS8", "/cases/case7.KS8", "/cases/case6.KS8", "/cases/case4.KS8", "/cases/case3.KS8", "/cases/case2.KS8"}, aList)
        Assert.Equal("/CASES/CASE5.KS8", GetSetting("KS24", "FILELIST", "Currentfile", ""))
        Ui.Run(Sub() filelistmanage(""))
        ' The default "x" is returned only when the key is absent, so getting "" proves
        ' Currentfile was stored as empty. The list itself stays unchanged.
        Assert.Equal("", GetSetting("KS24", "FILELIST", "Currentfile", "x"))
        Assert.Equal("/CASES/CASE5.KS8", GetSetting("KS24", "FILELIST", "1", ""))
    End Sub

    <Fact>
    Public Sub SavedDefaultsStartTheNewCase()
        Ui.StartProgram()
        ' FIRM is kept here and restored in Finally, because the program state lives on between
        ' tests.
        Dim sFirm As String = Ui.Cell("FIRM")
        Try
            RunWithDefaultsHere(Sub()
                                    SetField("FIRM", "Roe & Roe, LLC")
                                    saveDefaultfile()
                                    SetField("FIRM", "Other Firm")
                                    SaveSetting("KS24", "FILELIST", "Currentfile", "/cases/old.KS8")
                                    ' Opening the defaults file fills the fields but clears
                                    ' Currentfile (asserted below), so the new case is not tied to
                                    ' any file path.
                                    openfile(Path.Combine(Folder, "Default.KS8"), 0)
                                End Sub)
            Assert.Equal("Roe & Roe, LLC", Ui.Cell("FIRM"))
            Assert.Equal("", GetSetting("KS24", "FILELIST", "Currentfile", "x"))
        Finally
            Ui.Run(Sub() SetField("FIRM", sFirm))
        End Try
    End Sub

    <Fact>
    Public Sub PreferencesGoIntoTheDefaultsFile()
        Ui.StartProgram()
        Dim sFirm As String = Ui.Cell("FIRM")
        ' The shipped defaults file is copied in, so UpdateDefFileWithPrefs has a complete file to
        ' rewrite.
        File.Copy(Path.Combine(Ui.AppDir, "Default.KS8"), Path.Combine(Folder, "Default.KS8"))
        Try
            RunWithDefaultsHere(Sub()
                                    SetField("FIRM", "Doe Law Office")
                                    ' PETITIONER comes back empty after the reopen, which shows
                                    ' that only preference fields such as FIRM are written to the
                                    ' defaults file.
                                    SetField("PETITIONER", "Not a preference")
                                    UpdateDefFileWithPrefs()
                                    SetField("FIRM", "")
                                    openfile(Path.Combine(Folder, "Default.KS8"), 0)
                                End Sub)
            Assert.Equal("Doe Law Office", Ui.Cell("FIRM"))
            Assert.Equal("", Ui.Cell("PETITIONER"))
        Finally
            Ui.Run(Sub() SetField("FIRM", sFirm))
        End Try
    End Sub

    ''' <summary>A defaults file cut short is put back as it was, and the user is told.</summary>
    <Fact>
    Public Sub DefaultsFileThatFailsToUpdateIsKept()
        Dim sDefaults As String = Path.Combine(Folder, "Default.KS8")
        ' The FIRM line has a name but no value, so the update cannot read the file through to its
        ' end.
        File.WriteAllText(sDefaults, """VERSION"",""35.0.0 - MR0""" & vbCrLf & """FIRM""" & vbCrLf)
        Ui.StartProgram()
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Ui.Answer("Error", DialogResult.OK)
        RunWithDefaultsHere(Sub() UpdateDefFileWithPrefs())
        ' The file must be byte-for-byte what was written, and the only dialog allowed is one
        ' titled Error.
        Assert.Equal("""VERSION"",""35.0.0 - MR0""" & vbCrLf & """FIRM""" & vbCrLf, File.ReadAllText(sDefaults))
        Assert.Equal({"Error"}, Ui.Dialogs.Skip(nDialogs).ToArray())
    End Sub

    ''' <summary>
    ''' At the start after an update, an older defaults file keeps its values and gains the fields
    ''' added since, once: version 18 before release 4 the per-child day-care amounts, versions
    ''' before 33 the SSDI and maintenance fields.
    ''' </summary>
    <Theory>
    <InlineData("18.0.0 - MR2", """CHILD1DAYCAREDADAMT"",""0""")>
    <InlineData("32.1.0 - MR5", """SSDIMK"",""0""")>
    Public Sub OldDefaultsFileIsUpdatedOnce(sVersion As String, sAdded As String)
        Dim sDefaults As String = Path.Combine(Folder, "Default.KS8")
        ' The file holds three lines: the version, FIRM and one per-child amount. The version in
        ' each case decides which fields the update adds.
        File.WriteAllLines(sDefaults, {"""VERSION"",""" & sVersion & """", """FIRM"",""Doe Law""", """CHILD1DAYCAREMOMAMT"",""7"""})
        Ui.StartProgram()
        ' A flag of "1" asks for the update, and the flag reads "0" afterwards, so the next start
        ' does not add the fields a second time.
        SaveSetting("KS24", "Preferences", "UpdateDefaultFile", "1")
        RunWithDefaultsHere(Sub() updateDefaultFile())
        Dim aLines() As String = File.ReadAllLines(sDefaults)
        ' Skip(1) passes over the version line, which the update may rewrite. The two values after
        ' it must survive unchanged and in order.
        Assert.Equal({"""FIRM"",""Doe Law""", """CHILD1DAYCAREMOMAMT"",""7"""}, aLines.Skip(1).Take(2))
        Assert.Contains(sAdded, aLines)
        Assert.Equal("0", GetSetting("KS24", "Preferences", "UpdateDefaultFile", ""))
    End Sub

    <Fact>
    Public Sub AutosaveWaitsForItsIntervalAndACurrentFile()
        Dim sFile As String = Path.Combine(Folder, "auto.KS8")
        Dim nDialogs As Integer
        Ui.StartProgram()
        Ui.Answer("AutoSave Notification", DialogResult.Yes)
        Ui.Run(Sub()
                   SaveSetting("KS24", "Preferences", "AutoSaveNotify", "1")
                   nDialogs = Ui.Dialogs.Count
                   glAUTOSAVEINTERVAL = 10
                   ' With a 10-minute interval and the last save 5 minutes ago, no save is due, so
                   ' no file appears.
                   gdLASTAUTOSAVETIME = Now.AddMinutes(-5)
                   SaveSetting("KS24", "FILELIST", "Currentfile", sFile)
                   DoAutoSave("KS24")
                   Assert.False(File.Exists(sFile))
                   ' Eleven minutes is past the interval, but with no current file the autosave
                   ' does nothing and raises no dialog.
                   gdLASTAUTOSAVETIME = Now.AddMinutes(-11)
                   SaveSetting("KS24", "FILELIST", "Currentfile", "")
                   DoAutoSave("KS24")
                   Assert.Equal(nDialogs, Ui.Dialogs.Count)
                   SaveSetting("KS24", "FILELIST", "Currentfile", sFile)
                   ' A save is now due and a current file is set, so the notification is answered
                   ' Yes and the file is written.
                   DoAutoSave("KS24")
               End Sub)
        Assert.True(File.Exists(sFile))
    End Sub

    <Fact>
    Public Sub AutosaveSetNotToAskSavesTheCurrentFile()
        Dim sFile As String = Path.Combine(Folder, "quiet.KS8")
        Ui.Run(Sub()
                   ' With notification off no dialog is raised, which is why this test registers
                   ' no answer.
                   SaveSetting("KS24", "Preferences", "AutoSaveNotify", "0")
                   glAUTOSAVEINTERVAL = 10
                   gdLASTAUTOSAVETIME = Now.AddMinutes(-11)
                   SaveSetting("KS24", "FILELIST", "Currentfile", sFile)
                   DoAutoSave("KS24")
               End Sub)
        Assert.True(File.Exists(sFile))
    End Sub

    <Fact>
    Public Sub AutosaveDialogStoresAndAppliesTheSettings()
        Ui.StartProgram()
        ' The callback runs when a dialog titled AutoSave opens. It fills the form and presses OK
        ' the way a user would.
        Ui.OnDialog("AutoSave", Sub(f)
                        Dim oForm As frmAutosave = CType(f, frmAutosave)
                        oForm.chkAutoSave.Checked = True
                        oForm.nudInterval.Value = 5
                        oForm.chkNotify.Checked = False
                        oForm.cmdOK.PerformClick()
                    End Sub)
        Try
            Ui.Run(Sub()
                       Using oForm As New frmAutosave
                           oForm.ShowDialog()
                       End Using
                       Assert.True(gbAUTOSAVE)
                       Assert.Equal(5, glAUTOSAVEINTERVAL)
                   End Sub)
            ' The unchecked notify box is stored as "0" in the preferences.
            Assert.Equal("0", GetSetting("KS24", "Preferences", "AutoSaveNotify", ""))
        Finally
            Ui.Run(Sub()
                       ' Autosave is turned off and the globals are reloaded, so later tests do
                       ' not autosave on a timer.
                       SaveAutoSaveStatus("KS24", False)
                       SetGlobalAutoSaveVars("KS24")
                   End Sub)
        End Try
    End Sub

End Class
