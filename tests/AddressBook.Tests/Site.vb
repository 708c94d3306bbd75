' Drives the running site over HTTP as a browser would, and seeds the signed-in user's data.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Browser keeps the URL and HTML of the last response; Open fetches a page, PostBack and Send post
''' the form rebuilt from that HTML back to the same URL, and the reading helpers parse the stored
''' HTML with regular expressions. Data seeds and clears the PostgreSQL tables directly through
''' Npgsql, and the assembly attribute runs the tests one at a time, since they share that database
''' and the running site.
''' </summary>
Public Class Browser
    Public Const Root As String = "http://127.0.0.1:8080/addressbook/"

    ''' <summary>
    ''' A separate client per Browser keeps its cookies apart, so a new Browser acts as a new
    ''' session.
    ''' </summary>
    Private ReadOnly Client As New HttpClient
    Public Property Url As String
    Public Property Html As String

    Public Function Open(Optional page As String = "default.aspx") As String
        Url = Root & page
        Html = Client.GetStringAsync(Url).Result
        Return Html
    End Function

    ' Posts the form back as __doPostBack(target, argument) does, with the named fields changed.
    Public Function PostBack(target As String, argument As String, ParamArray changes As String()) As String
        ' Fields come from the current Html, so Open must come first.
        Dim fields = FormFields()
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = argument
        ' changes holds name-value pairs, as in "FullName", "Dora Dean".
        For index = 0 To changes.Length - 1 Step 2
            fields(changes(index)) = changes(index + 1)
        Next
        Return Send(New FormUrlEncodedContent(fields))
    End Function

    Public Function Send(content As HttpContent) As String
        Dim response = Client.PostAsync(Url, content).Result
        ' HttpClient follows redirects, so Url becomes the page finally reached, such as
        ' default.aspx after a save.
        Url = response.RequestMessage.RequestUri.ToString()
        Html = response.Content.ReadAsStringAsync().Result
        Assert.True(response.IsSuccessStatusCode, Html)
        Return Html
    End Function

    ' The fields a browser posts: inputs with their values, checked boxes only, selected options.
    Public Function FormFields() As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim name = Attribute(input.Value, "name"), type = Attribute(input.Value, "type")
            ' A file input is skipped, and a radio or checkbox is skipped unless its tag contains
            ' checked anywhere.
            If name Is Nothing OrElse type = "file" OrElse (type = "radio" OrElse type = "checkbox") AndAlso Not input.Value.Contains("checked") Then Continue For
            ' A checked box without a value posts "on", as browsers do; other inputs without one
            ' post an empty string.
            fields(name) = If(Attribute(input.Value, "value"), If(type = "checkbox", "on", ""))
        Next
        For Each selectTag As Match In Regex.Matches(Html, "<select [^>]*>.*?</select>", RegexOptions.Singleline)
            ' The value of the first option marked selected is taken.
            fields(Attribute(selectTag.Value, "name")) = Attribute(Regex.Match(selectTag.Value, "<option selected[^>]*>").Value, "value")
        Next
        Return fields
    End Function

    Private Shared Function Attribute(tag As String, name As String) As String
        ' Only double-quoted attributes preceded by a space are found; a missing one gives
        ' Nothing.
        Dim match = Regex.Match(tag, " " & name & "=""([^""]*)""")
        Return If(match.Success, WebUtility.HtmlDecode(match.Groups(1).Value), Nothing)
    End Function

    ' The grid's rows: "name global passphrase", with "yes" where the row shows the mark.
    Public Function Rows() As List(Of String)
        ' Singleline lets a row span lines while the lazy gaps keep each match to one row; the
        ' image file names, yes or spacer, become the marks.
        Return Regex.Matches(Html, "GridHyperlink[^>]*>([^<]*)</a>.*?GlobalContactImage[^>]*src=""/images/(\w+)\..*?PassphraseSetImage[^>]*src=""/images/(\w+)\.", RegexOptions.Singleline).
            Select(Function(row) WebUtility.HtmlDecode(row.Groups(1).Value) & " " & row.Groups(2).Value & " " & row.Groups(3).Value).ToList()
    End Function

    Public Function Names() As List(Of String)
        Return Regex.Matches(Html, "GridHyperlink[^>]*>([^<]*)</a>").Select(Function(name) WebUtility.HtmlDecode(name.Groups(1).Value)).ToList()
    End Function
End Class

Public Module Data
    Public Const SignedInUser As String = "jsmith"
    Private Const ConnectionString As String = "Host=127.0.0.1;Database=addressbook;Username=addressbook;Password=addressbook"

    Public Function Sql(text As String, ParamArray values As Object()) As Object
        Using connection As New NpgsqlConnection(ConnectionString), command As New NpgsqlCommand(text, connection)
            connection.Open()
            For index = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & index, values(index))
            Next
            ' Only the first column of the first row comes back; count(*) yields a bigint, which
            ' is why tests compare counts with Long values.
            Return command.ExecuteScalar()
        End Using
    End Function

    Public Sub Reset()
        ' GridLayouts is emptied too, so no saved grid layout carries into the next test.
        Sql("DELETE FROM AddressBook; DELETE FROM GridLayouts")
    End Sub

    Public Function AddContact(fullName As String, Optional emailAddress As String = "", Optional globalContact As Boolean = False,
                               Optional passphrase As String = "", Optional userId As String = SignedInUser) As Integer
        Return Sql("INSERT INTO AddressBook (UserID, FullName, EmailAddress, GlobalContact, Passphrase) VALUES (@p0, @p1, @p2, @p3, @p4) RETURNING AddressBookID",
                   userId, fullName, emailAddress, globalContact, passphrase)
    End Function

    ' Contact 01 to Contact NN.
    Public Sub AddContacts(count As Integer)
        For index = 1 To count
            ' Two-digit numbers make name order match number order, Contact 02 before Contact 10.
            AddContact("Contact " & index.ToString("00"))
        Next
    End Sub
End Module
