' Stand-in for the spreadsheet ActiveX control the program was built on (AxVCF150.AxF1Book) and its
' type library (VCF150). It holds a real workbook: cells with a value text, a lock flag, a number
' format and a top-border flag, defined names over ranges, a title and the print header and footer.
' It reads and writes that workbook in the text format of the *.kbs rules files, shows the view range
' as a grid of cell texts and hands printed pages to the printer stand-in (Printer.vb). It keeps and
' shows values; it evaluates no formulas.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace VCF150

    Public Enum F1ShowTabsConstants
        F1TabsOff = 0
    End Enum

    Public Enum F1ClearTypeConstants
        F1ClearValues = 3
    End Enum

    Public Enum F1BorderConstants
        F1BorderTop = 2
    End Enum

    Public Enum F1BorderStyleConstants
        F1BorderStyleNone = 0
        F1BorderStyleThin = 1
    End Enum

    ''' <summary>A block of cells, rows and columns 1-based.</summary>
    Public Class F1RangeRef
        Public ReadOnly Property StartRow As Integer
        Public ReadOnly Property StartCol As Integer
        Public ReadOnly Property EndRow As Integer
        Public ReadOnly Property EndCol As Integer

        Friend Sub New(nRow1 As Integer, nCol1 As Integer, nRow2 As Integer, nCol2 As Integer)
            StartRow = nRow1 : StartCol = nCol1 : EndRow = nRow2 : EndCol = nCol2
        End Sub
    End Class

    ''' <summary>A cell format to apply with SetCellFormat; only the borders set on it are applied.</summary>
    Public Class F1CellFormat
        Friend ReadOnly Borders As New Dictionary(Of F1BorderConstants, F1BorderStyleConstants)

        Friend Sub New()
        End Sub

        Public Property BorderStyle(nBorder As F1BorderConstants) As F1BorderStyleConstants
            Get
                Dim nStyle As F1BorderStyleConstants
                Borders.TryGetValue(nBorder, nStyle)
                Return nStyle
            End Get
            Set(value As F1BorderStyleConstants)
                Borders(nBorder) = value
            End Set
        End Property
    End Class

End Namespace

