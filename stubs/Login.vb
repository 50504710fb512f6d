'Stand-in for the sign-in page of the larger program, which is not in this code.
'It checks no password: it puts the codes it is given into the session and returns to ReturnUrl.
Public Class LoginStub
    Inherits System.Web.UI.Page

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        If Request.HttpMethod = "POST" AndAlso Len(Request.Form("UserCode")) > 0 Then
            Session("UserCode") = Request.Form("UserCode")
            Session("HoCode") = Request.Form("HoCode")
            If Len(Request.Form("LbCode")) > 0 Then
                Session("LbCode") = Request.Form("LbCode")
            End If
            Response.Redirect(If(Request.QueryString("ReturnUrl"), "~/LabResult/ResultEntryHome.aspx"))
        End If
    End Sub
End Class
