' Stand-in for the commercial Telerik UI for ASP.NET AJAX suite (not served by any registry here):
' the menu renders nested lists whose items post back; the tooltip renders a hidden element.
Namespace Telerik.Web.UI

    Public Class MenuItemGroupSettings
        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
    End Class

    ''' <summary>The items are child controls of their menu or parent item, so their state survives postbacks.</summary>
    Public Class RadMenuItemCollection
        Implements IEnumerable(Of RadMenuItem)

        ''' <summary>
        ''' Items have no storage of their own: Add puts each item into its owner's control tree,
        ''' and enumeration reads back only the RadMenuItem children of that tree.
        ''' </summary>
        Private ReadOnly owner As Control

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public Sub Add(item As RadMenuItem)
            owner.Controls.Add(item)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of RadMenuItem) Implements IEnumerable(Of RadMenuItem).GetEnumerator
            Return owner.Controls.OfType(Of RadMenuItem)().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RadMenuItem
        Inherits WebControl

        Public Sub New()
            Items = New RadMenuItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As RadMenuItemCollection
        Public ReadOnly Property GroupSettings As New MenuItemGroupSettings
        Public Property FocusedCssClass As String
        Public Property ImageUrl As String
        Public Property HoveredImageUrl As String
        Public Property ExpandedImageUrl As String
        Public Property PostBack As Boolean = True

        Public Property Text As String
            Get
                Return CStr(ViewState("Text"))
            End Get
            Set(value As String)
                ViewState("Text") = value
            End Set
        End Property

        Public Property Value As String
            Get
                Return CStr(ViewState("Value"))
            End Get
            Set(value As String)
                ViewState("Value") = value
            End Set
        End Property
    End Class

    Public Class RadMenuEventArgs
        Inherits EventArgs

        Public Sub New(item As RadMenuItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As RadMenuItem
    End Class

    Public Delegate Sub RadMenuEventHandler(sender As Object, e As RadMenuEventArgs)

    Public Class RadMenu
        Inherits WebControl
        Implements IPostBackEventHandler

        Public Sub New()
            Items = New RadMenuItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As RadMenuItemCollection
        Public ReadOnly Property ExpandAnimation As New AnimationSettings
        Public ReadOnly Property CollapseAnimation As New AnimationSettings
        Public Property Skin As String
        ''' <summary>
        ''' Stored only: this stub writes no client script, so the named handler never runs, unlike
        ''' Telerik, where it is called on the client before an item's click.
        ''' </summary>
        Public Property OnClientItemClicking As String
        ''' <summary>
        ''' ClickToOpen and the two animation settings are stored but never read, and nested lists
        ''' are always rendered open, unlike Telerik, where submenus expand on hover or, with
        ''' ClickToOpen, on click.
        ''' </summary>
        Public Property ClickToOpen As Boolean

        Public Event ItemClick As RadMenuEventHandler

        ''' <summary>The first item, at any level, with that text.</summary>
        Public Function FindItemByText(text As String) As RadMenuItem
            Return FindItemByText(Items, text)
        End Function

        Private Shared Function FindItemByText(items As RadMenuItemCollection, text As String) As RadMenuItem
            For Each item In items
                Dim found = If(item.Text = text, item, FindItemByText(item.Items, text))
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        ' The event argument is the item's path of indexes, such as "0:1".
        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim item As RadMenuItem = Nothing
            Dim level As IEnumerable(Of RadMenuItem) = Items
            For Each part In eventArgument.Split(":"c)
                item = level.ElementAt(Integer.Parse(part))
                level = item.Items
            Next
            RaiseEvent ItemClick(Me, New RadMenuEventArgs(item))
        End Sub

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        ' The menu's colours are its skin's: the page's transparent ones would hide the items' text.
        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            ' MyBase is not called, so CssClass and Style never reach the markup, and Skin adds no
            ' class, unlike Telerik, which renders the skin's class beside RadMenu.
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "RadMenu")
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            RenderItems(writer, Items, "")
        End Sub

        Private Sub RenderItems(writer As HtmlTextWriter, items As RadMenuItemCollection, path As String)
            If Not items.Any() Then Return
            writer.RenderBeginTag(HtmlTextWriterTag.Ul)
            Dim index = 0
            For Each item In items
                Dim itemPath = path & index.ToString()
                writer.RenderBeginTag(HtmlTextWriterTag.Li)
                If Not String.IsNullOrEmpty(item.ToolTip) Then writer.AddAttribute(HtmlTextWriterAttribute.Title, item.ToolTip)
                If Not item.Enabled Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Class, "rmDisabled")
                    writer.RenderBeginTag(HtmlTextWriterTag.Span)
                ElseIf item.PostBack Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Href, Page.ClientScript.GetPostBackClientHyperlink(Me, itemPath))
                    writer.RenderBeginTag(HtmlTextWriterTag.A)
                Else
                    writer.RenderBeginTag(HtmlTextWriterTag.Span)
                End If
                If Not String.IsNullOrEmpty(item.ImageUrl) Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Src, item.ResolveClientUrl(item.ImageUrl))
                    writer.AddAttribute(HtmlTextWriterAttribute.Alt, "")
                    writer.RenderBeginTag(HtmlTextWriterTag.Img)
                    writer.RenderEndTag()
                End If
                writer.WriteEncodedText(If(item.Text, ""))
                writer.RenderEndTag()
                RenderItems(writer, item.Items, itemPath & ":")
                writer.RenderEndTag()
                index += 1
            Next
            writer.RenderEndTag()
        End Sub
    End Class

    Public Enum ToolTipRelativeDisplay
        Element
    End Enum

    Public Enum ToolTipPosition
        BottomCenter
    End Enum

    ''' <summary>Its Text, or else its child content, in a hidden element that names its target.</summary>
    Public Class RadToolTip
        Inherits WebControl

        Public Property TargetControlID As String
        Public Property RelativeTo As ToolTipRelativeDisplay
        Public Property Position As ToolTipPosition
        Public Property Skin As String
        ''' <summary>
        ''' Position, RelativeTo, Sticky and Skin are stored but never used, and no script ever
        ''' shows the hidden element, unlike Telerik, whose tooltip appears beside its target.
        ''' </summary>
        Public Property Sticky As Boolean

        Public Property Text As String
            Get
                Return CStr(ViewState("Text"))
            End Get
            Set(value As String)
                ViewState("Text") = value
            End Set
        End Property

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "none")
            Dim target = NamingContainer.FindControl(TargetControlID)
            If target IsNot Nothing Then writer.AddAttribute("data-target", target.ClientID)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            If String.IsNullOrEmpty(Text) Then
                RenderChildren(writer)
            Else
                writer.WriteEncodedText(Text)
            End If
        End Sub
    End Class

End Namespace