Namespace AxVCF150

    ''' <summary>One cell. A cell never written is empty and locked.</summary>
    Friend Class F1Cell
        Public Value As String = ""
        Public Locked As Boolean = True
        Public NumberFormat As String = ""
        Public TopBorder As Boolean
    End Class

    ''' <summary>The data of a workbook (sheet 1). Books attached to it share this one object.</summary>
    Friend Class F1Workbook
        ''' <summary>Workbooks by Title, for Attach.</summary>
        Public Shared ReadOnly Registered As New Dictionary(Of String, F1Workbook)(StringComparer.OrdinalIgnoreCase)

        Public Title As String = ""
        Public PrintHeader As String = ""
        Public PrintFooter As String = ""
        Public Modified As Boolean
        Public Cells As New Dictionary(Of Point, F1Cell) ' the key is (column, row)
        Public Names As New List(Of String)
        Public Refs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public Event Changed As EventHandler

        Public Function Cell(nRow As Integer, nCol As Integer, Optional bCreate As Boolean = False) As F1Cell
            Dim oCell As F1Cell = Nothing
            If Not Cells.TryGetValue(New Point(nCol, nRow), oCell) AndAlso bCreate Then
                oCell = New F1Cell()
                Cells.Add(New Point(nCol, nRow), oCell)
            End If
            Return oCell
        End Function

        Public Sub Register()
            Registered(Title) = Me
        End Sub

        ''' <summary>Takes the whole content of another workbook (a file just read), so every attached book sees it.</summary>
        Public Sub TakeFrom(oOther As F1Workbook)
            Title = oOther.Title : PrintHeader = oOther.PrintHeader : PrintFooter = oOther.PrintFooter
            Cells = oOther.Cells : Names = oOther.Names : Refs = oOther.Refs
        End Sub

        Public Sub Change(Optional bModified As Boolean = True)
            Modified = bModified
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The workbook control: the data of an F1Workbook, a selection with an active cell, and a view.</summary>
    Public Class AxF1Book
        Inherits Control
        Implements ISupportInitialize

        Private Const RowHeight As Integer = 17
        Private Const DefaultColWidth As Integer = 80
        Private Const HeadingWidth As Integer = 40
        ' The program writes its books with file type 5; this stand-in reads and writes only that type.
        Private Const BookFileType As Short = 5

        Private Const ErrBadReference As Integer = 20001
        Private Const ErrUnknownName As Integer = 20002
        Private Const ErrUnknownTitle As Integer = 20003
        Private Const ErrBadFile As Integer = 20004

        Private Shared ReadOnly ErrorTexts As New Dictionary(Of Integer, String) From {
            {ErrBadReference, "Invalid cell reference"}, {ErrUnknownName, "Unknown defined name"},
            {ErrUnknownTitle, "No workbook has this title"}, {ErrBadFile, "Not a workbook file"}}
        Private Shared ReadOnly RefPattern As New Regex("^\$?([A-Z]{1,3})\$?([1-9][0-9]*)(?::\$?([A-Z]{1,3})\$?([1-9][0-9]*))?$", RegexOptions.IgnoreCase)

        Private mBook As F1Workbook
        Private mRow1 As Integer = 1, mCol1 As Integer = 1, mRow2 As Integer = 1, mCol2 As Integer = 1
        Private mRow As Integer = 1, mCol As Integer = 1
        Private mTopRow As Integer = 1, mLeftCol As Integer = 1
        Private mViewScale As Short = 100
        Private mRepaint As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            UseBook(New F1Workbook())
        End Sub

        Public Property OcxState As AxHost.State
        Public Property PrintArea As String = ""
        Public Property EnableProtection As Boolean
        Public Property DoSelChange As Boolean = True
        Public Property ScrollToLastRC As Boolean
        Public Property ShowEditBar As Boolean
        Public Property ShowTabs As VCF150.F1ShowTabsConstants
        Public Property ShowGridLines As Boolean = True
        Public Property ShowColHeading As Boolean = True
        Public Property ShowRowHeading As Boolean = True
        Public Property Sheet As Integer = 1
        Public Property MinRow As Integer = 1
        Public Property MinCol As Integer = 1
        Public Property MaxRow As Integer = 600
        Public Property MaxCol As Integer = 50

        Public Property Title As String
            Get
                Return mBook.Title
            End Get
            Set(value As String)
                mBook.Title = value
                mBook.Register()
            End Set
        End Property

        Public Property Modified As Boolean
            Get
                Return mBook.Modified
            End Get
            Set(value As Boolean)
                mBook.Modified = value
            End Set
        End Property

        Public Property PrintHeader As String
            Get
                Return mBook.PrintHeader
            End Get
            Set(value As String)
                mBook.PrintHeader = value
            End Set
        End Property

        Public Property PrintFooter As String
            Get
                Return mBook.PrintFooter
            End Get
            Set(value As String)
                mBook.PrintFooter = value
            End Set
        End Property

        ''' <summary>Zoom in percent. The view is redrawn at once.</summary>
        Public Property ViewScale As Short
            Get
                Return mViewScale
            End Get
            Set(value As Short)
                mViewScale = value
                Redraw()
            End Set
        End Property

        ''' <summary>False stops all drawing; True draws the view again.</summary>
        Public Property Repaint As Boolean
            Get
                Return mRepaint
            End Get
            Set(value As Boolean)
                mRepaint = value
                Redraw()
            End Set
        End Property

        ''' <summary>Width of a column in pixels at 100 %. The file format carries no widths, so every column has the default.</summary>
        Public ReadOnly Property ColWidth(nCol As Integer) As Integer
            Get
                Return DefaultColWidth
            End Get
        End Property

        '---- names and selection ----

        Public ReadOnly Property DefinedNameCount As Integer
            Get
                Return mBook.Names.Count
            End Get
        End Property

        ''' <summary>The name (not its reference) of the nName-th defined name, 1-based.</summary>
        Public ReadOnly Property DefinedNameByIndex(nName As Integer) As String
            Get
                Return mBook.Names(nName - 1)
            End Get
        End Property

        ''' <summary>The reference of a defined name, like $A$1 or $B$3:$F$40. An unknown name raises error 20002.</summary>
        Public Function DefinedName(Name As String) As String
            If Not mBook.Refs.ContainsKey(Name) Then Fail(ErrUnknownName, Name)
            Return mBook.Refs(Name)
        End Function

        Public Function get_DefinedName(Name As String) As String
            Return DefinedName(Name)
        End Function

        ''' <summary>Selects a defined name or an A1 reference; its top-left cell becomes the active cell.</summary>
        Public WriteOnly Property Selection As String
            Set(value As String)
                Dim nRange() As Integer = Resolve(value)
                SetSelection(nRange(0), nRange(1), nRange(2), nRange(3))
            End Set
        End Property

        Public ReadOnly Property SelectionEx As VCF150.F1RangeRef
            Get
                Return New VCF150.F1RangeRef(mRow1, mCol1, mRow2, mCol2)
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return mRow
            End Get
        End Property

        Public ReadOnly Property Col As Integer
            Get
                Return mCol
            End Get
        End Property

        Public Sub SetSelection(nRow1 As Integer, nCol1 As Integer, nRow2 As Integer, nCol2 As Integer)
            mRow1 = Math.Min(nRow1, nRow2) : mCol1 = Math.Min(nCol1, nCol2)
            mRow2 = Math.Max(nRow1, nRow2) : mCol2 = Math.Max(nCol1, nCol2)
            mRow = mRow1 : mCol = mCol1
        End Sub

        ''' <summary>Moves the active cell; a cell outside the selection becomes the whole selection.</summary>
        Public Sub SetActiveCell(nRow As Integer, nCol As Integer)
            If nRow < mRow1 OrElse nRow > mRow2 OrElse nCol < mCol1 OrElse nCol > mCol2 Then
                SetSelection(nRow, nCol, nRow, nCol)
            End If
            mRow = nRow : mCol = nCol
        End Sub

        ''' <summary>Scrolls the view so that the active cell is shown.</summary>
        Public Sub ShowActiveCell()
            Dim nTop As Integer = FirstRow(), nLeft As Integer = FirstCol()
            If mRow < nTop OrElse mRow > LastShown(nTop, False) Then mTopRow = mRow
            If mCol < nLeft OrElse mCol > LastShown(nLeft, True) Then mLeftCol = mCol
            Redraw()
        End Sub

        '---- cell values ----

        ''' <summary>The text of the active cell.</summary>
        Public Property CtlText As String
            Get
                Return ActiveValue()
            End Get
            Set(value As String)
                SetValue(value)
            End Set
        End Property

        ''' <summary>The entry of the active cell. A number assigned is kept as its invariant text.</summary>
        Public Property Entry As Object
            Get
                Return ActiveValue()
            End Get
            Set(value As Object)
                SetValue(Convert.ToString(value, CultureInfo.InvariantCulture))
            End Set
        End Property

        ''' <summary>Val of the active cell: 0 when it does not start with a number.</summary>
        Public ReadOnly Property Number As Double
            Get
                Return Val(ActiveValue())
            End Get
        End Property

        Public Sub GetProtection(ByRef pLocked As Boolean, ByRef pHidden As Boolean)
            Dim oCell As F1Cell = mBook.Cell(mRow, mCol)
            pLocked = oCell Is Nothing OrElse oCell.Locked
            pHidden = False
        End Sub

        ''' <summary>Empties the values of a block; locks and formats stay.</summary>
        Public Sub ClearRange(nRow1 As Integer, nCol1 As Integer, nRow2 As Integer, nCol2 As Integer, ClearType As VCF150.F1ClearTypeConstants)
            For Each oKey As Point In mBook.Cells.Keys
                If oKey.Y >= Math.Min(nRow1, nRow2) AndAlso oKey.Y <= Math.Max(nRow1, nRow2) AndAlso oKey.X >= Math.Min(nCol1, nCol2) AndAlso oKey.X <= Math.Max(nCol1, nCol2) Then
                    mBook.Cells(oKey).Value = ""
                End If
            Next
            mBook.Change()
        End Sub

        Public Sub EditClear(ClearType As VCF150.F1ClearTypeConstants)
            ClearRange(mRow1, mCol1, mRow2, mCol2, ClearType)
        End Sub

        ''' <summary>There are no formulas to evaluate; the view is drawn again.</summary>
        Public Sub Recalc()
            Redraw()
        End Sub

        Public Function CreateNewCellFormat() As VCF150.F1CellFormat
            Return New VCF150.F1CellFormat()
        End Function

        ''' <summary>Applies the borders set on the format to every cell of the selection.</summary>
        Public Sub SetCellFormat(CellFormat As VCF150.F1CellFormat)
            Dim nStyle As VCF150.F1BorderStyleConstants
            If Not CellFormat.Borders.TryGetValue(VCF150.F1BorderConstants.F1BorderTop, nStyle) Then Return
            For nRow As Integer = mRow1 To mRow2
                For nCol As Integer = mCol1 To mCol2
                    mBook.Cell(nRow, nCol, True).TopBorder = nStyle <> VCF150.F1BorderStyleConstants.F1BorderStyleNone
                Next
            Next
            mBook.Change()
        End Sub

        Public Function ErrorNumberToText(nError As Integer) As String
            Dim sText As String = Nothing
            Return If(ErrorTexts.TryGetValue(nError, sText), sText, "Workbook error " & nError)
        End Function

        '---- workbooks and files ----

        ''' <summary>This book shows and shares the workbook of the book whose Title is Title.</summary>
        Public Sub Attach(Title As String)
            If Not F1Workbook.Registered.ContainsKey(Title) Then Fail(ErrUnknownTitle, Title)
            UseBook(F1Workbook.Registered(Title))
        End Sub

        ''' <summary>Reads a workbook file into this workbook (and so into every book attached to it).</summary>
        Public Sub Read(pPathName As String, ByRef pFileType As Short)
            Dim oBook As New F1Workbook()
            Dim bHeader As Boolean = False
            For Each sLine As String In IO.File.ReadAllLines(pPathName, System.Text.Encoding.UTF8)
                If sLine = "" OrElse sLine.StartsWith("#") Then Continue For
                ' Tabs added at the end give every record five fields, even when trailing empty ones were cut.
                Dim sField() As String = Array.ConvertAll((sLine & New String(CChar(vbTab), 4)).Split(CChar(vbTab)), AddressOf Unescape)
                If Not bHeader Then
                    If sField(0) <> "F1BOOK" Then Fail(ErrBadFile, pPathName)
                    bHeader = True
                    Continue For
                End If
                Select Case sField(0)
                    Case "TITLE" : oBook.Title = sField(1)
                    Case "HEADER" : oBook.PrintHeader = sField(1)
                    Case "FOOTER" : oBook.PrintFooter = sField(1)
                    Case "NAME"
                        If Not oBook.Refs.ContainsKey(sField(1)) Then oBook.Names.Add(sField(1))
                        oBook.Refs(sField(1)) = sField(2)
                    Case "CELL"
                        Dim nRange() As Integer = ParseRange(sField(1))
                        Dim oCell As F1Cell = oBook.Cell(nRange(0), nRange(1), True)
                        oCell.Locked = sField(2) <> "U"
                        oCell.NumberFormat = sField(3)
                        oCell.Value = sField(4)
                    Case Else : Fail(ErrBadFile, pPathName & ": " & sField(0))
                End Select
            Next
            If Not bHeader Then Fail(ErrBadFile, pPathName)
            mBook.TakeFrom(oBook)
            mBook.Register()
            pFileType = BookFileType
            SetSelection(1, 1, 1, 1)
            mBook.Change(False)
        End Sub

        ''' <summary>Writes the workbook as a text file; every cell that is not empty and locked is listed.</summary>
        Public Sub Write(pPathName As String, FileType As Integer)
            Dim sLines As New List(Of String) From {"F1BOOK" & vbTab & "1"}
            sLines.Add(Record("TITLE", mBook.Title))
            sLines.Add(Record("HEADER", mBook.PrintHeader))
            sLines.Add(Record("FOOTER", mBook.PrintFooter))
            For Each sName As String In mBook.Names
                sLines.Add(Record("NAME", sName, mBook.Refs(sName)))
            Next
            Dim oKeys As New List(Of Point)(mBook.Cells.Keys)
            oKeys.Sort(Function(a, b) If(a.Y = b.Y, a.X.CompareTo(b.X), a.Y.CompareTo(b.Y)))
            For Each oKey As Point In oKeys
                Dim oCell As F1Cell = mBook.Cells(oKey)
                If oCell.Value <> "" OrElse Not oCell.Locked OrElse oCell.NumberFormat <> "" Then
                    sLines.Add(Record("CELL", ColName(oKey.X) & oKey.Y, If(oCell.Locked, "L", "U"), oCell.NumberFormat, oCell.Value))
                End If
            Next
            IO.File.WriteAllLines(pPathName, sLines, New System.Text.UTF8Encoding(False))
        End Sub

        '---- printing ----

        ''' <summary>Prints each range of PrintArea (or the used cells) as one page: header, the cell texts row by row, footer.
        ''' There is no printer dialog: the printer stand-in has none.</summary>
        Public Sub FilePrint(bShowDialog As Boolean)
            Dim sAreas As String = PrintArea
            If sAreas = "" Then sAreas = "A1:" & ColName(Math.Max(1, UsedExtent(True))) & Math.Max(1, UsedExtent(False))
            Dim sPages As New List(Of String)
            For Each sArea As String In sAreas.Split(";"c)
                Dim nRange() As Integer = Resolve(sArea)
                Dim sLines As New List(Of String)
                If mBook.PrintHeader <> "" Then sLines.Add(mBook.PrintHeader)
                For nRow As Integer = nRange(0) To nRange(2)
                    Dim sTexts As New List(Of String)
                    For nCol As Integer = nRange(1) To nRange(3)
                        sTexts.Add(ShownText(mBook.Cell(nRow, nCol)))
                    Next
                    Dim sRowText As String = String.Join(vbTab, sTexts).TrimEnd(CChar(vbTab))
                    If sRowText <> "" Then sLines.Add(sRowText)
                Next
                If mBook.PrintFooter <> "" Then sLines.Add(mBook.PrintFooter)
                sPages.Add(String.Join(Environment.NewLine, sLines))
            Next
            PrinterStandIn.PrintPages(mBook.Title, sPages)
        End Sub

        '---- view ----

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not mRepaint Then Return
            Dim k As Single = Math.Max(CInt(mViewScale), 1) / 100.0F
            Dim nHeight As Integer = Math.Max(1, CInt(RowHeight * k))
            Dim g As Graphics = e.Graphics
            g.Clear(Color.White)
            ' The visible columns: number, left edge, width.
            Dim oCols As New List(Of Integer())
            Dim x As Integer = If(ShowRowHeading, CInt(HeadingWidth * k), 0)
            Dim nCol As Integer = FirstCol()
            Do While nCol <= MaxCol AndAlso x < ClientSize.Width
                oCols.Add({nCol, x, Math.Max(1, CInt(ColWidth(nCol) * k))})
                x += oCols(oCols.Count - 1)(2) : nCol += 1
            Loop
            Using oFont As New Font(Font.FontFamily, Font.Size * k), oGrid As New Pen(Color.LightGray),
                  oLeft As New StringFormat(StringFormatFlags.NoWrap) With {.LineAlignment = StringAlignment.Center},
                  oRight As New StringFormat(StringFormatFlags.NoWrap) With {.LineAlignment = StringAlignment.Center, .Alignment = StringAlignment.Far},
                  oCenter As New StringFormat(StringFormatFlags.NoWrap) With {.LineAlignment = StringAlignment.Center, .Alignment = StringAlignment.Center}
                Dim y As Integer = 0
                If ShowColHeading Then
                    For Each c As Integer() In oCols
                        DrawHeading(g, oFont, oGrid, oCenter, ColName(c(0)), New Rectangle(c(1), 0, c(2), nHeight))
                    Next
                    y = nHeight
                End If
                Dim nRow As Integer = FirstRow()
                Do While nRow <= MaxRow AndAlso y < ClientSize.Height
                    If ShowRowHeading Then DrawHeading(g, oFont, oGrid, oCenter, CStr(nRow), New Rectangle(0, y, CInt(HeadingWidth * k), nHeight))
                    For Each c As Integer() In oCols
                        Dim oRect As New Rectangle(c(1), y, c(2), nHeight)
                        If ShowGridLines Then g.DrawRectangle(oGrid, oRect)
                        Dim oCell As F1Cell = mBook.Cell(nRow, c(0))
                        If oCell Is Nothing Then Continue For
                        If oCell.TopBorder Then g.DrawLine(Pens.Black, oRect.Left, y, oRect.Right, y)
                        Dim d As Double
                        Dim bNumber As Boolean = Double.TryParse(oCell.Value, NumberStyles.Float, CultureInfo.InvariantCulture, d)
                        ' Text runs on over the empty cells to its right, as in a spreadsheet.
                        Dim oText As Rectangle = oRect
                        Dim nNext As Integer = c(0) + 1
                        Do While Not bNumber AndAlso nNext <= MaxCol AndAlso ShownText(mBook.Cell(nRow, nNext)) = "" AndAlso oText.Right < ClientSize.Width
                            oText.Width += CInt(ColWidth(nNext) * k) : nNext += 1
                        Loop
                        g.DrawString(ShownText(oCell), oFont, Brushes.Black, oText, If(bNumber, oRight, oLeft))
                    Next
                    y += nHeight : nRow += 1
                Loop
            End Using
        End Sub

        ''' <summary>The wheel scrolls the rows between MinRow and MaxRow.</summary>
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            mTopRow = Math.Min(Math.Max(FirstRow() - Math.Sign(e.Delta) * 3, MinRow), MaxRow)
            Redraw()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub

        '---- helpers ----

        Private Sub UseBook(oBook As F1Workbook)
            If mBook IsNot Nothing Then RemoveHandler mBook.Changed, AddressOf BookChanged
            mBook = oBook
            AddHandler mBook.Changed, AddressOf BookChanged
            Redraw()
        End Sub

        Private Sub BookChanged(sender As Object, e As EventArgs)
            Redraw()
        End Sub

        Private Sub Redraw()
            If mRepaint Then Invalidate()
        End Sub

        Private Function ActiveValue() As String
            Dim oCell As F1Cell = mBook.Cell(mRow, mCol)
            Return If(oCell Is Nothing, "", oCell.Value)
        End Function

        Private Sub SetValue(sValue As String)
            mBook.Cell(mRow, mCol, True).Value = If(sValue, "")
            mBook.Change()
        End Sub

        Private Function FirstRow() As Integer
            Return Math.Min(Math.Max(mTopRow, MinRow), MaxRow)
        End Function

        Private Function FirstCol() As Integer
            Return Math.Min(Math.Max(mLeftCol, MinCol), MaxCol)
        End Function

        ''' <summary>The last row (or column) that fits wholly in the control when the view starts at nFirst.</summary>
        Private Function LastShown(nFirst As Integer, bCols As Boolean) As Integer
            Dim k As Double = Math.Max(CInt(mViewScale), 1) / 100.0
            Dim nUsed As Double = If(bCols, If(ShowRowHeading, HeadingWidth * k, 0), If(ShowColHeading, RowHeight * k, 0))
            Dim nLast As Integer = nFirst - 1
            Do
                nUsed += If(bCols, ColWidth(nLast + 1), RowHeight) * k
                If nUsed > If(bCols, ClientSize.Width, ClientSize.Height) Then Exit Do
                nLast += 1
            Loop
            Return Math.Max(nFirst, nLast)
        End Function

        Private Sub DrawHeading(g As Graphics, oFont As Font, oGrid As Pen, oCenter As StringFormat, sText As String, oRect As Rectangle)
            g.FillRectangle(SystemBrushes.Control, oRect)
            g.DrawRectangle(oGrid, oRect)
            g.DrawString(sText, oFont, Brushes.Black, oRect, oCenter)
        End Sub

        ''' <summary>The highest used row (or column) of the workbook, 0 when it is empty.</summary>
        Private Function UsedExtent(bCols As Boolean) As Integer
            Dim nMax As Integer = 0
            For Each oKey As Point In mBook.Cells.Keys
                If mBook.Cells(oKey).Value <> "" Then nMax = Math.Max(nMax, If(bCols, oKey.X, oKey.Y))
            Next
            Return nMax
        End Function

        ''' <summary>A defined name or an A1 reference as {row1, col1, row2, col2}.</summary>
        Private Function Resolve(sRef As String) As Integer()
            Dim sTarget As String = Nothing
            If mBook.Refs.TryGetValue(Trim(sRef), sTarget) Then Return ParseRange(sTarget)
            Return ParseRange(sRef)
        End Function

        Private Shared Function ParseRange(sRef As String) As Integer()
            Dim m As Match = RefPattern.Match(Trim(sRef))
            If Not m.Success Then Fail(ErrBadReference, sRef)
            Dim nRow1 As Integer = CInt(m.Groups(2).Value), nCol1 As Integer = ColNumber(m.Groups(1).Value)
            Dim nRow2 As Integer = nRow1, nCol2 As Integer = nCol1
            If m.Groups(3).Success Then nRow2 = CInt(m.Groups(4).Value) : nCol2 = ColNumber(m.Groups(3).Value)
            Return {Math.Min(nRow1, nRow2), Math.Min(nCol1, nCol2), Math.Max(nRow1, nRow2), Math.Max(nCol1, nCol2)}
        End Function

        Private Shared Function ColNumber(sLetters As String) As Integer
            Dim nCol As Integer = 0
            For Each ch As Char In sLetters.ToUpperInvariant()
                nCol = nCol * 26 + (AscW(ch) - 64)
            Next
            Return nCol
        End Function

        Private Shared Function ColName(nCol As Integer) As String
            Dim sName As String = ""
            Do While nCol > 0
                sName = ChrW(65 + (nCol - 1) Mod 26) & sName
                nCol = (nCol - 1) \ 26
            Loop
            Return sName
        End Function

        ''' <summary>The text a cell shows: a number with a number format is formatted, anything else is its value.</summary>
        Private Shared Function ShownText(oCell As F1Cell) As String
            If oCell Is Nothing Then Return ""
            Dim d As Double
            If oCell.NumberFormat <> "" AndAlso Double.TryParse(oCell.Value, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                Return Format(d, oCell.NumberFormat)
            End If
            Return oCell.Value
        End Function

        Private Shared Function Record(ParamArray sFields() As String) As String
            Return String.Join(vbTab, Array.ConvertAll(sFields, AddressOf Escape))
        End Function

        Private Shared Function Escape(sText As String) As String
            Return If(sText, "").Replace("\", "\\").Replace(vbTab, "\t").Replace(vbLf, "\n").Replace(vbCr, "\r")
        End Function

        Private Shared Function Unescape(sText As String) As String
            Dim sb As New System.Text.StringBuilder()
            Dim i As Integer = 0
            Do While i < sText.Length
                If sText(i) = "\"c AndAlso i + 1 < sText.Length Then
                    i += 1
                    Select Case sText(i)
                        Case "t"c : sb.Append(vbTab)
                        Case "n"c : sb.Append(vbLf)
                        Case "r"c : sb.Append(vbCr)
                        Case Else : sb.Append(sText(i))
                    End Select
                Else
                    sb.Append(sText(i))
                End If
                i += 1
            Loop
            Return sb.ToString()
        End Function

        ''' <summary>Raises a workbook error; the caller's On Error handler sees Err.Number = nError.</summary>
        Private Shared Sub Fail(nError As Integer, sWhat As String)
            Err.Raise(nError, "AxF1Book", ErrorTexts(nError) & ": " & sWhat)
        End Sub

    End Class

End Namespace
