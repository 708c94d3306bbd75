' Stand-in for Telerik UI for ASP.NET AJAX (no registry serves it): RadComboBox and its items, as a select.
' A change first runs OnClientSelectedIndexChanging; a cancelled change puts the old choice back,
' otherwise the page posts back and the box raises SelectedIndexChanged.
Namespace Telerik.Web.UI

    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Private Const ClientScript As String =
            "function RadComboBox_changing(select, postBack) {" & vbLf &
            "  var option = select.options[select.selectedIndex], cancel = false, handler = window[select.getAttribute('data-changing')];" & vbLf &
            "  var item = { get_text: function () { return option.text; }, get_value: function () { return option.value; } };" & vbLf &
            "  if (handler) handler(select, { get_item: function () { return item; }, set_cancel: function (value) { cancel = value; } });" & vbLf &
            "  if (cancel) select.selectedIndex = select.getAttribute('data-index'); else postBack();" & vbLf &
            "}"

        Public Property Skin As String
        Public Property AutoPostBack As Boolean
        Public Property OnClientSelectedIndexChanging As String
        Public ReadOnly Property Items As New RadComboBoxItemCollection

        Public Property SelectedIndex As Integer
            Get
                Return If(ViewState("SelectedIndex"), 0)
            End Get
            Set(value As Integer)
                ViewState("SelectedIndex") = value
            End Set
        End Property

        Public Event SelectedIndexChanged(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs)

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Select)
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Page.ClientScript.RegisterClientScriptBlock(GetType(RadComboBox), "RadComboBox", ClientScript, True)
        End Sub

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            writer.AddAttribute("name", UniqueID)
            writer.AddAttribute("data-changing", OnClientSelectedIndexChanging)
            writer.AddAttribute("data-index", SelectedIndex.ToString())
            If AutoPostBack Then writer.AddAttribute("onchange", "RadComboBox_changing(this, function () { " & Page.ClientScript.GetPostBackEventReference(Me, "") & "; });")
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            For index = 0 To Items.Count - 1
                Dim item = Items(index)
                If index = SelectedIndex Then writer.AddAttribute("selected", "selected")
                If item.Font.Italic Then writer.AddStyleAttribute("font-style", "italic")
                If item.ImageUrl IsNot Nothing Then writer.AddStyleAttribute("background", "url(" & ResolveClientUrl(item.ImageUrl) & ") no-repeat left center; padding-left: 20px")
                writer.AddAttribute("value", item.Value)
                writer.RenderBeginTag(HtmlTextWriterTag.Option)
                writer.WriteEncodedText(item.Text)
                writer.RenderEndTag()
            Next
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim index = Items.FindIndex(Function(item) item.Value = postCollection(postDataKey))
            If index < 0 OrElse index = SelectedIndex Then Return False
            SelectedIndex = index
            Return True
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs(Items(SelectedIndex)))
        End Sub
    End Class

    Public Class RadComboBoxItem
        Inherits WebControl

        Public Property Text As String
        Public Property Value As String = ""
        Public Property ImageUrl As String
    End Class

    Public Class RadComboBoxItemCollection
        Inherits List(Of RadComboBoxItem)
    End Class

    Public Class RadComboBoxSelectedIndexChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Text As String
        Public ReadOnly Property Value As String

        Public Sub New(item As RadComboBoxItem)
            Text = item.Text
            Value = item.Value
        End Sub
    End Class

End Namespace
