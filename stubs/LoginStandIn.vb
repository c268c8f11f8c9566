' Stand-in for the hospital system's sign-in page (/Login.aspx), which is not part of this project.
' A non-empty UserId is stored as Session("UserId"); an empty one answers 400 and signs nobody in.
' There is no password and no user list.
Public Class LoginStandIn
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userId As String = context.Request("UserId")
        context.Response.ContentType = "text/plain"
        If String.IsNullOrEmpty(userId) Then
            context.Response.StatusCode = 400
            context.Response.Write("UserId is required.")
        Else
            context.Session("UserId") = userId
            context.Response.Write("Signed in as " & userId & ".")
        End If
    End Sub

End Class
