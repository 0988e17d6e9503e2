''' <summary>
''' Shared helpers of the store pages: the session check, scripts sent to the browser, the error
''' log and dates as text.
''' </summary>
Public Class GenFunction

    ''' <summary>
    ''' Ends the request with a session-expired message when the session holds no store counter, so
    ''' none of the page's work runs.
    ''' </summary>
    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If String.IsNullOrEmpty(CStr(context.Session("StoreCounter"))) Then
            context.Response.Clear()
            context.Response.Write("Session expired. Please sign in again.")
            context.Response.End()
        End If
    End Sub

    ''' <summary>
    ''' Sends a script to the browser in script tags, on full loads and on partial postbacks. True
    ''' registers it as a startup script, False as a client script block; each call is kept.
    ''' </summary>
    Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal startupScript As Boolean)
        Dim key As String = Guid.NewGuid().ToString()
        If startupScript Then
            ScriptManager.RegisterStartupScript(page, page.GetType(), key, script, True)
        Else
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), key, script, True)
        End If
    End Sub

    ''' <summary>
    ''' Appends the message, the two given strings and the exception to the site's error log.
    ''' </summary>
    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal formName As String)
        Dim logFile As String = HttpContext.Current.Server.MapPath("~/App_Data/ErrorLog.txt")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(logFile))
        IO.File.AppendAllText(logFile, String.Format("{0:yyyy-MM-dd HH:mm:ss} {1} {2} {3}{4}{5}{4}", Now, userName, formName, message, Environment.NewLine, ex))
    End Sub

    Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
        Return value.ToString(format, Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
