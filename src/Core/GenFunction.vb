Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ''' <summary>
        ''' Registers a client script on the page through its ScriptManager, so that it runs after
        ''' full and partial postbacks alike: as a startup script when bStartup is True, else as a
        ''' script block at the top of the form. Each script gets tags of its own, so that one
        ''' without a closing semicolon can't run into the next.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal sScript As String, ByVal bStartup As Boolean)
            Dim sKey As String = Guid.NewGuid().ToString()
            Dim sTagged As String = "<script type=""text/javascript"">" & sScript & "</script>" & vbCrLf
            If bStartup Then
                ScriptManager.RegisterStartupScript(page, page.GetType(), sKey, sTagged, False)
            Else
                ScriptManager.RegisterClientScriptBlock(page, page.GetType(), sKey, sTagged, False)
            End If
        End Sub

        ''' <summary>Reads sText in exactly the given format; False when it does not fit.</summary>
        Public Function ConvertToDate(ByVal sText As String, ByRef dtDate As DateTime, ByVal sFormat As String) As Boolean
            Return DateTime.TryParseExact(sText, sFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, dtDate)
        End Function

        ''' <summary>
        ''' Appends a dated line with the message, the user and page given, and the exception to
        ''' App_Data/ErrorLog.txt.
        ''' </summary>
        Public Sub AddToLogFile(ByVal sMessage As String, ByVal ex As Exception, ByVal sUser As String, ByVal sPage As String)
            Dim sFolder As String = HostingEnvironment.MapPath("~/App_Data")
            Directory.CreateDirectory(sFolder)
            File.AppendAllText(Path.Combine(sFolder, "ErrorLog.txt"), Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & " " & sUser & " " & sPage & " " & sMessage & " " & ex.ToString() & Environment.NewLine)
        End Sub
    End Class
End Namespace
