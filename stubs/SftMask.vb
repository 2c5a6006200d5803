' Stand-in for the SftMask 7.0 masked-edit ActiveX control and its interop wrapper
' (AxSftMaskLib70.AxSftMask with its _ISftMaskEvents_* event types). It is a plain TextBox: the
' Mask text is kept for the program to read but is not applied to the input, so TextDisplay
' equals Text. Events that come from TextBox activity are raised; the calculator, calendar,
' drop-down, match, OLE drag and up-down events are declared for the program's event forwarding
' but nothing here raises them, because the stand-in has none of those parts.
Namespace AxSftMaskLib70

    Public Delegate Sub _ISftMaskEvents_CalculatorKeyDownEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_CalculatorKeyDownEvent)
    Public Delegate Sub _ISftMaskEvents_CalculatorKeyPressEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_CalculatorKeyPressEvent)
    Public Delegate Sub _ISftMaskEvents_CalculatorKeyUpEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_CalculatorKeyUpEvent)
    Public Delegate Sub _ISftMaskEvents_CalendarKeyDownEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_CalendarKeyDownEvent)
    Public Delegate Sub _ISftMaskEvents_CalendarKeyPressEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_CalendarKeyPressEvent)
    Public Delegate Sub _ISftMaskEvents_CalendarKeyUpEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_CalendarKeyUpEvent)
    Public Delegate Sub _ISftMaskEvents_CustomValidationEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_CustomValidationEvent)
    Public Delegate Sub _ISftMaskEvents_DragStartingEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_DragStartingEvent)
    Public Delegate Sub _ISftMaskEvents_DropDownEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_DropDownEvent)
    Public Delegate Sub _ISftMaskEvents_InputModeUpdateEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_InputModeUpdateEvent)
    Public Delegate Sub _ISftMaskEvents_InvokingCalculatorEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_InvokingCalculatorEvent)
    Public Delegate Sub _ISftMaskEvents_KeyDownEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_KeyDownEvent)
    Public Delegate Sub _ISftMaskEvents_KeyPressEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_KeyPressEvent)
    Public Delegate Sub _ISftMaskEvents_KeyUpEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_KeyUpEvent)
    Public Delegate Sub _ISftMaskEvents_MatchAcceptEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MatchAcceptEvent)
    Public Delegate Sub _ISftMaskEvents_MatchAddCustomItemsEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MatchAddCustomItemsEvent)
    Public Delegate Sub _ISftMaskEvents_MatchCustomEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MatchCustomEvent)
    Public Delegate Sub _ISftMaskEvents_MatchingEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MatchingEvent)
    Public Delegate Sub _ISftMaskEvents_MouseDblClkEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MouseDblClkEvent)
    Public Delegate Sub _ISftMaskEvents_MouseDownEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MouseDownEvent)
    Public Delegate Sub _ISftMaskEvents_MouseMoveEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MouseMoveEvent)
    Public Delegate Sub _ISftMaskEvents_MouseUpEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_MouseUpEvent)
    Public Delegate Sub _ISftMaskEvents_OLECompleteDragEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_OLECompleteDragEvent)
    Public Delegate Sub _ISftMaskEvents_OLEDragDropEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_OLEDragDropEvent)
    Public Delegate Sub _ISftMaskEvents_OLEDragOverEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_OLEDragOverEvent)
    Public Delegate Sub _ISftMaskEvents_OLEGiveFeedbackEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_OLEGiveFeedbackEvent)
    Public Delegate Sub _ISftMaskEvents_OLESetDataEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_OLESetDataEvent)
    Public Delegate Sub _ISftMaskEvents_OLEStartDragEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_OLEStartDragEvent)
    Public Delegate Sub _ISftMaskEvents_PrePasteEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_PrePasteEvent)
    Public Delegate Sub _ISftMaskEvents_UpdateMonthEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_UpdateMonthEvent)
    Public Delegate Sub _ISftMaskEvents_UpDownHandledEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_UpDownHandledEvent)
    Public Delegate Sub _ISftMaskEvents_UpDownPressEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_UpDownPressEvent)
    Public Delegate Sub _ISftMaskEvents_ValidationErrorEventHandler(ByVal sender As Object, ByVal e As _ISftMaskEvents_ValidationErrorEvent)

    ' Argument types of the events nothing raises: they only carry the event's name.
    Public Class _ISftMaskEvents_CalculatorKeyDownEvent : End Class
    Public Class _ISftMaskEvents_CalculatorKeyPressEvent : End Class
    Public Class _ISftMaskEvents_CalculatorKeyUpEvent : End Class
    Public Class _ISftMaskEvents_CalendarKeyDownEvent : End Class
    Public Class _ISftMaskEvents_CalendarKeyPressEvent : End Class
    Public Class _ISftMaskEvents_CalendarKeyUpEvent : End Class
    Public Class _ISftMaskEvents_CustomValidationEvent : End Class
    Public Class _ISftMaskEvents_DragStartingEvent : End Class
    Public Class _ISftMaskEvents_DropDownEvent : End Class
    Public Class _ISftMaskEvents_InputModeUpdateEvent : End Class
    Public Class _ISftMaskEvents_InvokingCalculatorEvent : End Class
    Public Class _ISftMaskEvents_MatchAcceptEvent : End Class
    Public Class _ISftMaskEvents_MatchAddCustomItemsEvent : End Class
    Public Class _ISftMaskEvents_MatchCustomEvent : End Class
    Public Class _ISftMaskEvents_MatchingEvent : End Class
    Public Class _ISftMaskEvents_OLECompleteDragEvent : End Class
    Public Class _ISftMaskEvents_OLEDragDropEvent : End Class
    Public Class _ISftMaskEvents_OLEDragOverEvent : End Class
    Public Class _ISftMaskEvents_OLEGiveFeedbackEvent : End Class
    Public Class _ISftMaskEvents_OLESetDataEvent : End Class
    Public Class _ISftMaskEvents_OLEStartDragEvent : End Class
    Public Class _ISftMaskEvents_PrePasteEvent : End Class
    Public Class _ISftMaskEvents_UpdateMonthEvent : End Class
    Public Class _ISftMaskEvents_UpDownHandledEvent : End Class
    Public Class _ISftMaskEvents_UpDownPressEvent : End Class
    Public Class _ISftMaskEvents_ValidationErrorEvent : End Class

    ''' <summary>The typed character; a handler that sets keyAscii to 0 swallows the key.</summary>
    Public Class _ISftMaskEvents_KeyPressEvent
        Public keyAscii As Short
        Public Sub New(ByVal keyAscii As Short)
            Me.keyAscii = keyAscii
        End Sub
    End Class

    ''' <summary>keyCode is the key without modifiers; shift holds 1 = Shift, 2 = Ctrl, 4 = Alt.</summary>
    Public Class _ISftMaskEvents_KeyDownEvent
        Public keyCode As Short
        Public shift As Short
        Public Sub New(ByVal keyCode As Short, ByVal shift As Short)
            Me.keyCode = keyCode
            Me.shift = shift
        End Sub
    End Class

    Public Class _ISftMaskEvents_KeyUpEvent
        Inherits _ISftMaskEvents_KeyDownEvent
        Public Sub New(ByVal keyCode As Short, ByVal shift As Short)
            MyBase.New(keyCode, shift)
        End Sub
    End Class

    ''' <summary>button holds 1 = left, 2 = right, 4 = middle; shift as for the keys; x and y in pixels.</summary>
    Public Class _ISftMaskEvents_MouseDownEvent
        Public button As Short
        Public shift As Short
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal e As MouseEventArgs)
            button = CShort(CInt(e.Button) >> 20)
            shift = AxSftMask.ShiftState()
            x = e.X
            y = e.Y
        End Sub
    End Class

    Public Class _ISftMaskEvents_MouseMoveEvent
        Inherits _ISftMaskEvents_MouseDownEvent
        Public Sub New(ByVal e As MouseEventArgs)
            MyBase.New(e)
        End Sub
    End Class

    Public Class _ISftMaskEvents_MouseUpEvent
        Inherits _ISftMaskEvents_MouseDownEvent
        Public Sub New(ByVal e As MouseEventArgs)
            MyBase.New(e)
        End Sub
    End Class

    Public Class _ISftMaskEvents_MouseDblClkEvent
        Inherits _ISftMaskEvents_MouseDownEvent
        Public Sub New(ByVal e As MouseEventArgs)
            MyBase.New(e)
        End Sub
    End Class

    ''' <summary>
    ''' Derives from TextBox rather than from AxHost, which the interop wrapper derives from, so no
    ''' ActiveX control sits behind it and its Text, ReadOnly, selection and BackColor members act
    ''' directly on a Windows Forms text box.
    ''' </summary>
    Public Class AxSftMask
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Event CalculatorKeyDown As _ISftMaskEvents_CalculatorKeyDownEventHandler
        Public Event CalculatorKeyPress As _ISftMaskEvents_CalculatorKeyPressEventHandler
        Public Event CalculatorKeyUp As _ISftMaskEvents_CalculatorKeyUpEventHandler
        Public Event CalendarKeyDown As _ISftMaskEvents_CalendarKeyDownEventHandler
        Public Event CalendarKeyPress As _ISftMaskEvents_CalendarKeyPressEventHandler
        Public Event CalendarKeyUp As _ISftMaskEvents_CalendarKeyUpEventHandler
        Public Event Change As EventHandler
        Public Event CustomValidation As _ISftMaskEvents_CustomValidationEventHandler
        Public Event DragStarting As _ISftMaskEvents_DragStartingEventHandler
        Public Event DropDown As _ISftMaskEvents_DropDownEventHandler
        Public Event EllipseClicked As EventHandler
        Public Event FocusIn As EventHandler
        Public Event FocusOut As EventHandler
        Public Event InputModeUpdate As _ISftMaskEvents_InputModeUpdateEventHandler
        Public Event InvokingCalculator As _ISftMaskEvents_InvokingCalculatorEventHandler
        Public Event KeyDownEvent As _ISftMaskEvents_KeyDownEventHandler
        Public Event KeyPressEvent As _ISftMaskEvents_KeyPressEventHandler
        Public Event KeyUpEvent As _ISftMaskEvents_KeyUpEventHandler
        Public Event MatchAccept As _ISftMaskEvents_MatchAcceptEventHandler
        Public Event MatchAddCustomItems As _ISftMaskEvents_MatchAddCustomItemsEventHandler
        Public Event MatchCustom As _ISftMaskEvents_MatchCustomEventHandler
        Public Event Matching As _ISftMaskEvents_MatchingEventHandler
        Public Event MouseDblClk As _ISftMaskEvents_MouseDblClkEventHandler
        Public Event MouseDownEvent As _ISftMaskEvents_MouseDownEventHandler
        Public Event MouseMoveEvent As _ISftMaskEvents_MouseMoveEventHandler
        Public Event MouseUpEvent As _ISftMaskEvents_MouseUpEventHandler
        Public Event OLECompleteDrag As _ISftMaskEvents_OLECompleteDragEventHandler
        Public Event OLEDragDrop As _ISftMaskEvents_OLEDragDropEventHandler
        Public Event OLEDragOver As _ISftMaskEvents_OLEDragOverEventHandler
        Public Event OLEGiveFeedback As _ISftMaskEvents_OLEGiveFeedbackEventHandler
        Public Event OLESetData As _ISftMaskEvents_OLESetDataEventHandler
        Public Event OLEStartDrag As _ISftMaskEvents_OLEStartDragEventHandler
        Public Event PrePaste As _ISftMaskEvents_PrePasteEventHandler
        Public Event SizeChange As EventHandler
        Public Event UpdateMonth As _ISftMaskEvents_UpdateMonthEventHandler
        Public Event UpDownHandled As _ISftMaskEvents_UpDownHandledEventHandler
        Public Event UpDownPress As _ISftMaskEvents_UpDownPressEventHandler
        Public Event ValidationError As _ISftMaskEvents_ValidationErrorEventHandler

        ' True between BeginInit and EndInit: the designer's property settings raise no Change.
        Private mInitializing As Boolean

        ''' <summary>The saved ActiveX property block of the designer; Nothing when there is none.</summary>
        Public Property OcxState As AxHost.State
        Public Property DataSource As Object
        Public Property Mask As String = ""
        Public Property LockedDropDown As Boolean
        Public Property LockedEllipse As Boolean

        ''' <summary>The text as shown; with no mask applied it is the text itself.</summary>
        Public ReadOnly Property TextDisplay As String
            Get
                Return MyBase.Text
            End Get
        End Property

        Public Property SelStart As Integer
            Get
                Return SelectionStart
            End Get
            Set(ByVal value As Integer)
                SelectionStart = value
            End Set
        End Property

        Public Property SelLength As Integer
            Get
                Return SelectionLength
            End Get
            Set(ByVal value As Integer)
                SelectionLength = value
            End Set
        End Property

        ''' <summary>A locked field shows its text but cannot be edited.</summary>
        Public Property Locked As Boolean
            Get
                Return [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = value
            End Set
        End Property

        Public Property CtlBackColor As Color
            Get
                Return BackColor
            End Get
            Set(ByVal value As Color)
                BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit only bracket the flag that silences Change, and nothing here reads
        ''' OcxState, whereas AxHost uses that saved state to restore the ActiveX control's designed
        ''' properties.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            mInitializing = False
        End Sub

        ''' <summary>The modifier keys held now, as the VB6 shift mask (1 = Shift, 2 = Ctrl, 4 = Alt).</summary>
        Friend Shared Function ShiftState() As Short
            Dim keys As Keys = Control.ModifierKeys
            Return CShort(If((keys And Keys.Shift) <> 0, 1, 0) Or If((keys And Keys.Control) <> 0, 2, 0) Or If((keys And Keys.Alt) <> 0, 4, 0))
        End Function

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not mInitializing Then RaiseEvent Change(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent KeyDownEvent(Me, New _ISftMaskEvents_KeyDownEvent(CShort(e.KeyCode), ShiftState()))
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            RaiseEvent KeyUpEvent(Me, New _ISftMaskEvents_KeyUpEvent(CShort(e.KeyCode), ShiftState()))
            MyBase.OnKeyUp(e)
        End Sub

        ' The handlers see the character code as a VB6 Integer (16-bit); a new code they set
        ' replaces the typed character and 0 drops it.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim code As Integer = AscW(e.KeyChar)
            If code > Short.MaxValue Then code -= 65536
            Dim args As New _ISftMaskEvents_KeyPressEvent(CShort(code))
            RaiseEvent KeyPressEvent(Me, args)
            If args.keyAscii = 0 Then
                e.Handled = True
            Else
                e.KeyChar = ChrW(args.keyAscii)
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            RaiseEvent FocusIn(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            RaiseEvent FocusOut(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            RaiseEvent MouseDownEvent(Me, New _ISftMaskEvents_MouseDownEvent(e))
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            RaiseEvent MouseMoveEvent(Me, New _ISftMaskEvents_MouseMoveEvent(e))
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            RaiseEvent MouseUpEvent(Me, New _ISftMaskEvents_MouseUpEvent(e))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            RaiseEvent MouseDblClk(Me, New _ISftMaskEvents_MouseDblClkEvent(e))
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            RaiseEvent SizeChange(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
