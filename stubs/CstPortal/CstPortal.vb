' Stand-in for Alvotra Online, the case portal that "Open from Alvotra Online" (mnuCST, frmCSTCaseList,
' GetCSTData) talks to. The real portal can't be had here; this small HTTP server on 127.0.0.1 serves
' its three pages from a folder of plain files, so the program's own sign-in, list and import run
' against it (point the program at it with the setting KS24\Preferences\CSTServer =
' "http://127.0.0.1:<port>/bs/").
'
' Usage: mono CstPortal.exe <port> <datafolder>        (or New PortalServer(port, folder).Start())
'
' Data folder:
'   users/<username>.txt             first line = the user's password
'   cases/<username>/<caseid>.txt    one "tag=value" line per field of the case (caseid a number);
'                                    "name", "expiration", "lastcalc" and "program" also feed the list
' Pages (POST, form field cstpassword; user and case in the query):
'   /bs/getcstauth.asp?username=U                 sign-in only
'   /bs/getcstcaselist.asp?username=U             the user's cases
'   /bs/getcstcasedata.asp?username=U&caseid=N    one case's fields (none when there is no such case)
' Reply: XML, root <cst>, first <sendtype>1</sendtype>. List: <caseqty>n</caseqty> then
' <item1><id/><name/><expiration/><lastmod/><lastcalc/><program/></item1> ... (lastmod = the case
' file's time). Case: one element per line of the case file, <tag>value</tag>. A wrong user name or
' password gets HTTP 401 with <sendtype>0</sendtype> and a <message>.
Imports System.Net
Imports System.Text
Imports System.Threading

Public Class PortalServer
    Private ReadOnly mListener As New HttpListener()
    Private mThread As Thread

    Public ReadOnly Property Port As Integer
    Public ReadOnly Property DataFolder As String

    Public Sub New(port As Integer, dataFolder As String)
        Me.Port = port
        Me.DataFolder = dataFolder
    End Sub

    Public Sub Start()
        mListener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        mListener.Start()
        mThread = New Thread(AddressOf Serve)
        mThread.IsBackground = True
        mThread.Start()
    End Sub

    Public Sub [Stop]()
        mListener.Stop()
        mListener.Close()
    End Sub

    Private Sub Serve()
        Do
            Dim ctx As HttpListenerContext
            Try
                ctx = mListener.GetContext()
            Catch
                Exit Do ' stopped
            End Try
            Try
                Answer(ctx)
            Catch ex As Exception
                Try
                    Send(ctx, 500, New XElement("cst", New XElement("sendtype", "0"), New XElement("message", ex.Message)))
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Sub Answer(ctx As HttpListenerContext)
        Dim sPage As String = ctx.Request.Url.AbsolutePath.ToLowerInvariant()
        If sPage <> "/bs/getcstauth.asp" AndAlso sPage <> "/bs/getcstcaselist.asp" AndAlso sPage <> "/bs/getcstcasedata.asp" Then
            Send(ctx, 404, New XElement("cst", New XElement("sendtype", "0"), New XElement("message", "No such page")))
            Return
        End If

        Dim sBody As String
        Using reader As New StreamReader(ctx.Request.InputStream, If(ctx.Request.ContentEncoding, Encoding.UTF8))
            sBody = reader.ReadToEnd()
        End Using
        Dim sUser As String = If(ctx.Request.QueryString("username"), "")
        Dim sPassword As String = If(System.Web.HttpUtility.ParseQueryString(sBody)("cstpassword"), "")

        If Not SignedIn(sUser, sPassword) Then
            Send(ctx, 401, New XElement("cst", New XElement("sendtype", "0"), New XElement("message", "Invalid username or password")))
            Return
        End If

        Dim reply As New XElement("cst", New XElement("sendtype", "1"))
        Dim sCaseFolder As String = Path.Combine(DataFolder, "cases", sUser)
        Select Case sPage
            Case "/bs/getcstcaselist.asp"
                Dim files As String() = If(Directory.Exists(sCaseFolder), Directory.GetFiles(sCaseFolder, "*.txt"), New String() {})
                Array.Sort(files, StringComparer.Ordinal)
                reply.Add(New XElement("caseqty", files.Length))
                For i As Integer = 0 To files.Length - 1
                    Dim fields As List(Of KeyValuePair(Of String, String)) = ReadCase(files(i))
                    reply.Add(New XElement("item" & (i + 1),
                        New XElement("id", Path.GetFileNameWithoutExtension(files(i))),
                        New XElement("name", Field(fields, "name")),
                        New XElement("expiration", Field(fields, "expiration")),
                        New XElement("lastmod", File.GetLastWriteTime(files(i)).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)),
                        New XElement("lastcalc", Field(fields, "lastcalc")),
                        New XElement("program", Field(fields, "program"))))
                Next
            Case "/bs/getcstcasedata.asp"
                Dim sCaseId As String = If(ctx.Request.QueryString("caseid"), "")
                Dim sFile As String = Path.Combine(sCaseFolder, sCaseId & ".txt")
                If sCaseId <> "" AndAlso Path.GetFileName(sCaseId) = sCaseId AndAlso File.Exists(sFile) Then
                    For Each kv As KeyValuePair(Of String, String) In ReadCase(sFile)
                        reply.Add(New XElement(kv.Key, kv.Value))
                    Next
                End If
        End Select
        Send(ctx, 200, reply)
    End Sub

    ' The user exists (users/<name>.txt) and its first line is the password sent.
    Private Function SignedIn(sUser As String, sPassword As String) As Boolean
        If sUser = "" OrElse Path.GetFileName(sUser) <> sUser Then Return False
        Dim sFile As String = Path.Combine(DataFolder, "users", sUser & ".txt")
        If Not File.Exists(sFile) Then Return False
        Dim lines As String() = File.ReadAllLines(sFile, Encoding.UTF8)
        Return lines.Length > 0 AndAlso lines(0).Trim() = sPassword
    End Function

    ' "tag=value" lines in file order; empty lines and lines starting with # are skipped.
    Private Shared Function ReadCase(sFile As String) As List(Of KeyValuePair(Of String, String))
        Dim fields As New List(Of KeyValuePair(Of String, String))
        For Each sLine As String In File.ReadAllLines(sFile, Encoding.UTF8)
            Dim n As Integer = sLine.IndexOf("="c)
            If sLine.Trim() = "" OrElse sLine.StartsWith("#") OrElse n < 1 Then Continue For
            fields.Add(New KeyValuePair(Of String, String)(sLine.Substring(0, n).Trim(), sLine.Substring(n + 1)))
        Next
        Return fields
    End Function

    Private Shared Function Field(fields As List(Of KeyValuePair(Of String, String)), sTag As String) As String
        For Each kv As KeyValuePair(Of String, String) In fields
            If String.Equals(kv.Key, sTag, StringComparison.OrdinalIgnoreCase) Then Return kv.Value
        Next
        Return ""
    End Function

    Private Shared Sub Send(ctx As HttpListenerContext, nStatus As Integer, reply As XElement)
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(New XDocument(reply).ToString())
        ctx.Response.StatusCode = nStatus
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub
End Class

Public Module Program
    Public Function Main(args As String()) As Integer
        Dim nPort As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), nPort) Then
            Console.Error.WriteLine("Usage: mono CstPortal.exe <port> <datafolder>")
            Return 2
        End If
        Dim server As New PortalServer(nPort, Path.GetFullPath(args(1)))
        server.Start()
        Console.WriteLine("Alvotra Online stand-in on http://127.0.0.1:" & nPort & "/bs/ serving " & server.DataFolder)
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function
End Module
