' Each routine here shows one named range of the workbook control on the main form as a bounded,
' protected page at a saved zoom. All of them follow the same order: switch off tabs, edit bar and
' repainting, select the defined name, and copy its corners into the sheet's row and column
' limits. They then read a per-view scale from the application settings, using SetViewInF1Book1
' when none is stored, and repaint. SetPageviewGeneric takes the range name as a parameter, while
' each Set_*_view routine hard-codes one name and one settings key.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Web
Imports RestSharp
Imports System.Data.OleDb
Imports System.Dynamic

Partial Module GARVANEX_Utilities

    ''' <summary>
    ''' The settings key is ViewName followed by "Scale", so "ViewPage1" reads "ViewPage1Scale", not
    ''' the "Page1Scale" key that Set_Page1_view reads. Unlike the fixed-name routines, this one
    ''' selects the whole range, hides headings and grid lines, and keeps the workbook's modified
    ''' flag unchanged.
    ''' </summary>
    Public Sub SetPageviewGeneric(ByRef ViewName As String)
        ' Any failing statement shows a message and execution resumes at the next statement. A
        ' missing defined name therefore does not stop the routine, and each later failure gets
        ' its own message.
        On Error GoTo Err_
        Dim sVersion As Object = Get_sVersion()
        Dim Our_Range As VCF150.F1RangeRef
        Dim Our_Value As String
        Dim WorkbookModified As Boolean

        ' Captured before any display change so that it can be written back at the end.
        WorkbookModified = FrmMainWin99.DisplayF1Book.Modified
        With FrmMainWin99.DisplayF1Book
            .ShowTabs = False
            .ShowEditBar = False
            ' Repainting stays off until every limit and the scale are set, so intermediate states
            ' are never drawn.
            .Repaint = False

            ' DefinedName turns the range name into a reference, and SelectionEx then gives its
            ' start and end row and column.
            .Selection = .DefinedName(ViewName)
            Our_Range = .SelectionEx

            ' The limits are first set to a fixed 600-row by 50-column frame and only then to the
            ' range. This means every view starts from the same limits, whichever view was shown
            ' before.
            .MinCol = 1
            .MinRow = 1
            .MaxRow = 600
            .MaxCol = 50
            .MinCol = Our_Range.StartCol
            .MinRow = Our_Range.StartRow
            .MaxRow = Our_Range.EndRow
            .MaxCol = Our_Range.EndCol
            .SetActiveCell(.MinRow, .MinCol)
            .ShowActiveCell()
            ' Selects the full range here, whereas the fixed-name routines select only its
            ' top-left cell.
            .SetSelection(.MinRow, .MinCol, .MaxRow, .MaxCol)
            .SetActiveCell(.MinRow, .MinCol)

            ' GetSetting returns "None" when no value is stored under the application name from
            ' Get_sVersion, the "Preferences" section and this key.
            Our_Value = GetSetting(sVersion, "Preferences", ViewName & "Scale", "None")

            ' With no stored scale, the scale comes from SetViewInF1Book1, which is given the
            ' view's first and last column.
            If Our_Value = "None" Then
                Call SetViewInF1Book1(.MinCol, .MaxCol)
                Our_Value = CStr(.ViewScale)
            Else
                ' CShort needs a numeric string that fits in a 16-bit integer; otherwise it raises
                ' an error, which the handler here reports.
                .ViewScale = CShort(Our_Value)
            End If

            .ShowRowHeading = False
            .ShowGridLines = False
            .ShowColHeading = False
            .ScrollToLastRC = False
            .EnableProtection = True
            .Repaint = True
            ' Selection returns to A1 after the limits are set.
            .Selection = "$a$1"
            ' Restoring the captured flag means that only changing the view does not count as
            ' editing the workbook.
            .Modified = WorkbookModified
        End With
        Exit Sub
