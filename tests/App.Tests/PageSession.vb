Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' One visitor of the page: keeps the session cookie, reads the form of the last response and
''' posts it back whole, as a full-page postback does.
''' </summary>
Public Class PageSession
    Private ReadOnly _client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})
    Private ReadOnly _url As String
    Public Property Html As String
    Public Property Response As HttpResponseMessage

    Public Sub New(ByVal url As String)
        _url = url
        Response = _client.GetAsync(url).Result
        Html = Response.Content.ReadAsStringAsync().Result
    End Sub

    ''' <summary>The form's fields as the browser would post them: text and hidden inputs, ticked boxes, chosen options.</summary>
    Public Function Fields() As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim type As String = Attribute(input.Value, "type")
            If type = "text" OrElse type = "hidden" Then
                result(Attribute(input.Value, "name")) = WebUtility.HtmlDecode(Attribute(input.Value, "value"))
            ElseIf type = "checkbox" AndAlso input.Value.Contains("checked=""checked""") Then
                result(Attribute(input.Value, "name")) = "on"
            End If
        Next
        For Each sel As Match In Regex.Matches(Html, "<select name=""([^""]+)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim options As MatchCollection = Regex.Matches(sel.Groups(2).Value, "<option( selected=""selected"")? value=""([^""]*)""")
            Dim chosen As Match = options.Cast(Of Match).FirstOrDefault(Function(o) o.Groups(1).Success)
            result(sel.Groups(1).Value) = If(chosen, options(0)).Groups(2).Value
        Next
        Return result
    End Function

    ''' <summary>
    ''' Posts the form back with the changes (Nothing unticks a box or drops a field) and either a
    ''' submit button's name and value or a __doPostBack event target and argument.
    ''' </summary>
    Public Sub PostBack(ByVal changes As Dictionary(Of String, String), Optional ByVal eventTarget As String = "", Optional ByVal eventArgument As String = "")
        Dim form As Dictionary(Of String, String) = Fields()
        For Each change As KeyValuePair(Of String, String) In changes
            If change.Value Is Nothing Then form.Remove(change.Key) Else form(change.Key) = change.Value
        Next
        form("__EVENTTARGET") = eventTarget
        form("__EVENTARGUMENT") = eventArgument
        Response = _client.PostAsync(_url, New FormUrlEncodedContent(form)).Result
        Html = Response.Content.ReadAsStringAsync().Result
    End Sub

    Public Sub Search(ByVal changes As Dictionary(Of String, String))
        changes("btnPatientSearch") = "Search[Alt+R]"
        PostBack(changes)
    End Sub

    ''' <summary>The text of each cell of the results grid, a row a list, the header row first; the pager left out.</summary>
    Public Function Grid() As List(Of List(Of String))
        Dim table As Match = Regex.Match(Html, "<table[^>]*id=""grdPatients"".*?</table>", RegexOptions.Singleline)
        Return Regex.Matches(table.Value, "<tr[^>]*>(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match)().
            Where(Function(row) Not row.Value.StartsWith("<tr class=""pgr""")).
            Select(Function(row) Regex.Matches(row.Groups(1).Value, "<t[hd][^>]*>(.*?)</t[hd]>", RegexOptions.Singleline).Cast(Of Match)().
                Select(Function(cell) WebUtility.HtmlDecode(Regex.Replace(cell.Groups(1).Value, "<[^>]+>", "")).Trim()).ToList()).ToList()
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return Regex.Match(tag, "\b" & name & "=""([^""]*)""").Groups(1).Value
    End Function
End Class
