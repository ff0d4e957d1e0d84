' Stand-in for the larger program's sign-in, which this page does not own: a plain form that puts the
' hospital code and the user code it is given into the session (HoCode, UserCode) and returns to the
' page that sent the browser here. It checks no password. Served at ~/SignIn.aspx (Web.config).
Imports System.Web.SessionState

Public Class SignInStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim sReturnUrl As String = context.Request("ReturnUrl")
        If String.IsNullOrEmpty(sReturnUrl) Then sReturnUrl = VirtualPathUtility.ToAbsolute("~/HK/DepartmentCleaningRequest.aspx")
        If context.Request.HttpMethod = "POST" AndAlso Not String.IsNullOrEmpty(context.Request.Form("UserCode")) Then
            context.Session("HoCode") = context.Request.Form("HoCode")
            context.Session("UserCode") = context.Request.Form("UserCode")
            context.Response.Redirect(sReturnUrl)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
                               "<input type=""hidden"" name=""ReturnUrl"" value=""" & HttpUtility.HtmlAttributeEncode(sReturnUrl) & """ />" &
                               "<label>Hospital code <input type=""text"" name=""HoCode"" /></label> " &
                               "<label>User code <input type=""text"" name=""UserCode"" /></label> " &
                               "<input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub

End Class
