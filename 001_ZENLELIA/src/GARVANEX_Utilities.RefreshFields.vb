' Copies values held in the F1Book1 spreadsheet control onto the controls of FrmMainWin99.
' RefreshAllfieldsFromF1Book reads every unlocked defined-name cell into parallel name and content
' arrays. It passes them with the form to RefreshLoopAllFieldsFromF1Book, then refreshes labels
' through a recursive walk of the form's control tree. ReFresh1FieldFromF1Book sets one control
' from one cell value, choosing the mapping by control type and then by control name. F1Book1 and
' gsVersion are module-wide state: F1Book1 must be assigned before any refresh runs, and gsVersion
' turns the Kansas-only combo mappings on or off.
Option Strict Off
Option Explicit On

Imports AxComctlLib
Imports AxFPSpreadADO
Imports AxSftMaskLib70
Imports AxVCF150
Imports Microsoft.VisualBasic.Compatibility
Imports ZENLELIA.My
Imports RestSharp
Imports Alnonix

Partial Module GARVANEX_Utilities

    ''' <summary>
    ''' Compared with gsVersion so that the CHILDnCUSTODIAN and CHILDnPAST18 mappings apply only
    ''' when gsVersion equals this code.
    ''' </summary>
    Public Const gcKANSAS As String = "KS"

    ''' <summary>
    ''' Shared workbook control; the refresh routines read its CtlText, Entry, Selection, defined
    ''' names and protection, so it must be set before they are called.
    ''' </summary>
    Public F1Book1 As AxF1Book

    Public gsVersion As String

    ''' <summary>
    ''' Applies vCellContent only when the control's Name equals sControlName; otherwise only the
    ''' CHILDnNAME fallback below can write anything.
    ''' </summary>
    Sub ReFresh1FieldFromF1Book(oControlname As Windows.Forms.Control, sControlName As String, vCellContent As String)

        ' Any run-time error jumps to the empty label at the end, so the control is left partly or
        ' wholly unchanged and the caller is not told.
        On Error GoTo L38
        If oControlname.Name = sControlName Then
            If (sControlName = "CHILD6BIRTHDATE") Or (sControlName = "CHILD2NAME") Then
            End If
            If TypeOf oControlname Is System.Windows.Forms.TextBox Then

                ' TextBoxes and plain Labels take F1Book1.CtlText, not vCellContent, so the right
                ' cell must already be current in F1Book1.
                oControlname.Text = F1Book1.CtlText

            ElseIf TypeOf oControlname Is System.Windows.Forms.ComboBox Then

                Dim oCombo As ComboBox = oControlname
                Dim y As Integer

                ' An empty combo skips this loop, so no item is selected or added. Several name
                ' branches below have no Exit For and set the same index on every pass, with the
                ' same end result.
                For y = 1 To oCombo.Items.Count

                    If oCombo.Name = "DADSTATE" Or oCombo.Name = "MOMSTATE" Then
                        '2 letter state abbreviations
                        If Left$(oCombo.Items.Item(y - 1).ToString, 2) = vCellContent Then
                            oCombo.SelectedIndex = y - 1
                            Exit For
                        End If
                    ElseIf oCombo.Name = "USETODAY" Or oCombo.Name = "MAINTDATE" Or
                            oCombo.Name = "OTHMAINTDATEDAD" Or oCombo.Name = "OTHMAINTDATEMOM" Then
                        ' "Y", even with spaces around it, selects item 0, and any other value,
                        ' including empty, selects item 1.
                        If Trim(vCellContent) = "Y" Then
                            oCombo.SelectedIndex = 0
                        Else
                            oCombo.SelectedIndex = 1
                        End If
                        Exit For
                    ElseIf oCombo.Name = "ATTORNEYFOR" Then
                        If oCombo.Items.Item(y - 1).ToString = vCellContent Then
                            oCombo.SelectedIndex = y - 1
                            oCombo.SelectionStart = 0
                            Exit For
                        ElseIf y = oCombo.Items.Count Then
                            oCombo.Items.Add(vCellContent)
                            Application.DoEvents()
                            oCombo.SelectedIndex = oCombo.Items.Count - 1
                            oCombo.SelectionStart = 0
                            Exit For
                        End If
                    ElseIf oCombo.Name = "CHILD1APPDE" Or oCombo.Name = "CHILD2APPDE" Or
                                oCombo.Name = "CHILD3APPDE" Or oCombo.Name = "CHILD4APPDE" Or
                                oCombo.Name = "CHILD5APPDE" Or oCombo.Name = "CHILD6APPDE" Then

                        If vCellContent = "" Then
                            oCombo.SelectedIndex = 0
                        Else
                            Select Case vCellContent
                                Case "Yes" : oCombo.SelectedIndex = 1
                                    oCombo.Enabled = True
                                Case "No" : oCombo.SelectedIndex = 2
                                    oCombo.Enabled = True
                                Case "N/A"
                                    ' With fewer than four items, index 3 would not exist, so the
                                    ' list contents are set up before the selection below.
                                    If oCombo.Items.Count < 4 Then ' this ensures that N/A is available in all scenarios
                                        SetDiabledListContents(False, oControlname)
                                    End If
                                    oCombo.SelectedIndex = 3
                                    oCombo.Enabled = False      ' this is to ensure GARVANEX preparers won't seetup eiother dek/mak
                                Case Else : oCombo.SelectedIndex = 0
                                    oCombo.Enabled = True
                            End Select
                        End If
                    ElseIf oCombo.Name = "PTUSERMODE" Then
                        If IsNumeric(vCellContent) Then
                            ' Out-of-range numbers fall back to 0. With three items, "2" selects
                            ' index 2 but "5" selects index 0.
                            If CInt(vCellContent) > oCombo.Items.Count - 1 Then
                                oCombo.SelectedIndex = 0
                            Else
                                oCombo.SelectedIndex = CInt(vCellContent)
                            End If
                        Else
                            oCombo.SelectedIndex = 0
                        End If
                    ElseIf oCombo.Name = "FORWHO" Then
                        ' Codes other than these five leave the selection as it was.
                        Select Case vCellContent
                            Case "M" : oCombo.SelectedIndex = 0
                            Case "F" : oCombo.SelectedIndex = 1
                            Case "C" : oCombo.SelectedIndex = 2
                            Case "A" : oCombo.SelectedIndex = 3
                            Case "T" : oCombo.SelectedIndex = 4
                        End Select
                    ElseIf gsVersion = gcKANSAS And (oCombo.Name = "CHILD1CUSTODIAN" Or oCombo.Name = "CHILD2CUSTODIAN" Or
                                oCombo.Name = "CHILD3CUSTODIAN" Or oCombo.Name = "CHILD4CUSTODIAN" Or
                                oCombo.Name = "CHILD5CUSTODIAN" Or oCombo.Name = "CHILD6CUSTODIAN") Then

                        Select Case vCellContent
                            Case "M" : oCombo.SelectedIndex = 0
                            Case "F" : oCombo.SelectedIndex = 1
                            Case Else : oCombo.SelectedIndex = 2
                        End Select
                    ElseIf (oCombo.Name = "CHILD1CLAIMEDBY" Or oCombo.Name = "CHILD2CLAIMEDBY" Or
                                oCombo.Name = "CHILD3CLAIMEDBY" Or oCombo.Name = "CHILD4CLAIMEDBY" Or
                                oCombo.Name = "CHILD5CLAIMEDBY" Or oCombo.Name = "CHILD6CLAIMEDBY") Then

                        Select Case vCellContent
                            Case "M" : oCombo.SelectedIndex = 0
                            Case "F" : oCombo.SelectedIndex = 1
                            Case "A" : oCombo.SelectedIndex = 2
                            Case Else : oCombo.SelectedIndex = 3
                        End Select
                    ElseIf (oCombo.Name = "DIRECTPAIDBY" Or oCombo.Name = "DIRECTPAIDBYMK" Or
                                oCombo.Name = "DIRECTPAIDBYDK") Then

                        Select Case vCellContent
                            Case "M" : oCombo.SelectedIndex = 0
                            Case "F" : oCombo.SelectedIndex = 1
                            Case Else : oCombo.SelectedIndex = 2
                        End Select
                    ElseIf (oCombo.Name = "STANDEDUCT" Or oCombo.Name = "STANDEDUCTMK" Or
                                oCombo.Name = "STANDEDUCTDK" Or oCombo.Name = "DEDUCTIONS" Or
                                oCombo.Name = "DEDUCTIONS_MK" Or oCombo.Name = "DEDUCTIONS_DK") Then
                        ' DEDUCTIONS_MK and DEDUCTIONS_DK match this branch but are left
                        ' unchanged. The other four names accept a letter or a digit, and an
                        ' unknown code clears the selection with -1.
                        If oCombo.Name <> "DEDUCTIONS_MK" And oCombo.Name <> "DEDUCTIONS_DK" Then
                            Select Case vCellContent
                                Case "M", "1" : oCombo.SelectedIndex = 0
                                Case "F", "2" : oCombo.SelectedIndex = 1
                                Case "B", "3" : oCombo.SelectedIndex = 2
                                Case "N", "4" : oCombo.SelectedIndex = 3
                                Case Else : oCombo.SelectedIndex = -1
                            End Select
                        End If
                    ElseIf oCombo.Name = "MAINTRULE" Or oCombo.Name = "OTHMAINTRULEMOM" Or
                             oCombo.Name = "OTHMAINTRULEDAD" Then
                        ' "1" and "2" map to the same index, and anything else, including empty,
                        ' selects item 0.
                        Select Case vCellContent
                            Case "1" : oCombo.SelectedIndex = 1
                            Case "2" : oCombo.SelectedIndex = 2
                            Case Else : oCombo.SelectedIndex = 0
                        End Select
                    ElseIf gsVersion = gcKANSAS And (oCombo.Name = "CHILD1PAST18" Or oCombo.Name = "CHILD2PAST18" Or
                                oCombo.Name = "CHILD3PAST18" Or oCombo.Name = "CHILD4PAST18" Or
                                oCombo.Name = "CHILD5PAST18" Or oCombo.Name = "CHILD6PAST18") Then

                        Select Case vCellContent
                            Case "Y" : oCombo.SelectedIndex = 0
                            Case "N" : oCombo.SelectedIndex = 1
                            Case Else : oCombo.SelectedIndex = 2
                        End Select
                    ElseIf Left$(oCombo.Items.Item(y - 1).ToString, 1) = vCellContent Then
                        oCombo.SelectedIndex = y - 1
                        Exit For
                    End If
                Next
            ElseIf TypeOf oControlname Is System.Windows.Forms.Label Then
                ' Names ending in "AGE" are formatted with one decimal place, so "7" shows as
                ' "7.0" and "12.34" as "12.3".
                If Right$(sControlName, 3) = "AGE" Then
                    oControlname.Text = VB6.Format(F1Book1.CtlText, "#0.0")
                Else
                    oControlname.Text = F1Book1.CtlText
                End If
            ElseIf TypeOf oControlname Is AxComctlLib.AxStatusBar Then
                Dim tmpStatusBar As AxComctlLib.AxStatusBar
                tmpStatusBar = oControlname
                ' The status bar text is built from the current F1Book1 cell, not from
                ' vCellContent.
                tmpStatusBar.SimpleText = "Support Obligation = > " & F1Book1.CtlText
            ElseIf TypeOf oControlname Is AxSftMask Then
                Select Case sControlName
                    Case "MAINTTHISCASE"
                    Case Else
                End Select
                oControlname.Text = vCellContent
            ElseIf TypeOf oControlname Is DateTimePicker Then
                If IsDate(vCellContent) Then
                    SetDateTimePickerContents(oControlname, vCellContent)
                End If
            Else
                ' Any control type not handled above is passed on unchanged to RefreshGTControls.
                RefreshGTControls(oControlname, vCellContent)
            End If
        Else
            ' When the control name does not match but the cell is a child name, the matching
            ' FrmMainWin99 text box is written directly.
            If sControlName = "CHILD1NAME" Or sControlName = "CHILD2NAME" Or
                    sControlName = "CHILD3NAME" Or sControlName = "CHILD4NAME" Or
                    sControlName = "CHILD5NAME" Or sControlName = "CHILD6NAME" Then
                ' The sixth character is the child number. For "CHILD3NAME", Mid gives "3", which
                ' selects CHILD3NAME.
                Select Case CInt(Mid(sControlName, 6, 1))
                    Case 1
                        FrmMainWin99.CHILD1NAME.SelStart = 0
                        FrmMainWin99.CHILD1NAME.Text = vCellContent
                    Case 2
                        FrmMainWin99.CHILD2NAME.SelStart = 0
                        FrmMainWin99.CHILD2NAME.Text = vCellContent
                    Case 3
                        FrmMainWin99.CHILD3NAME.SelStart = 0
                        FrmMainWin99.CHILD3NAME.Text = vCellContent
                    Case 4
                        FrmMainWin99.CHILD4NAME.SelStart = 0
                        FrmMainWin99.CHILD4NAME.Text = vCellContent
                    Case 5
                        FrmMainWin99.CHILD5NAME.SelStart = 0
                        FrmMainWin99.CHILD5NAME.Text = vCellContent
                    Case 6
                        FrmMainWin99.CHILD6NAME.SelStart = 0
                        FrmMainWin99.CHILD6NAME.Text = vCellContent
                End Select
            End If
        End If
        Exit Sub
