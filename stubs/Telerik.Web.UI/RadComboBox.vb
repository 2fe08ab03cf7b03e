' Stand-in for the commercial Telerik UI for ASP.NET AJAX suite (not served by any registry here):
' the combo box renders a plain select, or check boxes, and posts back through ASP.NET's own script.
Namespace Telerik.Web.UI

    Public Enum RadComboBoxFilter
        Contains
    End Enum

    Public Class RadComboBoxItem
        Inherits Control

        Private ReadOnly itemStyle As New Style
        Friend RawValue As String

        Public Property Text As String = ""
        ''' <summary>
        ''' ImageUrl is kept across postbacks but never rendered, unlike Telerik's item, which shows
        ''' the image beside its text.
        ''' </summary>
        Public Property ImageUrl As String
        Public Property Selected As Boolean
        Public Property Checked As Boolean

        ''' <summary>The item's Text when no Value was set, as a ListItem answers.</summary>
        Public Property Value As String
            Get
                Return If(RawValue, Text)
            End Get
            Set(value As String)
                RawValue = value
            End Set
        End Property

        ''' <summary>
        ''' The style behind Font is never rendered, so font settings have no visible effect in this
        ''' stub, while Telerik's item renders them.
        ''' </summary>
        Public ReadOnly Property Font As FontInfo
            Get
                Return itemStyle.Font
            End Get
        End Property
    End Class

    Public Class RadComboBoxItemCollection
        Inherits Collection(Of RadComboBoxItem)
    End Class

    Public Class RadComboBoxSelectedIndexChangedEventArgs
        Inherits EventArgs

        Public Sub New(text As String, oldText As String, value As String, oldValue As String)
            Me.Text = text
            Me.OldText = oldText
            Me.Value = value
            Me.OldValue = oldValue
        End Sub

        Public ReadOnly Property Text As String
        Public ReadOnly Property OldText As String
        Public ReadOnly Property Value As String
        Public ReadOnly Property OldValue As String
    End Class

    Public Delegate Sub RadComboBoxSelectedIndexChangedEventHandler(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs)

    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Private previousItem As RadComboBoxItem

        Public ReadOnly Property Items As New RadComboBoxItemCollection
        ''' <summary>
        ''' Skin, MaxHeight, CausesValidation, DropDownWidth, NoWrap, Filter, AllowCustomText,
        ''' MarkFirstMatch and OnClientSelectedIndexChanging are stored and never read here, unlike
        ''' Telerik's combo box, which styles, sizes, validates, filters and raises client events
        ''' with them.
        ''' </summary>
        Public Property Skin As String
        Public Property AutoPostBack As Boolean
        Public Property MaxHeight As Unit
        Public Property CausesValidation As Boolean
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
        Public Property CheckBoxes As Boolean
        ''' <summary>
        ''' EmptyMessage is shown only in the check box summary when nothing is checked and is
        ''' ignored by the plain select, unlike Telerik's combo box, which shows it in its empty
        ''' input.
        ''' </summary>
        Public Property EmptyMessage As String
        Public Property OnClientSelectedIndexChanging As String

        Public Event SelectedIndexChanged As RadComboBoxSelectedIndexChangedEventHandler

        ''' <summary>The selected item; with no item selected, the first one, as a drop-down list shows it.</summary>
        Public ReadOnly Property SelectedItem As RadComboBoxItem
            Get
                Dim selectedItems = Items.Where(Function(item) item.Selected)
                If selectedItems.Any() Then Return selectedItems.First()
                If CheckBoxes Then Return Nothing
                Return Items.FirstOrDefault()
            End Get
        End Property

        Public Property SelectedValue As String
            Get
                Return If(SelectedItem Is Nothing, "", SelectedItem.Value)
            End Get
            Set(value As String)
                Dim target = Items.FirstOrDefault(Function(item) item.Value = value)
                If target IsNot Nothing Then SelectItem(target)
            End Set
        End Property

        Public ReadOnly Property CheckedItems As IList(Of RadComboBoxItem)
            Get
                Return Items.Where(Function(item) item.Checked).ToList()
            End Get
        End Property

        Private Sub SelectItem(target As RadComboBoxItem)
            For Each item In Items
                item.Selected = item Is target
            Next
        End Sub

        ' The items, with their selection and check marks, survive postbacks: the page adds some in code.
        Protected Overrides Function SaveViewState() As Object
            Dim saved As New ArrayList
            For Each item In Items
                saved.Add(New Object() {item.Text, item.RawValue, item.ImageUrl, item.Selected, item.Checked})
            Next
            Return New Pair(MyBase.SaveViewState(), saved)
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim state = CType(savedState, Pair)
            MyBase.LoadViewState(state.First)
            Items.Clear()
            For Each saved As Object() In CType(state.Second, ArrayList)
                Items.Add(New RadComboBoxItem With {.Text = CStr(saved(0)), .RawValue = CStr(saved(1)), .ImageUrl = CStr(saved(2)), .Selected = CBool(saved(3)), .Checked = CBool(saved(4))})
            Next
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            ' Check boxes left unchecked post nothing, so the post data must be read even when absent.
            Page.RegisterRequiresPostBack(Me)
        End Sub

        ' Each item posts its index.
        Public Function LoadPostData(postDataKey As String, postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            If Not IsEnabled Then Return False
            Dim posted = If(postCollection.GetValues(postDataKey), New String() {})
            If CheckBoxes Then
                For i = 0 To Items.Count - 1
                    Items(i).Checked = posted.Contains(i.ToString())
                Next
                Return False
            End If
            Dim index As Integer
            If posted.Length = 0 OrElse Not Integer.TryParse(posted(0), index) OrElse index < 0 OrElse index >= Items.Count Then Return False
            previousItem = SelectedItem
            SelectItem(Items(index))
            Return previousItem IsNot Items(index)
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs(SelectedItem.Text, previousItem?.Text, SelectedItem.Value, previousItem?.Value))
        End Sub

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return If(CheckBoxes, HtmlTextWriterTag.Div, HtmlTextWriterTag.Select)
            End Get
        End Property

        Private Function PostBackScript() As String
            Return If(AutoPostBack, Page.ClientScript.GetPostBackEventReference(Me, ""), Nothing)
        End Function

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            If CheckBoxes Then Return
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            If AutoPostBack Then writer.AddAttribute(HtmlTextWriterAttribute.Onchange, PostBackScript())
        End Sub

        ' Check boxes drop down from a summary of the checked items, and post back when they close.
        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            If CheckBoxes Then
                If AutoPostBack Then writer.AddAttribute("ontoggle", "if (!this.open) " & PostBackScript())
                writer.RenderBeginTag("details")
                writer.RenderBeginTag("summary")
                writer.WriteEncodedText(If(CheckedItems.Count = 0, EmptyMessage, String.Join(", ", CheckedItems.Select(Function(item) item.Text))))
                writer.RenderEndTag()
            End If
            Dim selected = SelectedItem
            For i = 0 To Items.Count - 1
                Dim item = Items(i)
                If CheckBoxes Then
                    writer.RenderBeginTag(HtmlTextWriterTag.Label)
                    writer.AddAttribute(HtmlTextWriterAttribute.Type, "checkbox")
                    writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
                    writer.AddAttribute(HtmlTextWriterAttribute.Value, i.ToString())
                    If item.Checked Then writer.AddAttribute(HtmlTextWriterAttribute.Checked, "checked")
                    If Not IsEnabled Then writer.AddAttribute(HtmlTextWriterAttribute.Disabled, "disabled")
                    writer.RenderBeginTag(HtmlTextWriterTag.Input)
                    writer.RenderEndTag()
                    writer.WriteEncodedText(item.Text)
                    writer.RenderEndTag()
                    writer.WriteBreak()
                Else
                    writer.AddAttribute(HtmlTextWriterAttribute.Value, i.ToString())
                    If item Is selected Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
                    writer.RenderBeginTag(HtmlTextWriterTag.Option)
                    writer.WriteEncodedText(item.Text)
                    writer.RenderEndTag()
                End If
            Next
            If CheckBoxes Then writer.RenderEndTag()
        End Sub
    End Class

End Namespace
