Namespace Passwordstate

    Public Class Common

        ''' <summary>
        ''' Sends a browser whose session is not signed in (no UserID) to the sign-in page, which
        ''' returns it to ReturnPath afterwards.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal ReturnPath As String)
            If Convert.ToString(HttpContext.Current.Session("UserID")) = "" Then
                HttpContext.Current.Response.Redirect(ConfigurationManager.AppSettings("SignInPage") & "?ReturnUrl=" & HttpUtility.UrlEncode(ReturnPath))
            End If
        End Sub

        ''' <summary>
        ''' The style element for the theme classes, in the colour of the BaseColor setting.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">.BaseColor { background-color: " & ConfigurationManager.AppSettings("BaseColor") & "; color: #FFFFFF; }</style>"
        End Function

    End Class

End Namespace
