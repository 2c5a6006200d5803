''' <summary>
''' Licence and registration: a machine without a licence starts as an evaluation install, and
''' nothing made up passes the check. Also the settings store and the workbook procedures of the start.
''' </summary>
Public Class LicenceTests

    Private Shared Function Win() As FrmMainWin99
        Return Global.ZENLELIA.My.MyProject.Forms.FrmMainWin99
    End Function

    <Fact>
    Public Sub StartGivesEvaluationWithItsLimits()
        ' Restart runs the start-up again without a licence, which yields the evaluation install
        ' and its two start-up dialogs.
        Ui.Restart()
        Ui.Run(Sub()
                   Assert.Equal("EVALUATION", gsInstallType)
                   Assert.False(Win.mnufile.Enabled)
                   Assert.False(Win.mnuFilePrint.Enabled)
                   Assert.False(Win.tbSave.Enabled)
                   Assert.False(Win.tbSaveAs.Enabled)
                   Assert.False(Win.tbPrint.Enabled)
                   Assert.False(Win.mnuTransferLicense.Available)
                   Assert.True(Win.mnuRegister.Available)
                   Assert.Equal("Evaluation Version", Win.label1(54).Text)
               End Sub)
        ' In an evaluation install the firm cell carries the unlicensed notice and the attorney
        ' name is left empty.
        Assert.Equal("Prepared with an unlicensed copy of the Alvotra Calculator.", Ui.Cell("FIRM"))
        Assert.Equal("", Ui.Cell("ATTORNEYNAME"))
        Assert.Contains("Unregistered License", Ui.Dialogs)
        Assert.Contains("Evaluation Instructions", Ui.Dialogs)
    End Sub

    <Fact>
    Public Sub RegistrationWithMadeUpCodesIsRefused()
        Ui.StartProgram()
        ' Expected flow: the licence form's Register button leads to code entry, the made-up codes
        ' are refused, and the licence form returns, where Continue closes it.
        Ui.OnDialog("Unregistered License", Sub(f) DirectCast(f, frmTIMEBASED).cmdRegister.PerformClick())
        Ui.OnDialog("Register", Sub(f)
                        With DirectCast(f, frmRegCodeEntry)
                            .txtOrderNumber.Text = "A1234567"
                            .txtKeyCode.Text = "ABCD-EFGH"
                            .cmdOK.PerformClick()
                        End With
                    End Sub)
        Ui.Answer("KS-2024 - Registration refused", DialogResult.OK)
        Ui.OnDialog("Unregistered License", Sub(f) DirectCast(f, frmTIMEBASED).cmdContinue.PerformClick())
        ' Call lets the parenthesised New expression have ShowDialog invoked on it, with the
        ' result discarded.
        Ui.Run(Sub() Call (New frmTIMEBASED).ShowDialog())
        Assert.Equal("EVALUATION", Ui.Run(Function() gsInstallType))
        Assert.False(Ui.Run(Function() gbCloseTheAPP))
        ' The typed order number is not stored after a refusal.
        Assert.NotEqual("A1234567", GetSetting("KS24", "Preferences", "ORDERNUMBER", ""))
        Assert.Contains(Ui.Dialogs, Function(s) s.EndsWith("Registration refused"))
    End Sub

    <Fact>
    Public Sub QuittingFromTheLicenceFormSetsCloseTheApp()
        Ui.StartProgram()
        Ui.OnDialog("Unregistered License", Sub(f) DirectCast(f, frmTIMEBASED).cmdQuit.PerformClick())
        Try
            Assert.True(Ui.Run(Function()
                                   ' gbCloseTheAPP is shared global state. It is cleared before
                                   ' the dialog, so True can only come from Quit, and cleared
                                   ' again in Finally so that later tests start normally.
                                   gbCloseTheAPP = False
                                   Call (New frmTIMEBASED).ShowDialog()
                                   Return gbCloseTheAPP
                               End Function))
        Finally
            Ui.Run(Sub() gbCloseTheAPP = False)
        End Try
    End Sub

    ''' <summary>The requested type letter against the stored one.</summary>
    <Theory>
    <InlineData("E", "O", "E")>
    <InlineData("S", "T", "S")>
    <InlineData("N", "E", "N")>
    <InlineData("T", "E", "E")>
    <InlineData("T", "S", "E")>
    <InlineData("T", "N", "E")>
    <InlineData("T", "T", "E")>
    <InlineData("T", "O", "T")>
    <InlineData("O", "O", "E")>
    <InlineData("F", "S", "E")>
    Public Sub VerifyRequestedInstallTypeRules(sRequested As String, sStored As String, sExpected As String)
        ' lDays is filled by the call but not checked. By the cases above, a requested T passes
        ' only over a stored O, and otherwise gives E. Requested E, S and N come back unchanged.
        ' Requested O and the unknown F give E.
        Dim sVerified As String = ""
        Dim lDays As Integer
        Ui.StartProgram()
        SaveSetting("KS24", "Preferences", "Installtype", sStored)
        Try
            VerifyRequestedInstallType("KS24", sRequested, sVerified, lDays)
        Finally
            ' Removed in Finally so that the stored type cannot reach other tests.
            DeleteSetting("KS24", "Preferences", "Installtype")
        End Try
        Assert.Equal(sExpected, sVerified)
    End Sub

    ''' <summary>A licensed type set in the settings still needs its installer's certificate.</summary>
    <Theory>
    <InlineData("S", "STANDALONE")>
    <InlineData("N", "NETWORK")>
    Public Sub StoredLicensedTypeWithoutCertificateFailsTheCheck(sStored As String, sType As String)
        ' Both start at values the check must change: the asserts expect -1 and False afterwards.
        Dim iCode As Integer = 5
        Dim bPassed As Boolean = True
        Ui.StartProgram()
        SaveSetting("KS24", "Preferences", "Installtype", sStored)
        Try
            Assert.Equal(sType, Ui.Run(Function()
                                           ' DetermineRegistrationStatus turns the stored letter
                                           ' into gsInstallType, S giving STANDALONE and N giving
                                           ' NETWORK. With no certificate, chkInstallCert then
                                           ' returns False and sets the code to -1.
                                           DetermineRegistrationStatus()
                                           bPassed = chkInstallCert(iCode, Nothing)
                                           Return gsInstallType
                                       End Function))
        Finally
            DeleteSetting("KS24", "Preferences", "Installtype")
            ' Running the status check again after removing the setting returns the install type
            ' to EVALUATION, as the last assert checks.
            Ui.Run(Sub() DetermineRegistrationStatus())
        End Try
        Assert.False(bPassed)
        Assert.Equal(-1, iCode)
        Assert.Equal("EVALUATION", Ui.Run(Function() gsInstallType))
    End Sub

    <Fact>
    Public Sub SettingsStoreWorksThroughThePerUserSettings()
        ' The value written by SaveBSSetting is read back by the language's own GetSetting, so
        ' both use the same per-user store.
        Ui.Run(Sub() SaveBSSetting("KS24", "LicenceTests", "Saved", "abc"))
        Assert.Equal("abc", GetSetting("KS24", "LicenceTests", "Saved", ""))
        Assert.Equal("abc", Ui.Run(Function() GetBSSetting("KS24", "LicenceTests", "Saved", "x")))
        ' A key that was never written returns the given default.
        Assert.Equal("x", Ui.Run(Function() GetBSSetting("KS24", "LicenceTests", "Missing", "x")))
    End Sub

    <Fact>
    Public Sub ProtectedCellIsNotOverwrittenAndItsValueComesBack()
        Dim sBefore As String = Ui.Cell("ENGVERSION")
        Dim sValue As String = "typed"
        ' ENGVERSION is protected, so the cell keeps its text. sValue comes back holding that
        ' text, which means the value argument is passed by reference.
        Ui.Run(Sub() ResetFieldInF1Book("ENGVERSION", sValue, False))
        Assert.Equal(sBefore, sValue)
        Assert.Equal(sBefore, Ui.Cell("ENGVERSION"))
    End Sub

    ''' <summary>True (a dialog's write) refreshes the window; False leaves that to the caller.</summary>
    <Fact>
    Public Sub ThirdArgumentRefreshesTheWindow()
        ' With True the text box shows the new value. With False the cell changes but the box
        ' still shows the earlier one. The old value is written back with True so the window
        ' matches again.
        Dim aShown() As String = Ui.Run(Function()
                                            Dim sOld As String = Win.PETITIONER.Text
                                            ResetFieldInF1Book("PETITIONER", "Pat Doe", True)
                                            Dim sAfterTrue As String = Win.PETITIONER.Text
                                            ResetFieldInF1Book("PETITIONER", "Kim Doe", False)
                                            Dim sAfterFalse As String = Win.PETITIONER.Text
                                            ResetFieldInF1Book("PETITIONER", sOld, True)
                                            Return {sAfterTrue, sAfterFalse}
                                        End Function)
        Assert.Equal({"Pat Doe", "Pat Doe"}, aShown)
    End Sub

    ''' <summary>With no saved zoom the view's columns fill the display book's width.</summary>
    <Fact>
    Public Sub ViewColumnsAreFittedToTheWindow()
        ' The width of columns 1 to 6 is summed before fitting. The check is that ViewScale is the
        ' largest whole percent that fits: with a sum of 1000 and a client width of 850, a scale
        ' of 85 gives 850, which fits, and 86 gives 860, which does not.
        Dim aFit() As Integer = Ui.Run(Function()
                                           With Win.DisplayF1Book
                                               Dim nWidth As Integer = 0
                                               For nCol As Integer = 1 To 6
                                                   nWidth += .ColWidth(nCol)
                                               Next
                                               SetViewInF1Book1(1, 6)
                                               Return {nWidth * .ViewScale \ 100, nWidth * (.ViewScale + 1) \ 100, .ClientSize.Width}
                                           End With
                                       End Function)
        Assert.True(aFit(0) <= aFit(2), "the columns fit")
        Assert.True(aFit(1) >= aFit(2), "one percent more would not fit")
    End Sub

End Class
