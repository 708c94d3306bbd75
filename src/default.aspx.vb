' Code-behind of ~/addressbook/default.aspx: the signed-in user's address book.
Public Class addressbook_default
    Inherits System.Web.UI.Page

    ' The grid columns whose filter texts a saved layout keeps.
    Private Shared ReadOnly FilterColumns As String() = {"FullName", "EmailAddress", "Company"}

    Protected litHead As Literal
    Protected Head1 As HtmlHead
    Protected RadCodeBlock1 As RadCodeBlock
    Protected RadScriptManager1 As RadScriptManager
    Protected RadAjaxManager1 As RadAjaxManager
    Protected MainPanel As RadAjaxPanel
    Protected Image2 As Image
    Protected WithEvents ContactType As RadioButtonList
    Protected WithEvents RadGrid1 As RadGrid
    Protected WithEvents AddButton As LinkButton
    Protected WithEvents ImportButton As LinkButton
    Protected WithEvents ToggleAPIIDsButton As LinkButton
    Protected GridActions As HtmlGenericControl
    Protected WithEvents GridActionsComboBox As RadComboBox
    Protected form1 As HtmlForm

    Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not IsPostBack Then ApplyGridLayout(AddressBookData.GetGridLayout(User.Identity.Name, RadGrid1.ID))
    End Sub

    Private Sub RadGrid1_NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs) Handles RadGrid1.NeedDataSource
        RadGrid1.DataSource = AddressBookData.GetContacts(User.Identity.Name, ContactType.SelectedValue = "Global")
    End Sub

    Private Sub ContactType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ContactType.SelectedIndexChanged
        RadGrid1.CurrentPageIndex = 0
        RadGrid1.Rebind()
    End Sub

    Private Sub RadGrid1_ItemCommand(sender As Object, e As GridCommandEventArgs) Handles RadGrid1.ItemCommand
        If e.CommandName = "EditContact" Then Response.Redirect("~/addressbook/contact.aspx?AddressBookID=" & e.CommandArgument)
    End Sub

    Protected Sub RadMenu1_ItemClick(sender As Object, e As RadMenuEventArgs)
        Dim item = CType(CType(sender, Control).NamingContainer, GridDataItem)
        Dim addressBookID = CInt(item.GetDataKeyValue("AddressBookID"))
        Dim passphrase = CStr(item.GetDataKeyValue("Passphrase"))
        If e.Item.Text = "Delete Contact" Then
            AddressBookData.DeleteContact(addressBookID)
            RadGrid1.Rebind()
            Return
        End If
        Dim contact = AddressBookData.GetContact(addressBookID)
        If passphrase = "" Then
            RadAjaxManager1.Alert("This contact has no Self Destruct Passphrase to send.")
        ElseIf contact("EmailAddress") = "" Then
            RadAjaxManager1.Alert("This contact has no email address to send the Self Destruct Passphrase to.")
        Else
            Dim settings = CType(ConfigurationManager.GetSection("system.net/mailSettings/smtp"), Net.Configuration.SmtpSection)
            Using client As New Net.Mail.SmtpClient With {.DeliveryMethod = settings.DeliveryMethod, .PickupDirectoryLocation = settings.SpecifiedPickupDirectory.PickupDirectoryLocation},
                  message As New Net.Mail.MailMessage(settings.From, contact("EmailAddress"), "Your Self Destruct Passphrase", "Your Self Destruct Passphrase is: " & passphrase)
                client.Send(message)
            End Using
            RadAjaxManager1.Alert("The Self Destruct Passphrase was emailed to " & contact("FullName") & ".")
        End If
    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        Response.Redirect("~/addressbook/contact.aspx")
    End Sub

    Private Sub ImportButton_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        Response.Redirect("~/addressbook/import.aspx")
    End Sub

    Private Sub ToggleAPIIDsButton_Click(sender As Object, e As EventArgs) Handles ToggleAPIIDsButton.Click
        Dim column = RadGrid1.MasterTableView.GetColumn("AddressBookID")
        column.Visible = Not column.Visible
    End Sub

    Private Sub GridActionsComboBox_SelectedIndexChanged(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox.SelectedIndexChanged
        If e.Value <> "Save" Then ApplyGridLayout(e.Value & vbLf & vbLf & vbLf & vbLf & vbLf & "False")
        Dim view = RadGrid1.MasterTableView
        AddressBookData.SaveGridLayout(User.Identity.Name, RadGrid1.ID, String.Join(vbLf,
            If(RadGrid1.AllowPaging, RadGrid1.PageSize, 0), view.SortExpressions.GetSortString(),
            String.Join(vbLf, FilterColumns.Select(Function(name) view.GetColumn(name).CurrentFilterValue)), view.GetColumn("AddressBookID").Visible))
        GridActionsComboBox.SelectedIndex = 0
    End Sub

    ' A layout, as its lines: records a page (0: all), sort, the filter texts, whether the Web API IDs show.
    Private Sub ApplyGridLayout(layout As String)
        If layout Is Nothing Then Return
        Dim lines = layout.Split(vbLf(0))
        Dim view = RadGrid1.MasterTableView
        RadGrid1.AllowPaging = lines(0) <> "0"
        If RadGrid1.AllowPaging Then RadGrid1.PageSize = CInt(lines(0))
        view.SortExpressions.Clear()
        If lines(1) <> "" Then view.SortExpressions.AddSortExpression(lines(1))
        For index = 0 To FilterColumns.Length - 1
            view.GetColumn(FilterColumns(index)).CurrentFilterValue = lines(index + 2)
        Next
        view.GetColumn("AddressBookID").Visible = CBool(lines(5))
        RadGrid1.CurrentPageIndex = 0
        RadGrid1.Rebind()
    End Sub

End Class
