' Stand-in for the larger program's sign-in: takes a user id and a head office code into the
' session and returns to the Search Petty Cash page. Login.aspx's markup inherits this class.
Public Class Login
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Request.HttpMethod = "POST" Then
            Session("UserId") = Request.Form("UserId")
            Session("HoCode") = Request.Form("HoCode")
            Response.Redirect("~/Pharmacy/SearchPhPettyCash.aspx")
        End If
    End Sub

End Class
