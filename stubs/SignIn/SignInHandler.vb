' Stand-in for the application's sign-in page and passwords list, which are not part of this
' project: it fills the session as they do, each key from the query string, then returns the
' browser to ReturnUrl. It checks no credentials; with no UserID given it shows a form for the keys.
Public Class SignInHandler
    Implements IHttpHandler, IRequiresSessionState

    Private Shared ReadOnly Keys As String() = {"UserID", "FirstName", "Surname", "PasswordID", "PasswordListID", "PasswordFolderID", "Title"}

    Private Shared ReadOnly Defaults As New Dictionary(Of String, String) From {
        {"UserAccountSiteID", "0"}, {"PassiveNode", "False"}, {"CultureInfo", "en-US"}, {"UserCultureInfo", ""}, {"ScreenResolution", "1920x1080"}}

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim query = context.Request.QueryString
        If String.IsNullOrEmpty(query("UserID")) Then
            context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""get"" action=""" & context.Request.Path & """>" &
                "<input type=""hidden"" name=""ReturnUrl"" value=""" & HttpUtility.HtmlAttributeEncode(query("ReturnUrl")) & """ />" &
                String.Concat(Keys.Select(Function(key) "<label>" & key & " <input name=""" & key & """ /></label><br />")) &
                "<input type=""submit"" value=""Sign in"" /></form></body></html>")
            Return
        End If
        For Each key In Keys
            context.Session(key) = query(key)
        Next
        For Each setting In Defaults
            context.Session(setting.Key) = If(query(setting.Key), setting.Value)
        Next
        context.Session("PassiveNode") = Boolean.Parse(context.Session("PassiveNode"))
        context.Response.Redirect(If(query("ReturnUrl"), "/"))
    End Sub

End Class
