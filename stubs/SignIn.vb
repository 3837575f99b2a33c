' A stand-in for the larger program's sign-in page, not the real sign-in: it checks nothing. It asks for a
' user id, keeps it in the session under "UserId" (the key GenFunction.CheckSession reads) and sends the
' browser back to ReturnUrl; an empty id shows the form again.
Imports System.Web.UI

Namespace ASP
    Public Class signin_aspx
        Inherits Page
        Implements System.Web.SessionState.IRequiresSessionState

        Protected Overrides Sub OnLoad(e As EventArgs)
            Dim userId As String = Request.Form("UserId")
            If Not String.IsNullOrEmpty(userId) Then
                Session("UserId") = userId
                Response.Redirect(If(Request.QueryString("ReturnUrl"), "~/PharmacyStore/StoreSupplierParameter.aspx"))
            End If
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            writer.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
                         "<label>User id <input type=""text"" name=""UserId"" /></label> <input type=""submit"" value=""Sign in"" />" &
                         "</form></body></html>")
        End Sub
    End Class
End Namespace
