''' <summary>
''' Checks the page's overall layout and its inline script values, the redirect to sign-in for a
''' session without UserId, and the error-log entries written when a request's data cannot load. The
''' log tests wrap GetPage in LogGainedBy so only text appended during that request is inspected.
''' </summary>
Public Class PageTests

    <Fact>
    Public Sub PageRendersItsLayoutWithTheRequestValuesInTheScript()
        Dim html = GetPage("Slno=9001&Pt_No=PT9001&FromPage=O%27Brien&IpNo=IP-5&DoCode=DOC7&AdmitDate=2026-11-01")

        Assert.StartsWith("<!DOCTYPE html>", html)
        Assert.Contains("<script src=""../Scripts/jquery.min.js""", html)
        Assert.Contains("var SlNo = '9001';", html)
        Assert.Contains("var FromPage = 'O\u0027Brien';", html)
        Assert.Contains("var PatientParams = 'Pt_No=' + 'PT9001' + '&IpNo=' + 'IP-5' + '&DoCode=' + 'DOC7' + '&AdmitDate=' + '2026-11-01';", html)
        Assert.Matches("<form method=""post""[^>]*id=""DischargeRequest""", html)
        Assert.Contains("<div id=""divMessage""", html)
        Assert.Matches("</div>\s*<!--SummaryDiv", html)
        ' The page must end with CRLF line endings.
        Assert.EndsWith("</body>" & vbCrLf & "</html>" & vbCrLf, html)

        ' Each search starts after the previous caption's match, so the captions must appear in
        ' this order.
        Dim position = 0
        For Each caption In {"Patient Id", "Patient Name", "Doctor Name", "Priority", "Insurance Company", "TPA Name",
                             "Policy Name", "Policy Type", "Policy/Card No", "Request From", "Request Date", "Scheme"}
            Dim found = Regex.Match(html.Substring(position), "<td[^>]*>\s*" & Regex.Escape(caption) & "\s*</td>")
            Assert.True(found.Success, caption & " is missing or out of order")
            position += found.Index + found.Length
        Next

        ' A client with no session still gets the script with 200, so static files are not behind
        ' the session check.
        Assert.Equal(HttpStatusCode.OK, NewClient().GetAsync("/Scripts/jquery.min.js").Result.StatusCode)
    End Sub

    <Fact>
    Public Sub PageRedirectsToLoginUntilSignedIn()
        ' This fresh client has its own empty cookie container and does not follow redirects, so
        ' the 302 itself is seen.
        Dim client = NewClient()
        Dim response = client.GetAsync(PagePath & "?Slno=9001&Pt_No=PT9001").Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/Login.aspx", response.Headers.Location.OriginalString)
        ' The redirect ends the response, so no patient data leaks into the body.
        Assert.DoesNotContain("PT9001", response.Content.ReadAsStringAsync().Result)

        client.GetAsync("/Login.aspx?UserId=tester").Result.EnsureSuccessStatusCode()
        response = client.GetAsync(PagePath & "?Slno=9001&Pt_No=PT9001").Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Equal("PT9001", Label(response.Content.ReadAsStringAsync().Result, "divLbl_pId"))
    End Sub

    <Fact>
    Public Sub UnknownRequestLeavesLabelsBlankAndLogsLoadPageContent()
        ' Request 9999 has no header row, so reading row 0 throws IndexOutOfRangeException. The
        ' page still answers 200 and logs the full path with its query.
        Dim query = "Slno=9999&Pt_No=PT9999&FromPage=unknown"
        Dim html As String = Nothing
        Dim logged = LogGainedBy(Sub() html = GetPage(query))

        For Each id In {"divLbl_pId", "divLbl_PatientName", "divLbl_DocName", "divLbl_priority", "divLbl_PolicyType"}
            Assert.Equal("", Label(html, id))
        Next
        Assert.Contains("Method : LoadPageContent , Exception: ", logged)
        Assert.Contains("Exception Path : " & PagePath & "?" & query, logged)
        Assert.Contains("IndexOutOfRangeException", logged)
    End Sub

    <Fact>
    Public Sub MissingPatientNumberShowsNoQueryLogAndLogsQueryLog()
        ' Without Pt_No the header still fills from the database row, but the query log stays
        ' empty and logs under QueryLog.
        Dim query = "Slno=9001&FromPage=noPtNo"
        Dim html As String = Nothing
        Dim logged = LogGainedBy(Sub() html = GetPage(query))

        Assert.Equal("PT9001", Label(html, "divLbl_pId"))
        Assert.Matches("<div id=""divDetails""[^>]*>\s*</div>", html)
        Assert.Contains("Method : QueryLog , Exception: ", logged)
        Assert.Contains("Exception Path : " & PagePath & "?" & query, logged)
    End Sub

End Class
