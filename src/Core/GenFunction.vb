Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core

    ''' <summary>
    ''' Holds no fields; each method stands alone, and AddToLogFile is the only one that takes a
    ''' lock.
    ''' </summary>
    Public Class GenFunction

        Public Function ConvertToDate(ByVal sDate As String, ByRef dtValue As DateTime, ByVal sFormat As String) As Boolean
            ' Needs an exact match in the invariant culture, so ("31/02/2000", "dd/MM/yyyy") gives
            ' False because February has no 31st, and dtValue is then DateTime.MinValue.
            Return DateTime.TryParseExact(sDate, sFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, dtValue)
        End Function

        Public Sub RunScript(ByVal oPage As Page, ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
            If addScriptTag Then
                ' Waits until the DOM is ready before running the script, so jQuery must already
                ' be on the page.
                Script = "$(document).ready(function() {   " & Script & "});"
            End If
            ' The key joins the time, to the second, with a Rnd value. Two scripts registered in
            ' the same second therefore still get different keys, and neither is dropped as a
            ' duplicate.
            ScriptManager.RegisterClientScriptBlock(oPage, oPage.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
        End Sub

        ' Appends the message, the exception and the two notes to the site's log file (appSetting LogFile).
        Public Sub AddToLogFile(ByVal sMessage As String, ByVal ex As Exception, ByVal sNote1 As String, ByVal sNote2 As String)
            Dim sFile As String = If(ConfigurationManager.AppSettings("LogFile"), "~/App_Data/HouseKeeping.log")
            Dim sPath As String = System.Web.Hosting.HostingEnvironment.MapPath(sFile)
            ' Serialises appends from concurrent requests in this process.
            SyncLock GetType(GenFunction)
                File.AppendAllText(sPath, DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture) & " " & sMessage & Environment.NewLine &
                                   If(ex Is Nothing, "", ex.ToString() & Environment.NewLine) &
                                   sNote1 & " " & sNote2 & Environment.NewLine)
            End SyncLock
        End Sub

        ' Sends a browser whose session holds no user to the sign-in page (appSetting SignInUrl), with the way back.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") Is Nothing Then
                ' A raw URL of /HK/DepartmentCleaningRequest.aspx yields
                ' /SignIn.aspx?ReturnUrl=%2fHK%2fDepartmentCleaningRequest.aspx.
                context.Response.Redirect(VirtualPathUtility.ToAbsolute(If(ConfigurationManager.AppSettings("SignInUrl"), "~/SignIn.aspx")) &
                                          "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

    End Class

End Namespace
