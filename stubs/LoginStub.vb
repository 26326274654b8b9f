' Stand-in for the sign-in page of the larger program, which is not part of this code:
' it keeps the hospital code it is given in the session and goes back to ReturnUrl.
Public Class LoginStub
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim HoCode As String = context.Request("HoCode")
        If String.IsNullOrEmpty(HoCode) Then
            context.Response.Write("<form method=""post"">Hospital code <input name=""HoCode""> <input type=""submit"" value=""Sign in""></form>")
        Else
            context.Session("HoCode") = HoCode
            context.Response.Redirect(context.Request("ReturnUrl"))
        End If
    End Sub
End Class
