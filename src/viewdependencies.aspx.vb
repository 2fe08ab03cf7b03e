Imports System.Text
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Imports Passwordstate


''' <summary>
''' Page for the reset dependencies of the password in Session("PasswordID"). RadGrid1 lists the
''' reset tasks and RadGrid2 their audit records.
''' </summary>
Public Class passwords_shared_viewdependencies
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents litHead As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager
    Protected WithEvents Image2 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents RadCodeBlock2 As Global.Telerik.Web.UI.RadCodeBlock
    Protected WithEvents HostName As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents HostTypes As Global.Telerik.Web.UI.RadComboBox
    Protected WithEvents OperatingSystems As Global.Telerik.Web.UI.RadComboBox
    Protected WithEvents DatabaseServerType As Global.Telerik.Web.UI.RadComboBox
    Protected WithEvents SearchButton As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents RadGrid1 As Global.Telerik.Web.UI.RadGrid
    Protected WithEvents BackButton As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkScriptButton As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents GridActionsComboBox As Global.Telerik.Web.UI.RadComboBox
    Protected WithEvents GridActions As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents RecentyActivityImage As Global.System.Web.UI.WebControls.Image
    Protected WithEvents ClearFilterButton As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents RadGrid2 As Global.Telerik.Web.UI.RadGrid
    Protected WithEvents GridActionsComboBox2 As Global.Telerik.Web.UI.RadComboBox
    Protected WithEvents GridActions3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents RecentActivityPanel As Global.Telerik.Web.UI.RadAjaxPanel
    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)
            litHead.Text = Environment.NewLine & Common.ReturnCSSStyling()

            ' Saved layouts are applied only on the first request, so postbacks keep the grid's
            ' current state.
            GridSetting.LoadGridSettings("SyncTasks2", Session("ScreenResolution"), RadGrid1)
            GridSetting.LoadGridSettings("DependencyAuditing", Session("ScreenResolution"), RadGrid2)

            ResetTask.QueryPasswordInfoToLinkScript(Session("PasswordID"))

            QueryHostTypes()
            QueryOperatingSystems("")

            ' Any site ID other than "0" loses the link script action, both on the server and in
            ' the browser.
            If System.Web.HttpContext.Current.Session("UserAccountSiteID") <> "0" Then
                LinkScriptButton.Enabled = False
                LinkScriptButton.OnClientClick = Nothing
                LinkScriptButton.CssClass = "stLink_Disabled"
            End If

            If Session("PassiveNode") = True Then
                GridActionsComboBox.Enabled = False
                LinkScriptButton.Enabled = False
                LinkScriptButton.OnClientClick = Nothing
                LinkScriptButton.CssClass = "stLink_Disabled"
            End If

        End If

    End Sub

    Public Sub QueryHostTypes()
        Dim Counter As Integer = 0
        Dim result As DataTable

        result = HostType.QueryHostTypes(New String() {""})

        If result.Rows.Count = 0 Then
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodBase.GetCurrentMethod().Name
            ' With endResponse False, execution continues after the redirect, so the rest of this
            ' method and Page_Load still run.
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            For Each dr As DataRow In result.Rows
                Dim rcbItem As New RadComboBoxItem()
                rcbItem.Text = dr("HostType").ToString
                rcbItem.Value = dr("HostTypeID").ToString
                HostTypes.Items.Insert(Counter, rcbItem)
                Counter = Counter + 1
            Next
        End If

        result.Dispose()


        ' The "All" entry is added last at index 0 so it sits above the loaded types. Its empty
        ' value makes HostTypes_SelectedIndexChanged load operating systems for every host type.
        ' It is added even when no host types were found.
        Dim rcbItemAll As New RadComboBoxItem()
        rcbItemAll.Text = "All Host Types"
        rcbItemAll.Value = ""
        rcbItemAll.Selected = True
        HostTypes.Items.Insert(0, rcbItemAll)

    End Sub

    Public Sub QueryOperatingSystems(ByVal HostTypeID As String)
        Dim Counter As Integer = 0
        Dim result As DataTable
        Dim PrevOperatingSystem As String = ""

        ' The list is cleared first because this runs again each time the host type changes.
        OperatingSystems.Items.Clear()

        result = OperatingSystem.QueryOperatingSystems(HostTypeID, "")
        If result.Rows.Count = 0 Then
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodBase.GetCurrentMethod().Name
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            For Each dr As DataRow In result.Rows
                ' Only adjacent rows with the same OperatingSystem are merged. For example, A, A,
                ' B gives A, B, but A, B, A gives all three. This relies on the query returning
                ' rows grouped by name.
                If PrevOperatingSystem <> dr("OperatingSystem").ToString() Then
                    Dim rcbItem As New RadComboBoxItem()
                    rcbItem.Text = dr("OperatingSystem").ToString
                    rcbItem.Value = dr("OperatingSystem").ToString
                    If dr("OperatingSystem").ToString <> "Windows Server 2003" And dr("OperatingSystem").ToString <> "Windows Small Business Server 2003" Then
                        OperatingSystems.Items.Insert(Counter, rcbItem)
                        Counter = Counter + 1
                    End If
                End If
                ' PrevOperatingSystem is updated even for excluded names, so their repeats are
                ' skipped as well.
                PrevOperatingSystem = dr("OperatingSystem").ToString()
            Next
        End If

        result.Dispose()
    End Sub

