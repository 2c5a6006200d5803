Partial Class FrmMainWin99

    ' The print menus' second layout (divided custody) has one item for each parent's pages. As in
    ' Header-Footer Setup, the mother's pages print with the MK texts and the father's with the DK
    ' texts.
    Private Const PRTMOM As Short = 1
    Private Const PRTDAD As Short = 2

    ''' <summary>
    ''' Options: the dialog's default instance, the one GetPrefs and SvPrefs fill and read.
    ''' </summary>
    Public Sub mnuOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptions.Click, tbOptions.Click
        frmOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Header-Footer Setup: the texts of the printed pages, the margins and the print scale.
    ''' </summary>
    Public Sub mnuFilePageSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePageSetup.Click, tbPageSetup.Click
        frmPageSetup.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Print button prints the pages Options chose.
    ''' </summary>
    Public Sub tbPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbPrint.Click
        PrintDefaultPages()
    End Sub

    ''' <summary>
    ''' Print on the File menu opens its list of single pages; when that list offers none for this
    ''' case, the click prints the pages Options chose.
    ''' </summary>
    Public Sub mnuFilePrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePrint.Click
        For Each oItem As ToolStripItem In mnuFilePrint.DropDownItems
            If oItem.Available Then Exit Sub
        Next
        PrintDefaultPages()
    End Sub

    ''' <summary>
    ''' Page 1 of the worksheet: index 0 for one residential parent, PRTMOM/PRTDAD for each parent's
    ''' worksheet in divided custody.
    ''' </summary>
    Public Sub mnuPrtPage1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrtPage1.Click
        PrintWorksheetPages(mnuPrtPage1.GetIndex(eventSender), True, False)
    End Sub

    Public Sub mnuPrtPage2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrtPage2.Click
        PrintWorksheetPages(mnuPrtPage2.GetIndex(eventSender), False, True)
    End Sub

    Public Sub mnuPrtWorksheet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrtWorksheet.Click
        PrintWorksheetPages(mnuPrtWorksheet.GetIndex(eventSender), True, True)
    End Sub

    ''' <summary>
    ''' The equal parenting time worksheet: in divided custody the mother's and the father's, each
    ''' with its own header and footer.
    ''' </summary>
    Public Sub mnuEqualPTWS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEqualPTWS.Click
        If GetSpecificField("RESIDENTIAL") & "" = "D" Then
            PrintRanges(F1Book1.DefinedName("VIEWEQUALPTMOM"), "HEADERTEXTMK", "FOOTERTEXTMK")
            PrintRanges(F1Book1.DefinedName("VIEWEQUALPTDAD"), "HEADERTEXTDK", "FOOTERTEXTDK")
        Else
            PrintRanges(F1Book1.DefinedName("VIEWEQUALPT"), "HEADERTEXT", "FOOTERTEXT")
        End If
    End Sub

    ''' <summary>
    ''' Prints the pages Options chose (get_Print_Prefs) for this case's RESIDENTIAL, the same pages
    ''' KSGetNumPagesInDefSet counts: the cover; the worksheet, that is pages 1 and 2 with the data
    ''' page for one residential parent (N, F, M), each parent's pages 1 and 2 for Y and D, and for
    ''' D the divided data page; the tax adjustment detail page. The pages under the general header
    ''' and footer print first, in the workbook's order, then the mother's and the father's pages
    ''' under their own.
    ''' </summary>
    Private Sub PrintDefaultPages()
        Dim sPrintCover As String = "", sPrintWorksheet As String = "", sPrintMisc As String = ""
        Dim lNumPages As Integer
        Dim tPages As PRINTRANGEDEF, tMom As PRINTRANGEDEF, tDad As PRINTRANGEDEF
        Dim sResidential As String

        get_Print_Prefs(sPrintCover, sPrintWorksheet, sPrintMisc)
        KSGetNumPagesInDefSet(lNumPages)
        If sPrintCover = "True" Then lNumPages = lNumPages + 1
        If lNumPages = 0 Then
            MsgBox("No pages are selected to print. Choose the pages to print in Options.", MsgBoxStyle.Information, "Print")
            Exit Sub
        End If
        writeLogItem("Printing " & lNumPages & " page(s)", False)

        sResidential = GetSpecificField("RESIDENTIAL") & ""
        tPages.VIEWCOVER = (sPrintCover = "True")
        If sPrintWorksheet = "True" Then
            Select Case sResidential
                Case "Y", "D"
                    tMom.VIEWMOMPAGE1 = True
                    tMom.VIEWMOMPAGE2 = True
                    tDad.VIEWDADPAGE1 = True
                    tDad.VIEWDADPAGE2 = True
                    tPages.VIEWDATADIVIDED = (sResidential = "D")
                Case "N", "F", "M"
                    tPages.VIEWPAGE1 = True
                    tPages.VIEWPAGE2 = True
                    tPages.VIEWDATA = True
            End Select
        End If
        tPages.TAXTABLE = (sPrintMisc = "True")

        PrintRanges(GetRangesFromDefNames(tPages), "HEADERTEXT", "FOOTERTEXT")
        PrintRanges(GetRangesFromDefNames(tMom), "HEADERTEXTMK", "FOOTERTEXTMK")
        PrintRanges(GetRangesFromDefNames(tDad), "HEADERTEXTDK", "FOOTERTEXTDK")
    End Sub

    ''' <summary>
    ''' Prints page 1 and/or page 2 of the worksheet that the print menu item nIndex stands for.
    ''' </summary>
    Private Sub PrintWorksheetPages(ByVal nIndex As Short, ByVal bPage1 As Boolean, ByVal bPage2 As Boolean)
        Dim tPages As PRINTRANGEDEF
        Select Case nIndex
            Case PRTMOM
                tPages.VIEWMOMPAGE1 = bPage1
                tPages.VIEWMOMPAGE2 = bPage2
                PrintRanges(GetRangesFromDefNames(tPages), "HEADERTEXTMK", "FOOTERTEXTMK")
            Case PRTDAD
                tPages.VIEWDADPAGE1 = bPage1
                tPages.VIEWDADPAGE2 = bPage2
                PrintRanges(GetRangesFromDefNames(tPages), "HEADERTEXTDK", "FOOTERTEXTDK")
            Case Else
                tPages.VIEWPAGE1 = bPage1
                tPages.VIEWPAGE2 = bPage2
                PrintRanges(GetRangesFromDefNames(tPages), "HEADERTEXT", "FOOTERTEXT")
        End Select
    End Sub

    ''' <summary>
    ''' Prints the ranges sRanges (";"-joined, one page each) through the workbook, with the header
    ''' and footer texts of Header-Footer Setup kept under sHeaderName and sFooterName; where those
    ''' are empty, the workbook's own print header and footer. The footer ends with the case file's
    ''' name when Options asks for it ("Always", or "Always except e-File" while the e-filing choice
    ''' is not the e-signature). The workbook's print settings and Modified flag are as before
    ''' once the pages are printed.
    ''' </summary>
    Private Sub PrintRanges(ByVal sRanges As String, ByVal sHeaderName As String, ByVal sFooterName As String)
        Dim sOldHeader As String, sOldFooter As String, sOldArea As String
        Dim bModified As Boolean
        Dim sHeader As String, sFooter As String, sFile As String

        If sRanges = "" Then Exit Sub
        sOldHeader = F1Book1.PrintHeader
        sOldFooter = F1Book1.PrintFooter
        sOldArea = F1Book1.PrintArea
        bModified = F1Book1.Modified
        On Error GoTo PrintError

        sHeader = GetSpecificField(sHeaderName) & ""
        If sHeader = "" Then sHeader = sOldHeader
        sFooter = GetSpecificField(sFooterName) & ""
        If sFooter = "" Then sFooter = sOldFooter

        sFile = GetSetting(Get_sVersion(), "FILELIST", "Currentfile", "")
        Select Case GetSetting(Get_sVersion(), "Preferences", "PrintFilenameinFooter", "0")
            Case "1"
                sFooter = Trim(sFooter & "   " & sFile)
            Case "2"
                If cmbeFILE.SelectedIndex <> 2 Then sFooter = Trim(sFooter & "   " & sFile)
        End Select

        F1Book1.PrintHeader = sHeader
        F1Book1.PrintFooter = sFooter
        F1Book1.PrintArea = sRanges
        F1Book1.FilePrint(False)
        GoTo PrintDone

PrintError:
        MsgBox("The pages could not be printed: " & Err.Description, MsgBoxStyle.Exclamation, "Print")
        Resume PrintDone
PrintDone:
        On Error Resume Next
        F1Book1.PrintHeader = sOldHeader
        F1Book1.PrintFooter = sOldFooter
        F1Book1.PrintArea = sOldArea
        F1Book1.Modified = bModified
    End Sub

End Class
