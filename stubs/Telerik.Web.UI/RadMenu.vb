' Stand-in for Telerik UI for ASP.NET AJAX (no registry serves it): RadMenu and its items.
' A root item opens and closes its item list on click; clicking an item runs OnClientItemClicking,
' then, unless cancelled, posts back and raises ItemClick.
Namespace Telerik.Web.UI

    ''' <summary>
    ''' Renders the menu as nested lists whose leaf links call RadMenu_click, which runs the
    ''' OnClientItemClicking handler and, unless cancelled, posts back a colon-separated index path
    ''' that RaisePostBackEvent walks to raise ItemClick. Unlike Telerik, this stub ignores Skin and
    ''' the animations and never opens items on hover: with ClickToOpen off, child lists simply
    ''' render visible.
    ''' </summary>
    Public Class RadMenu
        Inherits WebControl
        Implements IPostBackEventHandler

        Private Const ClientScript As String =
            "function RadMenu_toggle(a) { var list = a.nextSibling; list.style.display = list.style.display == 'none' ? '' : 'none'; return false; }" & vbLf &
            "function RadMenu_click(a, postBack) {" & vbLf &
            "  var menu = a.closest('div'), li = a.parentNode, cancel = false, handler = window[menu.getAttribute('data-clicking')];" & vbLf &
            "  var item = { get_text: function () { return li.getAttribute('data-text'); }, get_value: function () { return li.getAttribute('data-value'); } };" & vbLf &
            "  var sender = { findItemByValue: function (value) { var found = menu.querySelector('li[data-value=""' + value + '""]');" & vbLf &
            "    return { close: function () { found.lastChild.style.display = 'none'; } }; } };" & vbLf &
            "  if (handler) handler(sender, { get_item: function () { return item; }, set_cancel: function (value) { cancel = value; } });" & vbLf &
            "  if (!cancel) postBack();" & vbLf &
            "  return false;" & vbLf &
            "}"

        Public Property Skin As String
        Public Property OnClientItemClicking As String
        Public Property ClickToOpen As Boolean
        Public ReadOnly Property ExpandAnimation As New AnimationSettings
        Public ReadOnly Property CollapseAnimation As New AnimationSettings
        Public ReadOnly Property Items As New RadMenuItemCollection

        Public Event ItemClick(sender As Object, e As RadMenuEventArgs)

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Page.ClientScript.RegisterClientScriptBlock(GetType(RadMenu), "RadMenu", ClientScript, True)
        End Sub

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            writer.AddAttribute("data-clicking", OnClientItemClicking)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            RenderItems(writer, Items, "", False)
        End Sub

        Private Sub RenderItems(writer As HtmlTextWriter, list As RadMenuItemCollection, path As String, hidden As Boolean)
            If path <> "" Then writer.AddAttribute("style", "position: absolute; list-style: none; padding: 2px; background: #fff; color: #000; border: 1px solid #ccc;" & If(hidden, " display: none;", ""))
            writer.RenderBeginTag(HtmlTextWriterTag.Ul)
            For index = 0 To list.Count - 1
                Dim item = list(index)
                Dim itemPath = path & index
                writer.AddAttribute("data-text", item.Text)
                writer.AddAttribute("data-value", item.Value)
                writer.AddAttribute("style", item.Attributes("style"))
                writer.RenderBeginTag(HtmlTextWriterTag.Li)
                writer.AddAttribute("href", "#")
                If item.Items.Count > 0 Then
                    writer.AddAttribute("onclick", "return RadMenu_toggle(this);")
                ElseIf item.PostBack Then
                    writer.AddAttribute("onclick", "return RadMenu_click(this, function () { " & Page.ClientScript.GetPostBackEventReference(Me, itemPath) & "; });")
                End If
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                If Not String.IsNullOrEmpty(item.ImageUrl) Then
                    writer.AddAttribute("src", ResolveClientUrl(item.ImageUrl))
                    writer.AddAttribute("alt", "")
                    writer.RenderBeginTag(HtmlTextWriterTag.Img)
                    writer.RenderEndTag()
                End If
                writer.WriteEncodedText(item.Text)
                writer.RenderEndTag()
                If item.Items.Count > 0 Then RenderItems(writer, item.Items, itemPath & ":", ClickToOpen)
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim list = Items
            Dim item As RadMenuItem = Nothing
            For Each index In eventArgument.Split(":"c)
                item = list(CInt(index))
                list = item.Items
            Next
            RaiseEvent ItemClick(Me, New RadMenuEventArgs(item))
        End Sub
    End Class

    Public Class RadMenuItem
        Inherits WebControl

        Public Property Text As String
        Public Property Value As String = ""
        Public Property ImageUrl As String
        ''' <summary>
        ''' HoveredImageUrl, ExpandedImageUrl, FocusedCssClass and GroupSettings are stored but
        ''' never rendered in this stub, whereas Telerik applies them.
        ''' </summary>
        Public Property HoveredImageUrl As String
        Public Property ExpandedImageUrl As String
        Public Property FocusedCssClass As String
        Public Property PostBack As Boolean = True
        Public ReadOnly Property GroupSettings As New RadMenuItemGroupSettings
        Public ReadOnly Property Items As New RadMenuItemCollection
    End Class

    Public Class RadMenuItemGroupSettings
        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
    End Class

    Public Class RadMenuItemCollection
        Inherits List(Of RadMenuItem)
    End Class

    Public Class RadMenuEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As RadMenuItem

        Public Sub New(item As RadMenuItem)
            Me.Item = item
        End Sub
    End Class

End Namespace
