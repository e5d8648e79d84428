Imports System.Net.Http
Imports System.Text

''' <summary>Drives the running site over HTTP as a browser does: cookies, the form's own fields, postbacks, page methods.</summary>
Public Class SiteClient
    ''' <summary>
    ''' The PORT environment variable selects the port. Without it, 8080 is used.
    ''' </summary>
    Public Shared ReadOnly BaseUrl As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8080")
    Public Const PagePath As String = "/Insurance/CashCollection.aspx"

    Private ReadOnly http As HttpClient
    Public Property Html As String = ""

    Public Sub New()
        ' The cookie container keeps the login session across requests, and redirects are followed
        ' so each response is the final page.
        http = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = True}) With {
            .BaseAddress = New Uri(BaseUrl)}
    End Sub

    Public Shared Function SignedIn(Optional user As String = "ADMIN", Optional hoCode As String = "H1") As SiteClient
        Dim client As New SiteClient()
        ' The login redirect to ReturnUrl is followed, so the client holds the cash collection
        ' page once this returns.
        client.Send(HttpMethod.Post, "/Login.aspx?ReturnUrl=" & WebUtility.UrlEncode(PagePath),
                    New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserCode", user}, {"HoCode", hoCode}}))
        Return client
    End Function

    Public Function Open(Optional query As String = "") As String
        Return Send(HttpMethod.Get, PagePath & query, Nothing)
    End Function

    Public Property LastUrl As Uri

    ''' <summary>Where the form posts back: the address of the last page received.</summary>
    Public ReadOnly Property Url As String
        Get
            ' LastUrl is set only by Send, so Open or SignedIn must run before any PostBack.
            Return LastUrl.PathAndQuery
        End Get
    End Property

    Private Function Send(method As HttpMethod, path As String, content As HttpContent) As String
        Using request As New HttpRequestMessage(method, path) With {.Content = content}
            Dim response = http.SendAsync(request).Result
            ' RequestMessage carries the final URI after redirects, so postbacks go to the page
            ' actually shown.
            LastUrl = response.RequestMessage.RequestUri
            ' Keeping the body here is what Fields, Value and PostBack parse next.
            Html = response.Content.ReadAsStringAsync().Result
            Return Html
        End Using
    End Function

    ''' <summary>The values the current form would post: inputs, checked boxes, selected options, text areas.</summary>
    Public Function Fields() As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        ' A later input with the same name overwrites an earlier one. An input without a type is
        ' treated like a text box.
        For Each m As Match In Regex.Matches(Html, "<input\b[^>]*>", RegexOptions.IgnoreCase)
            Dim name = Attr(m.Value, "name"), type = Attr(m.Value, "type").ToLowerInvariant()
            If name = "" OrElse type = "button" OrElse type = "submit" Then Continue For
            ' A plain substring test, so checked anywhere in the tag counts as checked.
            If (type = "checkbox" OrElse type = "radio") AndAlso Not m.Value.Contains("checked") Then Continue For
            ' A checkbox without a value posts "on", as browsers do.
            result(name) = If(type = "checkbox" AndAlso Attr(m.Value, "value") = "", "on", Attr(m.Value, "value"))
        Next
        For Each m As Match In Regex.Matches(Html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim options = Regex.Matches(m.Groups(2).Value, "<option\b[^>]*>", RegexOptions.IgnoreCase)
            Dim chosen = options.Cast(Of Match).FirstOrDefault(Function(o) o.Value.Contains("selected"))
            ' A select with no selected option posts its first option, and one with no options is
            ' left out.
            If chosen Is Nothing AndAlso options.Count > 0 Then chosen = options(0)
            If chosen IsNot Nothing Then result(Attr(m.Groups(1).Value, "name")) = Attr(chosen.Value, "value")
        Next
        For Each m As Match In Regex.Matches(Html, "<textarea\b([^>]*)>(.*?)</textarea>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            ' Leading CR and LF are trimmed because browsers drop the newline that directly
            ' follows the opening tag.
            result(Attr(m.Groups(1).Value, "name")) = WebUtility.HtmlDecode(m.Groups(2).Value).TrimStart(ChrW(13), ChrW(10))
        Next
        Return result
    End Function

    ''' <summary>Posts the form back with the control as __EVENTTARGET and the values changed as given.</summary>
    Public Function PostBack(target As String, Optional values As IDictionary(Of String, String) = Nothing) As String
        Dim form = Fields()
        form("__EVENTTARGET") = target
        form("__EVENTARGUMENT") = ""
        If values IsNot Nothing Then
            For Each pair In values
                ' A Nothing value removes the field, as when a box is unchecked, while any other
                ' value adds or replaces it.
                If pair.Value Is Nothing Then form.Remove(pair.Key) Else form(pair.Key) = pair.Value
            Next
        End If
        Return Send(HttpMethod.Post, Url, New FormUrlEncodedContent(form))
    End Function

    ''' <summary>Calls a page method with a JSON body, as the page's script does; returns the JSON answer.</summary>
    Public Function PageMethod(name As String, json As String) As String
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")
        Using request As New HttpRequestMessage(HttpMethod.Post, PagePath & "/" & name) With {.Content = content}
            ' Unlike Send, this leaves Html and LastUrl unchanged, so the form state stays that of
            ' the last page.
            Return http.SendAsync(request).Result.Content.ReadAsStringAsync().Result
        End Using
    End Function

    Public Function Value(name As String) As String
        Dim v As String = Nothing
        ' Fields are reparsed from the current Html on every call. A name that is not found gives
        ' Nothing.
        Return If(Fields().TryGetValue(name, v), v, Nothing)
    End Function

    Public Shared Function Attr(tag As String, name As String) As String
        ' Only double-quoted attributes preceded by whitespace match, and the name is used as
        ' regex text. For example, value="x&amp;y" yields x&y, and a missing attribute yields an
        ' empty string.
        Dim m = Regex.Match(tag, "\s" & name & "=""([^""]*)""", RegexOptions.IgnoreCase)
        Return If(m.Success, WebUtility.HtmlDecode(m.Groups(1).Value), "")
    End Function
End Class
