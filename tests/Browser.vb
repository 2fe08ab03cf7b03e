''' <summary>
''' A browser against the started site (APP_URL): signs in through the stand-in, reads the page's
''' HTML and posts back its form as a browser does.
''' </summary>
Public Class Browser

    Public Const PagePath As String = "/passwords/shared/viewdependencies.aspx"
    Private Shared ReadOnly Site As String = Environment.GetEnvironmentVariable("APP_URL")
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()})
    Private url As String

    Public Property Html As String
    ''' <summary>Where the last response redirected to, or Nothing.</summary>
    Public Property Location As String

    ''' <summary>Signs in as user "u" + passwordID (its own grid settings) and opens the page for the password.</summary>
    Public Shared Function SignIn(passwordID As Integer, Optional query As String = "", Optional returnQuery As String = "") As Browser
        Dim browser As New Browser
        browser.Open("/signin.aspx?UserID=u" & passwordID & "&FirstName=Ann&Surname=Lee&PasswordID=" & passwordID & "&PasswordListID=" & passwordID &
                     "&PasswordFolderID=7&ReturnUrl=" & HttpUtility.UrlEncode(PagePath & returnQuery) & query)
        Return browser
    End Function

    ''' <summary>GET, following a redirect to the page.</summary>
    Public Sub Open(path As String)
        Read(client.GetAsync(Site & path).Result, path)
        If Location IsNot Nothing AndAlso Location.StartsWith(PagePath) Then Read(client.GetAsync(Site & Location).Result, Location)
    End Sub

    Private Sub Read(response As HttpResponseMessage, path As String)
        url = path
        Location = response.Headers.Location?.OriginalString
        Html = response.Content.ReadAsStringAsync().Result
    End Sub

    ''' <summary>
    ''' Posts the form back as __doPostBack(target, argument) does, with the fields the page shows
    ''' with each field named in changes (name, value, name, value...) given those values instead;
    ''' a value of Nothing only removes the field.
    ''' </summary>
    Public Sub Post(target As String, argument As String, ParamArray changes As String())
        Dim fields = FormFields()
        fields.RemoveAll(Function(f) f.Key = "__EVENTTARGET" OrElse f.Key = "__EVENTARGUMENT")
        fields.Add(New KeyValuePair(Of String, String)("__EVENTTARGET", target))
        fields.Add(New KeyValuePair(Of String, String)("__EVENTARGUMENT", argument))
        fields.RemoveAll(Function(f) Enumerable.Range(0, changes.Length \ 2).Any(Function(i) changes(2 * i) = f.Key))
        For i = 0 To changes.Length - 1 Step 2
            If changes(i + 1) IsNot Nothing Then fields.Add(New KeyValuePair(Of String, String)(changes(i), changes(i + 1)))
        Next
        Dim action = HttpUtility.HtmlDecode(Regex.Match(Html, "<form [^>]*action=""([^""]*)""").Groups(1).Value)
        Dim folder = url.Split("?"c)(0)
        Dim actionUrl = folder.Substring(0, folder.LastIndexOf("/"c) + 1) & action
        Read(client.PostAsync(Site & actionUrl, New FormUrlEncodedContent(fields)).Result, actionUrl)
    End Sub

    ''' <summary>Posts a click on the link whose text is linkText in the grid row that shows rowText.</summary>
    Public Sub ClickRowMenu(rowText As String, linkText As String)
        Dim link = Regex.Match(Row(rowText), "__doPostBack\(&#39;([^&]+)&#39;,&#39;([^&]*)&#39;\)""><img [^>]*>" & Regex.Escape(linkText) & "<")
        Assert.True(link.Success, linkText & " is not a link in the row of " & rowText)
        Post(link.Groups(1).Value, link.Groups(2).Value)
    End Sub

    ''' <summary>The HTML of the dependencies grid's row that shows the text.</summary>
    Public Function Row(text As String) As String
        Return Regex.Matches(Grid("RadGrid1"), "<tr id=""RadGrid1_i\d+"".*?</tr>", RegexOptions.Singleline).Cast(Of Match)().First(Function(m) m.Value.Contains(text)).Value
    End Function

    ''' <summary>The HTML of a grid.</summary>
    Public Function Grid(id As String) As String
        Return Regex.Match(Html, "<div id=""" & id & """.*?</table>", RegexOptions.Singleline).Value
    End Function

    ''' <summary>The dependency names the grid shows, in order.</summary>
    Public Function DependencyNames() As String()
        Return Regex.Matches(Grid("RadGrid1"), "\bdep-[\w-]+").Cast(Of Match)().Select(Function(m) m.Value).Distinct().ToArray()
    End Function

    ''' <summary>The texts of a combo box's entries, in order.</summary>
    Public Function Entries(comboID As String) As String()
        Dim combo = Regex.Match(Html, "<(select|div) id=""" & comboID & """.*?</\1>", RegexOptions.Singleline).Value
        Return Regex.Matches(combo, "(?:<option [^>]*>|/>)\s*([^<]*?)\s*</(?:option|label)>").Cast(Of Match)().Select(Function(m) HttpUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

    ''' <summary>The value that the entry with that text posts.</summary>
    Public Function EntryValue(comboID As String, text As String) As String
        Return Array.IndexOf(Entries(comboID), text).ToString()
    End Function

    Private Function FormFields() As List(Of KeyValuePair(Of String, String))
        Dim fields As New List(Of KeyValuePair(Of String, String))
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim attribute = Function(name As String) Regex.Match(input.Value, "\b" & name & "=""([^""]*)""").Groups(1)
            Dim type = attribute("type").Value
            If input.Value.Contains("disabled=") OrElse type = "image" OrElse (type = "checkbox" AndAlso Not input.Value.Contains("checked=")) Then Continue For
            fields.Add(New KeyValuePair(Of String, String)(attribute("name").Value, HttpUtility.HtmlDecode(attribute("value").Value)))
        Next
        For Each selectTag As Match In Regex.Matches(Html, "<select [^>]*name=""([^""]+)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            If selectTag.Value.Substring(0, selectTag.Value.IndexOf(">"c)).Contains("disabled=") Then Continue For
            Dim chosen = Regex.Match(selectTag.Groups(2).Value, "<option value=""(\d+)"" selected")
            fields.Add(New KeyValuePair(Of String, String)(selectTag.Groups(1).Value, If(chosen.Success, chosen.Groups(1).Value, "0")))
        Next
        Return fields
    End Function

End Class
