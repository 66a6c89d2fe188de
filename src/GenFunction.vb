Namespace Cylaza.Mediware.CAS

    ''' <summary>Common page functions: client scripts, date parsing, the log file and the session check.</summary>
    Public Class GenFunction

        Public Sub RunScript(ByVal oPage As System.Web.UI.Page, ByVal sScript As String, Optional ByVal bAddScriptTag As Boolean = False)
            If bAddScriptTag Then
                ' The jQuery ready wrapper delays the script until the DOM has loaded.
                sScript = "$(document).ready(function() {   " + sScript + "});"
            End If
            ' A fresh GUID key per call keeps two scripts of one request from being taken as
            ' duplicates and dropped; the closing True makes ASP.NET add the script tags.
            System.Web.UI.ScriptManager.RegisterClientScriptBlock(oPage, oPage.GetType(), Guid.NewGuid().ToString("N"), sScript, True)
        End Sub

        Public Function ConvertToDate(ByVal sText As String, ByRef dtDate As DateTime, ByVal sFormat As String) As Boolean
            ' Only text in exactly sFormat is accepted, in the invariant culture; on failure it
            ' returns False and dtDate is reset to its default.
            Return DateTime.TryParseExact(sText, sFormat, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, dtDate)
        End Function

        Public Sub AddToLogFile(ByVal sMessage As String, ByVal ex As Exception, ByVal sUser As String, ByVal sModule As String)
            Dim sFolder As String = System.Web.Hosting.HostingEnvironment.MapPath(System.Configuration.ConfigurationManager.AppSettings("LogFolder"))
            System.IO.Directory.CreateDirectory(sFolder)
            ' Newlines inside the exception text are replaced so each entry stays on one line of
            ' Error.log.
            System.IO.File.AppendAllText(System.IO.Path.Combine(sFolder, "Error.log"), DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " | " & sMessage & " | " & ex.ToString.Replace(Environment.NewLine, " ") & " | " & sUser & " | " & sModule & Environment.NewLine)
        End Sub

        Public Sub CheckSession()
            Dim oContext As System.Web.HttpContext = System.Web.HttpContext.Current
            If oContext.Session("HoCode") Is Nothing Then
                oContext.Response.Redirect("~/SignIn.aspx")
            End If
        End Sub

    End Class

End Namespace