Err_:
        ' The message names the view along with the error number and text, so it is clear which
        ' range failed.
        MsgBox(ViewName & ": " & Err().Number & ": " & Err().Description)
        Resume Next

    End Sub
    ''' <summary>
    ''' Shows the "ViewPage1" range using the "Page1Scale" key. This routine has no error handler,
    ''' so an error here, such as a missing name or a non-numeric stored scale, passes to the
    ''' caller.
    ''' </summary>
    Public Sub Set_Page1_view()

        Dim sVersion As Object = Get_sVersion()
        Dim Our_Range As VCF150.F1RangeRef
        Dim Our_Value As String

        With FrmMainWin99.DisplayF1Book
            .ShowTabs = False
            .ShowEditBar = False
            .Repaint = False

            .Selection = .DefinedName("ViewPage1")
            Our_Range = .SelectionEx

            .MinCol = 1
            .MinRow = 1
            .MaxRow = 600
            .MaxCol = 50
            .MinCol = Our_Range.StartCol
            .MinRow = Our_Range.StartRow
            .MaxRow = Our_Range.EndRow
            .MaxCol = Our_Range.EndCol
            .SetActiveCell(.MinRow, .MinCol)
            .ShowActiveCell()
            ' Only the top-left cell of the range is selected, not the whole range.
            .SetSelection(.MinRow, .MinCol, .MinRow, .MinCol)
            Our_Value = GetSetting(sVersion, "Preferences", "Page1Scale", "None")
            If Our_Value = "None" Then
                Call SetViewInF1Book1(.MinCol, .MaxCol)
                Our_Value = CStr(.ViewScale)
            Else
                .ViewScale = CShort(Our_Value)
            End If

            .ScrollToLastRC = False
            .EnableProtection = True
            .Repaint = True
            ' Gives the workbook control keyboard focus before the selection is reset to A1.
            .Focus()
            .Selection = "$a$1"

        End With

    End Sub
    ''' <summary>
    ''' Same sequence as Set_Page1_view for the "ViewPage2" range and the "Page2Scale" key, also
    ''' without an error handler.
    ''' </summary>
    Public Sub Set_Page2_view()

        Dim sVersion As Object = Get_sVersion()
        Dim Our_Range As VCF150.F1RangeRef
        Dim Our_Value As String

        With FrmMainWin99.DisplayF1Book
            .ShowTabs = False
            .ShowEditBar = False
            .Repaint = False

            .Selection = .DefinedName("ViewPage2")
            Our_Range = .SelectionEx

            .MinCol = 1
            .MinRow = 1
            .MaxRow = 600
            .MaxCol = 50
            .MinCol = Our_Range.StartCol
            .MinRow = Our_Range.StartRow
            .MaxRow = Our_Range.EndRow
            .MaxCol = Our_Range.EndCol
            .SetActiveCell(.MinRow, .MinCol)
            .ShowActiveCell()
            .SetSelection(.MinRow, .MinCol, .MinRow, .MinCol)
            Our_Value = GetSetting(sVersion, "Preferences", "Page2Scale", "None")
            If Our_Value = "None" Then
                Call SetViewInF1Book1(.MinCol, .MaxCol)
                Our_Value = CStr(.ViewScale)
            Else
                .ViewScale = CShort(Our_Value)
            End If

            .ScrollToLastRC = False
            .EnableProtection = True
            .Repaint = True
            .Focus()
            .Selection = "$a$1"

        End With

    End Sub
    ''' <summary>
    ''' Same sequence for the "VIEWTAXADJUST" range, with its scale kept under "TaxAdjScale".
    ''' </summary>
    Public Sub Set_TaxAdj_view()

        Dim sVersion As Object = Get_sVersion()
        Dim Our_Range As VCF150.F1RangeRef
        Dim Our_Value As String

        With FrmMainWin99.DisplayF1Book
            .ShowTabs = False
            .ShowEditBar = False
            .Repaint = False

            .Selection = .DefinedName("VIEWTAXADJUST")
            Our_Range = .SelectionEx

            .MinCol = 1
            .MinRow = 1
            .MaxRow = 600
            .MaxCol = 50
            .MinCol = Our_Range.StartCol
            .MinRow = Our_Range.StartRow
            .MaxRow = Our_Range.EndRow
            .MaxCol = Our_Range.EndCol
            .SetActiveCell(.MinRow, .MinCol)
            .ShowActiveCell()
            .SetSelection(.MinRow, .MinCol, .MinRow, .MinCol)
            Our_Value = GetSetting(sVersion, "Preferences", "TaxAdjScale", "None")
            If Our_Value = "None" Then
                Call SetViewInF1Book1(.MinCol, .MaxCol)
                Our_Value = CStr(.ViewScale)
            Else
                .ViewScale = CShort(Our_Value)
            End If

            .ScrollToLastRC = False
            .EnableProtection = True
            .Repaint = True
            .Focus()
            .Selection = "$a$1"

        End With

    End Sub

    ''' <summary>
    ''' Same sequence for the "taxtable" range, with its scale kept under "TaxDetailScale".
    ''' </summary>
    Public Sub Set_TaxDetail_view()

        Dim sVersion As Object = Get_sVersion()
        Dim Our_Range As VCF150.F1RangeRef
        Dim Our_Value As String

        With FrmMainWin99.DisplayF1Book
            .ShowTabs = False
            .ShowEditBar = False
            .Repaint = False

            .Selection = .DefinedName("taxtable")
            Our_Range = .SelectionEx

            .MinCol = 1
            .MinRow = 1
            .MaxRow = 600
            .MaxCol = 50
            .MinCol = Our_Range.StartCol
            .MinRow = Our_Range.StartRow
            .MaxRow = Our_Range.EndRow
            .MaxCol = Our_Range.EndCol
            .SetActiveCell(.MinRow, .MinCol)
            .ShowActiveCell()
            .SetSelection(.MinRow, .MinCol, .MinRow, .MinCol)
            Our_Value = GetSetting(sVersion, "Preferences", "TaxDetailScale", "None")
            If Our_Value = "None" Then
                Call SetViewInF1Book1(.MinCol, .MaxCol)
                Our_Value = CStr(.ViewScale)
            Else
                .ViewScale = CShort(Our_Value)
            End If

            .ScrollToLastRC = False
            .EnableProtection = True
            .Repaint = True
            .Focus()
            .Selection = "$a$1"

        End With

    End Sub

    ''' <summary>
    ''' Same sequence for the "VIEWDATA" range, with its scale kept under "SummaryScale".
    ''' </summary>
    Public Sub Set_Summary_view()

        Dim sVersion As Object = Get_sVersion()
        Dim Our_Range As VCF150.F1RangeRef
        Dim Our_Value As String

        With FrmMainWin99.DisplayF1Book
            .ShowTabs = False
            .ShowEditBar = False
            .Repaint = False

            .Selection = .DefinedName("VIEWDATA")
            Our_Range = .SelectionEx

            .MinCol = 1
            .MinRow = 1
            .MaxRow = 600
            .MaxCol = 50
            .MinCol = Our_Range.StartCol
            .MinRow = Our_Range.StartRow
            .MaxRow = Our_Range.EndRow
            .MaxCol = Our_Range.EndCol
            .SetActiveCell(.MinRow, .MinCol)
            .ShowActiveCell()
            .SetSelection(.MinRow, .MinCol, .MinRow, .MinCol)
            Our_Value = GetSetting(sVersion, "Preferences", "SummaryScale", "None")
            If Our_Value = "None" Then
                Call SetViewInF1Book1(.MinCol, .MaxCol)
                Our_Value = CStr(.ViewScale)
            Else
                .ViewScale = CShort(Our_Value)
            End If

            .ScrollToLastRC = False
            .EnableProtection = True
            .Repaint = True
            .Focus()
            .Selection = "$a$1"

        End With

    End Sub

    ''' <summary>
    ''' Same sequence for the "ViewCover" range, with its scale kept under "CoverScale". Like the
    ''' other fixed-name routines, it leaves headings, grid lines and the modified flag as they
    ''' were.
    ''' </summary>
    Public Sub Set_Cover_view()

        Dim sVersion As Object = Get_sVersion()
        Dim Our_Range As VCF150.F1RangeRef
        Dim Our_Value As String

        With FrmMainWin99.DisplayF1Book
            .ShowTabs = False
            .ShowEditBar = False
            .Repaint = False

            .Selection = .DefinedName("ViewCover")
            Our_Range = .SelectionEx

            .MinCol = 1
            .MinRow = 1
            .MaxRow = 600
            .MaxCol = 50
            .MinCol = Our_Range.StartCol
            .MinRow = Our_Range.StartRow
            .MaxRow = Our_Range.EndRow
            .MaxCol = Our_Range.EndCol
            .SetActiveCell(.MinRow, .MinCol)
            .ShowActiveCell()
            .SetSelection(.MinRow, .MinCol, .MinRow, .MinCol)
            Our_Value = GetSetting(sVersion, "Preferences", "CoverScale", "None")
            If Our_Value = "None" Then
                Call SetViewInF1Book1(.MinCol, .MaxCol)
                Our_Value = CStr(.ViewScale)
            Else
                .ViewScale = CShort(Our_Value)
            End If

            .ScrollToLastRC = False
            ' Protection is switched on last, after all limits and the scale are applied, just
            ' before repainting.
            .EnableProtection = True
            .Repaint = True
            .Focus()
            .Selection = "$a$1"

        End With
    End Sub

End Module
