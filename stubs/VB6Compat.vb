' Stand-in for the members of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility,
' namespace Microsoft.VisualBasic.Compatibility.VB6) that the program uses. Mono has no such
' assembly, so the program compiles and runs against this one: VB6 Format, twips/pixel
' conversion, SetItemString, and the control arrays the upgrade made of VB6 control arrays.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ''' <summary>
        ''' Formats like VB6 Format. A number (or numeric text) takes a named format (General Number,
        ''' Currency, Fixed, Standard, Percent) or a numeric pattern such as "#,##0.00";
        ''' a date (or date text) takes VB6 date tokens (d dd ddd dddd m mm mmm mmmm y yy yyyy h hh
        ''' n nn s ss AM/PM, where m or mm after h or hh is minutes). Anything else is returned as
        ''' its text.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Expression Is Nothing OrElse IsDBNull(Expression) Then Return ""
            If Style = "" Then Return CStr(Expression)
            If TypeOf Expression Is Date Then Return FormatDate(CDate(Expression), Style)
            If IsNumeric(Expression) Then Return FormatNumber(CDbl(Expression), Style)
            If TypeOf Expression Is String AndAlso IsDate(Expression) Then Return FormatDate(CDate(Expression), Style)
            Return CStr(Expression)
        End Function

        Private Function FormatNumber(ByVal value As Double, ByVal style As String) As String
            Select Case style.ToLowerInvariant()
                Case "general number" : Return CStr(value)
                Case "currency" : style = "C"
                Case "fixed" : style = "0.00"
                Case "standard" : style = "#,##0.00"
                Case "percent" : style = "0.00%"
            End Select
            Return Strings.Format(value, style)
        End Function

        Private Function FormatDate(ByVal d As Date, ByVal style As String) As String
            Dim names As System.Globalization.DateTimeFormatInfo = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            Dim twelveHour As Boolean = style.IndexOf("am/pm", StringComparison.OrdinalIgnoreCase) >= 0
            Dim afterHour As Boolean = False
            Dim result As New System.Text.StringBuilder()
            Dim i As Integer = 0
            Do While i < style.Length
                Dim c As Char = Char.ToLowerInvariant(style(i))
                ' n = length of the run of this letter
                Dim n As Integer = 1
                Do While i + n < style.Length AndAlso Char.ToLowerInvariant(style(i + n)) = c
                    n += 1
                Loop
                Select Case c
                    Case "d"c
                        n = Math.Min(n, 4)
                        result.Append(Choose(n, CStr(d.Day), d.Day.ToString("00"), names.GetAbbreviatedDayName(d.DayOfWeek), names.GetDayName(d.DayOfWeek)))
                    Case "m"c
                        n = Math.Min(n, 4)
                        If afterHour AndAlso n <= 2 Then
                            result.Append(If(n = 1, CStr(d.Minute), d.Minute.ToString("00")))
                        Else
                            result.Append(Choose(n, CStr(d.Month), d.Month.ToString("00"), names.GetAbbreviatedMonthName(d.Month), names.GetMonthName(d.Month)))
                        End If
                    Case "y"c
                        ' yyyy is the year, yy its last two digits, y the day of the year
                        n = If(n >= 4, 4, If(n >= 2, 2, 1))
                        result.Append(If(n = 4, d.Year.ToString("0000"), If(n = 2, (d.Year Mod 100).ToString("00"), CStr(d.DayOfYear))))
                    Case "h"c
                        n = Math.Min(n, 2)
                        Dim hour As Integer = If(twelveHour, (d.Hour + 11) Mod 12 + 1, d.Hour)
                        result.Append(If(n = 1, CStr(hour), hour.ToString("00")))
                    Case "n"c
                        n = Math.Min(n, 2)
                        result.Append(If(n = 1, CStr(d.Minute), d.Minute.ToString("00")))
                    Case "s"c
                        n = Math.Min(n, 2)
                        result.Append(If(n = 1, CStr(d.Second), d.Second.ToString("00")))
                    Case "a"c
                        If String.Compare(style, i, "am/pm", 0, 5, StringComparison.OrdinalIgnoreCase) = 0 Then
                            Dim marker As String = If(d.Hour < 12, "AM", "PM")
                            result.Append(If(Char.IsLower(style(i)), marker.ToLowerInvariant(), marker))
                            n = 5
                        Else
                            result.Append(style(i))
                            n = 1
                        End If
                    Case "\"c
                        ' The next character is shown as it is.
                        If i + 1 < style.Length Then result.Append(style(i + 1))
                        n = 2
                    Case Else
                        result.Append(style(i))
                        n = 1
                End Select
                ' Hours make a following m mean minutes; any other date or time part ends that.
                If "dmyhns".IndexOf(c) >= 0 Then afterHour = (c = "h"c)
                i += n
            Loop
            Return result.ToString()
        End Function

        ''' <summary>Twips (1/1440 inch) per screen pixel across: 15 at 96 dpi.</summary>
        Public Function TwipsPerPixelX() As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return 1440.0F / g.DpiX
            End Using
        End Function

        ''' <summary>Twips (1/1440 inch) per screen pixel down: 15 at 96 dpi.</summary>
        Public Function TwipsPerPixelY() As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return 1440.0F / g.DpiY
            End Using
        End Function

        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * TwipsPerPixelX()
        End Function

        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * TwipsPerPixelY()
        End Function

        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x / TwipsPerPixelX()
        End Function

        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y / TwipsPerPixelY()
        End Function

        ''' <summary>Replaces the text of item index (0-based) of a ComboBox or ListBox.</summary>
        Public Sub SetItemString(ByVal lst As Control, ByVal index As Integer, ByVal item As String)
            If TypeOf lst Is ComboBox Then
                CType(lst, ComboBox).Items(index) = item
            Else
                CType(lst, ListBox).Items(index) = item
            End If
        End Sub

    End Module

    ''' <summary>
    ''' A VB6 control array: controls registered under Short indexes. A control's events are hooked
    ''' (HookUpControlEvents) when it joins the array, or at EndInit when it joins during the
    ''' designer's BeginInit/EndInit, after the form has attached its handlers to the array.
    ''' </summary>
    Public MustInherit Class BaseControlArray
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mItems As New Dictionary(Of Short, Object)
        Private ReadOnly mIndexes As New Dictionary(Of Object, Short)
        Private ReadOnly mPending As New List(Of Object)
        Private mInitializing As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The number of controls in the array.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        ''' <summary>The type of control the array holds.</summary>
        Protected MustOverride Function GetControlInstanceType() As Type

        ''' <summary>Attaches the array's forwarding handlers to a control; the base forwards no events.</summary>
        Protected Overridable Sub HookUpControlEvents(ByVal o As Object)
        End Sub

        Protected Function BaseCanExtend(ByVal target As Object) As Boolean
            Return GetControlInstanceType().IsInstanceOfType(target)
        End Function

        ''' <summary>The control's index, -1 when it is not in the array.</summary>
        Protected Function BaseGetIndex(ByVal o As Object) As Short
            Dim index As Short
            Return If(mIndexes.TryGetValue(o, index), index, CShort(-1))
        End Function

        ''' <summary>Puts the control under index, taking the place of any control there before.</summary>
        Protected Sub BaseSetIndex(ByVal o As Object, ByVal Index As Short, Optional ByVal fIsProperty As Boolean = False)
            Dim isNew As Boolean = Not mIndexes.ContainsKey(o)
            If Not isNew Then mItems.Remove(mIndexes(o))
            If mItems.ContainsKey(Index) Then mIndexes.Remove(mItems(Index))
            mItems(Index) = o
            mIndexes(o) = Index
            If isNew Then
                If mInitializing Then mPending.Add(o) Else HookUpControlEvents(o)
            End If
        End Sub

        Protected Function BaseShouldSerializeIndex(ByVal o As Object) As Boolean
            Return mIndexes.ContainsKey(o)
        End Function

        ''' <summary>Takes the control out of the array.</summary>
        Protected Sub BaseResetIndex(ByVal o As Object)
            If mIndexes.ContainsKey(o) Then
                mItems.Remove(mIndexes(o))
                mIndexes.Remove(o)
            End If
        End Sub

        ''' <summary>The control under index, Nothing when there is none.</summary>
        Protected Function BaseGetItem(ByVal Index As Short) As Object
            Dim o As Object = Nothing
            mItems.TryGetValue(Index, o)
            Return o
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            mInitializing = False
            For Each o As Object In mPending
                HookUpControlEvents(o)
            Next
            mPending.Clear()
        End Sub

    End Class

    ''' <summary>The base of arrays of ActiveX controls.</summary>
    Public MustInherit Class BaseOcxArray
        Inherits BaseControlArray

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

    End Class

    ''' <summary>The members every typed array shares: Index as an extender property and the indexer.</summary>
    Public MustInherit Class ControlArrayOf(Of T As Class)
        Inherits BaseControlArray
        Implements System.ComponentModel.IExtenderProvider

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Function CanExtend(ByVal target As Object) As Boolean Implements System.ComponentModel.IExtenderProvider.CanExtend
            Return BaseCanExtend(target)
        End Function

        Public Function GetIndex(ByVal o As T) As Short
            Return BaseGetIndex(o)
        End Function

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            BaseSetIndex(o, Index)
        End Sub

        Public Function ShouldSerializeIndex(ByVal o As T) As Boolean
            Return BaseShouldSerializeIndex(o)
        End Function

        Public Sub ResetIndex(ByVal o As T)
            BaseResetIndex(o)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return CType(BaseGetItem(Index), T)
            End Get
        End Property

        Protected Overrides Function GetControlInstanceType() As Type
            Return GetType(T)
        End Function

    End Class

    <System.ComponentModel.ProvideProperty("Index", GetType(Label))>
    Public Class LabelArray
        Inherits ControlArrayOf(Of Label)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

    End Class

    <System.ComponentModel.ProvideProperty("Index", GetType(CheckBox))>
    Public Class CheckBoxArray
        Inherits ControlArrayOf(Of CheckBox)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

    End Class

    <System.ComponentModel.ProvideProperty("Index", GetType(TextBox))>
    Public Class TextBoxArray
        Inherits ControlArrayOf(Of TextBox)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

    End Class

    <System.ComponentModel.ProvideProperty("Index", GetType(GroupBox))>
    Public Class GroupBoxArray
        Inherits ControlArrayOf(Of GroupBox)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

    End Class

    ''' <summary>Raises CheckedChanged with the element as sender when any element's check changes.</summary>
    <System.ComponentModel.ProvideProperty("Index", GetType(RadioButton))>
    Public Class RadioButtonArray
        Inherits ControlArrayOf(Of RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpControlEvents(ByVal o As Object)
            AddHandler CType(o, RadioButton).CheckedChanged, AddressOf ForwardCheckedChanged
        End Sub

        Private Sub ForwardCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub

    End Class

    ''' <summary>Raises Click with the element as sender when any element is clicked.</summary>
    <System.ComponentModel.ProvideProperty("Index", GetType(Button))>
    Public Class ButtonArray
        Inherits ControlArrayOf(Of Button)

        Public Event Click As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpControlEvents(ByVal o As Object)
            AddHandler CType(o, Button).Click, AddressOf ForwardClick
        End Sub

        Private Sub ForwardClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

    End Class

    ''' <summary>Raises Click with the element as sender when any menu item is clicked.</summary>
    <System.ComponentModel.ProvideProperty("Index", GetType(ToolStripMenuItem))>
    Public Class ToolStripMenuItemArray
        Inherits ControlArrayOf(Of ToolStripMenuItem)

        Public Event Click As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpControlEvents(ByVal o As Object)
            AddHandler CType(o, ToolStripMenuItem).Click, AddressOf ForwardClick
        End Sub

        Private Sub ForwardClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

    End Class

End Namespace
