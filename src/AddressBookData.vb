' The address book's SQL, on the PostgreSQL database that web.config's "AddressBook" connection string names.
Public Class AddressBookData

    Private Const ContactColumns As String = "AddressBookID AS ""AddressBookID"", UserID AS ""UserID"", FullName AS ""FullName"", EmailAddress AS ""EmailAddress"", " &
        "Company AS ""Company"", BusinessPhone AS ""BusinessPhone"", PersonalPhone AS ""PersonalPhone"", GlobalContact AS ""GlobalContact"", " &
        "Passphrase AS ""Passphrase"", Passphrase <> '' AS ""PassphraseSet"""

    Private Shared Function Command(sql As String, connection As NpgsqlConnection, values As Object()) As NpgsqlCommand
        Dim result As New NpgsqlCommand(sql, connection)
        For index = 0 To values.Length - 1
            result.Parameters.AddWithValue("p" & index, values(index))
        Next
        Return result
    End Function

    Private Shared Function Open() As NpgsqlConnection
        Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("AddressBook").ConnectionString)
        connection.Open()
        Return connection
    End Function

    Private Shared Function Query(sql As String, ParamArray values As Object()) As DataTable
        Dim table As New DataTable
        Using connection = Open()
            Call New NpgsqlDataAdapter(Command(sql, connection, values)).Fill(table)
        End Using
        Return table
    End Function

    Private Shared Sub Execute(sql As String, ParamArray values As Object())
        Using connection = Open()
            Command(sql, connection, values).ExecuteNonQuery()
        End Using
    End Sub

    ' The contacts that the user owns, or every global contact.
    Public Shared Function GetContacts(userId As String, globalContacts As Boolean) As DataTable
        Return Query("SELECT " & ContactColumns & " FROM AddressBook WHERE " & If(globalContacts, "GlobalContact", "UserID = @p0") & " ORDER BY FullName", userId)
    End Function

    Public Shared Function GetContact(addressBookID As Integer) As DataRow
        Return Query("SELECT " & ContactColumns & " FROM AddressBook WHERE AddressBookID = @p0", addressBookID).Rows(0)
    End Function

    Public Shared Sub DeleteContact(addressBookID As Integer)
        Execute("DELETE FROM AddressBook WHERE AddressBookID = @p0", addressBookID)
    End Sub

    ' Adds the contact (addressBookID 0) as the user's, or stores the changes to it.
    Public Shared Sub SaveContact(addressBookID As Integer, userId As String, fullName As String, emailAddress As String, company As String,
                                  businessPhone As String, personalPhone As String, globalContact As Boolean, passphrase As String)
        Execute(If(addressBookID = 0,
            "INSERT INTO AddressBook (UserID, FullName, EmailAddress, Company, BusinessPhone, PersonalPhone, GlobalContact, Passphrase) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)",
            "UPDATE AddressBook SET FullName = @p2, EmailAddress = @p3, Company = @p4, BusinessPhone = @p5, PersonalPhone = @p6, GlobalContact = @p7, Passphrase = @p8 WHERE AddressBookID = @p0"),
            addressBookID, userId, fullName, emailAddress, company, businessPhone, personalPhone, globalContact, passphrase)
    End Sub

    ' Adds each row (FullName, EmailAddress, Company, BusinessPhone, PersonalPhone) as a personal contact of the user, all or none.
    Public Shared Sub ImportContacts(userId As String, rows As IEnumerable(Of String()))
        Using connection = Open(), transaction = connection.BeginTransaction()
            For Each row In rows
                Command("INSERT INTO AddressBook (UserID, FullName, EmailAddress, Company, BusinessPhone, PersonalPhone) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                        connection, {userId, row(0), row(1), row(2), row(3), row(4)}).ExecuteNonQuery()
            Next
            transaction.Commit()
        End Using
    End Sub

    ' The user's saved layout of the grid, or Nothing.
    Public Shared Function GetGridLayout(userId As String, gridName As String) As String
        Dim table = Query("SELECT Layout FROM GridLayouts WHERE UserID = @p0 AND GridName = @p1", userId, gridName)
        Return If(table.Rows.Count = 0, Nothing, CStr(table.Rows(0)(0)))
    End Function

    Public Shared Sub SaveGridLayout(userId As String, gridName As String, layout As String)
        Execute("INSERT INTO GridLayouts (UserID, GridName, Layout) VALUES (@p0, @p1, @p2) ON CONFLICT (UserID, GridName) DO UPDATE SET Layout = @p2", userId, gridName, layout)
    End Sub

End Class
