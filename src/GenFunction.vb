''' <summary>
''' Page helpers used across the web pages. CheckSession gates access on the "StoreCounter" session
''' value that sign-in stores, and sends anyone without it to the sign-in page. The other helpers
''' append error entries to a log file, parse dates in one exact format, and register client script
''' through the ScriptManager.
''' </summary>
Public Class GenFunction
    Public Sub CheckSession()
        Dim context As Web.HttpContext = Web.HttpContext.Current
        ' A one-argument Response.Redirect ends the response, so the calling page's code does not
        ' run on.
        If context.Session("StoreCounter") Is Nothing Then
            context.Response.Redirect("~/Login.aspx")
        End If
    End Sub

    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal formName As String)
        Dim path As String = Web.Hosting.HostingEnvironment.MapPath(Web.Configuration.WebConfigurationManager.AppSettings("LogFile"))
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        ' Writes the timestamp, user, form and message on one line, then the whole exception text.
        ' ex must not be Nothing.
        IO.File.AppendAllText(path, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") + " " + userName + " " + formName + " " + message + Environment.NewLine + ex.ToString() + Environment.NewLine)
    End Sub

    Public Function ConvertToDate(ByVal text As String, ByRef result As Date, ByVal format As String) As Boolean
        ' Returns False when the text does not match the format exactly, e.g. "31/02/2026" against
        ' "dd/MM/yyyy", since February has no 31st.
        Return Date.TryParseExact(text, format, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, result)
    End Function

    Public Sub RunScript(ByVal page As Web.UI.Page, ByVal script As String, ByVal startup As Boolean)
        If startup Then
            ' The script text is also the registration key, so the same script registered twice on
            ' a page is emitted once.
            Web.UI.ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, True)
        Else
            Web.UI.ScriptManager.RegisterClientScriptBlock(page, page.GetType(), script, script, True)
        End If
    End Sub
End Class
