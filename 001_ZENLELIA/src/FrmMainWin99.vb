''' <summary>
''' The main window's own handlers: each input is named after the workbook's defined name it fills.
''' Leaving an input writes it into that cell and refreshes the window from the workbook. The
''' children and parenting-time handlers are in FrmMainWin99.Children.vb; the File, Print, CST and
''' licence menus have files of their own.
''' </summary>
Partial Class FrmMainWin99

    ''' <summary>
    ''' The workbook code of a combo box's choice, the reverse of ReFresh1FieldFromF1Book: the two
    ''' letters of a state, Y/N, an index number, a letter by position, custodian "2" for none (as
    ''' the child removal writes it), or the first letter of the item.
    ''' </summary>
    Private Function ComboCode(ByVal oCombo As ComboBox) As String
        Dim sCodes As String
        Dim i As Integer = oCombo.SelectedIndex
        Select Case True
            Case oCombo.Name = "ATTORNEYFOR"
                Return oCombo.Text
            Case oCombo.Name = "DADSTATE" Or oCombo.Name = "MOMSTATE"
                Return Strings.Left(CStr(oCombo.SelectedItem), 2)
            Case oCombo.Name Like "CHILD#CUSTODIAN"
                If i = 0 Or i = 1 Then Return Mid("MF", i + 1, 1) Else Return "2"
            Case oCombo.Name Like "CHILD#CLAIMEDBY"
                sCodes = "MFA"
            Case oCombo.Name Like "CHILD#PAST18" Or oCombo.Name = "USETODAY" Or oCombo.Name Like "*MAINTDATE*"
                sCodes = "YN"
            Case oCombo.Name Like "*MAINTRULE*" Or oCombo.Name = "PTUSERMODE"
                sCodes = "012"
            Case oCombo.Name = "FORWHO"
                sCodes = "MFCAT"
            Case oCombo.Name = "DEDUCTIONS"
                sCodes = "MFBN"
            Case oCombo.Name Like "DIRECTPAIDBY*"
                sCodes = "MF"
            Case Else
                Return Strings.Left(CStr(oCombo.SelectedItem), 1)
        End Select
        If i < 0 Then Return ""
        Return Mid(sCodes, i + 1, 1)
    End Function

    ''' <summary>
    ''' Shared by every input that has no handler of its own: a changed value goes into the cell of
    ''' the same name and the window is refreshed from the workbook. Leaving the maintenance after
    ''' changing it warns that the AGI suggestion changes with it.
    ''' </summary>
    Private Sub Field_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _
            COURTNAME.Leave, COURTLINE2.Leave, CAPTIONLINE1.Leave, CASENO.Leave, COURTNO.Leave, _
            PETITIONER.Leave, RESPONDENT.Leave, FORWHO.Leave, ATTORNEYFOR.Leave, USETODAY.Leave, _
            ASOFDATE.Leave, CHILD1NAME.Leave, CHILD2NAME.Leave, CHILD3NAME.Leave, CHILD4NAME.Leave, _
            CHILD5NAME.Leave, CHILD6NAME.Leave, PERIOD.Leave, MOMFILESAS.Leave, DADFILESAS.Leave, _
            MOMWAGES.Leave, DADWAGES.Leave, MOMOTHINCOME.Leave, DADOTHINCOME.Leave, MOMSSEGROSS.Leave, _
            DADSSEGROSS.Leave, MOMBUSEXP.Leave, DADBUSEXP.Leave, MOMAGI.Leave, DADAGI.Leave, _
            EXTENDEDINC.Leave, MOMOTHCS.Leave, DADOTHCS.Leave, MOMSTATE.Leave, DADSTATE.Leave, _
            COLADJST.Leave, MFA.Leave, MOMMEDINS.Leave, DADMEDINS.Leave, MFAFORMOM.Leave, _
            MFAFORDAD.Leave, MOMMEDINSMK.Leave, DADMEDINSMK.Leave, MOMMEDINSDK.Leave, DADMEDINSDK.Leave, _
            DIRECTPAIDBY.Leave, MOMVISIT.Leave, DADVISIT.Leave, DIRECTPAIDBYMK.Leave, DIRECTPAIDBYDK.Leave, _
            DADVISITMK.Leave, MOMVISITDK.Leave, MOMLDVISIT.Leave, DADLDVISIT.Leave, MOMSPNEEDS.Leave, _
            DADSPNEEDS.Leave, MOMOFC.Leave, DADOFC.Leave, MOMAPM.Leave, DADAPM.Leave, _
            MOMLDVISITMK.Leave, DADLDVISITMK.Leave, MOMSPNEEDSMK.Leave, DADSPNEEDSMK.Leave, MOMOFCMK.Leave, _
            DADOFCMK.Leave, MOMAPMMK.Leave, DADAPMMK.Leave, TAXADJUSTMK.Leave, TRUSTEEMK.Leave, _
            HOHADJMK.Leave, SSDIMK.Leave, MOMLDVISITDK.Leave, DADLDVISITDK.Leave, MOMSPNEEDSDK.Leave, _
            DADSPNEEDSDK.Leave, MOMOFCDK.Leave, DADOFCDK.Leave, MOMAPMDK.Leave, DADAPMDK.Leave, _
            TAXADJUSTDK.Leave, TRUSTEEDK.Leave, HOHADJDK.Leave, SSDIDK.Leave, TAXADJUST.Leave, _
            TRUSTEE.Leave, HOHADJ.Leave, SSDI.Leave, DEDUCTIONS.Leave, MAINTTHISCASE.Leave, _
            MAINTRATEMOM.Leave, MAINTRATEDAD.Leave, MOMOTHMAINT.Leave, DADOTHMAINT.Leave, OTHMAINTDATEMOM.Leave, _
            OTHMAINTDATEDAD.Leave, OTHMAINTRATEMOM.Leave, OTHMAINTRATEDAD.Leave, MAINTDATE.Leave
        Dim oField As Control = eventSender
        Dim sValue As String = oField.Text
        If TypeOf oField Is ComboBox Then sValue = ComboCode(oField)
        If ResetFieldInF1Book(oField.Name, sValue) Then RefreshAllfieldsFromF1Book()
        If oField Is MAINTTHISCASE Then
            If ShowMaintenanceWarning() Then
                MsgBox("The maintenance in this case has changed, and with it the suggested adjusted gross income (AGI)." & vbCr & "Please review the AGI amounts on the Income tab.", MsgBoxStyle.Information, "Maintenance changed")
            End If
            MAINTTHISCASE.Tag = MAINTTHISCASE.Text
        End If
    End Sub

    ''' <summary>
    ''' Selects the petitioner's name, so typing replaces it. Main calls this at start-up.
    ''' </summary>
    Public Sub PETITIONER_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PETITIONER.Enter
        PETITIONER.SelectionStart = 0
        PETITIONER.SelectionLength = Len(PETITIONER.Text)
    End Sub

    ''' <summary>
    ''' Remembers the maintenance as it was, for ShowMaintenanceWarning when the field is left.
    ''' </summary>
    Private Sub MAINTTHISCASE_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MAINTTHISCASE.Enter
        MAINTTHISCASE.Tag = MAINTTHISCASE.Text
    End Sub

    ''' <summary>
    ''' The maintenance and the tax adjustments show their negated value on the other parent's side.
    ''' </summary>
    Public Sub MAINTTHISCASE_Change(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MAINTTHISCASE.Change
        RefreshOpposingEntries()
    End Sub

    Public Sub TAXADJUST_Change(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TAXADJUST.Change
        RefreshOpposingEntries()
    End Sub

    Public Sub TAXADJUSTMK_Change(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TAXADJUSTMK.Change
        RefreshOpposingEntries()
    End Sub

    Public Sub TAXADJUSTDK_Change(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TAXADJUSTDK.Change
        RefreshOpposingEntries()
    End Sub

    ''' <summary>
    ''' A rule chosen for the maintenance tax rate goes into the workbook. The marginal rate (index 1)
    ''' fills and locks the rates through UpdateMaintMargRates, so the rates of this case are
    ''' unlocked first.
    ''' </summary>
    Private Sub MAINTRULE_SelectionChangeCommitted(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MAINTRULE.SelectionChangeCommitted, OTHMAINTRULEMOM.SelectionChangeCommitted, OTHMAINTRULEDAD.SelectionChangeCommitted
        Dim oRule As ComboBox = eventSender
        ResetFieldInF1Book(oRule.Name, ComboCode(oRule))
        If oRule Is MAINTRULE Then
            MAINTRATEDAD.Enabled = True
            MAINTRATEMOM.Enabled = True
        End If
        UpdateMaintMargRates()
    End Sub

    ''' <summary>
    ''' The equal-time and equal-expense answers decide which parenting-time and direct-payment
    ''' controls show.
    ''' </summary>
    Private Sub EQUALTIME_SelectionChangeCommitted(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles EQUALTIME.SelectionChangeCommitted, EQUALTIMEMK.SelectionChangeCommitted, EQUALTIMEDK.SelectionChangeCommitted, EQUALEXPENSE.SelectionChangeCommitted, EQUALEXPENSEMK.SelectionChangeCommitted, EQUALEXPENSEDK.SelectionChangeCommitted
        Dim oChoice As ComboBox = eventSender
        ResetFieldInF1Book(oChoice.Name, ComboCode(oChoice))
        SetAO261Visibility()
        SetParentingTimeSuggestion()
    End Sub

    ''' <summary>
    ''' Leaving the children's tab checks the six rows: frmChildWarning shows each field as OK, ERROR
    ''' or N/A and sets label1(5).Tag to 1 while a row is partly filled in. The user then stays on the
    ''' tab, at the first such child that validateChildData finds.
    ''' </summary>
    Private Sub SSTab1_Deselecting(ByVal eventSender As Object, ByVal eventArgs As TabControlCancelEventArgs) Handles SSTab1.Deselecting
        Dim bIssue As Boolean
        Dim iInvalidChild As Short
        Dim iLeftMostFieldError As Short
        Dim nChild As Short
        If eventArgs.TabPageIndex <> 1 Then Exit Sub
        For nChild = 1 To 6
            ' validateChildData checks the child whose number is in the tab's Tag.
            SSTab1.Tag = CStr(nChild)
            validateChildData("", bIssue, iInvalidChild, iLeftMostFieldError, False)
            If bIssue Then Exit For
        Next
        label1(5).Tag = 0
        Using fWarning As New frmChildWarning
            fWarning.ShowDialog()
        End Using
        If CInt(label1(5).Tag) = 1 Then
            eventArgs.Cancel = True
            If bIssue Then SetChildErrorFocus(iInvalidChild, 1)
        End If
    End Sub

    ''' <summary>
    ''' Sets the tab stops and the first field of the page entered; the two pages whose frames
    ''' depend on the custody first take the layout of the case's residential custody. The
    ''' worksheet page shows the cover until a view is chosen.
    ''' </summary>
    Private Sub SSTab1_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SSTab1.SelectedIndexChanged
        Dim nView As Short
        Select Case SSTab1.SelectedIndex
            Case 0 : Set0Tabs()
            Case 1 : Set1Tabs()
            Case 2 : Set2Tabs()
            Case 3
                RefreshCustodyLayout()
                Set3Tabs()
            Case 4
                RefreshCustodyLayout()
                Set4Tabs()
            Case 6
                For nView = 0 To 14
                    If oViewName(nView).Checked Then Exit Sub
                Next
                oViewName(0).Checked = True
        End Select
    End Sub

    Private Sub bNextPage_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles bNextPage.Click
        If SSTab1.SelectedIndex < SSTab1.TabCount - 1 Then SSTab1.SelectedIndex = SSTab1.SelectedIndex + 1
    End Sub

    Private Sub cmbeFILE_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbeFILE.SelectedIndexChanged
        SetEsignature()
    End Sub

    ''' <summary>
    ''' Shows the chosen page of the worksheet in DisplayF1Book. A view the workbook lacks is
    ''' reported.
    ''' </summary>
    Private Sub oViewName_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles oViewName.CheckedChanged
        If Not eventSender.Checked Then Exit Sub
        On Error GoTo ViewError
        Select Case oViewName.GetIndex(eventSender)
            Case 0 : Set_Cover_view()
            Case 1 : Set_Page1_view()
            Case 2 : Set_Page2_view()
            Case 3 : Set_Summary_view()
            Case 4 : Set_TaxAdj_view()
            Case 5 : Set_TaxDetail_view()
            Case 6 : SetPageviewGeneric("VIEWMOMPAGE1")
            Case 7 : SetPageviewGeneric("VIEWMOMPAGE2")
            Case 8 : SetPageviewGeneric("VIEWDADPAGE1")
            Case 9 : SetPageviewGeneric("VIEWDADPAGE2")
            Case 10 : SetPageviewGeneric("VIEWTAXADJUSTDAD")
            Case 11 : SetPageviewGeneric("VIEWTAXADJUSTMOM")
            Case 12 : SetPageviewGeneric("VIEWTAXADJUSTSHARED")
            Case 13 : SetPageviewGeneric("VIEWEQUALPTMOM")
            Case 14 : SetPageviewGeneric("VIEWEQUALPTDAD")
        End Select
        Exit Sub
ViewError:
        MsgBox(eventSender.Text & ": " & Err.Number & ": " & Err.Description)
    End Sub

    ''' <summary>
    ''' Opens the help file that Main set on HelpProvider1.
    ''' </summary>
    Private Sub mnuHelpContents_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuHelpContents.Click, tbHelp.Click
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

End Class
