Imports RestSharp

Partial Module GARVANEX_Utilities

    ''' <summary>
    ''' Base address of Alvotra Online; getcstauth.asp, getcstcaselist.asp and getcstcasedata.asp sit
    ''' under it. Kept in the setting Preferences\CSTServer, so a stand-in of the portal is reached by
    ''' setting it to e.g. "http://127.0.0.1:8085/bs/".
    ''' </summary>
    Public Function GetCSTServer() As String
        GetCSTServer = GetSetting(Get_sVersion(), "Preferences", "CSTServer", "https://www.caseportal.example/bs/")
    End Function

    ''' <summary>
    ''' Posts the fields of Post(,) (row i: name in Post(i, 1), value in Post(i, 2)) form-encoded to
    ''' sURL, whose query already names the user, and flattens the XML reply into azArray (the tags)
    ''' and azHeaders (their values), both from index 1 (index 0 stays empty). An element under the
    ''' root gives its own name ("caseqty", "program", "child1name"); an element inside an item
    ''' element gets the item number in three digits before its name, so &lt;item9&gt;&lt;id&gt; gives
    ''' "item009id". The root's "sendtype" goes to SendType ("1" = accepted) and not into the
    ''' arrays; sUnEncodedPostData gets the body as name=value text. Returns False when no reply came
    ''' or the server refused the request (wrong user name or password).
    ''' </summary>
    Public Function GetCSTData(ByRef sURL As String, ByRef szUser As String, ByRef Post(,) As String, ByRef azArray() As String, ByRef azHeaders() As String, ByRef SendType As String, ByRef sUnEncodedPostData As String) As Boolean
        Dim client As RestClient
        Dim request As RestRequest
        Dim response As IRestResponse
        Dim xDoc As New System.Xml.XmlDocument
        Dim xNode As System.Xml.XmlNode, xLeaf As System.Xml.XmlNode
        Dim sPrefix As String
        Dim i As Integer, n As Integer
        On Error GoTo ErrHandler

        GetCSTData = False
        ReDim azArray(0)
        ReDim azHeaders(0)

        client = New RestClient(sURL)
        request = New RestRequest(Method.POST)
        sUnEncodedPostData = ""
        For i = 1 To UBound(Post, 1)
            If Post(i, 1) <> "" Then
                request.AddParameter(Post(i, 1), Post(i, 2))
                If sUnEncodedPostData <> "" Then sUnEncodedPostData = sUnEncodedPostData & "&"
                sUnEncodedPostData = sUnEncodedPostData & Post(i, 1) & "=" & Post(i, 2)
            End If
        Next

        response = client.Execute(request)
        If response.ResponseStatus <> ResponseStatus.Completed Then Exit Function

        xDoc.LoadXml(response.Content)
        n = 0
        For Each xNode In xDoc.DocumentElement.ChildNodes
            If xNode.NodeType = System.Xml.XmlNodeType.Element Then
                If xNode.Name = "sendtype" Then
                    SendType = Trim(xNode.InnerText)
                ElseIf xNode.SelectNodes("*").Count > 0 Then
                    sPrefix = xNode.Name
                    If Left(sPrefix, 4) = "item" And IsNumeric(Mid(sPrefix, 5)) Then
                        sPrefix = "item" & Format(CInt(Mid(sPrefix, 5)), "000")
                    End If
                    For Each xLeaf In xNode.SelectNodes("*")
                        n = n + 1
                        ReDim Preserve azArray(n)
                        ReDim Preserve azHeaders(n)
                        azArray(n) = sPrefix & xLeaf.Name
                        azHeaders(n) = xLeaf.InnerText
                    Next
                Else
                    n = n + 1
                    ReDim Preserve azArray(n)
                    ReDim Preserve azHeaders(n)
                    azArray(n) = xNode.Name
                    azHeaders(n) = xNode.InnerText
                End If
            End If
        Next

        GetCSTData = response.IsSuccessful And SendType <> "0"
        Exit Function

ErrHandler:
        GetCSTData = False
    End Function

    ''' <summary>
    ''' Name of the Alvotra Online case in the workbook: the case data's "cstcasenum" lands in the
    ''' defined name CSTCASENUM on import, is kept in the case file and is empty in the defaults file.
    ''' Returns "" when there is none.
    ''' </summary>
    Public Function GetCurrentCSTCaseName() As String
        Dim vName As Object
        vName = GetSpecificField("CSTCASENUM")
        If IsDBNull(vName) Then
            GetCurrentCSTCaseName = ""
        Else
            GetCurrentCSTCaseName = Trim(CStr(vName))
        End If
    End Function

End Module
