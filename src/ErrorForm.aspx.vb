Partial Class ErrorForm
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' InnerText encodes the message, which Request may take from query or form.
        lblMessage.InnerText = Request("Message")
    End Sub

End Class
