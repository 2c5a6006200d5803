Imports System.Reflection

''' <summary>
''' Entering a case on the main window: an input the user leaves goes into the cell of its name and
''' comes back from the workbook, the labels show their cells in their formats, and the worksheet
''' views show their named ranges at their saved zoom. (A protected cell refusing a write is
''' LicenceTests.ProtectedCellIsNotOverwrittenAndItsValueComesBack.)
''' </summary>
Public Class WindowTests

    Private Shared Function Win() As FrmMainWin99
        Return Global.ZENLELIA.My.MyProject.Forms.FrmMainWin99
    End Function

    ''' <summary>The user leaves the field: its Leave event is raised as moving the focus on raises it.</summary>
    Private Shared Sub LeaveField(oField As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oField, {EventArgs.Empty})
    End Sub

    ''' <summary>Writes a cell as the workbook's own formulas would, locked or not; returns its old text.</summary>
    Private Shared Function PutCell(sName As String, sValue As String) As String
        F1Book1.Selection = F1Book1.DefinedName(sName)
        PutCell = F1Book1.CtlText
        F1Book1.CtlText = sValue
    End Function

    ''' <summary>A text box, a masked field and two combo codings (first letter, state abbreviation).</summary>
    <Theory>
    <InlineData("MOMWAGES", "52000", "52000")>
    <InlineData("MOMVISIT", "1200", "1200")>
    <InlineData("FORWHO", "Court", "C")>
    <InlineData("DADSTATE", "KS - Kansas", "KS")>
    Public Sub TypedValueLandsInItsCellAndComesBackAfterARefresh(sField As String, sTyped As String, sCell As String)
        Dim sOldCell As String = Ui.Cell(sField)
        Dim aSeen() As String = Ui.Run(Function()
                                           Dim oField As Control = Win.Controls.Find(sField, True)(0)
                                           Dim oCombo As ComboBox = TryCast(oField, ComboBox)
                                           Dim nOldIndex As Integer = If(oCombo Is Nothing, -1, oCombo.SelectedIndex)
                                           Try
                                               If oCombo Is Nothing Then oField.Text = sTyped Else oCombo.SelectedIndex = oCombo.Items.IndexOf(sTyped)
                                               LeaveField(oField)
                                               Dim sInCell As String = CStr(GetSpecificField(sField))
                                               If oCombo Is Nothing Then oField.Text = "" Else oCombo.SelectedIndex = -1
                                               RefreshAllfieldsFromF1Book()
                                               Return {sInCell, oField.Text}
                                           Finally
                                               ResetFieldInF1Book(sField, sOldCell, True)
                                               If oCombo IsNot Nothing Then oCombo.SelectedIndex = nOldIndex
                                           End Try
                                       End Function)
        Assert.Equal({sCell, sTyped}, aSeen)
    End Sub

    ''' <summary>The mother's side shows the father's tax adjustment negated, and keeps it when the field is left.</summary>
    <Fact>
    Public Sub OpposingEntryKeepsTheNegatedValueAfterLeaving()
        Assert.Equal("-240", Ui.Run(Function()
                                        Dim sOld As String = Win.TAXADJUST.Text
                                        Try
                                            Win.TAXADJUST.Text = "240"
                                            LeaveField(Win.TAXADJUST)
                                            Return Win.MOMTAXADJUST.Text
                                        Finally
                                            Win.TAXADJUST.Text = sOld
                                            LeaveField(Win.TAXADJUST)
                                        End Try
                                    End Function))
    End Sub

    ''' <summary>Both custody layouts centre the deductions field on the frame it lines up with.</summary>
    <Fact>
    Public Sub DeductionsFieldIsCentredInEitherLayout()
        Dim aLeft() As Integer = Ui.Run(Function()
                                            Dim sOld As String = CStr(GetSpecificField("RESIDENTIAL"))
                                            Try
                                                SetCUSTODIALDisplay("M")
                                                Dim nFirst As Integer = Win.DEDUCTIONS.Left
                                                SetCUSTODIALDisplay("D")
                                                Return {nFirst, Win.DEDUCTIONS.Left}
                                            Finally
                                                SetCUSTODIALDisplay(sOld)
                                            End Try
                                        End Function)
        Assert.Equal(aLeft(0), aLeft(1))
    End Sub

    ''' <summary>The formats ReFreshLabels gives the window's labels: "#,###,##0", "PERCENT", "#0.0".</summary>
    <Theory>
    <InlineData("MOMTOTINC", "MOMTOTINC", "12345.6", "12,346")>
    <InlineData("DADPERCENT", "DADPERCENT", "0.4", "40.00%")>
    <InlineData("_CHILDAGE_1", "CHILD1AGE", "7", "7.0")>
    Public Sub LabelsShowTheirCellsInTheirFormats(sLabel As String, sCell As String, sValue As String, sShown As String)
        Assert.Equal(sShown, Ui.Run(Function()
                                        Dim sOld As String = PutCell(sCell, sValue)
                                        Try
                                            ReFreshLabels()
                                            Return Win.Controls.Find(sLabel, True)(0).Text
                                        Finally
                                            PutCell(sCell, sOld)
                                            ReFreshLabels()
                                        End Try
                                    End Function))
    End Sub

    ''' <summary>A page with its own procedure (Set_Page1_view) and one shown by SetPageviewGeneric.</summary>
    <Theory>
    <InlineData(1, "Page1Scale", 22, 58)>
    <InlineData(6, "VIEWMOMPAGE1Scale", 90, 98)>
    Public Sub ViewShowsItsNamedRangeAtItsSavedZoom(nView As Short, sScaleKey As String, nFirstRow As Integer, nLastRow As Integer)
        Ui.StartProgram()
        SaveSetting("KS24", "Preferences", sScaleKey, "73")
        Try
            Dim aShown() As Integer = Ui.Run(Function()
                                                 Win.oViewName(nView).Checked = False
                                                 Win.oViewName(nView).Checked = True
                                                 With Win.DisplayF1Book
                                                     Return {.MinRow, .MaxRow, .MinCol, .MaxCol, CInt(.ViewScale)}
                                                 End With
                                             End Function)
            Assert.Equal({nFirstRow, nLastRow, 1, 6, 73}, aShown)
        Finally
            DeleteSetting("KS24", "Preferences", sScaleKey)
        End Try
    End Sub

End Class
