Public Class GenFunction

    ' Sends a request whose session holds no hospital code to the sign-in page.
    Public Sub CheckSession()
        Dim Context As HttpContext = HttpContext.Current
        If Context.Session("HoCode") Is Nothing Then
            Context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(Context.Request.RawUrl))
        End If
    End Sub
End Class
