Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Open from Alvotra Online, against the portal stand-in started here on a free port with a user
''' "jdoe" who has a Kansas case (37) and a Missouri case (38).
''' </summary>
Public Class CstTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new instance of this class, so each has its own data folder. The folder
    ''' holds users/&lt;login&gt;.txt, whose first line is the password, and
    ''' cases/&lt;login&gt;/&lt;id&gt;.txt, which holds key=value lines for the portal to serve.
    ''' Dispose deletes the folder.
    ''' </summary>
    Private ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "zenlelia-cst-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Started in the constructor on the port found below and stopped in Dispose, so every test
    ''' talks to a fresh server over the same data folder.
    ''' </summary>
    Private ReadOnly Portal As CstPortal.PortalServer

    Public Sub New()
        Ui.StartProgram() ' its start-up dialogs are answered before a test queues its own
        Directory.CreateDirectory(Path.Combine(Data, "users"))
        Directory.CreateDirectory(Path.Combine(Data, "cases", "jdoe"))
        File.WriteAllText(Path.Combine(Data, "users", "jdoe.txt"), "s3cret" & vbLf)
        ' Case 37 is the Kansas case the import test checks. Its motherlabel is left empty so that
        ' the mother's label is taken from the petitioner's first name, while fatherlabel is given
        ' and is used as it stands.
        File.WriteAllLines(Path.Combine(Data, "cases", "jdoe", "37.txt"), {"program=KS", "name=Doe v. Doe", "cstcasenum=2024-DM-17",
            "expiration=2025-06-30", "lastcalc=2024-05-01 13:05:09", "petitioner=Jane Doe", "respondent=John Doe",
            "motherlabel=", "fatherlabel=Johnny", "child1name=Amy Doe", "child1birthdate=03/02/2015", "momothcs=1250"})
        ' Case 38 belongs to another program, so the case list leaves it out and OpenCSTCase
        ' refuses it.
        File.WriteAllLines(Path.Combine(Data, "cases", "jdoe", "38.txt"), {"program=MO", "name=Roe v. Roe", "cstcasenum=MO-1",
            "expiration=2025-06-30", "lastcalc=2024-05-01 13:05:09", "petitioner=Mary Roe", "respondent=Rick Roe", "momothcs=999"})
        ' Binding to port 0 lets the system choose a free loopback port. The listener is stopped
        ' at once so that the portal can bind the same port number.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim nPort As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Portal = New CstPortal.PortalServer(nPort, Data)
        Portal.Start()
        ' The program reaches the portal through this stored server address. The address is built
        ' from the chosen port and ends in the /bs/ path.
        SaveSetting("KS24", "Preferences", "CSTServer", "http://127.0.0.1:" & nPort & "/bs/")
    End Sub

    ''' <summary>
    ''' Stops the server first, then deletes the whole data tree recursively, case files included.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Portal.Stop()
        Directory.Delete(Data, True)
    End Sub

    Private Shared Function Win() As FrmMainWin99
        Return Global.ZENLELIA.My.MyProject.Forms.FrmMainWin99
    End Function

    ''' <summary>
    ''' Stores the login and password in the settings the program reads when opening from the
    ''' portal. Empty strings leave the program nothing to sign in with.
    ''' </summary>
    Private Shared Sub SignIn(sUser As String, sPass As String)
        SaveSetting("KS24", "Preferences", "CSTLogin", sUser)
        SaveSetting("KS24", "Preferences", "CSTPWD", sPass)
    End Sub

    ' The menu is on in an evaluation install too.
    Private Shared Sub OpenFromAlvotraOnline()
        Win().mnuCST.PerformClick()
    End Sub

    <Fact>
    Public Sub SignInListAndOpenImportsTheCase()
        ' With no stored credentials, opening the portal first shows the sign-in dialog answered
        ' below.
        SignIn("", "")
        Dim nRows As Integer = -1
        Dim sLastCalculated As String = ""
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Ui.OnDialog("Alvotra Online", Sub(f)
                        Dim s = DirectCast(f, frmCSTSettings)
                        s.txtLogin.Text = "jdoe"
                        s.txtPass.Text = "s3cret"
                        s.cmdOK.PerformClick()
                    End Sub)
        ' Reads the number of listed cases and the last-calculated text in column 4 of row 1. The
        ' first press of Command2 comes with no cell selected. The second comes with the first row
        ' selected and opens that case.
        Ui.OnDialog("Open From Alvotra Online", Sub(f)
                        Dim lst = DirectCast(f, frmCSTCaseList)
                        nRows = lst.fpSpread1.MaxRows
                        lst.fpSpread1.Row = 1
                        lst.fpSpread1.Col = 4
                        sLastCalculated = lst.fpSpread1.Text
                        lst.fpSpread1.CurrentCell = Nothing
                        lst.Command2.PerformClick()
                        lst.fpSpread1.CurrentCell = lst.fpSpread1.Rows(0).Cells(0)
                        lst.Command2.PerformClick()
                    End Sub)
        Ui.Answer("Open Case From Alvotra Online", DialogResult.OK)
        Ui.Run(Sub()
                   ' Both cells are cleared first, so the asserted values can only come from the
                   ' import.
                   ResetFieldInF1Book("MOMOTHCS", "0", False)
                   ResetFieldInF1Book("CSTCASENUM", "", False)
                   OpenFromAlvotraOnline()
               End Sub)
        Assert.Equal(1, nRows) ' the Missouri case is not listed
        ' The portal's 24-hour timestamp is shown with slashes and a 12-hour clock: 13:05:09
        ' becomes 01:05:09 PM.
        Assert.Equal("2024/05/01 01:05:09 PM", sLastCalculated)
        Assert.Contains("Open Case From Alvotra Online", Ui.Dialogs.Skip(nDialogs))
        Assert.Equal("1250", Ui.Cell("MOMOTHCS"))
        Assert.Equal("Amy Doe", Ui.Cell("CHILD1NAME"))
        Assert.Equal("Jane", Ui.Cell("MOTHERLABEL").Trim())
        Assert.Equal("Johnny", Ui.Cell("FATHERLABEL"))
        Assert.Equal("Alvotra Online Case Name: 2024-DM-17", Ui.Run(Function() Win().label1(55).Text))
        Assert.Equal("jdoe", GetSetting("KS24", "Preferences", "CSTLogin", ""))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAfterOneMoreTry()
        ' The stored wrong password gets "Invalid". The sign-in dialog then allows one more try,
        ' and its second wrong password gets "Invalid" again. After that no further prompt
        ' appears.
        SignIn("jdoe", "wrong")
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Ui.Answer("Invalid", DialogResult.OK)
        Ui.OnDialog("Alvotra Online", Sub(f)
                        Dim s = DirectCast(f, frmCSTSettings)
                        s.txtLogin.Text = "jdoe"
                        s.txtPass.Text = "wrong again"
                        s.cmdOK.PerformClick()
                    End Sub)
        Ui.Answer("Invalid", DialogResult.OK)
        Ui.Run(Sub() OpenFromAlvotraOnline())
        Dim aSeen = Ui.Dialogs.Skip(nDialogs).ToArray()
        Assert.Equal({"Invalid", "Alvotra Online", "Invalid"}, aSeen)
        ' The default "x" separates a deleted value from an empty one. The stored password ends up
        ' as an empty string.
        Assert.Equal("", GetSetting("KS24", "Preferences", "CSTPWD", "x"))
    End Sub

    ''' <summary>A case of another program, and a Kansas case whose import stops at a field it cannot read.</summary>
    <Theory>
    <InlineData(38)>
    <InlineData(39)>
    Public Sub CaseThatCannotBeImportedIsRefused(nCase As Integer)
        ' Case 39 is a Kansas case that declares one child but gives no child fields. The import
        ' stops at that point.
        File.WriteAllLines(Path.Combine(Data, "cases", "jdoe", "39.txt"), {"program=KS", "name=Poe v. Poe", "cstcasenum=2024-DM-39",
            "expiration=2025-06-30", "lastcalc=2024-05-01 13:05:09", "petitioner=Ann Poe", "childcount=1", "momothcs=999"})
        ' Starts as True so that the assertion proves OpenCSTCase returned False.
        Dim bOpened As Boolean = True
        Dim nDialogs As Integer = Ui.Dialogs.Count
        Ui.Answer("Error", DialogResult.OK)
        Ui.Run(Sub()
                   ResetFieldInF1Book("MOMOTHCS", "0", False)
                   ' The list form is built directly, with the credentials placed in its labels,
                   ' so OpenCSTCase runs without the sign-in and list dialogs.
                   Dim lst As New frmCSTCaseList
                   lst.lblUSER.Text = "jdoe"
                   lst.lblPWD.Text = "s3cret"
                   bOpened = lst.OpenCSTCase(nCase)
                   lst.Close()
               End Sub)
        Assert.False(bOpened)
        Assert.Equal({"Error"}, Ui.Dialogs.Skip(nDialogs).ToArray())
        ' Both refused cases carry 999, so a value of 0 shows that nothing reached the workbook.
        Assert.Equal("0", Ui.Cell("MOMOTHCS"))
    End Sub
End Class
