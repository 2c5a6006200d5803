' Stand-in for the FarPoint Spread (ADO) ActiveX grid and its interop wrapper
' (AxFPSpreadADO.AxfpSpread, its _DSpreadEvents_* event types, and the FPSpreadADO constants).
' It is a DataGridView addressed the Spread way: cells by Row/Col (1-based, row 0 = column
' headers, -1 = every row or column), column widths in pixels.
Namespace FPSpreadADO

    Public Enum OperationModeConstants
        OperationModeRow = 2
    End Enum

    Public Enum UserColActionConstants
        UserColActionSort = 1
    End Enum

End Namespace

Namespace AxFPSpreadADO

    Public Class _DSpreadEvents_ColWidthChangeEvent
        Public col1 As Integer
        Public Sub New(ByVal col1 As Integer)
            Me.col1 = col1
        End Sub
    End Class

    Public Class _DSpreadEvents_DblClickEvent : End Class

    Public Delegate Sub _DSpreadEvents_ColWidthChangeEventHandler(ByVal sender As Object, ByVal e As _DSpreadEvents_ColWidthChangeEvent)
    Public Delegate Sub _DSpreadEvents_DblClickEventHandler(ByVal sender As Object, ByVal e As _DSpreadEvents_DblClickEvent)

    Public Class AxfpSpread
        Inherits DataGridView

        ''' <summary>Raised when the user resizes a column; col1 is its 1-based number.</summary>
        Public Event ColWidthChange As _DSpreadEvents_ColWidthChangeEventHandler
        Public Event DblClick As _DSpreadEvents_DblClickEventHandler

        ' The width of a new column, as DataGridView gives it.
        Private Const DefaultColWidth As Integer = 100

        Private mMaxRows As Integer
        Private mOperationMode As FPSpreadADO.OperationModeConstants
        Private mUserColAction As FPSpreadADO.UserColActionConstants
        ' Locked cells as (col, row); -1 stands for every column or row.
        Private ReadOnly mLocks As New HashSet(Of Point)
        ' True while the program sets a width, so only the user's resizing raises ColWidthChange.
        Private mSettingWidth As Boolean

        Public Property OcxState As AxHost.State
        ''' <summary>The cell that Text and Lock address (1-based; row 0 is the header row).</summary>
        Public Property Row As Integer
        Public Property Col As Integer
        ''' <summary>Locked cells are read-only while Protect is True.</summary>
        Public Property Protect As Boolean
        ''' <summary>Columns shown when the grid sizes itself; this grid keeps its designed size.</summary>
        Public Property VisibleCols As Integer

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
        End Sub

        Public Property MaxRows As Integer
            Get
                Return mMaxRows
            End Get
            Set(ByVal value As Integer)
                mMaxRows = value
                RowCount = If(ColumnCount > 0, mMaxRows, 0)
            End Set
        End Property

        Public Property MaxCols As Integer
            Get
                Return ColumnCount
            End Get
            Set(ByVal value As Integer)
                ColumnCount = value
                RowCount = If(ColumnCount > 0, mMaxRows, 0)
            End Set
        End Property

        ''' <summary>The text of the cell at Row/Col; at row 0 the column's header.</summary>
        Public Shadows Property Text As String
            Get
                If Row = 0 Then Return Columns(Col - 1).HeaderText
                Return CStr(Rows(Row - 1).Cells(Col - 1).Value)
            End Get
            Set(ByVal value As String)
                If Row = 0 Then
                    Columns(Col - 1).HeaderText = value
                Else
                    Rows(Row - 1).Cells(Col - 1).Value = value
                End If
            End Set
        End Property

        ''' <summary>The 1-based row of the current cell, 0 when there is none.</summary>
        Public ReadOnly Property ActiveRow As Integer
            Get
                Return If(CurrentCell Is Nothing, 0, CurrentCell.RowIndex + 1)
            End Get
        End Property

        ''' <summary>Locks or unlocks the cell, column (Row = -1) or row (Col = -1) at Row/Col.</summary>
        Public Property Lock As Boolean
            Get
                Return IsLocked(Row, Col)
            End Get
            Set(ByVal value As Boolean)
                If value Then mLocks.Add(New Point(Col, Row)) Else mLocks.Remove(New Point(Col, Row))
            End Set
        End Property

        Private Function IsLocked(ByVal r As Integer, ByVal c As Integer) As Boolean
            Return mLocks.Contains(New Point(c, r)) OrElse mLocks.Contains(New Point(c, -1)) OrElse mLocks.Contains(New Point(-1, r)) OrElse mLocks.Contains(New Point(-1, -1))
        End Function

        ''' <summary>Row mode selects whole rows, one at a time.</summary>
        Public Property OperationMode As FPSpreadADO.OperationModeConstants
            Get
                Return mOperationMode
            End Get
            Set(ByVal value As FPSpreadADO.OperationModeConstants)
                mOperationMode = value
                MultiSelect = value <> FPSpreadADO.OperationModeConstants.OperationModeRow
                SelectionMode = If(value = FPSpreadADO.OperationModeConstants.OperationModeRow, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
            End Set
        End Property

        ''' <summary>With the sort action a click on a column header sorts the rows by that column.</summary>
        Public Property UserColAction As FPSpreadADO.UserColActionConstants
            Get
                Return mUserColAction
            End Get
            Set(ByVal value As FPSpreadADO.UserColActionConstants)
                mUserColAction = value
                For Each column As DataGridViewColumn In Columns
                    column.SortMode = ColumnSortMode()
                Next
            End Set
        End Property

        ' Without the sort action the headers still show a sort indicator, but clicks do not sort.
        Private Function ColumnSortMode() As DataGridViewColumnSortMode
            Return If(mUserColAction = FPSpreadADO.UserColActionConstants.UserColActionSort, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.Programmatic)
        End Function

        ''' <summary>Width in pixels of a 1-based column; a column beyond MaxCols has the default width.</summary>
        Public Function ColWidth(ByVal col As Integer) As Single
            Return get_ColWidth(col)
        End Function

        Public Function get_ColWidth(ByVal col As Integer) As Single
            If col < 1 OrElse col > ColumnCount Then Return DefaultColWidth
            Return Columns(col - 1).Width
        End Function

        ''' <summary>Sets a column's width; a column beyond MaxCols is not there to size.</summary>
        Public Sub set_ColWidth(ByVal col As Integer, ByVal width As Single)
            If col < 1 OrElse col > ColumnCount Then Exit Sub
            mSettingWidth = True
            Columns(col - 1).Width = CInt(width)
            mSettingWidth = False
        End Sub

        ''' <summary>The header's sort indicator: 0 none, 1 ascending, 2 descending.</summary>
        Public Sub set_ColUserSortIndicator(ByVal col As Integer, ByVal indicator As Integer)
            If col < 1 OrElse col > ColumnCount Then Exit Sub
            Columns(col - 1).HeaderCell.SortGlyphDirection = CType(indicator, SortOrder)
        End Sub

        Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
            e.Column.SortMode = ColumnSortMode()
            MyBase.OnColumnAdded(e)
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If Not mSettingWidth Then RaiseEvent ColWidthChange(Me, New _DSpreadEvents_ColWidthChangeEvent(e.Column.Index + 1))
        End Sub

        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            If Protect AndAlso IsLocked(e.RowIndex + 1, e.ColumnIndex + 1) Then e.Cancel = True
            MyBase.OnCellBeginEdit(e)
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            RaiseEvent DblClick(Me, New _DSpreadEvents_DblClickEvent())
        End Sub

    End Class

End Namespace
