' The grid's own jobs: pages, sorting, filters, the Web API IDs and the grid layout actions.
<Collection("Site")>
Public Class GridTests

    ''' <summary>
    ''' Tests seed numbered contacts, post the grid's own events (Page$n, Sort$column, Filter with
    ''' the filter field) or the layout combo box, and compare the names shown with expected ranges.
    ''' The assertions rely on a page size of ten and zero-based page numbers.
    ''' </summary>
    Private ReadOnly Browser As New Browser

    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' Names run from Contact first to Contact last, counting down when last is smaller:
    ''' Contacts(25, 16) takes indexes 25 to 34 and maps each to 50 minus it, giving 25 down to 16.
    ''' </summary>
    Private Shared Function Contacts(first As Integer, last As Integer) As String()
        Return Enumerable.Range(first, Math.Abs(last - first) + 1).Select(Function(index) "Contact " & If(last < first, 2 * first - index, index).ToString("00")).ToArray()
    End Function

    <Fact>
    Public Sub PagesShowPageSizeRecordsAndTheAdvancedPager()
        AddContacts(25)
        Browser.Open()
        Assert.Equal(Contacts(1, 10), Browser.Names())
        Assert.Contains("25 items in 3 pages", Browser.Html)
        ' Page$2 is the third page, holding the last five of 25.
        Browser.PostBack("RadGrid1", "Page$2")
        Assert.Equal(Contacts(21, 25), Browser.Names())
    End Sub

    <Fact>
    Public Sub SortingCyclesAscendingDescendingUnsortedAndIsKept()
        AddContacts(25)
        Browser.Open()
        Browser.PostBack("RadGrid1", "Sort$FullName")
        Browser.PostBack("RadGrid1", "Sort$FullName")
        ' The second click gives descending order, starting from Contact 25.
        Assert.Equal(Contacts(25, 16), Browser.Names())
        Browser.PostBack("RadGrid1", "Page$1")
        Assert.Equal(Contacts(15, 6), Browser.Names())
        Browser.PostBack("RadGrid1", "Sort$FullName")
        ' The third click removes sorting but keeps page 1, so the second page shows Contacts 11
        ' to 20 in insertion order.
        Assert.Equal(Contacts(11, 20), Browser.Names())
    End Sub

    <Fact>
    Public Sub FilterKeepsNamesContainingTheTextInAnyCase()
        AddContacts(12)
        For Each name In {"Anna Ames", "Joanne Smith", "Bob Jones"}
            AddContact(name)
        Next
        Browser.Open()
        Browser.PostBack("RadGrid1", "Page$1")
        ' Filtering from page 1 still shows both matches, and ANN matches Anna and Joanne
        ' regardless of case.
        Browser.PostBack("RadGrid1", "Filter", "RadGrid1$FullName", "ANN")
        Assert.Equal({"Anna Ames", "Joanne Smith"}, Browser.Names())
        Browser.PostBack("RadGrid1", "Filter", "RadGrid1$FullName", "")
        ' An empty filter text brings back a full page of ten.
        Assert.Equal(10, Browser.Names().Count)
    End Sub

    <Fact>
    Public Sub FilterTakesQuotesAndWildcardsLiterally()
        For Each name In {"Pat O'Brien", "100% Pure", "Star*Light", "Plain Name"}
            AddContact(name)
        Next
        Browser.Open()
        Dim expected As New Dictionary(Of String, String()) From {
            {"'", {"Pat O'Brien"}}, {"O'B", {"Pat O'Brien"}}, {"%", {"100% Pure"}}, {"*", {"Star*Light"}}, {"[]", {}}}
        For Each pair In expected
            Browser.PostBack("RadGrid1", "Filter", "RadGrid1$FullName", pair.Key)
            Assert.Equal(pair.Value, Browser.Names())
        Next
    End Sub

    <Fact>
    Public Sub ToggleShowsAndHidesTheWebApiIDs()
        Dim id = AddContact("Anna Ames")
        Browser.Open()
        Browser.PostBack("ToggleAPIIDsButton", "")
        Assert.Contains(">AddressBookID</a>", Browser.Html)
        Assert.Contains(">" & id & "</td>", Browser.Html)
        ' The ID column must survive an unrelated postback.
        Browser.PostBack("RadGrid1", "Sort$FullName")
        Assert.Contains(">AddressBookID</a>", Browser.Html)
        Browser.PostBack("ToggleAPIIDsButton", "")
        Assert.DoesNotContain(">AddressBookID</a>", Browser.Html)
    End Sub

    <Fact>
    Public Sub LayoutActionsResetSaveAndShowAllRecords()
        AddContacts(25)
        Browser.Open()
        Browser.PostBack("GridActionsComboBox", "", "GridActionsComboBox", "20")
        Assert.Equal(Contacts(1, 20), Browser.Names())
        ' The combo box returns to its empty choice after each action.
        Assert.Equal("", Browser.FormFields()("GridActionsComboBox"))
        Browser.PostBack("RadGrid1", "Sort$FullName")
        Browser.PostBack("RadGrid1", "Sort$FullName")
        Browser.PostBack("RadGrid1", "Filter", "RadGrid1$FullName", "contact")
        Browser.PostBack("GridActionsComboBox", "", "GridActionsComboBox", "Save")

        ' A new Browser has its own HttpClient and so its own session; it should still get the
        ' saved descending order, page size 20 and filter.
        Dim newSession As New Browser
        newSession.Open()
        Assert.Equal(Contacts(25, 6), newSession.Names())
        Assert.Equal("contact", newSession.FormFields()("RadGrid1$FullName"))

        ' Choosing 0 shows all records, unsorted and without the pager, and a later new session
        ' sees the same, so the saved layout no longer applies.
        newSession.PostBack("GridActionsComboBox", "", "GridActionsComboBox", "0")
        Assert.Equal(Contacts(1, 25), newSession.Names())
        Assert.DoesNotContain("items in", newSession.Html)
        Dim afterReset As New Browser
        afterReset.Open()
        Assert.Equal(Contacts(1, 25), afterReset.Names())
    End Sub
End Class
