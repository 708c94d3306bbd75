' Stand-in for Telerik UI for ASP.NET AJAX (no registry serves it): the page-level and AJAX controls.
' The stand-in posts back whole pages; AJAX settings and animations are kept as plain properties.
Namespace Telerik.Web.UI

    ' Renders its children.
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ' A div (width, height, CSS class) with its children.
    Public Class RadAjaxPanel
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub
    End Class

    Public Class RadScriptManager
        Inherits Control

        Public Property AsyncPostBackTimeout As Integer
    End Class

    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

        ' Shows the text as a browser alert when the page has loaded.
        Public Sub Alert(text As String)
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), "Alert", "alert(""" & HttpUtility.JavaScriptStringEncode(text) & """);", True)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
    End Class

    Public Class AjaxSettingsCollection
        Inherits List(Of AjaxSetting)
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits List(Of AjaxUpdatedControl)
    End Class

    Public Class AnimationSettings
        Public Property [Type] As AnimationType
        Public Property Duration As Integer
    End Class

    Public Enum AnimationType
        OutQuint
    End Enum

End Namespace

Namespace Telerik.Web

    Public Class SkinRegistrar
        Public Shared Function GetWebResourceUrl(page As Page, type As Type, name As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, name)
        End Function
    End Class

End Namespace
