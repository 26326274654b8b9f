' The page's jobs, over HTTP against the site that ./start.sh serves.
Public Class AppointmentsTests
    Const Site = "http://127.0.0.1:8080"
    Const Page = "/EMR/Appointments.aspx?CallFrom=O%27PD&Ptno=P1&docode=D9&RVisitDate=01/12/2026"

    <Fact>
    Public Async Function SignedInDoctorSeesTheValuesInPlace() As Task
        Dim Client As New HttpClient()
        ' Without a session, the GET is redirected to sign-in, so the final request URI is the
        ' sign-in address carrying ReturnUrl.
        Dim SignIn = (Await Client.GetAsync(Site & Page)).RequestMessage.RequestUri
        ' Posting HoCode there stores it in the session and redirects back to the page, whose HTML
        ' is read.
        Dim Signed = Await Client.PostAsync(SignIn, New FormUrlEncodedContent({KeyValuePair.Create("HoCode", "H7")}))
        ' Whitespace runs become single spaces so script fragments match whatever their line
        ' breaks.
        Dim Html = Regex.Replace(Await Signed.Content.ReadAsStringAsync(), "\s+", " ")
        Assert.Contains("var callFrom = 'O\u0027PD'; var ptno = 'P1'; var hoCode = 'H7';", Html)
        Assert.Contains("$(""#Doctor"").text('D9')", Html)
        Assert.Contains("visitDate = '01/12/2026';", Html)
        Assert.Contains("Today: " & Date.Today.ToString("dd/MM/yyyy"), Html)
    End Function

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Async Function RequestWithoutSessionIsSentToSignIn(ByVal postback As Boolean) As Task
        ' Redirects aren't followed, so the 302 and its Location header stay visible.
        Dim Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
        ' Both a plain GET and a postback must be redirected.
        Dim Response = Await If(postback, Client.PostAsync(Site & Page, New StringContent("__EVENTTARGET=&__EVENTARGUMENT=", Nothing, "application/x-www-form-urlencoded")), Client.GetAsync(Site & Page))
        Assert.Equal(HttpStatusCode.Found, Response.StatusCode)
        Assert.Equal("/Login.aspx?ReturnUrl=%2fEMR%2fAppointments.aspx%3fCallFrom%3dO%2527PD%26Ptno%3dP1%26docode%3dD9%26RVisitDate%3d01%2f12%2f2026", Response.Headers.Location.OriginalString)
    End Function
End Class
