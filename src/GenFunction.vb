Namespace Cylaza.Sysatro.CAS.Domain

    ''' <summary>
    ''' Helpers that the pages share: the sign-in guard and the error log.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Sends a request that has no signed-in user to the sign-in page and ends it there.
        ''' </summary>
        Public Sub CheckSession()
            If HttpContext.Current.Session("UserId") Is Nothing Then
                HttpContext.Current.Response.Redirect("~/Login.aspx", True)
            End If
        End Sub

        ''' <summary>
        ''' Appends one timestamped entry to Log/ErrorLog.txt under the site's root, creating the
        ''' folder when it is missing. The two trailing strings are written only when not empty.
        ''' </summary>
        Public Sub AddToLogFile(ByVal sMessage As String, ByVal ex As Exception, ByVal sDetail1 As String, ByVal sDetail2 As String)
            Dim folder As String = HttpContext.Current.Server.MapPath("~/Log")
            Directory.CreateDirectory(folder)

            Dim entry As String = "[" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "] " & sMessage & Environment.NewLine &
                                  ex.GetType().FullName & ": " & ex.Message & Environment.NewLine &
                                  ex.StackTrace & Environment.NewLine
            If Not String.IsNullOrEmpty(sDetail1) Then
                entry = entry & sDetail1 & Environment.NewLine
            End If
            If Not String.IsNullOrEmpty(sDetail2) Then
                entry = entry & sDetail2 & Environment.NewLine
            End If
            File.AppendAllText(Path.Combine(folder, "ErrorLog.txt"), entry & Environment.NewLine)
        End Sub

    End Class

End Namespace
