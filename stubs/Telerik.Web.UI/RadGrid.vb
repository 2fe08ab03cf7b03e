' Stand-in for the commercial Telerik UI for ASP.NET AJAX suite (not served by any registry here):
' the grid binds a DataTable or DataView, pages it, renders a plain table and rebuilds its rows on
' postbacks from view state. Sorting, column filtering and column reordering are not reproduced.
Namespace Telerik.Web.UI

    Public Enum GridPagerMode
        NextPrev
        Advanced
    End Enum

    Public Enum GridKnownFunction
        Contains
    End Enum

    Public Class GridPagerStyle
        ''' <summary>
        ''' Mode is never read: the pager always shows one numbered link per page, whatever mode is
        ''' set, unlike Telerik's grid, which draws the pager in the chosen mode.
        ''' </summary>
        Public Property Mode As GridPagerMode
    End Class

    Public Class GridGroupingSettings
        Public Property CaseSensitive As Boolean
    End Class

    Public Class GridSelecting
        Public Property AllowRowSelect As Boolean
        Public Property EnableDragToSelectRows As Boolean
    End Class

    Public Class GridResizing
        Public Property AllowResizeToFit As Boolean
        Public Property AllowColumnResize As Boolean
        Public Property AllowRowResize As Boolean
        Public Property ResizeGridOnColumnResize As Boolean
        Public Property ClipCellContentOnResize As Boolean
        Public Property EnableRealTimeResize As Boolean
    End Class

    ''' <summary>
    ''' Of these settings only AllowRowsDragDrop is read, when rows are created. Selecting,
    ''' resizing, hover style and column reordering are stored and ignored, whereas Telerik's grid
    ''' acts on them in the browser.
    ''' </summary>
    Public Class GridClientSettings
        Public Enum GridColumnsReorderMethod
            Reorder
        End Enum

        Public ReadOnly Property Selecting As New GridSelecting
        Public ReadOnly Property Resizing As New GridResizing
        Public Property EnableRowHoverStyle As Boolean
        Public Property AllowRowsDragDrop As Boolean
        Public Property AllowColumnsReorder As Boolean
        Public Property ReorderColumnsOnClient As Boolean
        Public Property ColumnsReorderMethod As GridColumnsReorderMethod
    End Class

    Public Class GridFilterMenu
        Public ReadOnly Property CollapseAnimation As New AnimationSettings
        Public Property Skin As String
        Public Property EnableTheming As Boolean
    End Class

    Public MustInherit Class GridColumn
        ''' <summary>
        ''' HeaderStyle and ItemStyle are never applied when cells render, unlike Telerik's grid,
        ''' which styles header and data cells with them.
        ''' </summary>
        Public ReadOnly Property HeaderStyle As New TableItemStyle
        Public ReadOnly Property ItemStyle As New TableItemStyle
        Public Property UniqueName As String
        Public Property HeaderText As String
        Public Property DataField As String
        Public Property SortExpression As String
        Public Property DataType As Type
        Public Property Visible As Boolean = True
        Public Property AllowFiltering As Boolean = True
        Public Property Reorderable As Boolean = True
        Public Property AutoPostBackOnFilter As Boolean
        Public Property CurrentFilterFunction As GridKnownFunction

        ''' <summary>Fills a row's cell, already in the page; dataItem is Nothing when a postback rebuilds the row.</summary>
        Friend MustOverride Sub InitializeCell(cell As TableCell, dataItem As Object)
    End Class

    Public Class GridTemplateColumn
        Inherits GridColumn

        Public Property ItemTemplate As ITemplate

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            ItemTemplate?.InstantiateIn(cell)
        End Sub
    End Class

    Public Class GridBoundColumn
        Inherits GridColumn

        Public Property DataFormatString As String

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            If dataItem Is Nothing Then Return
            cell.Text = HttpUtility.HtmlEncode(DataBinder.Eval(dataItem, DataField, If(DataFormatString, "{0}")))
        End Sub
    End Class

    Public Class GridDateTimeColumn
        Inherits GridBoundColumn
    End Class

    ''' <summary>The drag handle of a row; the row itself carries the drag and drop script.</summary>
    Public Class GridDragDropColumn
        Inherits GridColumn

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            cell.Text = "&#8597;"
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Public Function FindByUniqueName(uniqueName As String) As GridColumn
            Return Me.FirstOrDefault(Function(column) column.UniqueName = uniqueName)
        End Function
    End Class

    Public Class GridTableView
        Public Sub New(ownerGrid As RadGrid)
            Me.OwnerGrid = ownerGrid
        End Sub

        Public ReadOnly Property OwnerGrid As RadGrid
        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property PagerStyle As New GridPagerStyle
        ''' <summary>Per item index on the page, the row's DataKeyNames values as text.</summary>
        Public ReadOnly Property DataKeyValues As New List(Of Hashtable)
        Public Property DataKeyNames As String() = New String() {}
        ''' <summary>
        ''' ClientDataKeyNames is stored only, and no key values reach the browser, whereas
        ''' Telerik's grid exposes them to client script.
        ''' </summary>
        Public Property ClientDataKeyNames As String()
        Public Property AllowFilteringByColumn As Boolean
    End Class

    ''' <summary>A row: a naming container that carries its data item while it is bound.</summary>
    Public Class GridItem
        Inherits TableRow
        Implements INamingContainer, IDataItemContainer

        Friend Sub New(ownerTableView As GridTableView, itemIndex As Integer, dataItem As Object)
            Me.OwnerTableView = ownerTableView
            Me.ItemIndex = itemIndex
            Me.DataItem = dataItem
            ID = "i" & itemIndex.ToString()
        End Sub

        Public ReadOnly Property OwnerTableView As GridTableView
        Public ReadOnly Property ItemIndex As Integer
        Public ReadOnly Property DataItem As Object Implements IDataItemContainer.DataItem

        ''' <summary>The row's position in the grid's whole data, across pages.</summary>
        Public ReadOnly Property DataSetIndex As Integer
            Get
                Return OwnerTableView.OwnerGrid.FirstItemIndex + ItemIndex
            End Get
        End Property

        Public ReadOnly Property OwnerGridID As String
            Get
                Return OwnerTableView.OwnerGrid.ClientID
            End Get
        End Property

        Private ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex
            Get
                Return ItemIndex
            End Get
        End Property

        Private ReadOnly Property DisplayIndex As Integer Implements IDataItemContainer.DisplayIndex
            Get
                Return ItemIndex
            End Get
        End Property
    End Class

    Public Class GridDataItem
        Inherits GridItem

        Friend Sub New(ownerTableView As GridTableView, itemIndex As Integer, dataItem As Object)
            MyBase.New(ownerTableView, itemIndex, dataItem)
        End Sub

        Public Function GetDataKeyValue(keyName As String) As Object
            Return OwnerTableView.DataKeyValues(ItemIndex)(keyName)
        End Function
    End Class

    Public Class GridNeedDataSourceEventArgs
        Inherits EventArgs
    End Class

    Public Class GridItemEventArgs
        Inherits EventArgs

        Public Sub New(item As GridItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As GridItem
    End Class

    Public Class GridDragDropEventArgs
        Inherits EventArgs

        Public Sub New(draggedItems As IList(Of GridDataItem), destDataItem As GridDataItem, htmlElement As String)
            Me.DraggedItems = draggedItems
            Me.DestDataItem = destDataItem
            Me.HtmlElement = htmlElement
        End Sub

        Public ReadOnly Property DraggedItems As IList(Of GridDataItem)
        Public ReadOnly Property DestDataItem As GridDataItem
        Public ReadOnly Property HtmlElement As String
    End Class

    Public Delegate Sub GridNeedDataSourceEventHandler(sender As Object, e As GridNeedDataSourceEventArgs)
    Public Delegate Sub GridItemEventHandler(sender As Object, e As GridItemEventArgs)
    Public Delegate Sub GridDragDropEventHandler(sender As Object, e As GridDragDropEventArgs)

    Public Class RadGrid
        Inherits WebControl
        Implements INamingContainer, IPostBackEventHandler

        Private requiresDataBinding As Boolean

        Public Sub New()
            MasterTableView = New GridTableView(Me)
        End Sub

        Public ReadOnly Property MasterTableView As GridTableView
        Public ReadOnly Property GroupingSettings As New GridGroupingSettings
        Public ReadOnly Property ClientSettings As New GridClientSettings
        Public ReadOnly Property FilterMenu As New GridFilterMenu
        Public Property Skin As String
        Public Property AllowSorting As Boolean
        ''' <summary>
        ''' AutoGenerateColumns is held only: the stub shows just the declared columns, while
        ''' Telerik's grid builds a column per field when it is True. AllowSorting, ShowStatusBar
        ''' and EnableLinqExpressions are likewise ignored.
        ''' </summary>
        Public Property AutoGenerateColumns As Boolean
        Public Property ShowStatusBar As Boolean
        Public Property EnableLinqExpressions As Boolean
        ''' <summary>A DataTable or DataView; NeedDataSource is raised for one when the grid binds without it.</summary>
        Public Property DataSource As Object

        Public Event NeedDataSource As GridNeedDataSourceEventHandler
        Public Event ItemDataBound As GridItemEventHandler
        Public Event RowDrop As GridDragDropEventHandler

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return MasterTableView.Columns
            End Get
        End Property

        Public ReadOnly Property Items As IList(Of GridDataItem)
            Get
                Return Controls.OfType(Of GridDataItem)().ToList()
            End Get
        End Property

        Public Property AllowPaging As Boolean
            Get
                Return CBool(If(ViewState("AllowPaging"), False))
            End Get
            Set(value As Boolean)
                ViewState("AllowPaging") = value
            End Set
        End Property

        Public Property PageSize As Integer
            Get
                Return CInt(If(ViewState("PageSize"), 10))
            End Get
            Set(value As Integer)
                ViewState("PageSize") = value
            End Set
        End Property

        Public Property CurrentPageIndex As Integer
            Get
                Return CInt(If(ViewState("CurrentPageIndex"), 0))
            End Get
            Set(value As Integer)
                ViewState("CurrentPageIndex") = value
            End Set
        End Property

        Private Property RowCount As Integer
            Get
                Return CInt(If(ViewState("RowCount"), 0))
            End Get
            Set(value As Integer)
                ViewState("RowCount") = value
            End Set
        End Property

        ''' <summary>The position in the whole data of the current page's first row.</summary>
        Friend ReadOnly Property FirstItemIndex As Integer
            Get
                Return If(AllowPaging, CurrentPageIndex * PageSize, 0)
            End Get
        End Property

        Private ReadOnly Property PageCount As Integer
            Get
                Return If(AllowPaging AndAlso PageSize > 0, Math.Max(1, CInt(Math.Ceiling(RowCount / PageSize))), 1)
            End Get
        End Property

        ''' <summary>Binds again before the page renders, through NeedDataSource unless a DataSource is set.</summary>
        Public Sub Rebind()
            requiresDataBinding = True
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If Not Page.IsPostBack Then requiresDataBinding = True
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            If requiresDataBinding Then BindRows()
        End Sub

        Private Sub BindRows()
            requiresDataBinding = False
            If DataSource Is Nothing Then RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs())
            ' Any other source, such as a list, makes CType throw InvalidCastException, and no
            ' source at all after NeedDataSource ends in a NullReferenceException. Telerik's grid
            ' binds any enumerable.
            Dim view = If(TryCast(DataSource, DataView), CType(DataSource, DataTable).DefaultView)
            DataSource = Nothing
            RowCount = view.Count
            CurrentPageIndex = Math.Min(CurrentPageIndex, PageCount - 1)
            Dim first = FirstItemIndex
            Dim count = If(AllowPaging, Math.Min(PageSize, RowCount - first), RowCount)
            Controls.Clear()
            MasterTableView.DataKeyValues.Clear()
            Dim savedKeys As New ArrayList
            For index = 0 To count - 1
                Dim row = view(first + index)
                Dim keys As New Hashtable
                For Each name In MasterTableView.DataKeyNames
                    ' Keys are kept as text for view state, so GetDataKeyValue returns a String,
                    ' "7" for an integer 7, where Telerik's grid returns the field's own value.
                    keys(name) = Convert.ToString(row(name))
                Next
                savedKeys.Add(keys)
                Dim item = CreateItem(index, keys, row)
                item.DataBind()
                RaiseEvent ItemDataBound(Me, New GridItemEventArgs(item))
            Next
            ViewState("DataKeys") = savedKeys
        End Sub

        Private Function CreateItem(index As Integer, keys As Hashtable, dataItem As Object) As GridDataItem
            MasterTableView.DataKeyValues.Add(keys)
            Dim item As New GridDataItem(MasterTableView, index, dataItem)
            Controls.Add(item)
            If ClientSettings.AllowRowsDragDrop Then
                item.Attributes("draggable") = "true"
                item.Attributes("ondragstart") = "event.dataTransfer.setData('text', '" & index.ToString() & "');"
                item.Attributes("ondragover") = "event.preventDefault();"
                item.Attributes("ondrop") = "event.preventDefault(); __doPostBack('" & UniqueID & "', 'RowDrop$' + event.dataTransfer.getData('text') + '$" & index.ToString() & "');"
            End If
            For Each column In Columns.Where(Function(c) c.Visible)
                Dim cell As New TableCell
                item.Cells.Add(cell)
                column.InitializeCell(cell, dataItem)
            Next
            Return item
        End Function

        ' A postback rebuilds the rows last shown, before any postback event; their controls then
        ' take back their own state.
        Protected Overrides Sub LoadViewState(savedState As Object)
            MyBase.LoadViewState(savedState)
            Dim savedKeys = TryCast(ViewState("DataKeys"), ArrayList)
            If savedKeys Is Nothing Then Return
            For index = 0 To savedKeys.Count - 1
                CreateItem(index, CType(savedKeys(index), Hashtable), Nothing)
            Next
        End Sub

        ' "Page$N" shows page N (from 0); "RowDrop$dragged$destination" a row dropped on another.
        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim parts = eventArgument.Split("$"c)
            If parts(0) = "Page" Then
                CurrentPageIndex = Integer.Parse(parts(1))
                Rebind()
            ElseIf parts(0) = "RowDrop" Then
                Dim rows = Items
                Dim dragged = rows(Integer.Parse(parts(1)))
                ' Only the one row dropped is passed, and HtmlElement is always empty. Telerik's
                ' grid instead passes every selected row dragged and the id of an element dropped
                ' outside the grid.
                RaiseEvent RowDrop(Me, New GridDragDropEventArgs(New List(Of GridDataItem) From {dragged}, rows(Integer.Parse(parts(2))), ""))
            End If
        End Sub

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim visibleColumns = Columns.Where(Function(c) c.Visible).ToList()
            writer.RenderBeginTag(HtmlTextWriterTag.Table)
            writer.RenderBeginTag(HtmlTextWriterTag.Thead)
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            For Each column In visibleColumns
                writer.RenderBeginTag(HtmlTextWriterTag.Th)
                writer.WriteEncodedText(If(column.HeaderText, ""))
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
            writer.RenderEndTag()
            writer.RenderBeginTag(HtmlTextWriterTag.Tbody)
            If Items.Count = 0 Then
                writer.Write("<tr><td colspan=""" & visibleColumns.Count.ToString() & """>No records to display.</td></tr>")
            End If
            RenderChildren(writer)
            writer.RenderEndTag()
            writer.RenderEndTag()
            If PageCount > 1 Then
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "rgPager")
                writer.RenderBeginTag(HtmlTextWriterTag.Div)
                For index = 0 To PageCount - 1
                    If index = CurrentPageIndex Then
                        writer.Write("<span>" & (index + 1).ToString() & "</span> ")
                    Else
                        writer.Write("<a href=""" & HttpUtility.HtmlAttributeEncode(Page.ClientScript.GetPostBackClientHyperlink(Me, "Page$" & index.ToString())) & """>" & (index + 1).ToString() & "</a> ")
                    End If
                Next
                writer.RenderEndTag()
            End If
        End Sub
    End Class

End Namespace
