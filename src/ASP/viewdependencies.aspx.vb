' Builds the control tree for a page that lists the password reset and post-reset tasks linked to
' one password. The page also has host filters, a reorderable dependency grid, a recent-activity
' grid and layout-action combo boxes. FrameworkInitialize sets the shared string resource, then
' __BuildControlTree calls nested builders and adds each result to its parent in markup order, so
' the order of AddParsedSubObject calls is the render order. RadCodeBlock render delegates copy
' slices of that resource around dynamic values, and grid cells come from per-row templates whose
' DataBinding handlers read the current data item. Tracing helpers are resolved once by reflection
' and do nothing when their type cannot load.
Imports System.Globalization
Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class passwords_shared_viewdependencies_aspx
    Inherits Global.passwords_shared_viewdependencies

    ''' <summary>
    ''' Shared by all instances and set to True by the first constructor to run, after it has filled
    ''' __stringResource and __fileDependencies. Later instances see True and reuse both fields
    ''' instead of reading the resource and wrapping the dependency list again.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds what ReadStringResource returned. FrameworkInitialize passes it to
    ''' SetStringResourcePointer. The render delegates of the RadCodeBlocks then copy numbered byte
    ''' ranges out of it with WriteUTF8ResourceString, so it must be set before any rendering
    ''' happens.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wrapped form of the two paths listed in the constructor. It is built once for the type and
    ''' added to every instance in FrameworkInitialize through AddWrappedFileDependencies.
    ''' </summary>
    Private Shared __fileDependencies As Object
    ''' <summary>
    ''' Static initializers like this one run once, when the type is first used and before any
    ''' constructor. The value stays Nothing when the tracing helper type or its SetTraceData method
    ''' is unavailable, and __PageInspector_SetTraceData then does nothing.
    ''' </summary>
    Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
    ''' <summary>
    ''' Resolved the same way. When it is Nothing, the begin calls in the render delegates do
    ''' nothing and only the real writes remain.
    ''' </summary>
    Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
    ''' <summary>
    ''' Counterpart of the begin method; it is Nothing under the same conditions, so begin and end
    ''' calls are either both live or both inert.
    ''' </summary>
    Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

    ''' <summary>
    ''' Sets AppRelativeVirtualPath on every instance, but fills the shared resource and dependency
    ''' fields only while __initialized is still False. In practice that means only the first
    ''' construction in the process does that work.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/passwords/shared/viewdependencies.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' The page markup and its code-behind file are the two paths registered as file
            ' dependencies of the page.
            Dim dependencies As String() = New String() {"~/passwords/shared/viewdependencies.aspx", "~/passwords/shared/viewdependencies.aspx.vb"}
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            ' The flag is raised only after both shared fields are assigned, so a construction
            ' that finds it True also finds them filled.
            __initialized = True
        End If
        ' Assigned on every construction, outside the first-run guard. Server.ScriptTimeout is
        ' measured in seconds, so this large value lets a request run for a very long time.
        Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False turns off the wiring of Page_Load-style handlers by method name. The
    ''' handlers this page uses are attached with explicit AddHandler calls, such as RowDrop on
    ''' RadGrid1 and ItemClick on the row menus.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' First child of the page: blank lines, the doctype and the opening html tag as fixed text.
    ''' Because __BuildControlTree adds it before the head, it renders first.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        ' The trace array is passed through to the helper untouched and never read here. With no
        ' helper loaded the call has no effect, so the returned control is the same either way.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 222, 68, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Finds a public method by name on the tracing helper type, which is named here with its
    ''' assembly-qualified name. Type.GetType is called with throwOnError False, so a missing
    ''' assembly gives Nothing instead of an exception. The Else branch keeps the result Nothing in
    ''' that case, and GetMethod also gives Nothing for an unknown name. Callers read Nothing as
    ''' "tracing off".
    ''' </summary>
    Private Shared Function __PageInspector_LoadHelper(helperName As String) As MethodInfo
        Dim helperMethod As MethodInfo
        Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            helperMethod = helperType.GetMethod(helperName)
        Else
            helperMethod = Nothing
        End If
        Return helperMethod
    End Function

    ''' <summary>
    ''' Calls the static helper with a Nothing target, and only when it was resolved. Every builder
    ''' that reports its control goes through here, so this method is the single switch that keeps
    ''' tracing optional.
    ''' </summary>
    Private Sub __PageInspector_SetTraceData(parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    ''' <summary>
    ''' Opens a traced render region for the given writer. In each render delegate every begin call
    ''' is followed by exactly one end call on the same writer, and the pairs must stay balanced if
    ''' a write is added or removed between them.
    ''' </summary>
    Private Sub __PageInspector_BeginRenderTracing(parameters As Object())
        If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
            __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    ''' <summary>
    ''' Closes the region opened by the preceding begin call. Only the writer is passed, because the
    ''' region's details were given at begin.
    ''' </summary>
    Private Sub __PageInspector_EndRenderTracing(parameters As Object())
        If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
            __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    ''' <summary>
    ''' First stylesheet link in the head. Href uses an app-relative ~ path, which HtmlLink resolves
    ''' against the application root when it renders. The rel and type values go through
    ''' IAttributeAccessor, so they are written as plain attributes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlLink
        Dim __ctrl As HtmlLink = New HtmlLink()
        __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 326, 81, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Second stylesheet link. It is added after the first, so where both sheets have rules of
    ''' equal specificity for the same element, the rules in this sheet win.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim __ctrl As HtmlLink = New HtmlLink()
        __ctrl.Href = "~/App_Themes/Menu.Metro.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 409, 76, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Two script tags with root-relative src paths. Unlike the ~ links above, these are not
    ''' rebased when the application runs under a virtual directory. The jQuery file is added first,
    ''' so the script library that follows it can use jQuery when it loads.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8692.min.js""></script>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 485, 167, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Empty title element. Any title text has to be set on this control by page code at run time.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlTitle
        Dim __ctrl As HtmlTitle = New HtmlTitle()
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 652, 15, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Literal placed in the head after the stylesheets and scripts and stored in litHead. Page
    ''' code can assign head markup to it at run time.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Literal
        Dim __ctrl As Literal = New Literal()
        litHead = __ctrl
        __ctrl.ID = "litHead"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 669, 43, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' RadCodeBlock whose whole output comes from __Render__control7. Once a render delegate is
    ''' set, the delegate replaces normal child rendering, so controls added to this block as
    ''' children would not be written.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As RadCodeBlock
        Dim __ctrl As RadCodeBlock = New RadCodeBlock()
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control7))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 714, 980, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Writes three pieces in a row: resource bytes starting at 0 with length 349, the Metro skin
    ''' sprite URL, then 440 bytes starting at 349. The second slice begins exactly where the first
    ''' ends (0 + 349 = 349), so the URL is spliced into one continuous run of resource text.
    ''' Changing a length without moving the next offset would repeat or drop bytes.
    ''' </summary>
    Private Sub __Render__control7(__w As HtmlTextWriter, parameterContainer As Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 751, 349, True})
        Me.WriteUTF8ResourceString(__w, 0, 349, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 1100, 131, False})
        ' The URL is computed on each render by the library's SkinRegistrar for the sprite image
        ' shipped with RadGrid's Metro skin, so it follows the web-resource path the library
        ' produces rather than a file on disk.
        __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 1231, 440, True})
        Me.WriteUTF8ResourceString(__w, 349, 440, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As RadCodeBlock
        Dim __ctrl As RadCodeBlock = New RadCodeBlock()
        RadCodeBlock1 = __ctrl
        __ctrl.ID = "RadCodeBlock1"
        ' The render delegate writes this block's content at render time. That is also why it can
        ' refer to RadGrid1, which is built later than this block.
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1696, 2584, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Continues through the shared resource where __Render__control7 stopped: bytes from 789 (349
    ''' + 440) for 1790 bytes, then RadGrid1's ClientID, then 692 bytes from 2579 (789 + 1790),
    ''' ending at 3271. Both code blocks read one contiguous stretch of the resource in order.
    ''' </summary>
    Private Sub __RenderRadCodeBlock1(__w As HtmlTextWriter, parameterContainer As Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 1752, 1790, True})
        Me.WriteUTF8ResourceString(__w, 789, 1790, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 3542, 23, False})
        ' The delegate runs during rendering, after __BuildControlTree has built the whole form
        ' and assigned RadGrid1, so the field is set even though the grid's builder runs after
        ' this block's. ClientID is the id the grid renders with, and it is written between the
        ' two resource slices.
        __w.Write(RadGrid1.ClientID)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 3565, 692, True})
        Me.WriteUTF8ResourceString(__w, 2579, 692, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    ''' <summary>
    ''' Builds the head with the two stylesheet links, the script tags, the title, litHead and the
    ''' two code blocks as children. They are added in that order, which is the order they appear in
    ''' the head.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim __ctrl As HtmlHead = New HtmlHead("head")
        Head1 = __ctrl
        __ctrl.ID = "Head1"
        ' Each child is built, then handed to the head through IParserAccessor.AddParsedSubObject,
        ' which appends it after the children already added.
        Dim stylesheetLink As HtmlLink = Me.__BuildControl__control3()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(stylesheetLink)
        Dim menuLink As HtmlLink = Me.__BuildControl__control4()
        parser.AddParsedSubObject(menuLink)
        Dim scripts As LiteralControl = Me.__BuildControl__control5()
        parser.AddParsedSubObject(scripts)
        Dim pageTitle As HtmlTitle = Me.__BuildControl__control6()
        parser.AddParsedSubObject(pageTitle)
        Dim headLiteral As Literal = Me.__BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        Dim styleBlock As RadCodeBlock = Me.__BuildControl__control7()
        parser.AddParsedSubObject(styleBlock)
        Dim scriptBlock As RadCodeBlock = Me.__BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(scriptBlock)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 290, 3999, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Ends the head section by opening the body element. The form built next becomes the body's
    ''' only server content.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4289, 14, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4335, 6, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Script manager for the page, placed first in the form, ahead of the ajax manager and panels
    ''' that need a script manager on the page. AsyncPostBackTimeout is in seconds, so a partial
    ''' postback may take up to 3600 seconds, one hour.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As RadScriptManager
        Dim __ctrl As RadScriptManager = New RadScriptManager()
        RadScriptManager1 = __ctrl
        __ctrl.ID = "RadScriptManager1"
        __ctrl.AsyncPostBackTimeout = 3600
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4341, 119, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4460, 6, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Names the client-side function the ajax manager calls before each ajax request starts.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(__ctrl As AjaxClientEvents)
        __ctrl.OnRequestStart = "onRequestStart"
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As AjaxUpdatedControl
        Dim __ctrl As AjaxUpdatedControl = New AjaxUpdatedControl()
        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(__ctrl As AjaxUpdatedControlsCollection)
        Dim updatedGrid As AjaxUpdatedControl = Me.__BuildControl__control15()
        __ctrl.Add(updatedGrid)
    End Sub

    ''' <summary>
    ''' Ajax setting in which RadGrid1 is both the control that raises the request and the control
    ''' that is updated. Postbacks raised by the grid therefore refresh only the grid's area.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As AjaxSetting
        Dim __ctrl As AjaxSetting = New AjaxSetting()
        __ctrl.AjaxControlID = "RadGrid1"
        Me.__BuildControl__control14(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As AjaxUpdatedControl
        Dim __ctrl As AjaxUpdatedControl = New AjaxUpdatedControl()
        __ctrl.ControlID = "HostTypes"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As AjaxUpdatedControl
        Dim __ctrl As AjaxUpdatedControl = New AjaxUpdatedControl()
        __ctrl.ControlID = "OperatingSystems"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(__ctrl As AjaxUpdatedControlsCollection)
        Dim updatedHostTypes As AjaxUpdatedControl = Me.__BuildControl__control18()
        __ctrl.Add(updatedHostTypes)
        Dim updatedOperatingSystems As AjaxUpdatedControl = Me.__BuildControl__control19()
        __ctrl.Add(updatedOperatingSystems)
    End Sub

    ''' <summary>
    ''' Postbacks from HostTypes refresh both HostTypes and OperatingSystems. Any change server code
    ''' makes to either combo box during that request reaches the browser in the same partial
    ''' update.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As AjaxSetting
        Dim __ctrl As AjaxSetting = New AjaxSetting()
        __ctrl.AjaxControlID = "HostTypes"
        Me.__BuildControl__control17(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As AjaxUpdatedControl
        Dim __ctrl As AjaxUpdatedControl = New AjaxUpdatedControl()
        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(__ctrl As AjaxUpdatedControlsCollection)
        Dim updatedGrid As AjaxUpdatedControl = Me.__BuildControl__control22()
        __ctrl.Add(updatedGrid)
    End Sub

    ''' <summary>
    ''' Postbacks raised by the control with ID ExportButton refresh RadGrid1.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As AjaxSetting
        Dim __ctrl As AjaxSetting = New AjaxSetting()
        __ctrl.AjaxControlID = "ExportButton"
        Me.__BuildControl__control21(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Registers the three ajax settings in order. Each setting maps one initiating control ID to
    ''' the list of controls it refreshes, and the IDs are matched by string, so renaming a control
    ''' means updating these strings too.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(__ctrl As AjaxSettingsCollection)
        Dim gridSetting As AjaxSetting = Me.__BuildControl__control13()
        __ctrl.Add(gridSetting)
        Dim hostTypesSetting As AjaxSetting = Me.__BuildControl__control16()
        __ctrl.Add(hostTypesSetting)
        Dim exportSetting As AjaxSetting = Me.__BuildControl__control20()
        __ctrl.Add(exportSetting)
    End Sub

    ''' <summary>
    ''' Ajax manager for the page. ApplyStyleSheetSkin runs before any property is set, so the
    ''' explicit values assigned after it override values from the page's skin. The same ordering is
    ''' used by every skinned control in this class.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
        Dim __ctrl As RadAjaxManager = New RadAjaxManager()
        RadAjaxManager1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadAjaxManager1"
        ' Written through IAttributeAccessor, so this value is stored as a plain string attribute
        ' on the control rather than through a typed property.
        CType(__ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        Me.__BuildControl__control11(__ctrl.ClientEvents)
        Me.__BuildControl__control12(__ctrl.AjaxSettings)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4466, 1032, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Opens the outer page container div. It stays open around MainPanel and is closed by the
    ''' first tag of __BuildControl__control177.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5498, 72, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Opens the inner container, the padding container and the title div. The title div closes in
    ''' __BuildControl__control25, after the Image2 icon. The inner and padding divs close in
    ''' __BuildControl__control176, after the Recent Activity panel.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5670, 189, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Title icon placed between the opening title div and the title text. ImageAlign Baseline
    ''' lines it up with the text baseline.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As Image
        Dim __ctrl As Image = New Image()
        Image2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Image2"
        __ctrl.ImageUrl = "~/images/black-sync-16.png"
        __ctrl.ImageAlign = ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5859, 100, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Ends the title with its text, draws a fixed-width rule and opens an unnamed div. That div
    ''' wraps the intro code block and is closed by the leading tag of __BuildControl__control26.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("&nbsp;Password Reset Dependencies</div> " & vbCrLf & "    <div class=""line"" style=""width: 297px;""></div>  " & vbCrLf & "    <div>        " & vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5959, 124, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Intro block stored in RadCodeBlock2. Its content is written by __RenderRadCodeBlock2 at
    ''' render time, so it reflects the session value current at that moment.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock2() As RadCodeBlock
        Dim __ctrl As RadCodeBlock = New RadCodeBlock()
        RadCodeBlock2 = __ctrl
        __ctrl.ID = "RadCodeBlock2"
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderRadCodeBlock2))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6083, 265, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Writes the intro sentence, then the HTML-encoded Session("Title") inside the strong element,
    ''' then the closing quote, tag and line breaks. Encoding makes any markup characters in the
    ''' stored title display as text instead of being read as HTML.
    ''' </summary>
    Private Sub __RenderRadCodeBlock2(__w As HtmlTextWriter, parameterContainer As Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 6139, 108, True})
        __w.Write(vbCrLf & "            Below are all the linked Password Reset tasks, or Post Reset tasks, for the password <strong>'")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 6247, 45, False})
        __w.Write(HttpUtility.HtmlEncode(Session("Title")))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewdependencies.aspx", 6292, 33, True})
        __w.Write("'</strong>.<br /><br />" & vbCrLf & "        ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    ''' <summary>
    ''' Closes the intro div and opens the Hosts Filters fieldset with a table of one row. Each
    ''' filter control that follows is placed in a cell, and the literal after it closes that cell,
    ''' adds a 20-pixel spacer cell and opens the next.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    " & vbCrLf & "    <fieldset style=""height: 90px; width: 960px;"">" & vbCrLf & "        <legend>Hosts Filters</legend>" & vbCrLf & "        <div style=""padding-top: 15px; padding-left: 5px;"">" & vbCrLf & vbCrLf & "        <table style=""border: 0px;"">" & vbCrLf & "            <tr>" & vbCrLf & "                <td style=""vertical-align: top;"">" & vbCrLf & "                    Host Name : ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6348, 314, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Host name filter box, limited to 100 characters. The onkeydown script catches Enter (key
    ''' code 13), calls the client function performSearch and returns false, so the browser does not
    ''' also submit the form by itself.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHostName() As TextBox
        Dim __ctrl As TextBox = New TextBox()
        HostName = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "HostName"
        __ctrl.Width = New Unit(180.0, UnitType.Pixel)
        __ctrl.MaxLength = 100
        CType(__ctrl, IAttributeAccessor).SetAttribute("onkeydown", "if (event.keyCode == 13) { performSearch(); return false; }")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6662, 158, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "                <td style=""vertical-align: top; width: 20px;"">&nbsp;</td>" & vbCrLf & "                <td style=""vertical-align: top;"">" & vbCrLf & "                    Host Type : &nbsp;" & vbCrLf & "                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6820, 211, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Host type filter. With AutoPostBack and validation off, every selection posts back, and the
    ''' HostTypes ajax setting limits the refresh to this box and OperatingSystems. Contains
    ''' filtering matches typed text anywhere in an item's text. AllowCustomText False restricts
    ''' input to listed items. MarkFirstMatch False stops the box from jumping to the first match
    ''' while typing.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHostTypes() As RadComboBox
        Dim __ctrl As RadComboBox = New RadComboBox()
        HostTypes = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "HostTypes"
        __ctrl.Skin = "Metro"
        __ctrl.Width = New Unit(180.0, UnitType.Pixel)
        __ctrl.AutoPostBack = True
        __ctrl.MaxHeight = New Unit(300.0, UnitType.Pixel)
        __ctrl.CausesValidation = False
        __ctrl.DropDownWidth = New Unit(350.0, UnitType.Pixel)
        __ctrl.NoWrap = True
        __ctrl.Filter = RadComboBoxFilter.Contains
        __ctrl.AllowCustomText = False
        __ctrl.MarkFirstMatch = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7031, 347, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "                <td style=""vertical-align: top; width: 20px;"">&nbsp;</td>" & vbCrLf & "                <td style=""vertical-align: top;"">" & vbCrLf & "                    Operating System : &nbsp;" & vbCrLf & "                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7378, 218, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Operating system filter with check boxes, so several systems can be chosen at once.
    ''' EmptyMessage shows when nothing is checked. It posts back on every change, and no ajax
    ''' setting names it as the initiator.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlOperatingSystems() As RadComboBox
        Dim __ctrl As RadComboBox = New RadComboBox()
        OperatingSystems = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "OperatingSystems"
        __ctrl.Skin = "Metro"
        __ctrl.Width = New Unit(180.0, UnitType.Pixel)
        __ctrl.AutoPostBack = True
        __ctrl.MaxHeight = New Unit(300.0, UnitType.Pixel)
        __ctrl.CausesValidation = False
        __ctrl.DropDownWidth = New Unit(350.0, UnitType.Pixel)
        __ctrl.CheckBoxes = True
        __ctrl.NoWrap = True
        __ctrl.EmptyMessage = "-- Select OS --"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7596, 338, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Opens the database type cell. Unlike the other filters, its label sits in a div above the
    ''' box instead of inline before it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "                <td style=""vertical-align: top; width: 20px;"">&nbsp;</td>" & vbCrLf & "                <td style=""vertical-align: top;"">" & vbCrLf & "                    <div style=""padding-bottom: 3px;"">Database Server Type</div>" & vbCrLf & "                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7934, 253, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fixed database type item. Text and Value hold the same string, so server code reading
    ''' checked values gets the displayed names.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "MariaDB"
        __ctrl.Value = "MariaDB"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8405, 58, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "MySQL"
        __ctrl.Value = "MySQL"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8489, 54, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Oracle"
        __ctrl.Value = "Oracle"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8569, 56, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "PostgreSQL"
        __ctrl.Value = "PostgreSQL"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8699, 64, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "SQL Server"
        __ctrl.Value = "SQL Server"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8789, 64, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds the five database types in alphabetical order. The order of these Add calls is the
    ''' order shown in the drop-down.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(__ctrl As RadComboBoxItemCollection)
        Dim mariaDbItem As RadComboBoxItem = Me.__BuildControl__control31()
        __ctrl.Add(mariaDbItem)
        Dim mySqlItem As RadComboBoxItem = Me.__BuildControl__control32()
        __ctrl.Add(mySqlItem)
        Dim oracleItem As RadComboBoxItem = Me.__BuildControl__control33()
        __ctrl.Add(oracleItem)
        Dim postgreSqlItem As RadComboBoxItem = Me.__BuildControl__control34()
        __ctrl.Add(postgreSqlItem)
        Dim sqlServerItem As RadComboBoxItem = Me.__BuildControl__control35()
        __ctrl.Add(sqlServerItem)
    End Sub

    ''' <summary>
    ''' Database type filter with check boxes and the fixed list above. It has no AutoPostBack, so
    ''' checked types reach the server only with the next postback, such as a click on the Search
    ''' link.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDatabaseServerType() As RadComboBox
        Dim __ctrl As RadComboBox = New RadComboBox()
        DatabaseServerType = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DatabaseServerType"
        __ctrl.Skin = "Metro"
        __ctrl.Width = New Unit(200.0, UnitType.Pixel)
        __ctrl.MaxHeight = New Unit(300.0, UnitType.Pixel)
        __ctrl.CheckBoxes = True
        __ctrl.EmptyMessage = "-- Select Database Type --"
        Me.__BuildControl__control30(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8187, 740, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "                <td style=""vertical-align: top; width: 20px;"">&nbsp;</td>" & vbCrLf & "                <td style=""vertical-align: middle;""><br />" & vbCrLf & "                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8927, 180, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Search link. CausesValidation False lets it post back without running any page validators.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSearchButton() As LinkButton
        Dim __ctrl As LinkButton = New LinkButton()
        SearchButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SearchButton"
        __ctrl.CssClass = "stLink2"
        __ctrl.Text = "Search"
        __ctrl.CausesValidation = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9107, 124, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Closes the filter table, its div and the fieldset, then adds a line break before the
    ''' dependency grid.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & vbCrLf & "        </table>" & vbCrLf & "        </div>" & vbCrLf & "    </fieldset>" & vbCrLf & "    <br />" & vbCrLf & "     ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9231, 114, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' TaskID cell text with one static part (a line break and an indent) followed by one bound
    ''' part. The bound part is filled in by __DataBind__control42.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control42
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10383, 33, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Reads TaskID with Eval, which uses the data item of the row being bound, and converts it to
    ''' text with the current culture.
    ''' </summary>
    Public Sub __DataBind__control42(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("TaskID"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template builder that the grid calls once per row. It adds that row's TaskID literal to the
    ''' cell container it is given.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control41(__ctrl As Control)
        Dim taskIdLiteral As DataBoundLiteralControl = Me.__BuildControl__control42()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(taskIdLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Hidden TaskID column. Visible False keeps it out of the rendered table, while DataField,
    ''' SortExpression and the Integer DataType still describe the field to the grid.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control41), Nothing)
        __ctrl.DataField = "TaskID"
        __ctrl.UniqueName = "TaskID"
        __ctrl.SortExpression = "TaskID"
        __ctrl.HeaderText = "TaskID"
        __ctrl.DataType = GetType(Integer)
        __ctrl.Visible = False
        Me.__BuildControl__control43(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10742, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Delete entry of the row action menu. A click on it first goes to the menu's client handler,
    ''' onGridMenuClicked, which runs before any server ItemClick.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As RadMenuItem
        Dim __ctrl As RadMenuItem = New RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        __ctrl.Text = "Delete"
        __ctrl.ImageUrl = "~/images/black-delete-16.png"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11478, 130, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Heartbeat entry of the row action menu. It has the same styling as Delete and goes through
    ''' the same client and server click path.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As RadMenuItem
        Dim __ctrl As RadMenuItem = New RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        __ctrl.Text = "Send Heartbeat Request for Host"
        __ctrl.ImageUrl = "~/images/black-heartbeat-16.png"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11638, 158, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds Delete before the heartbeat entry, which fixes their order in the drop-down.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control50(__ctrl As RadMenuItemCollection)
        Dim deleteItem As RadMenuItem = Me.__BuildControl__control51()
        __ctrl.Add(deleteItem)
        Dim heartbeatItem As RadMenuItem = Me.__BuildControl__control52()
        __ctrl.Add(heartbeatItem)
    End Sub

    ''' <summary>
    ''' Root item drawn as the action icon, with separate images for the normal, hover and expanded
    ''' states. PostBack False means clicking it never posts back; together with the menu's
    ''' ClickToOpen, a click only opens the child group. OffsetX and OffsetY move that group 1 and 2
    ''' pixels, and Value is RootMenu while the children set no Value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As RadMenuItem
        Dim __ctrl As RadMenuItem = New RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.GroupSettings.OffsetY = 2
        __ctrl.GroupSettings.OffsetX = 1
        __ctrl.PostBack = False
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height:18px; margin-top: -2px; cursor: pointer;")
        __ctrl.ImageUrl = "~/images/action3.png"
        __ctrl.HoveredImageUrl = "~/images/action3_hover.png"
        __ctrl.ExpandedImageUrl = "~/images/action3_expanded.png"
        __ctrl.Value = "RootMenu"
        Me.__BuildControl__control50(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11126, 748, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control48(__ctrl As RadMenuItemCollection)
        Dim rootItem As RadMenuItem = Me.__BuildControl__control49()
        __ctrl.Add(rootItem)
    End Sub

    ''' <summary>
    ''' Per-row action menu. Each row's template creates its own instance with ID RadMenu1, and each
    ''' ID is unique only inside its row's naming container. Transparent colors and 1-millisecond
    ''' animations make it look like a plain icon that opens at once. ItemClick is attached to
    ''' RadMenu1_ItemClick explicitly.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As RadMenu
        Dim __ctrl As RadMenu = New RadMenu()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadMenu1"
        __ctrl.Skin = "Metro"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 15px; z-index: 10;")
        __ctrl.OnClientItemClicking = "onGridMenuClicked"
        __ctrl.BorderColor = System.Drawing.Color.Transparent
        __ctrl.BackColor = System.Drawing.Color.Transparent
        __ctrl.ForeColor = System.Drawing.Color.Transparent
        __ctrl.ClickToOpen = True
        __ctrl.ExpandAnimation.Duration = 1
        __ctrl.CollapseAnimation.Duration = 1
        Me.__BuildControl__control48(__ctrl.Items)
        AddHandler __ctrl.ItemClick, AddressOf Me.RadMenu1_ItemClick
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10752, 1180, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11932, 22, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the Actions cell for one row: whitespace, the menu, then whitespace.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control45(__ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control46()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim actionsMenu As RadMenu = Me.__BuildControl__control47()
        parser.AddParsedSubObject(actionsMenu)
        Dim trailingLiteral As LiteralControl = Me.__BuildControl__control53()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    ''' <summary>
    ''' Actions column with a fixed width of 60 pixels for both header and cells, and no filter. It
    ''' sets no DataField, so its cells come only from the template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control45), Nothing)
        __ctrl.UniqueName = "ActionsColumn"
        __ctrl.HeaderText = "Actions"
        __ctrl.AllowFiltering = False
        __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        __ctrl.HeaderStyle.Width = New Unit(60.0, UnitType.Pixel)
        __ctrl.ItemStyle.Width = New Unit(60.0, UnitType.Pixel)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Drag-handle column headed Order and 65 pixels wide. It works together with
    ''' ClientSettings.AllowRowsDragDrop: rows dragged by this handle raise RowDrop, which is
    ''' handled by RadGrid_RowDrop.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As GridDragDropColumn
        Dim __ctrl As GridDragDropColumn = New GridDragDropColumn()
        __ctrl.HeaderStyle.Width = New Unit(65.0, UnitType.Pixel)
        __ctrl.Visible = True
        __ctrl.HeaderText = "Order"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12371, 18, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Heartbeat status icon for one row. Its URL and its visibility are both decided during
    ''' binding by __DataBinding__control58.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As Image
        Dim __ctrl As Image = New Image()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "HeartbeatStatusImage"
        __ctrl.BorderWidth = New Unit(0.0, UnitType.Pixel)
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-bottom;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control58
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12389, 383, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Uses status-okay.png when HostHeartbeatStatus prints as "True" and status-error.png for any
    ''' other text, including empty. The icon is hidden when HostName prints as empty. For example,
    ''' HostName "" makes the IIf give "False", and CBool("False") sets Visible to False; any other
    ''' host name gives "True".
    ''' </summary>
    Public Sub __DataBinding__control58(sender As Object, e As EventArgs)
        Dim target As Image = CType(sender, Image)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "HostHeartbeatStatus").ToString() = "True", "~/images/status-okay.png", "~/images/status-error.png"), CultureInfo.CurrentCulture)
        target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "HostName").ToString() = "", "False", "True"))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12772, 18, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Tooltip body literal with no static text. Its only content is the bound heartbeat message.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control61
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12991, 44, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Reads HostHeartbeatMessage for the current row and calls ToString before encoding, so the
    ''' field must be present and not Nothing. The text is HTML-encoded, so the message shows
    ''' literally inside the tooltip.
    ''' </summary>
    Public Sub __DataBind__control61(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("HostHeartbeatMessage").ToString()), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Heartbeat tooltip. Its TargetControlID names the HeartbeatStatusImage created by the same
    ''' row template, so each row's tooltip goes with that row's icon. It opens below the icon, and
    ''' Sticky keeps it open while the pointer moves onto it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As RadToolTip
        Dim __ctrl As RadToolTip = New RadToolTip()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "HostHeartbeatRadToolTip"
        __ctrl.TargetControlID = "HeartbeatStatusImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = ToolTipRelativeDisplay.Element
        __ctrl.Position = ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        __ctrl.Sticky = True
        Dim messageLiteral As DataBoundLiteralControl = Me.__BuildControl__control61()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(messageLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12790, 266, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13056, 18, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Host icon with a fixed URL. Only its visibility depends on the data.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control63() As Image
        Dim __ctrl As Image = New Image()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "HostImage"
        __ctrl.BorderWidth = New Unit(0.0, UnitType.Pixel)
        __ctrl.ImageUrl = "~/images/black-hosts-16.png"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; width: 14px; height: 14px;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control63
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13074, 273, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Hides the host icon when HostName prints as empty. This is the same test the heartbeat icon
    ''' uses, so a row with no host name shows neither icon.
    ''' </summary>
    Public Sub __DataBinding__control63(sender As Object, e As EventArgs)
        Dim target As Image = CType(sender, Image)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "HostName").ToString() = "", "False", "True"))
    End Sub

    ''' <summary>
    ''' Host name text with two static parts around one bound part. They render interleaved as
    ''' static 0, bound 0, static 1. For example, HostName srv&lt;1&gt; ends up as
    ''' srv&amp;lt;1&amp;gt;&amp;nbsp; after the leading whitespace.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control64() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, "                 " & vbCrLf & "                ")
        __ctrl.SetStaticString(1, "&nbsp;" & vbCrLf & "            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control64
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13347, 80, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Only slot 0 is bound here. The trailing &amp;nbsp; comes from static slot 1, set when the
    ''' control was built.
    ''' </summary>
    Public Sub __DataBind__control64(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("HostName")), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the Host Name cell in this order: the heartbeat icon, its tooltip, the host icon and
    ''' the host name text, with whitespace literals between them. The tooltip follows the icon it
    ''' targets.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control56(__ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control57()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim heartbeatImage As Image = Me.__BuildControl__control58()
        parser.AddParsedSubObject(heartbeatImage)
        Dim afterImageLiteral As LiteralControl = Me.__BuildControl__control59()
        parser.AddParsedSubObject(afterImageLiteral)
        Dim heartbeatToolTip As RadToolTip = Me.__BuildControl__control60()
        parser.AddParsedSubObject(heartbeatToolTip)
        Dim afterToolTipLiteral As LiteralControl = Me.__BuildControl__control62()
        parser.AddParsedSubObject(afterToolTipLiteral)
        Dim hostImage As Image = Me.__BuildControl__control63()
        parser.AddParsedSubObject(hostImage)
        Dim hostNameLiteral As DataBoundLiteralControl = Me.__BuildControl__control64()
        parser.AddParsedSubObject(hostNameLiteral)
    End Sub

    ''' <summary>
    ''' Host Name template column, left-aligned and sortable by the HostName field.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control56), Nothing)
        __ctrl.UniqueName = "HostName"
        __ctrl.DataField = "HostName"
        __ctrl.SortExpression = "HostName"
        __ctrl.HeaderText = "Host Name"
        __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control67() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control67
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13685, 45, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' HTML-encodes the UserName of the current row, so markup characters in it show as text.
    ''' </summary>
    Public Sub __DataBind__control67(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("UserName")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control66(__ctrl As Control)
        Dim userNameLiteral As DataBoundLiteralControl = Me.__BuildControl__control67()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(userNameLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control68(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' UserName column, typed as String and sorted by UserName.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control66), Nothing)
        __ctrl.DataField = "UserName"
        __ctrl.UniqueName = "UserName"
        __ctrl.SortExpression = "UserName"
        __ctrl.HeaderText = "UserName"
        __ctrl.DataType = GetType(String)
        Me.__BuildControl__control68(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control71() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                ")
        __ctrl.SetStaticString(1, vbCrLf & "            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control71
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14047, 65, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control71(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' ScriptName is HTML-encoded before it goes into bound slot 0, between the two static
        ' whitespace parts.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("ScriptName")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control70(__ctrl As Control)
        Dim scriptNameLiteral As DataBoundLiteralControl = Me.__BuildControl__control71()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(scriptNameLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control69() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control70), Nothing)
        __ctrl.UniqueName = "ScriptName"
        __ctrl.DataField = "ScriptName"
        __ctrl.SortExpression = "ScriptName"
        __ctrl.HeaderText = "Script Name"
        __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control74() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14399, 14, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Dependency-type icon, 14 by 14 pixels. Its URL comes from the DependencyImage field in
    ''' __DataBinding__control75.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control75() As Image
        Dim __ctrl As Image = New Image()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ScriptImage"
        __ctrl.BorderWidth = New Unit(0.0, UnitType.Pixel)
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle; margin-top: -2px; width: 14px; height: 14px;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control75
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14413, 214, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets the icon URL to the HTML-encoded DependencyImage value of the current row.
    ''' </summary>
    Public Sub __DataBinding__control75(sender As Object, e As EventArgs)
        Dim target As Image = CType(sender, Image)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.ImageUrl = Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("DependencyImage")), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control76() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, "  " & vbCrLf & "            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control76
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14627, 67, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control76(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' DependencyType is HTML-encoded and written after the static whitespace, so in the cell
        ' it follows the icon.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("DependencyType")), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Dependency Type cell: whitespace, the type icon, then the type name.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control73(__ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control74()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim scriptImage As Image = Me.__BuildControl__control75()
        parser.AddParsedSubObject(scriptImage)
        Dim dependencyTypeLiteral As DataBoundLiteralControl = Me.__BuildControl__control76()
        parser.AddParsedSubObject(dependencyTypeLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control77(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Dependency Type column. Its cells use the template, and it sorts on DependencyType as a
    ''' String.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control73), Nothing)
        __ctrl.DataField = "DependencyType"
        __ctrl.UniqueName = "DependencyType"
        __ctrl.SortExpression = "DependencyType"
        __ctrl.HeaderText = "Dependency Type"
        __ctrl.DataType = GetType(String)
        Me.__BuildControl__control77(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "            ")
        __ctrl.SetStaticString(1, vbCrLf & "        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control80
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14991, 65, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control80(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' DependencyName is HTML-encoded into the only bound slot.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("DependencyName")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control79(__ctrl As Control)
        Dim dependencyNameLiteral As DataBoundLiteralControl = Me.__BuildControl__control80()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(dependencyNameLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control81(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Dependency Name column. AllowFiltering False keeps it out of filtering even if column
    ''' filtering were turned on for the table.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control79), Nothing)
        __ctrl.DataField = "DependencyName"
        __ctrl.UniqueName = "DependencyName"
        __ctrl.SortExpression = "DependencyName"
        __ctrl.HeaderText = "Dependency Name"
        __ctrl.DataType = GetType(String)
        __ctrl.AllowFiltering = False
        Me.__BuildControl__control81(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control84() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15450, 22, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Reset status icon, built as an ImageButton, so clicking it submits the form. Its image comes
    ''' from ResetImage in __DataBinding__control85.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control85() As ImageButton
        Dim __ctrl As ImageButton = New ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ResetStatusImage"
        __ctrl.BorderWidth = New Unit(0.0, UnitType.Pixel)
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control85
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15472, 171, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control85(sender As Object, e As EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' Uses the text of ResetImage as the image URL. ToString is called on the value, so it
        ' must not be Nothing.
        target.ImageUrl = Convert.ToString(Me.Eval("ResetImage").ToString(), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control86() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15643, 22, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control88() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control88
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15854, 36, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies the text of ResetTooltip into the tooltip body for the current row. ToString requires
    ''' the value to be present.
    ''' </summary>
    Public Sub __DataBind__control88(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("ResetTooltip").ToString(), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Reset tooltip attached to the row's ResetStatusImage. It uses the same placement, skin and
    ''' Sticky behaviour as the heartbeat tooltip.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control87() As RadToolTip
        Dim __ctrl As RadToolTip = New RadToolTip()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ResetRadToolTip"
        __ctrl.TargetControlID = "ResetStatusImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = ToolTipRelativeDisplay.Element
        __ctrl.Position = ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        __ctrl.Sticky = True
        Dim tooltipLiteral As DataBoundLiteralControl = Me.__BuildControl__control88()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(tooltipLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15665, 246, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control89() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15911, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the Reset Status cell: whitespace, the status button, whitespace, its tooltip,
    ''' whitespace.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control83(__ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control84()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim resetStatusImage As ImageButton = Me.__BuildControl__control85()
        parser.AddParsedSubObject(resetStatusImage)
        Dim afterImageLiteral As LiteralControl = Me.__BuildControl__control86()
        parser.AddParsedSubObject(afterImageLiteral)
        Dim resetToolTip As RadToolTip = Me.__BuildControl__control87()
        parser.AddParsedSubObject(resetToolTip)
        Dim trailingLiteral As LiteralControl = Me.__BuildControl__control89()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    ''' <summary>
    ''' Reset Status column, centered, with an 85-pixel header and no filter. It sets no DataField,
    ''' so its cells depend only on the template. Sorting uses the ResetStatus expression, which
    ''' must name a field of the bound data.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control83), Nothing)
        __ctrl.UniqueName = "ResetStatus"
        __ctrl.Visible = True
        __ctrl.SortExpression = "ResetStatus"
        __ctrl.HeaderText = "Reset Status"
        __ctrl.DataType = GetType(String)
        __ctrl.AllowFiltering = False
        __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New Unit(85.0, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control92() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16310, 14, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control94() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16362, 18, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Managed-host icon. Its URL and its visibility both come from the Unmanaged field in
    ''' __DataBinding__control95.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As Image
        Dim __ctrl As Image = New Image()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "UnmanagedImage"
        __ctrl.BorderWidth = New Unit(0.0, UnitType.Pixel)
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control95
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16380, 342, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Unmanaged printing as "True" shows no.png, and any other non-empty text shows yes.png, so
    ''' the image answers the Managed Host header. An empty Unmanaged hides the icon. These /images
    ''' paths are root-relative and are not rebased like ~ URLs.
    ''' </summary>
    Public Sub __DataBinding__control95(sender As Object, e As EventArgs)
        Dim target As Image = CType(sender, Image)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "Unmanaged").ToString() = "True", "/images/no.png", "/images/yes.png"), CultureInfo.CurrentCulture)
        target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "Unmanaged").ToString() = "", "False", "True"))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16722, 18, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Tooltip for the managed-host icon. Whether it shows, and its text, are decided per row in
    ''' __DataBinding__control97.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As RadToolTip
        Dim __ctrl As RadToolTip = New RadToolTip()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadToolTip2"
        __ctrl.TargetControlID = "UnmanagedImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = ToolTipRelativeDisplay.Element
        __ctrl.Position = ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        __ctrl.Sticky = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control97
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16740, 519, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Visible unless Unmanaged prints exactly "False"; text is set only when it prints "True". The
    ''' three cases: "True" gives a visible tooltip with the unmanaged warning, "False" hides it,
    ''' and an empty value leaves it visible with empty text. IIf evaluates both branches, which is
    ''' harmless here because they are constants.
    ''' </summary>
    Public Sub __DataBinding__control97(sender As Object, e As EventArgs)
        Dim target As RadToolTip = CType(sender, RadToolTip)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "Unmanaged").ToString() = "False", "False", "True"))
        target.Text = Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "Unmanaged").ToString() = "True", "The Host for this record is set to Unmanaged, which means no Password Resets can occur for this Dependency.", ""), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control98() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17259, 14, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Wraps the managed-host icon and its tooltip in a div with ID UnmanagedDiv. Inside a row
    ''' template, its rendered id carries the row's naming-container prefix.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        __ctrl.TemplateControl = Me
        __ctrl.ID = "UnmanagedDiv"
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control94()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim unmanagedImage As Image = Me.__BuildControl__control95()
        parser.AddParsedSubObject(unmanagedImage)
        Dim afterImageLiteral As LiteralControl = Me.__BuildControl__control96()
        parser.AddParsedSubObject(afterImageLiteral)
        Dim unmanagedToolTip As RadToolTip = Me.__BuildControl__control97()
        parser.AddParsedSubObject(unmanagedToolTip)
        Dim trailingLiteral As LiteralControl = Me.__BuildControl__control98()
        parser.AddParsedSubObject(trailingLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16324, 955, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control99() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17279, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the Managed Host cell: whitespace, the UnmanagedDiv with its icon and tooltip, then
    ''' whitespace.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control91(__ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control92()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim unmanagedDiv As HtmlGenericControl = Me.__BuildControl__control93()
        parser.AddParsedSubObject(unmanagedDiv)
        Dim trailingLiteral As LiteralControl = Me.__BuildControl__control99()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control100(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Managed Host column, bound to the Boolean Unmanaged field and 120 pixels wide. Reorderable
    ''' False keeps it in place when columns are reordered, and AllowFiltering False removes its
    ''' filter.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control90() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control91), Nothing)
        __ctrl.DataField = "Unmanaged"
        __ctrl.UniqueName = "Unmanaged"
        __ctrl.SortExpression = "Unmanaged"
        __ctrl.HeaderText = "Managed Host"
        __ctrl.DataType = GetType(Boolean)
        __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New Unit(120.0, UnitType.Pixel)
        __ctrl.Reorderable = False
        __ctrl.AllowFiltering = False
        Me.__BuildControl__control100(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "            ")
        __ctrl.SetStaticString(1, vbCrLf & "        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control103
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17677, 79, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control103(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' PrivilegedAccountCredentials is HTML-encoded before it goes into the cell.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("PrivilegedAccountCredentials")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control102(__ctrl As Control)
        Dim credentialsLiteral As DataBoundLiteralControl = Me.__BuildControl__control103()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(credentialsLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control104(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Privileged Account Credentials column, typed as String, with no filter.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control102), Nothing)
        __ctrl.DataField = "PrivilegedAccountCredentials"
        __ctrl.UniqueName = "PrivilegedAccountCredentials"
        __ctrl.SortExpression = "PrivilegedAccountCredentials"
        __ctrl.HeaderText = "Privileged Account Credentials"
        __ctrl.DataType = GetType(String)
        __ctrl.AllowFiltering = False
        Me.__BuildControl__control104(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds the eleven dependency columns in display order: TaskID first (hidden), Actions second
    ''' and the drag handle third. Column order also fixes cell order in every row, so moving these
    ''' calls moves the columns.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control39(__ctrl As GridColumnCollection)
        Dim taskIdColumn As GridTemplateColumn = Me.__BuildControl__control40()
        __ctrl.Add(taskIdColumn)
        Dim actionsColumn As GridTemplateColumn = Me.__BuildControl__control44()
        __ctrl.Add(actionsColumn)
        Dim orderColumn As GridDragDropColumn = Me.__BuildControl__control54()
        __ctrl.Add(orderColumn)
        Dim hostNameColumn As GridTemplateColumn = Me.__BuildControl__control55()
        __ctrl.Add(hostNameColumn)
        Dim userNameColumn As GridTemplateColumn = Me.__BuildControl__control65()
        __ctrl.Add(userNameColumn)
        Dim scriptNameColumn As GridTemplateColumn = Me.__BuildControl__control69()
        __ctrl.Add(scriptNameColumn)
        Dim dependencyTypeColumn As GridTemplateColumn = Me.__BuildControl__control72()
        __ctrl.Add(dependencyTypeColumn)
        Dim dependencyNameColumn As GridTemplateColumn = Me.__BuildControl__control78()
        __ctrl.Add(dependencyNameColumn)
        Dim resetStatusColumn As GridTemplateColumn = Me.__BuildControl__control82()
        __ctrl.Add(resetStatusColumn)
        Dim unmanagedColumn As GridTemplateColumn = Me.__BuildControl__control90()
        __ctrl.Add(unmanagedColumn)
        Dim credentialsColumn As GridTemplateColumn = Me.__BuildControl__control101()
        __ctrl.Add(credentialsColumn)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control38(__ctrl As GridTableView)
        ' The same eighteen field names are listed for the server keys and the client keys. Each
        ' one is kept per row on the server and also exposed to client script, and every name must
        ' exist in the data bound to the grid.
        __ctrl.DataKeyNames = New String() {"TaskID", "ScriptName", "ScriptID", "Inbuilt", "ImageFileName", "DependencyType", "DependencyName", "PasswordListID", "PasswordID", "TreePath", "UserName", "HostID", "HostName", "RemoteConnectionPortNumber", "PasswordResetEnabled", "Unmanaged", "SiteID", "OrderIndex"}
        __ctrl.ClientDataKeyNames = New String() {"TaskID", "ScriptName", "ScriptID", "Inbuilt", "ImageFileName", "DependencyType", "DependencyName", "PasswordListID", "PasswordID", "TreePath", "UserName", "HostID", "HostName", "RemoteConnectionPortNumber", "PasswordResetEnabled", "Unmanaged", "SiteID", "OrderIndex"}
        ' Filtering by column is off for this table, and the Advanced pager mode is used for
        ' paging.
        __ctrl.AllowFilteringByColumn = False
        __ctrl.PagerStyle.Mode = GridPagerMode.Advanced
        Me.__BuildControl__control39(__ctrl.Columns)
    End Sub

    ''' <summary>
    ''' Grouping in this grid compares values without regard to case.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control105(__ctrl As GridGroupingSettings)
        __ctrl.CaseSensitive = False
    End Sub

    ''' <summary>
    ''' Rows can be selected by clicking, but not by dragging a selection box over them.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control107(__ctrl As GridSelecting)
        __ctrl.AllowRowSelect = True
        __ctrl.EnableDragToSelectRows = False
    End Sub

    ''' <summary>
    ''' Columns can be resized and auto-fitted, but rows cannot. The grid keeps its width while a
    ''' column is resized, cell content is not clipped, and the new width applies when the drag ends
    ''' rather than live.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control108(__ctrl As GridResizing)
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    ''' <summary>
    ''' Turns on hover styling and row drag-and-drop. The GridDragDropColumn handle and the RowDrop
    ''' handler rely on AllowRowsDragDrop being True.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control106(__ctrl As GridClientSettings)
        __ctrl.EnableRowHoverStyle = True
        __ctrl.AllowRowsDragDrop = True
        Me.__BuildControl__control107(__ctrl.Selecting)
        Me.__BuildControl__control108(__ctrl.Resizing)
    End Sub

    ''' <summary>
    ''' The filter menu collapses with OutQuint easing over 200 milliseconds.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control110(__ctrl As AnimationSettings)
        __ctrl.Type = AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control109(__ctrl As GridFilterMenu)
        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        Me.__BuildControl__control110(__ctrl.CollapseAnimation)
    End Sub

    ''' <summary>
    ''' Dependency grid with ten rows per page, sorting, and only the explicit columns.
    ''' EnableLinqExpressions False makes the grid build filter expressions as strings rather than
    ''' LINQ expressions. The field is assigned before any setting, so other code sees the grid as
    ''' soon as it exists.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadGrid1() As RadGrid
        Dim __ctrl As RadGrid = New RadGrid()
        RadGrid1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadGrid1"
        __ctrl.AllowPaging = True
        __ctrl.AllowSorting = True
        __ctrl.Skin = "Metro"
        __ctrl.AutoGenerateColumns = False
        ' Passed as a plain attribute through IAttributeAccessor. Column resizing itself is
        ' configured through ClientSettings.Resizing.
        CType(__ctrl, IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
        __ctrl.PageSize = 10
        __ctrl.ShowStatusBar = True
        __ctrl.EnableLinqExpressions = False
        ' Sub-objects are configured in this order: the table view and its columns, grouping,
        ' client settings, then the filter menu.
        Me.__BuildControl__control38(__ctrl.MasterTableView)
        Me.__BuildControl__control105(__ctrl.GroupingSettings)
        Me.__BuildControl__control106(__ctrl.ClientSettings)
        Me.__BuildControl__control109(__ctrl.FilterMenu)
        ' RadGrid_RowDrop handles drops made with the drag handle. It is attached here because
        ' handlers are not wired by name on this page.
        AddHandler __ctrl.RowDrop, AddressOf Me.RadGrid_RowDrop
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9345, 9140, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Opens the link bar under the dependency grid, 8 pixels below it. The bar holds Back, Add
    ''' Dependency and the layout-action box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    <div style=""margin-top: 8px;"">" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18485, 42, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("Back to Passwords")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18617, 17, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Back link. Its caption is a child literal rather than the Text property, and
    ''' CausesValidation False skips validators on the postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlBackButton() As LinkButton
        Dim __ctrl As LinkButton = New LinkButton()
        BackButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "BackButton"
        __ctrl.CssClass = "stLink"
        __ctrl.CausesValidation = False
        Dim textLiteral As LiteralControl = Me.__BuildControl__control112()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(textLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18527, 124, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As LiteralControl
        ' Separator text between links: a vertical bar padded by non-breaking spaces.
        Dim __ctrl As LiteralControl = New LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18651, 19, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("Add Dependency")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18766, 14, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Add Dependency link. It has the same styling as Back, and its caption is also a child
    ''' literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLinkScriptButton() As LinkButton
        Dim __ctrl As LinkButton = New LinkButton()
        LinkScriptButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LinkScriptButton"
        __ctrl.CssClass = "stLink"
        __ctrl.CausesValidation = False
        Dim textLiteral As LiteralControl = Me.__BuildControl__control114()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(textLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18670, 127, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18797, 19, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18877, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Prompt item shown in italics with no Value. Being first, it is the item the box shows before
    ''' anything is chosen.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Grid Layout Actions..."
        __ctrl.Font.Italic = True
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19083, 76, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Save Grid Layout"
        __ctrl.Value = "Save"
        __ctrl.ImageUrl = "/images/black-save-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19173, 101, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 10 Records"
        __ctrl.Value = "10"
        __ctrl.ImageUrl = "/images/black-bars-10-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19288, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control121() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 20 Records"
        __ctrl.Value = "20"
        __ctrl.ImageUrl = "/images/black-bars-20-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19407, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control122() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 30 Records"
        __ctrl.Value = "30"
        __ctrl.ImageUrl = "/images/black-bars-30-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19526, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 40 Records"
        __ctrl.Value = "40"
        __ctrl.ImageUrl = "/images/black-bars-40-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19645, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control124() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 50 Records"
        __ctrl.Value = "50"
        __ctrl.ImageUrl = "/images/black-bars-50-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19764, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control125() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to All Records"
        __ctrl.Value = "0"
        __ctrl.ImageUrl = "/images/black-bars-all-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19883, 106, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds the prompt, Save, then the page-size resets. The values 10 to 50 match their captions,
    ''' and "Reset to All Records" carries value 0.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control117(__ctrl As RadComboBoxItemCollection)
        Dim headerItem As RadComboBoxItem = Me.__BuildControl__control118()
        __ctrl.Add(headerItem)
        Dim saveItem As RadComboBoxItem = Me.__BuildControl__control119()
        __ctrl.Add(saveItem)
        Dim tenItem As RadComboBoxItem = Me.__BuildControl__control120()
        __ctrl.Add(tenItem)
        Dim twentyItem As RadComboBoxItem = Me.__BuildControl__control121()
        __ctrl.Add(twentyItem)
        Dim thirtyItem As RadComboBoxItem = Me.__BuildControl__control122()
        __ctrl.Add(thirtyItem)
        Dim fortyItem As RadComboBoxItem = Me.__BuildControl__control123()
        __ctrl.Add(fortyItem)
        Dim fiftyItem As RadComboBoxItem = Me.__BuildControl__control124()
        __ctrl.Add(fiftyItem)
        Dim allItem As RadComboBoxItem = Me.__BuildControl__control125()
        __ctrl.Add(allItem)
    End Sub

    ''' <summary>
    ''' Layout actions for the dependency grid. The client function GridActionsIndexChanging runs
    ''' before the selection changes and can cancel it; otherwise AutoPostBack sends the chosen
    ''' Value to the server.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridActionsComboBox() As RadComboBox
        Dim __ctrl As RadComboBox = New RadComboBox()
        GridActionsComboBox = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GridActionsComboBox"
        __ctrl.Skin = "Metro"
        __ctrl.Width = New Unit(160.0, UnitType.Pixel)
        __ctrl.AutoPostBack = True
        __ctrl.OnClientSelectedIndexChanging = "GridActionsIndexChanging"
        Me.__BuildControl__control117(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18887, 1152, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20039, 6, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GridActions div styled inline, so the combo box stays on the same line as the Back and Add
    ''' Dependency links.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridActions() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        GridActions = __ctrl
        __ctrl.ID = "GridActions"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display:inline;")
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control116()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim actionsComboBox As RadComboBox = Me.__BuildControlGridActionsComboBox()
        parser.AddParsedSubObject(actionsComboBox)
        Dim trailingLiteral As LiteralControl = Me.__BuildControl__control126()
        parser.AddParsedSubObject(trailingLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18816, 1235, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control127() As LiteralControl
        ' Closes the link-bar div and starts the Recent Activity section, which the Recent
        ' Activity panel fills.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    </div>" & vbCrLf & vbCrLf & "            <!-- Beginning of Recent Activity Grid -->" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20051, 88, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control128() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    <div class=""title"" style=""padding-top: 25px;"">" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20201, 94, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Recent Activity title icon, aligned to the baseline of the title text that follows it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRecentyActivityImage() As Image
        Dim __ctrl As Image = New Image()
        RecentyActivityImage = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RecentyActivityImage"
        __ctrl.ImageUrl = "~/images/black-auditing-16.png"
        __ctrl.ImageAlign = ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20295, 118, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control129() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("&nbsp;&nbsp;Recent Activity&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20413, 33, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("Clear Filter")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20625, 12, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Clear Filter link, hidden at first. With Visible False it is not rendered at all until
    ''' server code makes it visible. OnClientClick runs HideClearFilterButton in the browser before
    ''' the postback the link triggers.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlClearFilterButton() As LinkButton
        Dim __ctrl As LinkButton = New LinkButton()
        ClearFilterButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ClearFilterButton"
        __ctrl.CssClass = "stLink"
        __ctrl.CausesValidation = False
        __ctrl.Visible = False
        __ctrl.OnClientClick = "HideClearFilterButton();"
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "font-size: 14px;")
        Dim textLiteral As LiteralControl = Me.__BuildControl__control130()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(textLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20446, 208, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control131() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("</div>" & vbCrLf & "                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20654, 28, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Audit date column typed as DateTime, 150 pixels wide for both header and cells. As a
    ''' GridDateTimeColumn it formats the value itself and needs no template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control134() As GridDateTimeColumn
        Dim __ctrl As GridDateTimeColumn = New GridDateTimeColumn()
        __ctrl.DataField = "AuditDate"
        __ctrl.HeaderText = "Date"
        __ctrl.SortExpression = "AuditDate"
        __ctrl.UniqueName = "AuditDate"
        __ctrl.DataType = GetType(DateTime)
        __ctrl.ItemStyle.Width = New Unit(150.0, UnitType.Pixel)
        __ctrl.HeaderStyle.Width = New Unit(150.0, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control137() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control137
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21690, 56, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control137(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' Platform is converted with ToString before HTML encoding, so the field must not be
        ' Nothing.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Platform").ToString()), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control136(__ctrl As Control)
        Dim platformLiteral As DataBoundLiteralControl = Me.__BuildControl__control137()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(platformLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control138(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Filterable Platform column. AutoPostBackOnFilter posts back as soon as filter text is
    ''' entered, and the Contains function keeps rows whose value contains that text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control135() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control136), Nothing)
        __ctrl.DataField = "Platform"
        __ctrl.UniqueName = "Platform"
        __ctrl.SortExpression = "Platform"
        __ctrl.HeaderText = "Platform"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = GridKnownFunction.Contains
        Me.__BuildControl__control138(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control141() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control141
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22158, 54, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control141(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' UserID follows the same ToString-then-encode path as Platform.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("UserID").ToString()), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control140(__ctrl As Control)
        Dim userIdLiteral As DataBoundLiteralControl = Me.__BuildControl__control141()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(userIdLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control142(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' UserID column, with the same instant Contains filter as Platform.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control139() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control140), Nothing)
        __ctrl.DataField = "UserID"
        __ctrl.UniqueName = "UserID"
        __ctrl.SortExpression = "UserID"
        __ctrl.HeaderText = "UserID"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = GridKnownFunction.Contains
        Me.__BuildControl__control142(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control145() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control145
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22637, 57, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control145(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("FirstName").ToString()), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control144(__ctrl As Control)
        Dim firstNameLiteral As DataBoundLiteralControl = Me.__BuildControl__control145()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(firstNameLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control146(__ctrl As TableItemStyle)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control143() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control144), Nothing)
        __ctrl.DataField = "FirstName"
        __ctrl.UniqueName = "FirstName"
        __ctrl.SortExpression = "FirstName"
        __ctrl.HeaderText = "First Name"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = GridKnownFunction.Contains
        Me.__BuildControl__control146(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control149() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control149
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23110, 55, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control149(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Surname").ToString()), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control148(__ctrl As Control)
        Dim surnameLiteral As DataBoundLiteralControl = Me.__BuildControl__control149()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(surnameLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control150(__ctrl As TableItemStyle)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control147() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control148), Nothing)
        __ctrl.DataField = "Surname"
        __ctrl.UniqueName = "Surname"
        __ctrl.SortExpression = "Surname"
        __ctrl.HeaderText = "Surname"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = GridKnownFunction.Contains
        Me.__BuildControl__control150(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control153() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control153
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23587, 56, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control153(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' Activity is converted with ToString and HTML-encoded before it goes into the cell.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Activity").ToString()), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control152(__ctrl As Control)
        Dim activityLiteral As DataBoundLiteralControl = Me.__BuildControl__control153()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(activityLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control154(__ctrl As TableItemStyle)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control151() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control152), Nothing)
        __ctrl.DataField = "Activity"
        __ctrl.UniqueName = "Activity"
        __ctrl.SortExpression = "Activity"
        __ctrl.HeaderText = "Activity"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = GridKnownFunction.Contains
        Me.__BuildControl__control154(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control157() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                    ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control157
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24016, 90, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control157(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        ' Description is HTML-encoded between two static whitespace parts.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Description")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control156(__ctrl As Control)
        Dim descriptionLiteral As DataBoundLiteralControl = Me.__BuildControl__control157()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(descriptionLiteral)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control158(__ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Description column. Unlike the other text columns in this grid, it sets neither
    ''' AutoPostBackOnFilter nor a filter function, so it keeps the grid's default filter behaviour.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control155() As GridTemplateColumn
        Dim __ctrl As GridTemplateColumn = New GridTemplateColumn()
        __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control156), Nothing)
        __ctrl.DataField = "Description"
        __ctrl.UniqueName = "Description"
        __ctrl.SortExpression = "Description"
        __ctrl.HeaderText = "Description"
        __ctrl.DataType = GetType(String)
        Me.__BuildControl__control158(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds the seven audit columns in display order, starting with AuditDate.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control133(__ctrl As GridColumnCollection)
        Dim auditDateColumn As GridDateTimeColumn = Me.__BuildControl__control134()
        __ctrl.Add(auditDateColumn)
        Dim platformColumn As GridTemplateColumn = Me.__BuildControl__control135()
        __ctrl.Add(platformColumn)
        Dim userIdColumn As GridTemplateColumn = Me.__BuildControl__control139()
        __ctrl.Add(userIdColumn)
        Dim firstNameColumn As GridTemplateColumn = Me.__BuildControl__control143()
        __ctrl.Add(firstNameColumn)
        Dim surnameColumn As GridTemplateColumn = Me.__BuildControl__control147()
        __ctrl.Add(surnameColumn)
        Dim activityColumn As GridTemplateColumn = Me.__BuildControl__control151()
        __ctrl.Add(activityColumn)
        Dim descriptionColumn As GridTemplateColumn = Me.__BuildControl__control155()
        __ctrl.Add(descriptionColumn)
    End Sub

    ''' <summary>
    ''' Audit table. AuditDate is the only data key, so rows with the same date share a key value.
    ''' Column filtering is on for the filterable columns above, and the pager shows only next and
    ''' previous buttons.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control132(__ctrl As GridTableView)
        __ctrl.DataKeyNames = New String() {"AuditDate"}
        __ctrl.ClientDataKeyNames = New String() {"AuditDate"}
        __ctrl.AllowFilteringByColumn = True
        __ctrl.PagerStyle.Mode = GridPagerMode.NextPrev
        Me.__BuildControl__control133(__ctrl.Columns)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control159(__ctrl As GridGroupingSettings)
        __ctrl.CaseSensitive = False
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control161(__ctrl As GridSelecting)
        ' Row selection is off for the audit grid.
        __ctrl.AllowRowSelect = False
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control162(__ctrl As GridResizing)
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    ''' <summary>
    ''' Columns can be dragged to a new position. ReorderColumnsOnClient False sends the reorder to
    ''' the server, and the Reorder method moves the dragged column instead of swapping it with the
    ''' target. Hover styling is on, and selection and resizing follow the sub-settings below.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control160(__ctrl As GridClientSettings)
        __ctrl.AllowColumnsReorder = True
        __ctrl.ReorderColumnsOnClient = False
        __ctrl.ColumnsReorderMethod = GridClientSettings.GridColumnsReorderMethod.Reorder
        __ctrl.EnableRowHoverStyle = True
        Me.__BuildControl__control161(__ctrl.Selecting)
        Me.__BuildControl__control162(__ctrl.Resizing)
    End Sub

    ''' <summary>
    ''' Recent activity grid with ten rows per page, sorting, and only the explicit columns.
    ''' EnableLinqExpressions is off, as on the dependency grid.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadGrid2() As RadGrid
        Dim __ctrl As RadGrid = New RadGrid()
        RadGrid2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadGrid2"
        __ctrl.AllowPaging = True
        __ctrl.AllowSorting = True
        __ctrl.Skin = "Metro"
        __ctrl.AutoGenerateColumns = False
        __ctrl.PageSize = 10
        __ctrl.EnableLinqExpressions = False
        __ctrl.ShowStatusBar = True
        Me.__BuildControl__control132(__ctrl.MasterTableView)
        Me.__BuildControl__control159(__ctrl.GroupingSettings)
        Me.__BuildControl__control160(__ctrl.ClientSettings)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20682, 4267, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control163() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    <div style=""margin-top: 8px;"">" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24949, 78, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control164() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25090, 6, True})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control166() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Grid Layout Actions..."
        __ctrl.Font.Italic = True
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25293, 76, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control167() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Save Grid Layout"
        __ctrl.Value = "Save"
        __ctrl.ImageUrl = "/images/black-save-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25383, 101, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control168() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 10 Records"
        __ctrl.Value = "10"
        __ctrl.ImageUrl = "/images/black-bars-10-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25498, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control169() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 20 Records"
        __ctrl.Value = "20"
        __ctrl.ImageUrl = "/images/black-bars-20-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25617, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control170() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 30 Records"
        __ctrl.Value = "30"
        __ctrl.ImageUrl = "/images/black-bars-30-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25736, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control171() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 40 Records"
        __ctrl.Value = "40"
        __ctrl.ImageUrl = "/images/black-bars-40-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25855, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control172() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to 50 Records"
        __ctrl.Value = "50"
        __ctrl.ImageUrl = "/images/black-bars-50-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25974, 105, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control173() As RadComboBoxItem
        Dim __ctrl As RadComboBoxItem = New RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Reset to All Records"
        __ctrl.Value = "0"
        __ctrl.ImageUrl = "/images/black-bars-all-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26093, 106, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control165(__ctrl As RadComboBoxItemCollection)
        Dim headerItem As RadComboBoxItem = Me.__BuildControl__control166()
        __ctrl.Add(headerItem)
        Dim saveItem As RadComboBoxItem = Me.__BuildControl__control167()
        __ctrl.Add(saveItem)
        Dim tenItem As RadComboBoxItem = Me.__BuildControl__control168()
        __ctrl.Add(tenItem)
        Dim twentyItem As RadComboBoxItem = Me.__BuildControl__control169()
        __ctrl.Add(twentyItem)
        Dim thirtyItem As RadComboBoxItem = Me.__BuildControl__control170()
        __ctrl.Add(thirtyItem)
        Dim fortyItem As RadComboBoxItem = Me.__BuildControl__control171()
        __ctrl.Add(fortyItem)
        Dim fiftyItem As RadComboBoxItem = Me.__BuildControl__control172()
        __ctrl.Add(fiftyItem)
        Dim allItem As RadComboBoxItem = Me.__BuildControl__control173()
        __ctrl.Add(allItem)
    End Sub

    ''' <summary>
    ''' Layout-action box for the audit grid. It has the same eight items and the same client
    ''' function, GridActionsIndexChanging, as GridActionsComboBox, and it also posts back on
    ''' selection.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridActionsComboBox2() As RadComboBox
        Dim __ctrl As RadComboBox = New RadComboBox()
        ' The second box gets its own page field, GridActionsComboBox2, so server code reaches the
        ' two boxes separately.
        GridActionsComboBox2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GridActionsComboBox2"
        __ctrl.Skin = "Metro"
        __ctrl.Width = New Unit(160.0, UnitType.Pixel)
        __ctrl.OnClientSelectedIndexChanging = "GridActionsIndexChanging"
        __ctrl.AutoPostBack = True
        Me.__BuildControl__control165(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25096, 1149, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control174() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26245, 26, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Inline div around the audit grid's action box, mirroring GridActions under the dependency
    ''' grid.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridActions3() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        GridActions3 = __ctrl
        __ctrl.ID = "GridActions3"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: inline;")
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control164()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim actionsComboBox As RadComboBox = Me.__BuildControlGridActionsComboBox2()
        parser.AddParsedSubObject(actionsComboBox)
        Dim trailingLiteral As LiteralControl = Me.__BuildControl__control174()
        parser.AddParsedSubObject(trailingLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25027, 1250, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control175() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26277, 46, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Nested ajax panel holding the Recent Activity title, the Clear Filter link, the audit grid
    ''' and its action box, added in that order. Its opening and closing literals wrap the title in
    ''' a padded div.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRecentActivityPanel() As RadAjaxPanel
        Dim __ctrl As RadAjaxPanel = New RadAjaxPanel()
        RecentActivityPanel = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RecentActivityPanel"
        Dim titleLiteral As LiteralControl = Me.__BuildControl__control128()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(titleLiteral)
        Dim activityImage As Image = Me.__BuildControlRecentyActivityImage()
        parser.AddParsedSubObject(activityImage)
        Dim activityLiteral As LiteralControl = Me.__BuildControl__control129()
        parser.AddParsedSubObject(activityLiteral)
        Dim clearButton As LinkButton = Me.__BuildControlClearFilterButton()
        parser.AddParsedSubObject(clearButton)
        Dim titleEndLiteral As LiteralControl = Me.__BuildControl__control131()
        parser.AddParsedSubObject(titleEndLiteral)
        Dim activityGrid As RadGrid = Me.__BuildControlRadGrid2()
        parser.AddParsedSubObject(activityGrid)
        Dim actionsStartLiteral As LiteralControl = Me.__BuildControl__control163()
        parser.AddParsedSubObject(actionsStartLiteral)
        Dim actionsDiv As HtmlGenericControl = Me.__BuildControlGridActions3()
        parser.AddParsedSubObject(actionsDiv)
        Dim actionsEndLiteral As LiteralControl = Me.__BuildControl__control175()
        parser.AddParsedSubObject(actionsEndLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20139, 6207, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control176() As LiteralControl
        ' Ends the Recent Activity section and closes the padding and inner container divs opened
        ' by __BuildControl__control24.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                <!-- End of Recent Activity Grid -->" & vbCrLf & "    </div>" & vbCrLf & "            </div>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26346, 92, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Main ajax panel at 100% width and height. It holds everything from the page title down to
    ''' the Recent Activity panel. The AddParsedSubObject calls below set render order, and many
    ''' literals open or close tags around their neighbours, so moving one call can leave the markup
    ''' unbalanced.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As RadAjaxPanel
        Dim __ctrl As RadAjaxPanel = New RadAjaxPanel()
        MainPanel = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MainPanel"
        ' Percentage units make the panel take its size from the outer page container.
        __ctrl.Width = New Unit(100.0, UnitType.Percentage)
        __ctrl.Height = New Unit(100.0, UnitType.Percentage)
        __ctrl.CssClass = "mainPanel"
        Dim containerLiteral As LiteralControl = Me.__BuildControl__control24()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(containerLiteral)
        Dim titleImage As Image = Me.__BuildControlImage2()
        parser.AddParsedSubObject(titleImage)
        Dim titleLiteral As LiteralControl = Me.__BuildControl__control25()
        parser.AddParsedSubObject(titleLiteral)
        Dim introBlock As RadCodeBlock = Me.__BuildControlRadCodeBlock2()
        parser.AddParsedSubObject(introBlock)
        Dim filtersLiteral As LiteralControl = Me.__BuildControl__control26()
        parser.AddParsedSubObject(filtersLiteral)
        Dim hostNameBox As TextBox = Me.__BuildControlHostName()
        parser.AddParsedSubObject(hostNameBox)
        Dim hostTypeLiteral As LiteralControl = Me.__BuildControl__control27()
        parser.AddParsedSubObject(hostTypeLiteral)
        Dim hostTypesBox As RadComboBox = Me.__BuildControlHostTypes()
        parser.AddParsedSubObject(hostTypesBox)
        Dim operatingSystemLiteral As LiteralControl = Me.__BuildControl__control28()
        parser.AddParsedSubObject(operatingSystemLiteral)
        Dim operatingSystemsBox As RadComboBox = Me.__BuildControlOperatingSystems()
        parser.AddParsedSubObject(operatingSystemsBox)
        Dim databaseTypeLiteral As LiteralControl = Me.__BuildControl__control29()
        parser.AddParsedSubObject(databaseTypeLiteral)
        Dim databaseTypeBox As RadComboBox = Me.__BuildControlDatabaseServerType()
        parser.AddParsedSubObject(databaseTypeBox)
        Dim searchLiteral As LiteralControl = Me.__BuildControl__control36()
        parser.AddParsedSubObject(searchLiteral)
        Dim searchLink As LinkButton = Me.__BuildControlSearchButton()
        parser.AddParsedSubObject(searchLink)
        Dim filtersEndLiteral As LiteralControl = Me.__BuildControl__control37()
        parser.AddParsedSubObject(filtersEndLiteral)
        Dim dependenciesGrid As RadGrid = Me.__BuildControlRadGrid1()
        parser.AddParsedSubObject(dependenciesGrid)
        Dim linksLiteral As LiteralControl = Me.__BuildControl__control111()
        parser.AddParsedSubObject(linksLiteral)
        Dim backLink As LinkButton = Me.__BuildControlBackButton()
        parser.AddParsedSubObject(backLink)
        Dim firstSeparator As LiteralControl = Me.__BuildControl__control113()
        parser.AddParsedSubObject(firstSeparator)
        Dim addDependencyLink As LinkButton = Me.__BuildControlLinkScriptButton()
        parser.AddParsedSubObject(addDependencyLink)
        Dim secondSeparator As LiteralControl = Me.__BuildControl__control115()
        parser.AddParsedSubObject(secondSeparator)
        Dim actionsDiv As HtmlGenericControl = Me.__BuildControlGridActions()
        parser.AddParsedSubObject(actionsDiv)
        Dim activityStartLiteral As LiteralControl = Me.__BuildControl__control127()
        parser.AddParsedSubObject(activityStartLiteral)
        Dim activityPanel As RadAjaxPanel = Me.__BuildControlRecentActivityPanel()
        parser.AddParsedSubObject(activityPanel)
        Dim activityEndLiteral As LiteralControl = Me.__BuildControl__control176()
        parser.AddParsedSubObject(activityEndLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5570, 20891, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control177() As LiteralControl
        ' Closes the outer page container div opened by __BuildControl__control23.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    " & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26461, 24, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Server form. The script manager comes first, then the ajax manager, then the outer container
    ''' div and MainPanel, so every control that posts back sits inside this form.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim __ctrl As HtmlForm = New HtmlForm()
        form1 = __ctrl
        __ctrl.ID = "form1"
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control9()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        Dim scriptManager As RadScriptManager = Me.__BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        Dim afterScriptManagerLiteral As LiteralControl = Me.__BuildControl__control10()
        parser.AddParsedSubObject(afterScriptManagerLiteral)
        Dim ajaxManager As RadAjaxManager = Me.__BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        Dim outerContainerLiteral As LiteralControl = Me.__BuildControl__control23()
        parser.AddParsedSubObject(outerContainerLiteral)
        Dim mainAjaxPanel As RadAjaxPanel = Me.__BuildControlMainPanel()
        parser.AddParsedSubObject(mainAjaxPanel)
        Dim trailingLiteral As LiteralControl = Me.__BuildControl__control177()
        parser.AddParsedSubObject(trailingLiteral)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4303, 22189, False})
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control178() As LiteralControl
        ' Closes the body and html elements, after the form.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf & vbCrLf & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26492, 24, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Top of the tree. It sets view state encryption, calls InitializeCulture before any control
    ''' is created, then adds the doctype literal, the head, the body opener, the form and the
    ''' closing tags in document order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(__ctrl As passwords_shared_viewdependencies_aspx)
        ' Always means view state is encrypted on every request, whether or not any control asks
        ' for it.
        __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        Me.InitializeCulture()
        Dim doctypeLiteral As LiteralControl = Me.__BuildControl__control2()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(doctypeLiteral)
        Dim pageHead As HtmlHead = Me.__BuildControlHead1()
        parser.AddParsedSubObject(pageHead)
        Dim bodyLiteral As LiteralControl = Me.__BuildControl__control8()
        parser.AddParsedSubObject(bodyLiteral)
        Dim pageForm As HtmlForm = Me.__BuildControlform1()
        parser.AddParsedSubObject(pageForm)
        Dim closingLiteral As LiteralControl = Me.__BuildControl__control178()
        parser.AddParsedSubObject(closingLiteral)
    End Sub

    ''' <summary>
    ''' Page setup. Base initialization runs first. The string resource pointer comes next, because
    ''' the code-block render delegates read from it. Then the control tree is built, the shared
    ''' file dependencies are added, and request validation is turned on last.
    ''' </summary>
    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' ValidateInput makes form, query-string and cookie values be checked for dangerous
        ' content when they are first read. That covers every postback value read later in the
        ' page life cycle.
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' Returns a fixed value, the same for every instance of this page type.
        Return 1844909819
    End Function

    ''' <summary>
    ''' Hands the request straight to the base page, which runs the page life cycle, including
    ''' FrameworkInitialize above.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
