Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' A browser session on the test site: keeps cookies, follows redirects, and posts the page's
''' form back with its hidden and input fields as a browser would.
''' </summary>
Public Class Browser

    ''' <summary>
    ''' An agent that Mono's browser capabilities report as taking cookies.
    ''' </summary>
    Public Const CookieAgent As String = "Mozilla/4.0 (compatible; MSIE 8.0; Windows NT 6.1)"

    Public ReadOnly Cookies As New CookieContainer()
    Private ReadOnly mClient As HttpClient

    Public Property Html As String
    Public Property Url As Uri
    Public Property Response As HttpResponseMessage

    ''' <param name="fromAddress">The loopback address to connect from, which the site takes as the
    ''' client's name (127.0.0.1 is "localhost").</param>
    Public Sub New(Optional userAgent As String = CookieAgent, Optional fromAddress As String = "127.0.0.1")
        Dim handler As New SocketsHttpHandler With {.CookieContainer = Cookies}
        handler.ConnectCallback =
            Function(context, cancel)
                Dim socket As New Sockets.Socket(Sockets.SocketType.Stream, Sockets.ProtocolType.Tcp)
                socket.Bind(New IPEndPoint(IPAddress.Parse(fromAddress), 0))
                socket.Connect(context.DnsEndPoint)
                Return New ValueTask(Of IO.Stream)(New Sockets.NetworkStream(socket, ownsSocket:=True))
            End Function
        mClient = New HttpClient(handler) With {.BaseAddress = SiteFixture.BaseUrl}
        mClient.DefaultRequestHeaders.UserAgent.ParseAdd(userAgent)
    End Sub

    Public Function Open(path As String) As String
        Return Send(New HttpRequestMessage(HttpMethod.Get, path))
    End Function

    Public Function Post(path As String, fields As IDictionary(Of String, String)) As String
        Return Send(New HttpRequestMessage(HttpMethod.Post, path) With {.Content = New FormUrlEncodedContent(fields)})
    End Function

    ''' <summary>
    ''' Clicks a submit button (by its name) of the current page.
    ''' </summary>
    Public Function Click(buttonName As String, Optional changes As IDictionary(Of String, String) = Nothing) As String
        Dim fields As Dictionary(Of String, String) = FormFields(changes)
        fields(buttonName) = Attribute(InputTag(buttonName), "value")
        Return Post(FormAction(), fields)
    End Function

    ''' <summary>
    ''' A postback raised by script: a link button, or a control with AutoPostBack.
    ''' </summary>
    Public Function PostBack(target As String, Optional changes As IDictionary(Of String, String) = Nothing) As String
        Dim fields As Dictionary(Of String, String) = FormFields(changes)
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = ""
        Return Post(FormAction(), fields)
    End Function

    ''' <summary>
    ''' Saves a new custom view with this title in the editor ("Save - go back to editor") and
    ''' returns its record ID.
    ''' </summary>
    Public Function SaveNewCustomView(title As String) As String
        Open("CustomViewEditor.aspx")
        Click("SaveButton", New Dictionary(Of String, String) From {{"TitleTextBox", title}})
        Click("ConfirmSaveYes2Button")
        Return Url.Query.Substring("?customguid=".Length)
    End Function

    ''' <summary>
    ''' The value a field of the current page holds, Nothing when the page has no such field.
    ''' </summary>
    Public Function FieldValue(name As String) As String
        Dim value As String = Nothing
        FormFields(Nothing).TryGetValue(name, value)
        Return value
    End Function

    Private Function Send(request As HttpRequestMessage) As String
        Response = mClient.SendAsync(request).Result
        Url = Response.RequestMessage.RequestUri
        Html = Response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    Private Function FormAction() As String
        Dim form As Match = Regex.Match(Html, "<form [^>]*action=""([^""]*)""")
        Return New Uri(Url, WebUtility.HtmlDecode(form.Groups(1).Value)).PathAndQuery
    End Function

    Private Function FormFields(changes As IDictionary(Of String, String)) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim type As String = Attribute(input.Value, "type")
            Dim name As String = Attribute(input.Value, "name")
            If name Is Nothing OrElse {"submit", "image", "button"}.Contains(type) Then Continue For
            If type = "checkbox" AndAlso Not input.Value.Contains("checked=""checked""") Then Continue For
            fields(name) = If(Attribute(input.Value, "value"), If(type = "checkbox", "on", ""))
        Next
        For Each selectList As Match In Regex.Matches(Html, "<select [^>]*name=""([^""]*)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim selected As Match = Regex.Match(selectList.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""")
            If selected.Success Then fields(selectList.Groups(1).Value) = WebUtility.HtmlDecode(selected.Groups(1).Value)
        Next
        If changes IsNot Nothing Then
            For Each change In changes
                fields(change.Key) = change.Value
            Next
        End If
        Return fields
    End Function

    Private Function InputTag(name As String) As String
        Return Regex.Match(Html, "<input [^>]*name=""" & Regex.Escape(name) & """[^>]*>").Value
    End Function

    Private Shared Function Attribute(tag As String, name As String) As String
        Dim match As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(match.Success, WebUtility.HtmlDecode(match.Groups(1).Value), Nothing)
    End Function

End Class
