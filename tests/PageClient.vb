Imports System.Net
Imports System.Web
Imports System.Web.Script.Serialization

' A browser's session with the running site (HK_URL, default http://127.0.0.1:8080).
Public Class PageClient
    ''' <summary>
    ''' HK_URL overrides the site address; when it is unset, the local default is used.
    ''' </summary>
    Public Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("HK_URL"), "http://127.0.0.1:8080")
    Public Const PagePath As String = "/HK/DepartmentCleaningRequest.aspx"
    ''' <summary>
    ''' One client per simulated browser: its cookie container keeps the session cookie from
    ''' sign-in, and redirects are not followed, so tests can see a 302.
    ''' </summary>
    Public ReadOnly Http As HttpClient
    ''' <summary>
    ''' Holds hidden ASP.NET fields such as view state from the last response, sent back with the
    ''' next postback.
    ''' </summary>
    Private _hidden As New Dictionary(Of String, String)

    Public Sub New(Optional ByVal hoCode As String = Nothing)
        Http = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False}) With {.BaseAddress = New Uri(BaseUrl)}
        If hoCode IsNot Nothing Then
            ' Signs in as ADMIN; the redirect is not followed, but the session cookie is kept.
            Post("/SignIn.aspx", New Dictionary(Of String, String) From {{"HoCode", hoCode}, {"UserCode", "ADMIN"}}).Dispose()
        End If
    End Sub

    Private Function Post(ByVal path As String, ByVal fields As Dictionary(Of String, String), Optional ByVal async As Boolean = False) As HttpResponseMessage
        Dim request As New HttpRequestMessage(HttpMethod.Post, path) With {.Content = New FormUrlEncodedContent(fields)}
        ' Asks for the partial-render delta an UpdatePanel gets, instead of the whole page.
        If async Then request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        ' Blocks on the task, so every call here is synchronous.
        Return Http.SendAsync(request).Result
    End Function

    ' GETs the page and keeps its hidden state for the next postback.
    Public Function Open() As String
        Return Remember(Http.GetStringAsync(PagePath).Result)
    End Function

    ' Posts the page back, as the UpdatePanel does, with its own state, the search fields and either
    ' btnSearch or a grid event.
    Public Function PostBack(ByVal fromDate As String, ByVal toDate As String, ByVal location As String, ByVal pageHeight As String,
                             Optional ByVal eventArgument As String = Nothing) As String
        ' Copied, so that the search fields set below do not enter the remembered state.
        Dim fields As New Dictionary(Of String, String)(_hidden)
        fields("txtRequestedDate") = fromDate
        fields("txtToDate") = toDate
        fields("txtLocationToClean") = location
        fields("hidHeight") = pageHeight
        If eventArgument Is Nothing Then
            fields("btnSearch") = "Search"
            ' Names the panel and the control behind the async postback.
            fields("ScriptManager1") = "UpdatePanel1|btnSearch"
        Else
            fields("__EVENTTARGET") = "GrdDepCleaning"
            fields("__EVENTARGUMENT") = eventArgument
            ' Grid paging arrives as an event on GrdDepCleaning, with its argument.
            fields("ScriptManager1") = "UpdatePanel1|GrdDepCleaning"
        End If
        fields("__ASYNCPOST") = "true"
        Using response = Post(PagePath, fields, True)
            Return Remember(response.Content.ReadAsStringAsync().Result)
        End Using
    End Function

    Private Function Remember(ByVal html As String) As String
        ' Matches two forms: a full page's hidden inputs, which are HTML-encoded and so get
        ' decoded, and a delta's |hiddenField|name|value| entries, which are taken as they are.
        For Each m As Match In Regex.Matches(html, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""|\|hiddenField\|(__\w+)\|([^|]*)\|")
            ' A later match for the same name overwrites an earlier one.
            If m.Groups(1).Success Then _hidden(m.Groups(1).Value) = HttpUtility.HtmlDecode(m.Groups(2).Value) Else _hidden(m.Groups(3).Value) = m.Groups(4).Value
        Next
        Return html
    End Function

    ' Calls a page method as the page's script does and returns its "d".
    Public Function CallMethod(ByVal name As String, ByVal paramData As Dictionary(Of String, String)) As Object
        Dim json As New JavaScriptSerializer()
        ' Serialising New With {paramData} gives {"paramData": {...}}, so the page method receives
        ' one argument named paramData.
        Dim body As New StringContent(json.Serialize(New With {paramData}), Text.Encoding.UTF8, "application/json")
        Dim answer As String = Http.PostAsync(PagePath & "/" & name, body).Result.Content.ReadAsStringAsync().Result
        ' ASP.NET wraps a page method's result in "d", which may be a string or a dictionary, as
        ' GetSaved's STATUS shows.
        Return json.Deserialize(Of Dictionary(Of String, Object))(answer)("d")
    End Function

    ' Sends hoCode and usCode too, as any client may; the page takes the hospital and user from the session.
    Public Function Save(ByVal hoCode As String, ByVal reqDate As DateTime, ByVal loCode As String, ByVal bdCode As String,
                         ByVal remarks As String, Optional ByVal lowPriority As Boolean = False) As Dictionary(Of String, Object)
        ' rDate uses the 12-hour invariant form, so 13:00 is sent as "01:00 PM"; pRior is "1" for
        ' low priority and "0" otherwise.
        Return CallMethod("GetSaved", New Dictionary(Of String, String) From {
            {"rDate", reqDate.ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)}, {"hoCode", hoCode},
            {"usCode", "ADMIN"}, {"loCode", loCode}, {"bdCode", bdCode}, {"rMark", remarks}, {"pRior", If(lowPriority, "1", "0")}})
    End Function

    Public Shared Function FieldValue(ByVal html As String, ByVal id As String) As String
        ' Takes the first input with this id whose value follows it; returns "" when there is
        ' none, and the value is not HTML-decoded.
        Return Regex.Match(html, "<input[^>]*id=""" & id & """[^>]*value=""([^""]*)""").Groups(1).Value
    End Function

    ' The grid's rows (without the header), each as its cells' markup.
    Public Shared Function GridRows(ByVal html As String) As List(Of String)
        ' Stops at the first </table> after the grid's opening tag.
        Dim grid As Match = Regex.Match(html, "<table[^>]*id=""GrdDepCleaning""[\s\S]*?</table>")
        Dim rows As New List(Of String)
        For Each m As Match In Regex.Matches(grid.Value, "<tr[^>]*>\s*<td[\s\S]*?</tr>")
            ' Header cells are th, not td, and of the td rows only data rows carry lblReqDate.
            If m.Value.Contains("lblReqDate") Then rows.Add(m.Value)
        Next
        Return rows
    End Function
End Class
