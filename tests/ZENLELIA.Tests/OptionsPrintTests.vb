Imports System.IO

''' <summary>
''' Options, Header-Footer Setup and printing, opened from the main window as a user does.
''' </summary>
Public Class OptionsPrintTests

    ''' <summary>
    ''' The main window's default instance; it belongs to the program's UI thread, so it is used
    ''' only inside Ui.Run or ShowFromMain callbacks.
    ''' </summary>
    Private Shared ReadOnly Property Main As FrmMainWin99
        Get
            Return Global.ZENLELIA.My.MyProject.Forms.FrmMainWin99
        End Get
    End Property

    ''' <summary>Runs a dialog of the program through the main window, then lets it go.</summary>
    Private Shared Sub ShowFromMain(opener As Action(Of FrmMainWin99))
        ' The opener runs on the UI thread and blocks there while its modal dialog is up, so the
        ' answers for that dialog and for any message box it raises must be queued with OnDialog
        ' or Answer before this call.
        Ui.Run(Sub()
                   opener(Main)
                   ' A dialog shown with ShowDialog stays undisposed after it closes; the default
                   ' instance is disposed here, as a test run ends with no form left to finalize.
                   Global.ZENLELIA.My.MyProject.Forms.frmOptions = Nothing
                   Global.ZENLELIA.My.MyProject.Forms.frmPageSetup = Nothing
               End Sub)
    End Sub

    ''' <summary>
    ''' The first row is a dollar fee with a mother's label of her own and the father's label at
    ''' index 1 (DCF); the second is a percent fee capped at 250, the default mother's label and the
    ''' father's label at index 2 with its own text.
    ''' </summary>
    <Theory>
    <InlineData("Dollar", "35", "", "Grandmother", 1, "25")>
    <InlineData("Percent", "4", "250", "", 2, "30")>
    Public Sub OptionsSavedThenLoadedGivesBackThePreferences(sFee As String, sAmount As String, sMaxFee As String, sMotherLabel As String, nFatherLabel As Integer, sMaintPercent As String)
        Ui.StartProgram()
        ' Each preference cell's text is read before saving, one Ui.Cell call per name, so that
        ' the Finally block can write every value back in the same order.
        Dim aNames() As String = {"FORWHO", "FIRM", "STREET", "ADDRESS2", "CITY", "PHONE", "ATTORNEYNAME", "EMAILADDRESS", "FEEFIXED", "FEEMAX", "FEEPERCENT", "MOTHERLABEL", "FATHERLABEL", "MAINTPERCENT", "MAINTUSEJOCO", "APPLYENFORCEMENT", "APPLYNLTZ", "ESIGNATURE", "JUDGESESIGNATURE"}
        Dim aValues() As String = aNames.Select(Function(n) Ui.Cell(n)).ToArray()
        Try
            SaveAndLoad(sFee, sAmount, sMaxFee, sMotherLabel, nFatherLabel, sMaintPercent)
        Finally
            ' The next tests find the workbook's preferences and the party labels as they were.
            Ui.Run(Sub()
                       For i As Integer = 0 To aNames.Length - 1
                           ResetFieldInF1Book(aNames(i), aValues(i), False)
                       Next
                       ' The window's own label fields are given back their old text as well, so
                       ' they match the restored cells before RefreshPartyLabels runs.
                       Main.MOTHERLABEL.Text = aValues(Array.IndexOf(aNames, "MOTHERLABEL"))
                       Main.FATHERLABEL.Text = aValues(Array.IndexOf(aNames, "FATHERLABEL"))
                       RefreshPartyLabels()
                   End Sub)
        End Try
    End Sub

    Private Sub SaveAndLoad(sFee As String, sAmount As String, sMaxFee As String, sMotherLabel As String, nFatherLabel As Integer, sMaintPercent As String)
        ' A firm kept from a licensed install.
        SaveSetting("KS24", "Preferences", "SettingsInReg", "True")
        ' The stored firm is what the last assertion expects the workbook to ignore.
        SaveSetting("KS24", "Preferences", "firm", "Smith & Jones LLP")
        ' Save: the fee, the party labels (a label of the mother's own, DCF or "Other") and the
        ' maintenance percent; the question about the defaults file is answered No.
        Ui.OnDialog("Kansas Child Support Calculator 2024", Sub(f)
                        Dim o As frmOptions = DirectCast(f, frmOptions)
                        ' The maximum fee is set only for a percent fee, and the assertions check
                        ' it only in that case.
                        If sFee = "Dollar" Then
                            o.DollarFee.Checked = True
                            o.DOLLARAMOUNT.Text = sAmount
                        Else
                            o.PercFee.Checked = True
                            o.PERCENTAGE.Text = sAmount
                            o.MAXFEE.Text = sMaxFee
                        End If
                        ' Index 0 keeps the default label, so the read-back expects "Mother" in
                        ' the text box; index 2 takes the typed label.
                        If sMotherLabel = "" Then
                            o.MOTHERLABEL.SelectedIndex = 0
                        Else
                            o.MOTHERLABEL.SelectedIndex = 2
                            o.txtFORMOTHERUSE.Text = sMotherLabel
                        End If
                        o.FATHERLABEL.SelectedIndex = nFatherLabel
                        ' Index 1 needs no text because the read-back expects "DCF" there; only
                        ' index 2 takes a typed label.
                        If nFatherLabel = 2 Then o.txtFORFATHERUSE.Text = "Stepfather"
                        o.MAINTPERCENT.Text = sMaintPercent
                        ' The menu handler is called directly; saving raises the "Update Default
                        ' File?" box, which is answered No by the answer queued next.
                        o.MnuSaveExit_Click(o.MnuSaveExit, EventArgs.Empty)
                    End Sub)
        Ui.Answer("Update Default File?", DialogResult.No)
        ShowFromMain(Sub(m) m.mnuOptions_Click(m.mnuOptions, EventArgs.Empty))

        ' Load again: the dialog shows what was saved.
        Dim bDollar, bPercent As Boolean
        Dim sShownAmount As String = "", sShownMax As String = "", sShownMother As String = "", sShownFather As String = "", sShownMaint As String = ""
        Dim nShownFather As Integer
        Ui.OnDialog("Kansas Child Support Calculator 2024", Sub(f)
                        Dim o As frmOptions = DirectCast(f, frmOptions)
                        bDollar = o.DollarFee.Checked
                        bPercent = o.PercFee.Checked
                        ' The amount is read from whichever box belongs to the checked fee option,
                        ' so one comparison covers both rows.
                        sShownAmount = If(bDollar, o.DOLLARAMOUNT.Text, o.PERCENTAGE.Text)
                        sShownMax = o.MAXFEE.Text
                        sShownMother = o.txtFORMOTHERUSE.Text
                        nShownFather = o.FATHERLABEL.SelectedIndex
                        sShownFather = o.txtFORFATHERUSE.Text
                        sShownMaint = o.MAINTPERCENT.Text
                        ' Exiting without saving leaves the stored preferences as the first
                        ' opening wrote them.
                        o.mnuExit_Click(o.mnuExit, EventArgs.Empty)
                    End Sub)
        ShowFromMain(Sub(m) m.mnuOptions_Click(m.mnuOptions, EventArgs.Empty))

        Assert.Equal(sFee = "Dollar", bDollar)
        Assert.Equal(sFee = "Percent", bPercent)
        Assert.Equal(sAmount, sShownAmount)
        If sFee = "Percent" Then Assert.Equal(sMaxFee, sShownMax)
        Assert.Equal(If(sMotherLabel = "", "Mother", sMotherLabel), sShownMother)
        Assert.Equal(nFatherLabel, nShownFather)
        Assert.Equal(If(nFatherLabel = 1, "DCF", "Stepfather"), sShownFather)
        Assert.Equal(sMaintPercent, sShownMaint)
        ' The workbook got them too: the percent fee as a fraction, the maintenance percent as one.
        Assert.Equal(If(sFee = "Dollar", "0", (CDbl(sAmount) / 100).ToString()), Ui.Cell("FEEPERCENT"))
        Assert.Equal(If(sMotherLabel = "", "Mother", sMotherLabel), Ui.Cell("MOTHERLABEL"))
        Assert.Equal((CDbl(sMaintPercent) / 100).ToString(), Ui.Cell("MAINTPERCENT"))
        ' An evaluation install keeps its firm line whatever the stored preferences say.
        Assert.StartsWith("Prepared with an unlicensed copy", Ui.Cell("FIRM"))
    End Sub

    <Fact>
    Public Sub NonNumericDollarFeeIsRefused()
        Ui.StartProgram()
        ' Dialogs records every title answered since the program started, so only the titles after
        ' this count belong to this test.
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Dim bFocusKept As Boolean
        Ui.OnDialog("Kansas Child Support Calculator 2024", Sub(f)
                        Dim o As frmOptions = DirectCast(f, frmOptions)
                        o.DollarFee.Checked = True
                        o.ActiveControl = o.DOLLARAMOUNT
                        ' "12..5" has two points and is not a number. Moving the active control
                        ' away is expected to raise "Invalid entry" and keep the focus in the
                        ' field. DoEvents lets that run before the focus is read.
                        o.DOLLARAMOUNT.Text = "12..5"
                        o.ActiveControl = o.EMAILADDRESS
                        Application.DoEvents()
                        bFocusKept = o.ActiveControl Is o.DOLLARAMOUNT
                        o.mnuExit_Click(o.mnuExit, EventArgs.Empty)
                    End Sub)
        ' The message box raised by the refused entry opens inside the Options dialog, so its
        ' answer is queued after the dialog's own.
        Ui.Answer("Invalid entry", DialogResult.OK)
        ShowFromMain(Sub(m) m.mnuOptions_Click(m.mnuOptions, EventArgs.Empty))
        Assert.Contains("Invalid entry", Ui.Dialogs.Skip(nDialogs))
        Assert.True(bFocusKept)
    End Sub

    <Fact>
    Public Sub PageSetupRefusesMarginsOutOfRangeAndSavesGoodOnes()
        Ui.StartProgram()
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Dim sTopAfterRefusal As String = ""
        Dim bOpenAfterRefusal As Boolean
        Ui.OnDialog("Header-Footer Setup", Sub(f)
                        Dim p As frmPageSetup = DirectCast(f, frmPageSetup)
                        ' Only the top margin is out of range. The first OK should raise the "Top
                        ' Margin" box and leave the form open with nothing stored. The second OK,
                        ' with 1.2, should save and close.
                        p.gtnTopMargin.Text = "1.7"
                        p.gtnBottomMargin.Text = "0.5"
                        p.gtnLeftMargin.Text = "0.75"
                        p.gtnRightMargin.Text = "0.75"
                        p.PageHeader(0).Text = "Roe v. Roe"
                        p.bOK.PerformClick()
                        ' The setting is read between the two clicks to show that the refused
                        ' value was never stored.
                        sTopAfterRefusal = GetSetting("KS24", "Preferences", "TopMargin", "")
                        bOpenAfterRefusal = p.Visible
                        p.gtnTopMargin.Text = "1.2"
                        p.bOK.PerformClick()
                    End Sub)
        Ui.Answer("Top Margin", DialogResult.OK)
        ShowFromMain(Sub(m) m.mnuFilePageSetup_Click(m.mnuFilePageSetup, EventArgs.Empty))
        Dim sHeader As String = Ui.Cell("HEADERTEXT")
        ' The header is cleared once it has been read, so later tests print without it.
        Ui.Run(Sub() SetValInDefName("HEADERTEXT", ""))

        Assert.Contains("Top Margin", Ui.Dialogs.Skip(nDialogs))
        Assert.True(bOpenAfterRefusal)
        ' Another run may have stored any earlier value, so the check is only that 1.7 was not
        ' written.
        Assert.NotEqual("1.7", sTopAfterRefusal)
        Assert.Equal("1.2", GetSetting("KS24", "Preferences", "TopMargin", ""))
        Assert.Equal("0.5", GetSetting("KS24", "Preferences", "BottomMargin", ""))
        Assert.Equal("0.75", GetSetting("KS24", "Preferences", "LeftMargin", ""))
        Assert.Equal("Roe v. Roe", sHeader)
    End Sub

    <Fact>
    Public Sub PrintWritesTheChosenPagesCells()
        ' A unique temporary file per run. The test reads the printed pages back from the file
        ' named by ZENLELIA_PRINTER_FILE.
        Dim sPrinted As String = Path.Combine(Path.GetTempPath(), "zenlelia-print-" & Guid.NewGuid().ToString("N") & ".txt")
        Dim sOldPrinter As String = Environment.GetEnvironmentVariable("ZENLELIA_PRINTER_FILE")
        Environment.SetEnvironmentVariable("ZENLELIA_PRINTER_FILE", sPrinted)
        ' The residential parent is kept so that it can be put back after printing.
        Dim sResidential As String = Ui.Cell("RESIDENTIAL")
        Try
            Ui.Run(Sub()
                       ' Options chose the worksheet only; the case has one residential parent.
                       SaveSetting("KS24", "Preferences", "PrintWorksheet", "True")
                       SaveSetting("KS24", "Preferences", "PrintCover", "False")
                       SaveSetting("KS24", "Preferences", "PrintDetails", "False")
                       ' With only the worksheet chosen and no file name in the footer, the
                       ' printed pages hold only worksheet cells and the header.
                       SaveSetting("KS24", "Preferences", "PrintFilenameinFooter", "0")
                       SetValInDefName("RESIDENTIAL", "M")
                       SetValInDefName("HEADERTEXT", "Doe v. Doe worksheet")
                       ResetFieldInF1Book("MOTHERLABEL", "Petra", False)
                       ' The petitioner appears only on the cover, which is switched off, so its
                       ' text must be absent from the output.
                       ResetFieldInF1Book("PETITIONER", "Only on the cover", False)
                       Main.tbPrint_Click(Main.tbPrint, EventArgs.Empty)
                   End Sub)
            Dim sText As String = File.ReadAllText(sPrinted)
            ' Pages 1 and 2 and the data page, each under the Header-Footer Setup header.
            Assert.Contains("----- page 3 -----", sText)
            Assert.DoesNotContain("----- page 4 -----", sText)
            Assert.Contains("Kansas Child Support Worksheet - Page 1", sText)
            Assert.Contains("Petra", sText)
            ' Splitting on the header gives one more part than there are headers: three printed
            ' pages give four parts, and four minus one is three.
            Assert.Equal(3, sText.Split({"Doe v. Doe worksheet"}, StringSplitOptions.None).Length - 1)
            Assert.DoesNotContain("Only on the cover", sText)
        Finally
            ' If the variable was not set before, the old value is Nothing, and setting Nothing
            ' removes it again.
            Environment.SetEnvironmentVariable("ZENLELIA_PRINTER_FILE", sOldPrinter)
            Ui.Run(Sub()
                       SetValInDefName("HEADERTEXT", "")
                       SetValInDefName("RESIDENTIAL", sResidential)
                       ResetFieldInF1Book("MOTHERLABEL", "Mother", False)
                       ResetFieldInF1Book("PETITIONER", "", False)
                   End Sub)
        End Try
    End Sub

End Class