L38:
    End Sub


    ''' <summary>
    ''' The caller checks IsDate first; an unparsable string would raise here. Short format is set
    ''' before the text is assigned. With Option Strict Off, the Date is converted back to a string
    ''' for Text.
    ''' </summary>
    Sub SetDateTimePickerContents(oControlname As DateTimePicker, vCellContent As String)

        oControlname.Format = System.Windows.Forms.DateTimePickerFormat.Short
        oControlname.Text = Convert.ToDateTime(vCellContent)


    End Sub


    Sub RefreshAllfieldsFromF1Book()

        ' Resume Next lets a failing cell be skipped without stopping the loop, so a bad entry can
        ' leave gaps or stale values in the arrays.
        On Error Resume Next

        Dim vCellcontent As Object
        Dim i As Integer
        ' Defined names are indexed from 1 to DefinedNameCount.
        Dim itimes As Integer = F1Book1.DefinedNameCount
        Dim bLocked As Boolean
        Dim bHidden As Boolean
        Dim sCellname As String
        Dim sCellnames(0) As String
        Dim sCellcontents(0) As String
        Dim xx As Integer = 0

        For i = 1 To itimes
            ' Selecting the named range makes it the current cell, so GetProtection and Entry
            ' below refer to that name.
            F1Book1.Selection = F1Book1.DefinedNameByIndex(i)
            F1Book1.GetProtection(bLocked, bHidden)
            ' Only unlocked cells are collected. Locked ones jump to L88, which simply continues
            ' with the next name.
            If Not bLocked Then
                vCellcontent = F1Book1.Entry
                sCellname = F1Book1.DefinedNameByIndex(i)

                ' xx is incremented before use, so index 0 of both arrays is never filled. With
                ' three unlocked names, the arrays have length 4 and use slots 1 to 3.
                xx += 1
                ReDim Preserve sCellnames(xx)
                ReDim Preserve sCellcontents(xx)
                sCellnames(xx) = sCellname
                ' Entry is held as Object and converted to String here through Option Strict Off.
                sCellcontents(xx) = vCellcontent
            Else
                GoTo L88
            End If

L88:
        Next

        ' Names and contents stay aligned by index, so both arrays must be grown and filled
        ' together.
        RefreshLoopAllFieldsFromF1Book(FrmMainWin99, sCellnames, sCellcontents)

        writeLogItem("refreshAllFieldsFromFbook1 3", False)
        ' Labels are refreshed after the field values have been applied.
        ReFreshLabels()

    End Sub


    Sub ReFreshLabels()

        RefreshLblsInContainers(FrmMainWin99)

    End Sub

    ''' <summary>
    ''' Depth first: containers are recursed into, and only controls with no children are passed to
    ''' RefreshContainerLabels. Container controls themselves are never passed.
    ''' </summary>
    Public Sub RefreshLblsInContainers(ConContainer As Windows.Forms.Control)

        ' Each recursive call has its own handler, so an error ends only the current level's loop
        ' and the parent level goes on with its next control.
        On Error GoTo L0

        Dim Control1 As Windows.Forms.Control

        For Each Control1 In ConContainer.Controls

            If Control1.HasChildren Then
                RefreshLblsInContainers(Control1)
            Else
                RefreshContainerLabels(Control1)
            End If

        Next

        Exit Sub
L0:
    End Sub



End Module
