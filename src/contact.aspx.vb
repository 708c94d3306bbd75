' ~/addressbook/contact.aspx: the form that adds a contact, or edits the one that ?AddressBookID=N names.
Public Class addressbook_contact
    Inherits AddressBookFormPage

    Private Shared ReadOnly Fields As String() = {"FullName", "EmailAddress", "Company", "BusinessPhone", "PersonalPhone", "Passphrase"}
    Private Shared ReadOnly Labels As String() = {"Full Name", "Email Address", "Company", "Business Phone", "Personal Phone", "Self Destruct Passphrase"}

    Private ReadOnly Boxes As New Dictionary(Of String, TextBox)
    Private ReadOnly GlobalContact As New CheckBox With {.ID = "GlobalContact"}
    Private WithEvents SaveButton As LinkButton = NewLink("SaveButton", "Save")

    Protected Overrides Sub OnInit(e As EventArgs)
        Dim table As New Table
        For index = 0 To Fields.Length
            Dim row As New TableRow
            row.Cells.Add(New TableCell With {.Text = If(index < Fields.Length, Labels(index), "Global Contact")})
            row.Cells.Add(New TableCell)
            If index < Fields.Length Then
                Boxes(Fields(index)) = New TextBox With {.ID = Fields(index), .Width = New Unit(300)}
                row.Cells(1).Controls.Add(Boxes(Fields(index)))
            Else
                row.Cells(1).Controls.Add(GlobalContact)
            End If
            table.Rows.Add(row)
        Next
        BuildPage("Contact", table, SaveButton, New LiteralControl("&nbsp;|&nbsp;"), BackLink("Cancel"))
        MyBase.OnInit(e)
    End Sub

    Private ReadOnly Property AddressBookID As Integer
        Get
            Return Val(Request.QueryString("AddressBookID"))
        End Get
    End Property

    Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        If IsPostBack OrElse AddressBookID = 0 Then Return
        Dim contact = AddressBookData.GetContact(AddressBookID)
        For Each field In Fields
            Boxes(field).Text = contact(field)
        Next
        GlobalContact.Checked = contact("GlobalContact")
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        If Boxes("FullName").Text.Trim() = "" Then
            Message.Text = "Please enter the contact's Full Name."
            Return
        End If
        AddressBookData.SaveContact(AddressBookID, User.Identity.Name, Boxes("FullName").Text, Boxes("EmailAddress").Text, Boxes("Company").Text,
                                    Boxes("BusinessPhone").Text, Boxes("PersonalPhone").Text, GlobalContact.Checked, Boxes("Passphrase").Text)
        Response.Redirect("~/addressbook/default.aspx")
    End Sub
End Class
