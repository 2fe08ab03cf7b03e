Imports System.Net.Sockets

' The tests share one site and database, and one of them empties the host types for a moment.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The dependencies page's jobs, through the started site as a browser uses it. Each test has a
''' password of its own: its ID numbers the password, its list, its script, its hosts and its user.
''' </summary>
Public Class PageTests

    ''' <summary>
    ''' Reads the count straight from ResetTasks, so a test sees what a postback changed in the
    ''' database, not just what the grid shows; the scalar comes back as an Object and CLng turns it
    ''' into a Long.
    ''' </summary>
    Private Shared Function TaskCount(passwordID As Integer) As Long
        Return CLng(Sql("SELECT COUNT(*) FROM ResetTasks WHERE PasswordID = @p0", passwordID))
    End Function

    ''' <summary>
    ''' Each row is recorded as an add by user u1 from the Web platform; the description is the
    ''' marker a test looks for in the activity grid RadGrid2.
    ''' </summary>
    Private Shared Sub AddAudit(passwordID As Integer, auditDate As String, description As String)
        Sql("INSERT INTO Auditing (PasswordID, AuditDate, Platform, UserID, Activity, Description) VALUES (@p0, @p1, 'Web', 'u1', 'Password Reset Dependency Added', @p2)", passwordID, auditDate, description)
    End Sub

    <Fact>
    Public Sub OpeningThePageShowsThePasswordItsTasksInOrderAndItsActivity()
        AddPassword(1001)
        AddHost(10011, "web-1001", 1, "Windows Server 2019", Nothing)
        ' Markup in the heartbeat message is checked further down to be shown encoded in the row,
        ' as &lt;b&gt;up&lt;/b&gt;, rather than rendered as bold.
        Sql("UPDATE Hosts SET HeartbeatMessage = '<b>up</b>' WHERE HostID = 10011")
        ' The tasks are inserted as b, a, c, but with OrderIndex 1, 0 and 2, so the expected order
        ' a, b, c shows the grid sorting by OrderIndex and not by insertion.
        AddTask(1001, "b", 10011, 1)
        AddTask(1001, "a", Nothing, 0)
        AddTask(1001, "c", Nothing, 2)
        AddAudit(1001, "2026-03-04 05:06:07", "added-1001")

        Dim page = Browser.SignIn(1001)

        Assert.Contains("for the password <strong>'Title 1001'</strong>", page.Html)
        Assert.Contains("<style type=""text/css"">.BaseColor {", page.Html)
        Assert.Matches("background-image: url\('/WebResource\.axd\?d=[^']+'\);", page.Html)
        Assert.Contains("var grid = document.getElementById('RadGrid1');", page.Html)
        Assert.Contains("function performSearch() {", page.Html)
        ' The host types are listed alphabetically after the All Host Types entry; host type 1
        ' shows as Windows and type 3 as Database Server, which is why later tests pass those IDs
        ' to AddHost.
        Assert.Equal({"All Host Types", "Database Server", "Linux", "Network Device", "Windows"}, page.Entries("HostTypes"))
        Assert.Equal({"dep-a", "dep-b", "dep-c"}, page.DependencyNames())
        Dim row = page.Row("dep-b")
        ' The row for dep-b joins its host, the password's account name, its script and the
        ' script's dependency type, and offers both menu items.
        For Each shown In {"web-1001", "account1001", "Script 1001", "Windows Service", ">Delete<", ">Send Heartbeat Request for Host<"}
            Assert.Contains(shown, row)
        Next
        Assert.Contains("&lt;b&gt;up&lt;/b&gt;", row)
        ' No culture is given at sign-in, so the stored 2026-03-04 05:06:07 is expected in
        ' month/day form with a 12-hour clock.
        Assert.Contains("<td>3/4/2026 5:06:07 AM</td>", page.Grid("RadGrid2"))
        Assert.Contains("added-1001", page.Grid("RadGrid2"))
    End Sub

    <Fact>
    Public Sub OperatingSystemsMergeAdjacentNamesAndLeaveOutThe2003Servers()
        AddPassword(1013)

        Dim page = Browser.SignIn(1013)

        ' Nine operating systems are expected, sorted, with no 2003 server among them;
        ' ChangingTheHostTypeReloadsTheOperatingSystems relies on this count of 9 for All Host
        ' Types.
        Assert.Equal({"Cisco IOS", "Debian", "Juniper Junos", "Red Hat Enterprise Linux", "Ubuntu", "Windows 11", "Windows Server 2016", "Windows Server 2019", "Windows Server 2022"},
                     page.Entries("OperatingSystems"))
    End Sub

    <Fact>
    Public Sub AuditDatesFollowTheUserCultureElseTheSessionCulture()
        AddPassword(1014)
        AddAudit(1014, "2026-03-04 17:06:07", "added-1014")

        ' With both cultures given, the user's de-DE wins over the session's en-US, so 17:06:07 on
        ' 4 March comes out as 04.03.2026 17:06:07; with only en-GB, the day comes first,
        ' separated by slashes.
        Assert.Contains("<td>04.03.2026 17:06:07</td>", Browser.SignIn(1014, "&UserCultureInfo=de-DE&CultureInfo=en-US").Grid("RadGrid2"))
        Assert.Contains("<td>04/03/2026 17:06:07</td>", Browser.SignIn(1014, "&CultureInfo=en-GB").Grid("RadGrid2"))
    End Sub

    <Fact>
    Public Sub WithNoHostTypesThePageSendsToRecordNotFound()
        AddPassword(1015)
        ' The host types are copied aside before the table is emptied, and Finally puts them back
        ' even when the assertion throws; otherwise every later test would find no host types and
        ' be sent to the error page as well.
        Sql("CREATE TABLE SavedHostTypes AS SELECT * FROM HostTypes")
        Sql("DELETE FROM HostTypes")
        Try
            Assert.Equal("/error/recordnotfound.aspx", Browser.SignIn(1015).Location)
        Finally
            Sql("INSERT INTO HostTypes SELECT * FROM SavedHostTypes")
            Sql("DROP TABLE SavedHostTypes")
        End Try
    End Sub

    <Fact>
    Public Sub ABrowserNotSignedInGoesToSignInAndComesBackSignedIn()
        AddPassword(1002)
        Dim page As New Browser

        page.Open(Browser.PagePath)

        ' Signing in is checked as a redirect to signin.aspx, with the page's path URL-encoded in
        ' ReturnUrl.
        Assert.Equal("/signin.aspx?ReturnUrl=%2fpasswords%2fshared%2fviewdependencies.aspx", page.Location)
        ' The user and password are appended to the sign-in URL; Open then follows the redirect
        ' back, because that Location starts with the page's path, so Html is the page itself.
        page.Open(page.Location & "&UserID=u1002&PasswordID=1002")
        Assert.Contains("<strong>'Title 1002'</strong>", page.Html)
    End Sub

    <Fact>
    Public Sub ARemoteSiteAccountCannotAddDeleteOrSendHeartbeats()
        AddPassword(1003)
        AddHost(10031, "host-1003", 1, "Windows 11", Nothing)
        AddTask(1003, "a", 10031, 0)

        Dim page = Browser.SignIn(1003, "&UserAccountSiteID=2")

        Assert.Matches("<a id=""LinkScriptButton"" class=""[^""]*stLink_Disabled"">", page.Html)
        ' Both items of the row's menu, Delete and the heartbeat request, are rendered disabled,
        ' with the remote-site explanation as their title.
        Assert.Equal(2, Regex.Matches(page.Row("dep-a"), "title=""This feature is not available for Remote Site login accounts."" class=""rmDisabled""").Count)
        ' The postback is forged even though the Delete item renders as a disabled span with no
        ' link, so the server has to refuse it on its own; the count stays 1. RadGrid1$i0$RadMenu1
        ' is the menu of the first row, and under RaisePostBackEvent the path 0:0 means root item
        ' 0, then its child 0, which is Delete.
        page.Post("RadGrid1$i0$RadMenu1", "0:0")
        Assert.Equal(1, TaskCount(1003))
    End Sub

    <Fact>
    Public Sub APassiveNodeCannotAddChangeLayoutsDeleteOrReorder()
        AddPassword(1004)
        AddTask(1004, "a", Nothing, 5)
        AddTask(1004, "b", Nothing, 7)

        Dim page = Browser.SignIn(1004, "&PassiveNode=True")

        Assert.Contains("<select disabled=""disabled"" id=""GridActionsComboBox""", page.Html)
        Assert.Matches("<a id=""LinkScriptButton"" class=""[^""]*stLink_Disabled"">", page.Html)
        ' On a passive node the row has no postback link for path 0:0, yet the forced post that
        ' follows must still leave both tasks in place.
        Assert.DoesNotContain("RadMenu1&#39;,&#39;0:0", page.Row("dep-a"))
        page.Post("RadGrid1$i0$RadMenu1", "0:0")
        Assert.Equal(2, TaskCount(1004))
        ' RowDrop$1$0 asks for row 1 to be dropped on row 0; the order both in the grid and in
        ' OrderIndex (5 then 7) must stay as it was, and no success message is shown.
        page.Post("RadGrid1", "RowDrop$1$0")
        Assert.Equal({"dep-a", "dep-b"}, page.DependencyNames())
        ' group_concat joins the OrderIndex values in ascending order, so an unchanged order reads
        ' "5,7".
        Assert.Equal("5,7", Sql("SELECT group_concat(OrderIndex) FROM (SELECT OrderIndex FROM ResetTasks WHERE PasswordID = 1004 ORDER BY OrderIndex)"))
        Assert.DoesNotContain("Successfully Reordered", page.Html)
    End Sub

    <Fact>
    Public Sub TheHeartbeatItemIsOffForRowsWithNoHostAnUnmanagedHostOrARemoteHost()
        AddPassword(1016)
        AddHost(10161, "unmanaged-1016", 1, "Windows 11", Nothing, unmanaged:=1)
        AddHost(10162, "remote-1016", 1, "Windows 11", Nothing, siteID:=3)
        AddTask(1016, "nohost", Nothing, 0)
        AddTask(1016, "unmanaged", 10161, 1)
        AddTask(1016, "remote", 10162, 2)

        Dim page = Browser.SignIn(1016)

        Assert.Contains("title=""The Script for this &#39;Dependency&#39; is not linked to a Host record"" class=""rmDisabled""", page.Row("dep-nohost"))
        Assert.Contains("title=""This Host record is set to Unmanaged, preventing Heartbeat Requests"" class=""rmDisabled""", page.Row("dep-unmanaged"))
        Assert.Contains("title=""You cannot perform live Host Heartbeat for Remote Site Locations."" class=""rmDisabled""", page.Row("dep-remote"))
        Assert.Contains(">Delete</a>", page.Row("dep-unmanaged"))
        ' Row index 1 is dep-unmanaged (OrderIndex 1), and 0:1 is its second menu item, the
        ' heartbeat request; the post must leave HeartbeatMessage NULL, which arrives as DBNull,
        ' and finish no heartbeat.
        page.Post("RadGrid1$i1$RadMenu1", "0:1")
        Assert.IsType(Of DBNull)(Sql("SELECT HeartbeatMessage FROM Hosts WHERE HostID = 10161"))
        Assert.DoesNotContain("HeartbeatFinished();", page.Html)
    End Sub

    <Fact>
    Public Sub SearchNarrowsTheTasksByEachFilterAndTheirCombination()
        AddPassword(1005)
        AddHost(10051, "alpha-srv", 1, "Windows Server 2019", Nothing)
        AddHost(10052, "beta-db", 3, "Ubuntu", "PostgreSQL")
        AddHost(10053, "gamma-db", 3, "Windows Server 2019", "SQL Server")
        AddTask(1005, "a", 10051, 0)
        AddTask(1005, "b", 10052, 1)
        AddTask(1005, "c", 10053, 2)
        AddTask(1005, "d", Nothing, 3)
        Dim page = Browser.SignIn(1005)
        ' A host type change posts back by itself first, as it does in a browser.
        Dim search = Sub(hostName As String, hostType As String, operatingSystem As String, databaseTypes As String())
                         page.Post("HostTypes", "", "HostTypes", page.EntryValue("HostTypes", hostType))
                         ' Post removes every field named in the changes, then adds back only the
                         ' pairs whose value is not Nothing; naming OperatingSystems and
                         ' DatabaseServerType with Nothing clears them first, so only the chosen
                         ' entries are posted, and several DatabaseServerType pairs post several
                         ' values. EntryValue is read after the host type postback, so each index
                         ' comes from the reloaded list; it is -1 for a text that is not listed.
                         Dim changes As New List(Of String) From {"HostName", hostName, "OperatingSystems", Nothing, "DatabaseServerType", Nothing}
                         If operatingSystem IsNot Nothing Then changes.AddRange({"OperatingSystems", page.EntryValue("OperatingSystems", operatingSystem)})
                         changes.AddRange(databaseTypes.SelectMany(Function(t) {"DatabaseServerType", page.EntryValue("DatabaseServerType", t)}))
                         page.Post("SearchButton", "", changes.ToArray())
                     End Sub

        search("", "All Host Types", Nothing, {})
        ' With no filter, dep-d, whose task has no host, is shown too; every filter that follows
        ' drops it.
        Assert.Equal({"dep-a", "dep-b", "dep-c", "dep-d"}, page.DependencyNames())
        search("db", "All Host Types", Nothing, {})
        ' The name filter matches part of a name: "db" finds beta-db and gamma-db.
        Assert.Equal({"dep-b", "dep-c"}, page.DependencyNames())
        search("", "Windows", Nothing, {})
        ' The Windows host type keeps only alpha-srv (type 1); gamma-db also runs Windows Server
        ' 2019 but is type 3.
        Assert.Equal({"dep-a"}, page.DependencyNames())
        search("", "All Host Types", "Windows Server 2019", {})
        Assert.Equal({"dep-a", "dep-c"}, page.DependencyNames())
        search("", "All Host Types", Nothing, {"PostgreSQL"})
        Assert.Equal({"dep-b"}, page.DependencyNames())
        search("", "All Host Types", Nothing, {"MySQL", "SQL Server"})
        ' Several database types widen the filter: MySQL or SQL Server keeps gamma-db, even though
        ' no host runs MySQL.
        Assert.Equal({"dep-c"}, page.DependencyNames())
        search("a", "All Host Types", "Windows Server 2019", {})
        ' The filters combine: "a" alone matches all three hosts, and Windows Server 2019 then
        ' leaves out beta-db.
        Assert.Equal({"dep-a", "dep-c"}, page.DependencyNames())
        search("alpha", "Database Server", Nothing, {})
        ' alpha-srv matches the name but is type 1, not Database Server, so no row is left.
        Assert.Empty(page.DependencyNames())
    End Sub

    <Fact>
    Public Sub ChangingTheHostTypeReloadsTheOperatingSystems()
        AddPassword(1017)
        Dim page = Browser.SignIn(1017)

        page.Post("HostTypes", "", "HostTypes", page.EntryValue("HostTypes", "Linux"))
        ' Choosing Linux cuts the list of nine down to its three Linux entries, and choosing All
        ' Host Types brings all nine back.
        Assert.Equal({"Debian", "Red Hat Enterprise Linux", "Ubuntu"}, page.Entries("OperatingSystems"))
        page.Post("HostTypes", "", "HostTypes", page.EntryValue("HostTypes", "All Host Types"))
        Assert.Equal(9, page.Entries("OperatingSystems").Length)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheTaskAuditsItAndKeepsTheFilters()
        AddPassword(1006)
        AddHost(10061, "keep-1006", 1, "Windows 11", Nothing)
        AddHost(10062, "other-1006", 1, "Windows 11", Nothing)
        AddTask(1006, "x", 10061, 0)
        AddTask(1006, "y", 10061, 1)
        AddTask(1006, "z", 10062, 2)
        Dim page = Browser.SignIn(1006)
        ' The name filter is set before the delete, so the grid shown afterwards shows the filter
        ' survived: dep-z is still in the table (count 2) but stays hidden.
        page.Post("SearchButton", "", "HostName", "keep")

        page.ClickRowMenu("dep-x", "Delete")

        Assert.Equal({"dep-y"}, page.DependencyNames())
        Assert.Equal(2, TaskCount(1006))
        ' The activity is read from a fresh sign-in; the entry carries the signed-in user u1006
        ' with Ann Lee, the names SignIn sends, and names the dependency, its script and its host.
        Dim activity = Browser.SignIn(1006).Grid("RadGrid2")
        Assert.Contains("<td>Password Reset Dependency Deleted</td>", activity)
        Assert.Contains("<td>u1006</td><td>Ann</td><td>Lee</td>", activity)
        Assert.Contains("dependency &#39;dep-x&#39; (script &#39;Script 1006&#39;, host &#39;keep-1006&#39;)", activity)
    End Sub

    <Fact>
    Public Sub HeartbeatChecksTheHostAndShowsTheResult()
        ' Port 0 lets the system choose a free port; the first listener stays open to answer the
        ' heartbeat, while the second is stopped at once, so its port is known and nothing is
        ' listening on it.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim closed As New TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        Dim closedPort = CType(closed.LocalEndpoint, IPEndPoint).Port
        closed.Stop()
        AddPassword(1007)
        AddHost(10071, "127.0.0.1", 1, "Windows 11", Nothing, port:=CType(listener.LocalEndpoint, IPEndPoint).Port)
        AddHost(10072, "127.0.0.1", 1, "Windows 11", Nothing, port:=closedPort)
        AddTask(1007, "on", 10071, 0)
        AddTask(1007, "off", 10072, 1)
        Dim page = Browser.SignIn(1007)

        page.ClickRowMenu("dep-on", "Send Heartbeat Request for Host")
        ' The heartbeat has already run within the post, so the listener can be stopped before the
        ' results are checked.
        listener.Stop()

        Assert.Contains("HeartbeatFinished();", page.Html)
        Assert.Matches("status-okay\.png[^>]*/>\s*<span [^>]*>Heartbeat successful at ", page.Row("dep-on"))
        page.ClickRowMenu("dep-off", "Send Heartbeat Request for Host")
        Assert.Matches("status-error\.png[^>]*/>\s*<span [^>]*>Heartbeat failed at ", page.Row("dep-off"))
        ' Only the host that answered is checked in the database, where HeartbeatStatus 1 is
        ' expected.
        Assert.Equal(1L, Sql("SELECT HeartbeatStatus FROM Hosts WHERE HostID = 10071"))
    End Sub

    <Fact>
    Public Sub DroppingARowOnAnotherReordersTheTasks()
        AddPassword(1008)
        For Each name In {"a", "b", "c"}
            ' Asc(name) - Asc("a") gives the OrderIndex values 0, 1 and 2 for a, b and c.
            AddTask(1008, name, Nothing, Asc(name) - Asc("a"))
        Next
        Dim page = Browser.SignIn(1008)
        Assert.Contains("&#39;RowDrop$&#39; + event.dataTransfer.getData", page.Row("dep-a"))

        ' Dropping row 2 (c) on row 0 puts c first and moves a and b down one place;
        ' substr(DependencyName, 5) removes the four-character "dep-" prefix, giving "c,a,b".
        page.Post("RadGrid1", "RowDrop$2$0")

        Assert.Equal({"dep-c", "dep-a", "dep-b"}, page.DependencyNames())
        Assert.Equal("c,a,b", Sql("SELECT group_concat(substr(DependencyName, 5)) FROM (SELECT DependencyName FROM ResetTasks WHERE PasswordID = 1008 ORDER BY OrderIndex)"))
        Assert.Contains("displayPopupMessage('Password Reset Dependency Successfully Reordered.');", page.Html)
    End Sub

    <Fact>
    Public Sub DroppingARowOnALaterPageReordersTheTasksOfThatPage()
        AddPassword(1019)
        For i = 0 To 11
            AddTask(1019, "t" & i.ToString("00"), Nothing, i)
        Next
        Dim page = Browser.SignIn(1019)
        ' Twelve tasks with ten to a page put t10 and t11 on the second page, whose index in
        ' Page$1 counts from zero.
        page.Post("RadGrid1", "Page$1")

        ' Row indexes count within the shown page, so RowDrop$1$0 moves t11 ahead of t10 and
        ' leaves the first ten tasks where they were.
        page.Post("RadGrid1", "RowDrop$1$0")

        Assert.Equal({"dep-t11", "dep-t10"}, page.DependencyNames())
        Assert.Equal("t00,t01,t02,t03,t04,t05,t06,t07,t08,t09,t11,t10", Sql("SELECT group_concat(substr(DependencyName, 5)) FROM (SELECT DependencyName FROM ResetTasks WHERE PasswordID = 1019 ORDER BY OrderIndex)"))
    End Sub

    ''' <summary>
    ''' A saved page size is looked up by user, grid name and the fixed resolution 1920x1080.
    ''' </summary>
    Private Shared Function SavedPageSize(user As String, grid As String) As Object
        Return Sql("SELECT PageSize FROM GridSettings WHERE UserID = @p0 AND GridName = @p1 AND ScreenResolution = '1920x1080'", user, grid)
    End Function

    <Fact>
    Public Sub LayoutActionsOnTheDependenciesGridAreSavedAndAppliedOnTheNextVisit()
        AddPassword(1009)
        For i = 0 To 24
            AddTask(1009, "t" & i.ToString("00"), Nothing, i)
        Next
        Dim page = Browser.SignIn(1009)
        ' By default the grid shows ten of the 25 tasks.
        Assert.Equal(10, page.DependencyNames().Length)
        Dim choose = Sub(action As String) page.Post("GridActionsComboBox", "", "GridActionsComboBox", page.EntryValue("GridActionsComboBox", action))

        choose("Reset to 20 Records")
        Assert.Equal(20, page.DependencyNames().Length)
        Assert.Contains("displayPopupMessage('Grid Settings Successfully Saved.');", page.Html)
        Assert.Equal("20", SavedPageSize("u1009", "SyncTasks2"))
        Assert.Equal(20, Browser.SignIn(1009).DependencyNames().Length)
        choose("Reset to All Records")
        Assert.Equal(25, page.DependencyNames().Length)
        ' All Records is saved as page size 0, and the next visit shows all 25 rows.
        Assert.Equal("0", SavedPageSize("u1009", "SyncTasks2"))
        page = Browser.SignIn(1009)
        Assert.Equal(25, page.DependencyNames().Length)
        choose("Save Grid Layout")
        Assert.Equal("0", SavedPageSize("u1009", "SyncTasks2"))
        choose("Reset to 30 Records")
        ' The settings row is deleted after choosing 30 Records, so the 30 read back next can only
        ' come from Save Grid Layout storing the grid's current size.
        Sql("DELETE FROM GridSettings WHERE UserID = 'u1009'")
        choose("Save Grid Layout")
        Assert.Equal("30", SavedPageSize("u1009", "SyncTasks2"))
        ' After an action runs, the combo box is expected to go back to its first prompt, Grid
        ' Layout Actions...; the selected option's value is used as an index into the entry texts.
        Assert.Equal("Grid Layout Actions...", page.Entries("GridActionsComboBox")(Integer.Parse(Regex.Match(page.Html, "<option value=""(\d+)"" selected=""selected"">\s*Grid Layout").Groups(1).Value)))
    End Sub

    <Fact>
    Public Sub LayoutActionsOnTheActivityGridAreSavedAndAppliedOnTheNextVisit()
        AddPassword(1018)
        For i = 0 To 24
            ' 25 audits dated one minute apart give the activity grid more rows than 20; rows
            ' counts the marker's occurrences in RadGrid2.
            AddAudit(1018, "2026-01-01 10:" & i.ToString("00") & ":00", "added-1018")
        Next
        Dim page = Browser.SignIn(1018)
        Dim rows = Function(browser As Browser) Regex.Matches(browser.Grid("RadGrid2"), "added-1018").Count

        page.Post("GridActionsComboBox2", "", "GridActionsComboBox2", page.EntryValue("GridActionsComboBox2", "Reset to 20 Records"))

        Assert.Equal(20, rows(page))
        ' The activity grid's setting is saved under its own grid name, DependencyAuditing,
        ' separately from SyncTasks2.
        Assert.Equal("20", SavedPageSize("u1018", "DependencyAuditing"))
        Assert.Equal(20, rows(Browser.SignIn(1018)))
    End Sub

    <Fact>
    Public Sub BackGoesToThePasswordsListOrToThePasswordsHome()
        AddPassword(1010)
        Dim page = Browser.SignIn(1010)
        page.Post("BackButton", "")
        ' With no NavFrom in the return URL, Back goes to the passwords list.
        Assert.Equal("/passwords/shared/viewpasswords.aspx?SortSeed=08010009", page.Location)

        ' NavFrom=PasswordsHome in the return URL sends Back to the passwords home instead.
        page = Browser.SignIn(1010, returnQuery:="?NavFrom=PasswordsHome")
        page.Post("BackButton", "")
        Assert.Equal("/passwords/shared/default_getscreenwidth.aspx", page.Location)
        ' The folder (7) became the list, and the password is gone from the session.
        page.Open(Browser.PagePath)
        page.Post("BackButton", "")
        Assert.Equal("/passwords/shared/viewpasswords.aspx?SortSeed=0E", page.Location)
    End Sub

    <Fact>
    Public Sub AddDependencyGoesToLinkScriptWithTheSameNavFrom()
        AddPassword(1011)
        Dim page = Browser.SignIn(1011, returnQuery:="?NavFrom=PasswordsHome")

        page.Post("LinkScriptButton", "")

        ' The NavFrom the page was opened with is passed on unchanged to linkscript.aspx.
        Assert.Equal("/passwords/shared/linkscript.aspx?NavFrom=PasswordsHome", page.Location)
    End Sub

    <Fact>
    Public Sub BothGridsPageThroughTheirRows()
        AddPassword(1012)
        For i = 0 To 11
            AddTask(1012, "t" & i.ToString("00"), Nothing, i)
            AddAudit(1012, "2026-01-01 10:" & i.ToString("00") & ":00", "added-1012-" & i.ToString("00"))
        Next
        Dim page = Browser.SignIn(1012)
        ' With 12 rows and ten to a page, the dependencies grid renders a postback link to its
        ' second page.
        Assert.Contains("__doPostBack(&#39;RadGrid1&#39;,&#39;Page$1&#39;)", page.Html)

        page.Post("RadGrid1", "Page$1")
        Assert.Equal({"dep-t10", "dep-t11"}, page.DependencyNames())
        page.Post("RadGrid2", "Page$1")
        ' The second activity page holds the two oldest entries, newest first (10:01 before
        ' 10:00); the dependencies grid is checked again afterwards to show it kept its own page.
        Assert.Equal({"added-1012-01", "added-1012-00"}, Regex.Matches(page.Grid("RadGrid2"), "added-1012-\d+").Cast(Of Match)().Select(Function(m) m.Value).ToArray())
        Assert.Equal({"dep-t10", "dep-t11"}, page.DependencyNames())
    End Sub

End Class
