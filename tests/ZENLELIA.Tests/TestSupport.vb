Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own Main once, on one UI thread that every test shares (the VB default form
''' instances such as FrmMainWin99 belong to the thread that made them), and answers the modal
''' dialogs that appear while a test runs: each with the answer queued for its title. A dialog that
''' no answer is queued for fails the test that was running (the start's own dialogs are closed).
''' </summary>
Public Module Ui
    Private UiThread As Thread
    Private Marshal As Control
    Private ReadOnly Ready As New ManualResetEvent(False)
    Private ReadOnly Answers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly Busy As New HashSet(Of Form)
    Private bInTest As Boolean
    Private bStopping As Boolean
    Private sUnexpected As String

    ''' <summary>The titles of the dialogs answered so far, oldest first.</summary>
    Public ReadOnly Dialogs As New List(Of String)

    ''' <summary>The folder of the built program and its data files.</summary>
    Public ReadOnly AppDir As String = IO.Path.GetDirectoryName(GetType(FrmMainWin99).Assembly.Location) & "/"

    ''' <summary>
    ''' Starts the program as a user would, once: the defaults folder setting points at the shipped
    ''' files, as the installer sets it, and Main runs until its window waits for input.
    ''' </summary>
    Public Sub StartProgram()
        SyncLock Ready
            If UiThread Is Nothing Then
                SaveSetting("KS24", "Preferences", "Def_file_locs", AppDir)
                SaveSetting("KS24", "Preferences", "ShowSplash", "False")
                UiThread = New Thread(AddressOf RunMain) With {.IsBackground = True}
                UiThread.SetApartmentState(ApartmentState.STA)
                AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf StopProgram
                UiThread.Start()
            End If
        End SyncLock
        If Not Ready.WaitOne(180000) Then Throw New TimeoutException("Main did not reach its window.")
    End Sub

    Private Sub RunMain()
        Marshal = New Control()
        Marshal.CreateControl()
        Dim tick As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tick.Tick, AddressOf OnTick
        tick.Start()
        ' Main returns when its window closes; the program then starts again for the next test.
        Do
            GARVANEX_KS_Utilities.Main()
            Ready.Reset()
        Loop Until bStopping
        tick.Dispose()
        Marshal.Dispose()
    End Sub

    ''' <summary>
    ''' Closes the program and ends its thread before the runner unloads the tests: Mono can wait
    ''' for ever, or crash, when it unloads a domain whose UI thread still runs. The settings that
    ''' closing writes arm the registry's flush timers; their scheduler thread is given time to
    ''' settle, as Mono aborting it while it sorts its timers ends the run.
    ''' </summary>
    Private Sub StopProgram(sender As Object, e As EventArgs)
        bStopping = True
        Marshal.Invoke(New MethodInvoker(AddressOf CloseProgram))
        UiThread.Join(30000)
        Thread.Sleep(500)
    End Sub

    ''' <summary>Closes the program's windows without saving; Main then returns.</summary>
    Private Sub CloseProgram()
        Ready.Reset()
        F1Book1.Modified = False
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs)
        ' A dialog is answered from its own message loop, not from a DoEvents of the program's
        ' (GetPrefs calls one while frmOptions loads, and the dialog already counts as visible).
        Dim pump = New Diagnostics.StackTrace().GetFrames().Select(Function(fr) fr.GetMethod().Name).FirstOrDefault(Function(n) n = "DoEvents" OrElse n = "RunLoop")
        If pump = "DoEvents" Then Exit Sub
        Dim open = Application.OpenForms.Cast(Of Form)().ToList()
        ' The newest dialog is the innermost: the ones under it close only after it does.
        Dim dialog = open.LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Busy.Contains(f))
        If dialog IsNot Nothing Then
            Answer1(dialog)
        ElseIf open.Any(Function(f) f.Name = "frmStartUpForm" AndAlso f.Visible) AndAlso open.Any(Function(f) f.Name = "FrmMainWin99" AndAlso f.Visible AndAlso f.Enabled) AndAlso Not open.Any(Function(f) f.Modal) Then
            Ready.Set()
        End If
    End Sub

    Private Sub Answer1(dialog As Form)
        Dim act As Action(Of Form) = Nothing
        SyncLock Answers
            Dialogs.Add(dialog.Text)
            If Answers.Count > 0 AndAlso Answers.Peek().Key = dialog.Text Then
                act = Answers.Dequeue().Value
            ElseIf bInTest AndAlso sUnexpected Is Nothing Then
                Dim oText = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                sUnexpected = "Unexpected dialog """ & dialog.Text & """: " & If(oText Is Nothing, dialog.Name, CStr(oText.GetValue(dialog)))
            End If
        End SyncLock
        If act Is Nothing Then act = Sub(f) f.Close()
        Busy.Add(dialog)
        ' The answer runs after this tick returns, so a dialog it opens gets its own answer.
        Marshal.BeginInvoke(Sub()
                                Try
                                    act(dialog)
                                Finally
                                    Busy.Remove(dialog)
                                End Try
                            End Sub)
    End Sub

    ''' <summary>Answers the next message box or dialog, which must have this title, with this result.</summary>
    Public Sub Answer(sTitle As String, result As DialogResult)
        OnDialog(sTitle, Sub(f) f.DialogResult = result)
    End Sub

    ''' <summary>Answers the next dialog, which must have this title, by acting on its form.</summary>
    Public Sub OnDialog(sTitle As String, act As Action(Of Form))
        SyncLock Answers
            Answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(sTitle, act))
        End SyncLock
    End Sub

    ''' <summary>
    ''' Closes the program's windows without saving, so that Main starts it afresh, and waits until
    ''' its window is up again.
    ''' </summary>
    Public Sub Restart()
        StartProgram()
        Marshal.Invoke(New MethodInvoker(AddressOf CloseProgram))
        StartProgram()
    End Sub

    ''' <summary>Runs code on the program's UI thread, after Main has started the program.</summary>
    Public Sub Run(act As Action)
        Dim failure As Exception = Nothing
        Dim bRan As Boolean = False
        Do
            StartProgram()
            ' A call that arrives while the program is starting again waits for its window.
            Marshal.Invoke(Sub()
                               If Not Ready.WaitOne(0) Then Exit Sub
                               bRan = True
                               bInTest = True
                               Try
                                   act()
                               Catch ex As Exception
                                   failure = ex
                               Finally
                                   bInTest = False
                               End Try
                           End Sub)
        Loop Until bRan
        Dim sDialog As String
        SyncLock Answers
            Answers.Clear()
            sDialog = sUnexpected
            sUnexpected = Nothing
        End SyncLock
        If sDialog IsNot Nothing Then Throw New Exception(sDialog)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = f())
        Return result
    End Function

    ''' <summary>The text of the workbook cell under a defined name.</summary>
    Public Function Cell(name As String) As String
        Return Run(Function()
                       F1Book1.Selection = F1Book1.DefinedName(name)
                       Return F1Book1.CtlText
                   End Function)
    End Function
End Module
