' Leaves page load empty; clicking Button1 redirects the browser to AddCar.aspx, ending the
' current response there.
Partial Public Class list
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Response.Redirect("AddCar.aspx")
    End Sub
End Class
