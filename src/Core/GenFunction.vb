Imports System.IO
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Helpers shared by the pages: session check, log file, scripts and dates.</summary>
    Public Class GenFunction

        ''' <summary>Sends a request without a signed-in user to the sign-in page, which comes back here.</summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") & "" = "" Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        ''' <summary>Appends the message and the exception to the log file set as LogFile in web.config.</summary>
        Public Sub AddToLogFile(message As String, ex As Exception, source As String, extra As String)
            Dim path As String = ConfigurationManager.AppSettings("LogFile")
            If path = "" Then Return
            If Not IO.Path.IsPathRooted(path) Then path = HttpRuntime.AppDomainAppPath & path
            SyncLock GetType(GenFunction)
                File.AppendAllText(path, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & source & " " & extra &
                                   Environment.NewLine & If(ex Is Nothing, "", ex.ToString() & Environment.NewLine))
            End SyncLock
        End Sub

        ''' <summary>Registers the script with the page, as the page's own RunScript does.</summary>
        Public Sub RunScript(page As Page, script As String, addScriptTag As Boolean)
            If addScriptTag Then
                script = "$(document).ready(function() {   " + script + "});"
            End If
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), Date.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), script, True)
        End Sub

        ''' <summary>True with the date when the text parses in the format (current culture's names).</summary>
        Public Function ConvertToDate(text As String, ByRef value As Date, format As String) As Boolean
            Return Date.TryParseExact(Trim(text), format, CultureInfo.CurrentCulture, DateTimeStyles.None, value)
        End Function

        Public Function GetDateString(value As Date, format As String) As String
            Return value.ToString(format, CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
