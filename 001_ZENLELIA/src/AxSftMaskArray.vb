' Groups AxSftMask ActiveX controls into one indexed array, in the way a VB6 control array worked,
' with the index bookkeeping inherited from BaseOcxArray. As an extender provider it adds an Index
' property to each AxSftMask on the design surface. The designer reads and writes that property
' through GetIndex, SetIndex, ShouldSerializeIndex and ResetIndex, and each of them hands the work
' to the base class. Each event the class re-declares is relayed: HookUpControlEvents attaches a
' private Handle method to the matching event of one control, and that method raises the array's
' event of the same name with the original sender and arguments. Callers therefore subscribe once
' on the array and tell the elements apart by passing sender to GetIndex.
Option Strict Off
Option Explicit On
''' <summary>
''' The ProvideProperty attribute works together with the GetIndex and SetIndex methods below. The
''' designer finds that pair by the property name "Index" and shows the value as if it were a
''' property of each AxSftMask the provider extends.
''' </summary>
<System.ComponentModel.ProvideProperty("Index", GetType(AxSftMaskLib70.AxSftMask))> _
Public Class AxSftMaskArray
    Inherits Microsoft.VisualBasic.Compatibility.VB6.BaseOcxArray
    Implements System.ComponentModel.IExtenderProvider

#Region "Proxy Events"

    ''' <summary>
    ''' Each declaration mirrors an event of AxSftMask with the same argument type, so an array
    ''' subscriber gets the same data as a direct subscriber. VB creates a hidden backing field
    ''' named after each event with "Event" appended, and HookUpControlEvents tests those fields.
    ''' </summary>
    Public Event CalculatorKeyDown(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalculatorKeyDownEvent)
    Public Event CalculatorKeyPress(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalculatorKeyPressEvent)
    Public Event CalculatorKeyUp(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalculatorKeyUpEvent)
    Public Event CalendarKeyDown(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalendarKeyDownEvent)
    Public Event CalendarKeyPress(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalendarKeyPressEvent)
    Public Event CalendarKeyUp(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalendarKeyUpEvent)
    ''' <summary>
    ''' Change, EllipseClicked, FocusIn, FocusOut and SizeChange carry a plain EventArgs because the
    ''' control's own events use the standard EventHandler signature.
    ''' </summary>
    Public Event Change(ByVal sender As Object, ByVal e As EventArgs)
    Public Event CustomValidation(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CustomValidationEvent)
    Public Event DragStarting(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_DragStartingEvent)
    Public Event DropDown(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_DropDownEvent)
    Public Event EllipseClicked(ByVal sender As Object, ByVal e As EventArgs)
    Public Event FocusIn(ByVal sender As Object, ByVal e As EventArgs)
    Public Event FocusOut(ByVal sender As Object, ByVal e As EventArgs)
    Public Event InputModeUpdate(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_InputModeUpdateEvent)
    Public Event InvokingCalculator(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_InvokingCalculatorEvent)
    ''' <summary>
    ''' The control names these events KeyDownEvent, MouseDownEvent and so on. Their backing fields
    ''' therefore end in "EventEvent", as the checks in HookUpControlEvents show.
    ''' </summary>
    Public Event KeyDownEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_KeyDownEvent)
    Public Event KeyPressEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_KeyPressEvent)
    Public Event KeyUpEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_KeyUpEvent)
    Public Event MatchAccept(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchAcceptEvent)
    Public Event MatchAddCustomItems(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchAddCustomItemsEvent)
    Public Event MatchCustom(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchCustomEvent)
    Public Event Matching(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchingEvent)
    Public Event MouseDblClk(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseDblClkEvent)
    Public Event MouseDownEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseDownEvent)
    Public Event MouseMoveEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseMoveEvent)
    Public Event MouseUpEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseUpEvent)
    Public Event OLECompleteDrag(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLECompleteDragEvent)
    Public Event OLEDragDrop(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEDragDropEvent)
    Public Event OLEDragOver(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEDragOverEvent)
    Public Event OLEGiveFeedback(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEGiveFeedbackEvent)
    Public Event OLESetData(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLESetDataEvent)
    Public Event OLEStartDrag(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEStartDragEvent)
    Public Event PrePaste(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_PrePasteEvent)
    Public Event SizeChange(ByVal sender As Object, ByVal e As EventArgs)
    Public Event UpdateMonth(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_UpdateMonthEvent)
    Public Event UpDownHandled(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_UpDownHandledEvent)
    Public Event UpDownPress(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_UpDownPressEvent)
    Public Event ValidationError(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_ValidationErrorEvent)

