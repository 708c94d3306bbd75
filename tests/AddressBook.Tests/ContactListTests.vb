' The page lists the signed-in user's contacts, or every global contact.
<Collection("Site")>
Public Class ContactListTests

    ''' <summary>
    ''' Each test starts from four seeded contacts: three for the signed-in user (global, with a
    ''' passphrase, and plain) and one global contact owned by another user, then reads the grid
    ''' through Browser.
    ''' </summary>
    Private ReadOnly Browser As New Browser

    Public Sub New()
        Reset()
        AddContact("Anna Global", globalContact:=True)
        AddContact("Bob Secret", passphrase:="open sesame")
        AddContact("Carl Plain")
        AddContact("Olga Other", globalContact:=True, userId:="other")
    End Sub

    <Fact>
    Public Sub PersonalListShowsTheUsersContactsWithTheirMarks()
        Browser.Open()
        Assert.Equal({"Anna Global yes spacer", "Bob Secret spacer yes", "Carl Plain spacer spacer"}, Browser.Rows())
        Assert.Contains("Global Contacts", Browser.Html)
        Assert.Contains("Add Contact", Browser.Html)
        ' The AddressBookID column stays hidden until the Web API IDs are toggled on.
        Assert.DoesNotContain(">AddressBookID<", Browser.Html)
    End Sub

    <Fact>
    Public Sub GlobalListShowsEveryGlobalContact()
        Browser.Open()
        Browser.PostBack("ContactType_1", "", "ContactType", "Global")
        ' Olga, owned by another user, appears only in the global list.
        Assert.Equal({"Anna Global", "Olga Other"}, Browser.Names())
        Browser.PostBack("ContactType_0", "", "ContactType", "Personal")
        Assert.Equal({"Anna Global", "Bob Secret", "Carl Plain"}, Browser.Names())
    End Sub
End Class
