' Shows the application title, major.minor version and an optional notice line, passes its own
' minimized or maximized state on to FrmMainWin99, then resets itself to normal and forces itself
' visible. Pressing Escape hides it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmSplash
	Inherits System.Windows.Forms.Form

    Private Sub frmSplash_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Escape (27) hides the form rather than closing it.
        If KeyAscii = 27 Then
            Hide()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A zero code marks the key as handled, so it goes no further.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Only a gsVersion beginning with "KS" shows the notice; any other value blanks the label.
        If Microsoft.VisualBasic.Left(gsVersion, 2) = "KS" Then
            Label2.Text = "Administrative Order 2024-RL-073 effective August 1, 2024"
        Else
            Label2.Text = ""
        End If

        'display program name and version
        lblProductName.Text = My.Application.Info.Title
        lblVersion.Text = "Program Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            FrmMainWin99.WindowState = System.Windows.Forms.FormWindowState.Minimized
        ElseIf Me.WindowState = System.Windows.Forms.FormWindowState.Maximized Then
            FrmMainWin99.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If

        'change form state back to normal
        WindowState = System.Windows.Forms.FormWindowState.Normal

        ' DoEvents around Show lets pending paint messages run, so the splash draws while Load is
        ' still running.
        System.Windows.Forms.Application.DoEvents()
        Me.Show()
        System.Windows.Forms.Application.DoEvents()

        Dim fGood As Boolean
        Dim sMsg As String

    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub lblProductName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProductName.Click
    End Sub

    Private Sub fraMainFrame_Paint(sender As Object, e As PaintEventArgs) Handles fraMainFrame.Paint

    End Sub
End Class
