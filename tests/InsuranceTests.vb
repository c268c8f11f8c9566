''' <summary>
''' Drives the insurance detail page for seeded requests 9001, 9002 and 9003 through the shared
''' signed-in client and checks what it renders from the database: the header labels, the claim and
''' approval file links, the procedure grid and the query log. Request 9001 carries full data, 9002
''' has null header fields and no query rows, and 9003 has six query entries. Each test reads the
''' HTML with regular expressions, and most use Label, which trims a div's inner text.
''' </summary>
Public Class InsuranceTests

    <Fact>
    Public Sub HeaderShowsTheRequestFields()
        Dim html = GetPage("Slno=9001&Pt_No=PT9001")

        Assert.Equal("PT9001", Label(html, "divLbl_pId"))
        Assert.Equal("Asha Rao", Label(html, "divLbl_PatientName"))
        Assert.Equal("Dr. Menon", Label(html, "divLbl_DocName"))
        ' The priority and ipop values are joined by a slash with two spaces on each side.
        Assert.Equal("Low  /  OP", Label(html, "divLbl_priority"))
        Assert.Equal("Star Health", Label(html, "divLbl_InsComp"))
        Assert.Equal("MediAssist", Label(html, "divLbl_TpaName"))
        Assert.Equal("Gold Plan", Label(html, "divLbl_PolicyName"))
        Assert.Equal("Individual", Label(html, "divLbl_PolicyType"))
        Assert.Equal("POL-77", Label(html, "divLbl_PolicyNo"))
        Assert.Equal("Cardiology", Label(html, "divLbl_ReqFrom"))
        ' The date arrives already in DD/MM/YYYY form, because the query formats it with to_char.
        Assert.Equal("01/11/2026", Label(html, "divLbl_reqDate"))
        Assert.Equal("Scheme A", Label(html, "divLbl_Scheme"))
    End Sub

    <Fact>
    Public Sub NullFieldsStayBlankAndNullFilesHideTheirLinks()
        Dim html = GetPage("Slno=9002&Pt_No=PT9002")

        Assert.Equal("Ravi Nair", Label(html, "divLbl_PatientName"))
        Assert.Equal("Group", Label(html, "divLbl_PolicyType"))
        ' Here ipop is null, so the separator stays with nothing after it. The raw div is matched
        ' because Label would trim the trailing spaces away.
        Assert.Matches("<div id=""divLbl_priority""[^>]*>High  /  </div>", html)
        For Each id In {"divLbl_InsComp", "divLbl_TpaName", "divLbl_PolicyName", "divLbl_PolicyNo", "divLbl_ReqFrom", "divLbl_reqDate", "divLbl_Scheme"}
            Assert.Equal("", Label(html, id))
        Next
        ' With null file paths, neither link nor the attach element is rendered.
        Assert.DoesNotContain("id=""attach""", html)
        Assert.DoesNotContain("id=""lnk_filename""", html)
        Assert.DoesNotContain("id=""lnk_apprfile""", html)
    End Sub

    <Fact>
    Public Sub FileLinksPointIntoThePatientsFolders()
        Dim html = GetPage("Slno=9001&Pt_No=PT9001")

        Assert.Contains("id=""attach""", html)
        Dim claim = Regex.Match(html, "<a id=""lnk_filename""[^>]*>").Value
        ' The href is the served address, the patient number as a folder, then the stored claim
        ' path. The space in the file name is not encoded.
        Assert.Contains("href=""http://127.0.0.1:8080/PatientDocs/PT9001/ClaimForm/2026/claim form.pdf""", claim)
        Assert.Contains("title=""Attachement : claim form.pdf""", claim)
        Dim approved = Regex.Match(html, "<a id=""lnk_apprfile""[^>]*>").Value
        Assert.Contains("href=""http://127.0.0.1:8080/PatientDocs/PT9001/ProcedureRequest/approved.pdf""", approved)
    End Sub

    <Fact>
    Public Sub GridListsProceduresWithAmountsInTheHospitalsPattern()
        Dim html = GetPage("Slno=9001&Pt_No=PT9001")
        ' Singleline lets .*? cross lines, and being lazy it stops at the grid's own closing tag.
        Dim grid = Regex.Match(html, "<table[^>]*id=""grdProcDetls"".*?</table>", RegexOptions.Singleline).Value

        Assert.Matches("<thead>\s*<tr>\s*<th[^>]*>Sl#</th>", grid)
        ' The tbody is split into rows and each row into its cell texts. The cell pattern has no
        ' Singleline, so a cell must sit on one line.
        Dim rows = Regex.Matches(Regex.Match(grid, "<tbody>.*</tbody>", RegexOptions.Singleline).Value, "<tr>(.*?)</tr>", RegexOptions.Singleline).
            Select(Function(row) Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>").Select(Function(cell) cell.Groups(1).Value).ToArray()).ToArray()

        Assert.Equal(2, rows.Length)
        ' Amounts use the two-place pattern: net = 1 × 1234.50 × (100 − 0) / 100 = 1234.50.
        Assert.Equal({"1", "CPT-A", "P-10", "Surgery", "Angioplasty", "1.00", "1234.50", "0.00", "1234.50", "Approved", "AP-1", "02/11/2026", "Done"}, rows(0))
        ' Only some columns of row 2 are checked. Net = 2 × 100 × (100 − 10) / 100 = 180.00.
        Assert.Equal({"2", "P-20", "2.00", "100.00", "10.00", "180.00", "Pending"}, {rows(1)(0), rows(1)(2), rows(1)(5), rows(1)(6), rows(1)(7), rows(1)(8), rows(1)(9)})
    End Sub

    <Fact>
    Public Sub QueryLogShowsEachEntryWithItsBadgesAndDayHeadings()
        Dim html = GetPage("Slno=9001&Pt_No=PT9001")
        ' The log is everything between the divDetails opening tag and the fixed-position div that
        ' follows it.
        Dim log = Regex.Match(html, "<div id=""divDetails""[^>]*>(.*?)<div style='position:fixed", RegexOptions.Singleline).Groups(1).Value

        Assert.Matches("<td\s+style=' display:none;'\s*> 02/11/2026 <img[^>]*id='btnPrint'>", log)
        ' The first day's date sits in a hidden cell beside the print button, so only the later
        ' day, 03/11/2026, gets a HeadDt heading.
        Assert.Single(Regex.Matches(log, "class='HeadDt'"))
        Assert.Contains("<strong>03/11/2026</strong>", log)
        Assert.Equal(2, Regex.Matches(log, "Ins Desk&nbsp;Asked >").Count)
        ' An asked entry's time has two spaces after the date, while a reply's time at 211 has
        ' one.
        Assert.Contains("<i><strong>02/11/2026  09:05:00 AM</strong></i>", log)
        Assert.Equal(3, Regex.Matches(log, "&nbsp;Replied </strong>").Count)
        Assert.Contains("<i><strong>02/11/2026 03:30:00 PM</strong></i>", log)
        ' Asking-side badges use UserType and reply-side badges use RUserType. Named roles render
        ' as div and External Query as img.
        Assert.Equal(2, Regex.Matches(log, "<div class='UserType' title='Insurance'").Count)
        Assert.Single(Regex.Matches(log, "<img class='UserType' title='External Query'"))
        Assert.Single(Regex.Matches(log, "<div class='RUserType' title='Doctor'"))
        Assert.Single(Regex.Matches(log, "<div class='RUserType' title='Nurse'"))
        Assert.Single(Regex.Matches(log, "<div class='RUserType' title='Insurance'"))
        Assert.Single(Regex.Matches(log, "<img class='RUserType' title='External Query'"))
        Assert.Single(Regex.Matches(log, "tooltip='External Query Submitted'"))
        Assert.Contains(">Kept internal</div>", log)
        Assert.Contains("href='http://127.0.0.1:8080/PatientDocs/PT9001/ProcedureRequest/ask1.pdf'", log)
        Assert.Contains("href='http://127.0.0.1:8080/PatientDocs/PT9001/ProcedureRequest/ext.pdf'", log)
        Assert.Equal(2, Regex.Matches(log, "title='FileAttached'").Count)
        Assert.Contains("class='simple-back-to-top'>Back to Top</a>", log)
    End Sub

    <Fact>
    Public Sub QueryLogWithNoRowsOrSixRowsHasNoBackToTop()
        Dim empty = GetPage("Slno=9002&Pt_No=PT9002")
        ' With no query rows, a single No Data Found row ends the table just before the fixed div.
        Assert.Contains("<tr><td>No Data Found.</td></tr></table><div style='position:fixed", empty)
        Assert.DoesNotContain("Back to Top", empty)

        Dim six = GetPage("Slno=9003&Pt_No=PT9003")
        ' Six asked entries are still too few to produce the Back to Top link.
        Assert.Equal(6, Regex.Matches(six, "Ins Desk&nbsp;Asked >").Count)
        Assert.DoesNotContain("Back to Top", six)
    End Sub

End Class