#End Region

    ''' <summary>
    ''' Creates an array that no container owns, for use from code.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates an array inside a designer container, so the container's lifetime and disposal cover
    ''' it as a component.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The designer calls CanExtend to decide which components get the Index property.
    ''' EditorBrowsable Never hides the method from IntelliSense but still lets it be called.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function CanExtend(ByVal target As Object) As Boolean Implements System.ComponentModel.IExtenderProvider.CanExtend
        ' When the target is an AxSftMask, the answer comes from BaseCanExtend. For any other
        ' object the function reaches End Function without a Return and yields Boolean's default,
        ' False, so only AxSftMask controls can get an Index.
        If TypeOf target Is AxSftMaskLib70.AxSftMask Then
            Return BaseCanExtend(target)
        End If
    End Function

    ''' <summary>
    ''' Gives back the position of control o in this array. Event subscribers can pass sender here
    ''' to learn which element raised the event.
    ''' </summary>
    Public Function GetIndex(ByVal o As AxSftMaskLib70.AxSftMask) As Short
        Return BaseGetIndex(o)
    End Function

    ''' <summary>
    ''' Called by the designer and by generated initialization code to place o at Index.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Sub SetIndex(ByVal o As AxSftMaskLib70.AxSftMask, ByVal Index As Short)
        ' The base records the control under Index. The False argument goes to BaseSetIndex as it
        ' stands.
        BaseSetIndex(o, Index, False)
    End Sub

    ''' <summary>
    ''' ShouldSerializeIndex follows the component-model naming rule ShouldSerialize plus the
    ''' property name. The designer uses the result to decide whether to write the Index value into
    ''' generated code.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function ShouldSerializeIndex(ByVal o As AxSftMaskLib70.AxSftMask) As Boolean
        Return BaseShouldSerializeIndex(o)
    End Function

    ''' <summary>
    ''' ResetIndex follows the Reset plus property name rule. The designer calls it when the user
    ''' resets Index in the property grid.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Sub ResetIndex(ByVal o As AxSftMaskLib70.AxSftMask)
        BaseResetIndex(o)
    End Sub

    ''' <summary>
    ''' The default property lets callers write arr(2) instead of arr.Item(2) to get the control at
    ''' index 2.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Short) As AxSftMaskLib70.AxSftMask
        Get
            ' The base returns a general object, which is cast back to AxSftMask here. The value
            ' is assigned to the property name, VB's alternative to a Return statement.
            Item = CType(BaseGetItem(Index), AxSftMaskLib70.AxSftMask)
        End Get
    End Property

    ''' <summary>
    ''' Tells the base class which control type this array manages, so its generic code can check
    ''' and create elements of that type.
    ''' </summary>
    Protected Overrides Function GetControlInstanceType() As System.Type
        Return GetType(AxSftMaskLib70.AxSftMask)
    End Function

    ''' <summary>
    ''' The base class calls this method for a control it needs to wire up. Each of the control's
    ''' events is hooked only when the matching array event has at least one subscriber when the
    ''' method runs.
    ''' </summary>
    Protected Overrides Sub HookUpControlEvents(ByVal o As Object)

        ' The cast comes before the base call. If o is not an AxSftMask, an InvalidCastException
        ' is thrown before any event is hooked.
        Dim ctl As AxSftMaskLib70.AxSftMask = CType(o, AxSftMaskLib70.AxSftMask)

        ' The base hooks whatever events it handles itself, and then the AxSftMask-specific events
        ' are added below.
        MyBase.HookUpControlEvents(o)

        ' Because each test reads the backing field at this moment, a handler added to an array
        ' event after a control was hooked does not reach that control through this method. Events
        ' with no subscribers leave the control untouched, so it does no relaying for them.
        If CalculatorKeyDownEvent IsNot Nothing Then
            AddHandler ctl.CalculatorKeyDown, New AxSftMaskLib70._ISftMaskEvents_CalculatorKeyDownEventHandler(AddressOf HandleCalculatorKeyDown)
        End If
        If CalculatorKeyPressEvent IsNot Nothing Then
            AddHandler ctl.CalculatorKeyPress, New AxSftMaskLib70._ISftMaskEvents_CalculatorKeyPressEventHandler(AddressOf HandleCalculatorKeyPress)
        End If
        If CalculatorKeyUpEvent IsNot Nothing Then
            AddHandler ctl.CalculatorKeyUp, New AxSftMaskLib70._ISftMaskEvents_CalculatorKeyUpEventHandler(AddressOf HandleCalculatorKeyUp)
        End If
        If CalendarKeyDownEvent IsNot Nothing Then
            AddHandler ctl.CalendarKeyDown, New AxSftMaskLib70._ISftMaskEvents_CalendarKeyDownEventHandler(AddressOf HandleCalendarKeyDown)
        End If
        If CalendarKeyPressEvent IsNot Nothing Then
            AddHandler ctl.CalendarKeyPress, New AxSftMaskLib70._ISftMaskEvents_CalendarKeyPressEventHandler(AddressOf HandleCalendarKeyPress)
        End If
        If CalendarKeyUpEvent IsNot Nothing Then
            AddHandler ctl.CalendarKeyUp, New AxSftMaskLib70._ISftMaskEvents_CalendarKeyUpEventHandler(AddressOf HandleCalendarKeyUp)
        End If
        If ChangeEvent IsNot Nothing Then
            ' HandleChange is a Function, but EventHandler is a Sub delegate. VB's relaxed
            ' delegate conversion accepts the pairing and drops the Integer result.
            AddHandler ctl.Change, New EventHandler(AddressOf HandleChange)
        End If
        If CustomValidationEvent IsNot Nothing Then
            AddHandler ctl.CustomValidation, New AxSftMaskLib70._ISftMaskEvents_CustomValidationEventHandler(AddressOf HandleCustomValidation)
        End If
        If DragStartingEvent IsNot Nothing Then
            AddHandler ctl.DragStarting, New AxSftMaskLib70._ISftMaskEvents_DragStartingEventHandler(AddressOf HandleDragStarting)
        End If
        If DropDownEvent IsNot Nothing Then
            AddHandler ctl.DropDown, New AxSftMaskLib70._ISftMaskEvents_DropDownEventHandler(AddressOf HandleDropDown)
        End If
        If EllipseClickedEvent IsNot Nothing Then
            AddHandler ctl.EllipseClicked, New EventHandler(AddressOf HandleEllipseClicked)
        End If
        If FocusInEvent IsNot Nothing Then
            AddHandler ctl.FocusIn, New EventHandler(AddressOf HandleFocusIn)
        End If
        If FocusOutEvent IsNot Nothing Then
            AddHandler ctl.FocusOut, New EventHandler(AddressOf HandleFocusOut)
        End If
        If InputModeUpdateEvent IsNot Nothing Then
            AddHandler ctl.InputModeUpdate, New AxSftMaskLib70._ISftMaskEvents_InputModeUpdateEventHandler(AddressOf HandleInputModeUpdate)
        End If
        If InvokingCalculatorEvent IsNot Nothing Then
            AddHandler ctl.InvokingCalculator, New AxSftMaskLib70._ISftMaskEvents_InvokingCalculatorEventHandler(AddressOf HandleInvokingCalculator)
        End If
        ' The backing field of the array event KeyDownEvent is KeyDownEventEvent, created by VB's
        ' naming rule for events. The same holds for KeyPressEvent, KeyUpEvent and the mouse
        ' events below.
        If KeyDownEventEvent IsNot Nothing Then
            AddHandler ctl.KeyDownEvent, New AxSftMaskLib70._ISftMaskEvents_KeyDownEventHandler(AddressOf HandleKeyDownEvent)
        End If
        If KeyPressEventEvent IsNot Nothing Then
            AddHandler ctl.KeyPressEvent, New AxSftMaskLib70._ISftMaskEvents_KeyPressEventHandler(AddressOf HandleKeyPressEvent)
        End If
        If KeyUpEventEvent IsNot Nothing Then
            AddHandler ctl.KeyUpEvent, New AxSftMaskLib70._ISftMaskEvents_KeyUpEventHandler(AddressOf HandleKeyUpEvent)
        End If
        If MatchAcceptEvent IsNot Nothing Then
            AddHandler ctl.MatchAccept, New AxSftMaskLib70._ISftMaskEvents_MatchAcceptEventHandler(AddressOf HandleMatchAccept)
        End If
        If MatchAddCustomItemsEvent IsNot Nothing Then
            AddHandler ctl.MatchAddCustomItems, New AxSftMaskLib70._ISftMaskEvents_MatchAddCustomItemsEventHandler(AddressOf HandleMatchAddCustomItems)
        End If
        If MatchCustomEvent IsNot Nothing Then
            AddHandler ctl.MatchCustom, New AxSftMaskLib70._ISftMaskEvents_MatchCustomEventHandler(AddressOf HandleMatchCustom)
        End If
        If MatchingEvent IsNot Nothing Then
            AddHandler ctl.Matching, New AxSftMaskLib70._ISftMaskEvents_MatchingEventHandler(AddressOf HandleMatching)
        End If
        If MouseDblClkEvent IsNot Nothing Then
            AddHandler ctl.MouseDblClk, New AxSftMaskLib70._ISftMaskEvents_MouseDblClkEventHandler(AddressOf HandleMouseDblClk)
        End If
        If MouseDownEventEvent IsNot Nothing Then
            AddHandler ctl.MouseDownEvent, New AxSftMaskLib70._ISftMaskEvents_MouseDownEventHandler(AddressOf HandleMouseDownEvent)
        End If
        If MouseMoveEventEvent IsNot Nothing Then
            AddHandler ctl.MouseMoveEvent, New AxSftMaskLib70._ISftMaskEvents_MouseMoveEventHandler(AddressOf HandleMouseMoveEvent)
        End If
        If MouseUpEventEvent IsNot Nothing Then
            AddHandler ctl.MouseUpEvent, New AxSftMaskLib70._ISftMaskEvents_MouseUpEventHandler(AddressOf HandleMouseUpEvent)
        End If
        If OLECompleteDragEvent IsNot Nothing Then
            AddHandler ctl.OLECompleteDrag, New AxSftMaskLib70._ISftMaskEvents_OLECompleteDragEventHandler(AddressOf HandleOLECompleteDrag)
        End If
        If OLEDragDropEvent IsNot Nothing Then
            AddHandler ctl.OLEDragDrop, New AxSftMaskLib70._ISftMaskEvents_OLEDragDropEventHandler(AddressOf HandleOLEDragDrop)
        End If
        If OLEDragOverEvent IsNot Nothing Then
            AddHandler ctl.OLEDragOver, New AxSftMaskLib70._ISftMaskEvents_OLEDragOverEventHandler(AddressOf HandleOLEDragOver)
        End If
        If OLEGiveFeedbackEvent IsNot Nothing Then
            AddHandler ctl.OLEGiveFeedback, New AxSftMaskLib70._ISftMaskEvents_OLEGiveFeedbackEventHandler(AddressOf HandleOLEGiveFeedback)
        End If
        If OLESetDataEvent IsNot Nothing Then
            AddHandler ctl.OLESetData, New AxSftMaskLib70._ISftMaskEvents_OLESetDataEventHandler(AddressOf HandleOLESetData)
        End If
        If OLEStartDragEvent IsNot Nothing Then
            AddHandler ctl.OLEStartDrag, New AxSftMaskLib70._ISftMaskEvents_OLEStartDragEventHandler(AddressOf HandleOLEStartDrag)
        End If
        If PrePasteEvent IsNot Nothing Then
            AddHandler ctl.PrePaste, New AxSftMaskLib70._ISftMaskEvents_PrePasteEventHandler(AddressOf HandlePrePaste)
        End If
        If SizeChangeEvent IsNot Nothing Then
            AddHandler ctl.SizeChange, New EventHandler(AddressOf HandleSizeChange)
        End If
        If UpdateMonthEvent IsNot Nothing Then
            AddHandler ctl.UpdateMonth, New AxSftMaskLib70._ISftMaskEvents_UpdateMonthEventHandler(AddressOf HandleUpdateMonth)
        End If
        If UpDownHandledEvent IsNot Nothing Then
            AddHandler ctl.UpDownHandled, New AxSftMaskLib70._ISftMaskEvents_UpDownHandledEventHandler(AddressOf HandleUpDownHandled)
        End If
        If UpDownPressEvent IsNot Nothing Then
            AddHandler ctl.UpDownPress, New AxSftMaskLib70._ISftMaskEvents_UpDownPressEventHandler(AddressOf HandleUpDownPress)
        End If
        ' Each pair pairs one test with one AddHandler. Adding a new relayed event needs three
        ' parts to match: an event declaration, a Handle method, and a test-and-AddHandler block
        ' here.
        If ValidationErrorEvent IsNot Nothing Then
            AddHandler ctl.ValidationError, New AxSftMaskLib70._ISftMaskEvents_ValidationErrorEventHandler(AddressOf HandleValidationError)
        End If

    End Sub

    ''' <summary>
    ''' Every Handle method works the same way: it raises the array event with the control as sender
    ''' and the control's argument object passed through unchanged. Changes a subscriber makes to e
    ''' are therefore visible to the control when the call returns. No result is assigned, so the
    ''' function returns Integer's default, 0.
    ''' </summary>
    Private Function HandleCalculatorKeyDown(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalculatorKeyDownEvent) As Integer
        RaiseEvent CalculatorKeyDown(sender, e)
    End Function

    Private Function HandleCalculatorKeyPress(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalculatorKeyPressEvent) As Integer
        RaiseEvent CalculatorKeyPress(sender, e)
    End Function

    Private Function HandleCalculatorKeyUp(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalculatorKeyUpEvent) As Integer
        RaiseEvent CalculatorKeyUp(sender, e)
    End Function

    Private Function HandleCalendarKeyDown(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalendarKeyDownEvent) As Integer
        RaiseEvent CalendarKeyDown(sender, e)
    End Function

    Private Function HandleCalendarKeyPress(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalendarKeyPressEvent) As Integer
        RaiseEvent CalendarKeyPress(sender, e)
    End Function

    Private Function HandleCalendarKeyUp(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CalendarKeyUpEvent) As Integer
        RaiseEvent CalendarKeyUp(sender, e)
    End Function

    ''' <summary>
    ''' The array's Change event fires once for each element that changes. To tell the elements
    ''' apart, use sender with GetIndex.
    ''' </summary>
    Private Function HandleChange(ByVal sender As Object, ByVal e As EventArgs) As Integer
        RaiseEvent Change(sender, e)
    End Function

    Private Function HandleCustomValidation(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_CustomValidationEvent) As Integer
        RaiseEvent CustomValidation(sender, e)
    End Function

    Private Function HandleDragStarting(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_DragStartingEvent) As Integer
        RaiseEvent DragStarting(sender, e)
    End Function

    Private Function HandleDropDown(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_DropDownEvent) As Integer
        RaiseEvent DropDown(sender, e)
    End Function

    ''' <summary>
    ''' Relays only when HookUpControlEvents found an EllipseClicked subscriber while it hooked this
    ''' control.
    ''' </summary>
    Private Function HandleEllipseClicked(ByVal sender As Object, ByVal e As EventArgs) As Integer
        RaiseEvent EllipseClicked(sender, e)
    End Function

    Private Function HandleFocusIn(ByVal sender As Object, ByVal e As EventArgs) As Integer
        RaiseEvent FocusIn(sender, e)
    End Function

    Private Function HandleFocusOut(ByVal sender As Object, ByVal e As EventArgs) As Integer
        RaiseEvent FocusOut(sender, e)
    End Function

    Private Function HandleInputModeUpdate(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_InputModeUpdateEvent) As Integer
        RaiseEvent InputModeUpdate(sender, e)
    End Function

    Private Function HandleInvokingCalculator(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_InvokingCalculatorEvent) As Integer
        RaiseEvent InvokingCalculator(sender, e)
    End Function

    Private Function HandleKeyDownEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_KeyDownEvent) As Integer
        RaiseEvent KeyDownEvent(sender, e)
    End Function

    Private Function HandleKeyPressEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_KeyPressEvent) As Integer
        RaiseEvent KeyPressEvent(sender, e)
    End Function

    Private Function HandleKeyUpEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_KeyUpEvent) As Integer
        RaiseEvent KeyUpEvent(sender, e)
    End Function

    Private Function HandleMatchAccept(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchAcceptEvent) As Integer
        RaiseEvent MatchAccept(sender, e)
    End Function

    Private Function HandleMatchAddCustomItems(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchAddCustomItemsEvent) As Integer
        RaiseEvent MatchAddCustomItems(sender, e)
    End Function

    Private Function HandleMatchCustom(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchCustomEvent) As Integer
        RaiseEvent MatchCustom(sender, e)
    End Function

    Private Function HandleMatching(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MatchingEvent) As Integer
        RaiseEvent Matching(sender, e)
    End Function

    Private Function HandleMouseDblClk(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseDblClkEvent) As Integer
        RaiseEvent MouseDblClk(sender, e)
    End Function

    ''' <summary>
    ''' The mouse relays run on every mouse action over any element. MouseMoveEvent can fire often,
    ''' so its subscribers run on each move.
    ''' </summary>
    Private Function HandleMouseDownEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseDownEvent) As Integer
        RaiseEvent MouseDownEvent(sender, e)
    End Function

    Private Function HandleMouseMoveEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseMoveEvent) As Integer
        RaiseEvent MouseMoveEvent(sender, e)
    End Function

    Private Function HandleMouseUpEvent(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_MouseUpEvent) As Integer
        RaiseEvent MouseUpEvent(sender, e)
    End Function

    Private Function HandleOLECompleteDrag(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLECompleteDragEvent) As Integer
        RaiseEvent OLECompleteDrag(sender, e)
    End Function

    Private Function HandleOLEDragDrop(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEDragDropEvent) As Integer
        RaiseEvent OLEDragDrop(sender, e)
    End Function

    Private Function HandleOLEDragOver(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEDragOverEvent) As Integer
        RaiseEvent OLEDragOver(sender, e)
    End Function

    Private Function HandleOLEGiveFeedback(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEGiveFeedbackEvent) As Integer
        RaiseEvent OLEGiveFeedback(sender, e)
    End Function

    Private Function HandleOLESetData(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLESetDataEvent) As Integer
        RaiseEvent OLESetData(sender, e)
    End Function

    Private Function HandleOLEStartDrag(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_OLEStartDragEvent) As Integer
        RaiseEvent OLEStartDrag(sender, e)
    End Function

    ''' <summary>
    ''' PrePaste gets the same argument object the control raised. Whatever a subscriber sets on it
    ''' is what the control reads afterwards.
    ''' </summary>
    Private Function HandlePrePaste(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_PrePasteEvent) As Integer
        RaiseEvent PrePaste(sender, e)
    End Function

    Private Function HandleSizeChange(ByVal sender As Object, ByVal e As EventArgs) As Integer
        RaiseEvent SizeChange(sender, e)
    End Function

    Private Function HandleUpdateMonth(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_UpdateMonthEvent) As Integer
        RaiseEvent UpdateMonth(sender, e)
    End Function

    Private Function HandleUpDownHandled(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_UpDownHandledEvent) As Integer
        RaiseEvent UpDownHandled(sender, e)
    End Function

    Private Function HandleUpDownPress(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_UpDownPressEvent) As Integer
        RaiseEvent UpDownPress(sender, e)
    End Function

    ''' <summary>
    ''' This is the last relay. Like the others it does nothing but raise the array event, so all
    ''' the handling lives in the array's subscribers.
    ''' </summary>
    Private Function HandleValidationError(ByVal sender As Object, ByVal e As AxSftMaskLib70._ISftMaskEvents_ValidationErrorEvent) As Integer
        RaiseEvent ValidationError(sender, e)
    End Function

End Class
