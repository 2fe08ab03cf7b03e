Namespace Passwordstate

    Public Class Audit

        ''' <summary>The password's dependency audit records, newest first.</summary>
        Public Shared Function QueryAuditingForDependencies(ByVal PasswordID As String) As DataTable
            ' AuditID DESC orders records that share one AuditDate. The LIKE keeps every activity
            ' that starts with "Password Reset Dependency", such as the "Password Reset Dependency
            ' Deleted" records written by ResetTask.DeleteResetTask.
            Return Database.Query("SELECT AuditDate, Platform, UserID, FirstName, Surname, Activity, Description FROM Auditing WHERE PasswordID = @p0 AND Activity LIKE 'Password Reset Dependency%' ORDER BY AuditDate DESC, AuditID DESC", PasswordID)
        End Function

        ''' <summary>Records an activity on the password by the signed-in user.</summary>
        Friend Shared Sub AddAuditRecord(ByVal PasswordID As String, ByVal Activity As String, ByVal Description As String)
            ' This needs a request with session state. A session key that is unset is written as
            ' NULL, because Database sends Nothing as DBNull.
            Dim Session As SessionState.HttpSessionState = HttpContext.Current.Session
            Database.Execute("INSERT INTO Auditing (PasswordID, AuditDate, Platform, UserID, FirstName, Surname, Activity, Description) VALUES (@p0, @p1, 'Web', @p2, @p3, @p4, @p5, @p6)",
                             PasswordID, Date.Now, Session("UserID"), Session("FirstName"), Session("Surname"), Activity, Description)
        End Sub

    End Class

End Namespace
