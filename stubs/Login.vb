' Sign-in stand-in. Sign-in belongs to the larger program; this plain form only fills the session
' (Session("UserCode"), Session("HoCode")) the way it does, and goes back to ReturnUrl. It checks no password.
Imports System.Web.SessionState

Public Class LoginStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim returnUrl As String = context.Request("ReturnUrl") & ""
        If Not returnUrl.StartsWith("/") OrElse returnUrl.StartsWith("//") Then returnUrl = "/Insurance/CashCollection.aspx"
        If context.Request.HttpMethod = "POST" AndAlso context.Request.Form("UserCode") & "" <> "" Then
            context.Session("UserCode") = context.Request.Form("UserCode")
            context.Session("HoCode") = context.Request.Form("HoCode")
            context.Response.Redirect(returnUrl, False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
            "<h3>Sign in (stand-in)</h3><p>User code <input name=""UserCode"" value=""ADMIN""></p>" &
            "<p>Hospital code <input name=""HoCode"" value=""H1""></p>" &
            "<input type=""hidden"" name=""ReturnUrl"" value=""" & HttpUtility.HtmlAttributeEncode(returnUrl) & """>" &
            "<input type=""submit"" value=""Sign in""></form></body></html>")
    End Sub

End Class
