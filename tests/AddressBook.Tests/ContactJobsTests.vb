' The contact jobs: the row actions (delete, email the passphrase), edit, add and import.
<Collection("Site")>
Public Class ContactJobsTests

    ''' <summary>
    ''' Each test clears the tables in its constructor, seeds contacts with AddContact, then drives
    ''' the site through Browser postbacks and checks the returned HTML, the mail files and the row
    ''' count. Row menus are addressed as RadGrid1$iN$RadMenu1, with N the zero-based grid row, and
    ''' the argument is the menu's index path: 0:0 is the first root item's first child, 0:1 its
    ''' second. Mail is read back as files from this folder.
    ''' </summary>
    Private Const MailFolder As String = "/tmp/addressbook-mail"

    Private ReadOnly Browser As New Browser

    Public Sub New()
        Reset()
    End Sub

    Private Shared Function ContactCount() As Long
        Return Sql("SELECT count(*) FROM AddressBook")
    End Function

    <Fact>
    Public Sub DeleteContactRemovesTheRow()
        AddContact("Anna Ames")
        AddContact("Bob Jones")
        AddContact("Carl Cole")
        Browser.Open()
        ' Row 1 is Bob Jones, the contact expected to disappear.
        Browser.PostBack("RadGrid1$i1$RadMenu1", "0:0")
        Assert.Equal({"Anna Ames", "Carl Cole"}, Browser.Names())
    End Sub

    <Fact>
    Public Sub EmailSendsThePassphraseOrSaysWhyNot()
        ' Old mail files are removed first because the test later asserts that exactly one file
        ' exists.
        For Each file In Directory.GetFiles(MailFolder)
            IO.File.Delete(file)
        Next
        AddContact("Bob Jones", "bob@example.com", passphrase:="open sesame")
        AddContact("Carl Cole", "carl@example.com")
        AddContact("Dora Dean", passphrase:="no address")
        Browser.Open()
        Browser.PostBack("RadGrid1$i0$RadMenu1", "0:1")
        Assert.Contains("alert(""The Self Destruct Passphrase was emailed to Bob Jones."")", Browser.Html)
        Dim mail = IO.File.ReadAllText(Directory.GetFiles(MailFolder).Single())
        Assert.Contains("bob@example.com", mail)
        Assert.Contains("open sesame", mail)
        ' Carl has an address but no passphrase, and Dora in row 2 has a passphrase but no
        ' address; neither should add a mail file.
        Browser.PostBack("RadGrid1$i1$RadMenu1", "0:1")
        Assert.Contains("alert(""This contact has no Self Destruct Passphrase to send."")", Browser.Html)
        Browser.PostBack("RadGrid1$i2$RadMenu1", "0:1")
        Assert.Contains("alert(""This contact has no email address", Browser.Html)
        Assert.Single(Directory.GetFiles(MailFolder))
    End Sub

    <Fact>
    Public Sub EditStoresTheChangedContact()
        Dim id = AddContact("Anna Ames", "anna@example.com", passphrase:="secret")
        Browser.Open()
        Browser.PostBack("RadGrid1$i0$LinkButton1", "")
        Assert.EndsWith("contact.aspx?AddressBookID=" & id, Browser.Url)
        Assert.Equal("anna@example.com", Browser.FormFields()("EmailAddress"))
        Assert.Equal("secret", Browser.FormFields()("Passphrase"))
        Browser.PostBack("SaveButton", "", "Company", "Acme Ltd")
        Assert.EndsWith("default.aspx", Browser.Url)
        Assert.Contains("<td>Acme Ltd</td>", Browser.Html)
        ' One row still means the save updated the contact rather than adding a new one.
        Assert.Equal(1L, ContactCount())
    End Sub

    <Fact>
    Public Sub AddStoresNewContactsAndRefusesAnEmptyFullName()
        Browser.Open("contact.aspx")
        Browser.PostBack("SaveButton", "", "FullName", "Dora Dean")
        Browser.Open("contact.aspx")
        Browser.PostBack("SaveButton", "", "FullName", "Eve Evans", "GlobalContact", "on")
        ' Rows read name, global mark, passphrase mark; the checked GlobalContact box posts "on",
        ' giving Eve the global mark.
        Assert.Equal({"Dora Dean spacer spacer", "Eve Evans yes spacer"}, Browser.Rows())
        Browser.PostBack("ContactType_1", "", "ContactType", "Global")
        Assert.Equal({"Eve Evans"}, Browser.Names())

        Browser.Open("contact.aspx")
        ' A name of only a space counts as empty, so the contact is refused and the count stays at
        ' 2.
        Browser.PostBack("SaveButton", "", "FullName", " ", "Company", "Nameless")
        Assert.Contains("Please enter the contact's Full Name.", Browser.Html)
        Assert.Equal(2L, ContactCount())
    End Sub

    ''' <summary>
    ''' Uploads csv through import.aspx as a multipart post, since PostBack sends only URL-encoded
    ''' fields; FormFields skips file inputs, so CsvFile is added here by hand.
    ''' </summary>
    Private Function Import(csv As String) As String
        Browser.Open("import.aspx")
        Dim form As New MultipartFormDataContent
        Dim fields = Browser.FormFields()
        fields("__EVENTTARGET") = "ImportButton"
        For Each field In fields
            form.Add(New StringContent(field.Value), field.Key)
        Next
        form.Add(New ByteArrayContent(Text.Encoding.UTF8.GetBytes(csv)), "CsvFile", "contacts.csv")
        Return Browser.Send(form)
    End Function

    <Fact>
    Public Sub ImportAddsEachRowAsAPersonalContact()
        ' The second row quotes a name containing a comma and a company with doubled quotes, which
        ' must arrive as Beta "B"; empty trailing fields are allowed.
        Assert.Contains("3 contacts were imported.", Import("FullName,EmailAddress,Company,BusinessPhone,PersonalPhone" & vbLf &
            "Anna Ames,anna@example.com,Acme,111,222" & vbLf & """Jones, Bob"",bob@example.com,""Beta """"B"""""",," & vbLf & "Carl Cole,,,,"))
        Browser.Open()
        Assert.Equal({"Anna Ames", "Carl Cole", "Jones, Bob"}, Browser.Names())
        Assert.Contains("<td>Beta &quot;B&quot;</td>", Browser.Html)
    End Sub

    <Fact>
    Public Sub ImportRefusesAWrongFileAndImportsNothing()
        Assert.Contains("header row must be", Import("Name,Email" & vbLf & "Anna Ames,anna@example.com"))
        ' Anna's valid row is not stored either, so one bad row rejects the whole file.
        Assert.Contains("Each row needs a Full Name", Import("FullName,EmailAddress,Company,BusinessPhone,PersonalPhone" & vbLf & "Anna Ames,,,," & vbLf & ",bob@example.com,,,"))
        Assert.Equal(0L, ContactCount())
    End Sub
End Class
