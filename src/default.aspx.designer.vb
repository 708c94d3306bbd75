Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class addressbook_default_aspx
        Inherits Global.addressbook_default

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object
        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        Private Shared __PageInspector_BeginRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/addressbook/default.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies As String() = New String() {"~/addressbook/default.aspx", "~/addressbook/default.aspx.vb"}
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 199, 68, True})
            Return __ctrl
        End Function

        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            End If
            Return Nothing
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_BeginRenderTracing(ByVal parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_EndRenderTracing(ByVal parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim __ctrl As New HtmlLink()
            __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 303, 81, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim __ctrl As New HtmlLink()
            __ctrl.Href = "~/App_Themes/Menu.Metro.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 386, 76, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8806.min.js""></script>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 462, 167, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTitle
            Dim __ctrl As New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 629, 15, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            Dim __ctrl As New Literal()
            Me.litHead = __ctrl
            __ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 646, 43, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As New Telerik.Web.UI.RadCodeBlock()
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control7))
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 691, 980, False})
            Return __ctrl
        End Function

        Private Sub __Render__control7(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/addressbook/default.aspx", 728, 349, True})
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/addressbook/default.aspx", 1077, 131, False})
            __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/addressbook/default.aspx", 1208, 440, True})
            Me.WriteUTF8ResourceString(__w, 349, 440, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & vbCrLf &
                "    function onGridMenuClicked(sender, eventArgs) {" & vbCrLf &
                "        var item = eventArgs.get_item();" & vbCrLf & vbCrLf &
                "        var commandArgs = item.get_value().split(""¿""); " & vbCrLf & vbCrLf &
                "        if (item.get_text() === 'Delete Contact') {" & vbCrLf &
                "            var alertMessage = ""Are you sure you want to delete the selected Address Book Contact."";" & vbCrLf &
                "            var proceed = confirm(alertMessage);" & vbCrLf &
                "            if (!proceed) {" & vbCrLf &
                "                eventArgs.set_cancel(true);" & vbCrLf &
                "                sender.findItemByValue(""RootMenu"").close();" & vbCrLf &
                "            }" & vbCrLf &
                "        }" & vbCrLf &
                "       " & vbCrLf &
                "    }" & vbCrLf & vbCrLf &
                "    function GridActionsIndexChanging(sender, eventArgs) {" & vbCrLf &
                "        var numberRecords = eventArgs.get_item().get_value();" & vbCrLf & vbCrLf &
                "        if (numberRecords === '0') {" & vbCrLf &
                "            var alertMessage = ""Are you sure you want to display All Records - this could cause slow page loading times depending on how many records there are to display?"";" & vbCrLf &
                "            var proceed = confirm(alertMessage);" & vbCrLf &
                "            if (!proceed)" & vbCrLf &
                "                eventArgs.set_cancel(true);" & vbCrLf &
                "        }" & vbCrLf &
                "    }" & vbCrLf &
                "</script>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1733, 1066, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As New Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock1 = __ctrl
            __ctrl.ID = "RadCodeBlock1"
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control8()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1677, 1145, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim __ctrl As New HtmlHead("head")
            Me.Head1 = __ctrl
            __ctrl.ID = "Head1"
            Dim __ctrl1 As HtmlLink = Me.__BuildControl__control3()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlLink = Me.__BuildControl__control4()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control5()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As HtmlTitle = Me.__BuildControl__control6()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As Literal = Me.__BuildControllitHead()
            __parser.AddParsedSubObject(__ctrl5)
            Dim __ctrl6 As Telerik.Web.UI.RadCodeBlock = Me.__BuildControl__control7()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As Telerik.Web.UI.RadCodeBlock = Me.__BuildControlRadCodeBlock1()
            __parser.AddParsedSubObject(__ctrl7)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 267, 2564, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2831, 14, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2877, 6, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim __ctrl As New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = __ctrl
            __ctrl.ID = "RadScriptManager1"
            __ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2883, 119, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3002, 6, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "RadGrid1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control15()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As New Telerik.Web.UI.AjaxSetting()
            __ctrl.AjaxControlID = "RadGrid1"
            Me.__BuildControl__control14(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control13()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim __ctrl As New Telerik.Web.UI.RadAjaxManager()
            Me.RadAjaxManager1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadAjaxManager1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__BuildControl__control12(__ctrl.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3008, 408, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3416, 72, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "         <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3588, 189, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
            Dim __ctrl As New System.Web.UI.WebControls.Image()
            Me.Image2 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Image2"
            __ctrl.ImageUrl = "~/images/black-membership-16.png"
            __ctrl.ImageAlign = ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3777, 106, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Dim __ctrl As New LiteralControl("&nbsp;Address Book</div> " & vbCrLf &
                "    <div class=""line"" style=""width: 190px;""></div> " & vbCrLf &
                "    Listed below are all your personal contacts, as well as any global contacts. The Address Book can be used for storing any personal contacts, and can also be used in conjuction with the Self Destruct Message feature." & vbCrLf &
                "    <br /><br />" & vbCrLf & vbCrLf &
                "    <div style=""float: left; padding-top: 4px;"">" & vbCrLf &
                "     <strong>Show only :</strong>" & vbCrLf &
                "     </div>   " & vbCrLf &
                "         ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3883, 431, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As ListItem
            Dim __ctrl As New ListItem()
            __ctrl.Value = "Personal"
            __ctrl.Selected = True
            __ctrl.Text = "Personal Contacts"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As ListItem
            Dim __ctrl As New ListItem()
            __ctrl.Value = "Global"
            __ctrl.Text = "Global Contacts"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ByVal __ctrl As ListItemCollection)
            Dim __ctrl1 As ListItem = Me.__BuildControl__control20()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As ListItem = Me.__BuildControl__control21()
            __ctrl.Add(__ctrl2)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlContactType() As RadioButtonList
            Dim __ctrl As New RadioButtonList()
            Me.ContactType = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ContactType"
            __ctrl.RepeatDirection = RepeatDirection.Horizontal
            __ctrl.AutoPostBack = True
            Me.__BuildControl__control19(__ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4314, 336, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            Dim __ctrl As New LiteralControl("                 " & vbCrLf & "     <br /><br />" & vbCrLf & vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4650, 45, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "        ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5335, 10, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As Telerik.Web.UI.RadMenuItem
            Dim __ctrl As New Telerik.Web.UI.RadMenuItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.FocusedCssClass = "BaseColor"
            __ctrl.Text = "Delete Contact"
            __ctrl.ImageUrl = "~/images/black-delete-16.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6071, 138, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As Telerik.Web.UI.RadMenuItem
            Dim __ctrl As New Telerik.Web.UI.RadMenuItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.FocusedCssClass = "BaseColor"
            __ctrl.Text = "Email User their Self Destruct Passphrase"
            __ctrl.ImageUrl = "~/images/black-email-templates-16.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6239, 174, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As Telerik.Web.UI.RadMenuItemCollection)
            Dim __ctrl1 As Telerik.Web.UI.RadMenuItem = Me.__BuildControl__control32()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As Telerik.Web.UI.RadMenuItem = Me.__BuildControl__control33()
            __ctrl.Add(__ctrl2)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As Telerik.Web.UI.RadMenuItem
            Dim __ctrl As New Telerik.Web.UI.RadMenuItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupSettings.OffsetY = 2
            __ctrl.GroupSettings.OffsetX = 1
            __ctrl.PostBack = False
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height:18px; margin-top: -2px; cursor: pointer;")
            __ctrl.ImageUrl = "~/images/action3.png"
            __ctrl.HoveredImageUrl = "~/images/action3_hover.png"
            __ctrl.ExpandedImageUrl = "~/images/action3_expanded.png"
            __ctrl.Value = "RootMenu"
            Me.__BuildControl__control31(__ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5719, 772, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As Telerik.Web.UI.RadMenuItemCollection)
            Dim __ctrl1 As Telerik.Web.UI.RadMenuItem = Me.__BuildControl__control30()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As Telerik.Web.UI.RadMenu
            Dim __ctrl As New Telerik.Web.UI.RadMenu()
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
            Me.__BuildControl__control29(__ctrl.Items)
            AddHandler __ctrl.ItemClick, AddressOf Me.RadMenu1_ItemClick
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5345, 1204, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "                    ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6549, 22, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As Control)
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control27()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As Telerik.Web.UI.RadMenu = Me.__BuildControl__control28()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control34()
            __parser.AddParsedSubObject(__ctrl3)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control26), Nothing)
            __ctrl.UniqueName = "ActionsColumn"
            __ctrl.HeaderText = "Actions"
            __ctrl.AllowFiltering = False
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.Width = New Unit(60.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            __ctrl.TemplateControl = Me
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control37
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7016, 26, False})
            Return __ctrl
        End Function

        Public Sub __DataBind__control37(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("AddressBookID"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control37()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control36), Nothing)
            __ctrl.DataField = "AddressBookID"
            __ctrl.UniqueName = "AddressBookID"
            __ctrl.SortExpression = "AddressBookID"
            __ctrl.HeaderText = "AddressBookID"
            __ctrl.DataType = GetType(Integer)
            __ctrl.HeaderStyle.Width = New Unit(50.0R, UnitType.Pixel)
            __ctrl.ItemStyle.Width = New Unit(50.0R, UnitType.Pixel)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(255, 51, 51)
            __ctrl.ItemStyle.ForeColor = System.Drawing.Color.FromArgb(255, 51, 51)
            __ctrl.Visible = False
            Me.__BuildControl__control38(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "            ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7446, 14, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control43
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7640, 45, False})
            Return __ctrl
        End Function

        Public Sub __DataBind__control43(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("FullName")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As LinkButton
            Dim __ctrl As New LinkButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LinkButton1"
            __ctrl.CssClass = "GridHyperlink"
            __ctrl.CommandName = "EditContact"
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control43()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control42
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7460, 242, False})
            Return __ctrl
        End Function

        Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As LinkButton = CType(sender, LinkButton)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.CommandArgument = System.Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("AddressBookID").ToString()), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "            ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7702, 14, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As Control)
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control41()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As LinkButton = Me.__BuildControl__control42()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control44()
            __parser.AddParsedSubObject(__ctrl3)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control40), Nothing)
            __ctrl.UniqueName = "FullName"
            __ctrl.DataField = "FullName"
            __ctrl.SortExpression = "FullName"
            __ctrl.HeaderText = "Full Name"
            __ctrl.FilterControlWidth = New Unit(300.0R, UnitType.Pixel)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.AutoPostBackOnFilter = True
            __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            __ctrl.TemplateControl = Me
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control47
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8076, 49, False})
            Return __ctrl
        End Function

        Public Sub __DataBind__control47(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("EmailAddress")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control47()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control46), Nothing)
            __ctrl.DataField = "EmailAddress"
            __ctrl.UniqueName = "EmailAddress"
            __ctrl.SortExpression = "EmailAddress"
            __ctrl.HeaderText = "Email Address"
            __ctrl.FilterControlWidth = New Unit(200.0R, UnitType.Pixel)
            __ctrl.DataType = GetType(String)
            __ctrl.AutoPostBackOnFilter = True
            __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Me.__BuildControl__control48(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            __ctrl.TemplateControl = Me
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control51
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8447, 44, False})
            Return __ctrl
        End Function

        Public Sub __DataBind__control51(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Company")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control51()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control50), Nothing)
            __ctrl.DataField = "Company"
            __ctrl.UniqueName = "Company"
            __ctrl.SortExpression = "Company"
            __ctrl.HeaderText = "Company"
            __ctrl.DataType = GetType(String)
            __ctrl.AutoPostBackOnFilter = True
            __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Me.__BuildControl__control52(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            __ctrl.TemplateControl = Me
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control55
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8879, 50, False})
            Return __ctrl
        End Function

        Public Sub __DataBind__control55(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("BusinessPhone")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control55()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control54), Nothing)
            __ctrl.DataField = "BusinessPhone"
            __ctrl.UniqueName = "BusinessPhone"
            __ctrl.SortExpression = "BusinessPhone"
            __ctrl.HeaderText = "Business Phone"
            __ctrl.DataType = GetType(String)
            __ctrl.AllowFiltering = False
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            Me.__BuildControl__control56(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(1, 1)
            __ctrl.TemplateControl = Me
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control59
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9311, 50, False})
            Return __ctrl
        End Function

        Public Sub __DataBind__control59(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("PersonalPhone")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control58(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control59()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control60(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control58), Nothing)
            __ctrl.DataField = "PersonalPhone"
            __ctrl.UniqueName = "PersonalPhone"
            __ctrl.SortExpression = "PersonalPhone"
            __ctrl.HeaderText = "Personal Phone"
            __ctrl.DataType = GetType(String)
            __ctrl.AllowFiltering = False
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            Me.__BuildControl__control60(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As System.Web.UI.WebControls.Image
            Dim __ctrl As New System.Web.UI.WebControls.Image()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "GlobalContactImage"
            __ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control63
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9743, 250, False})
            Return __ctrl
        End Function

        Public Sub __DataBinding__control63(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.ImageUrl = System.Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "GlobalContact").ToString() = "False", "/images/spacer.gif", "/images/yes.png"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "        ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9993, 10, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(ByVal __ctrl As Control)
            Dim __ctrl1 As System.Web.UI.WebControls.Image = Me.__BuildControl__control63()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As LiteralControl = Me.__BuildControl__control64()
            __parser.AddParsedSubObject(__ctrl2)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control62), Nothing)
            __ctrl.DataField = "GlobalContact"
            __ctrl.UniqueName = "GlobalContact"
            __ctrl.SortExpression = "GlobalContact"
            __ctrl.HeaderText = "Global Contact"
            __ctrl.DataType = GetType(String)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.HeaderStyle.Width = New Unit(200.0R, UnitType.Pixel)
            Me.__BuildControl__control65(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As System.Web.UI.WebControls.Image
            Dim __ctrl As New System.Web.UI.WebControls.Image()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "PassphraseSetImage"
            __ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control68
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10388, 250, False})
            Return __ctrl
        End Function

        Public Sub __DataBinding__control68(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.ImageUrl = System.Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "PassphraseSet").ToString() = "False", "/images/spacer.gif", "/images/yes.png"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "        ")
            __ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10638, 10, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(ByVal __ctrl As Control)
            Dim __ctrl1 As System.Web.UI.WebControls.Image = Me.__BuildControl__control68()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As LiteralControl = Me.__BuildControl__control69()
            __parser.AddParsedSubObject(__ctrl2)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control70(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As Telerik.Web.UI.GridTemplateColumn
            Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control67), Nothing)
            __ctrl.DataField = "PassphraseSet"
            __ctrl.UniqueName = "PassphraseSet"
            __ctrl.SortExpression = "PassphraseSet"
            __ctrl.HeaderText = "Passphrase Set"
            __ctrl.DataType = GetType(String)
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.HeaderStyle.Width = New Unit(200.0R, UnitType.Pixel)
            Me.__BuildControl__control70(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As Telerik.Web.UI.GridColumnCollection)
            Dim __ctrl1 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control25()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control35()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control39()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control45()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control49()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control53()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control57()
            __ctrl.Add(__ctrl7)
            Dim __ctrl8 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control61()
            __ctrl.Add(__ctrl8)
            Dim __ctrl9 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control66()
            __ctrl.Add(__ctrl9)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As Telerik.Web.UI.GridTableView)
            __ctrl.DataKeyNames = New String() {"AddressBookID", "Passphrase"}
            __ctrl.ClientDataKeyNames = New String() {"AddressBookID"}
            __ctrl.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.Advanced
            Me.__BuildControl__control24(__ctrl.Columns)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control71(ByVal __ctrl As Telerik.Web.UI.GridGroupingSettings)
            __ctrl.CaseSensitive = False
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As Telerik.Web.UI.GridSelecting)
            __ctrl.AllowRowSelect = False
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control74(ByVal __ctrl As Telerik.Web.UI.GridResizing)
            __ctrl.AllowResizeToFit = True
            __ctrl.AllowColumnResize = True
            __ctrl.AllowRowResize = False
            __ctrl.ResizeGridOnColumnResize = False
            __ctrl.ClipCellContentOnResize = False
            __ctrl.EnableRealTimeResize = False
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control72(ByVal __ctrl As Telerik.Web.UI.GridClientSettings)
            __ctrl.AllowColumnsReorder = True
            __ctrl.ReorderColumnsOnClient = False
            __ctrl.ColumnsReorderMethod = Telerik.Web.UI.GridClientSettings.GridColumnsReorderMethod.Reorder
            __ctrl.EnableRowHoverStyle = True
            Me.__BuildControl__control73(__ctrl.Selecting)
            Me.__BuildControl__control74(__ctrl.Resizing)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control76(ByVal __ctrl As Telerik.Web.UI.AnimationSettings)
            __ctrl.Type = Telerik.Web.UI.AnimationType.OutQuint
            __ctrl.Duration = 200
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control75(ByVal __ctrl As Telerik.Web.UI.GridFilterMenu)
            __ctrl.Skin = "Metro"
            __ctrl.EnableTheming = True
            Me.__BuildControl__control76(__ctrl.CollapseAnimation)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadGrid1() As Telerik.Web.UI.RadGrid
            Dim __ctrl As New Telerik.Web.UI.RadGrid()
            Me.RadGrid1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadGrid1"
            __ctrl.AllowPaging = True
            __ctrl.AllowSorting = True
            __ctrl.Skin = "Metro"
            __ctrl.AutoGenerateColumns = False
            CType(__ctrl, IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
            __ctrl.PageSize = 10
            __ctrl.ShowStatusBar = True
            __ctrl.EnableLinqExpressions = False
            __ctrl.AllowFilteringByColumn = True
            Me.__BuildControl__control23(__ctrl.MasterTableView)
            Me.__BuildControl__control71(__ctrl.GroupingSettings)
            Me.__BuildControl__control72(__ctrl.ClientSettings)
            Me.__BuildControl__control75(__ctrl.FilterMenu)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4695, 6718, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "    <div style=""margin-top: 8px;"">" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11413, 46, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As LiteralControl
            Dim __ctrl As New LiteralControl("Add Contact")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11548, 11, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlAddButton() As LinkButton
            Dim __ctrl As New LinkButton()
            Me.AddButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "AddButton"
            __ctrl.CssClass = "stLink"
            __ctrl.CausesValidation = False
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control78()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11459, 117, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As LiteralControl
            Dim __ctrl As New LiteralControl("&nbsp;|&nbsp;        " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11576, 31, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As LiteralControl
            Dim __ctrl As New LiteralControl("Import Contacts")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11699, 15, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImportButton() As LinkButton
            Dim __ctrl As New LinkButton()
            Me.ImportButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ImportButton"
            __ctrl.CssClass = "stLink"
            __ctrl.CausesValidation = False
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control80()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11607, 124, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As LiteralControl
            Dim __ctrl As New LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11731, 23, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As LiteralControl
            Dim __ctrl As New LiteralControl("Toggle Visibility of Web API IDs")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11852, 32, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlToggleAPIIDsButton() As LinkButton
            Dim __ctrl As New LinkButton()
            Me.ToggleAPIIDsButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ToggleAPIIDsButton"
            __ctrl.CssClass = "stLink"
            __ctrl.CausesValidation = False
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control82()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11754, 147, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As LiteralControl
            Dim __ctrl As New LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11901, 23, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11985, 14, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Grid Layout Actions..."
            __ctrl.Font.Italic = True
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12211, 76, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Save Grid Layout"
            __ctrl.Value = "Save"
            __ctrl.ImageUrl = "/images/black-save-16.png"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12309, 101, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Reset to 10 Records"
            __ctrl.Value = "10"
            __ctrl.ImageUrl = "/images/black-bars-10-16.png"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12432, 105, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Reset to 20 Records"
            __ctrl.Value = "20"
            __ctrl.ImageUrl = "/images/black-bars-20-16.png"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12559, 105, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control90() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Reset to 30 Records"
            __ctrl.Value = "30"
            __ctrl.ImageUrl = "/images/black-bars-30-16.png"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12686, 105, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control91() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Reset to 40 Records"
            __ctrl.Value = "40"
            __ctrl.ImageUrl = "/images/black-bars-40-16.png"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12813, 105, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Reset to 50 Records"
            __ctrl.Value = "50"
            __ctrl.ImageUrl = "/images/black-bars-50-16.png"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12940, 105, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control93() As Telerik.Web.UI.RadComboBoxItem
            Dim __ctrl As New Telerik.Web.UI.RadComboBoxItem()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Reset to All Records"
            __ctrl.Value = "0"
            __ctrl.ImageUrl = "/images/black-bars-all-16.png"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13067, 106, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control85(ByVal __ctrl As Telerik.Web.UI.RadComboBoxItemCollection)
            Dim __ctrl1 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control86()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control87()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control88()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control89()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control90()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control91()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control92()
            __ctrl.Add(__ctrl7)
            Dim __ctrl8 As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control93()
            __ctrl.Add(__ctrl8)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlGridActionsComboBox() As Telerik.Web.UI.RadComboBox
            Dim __ctrl As New Telerik.Web.UI.RadComboBox()
            Me.GridActionsComboBox = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "GridActionsComboBox"
            __ctrl.Skin = "Metro"
            __ctrl.Width = New Unit(160.0R, UnitType.Pixel)
            __ctrl.AutoPostBack = True
            __ctrl.OnClientSelectedIndexChanging = "GridActionsIndexChanging"
            Me.__BuildControl__control85(__ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11999, 1236, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control94() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13235, 10, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlGridActions() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.GridActions = __ctrl
            __ctrl.ID = "GridActions"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display:inline;")
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control84()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As Telerik.Web.UI.RadComboBox = Me.__BuildControlGridActionsComboBox()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control94()
            __parser.AddParsedSubObject(__ctrl3)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11924, 1327, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control95() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    </div>" & vbCrLf & "            </div>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13251, 50, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim __ctrl As New Telerik.Web.UI.RadAjaxPanel()
            Me.MainPanel = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "MainPanel"
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            __ctrl.Height = New Unit(100.0R, UnitType.Percentage)
            __ctrl.CssClass = "mainPanel"
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control17()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As System.Web.UI.WebControls.Image = Me.__BuildControlImage2()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control18()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As RadioButtonList = Me.__BuildControlContactType()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control22()
            __parser.AddParsedSubObject(__ctrl5)
            Dim __ctrl6 As Telerik.Web.UI.RadGrid = Me.__BuildControlRadGrid1()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As LiteralControl = Me.__BuildControl__control77()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As LinkButton = Me.__BuildControlAddButton()
            __parser.AddParsedSubObject(__ctrl8)
            Dim __ctrl9 As LiteralControl = Me.__BuildControl__control79()
            __parser.AddParsedSubObject(__ctrl9)
            Dim __ctrl10 As LinkButton = Me.__BuildControlImportButton()
            __parser.AddParsedSubObject(__ctrl10)
            Dim __ctrl11 As LiteralControl = Me.__BuildControl__control81()
            __parser.AddParsedSubObject(__ctrl11)
            Dim __ctrl12 As LinkButton = Me.__BuildControlToggleAPIIDsButton()
            __parser.AddParsedSubObject(__ctrl12)
            Dim __ctrl13 As LiteralControl = Me.__BuildControl__control83()
            __parser.AddParsedSubObject(__ctrl13)
            Dim __ctrl14 As HtmlGenericControl = Me.__BuildControlGridActions()
            __parser.AddParsedSubObject(__ctrl14)
            Dim __ctrl15 As LiteralControl = Me.__BuildControl__control95()
            __parser.AddParsedSubObject(__ctrl15)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3488, 9836, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control96() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "    </div>" & vbCrLf & vbCrLf & "    " & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13324, 26, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As New HtmlForm()
            Me.form1 = __ctrl
            __ctrl.ID = "form1"
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control10()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As Telerik.Web.UI.RadScriptManager = Me.__BuildControlRadScriptManager1()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control11()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As Telerik.Web.UI.RadAjaxManager = Me.__BuildControlRadAjaxManager1()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control16()
            __parser.AddParsedSubObject(__ctrl5)
            Dim __ctrl6 As Telerik.Web.UI.RadAjaxPanel = Me.__BuildControlMainPanel()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As LiteralControl = Me.__BuildControl__control96()
            __parser.AddParsedSubObject(__ctrl7)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2845, 10512, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control97() As LiteralControl
            Dim __ctrl As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13357, 18, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As addressbook_default_aspx)
            __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            Me.InitializeCulture()
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control2()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlHead = Me.__BuildControlHead1()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control9()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As HtmlForm = Me.__BuildControlform1()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control97()
            __parser.AddParsedSubObject(__ctrl5)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -905778975
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
