Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' General functions that the program's pages share: session check, client scripts, error log, dates.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Sends a browser that has not signed in (no Session("UserCode")) to the sign-in page.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session Is Nothing OrElse context.Session("UserCode") Is Nothing Then
                context.Response.Redirect("~/Login.aspx", True)
            End If
        End Sub

        ''' <summary>
        ''' Registers a script on the page through its ScriptManager, so that partial postbacks carry it too.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, Optional ByVal addScriptTag As Boolean = False)
            If addScriptTag Then
                script = "$(document).ready(function() {   " + script + "});"
            End If
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), Guid.NewGuid().ToString(), script, True)
        End Sub

        ''' <summary>
        ''' Appends the message, the extra text and the exception to the day's log file in the folder that
        ''' the appSetting "LogFolder" names. It never throws: a log that cannot be written is left.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal extra1 As String, ByVal extra2 As String)
            Try
                Dim folder As String = HttpContext.Current.Server.MapPath(ConfigurationManager.AppSettings("LogFolder"))
                Directory.CreateDirectory(folder)
                File.AppendAllText(Path.Combine(folder, "ErrorLog_" & Date.Now.ToString("yyyyMMdd") & ".txt"),
                                   Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & extra1 & " " & extra2 & Environment.NewLine &
                                   If(ex Is Nothing, "", ex.ToString() & Environment.NewLine))
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Reads text in the given format (such as dd/MM/yyyy) into value; False when it is not such a date.
        ''' </summary>
        Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
            Return Date.TryParseExact(text.Trim(), format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
        End Function

    End Class

End Namespace
