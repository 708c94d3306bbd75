' The frame of the address book's form pages (contact.aspx, import.aspx) in the look of the address book page,
' built in code: Mono cannot compile Visual Basic markup at run time.
Public MustInherit Class AddressBookFormPage
    Inherits Page

    Protected ReadOnly form1 As New HtmlForm With {.ID = "form1"}
    Protected ReadOnly Message As New Label With {.ID = "Message", .ForeColor = Drawing.Color.Red}

    Protected Sub BuildPage(title As String, ParamArray content As Control())
        Controls.Add(New LiteralControl("<!DOCTYPE html>" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & "<head>" & vbCrLf &
            "<link href=""/App_Themes/stylesheet-8000.css"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf &
            "<title>" & title & "</title>" & vbCrLf & "</head>" & vbCrLf & "<body>" & vbCrLf))
        Controls.Add(form1)
        form1.Controls.Add(New LiteralControl("<div class=""title""><img src=""/images/black-membership-16.png"" alt="""" />&nbsp;" & title & "</div>" & vbCrLf &
            "<div class=""line"" style=""width: 190px;""></div>" & vbCrLf))
        For Each control In content
            form1.Controls.Add(control)
        Next
        form1.Controls.Add(New LiteralControl("<br /><br />"))
        form1.Controls.Add(Message)
        Controls.Add(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    Protected Shared Function NewLink(id As String, text As String) As LinkButton
        Return New LinkButton With {.ID = id, .Text = text, .CssClass = "stLink", .CausesValidation = False}
    End Function

    Protected Shared Function BackLink(text As String) As HyperLink
        Return New HyperLink With {.Text = text, .CssClass = "stLink", .NavigateUrl = "default.aspx"}
    End Function
End Class
