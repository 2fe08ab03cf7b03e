Namespace Passwordstate

    ''' <summary>The password reset tasks (dependencies) linked to a password.</summary>
    Public Class ResetTask

        ''' <summary>Puts the password's Title and PasswordListID into the session.</summary>
        Public Shared Sub QueryPasswordInfoToLinkScript(ByVal PasswordID As String)
            Dim result As DataTable = Database.Query("SELECT Title, PasswordListID FROM Passwords WHERE PasswordID = @p0", PasswordID)
            If result.Rows.Count <> 0 Then
                HttpContext.Current.Session("Title") = result.Rows(0)("Title").ToString()
                HttpContext.Current.Session("PasswordListID") = result.Rows(0)("PasswordListID").ToString()
            End If
        End Sub

        ''' <summary>
        ''' The password's reset tasks in OrderIndex order, narrowed by each filter that is set: the
        ''' host name containing HostName, the host type named HostType ("All Host Types" for any),
        ''' and the host's operating system and database server type among the comma-joined names.
        ''' A task with no host has empty host fields.
        ''' </summary>
        Public Shared Function QueryDependenciesResetTasksWithFilter(ByVal PasswordID As String, ByVal HostName As String, ByVal HostType As String, ByVal OperatingSystems As String, ByVal DatabaseServerTypes As String) As DataTable
            Return Database.Query("SELECT t.TaskID, s.ScriptName, s.ScriptID, s.Inbuilt, s.ImageFileName, s.DependencyType, t.DependencyName, " &
                "p.PasswordListID, p.PasswordID, l.TreePath, p.UserName, h.HostID, COALESCE(h.HostName, '') AS HostName, h.RemoteConnectionPortNumber, " &
                "t.PasswordResetEnabled, CASE h.Unmanaged WHEN 1 THEN 'True' WHEN 0 THEN 'False' END AS Unmanaged, COALESCE(h.SiteID, 0) AS SiteID, t.OrderIndex, " &
                "CASE h.HeartbeatStatus WHEN 1 THEN 'True' WHEN 0 THEN 'False' END AS HostHeartbeatStatus, COALESCE(h.HeartbeatMessage, '') AS HostHeartbeatMessage, " &
                "'/images/' || s.ImageFileName AS DependencyImage, " &
                "CASE t.PasswordResetEnabled WHEN 1 THEN '/images/status-okay.png' ELSE '/images/status-error.png' END AS ResetImage, " &
                "CASE t.PasswordResetEnabled WHEN 1 THEN 'Password resets are enabled for this dependency.' ELSE 'Password resets are disabled for this dependency.' END AS ResetTooltip, " &
                "t.PrivilegedAccountCredentials " &
                "FROM ResetTasks t JOIN Scripts s ON s.ScriptID = t.ScriptID JOIN Passwords p ON p.PasswordID = t.PasswordID " &
                "JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID LEFT JOIN Hosts h ON h.HostID = t.HostID LEFT JOIN HostTypes ht ON ht.HostTypeID = h.HostTypeID " &
                "WHERE t.PasswordID = @p0 AND instr(COALESCE(h.HostName, ''), @p1) > 0 AND (@p2 = 'All Host Types' OR ht.HostType = @p2) " &
                "AND (@p3 = '' OR instr(',' || @p3 || ',', ',' || h.OperatingSystem || ',') > 0) " &
                "AND (@p4 = '' OR instr(',' || @p4 || ',', ',' || h.DatabaseServerType || ',') > 0) " &
                "ORDER BY t.OrderIndex, t.TaskID", PasswordID, HostName, HostType, OperatingSystems, DatabaseServerTypes)
        End Function

        ''' <summary>Deletes the task and records, against the password, what was deleted.</summary>
        Public Shared Sub DeleteResetTask(ByVal TaskID As String, ByVal DependencyName As String, ByVal HostID As String, ByVal HostName As String, ByVal PasswordListID As String, ByVal PasswordID As String, ByVal ScriptName As String, ByVal TreePath As String, ByVal UserName As String, ByVal DependencyType As String)
            Database.Execute("DELETE FROM ResetTasks WHERE TaskID = @p0", TaskID)
            Audit.AddAuditRecord(PasswordID, "Password Reset Dependency Deleted",
                                 "The " & DependencyType & " dependency '" & DependencyName & "' (script '" & ScriptName & "', host '" & HostName & "') was deleted from the password for account '" & UserName & "' in '" & TreePath & "'.")
        End Sub

        Public Shared Sub UpdateOrderIndexForDependency(ByVal TaskID As String, ByVal OrderIndex As String)
            Database.Execute("UPDATE ResetTasks SET OrderIndex = @p1 WHERE TaskID = @p0", TaskID, OrderIndex)
        End Sub

        ''' <summary>
        ''' Moves the task at position FromIndex of the password's tasks, in OrderIndex order, to
        ''' position ToIndex, and stores the positions 0 to n-1 as their OrderIndex.
        ''' </summary>
        Public Shared Sub ReorderResetTasks(ByVal FromIndex As String, ByVal ToIndex As String, ByVal PasswordID As String)
            Dim TaskIDs As List(Of Object) = Database.Query("SELECT TaskID FROM ResetTasks WHERE PasswordID = @p0 ORDER BY OrderIndex, TaskID", PasswordID).AsEnumerable().Select(Function(row) row("TaskID")).ToList()
            Dim Moved As Object = TaskIDs(CInt(FromIndex))
            TaskIDs.RemoveAt(CInt(FromIndex))
            TaskIDs.Insert(CInt(ToIndex), Moved)
            For i As Integer = 0 To TaskIDs.Count - 1
                UpdateOrderIndexForDependency(TaskIDs(i), i)
            Next
        End Sub

    End Class

End Namespace
