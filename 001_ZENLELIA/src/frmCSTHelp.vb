' Small help dialog with three buttons. Two of them open a guide document and a web page through
' ShellEx, using the "open" verb, the default window style and this form as owner. The third
' button closes the form.
Option Strict Off
Option Explicit On
Friend Class frmCSTHelp
    Inherits System.Windows.Forms.Form

    Private Sub Command1_Click(eventSender As Object, eventArgs As EventArgs) Handles Command1.Click
        Dim zurl As String, Success As Boolean
        On Error GoTo ErrHandler
        zurl = "https://www.softwarevendor.example/files/How-The-BS-CST-Link-Works.pdf"
        Success = ShellEx(zurl, EShellShowConstants.eShellShowDefault, "", "", "open", Me.Handle.ToInt32)

        Exit Sub

ErrHandler:
    End Sub

    Private Sub Command2_Click(eventSender As Object, eventArgs As EventArgs) Handles Command2.Click
        ' Errors from the shell launch are ignored here.
        On Error Resume Next
        Dim zurl As String
        zurl = "https://www.softwarevendor.example/bs-cst-link.html"
        ShellEx(zurl, EShellShowConstants.eShellShowDefault, "", "", "open", Me.Handle.ToInt32)
    End Sub

    Private Sub Command3_Click(eventSender As Object, eventArgs As EventArgs) Handles Command3.Click
        Me.Close()
    End Sub
End Class