#Region " Shared Grid work "

    Protected Sub GridActionsComboBox_SelectedIndexChanged(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox.SelectedIndexChanged
        Dim PageSizeValue As String = GridActionsComboBox.SelectedValue

        If PageSizeValue = "0" Then
            RadGrid1.AllowPaging = False

        ElseIf PageSizeValue = "Save" Then
            ' "Save" keeps the current page size and stores it as the value to save. "0" turns
            ' paging off and saves "0". Any other value must be numeric, or CInt throws.
            PageSizeValue = RadGrid1.PageSize

        Else
            RadGrid1.AllowPaging = True
            RadGrid1.PageSize = CInt(PageSizeValue)

        End If

        ' This grid key must match the one used by LoadGridSettings in Page_Load, or the saved
        ' layout is never read back.
        GridSetting.SaveGridSettings("SyncTasks2", Session("ScreenResolution"), RadGrid1, PageSizeValue)
        ' The grid returns to the first page because a larger page size can leave the current
        ' index past the last page.
        RadGrid1.CurrentPageIndex = 0
        RadGrid1.Rebind()
        ' The combo box is reset to its prompt entry so that choosing the same action again raises
        ' SelectedIndexChanged again.
        GridActionsComboBox.SelectedValue = "Grid Layout Actions..."

        Dim Script As String = "displayPopupMessage('Grid Settings Successfully Saved.');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", Script, True)
    End Sub


    Protected Sub RadMenu1_ItemClick(ByVal sender As Object, ByVal e As RadMenuEventArgs)
        Dim strArguments() As String
        ' The menu sits inside a grid row. A click from anywhere else has no row to act on and is
        ' ignored.
        Dim ownerItem As GridDataItem = TryCast(CType(sender, Control).NamingContainer, GridDataItem)
        If ownerItem Is Nothing Then
            Exit Sub
        End If

        strArguments = GetCommandArguments(ownerItem)

        Dim strCommandName As String = e.Item.Text

        ' This repeats the remote site and passive node gates applied to the menu in
        ' RadGrid1_ItemDataBound. A postback for a menu item still does nothing for these
        ' sessions, whatever state the item had in the browser.
        If System.Web.HttpContext.Current.Session("UserAccountSiteID") <> "0" OrElse Session("PassiveNode") = True Then
            Exit Sub
        End If

        If strCommandName = "Send Heartbeat Request for Host" Then
            ' These are the same three conditions that disable the heartbeat item when the row is
            ' bound: no host name, an unmanaged host, or a host at a site other than "0".
            If strArguments(10) = "" OrElse Convert.ToString(ownerItem.GetDataKeyValue("Unmanaged")) = "True" OrElse Convert.ToString(ownerItem.GetDataKeyValue("SiteID")) <> "0" Then
                Exit Sub
            End If

            ' Host name and port are used for the live check, and the result is recorded against
            ' HostID (index 9).
            Dim HostOnline As Boolean = Host.HostOnline(strArguments(10), strArguments(11))

            If HostOnline = True Then
                Host.ReportSuccessfulHeartbeat(strArguments(9))
            Else
                Host.ReportFailedHeartbeat(strArguments(9))
            End If

            RadGrid1.Rebind()

            Dim Script2 As String = "HeartbeatFinished();"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavaScript", Script2, True)

        ElseIf strCommandName = "Delete" Then
            ResetTask.DeleteResetTask(strArguments(0), strArguments(3), strArguments(9), strArguments(10), strArguments(4), strArguments(5), strArguments(1), strArguments(6), strArguments(7), strArguments(8))
            ' The grid is reloaded through the current filters rather than unfiltered.
            UpdateGridSearchData()
        End If
    End Sub

    Private Function GetCommandArguments(ByVal item As GridDataItem) As String()
        ' The order of these keys fixes the array indexes used in RadMenu1_ItemClick (0 TaskID, 9
        ' HostID, 10 HostName, 11 RemoteConnectionPortNumber). Inserting or moving a key shifts
        ' every argument passed to DeleteResetTask and Host.
        Dim keyNames() As String = {"TaskID", "ScriptName", "ScriptID", "DependencyName", "PasswordListID", "PasswordID", "TreePath", "UserName", "DependencyType", "HostID", "HostName", "RemoteConnectionPortNumber"}
        Dim values(keyNames.Length - 1) As String
        For k As Integer = 0 To keyNames.Length - 1
            values(k) = Convert.ToString(item.GetDataKeyValue(keyNames(k)))
        Next
        Return values
    End Function

    Protected Sub RadGrid1_ItemDataBound(ByVal sender As Object, ByVal e As GridItemEventArgs) Handles RadGrid1.ItemDataBound
        If TypeOf e.Item Is GridDataItem Then
            Dim menu As RadMenu = CType(e.Item.FindControl("RadMenu1"), RadMenu)

            Dim TaskID As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("TaskID").ToString()
            Dim SystemScriptName As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("ScriptName").ToString()
            Dim SystemScriptID As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("ScriptID").ToString()
            Dim DependencyName As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("DependencyName").ToString()
            Dim PasswordListID As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("PasswordListID").ToString()
            Dim PasswordID As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("PasswordID").ToString()
            Dim TreePath As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("TreePath").ToString()
            Dim ManagedAccountName As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("UserName").ToString()
            Dim DependencyType As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("DependencyType").ToString()
            Dim HostID As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("HostID").ToString()
            Dim HostName As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("HostName").ToString()
            Dim RemoteConnectionPortNumber As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("RemoteConnectionPortNumber").ToString()
            Dim PasswordResetEnabled As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("PasswordResetEnabled").ToString()
            Dim HostNameIsUnmanaged As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("Unmanaged").ToString()
            Dim SiteID As String = e.Item.OwnerTableView.DataKeyValues(e.Item.ItemIndex)("SiteID").ToString()

            ' Fields are joined with "¿" in the same order as keyNames in GetCommandArguments, so
            ' both lists must change together.
            Dim strCommandArgument As String = TaskID & "¿" & SystemScriptName & "¿" & SystemScriptID & "¿" & DependencyName & "¿" & PasswordListID & "¿" & PasswordID & "¿" & TreePath & "¿" & ManagedAccountName & "¿" & DependencyType & "¿" & HostID & "¿" & HostName & "¿" & RemoteConnectionPortNumber

            menu.FindItemByText("Send Heartbeat Request for Host").Value = strCommandArgument
            menu.FindItemByText("Delete").Value = strCommandArgument

            ' The heartbeat checks run in sequence, so when several apply, the tooltip set last is
            ' the one shown.
            If HostName = "" Then
                menu.FindItemByText("Send Heartbeat Request for Host").Enabled = False
                menu.FindItemByText("Send Heartbeat Request for Host").ToolTip = "The Script for this 'Dependency' is not linked to a Host record"
            End If

            If HostNameIsUnmanaged = "True" Then
                menu.FindItemByText("Send Heartbeat Request for Host").Enabled = False
                menu.FindItemByText("Send Heartbeat Request for Host").ToolTip = "This Host record is set to Unmanaged, preventing Heartbeat Requests"
            End If

            If SiteID <> "0" Then
                menu.FindItemByText("Send Heartbeat Request for Host").Enabled = False
                menu.FindItemByText("Send Heartbeat Request for Host").ToolTip = "You cannot perform live Host Heartbeat for Remote Site Locations."
            End If

            If System.Web.HttpContext.Current.Session("UserAccountSiteID") <> "0" Then
                menu.FindItemByText("Send Heartbeat Request for Host").Enabled = False
                menu.FindItemByText("Send Heartbeat Request for Host").ToolTip = "This feature is not available for Remote Site login accounts."

                menu.FindItemByText("Delete").Enabled = False
                menu.FindItemByText("Delete").ToolTip = "This feature is not available for Remote Site login accounts."
            End If

            ' On a passive node both items are disabled with no tooltip of their own, so any
            ' earlier tooltip stays.
            If Session("PassiveNode") = True Then
                menu.FindItemByText("Delete").Enabled = False
                menu.FindItemByText("Send Heartbeat Request for Host").Enabled = False
            End If

        End If
    End Sub

    Protected Sub RadGrid1_NeedDataSource(ByVal source As Object, ByVal e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid1.NeedDataSource

        ' Checked operating systems are joined with commas and no trailing comma. For example,
        ' "Windows" and "Linux" become "Windows,Linux", and nothing checked gives "".
        Dim OperatingSystemNames As New StringBuilder
        Dim i As Integer = 1
        Dim Coll As IList(Of RadComboBoxItem) = OperatingSystems.CheckedItems

        If Coll.Count <> 0 Then
            For Each item As RadComboBoxItem In Coll
                If i <> Coll.Count Then
                    OperatingSystemNames.Append(item.Text & ",")
                Else
                    OperatingSystemNames.Append(item.Text)
                End If
                i = i + 1
            Next
        End If

        ' The checked database server types are joined the same way.
        Dim DatabaseServerTypeNames As New StringBuilder
        Dim ii As Integer = 1
        Dim Coll2 As IList(Of RadComboBoxItem) = DatabaseServerType.CheckedItems

        If Coll2.Count <> 0 Then
            For Each item As RadComboBoxItem In Coll2
                If ii <> Coll2.Count Then
                    DatabaseServerTypeNames.Append(item.Text & ",")
                Else
                    DatabaseServerTypeNames.Append(item.Text)
                End If
                ii = ii + 1
            Next
        End If

        ' The host type filter is sent as display text, not ID, so the "All Host Types" entry
        ' reaches the query as that literal text. UpdateGridSearchData builds the same arguments,
        ' so keep the two in step.
        RadGrid1.DataSource = ResetTask.QueryDependenciesResetTasksWithFilter(Session("PasswordID"), HostName.Text, HostTypes.SelectedItem.Text, OperatingSystemNames.ToString(), DatabaseServerTypeNames.ToString())

    End Sub


    Protected Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackButton.Click
        If Request.QueryString("NavFrom") = "PasswordsHome" Then
            ' Returning to the passwords home restores the folder as the current list and drops
            ' the selected password.
            Session("PasswordListID") = Session("PasswordFolderID")
            Session.Remove("PasswordID")
            Response.Redirect("/passwords/shared/default_getscreenwidth.aspx")
        Else
            ' The list ID is passed through Crypto.XOREncryption as SortSeed, not as plain text.
            Dim Seed As String = Crypto.XOREncryption("9119", Session("PasswordListID"))
            Response.Redirect("/passwords/shared/viewpasswords.aspx?SortSeed=" & Seed)
        End If
    End Sub

    Protected Sub LinkScriptButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkScriptButton.Click
        ' The current NavFrom value is passed on unchanged.
        Response.Redirect("linkscript.aspx?NavFrom=" & Request.QueryString("NavFrom"))
    End Sub

    Protected Sub RadGrid_RowDrop(ByVal sender As Object, ByVal e As GridDragDropEventArgs)
        Dim index As String
        Dim itemOrderBefore As String
        Dim dataItem As GridDataItem
        Dim TaskID As String

        ' An empty HtmlElement means the row was dropped on a grid item rather than on a page
        ' element. Only a drop onto another row of RadGrid1 is reordered, and never on a passive
        ' node.
        If String.IsNullOrEmpty(e.HtmlElement) = True Then
            If e.DraggedItems(0).OwnerGridID = RadGrid1.ClientID Then
                If Not e.DestDataItem Is Nothing Then
                    If e.DestDataItem.OwnerGridID = RadGrid1.ClientID Then
                        If Session("PassiveNode") = False Then
                            ' Each row's position in the whole grid is compared with its stored
                            ' OrderIndex as strings, and any difference is saved.
                            For Each dataItem In RadGrid1.Items
                                index = dataItem.DataSetIndex.ToString()
                                itemOrderBefore = CType(dataItem.GetDataKeyValue("OrderIndex"), String)
                                TaskID = CType(dataItem.GetDataKeyValue("TaskID"), String)

                                If index <> itemOrderBefore Then ' was moved.
                                    ResetTask.UpdateOrderIndexForDependency(TaskID, index)
                                End If
                            Next

                            ' The string variable index is reused here to hold the dragged row's
                            ' position.
                            index = e.DraggedItems(0).DataSetIndex

                            ResetTask.ReorderResetTasks(index, e.DestDataItem.DataSetIndex.ToString(), Session("PasswordID"))
                            RadGrid1.Rebind()

                            Dim Script As String = "displayPopupMessage('Password Reset Dependency Successfully Reordered.');"
                            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", Script, True)
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    Protected Sub SearchButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        UpdateGridSearchData()
    End Sub

    Public Sub UpdateGridSearchData()
        Dim OperatingSystemNames As New StringBuilder
        Dim i As Integer = 1
        Dim Coll As IList(Of RadComboBoxItem) = OperatingSystems.CheckedItems

        If Coll.Count <> 0 Then
            For Each item As RadComboBoxItem In Coll
                If i <> Coll.Count Then
                    OperatingSystemNames.Append(item.Text & ",")
                Else
                    OperatingSystemNames.Append(item.Text)
                End If
                i = i + 1
            Next
        End If

        Dim DatabaseServerTypeNames As New StringBuilder
        Dim ii As Integer = 1
        Dim Coll2 As IList(Of RadComboBoxItem) = DatabaseServerType.CheckedItems

        If Coll2.Count <> 0 Then
            For Each item As RadComboBoxItem In Coll2
                If ii <> Coll2.Count Then
                    DatabaseServerTypeNames.Append(item.Text & ",")
                Else
                    DatabaseServerTypeNames.Append(item.Text)
                End If
                ii = ii + 1
            Next
        End If

        ' Same filter as RadGrid1_NeedDataSource. It is assigned here so that a search or delete
        ' rebinds with the current filter values.
        RadGrid1.DataSource = ResetTask.QueryDependenciesResetTasksWithFilter(Session("PasswordID"), HostName.Text, HostTypes.SelectedItem.Text, OperatingSystemNames.ToString(), DatabaseServerTypeNames.ToString())
        RadGrid1.Rebind()
    End Sub

    Protected Sub HostTypes_SelectedIndexChanged(ByVal sender As Object, ByVal e As RadComboBoxSelectedIndexChangedEventArgs) Handles HostTypes.SelectedIndexChanged
        If HostTypes.SelectedValue = "" Then
            QueryOperatingSystems("")
        Else
            QueryOperatingSystems(HostTypes.SelectedValue)
        End If
    End Sub

#End Region


    Private Sub RadGrid2_NeedDataSource(ByVal sender As Object, ByVal e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid2.NeedDataSource
        Get_RadGrid2_Data()
    End Sub

    Protected Sub Get_RadGrid2_Data()
        RadGrid2.DataSource = Audit.QueryAuditingForDependencies(Session("PasswordID"))

        Dim AuditDateColumn As GridBoundColumn = CType(Me.RadGrid2.Columns.FindByUniqueName("AuditDate"), GridBoundColumn)

        ' The user's own culture takes precedence over the session default. Short date and long
        ' time patterns are combined. For en-US this gives "{0:M/d/yyyy h:mm:ss tt}".
        If Session("UserCultureInfo").ToString() <> "" Then
            Dim DateTimeFormat As System.Globalization.DateTimeFormatInfo = New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString(), False).DateTimeFormat
            AuditDateColumn.DataFormatString = "{0:" + DateTimeFormat.ShortDatePattern + " " + DateTimeFormat.LongTimePattern + "}"
        Else
            Dim DateTimeFormat As System.Globalization.DateTimeFormatInfo = New System.Globalization.CultureInfo(Session("CultureInfo").ToString(), False).DateTimeFormat
            AuditDateColumn.DataFormatString = "{0:" + DateTimeFormat.ShortDatePattern + " " + DateTimeFormat.LongTimePattern + "}"
        End If

    End Sub


    Protected Sub GridActionsComboBox2_SelectedIndexChanged(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox2.SelectedIndexChanged
        Dim PageSizeValue As String = GridActionsComboBox2.SelectedValue

        If PageSizeValue = "0" Then
            RadGrid2.AllowPaging = False

        ElseIf PageSizeValue = "Save" Then
            PageSizeValue = RadGrid2.PageSize

        Else
            RadGrid2.AllowPaging = True
            RadGrid2.PageSize = CInt(PageSizeValue)

        End If

        ' This key must match the "DependencyAuditing" load in Page_Load.
        GridSetting.SaveGridSettings("DependencyAuditing", Session("ScreenResolution"), RadGrid2, PageSizeValue)
        RadGrid2.CurrentPageIndex = 0
        RadGrid2.Rebind()
        GridActionsComboBox2.SelectedValue = "Grid Layout Actions..."

        Dim Script As String = "displayPopupMessage('Grid Settings Successfully Saved.');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", Script, True)
    End Sub


End Class
