' STAND-IN for the larger program's sign-in service, which this screen does not hold.
' It asks for a hospital code, puts it into Session("HoCode") and goes on to the Assessment View page.
' No user, no password, no check: it is not a sign-in, only what lets the page run on its own.
' Served at ~/SignIn.aspx through the httpHandlers entry in site/web.config.
Public Class Stubs_SignIn
    Implements System.Web.IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements System.Web.IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal oContext As System.Web.HttpContext) Implements System.Web.IHttpHandler.ProcessRequest
        Dim sHoCode As String = If(oContext.Request.Form("HoCode"), "").Trim
        If oContext.Request.HttpMethod = "POST" AndAlso sHoCode.Length > 0 Then
            oContext.Session("HoCode") = sHoCode
            oContext.Response.Redirect("~/PAssessment/AssessmentSearch.aspx")
            Return
        End If
        oContext.Response.ContentType = "text/html"
        oContext.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body>" &
                                "<form method=""post"" action=""SignIn.aspx""><label>Hospital code <input name=""HoCode"" autofocus=""autofocus"" /></label> " &
                                "<button type=""submit"">Sign in</button></form></body></html>")
    End Sub

End Class
