Imports System.IO
Imports System.Reflection

''' <summary>
''' Children and parenting time on the main window: entering and removing children, the check of
''' incomplete children, the import of a ParentingTime schedule (.PT8) and the percentage dialog.
''' </summary>
Public Class ChildrenTests
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "zenlelia-children-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    Private Shared Function Win() As FrmMainWin99
        Return Global.ZENLELIA.My.MyProject.Forms.FrmMainWin99
    End Function

    ''' <summary>Raises a control's event as the user's action does (OnLeave, OnLostFocus, OnClick).</summary>
    Private Shared Sub Raise(oControl As Control, sOnEvent As String)
        GetType(Control).GetMethod(sOnEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oControl, {EventArgs.Empty})
    End Sub

    ''' <summary>Writes a cell as the workbook's own formulas would (RESIDENTIAL is locked); returns its old text.</summary>
    Private Shared Function PutCell(sName As String, sValue As String) As String
        F1Book1.Selection = F1Book1.DefinedName(sName)
        PutCell = F1Book1.CtlText
        F1Book1.CtlText = sValue
    End Function

    Private Shared Function Field(sName As String) As Control
        Return Win.Controls.Find(sName, True)(0)
    End Function

    ''' <summary>Types a child into row n as the user does; no birthdate leaves the picker blank.</summary>
    Private Shared Sub EnterChild(n As Integer, sName As String, dBirth As Date?, nClaimedBy As Integer, nCustodian As Integer)
        Field("CHILD" & n & "NAME").Text = sName
        Raise(Field("CHILD" & n & "NAME"), "OnLeave")
        If dBirth.HasValue Then
            CType(Field("CHILD" & n & "BIRTHDATE"), DateTimePicker).Value = dBirth.Value
            Raise(Field("CHILD" & n & "BIRTHDATE"), "OnLostFocus")
        End If
        CType(Field("CHILD" & n & "CLAIMEDBY"), ComboBox).SelectedIndex = nClaimedBy
        CType(Field("CHILD" & n & "CUSTODIAN"), ComboBox).SelectedIndex = nCustodian
    End Sub

    <Fact>
    Public Sub RemovingTheFirstOfTwoChildrenMovesTheSecondToRowOne()
        Ui.Restart()
        Try
            Dim aShown() As String = Ui.Run(Function()
                                                Win.SSTab1.SelectedIndex = 1
                                                EnterChild(1, "Amy Doe", #3/2/2015#, 0, 0)
                                                EnterChild(2, "Ben Doe", #7/4/2018#, 1, 1)
                                                Win.CHILD2DAYCAREDADAMT.Text = "250"
                                                Raise(Win.CHILD2DAYCAREDADAMT, "OnLeave")
                                                Win.cmdDelChild1.PerformClick()
                                                Return {Win.CHILD1NAME.Text, Win.CHILD2NAME.Text}
                                            End Function)
            Assert.Equal({"Ben Doe", ""}, aShown)
            Assert.Equal({"Ben Doe", #7/4/2018#.ToShortDateString(), "F", "F", "250"},
                         {Ui.Cell("CHILD1NAME"), Ui.Cell("CHILD1BIRTHDATE"), Ui.Cell("CHILD1CLAIMEDBY"), Ui.Cell("CHILD1CUSTODIAN"), Ui.Cell("CHILD1DAYCAREDADAMT")})
            Assert.Equal({"", "", "", "2"}, {Ui.Cell("CHILD2NAME"), Ui.Cell("CHILD2BIRTHDATE"), Ui.Cell("CHILD2CLAIMEDBY"), Ui.Cell("CHILD2CUSTODIAN")})
        Finally
            Ui.Restart()
        End Try
    End Sub

    <Fact>
    Public Sub RemovingTheSixthChildClearsItsCells()
        Ui.Run(Sub()
                   Win.SSTab1.SelectedIndex = 1
                   EnterChild(6, "Fay Doe", #1/5/2016#, 0, 0)
                   Win.cmdDelChild6.PerformClick()
               End Sub)
        Assert.Equal({"", ""}, {Ui.Cell("CHILD6NAME"), Ui.Cell("CHILD6BIRTHDATE")})
    End Sub

    ''' <summary>
    ''' Leaving the children's tab with a child that has a name but no birthdate shows the warning
    ''' (ERROR on the birthdate, N/A on the rows not entered) and keeps the user on the tab, at the
    ''' name of the child validateChildData found.
    ''' </summary>
    <Fact>
    Public Sub ChildWithANameAndNoBirthdateIsFlagged()
        Ui.Restart()
        Dim aWarning() As String = Nothing
        Ui.OnDialog("Input Error", Sub(f)
                        With DirectCast(f, frmChildWarning)
                            aWarning = {._lblNameOK_1.Text, ._lblBirthdate_1.Text, ._lblClaimedBy_1.Text, ._lblResidesWith_1.Text, ._lblNameOK_2.Text}
                            .Command1.PerformClick()
                        End With
                    End Sub)
        Try
            Dim aAfter() As String = Ui.Run(Function()
                                                Win.SSTab1.SelectedIndex = 1
                                                EnterChild(1, "Amy Doe", Nothing, 0, 0)
                                                Win.CHILD1CUSTODIAN.Focus()
                                                Win.SSTab1.SelectedIndex = 2
                                                Return {CStr(Win.label1(5).Tag), CStr(Win.SSTab1.SelectedIndex), Win.ActiveControl.Name}
                                            End Function)
            Assert.Equal({"OK", "ERROR", "OK", "OK", "N/A"}, aWarning)
            Assert.Equal({"1", "1", "CHILD1NAME"}, aAfter)
        Finally
            Ui.Restart()
        End Try
    End Sub

    ''' <summary>Writes a schedule as the ParentingTime program saves it, and imports it through the window.</summary>
    Private Function ImportSchedule(sScheduleType As String, Optional sMessage As String = Nothing) As String()
        Dim sFile As String = Path.Combine(Folder, "schedule.PT8")
        Dim n As Integer = FreeFile()
        FileOpen(n, sFile, OpenMode.Output)
        WriteLine(n, "SCHEDULETYPE", sScheduleType)
        WriteLine(n, "AVGPERCENTMOM", "62.5")
        WriteLine(n, "AVGPERCENTDAD", "37.5")
        FileClose(n)
        Ui.StartProgram()
        ' The user types the file name into the open dialog and presses Open.
        Ui.OnDialog("Open", Sub(f)
                        f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
                        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                    End Sub)
        If sMessage IsNot Nothing Then Ui.Answer(sMessage, DialogResult.OK)
        Ui.Run(Sub() Raise(Win.cmdImportFromPT, "OnClick"))
        Return {Ui.Cell("MOMPARENTIME"), Ui.Cell("DADPARENTIME"), Ui.Cell("PTUSERMODE")}
    End Function

    <Fact>
    Public Sub HourlyScheduleSetsTheParentingTime()
        Try
            Assert.Equal({"62.5", "37.5", "2"}, ImportSchedule("1"))
        Finally
            Ui.Restart()
        End Try
    End Sub

    <Fact>
    Public Sub DailyScheduleIsRefused()
        Dim aBefore() As String = {Ui.Cell("MOMPARENTIME"), Ui.Cell("DADPARENTIME"), Ui.Cell("PTUSERMODE")}
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Assert.Equal(aBefore, ImportSchedule("2", "Import NOT performed"))
        Assert.Contains("Import NOT performed", Ui.Dialogs.Skip(nDialogs))
    End Sub

    Private Shared Sub Click(f As Form, sButton As String)
        CType(f.Controls.Find(sButton, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Opens a percentage dialog through its button on the window nOpen times, in single ("M") or
    ''' divided ("D") custody with both equal-time answers at index 1 and the cells at the values
    ''' given; afterEach runs after each. The cells, the custody and the answers are put back after.
    ''' </summary>
    Private Shared Sub WithPercentDialog(sButton As String, sResidential As String, aCells() As String, aValues() As String, nOpen As Integer, afterEach As Action)
        Ui.Run(Sub()
                   Dim aOld() As String = aCells.Select(Function(s) CStr(GetSpecificField(s))).ToArray()
                   Dim nOldMK As Integer = Win.EQUALTIMEMK.SelectedIndex
                   Dim nOldDK As Integer = Win.EQUALTIMEDK.SelectedIndex
                   Dim sOldResidential As String = PutCell("RESIDENTIAL", sResidential)
                   Try
                       Win.EQUALTIMEMK.SelectedIndex = 1
                       Win.EQUALTIMEDK.SelectedIndex = 1
                       For i As Integer = 0 To If(aValues, {}).Length - 1
                           PutCell(aCells(i), aValues(i))
                       Next
                       For i As Integer = 1 To nOpen
                           Raise(Field(sButton), "OnClick")
                           afterEach()
                       Next
                   Finally
                       PutCell("RESIDENTIAL", sOldResidential)
                       For i As Integer = 0 To aCells.Length - 1
                           PutCell(aCells(i), aOld(i))
                       Next
                       Win.EQUALTIMEMK.SelectedIndex = nOldMK
                       Win.EQUALTIMEDK.SelectedIndex = nOldDK
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Each dialog shows the workbook's percentage with the opposite sign and writes it back so: a
    ''' percentage typed and confirmed, then confirmed unchanged, stays as it was, in single custody
    ''' (one percentage) and in divided custody (one per parent).
    ''' </summary>
    <Theory>
    <InlineData("cmdSetPTPercent", "Parenting Time Percentage", "M", "PTADJPERCENT", "PTADJPERCENT")>
    <InlineData("cmdSetPTPercent", "Parenting Time Percentage", "D", "PTMOMADJPERCENTDK,PTDADADJPERCENTMK", "PTMOMADJPERCENTDK,PTDADADJPERCENTMK")>
    <InlineData("cmdSetEPTPercent", "Extended Parenting Time Percentage", "M", "PTADJPERCENT", "NONDIVEPTAPCT")>
    <InlineData("cmdSetEPTPercent", "Extended Parenting Time Percentage", "D", "PTMOMADJPERCENTDK,PTDADADJPERCENTMK", "MOMEPTAPCT,DADEPTAPCT")>
    Public Sub PercentConfirmedUnchangedKeepsItsSign(sButton As String, sTitle As String, sResidential As String, sFields As String, sCells As String)
        Dim aNames() As String = sFields.Split(","c)
        Dim aCellNames() As String = sCells.Split(","c)
        Dim aShown As New List(Of Double)
        Dim aCells As New List(Of String)
        Ui.StartProgram()
        Ui.OnDialog(sTitle, Sub(f)
                        For Each sName As String In aNames
                            f.Controls.Find(sName, True)(0).Text = "20"
                        Next
                        Click(f, "cmdOK")
                    End Sub)
        For Each sLast As String In {"cmdOK", "cmdCancel"}
            Ui.OnDialog(sTitle, Sub(f)
                            For Each sName As String In aNames
                                aShown.Add(Val(f.Controls.Find(sName, True)(0).Text))
                            Next
                            Click(f, sLast)
                        End Sub)
        Next
        WithPercentDialog(sButton, sResidential, aCellNames, Nothing, 3,
                          Sub() aCells.AddRange(aCellNames.Select(Function(s) CStr(GetSpecificField(s)))))
        Assert.Equal(Enumerable.Repeat("-20", 3 * aNames.Length), aCells)
        Assert.Equal(Enumerable.Repeat(20.0, 2 * aNames.Length), aShown)
    End Sub

    ''' <summary>
    ''' A line amount keeps its cents, and its adjustment has the sign of the percentage shown (20 %
    ''' of 1234.56 is 246.91), on opening as after typing.
    ''' </summary>
    <Theory>
    <InlineData("cmdSetPTPercent", "Parenting Time Percentage", "D", "MOMLINED4DK", "PTMOMADJPERCENTDK", "PTMOMADJPERCENTDK", "lblMOMLINED5", "lblPTMOMADJPERCENTDK")>
    <InlineData("cmdSetPTPercent", "Parenting Time Percentage", "D", "DADLINED4MK", "PTDADADJPERCENTMK", "PTDADADJPERCENTMK", "lblDADLINED5", "lblPTDADADJPERCENTMK")>
    <InlineData("cmdSetEPTPercent", "Extended Parenting Time Percentage", "M", "DADLINED4", "NONDIVEPTAPCT", "PTADJPERCENT", "lblLINED5", "lblEPTAAMOUNT")>
    Public Sub LineAmountKeepsItsCentsAndTheAdjustmentItsSign(sButton As String, sTitle As String, sResidential As String, sLineCell As String, sPercentCell As String, sField As String, sLineLabel As String, sAmountLabel As String)
        Dim aShown As New List(Of String)
        Ui.StartProgram()
        Ui.OnDialog(sTitle, Sub(f)
                        aShown.Add(f.Controls.Find(sLineLabel, True)(0).Text)
                        aShown.Add(f.Controls.Find(sAmountLabel, True)(0).Text)
                        f.Controls.Find(sField, True)(0).Text = "20"
                        aShown.Add(f.Controls.Find(sAmountLabel, True)(0).Text)
                        Click(f, "cmdCancel")
                    End Sub)
        WithPercentDialog(sButton, sResidential, {sLineCell, sPercentCell}, {"1234.56", "-20"}, 1, Sub() Return)
        Assert.Equal({"1234.56", "246.91", "246.91"}, aShown)
    End Sub

    ''' <summary>
    ''' A percentage the user clears is let go when the field is left; OK then shows why it cannot
    ''' be saved and keeps the dialog open.
    ''' </summary>
    <Fact>
    Public Sub ClearedPercentageIsNotSavedAndTheDialogStaysOpen()
        Const sTitle As String = "Extended Parenting Time Percentage"
        Dim bOpenAfterOK As Boolean
        Ui.StartProgram()
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Ui.OnDialog(sTitle, Sub(f)
                        Dim oField As Control = f.Controls.Find("PTADJPERCENT", True)(0)
                        oField.Text = ""
                        GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oField, {New ComponentModel.CancelEventArgs()})
                        Click(f, "cmdOK")
                        bOpenAfterOK = f.Visible
                        Click(f, "cmdCancel")
                    End Sub)
        Ui.Answer("ZENLELIA", DialogResult.OK)
        WithPercentDialog("cmdSetEPTPercent", "M", {"NONDIVEPTAPCT"}, Nothing, 1, Sub() Return)
        Assert.True(bOpenAfterOK)
        Assert.Equal({sTitle, "ZENLELIA"}, Ui.Dialogs.Skip(nDialogs).ToArray())
    End Sub

End Class
