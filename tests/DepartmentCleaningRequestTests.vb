Imports System.Globalization
Imports System.IO

' Runs against the site that test.sh starts on a fresh database. Each test signs in with its own
' hospital code, so that pending requests of one test do not stop another's, and keeps its requests
' in its own dates.
Public Class DepartmentCleaningRequestTests
    ''' <summary>
    ''' Formats expected dates the way the page shows them, dd/MM/yyyy with "/", whatever the
    ''' machine's culture.
    ''' </summary>
    Private Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture

    Private Shared Function Remark() As String
        ' "T" plus 12 upper-case hex digits of a new GUID: a mark unique enough to pick a test's
        ' own row out of the grid.
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()
    End Function

    <Fact>
    Public Sub OpeningThePageListsTheLastMonthsRequests()
        Dim client As New PageClient("LISTING")
        Dim recent As String = Remark(), older As String = Remark()
        ' One request now and one two months back; the page's default range covers only the last
        ' month, so only the first may appear.
        client.Save("LISTING", DateTime.Now, "HL01", "", recent)
        client.Save("LISTING", DateTime.Now.AddMonths(-2), "HL02", "", older)

        Dim html As String = client.Open()

        ' The default from date is exactly one month back and the to date is today, both in
        ' dd/MM/yyyy form.
        Assert.Equal(DateTime.Now.AddMonths(-1).ToString("dd/MM/yyyy", Invariant), PageClient.FieldValue(html, "txtRequestedDate"))
        Assert.Equal(DateTime.Now.ToString("dd/MM/yyyy", Invariant), PageClient.FieldValue(html, "txtToDate"))
        Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d [AP]M$", PageClient.FieldValue(html, "txtReqDate"))
        Dim row As String = PageClient.GridRows(html).Single(Function(r) r.Contains(recent))
        Assert.Contains("MAIN LOBBY", row)
        ' Checked against the whole response, not only the grid, so the older remark must appear
        ' nowhere.
        Assert.DoesNotContain(older, html)
    End Sub

    <Fact>
    Public Sub OpeningThePageWithoutSignInSendsTheBrowserToSignIn()
        ' No hospital code means no sign-in; redirects are not followed, so the 302 itself is
        ' seen.
        Dim response = New PageClient().Http.GetAsync(PageClient.PagePath).Result

        Assert.Equal(Net.HttpStatusCode.Found, response.StatusCode)
        ' ReturnUrl carries the page's raw URL, percent-encoded with lower-case hex.
        Assert.Equal("/SignIn.aspx?ReturnUrl=%2fHK%2fDepartmentCleaningRequest.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub SearchFiltersByLocationAndDatesAndColoursPriorityAndStatus()
        Dim client As New PageClient("SEARCH")
        Dim pharmacy As String = Remark(), bed As String = Remark(), outside As String = Remark()
        ' Two requests fall inside March, one at 17:00 on its last day; the third falls just after
        ' March, so the March range must leave it out.
        client.Save("SEARCH", New DateTime(2001, 3, 31, 17, 0, 0), "HL03", "", pharmacy)
        client.Save("SEARCH", New DateTime(2001, 3, 10, 9, 0, 0), "", "BD0202", bed, lowPriority:=True)
        client.Save("SEARCH", New DateTime(2001, 4, 1, 9, 0, 0), "HL04", "", outside)
        client.Open()

        ' Location filter "pharm" with a March range leaves only the HL03 request, so a to date of
        ' 31/03 takes in that day's 17:00.
        Dim byLocation As String = client.PostBack("01/03/2001", "31/03/2001", "pharm", "")
        Dim row As String = PageClient.GridRows(byLocation).Single()
        Assert.Contains(pharmacy, row)
        ' High priority and Pending status are both drawn in rgb(167, 5, 5).
        Assert.Matches("style=""[^""]*color:rgb\(167, 5, 5\);"">\s*<span[^>]*lblPriority[^>]*>High<", row)
        Assert.Matches("style=""[^""]*color:rgb\(167, 5, 5\);"">\s*<span[^>]*lblClStatu[^>]*>Pending<", row)
        Assert.Contains("Todatepicker();", byLocation)

        Dim byDates As List(Of String) = PageClient.GridRows(client.PostBack("01/03/2001", "31/03/2001", "", ""))
        Assert.Equal(2, byDates.Count)
        Assert.Contains(pharmacy, byDates(0))
        Assert.Contains(bed, byDates(1))
        ' A bed request shows station and bed number in place of a location.
        Assert.Contains("SURGICAL WARD / SW-102", byDates(1))
        Assert.Matches("style=""[^""]*color:green;"">\s*<span[^>]*lblPriority[^>]*>Low<", byDates(1))

        client.Save("SEARCH", New DateTime(2001, 2, 10, 9, 0, 0), "", "BD9901", Remark())
        ' Bed BD9901's number holds a quote and angle brackets, which the cell shows HTML-encoded;
        ' the February range isolates this one request.
        Assert.Contains(">MEDICAL WARD / O&#39;&lt;B&gt;-1<", PageClient.GridRows(client.PostBack("01/02/2001", "28/02/2001", "", "")).Single())
    End Sub

    <Fact>
    Public Sub SearchWithFromDateAfterToDateWarnsAndWithoutRowsSaysNoDataFound()
        Dim client As New PageClient("WARNINGS")
        client.Open()

        ' A from date after the to date gives a warning instead of a search.
        Dim reversed As String = client.PostBack("02/01/2000", "01/01/2000", "", "")
        Assert.Contains("ShowError('Warning','To Date Should Be Grater Than From Date')", reversed)
        ' 31/02 is no real date, so the from date is rejected as badly formatted.
        Assert.Contains("ShowError('Error','Invalid from date format');", client.PostBack("31/02/2000", "01/03/2000", "", ""))

        Dim empty As String = client.PostBack("01/01/2000", "02/01/2000", "", "")
        Assert.Empty(PageClient.GridRows(empty))
        Assert.Contains("ShowError('Warning','No Data Found ');", empty)
    End Sub

    <Fact>
    Public Sub ThePagerShowsTheSecondPage()
        Dim client As New PageClient("PAGER")
        Dim remarks As String() = {Remark(), Remark(), Remark()}
        client.Save("PAGER", New DateTime(2002, 5, 3), "HL01", "", remarks(0))
        client.Save("PAGER", New DateTime(2002, 5, 2), "HL02", "", remarks(1))
        client.Save("PAGER", New DateTime(2002, 5, 1), "HL03", "", remarks(2))
        client.Open()

        ' hidHeight "2" makes the first page hold two of the three rows.
        Assert.Equal(2, PageClient.GridRows(client.PostBack("01/05/2002", "31/05/2002", "", "2")).Count)
        ' Page$2 is the grid's pager argument for page two, which then holds only the oldest
        ' request.
        Dim secondPage As List(Of String) = PageClient.GridRows(client.PostBack("01/05/2002", "31/05/2002", "", "2", "Page$2"))

        Assert.Contains(remarks(2), secondPage.Single())
    End Sub

    <Fact>
    Public Sub GetSavedStoresARequestAndRefusesAnotherWhileItIsPending()
        Dim client As New PageClient("SAVING")
        Dim location As String = Remark(), bed As String = Remark()

        Assert.Equal("1", client.Save("SAVING", New DateTime(2003, 6, 1, 10, 0, 0), "HL02", "", location)("STATUS"))
        ' Same hospital and same location while the first request is pending: refused with
        ' PENDING.
        Assert.Equal("1", client.Save("SAVING", New DateTime(2003, 6, 1, 11, 0, 0), "HL02", "", Remark())("PENDING"))
        ' The client claims hospital OTHER, but the page takes SAVING from the session, so this is
        ' still refused.
        Assert.Equal("1", client.Save("OTHER", New DateTime(2003, 6, 1, 11, 0, 0), "HL02", "", Remark())("PENDING"))
        ' A client that never signed in is answered STATUS 0.
        Assert.Equal("0", New PageClient().Save("SAVING", New DateTime(2003, 6, 1, 11, 0, 0), "HL01", "", Remark())("STATUS"))
        Assert.Equal("1", client.Save("SAVING", New DateTime(2003, 6, 1, 12, 0, 0), "", "BD0101", bed)("STATUS"))
        Assert.Equal("1", client.Save("SAVING", New DateTime(2003, 6, 1, 13, 0, 0), "", "BD0101", Remark())("PENDING"))
        Dim emptyDate = client.CallMethod("GetSaved", New Dictionary(Of String, String) From {{"rDate", ""}})
        Assert.Equal("0", emptyDate("STATUS"))

        client.Open()
        Dim rows As List(Of String) = PageClient.GridRows(client.PostBack("01/06/2003", "01/06/2003", "", ""))
        ' Only the two accepted requests were stored, and the bed one at 12:00 lists before the
        ' location one at 10:00.
        Assert.Equal(2, rows.Count)
        Assert.Contains(bed, rows(0))
        Assert.Contains(location, rows(1))
        Assert.Contains("OPD WAITING AREA", rows(1))
    End Sub

    <Fact>
    Public Sub LoadAjaxListsTheBedsThatHoldTheTypedText()
        Dim client As New PageClient("BEDS")
        ' Asks LoadAjax for beds, passing the typed text and an optional station code.
        Dim beds As Func(Of String, String, String) =
            Function(filter, nsCode) client.CallMethod("LoadAjax", New Dictionary(Of String, String) From {{"Type", "BedCode"}, {"sFilter", filter}, {"sNsCode", nsCode}})

        Dim all As String = beds("mw-10", "")
        Assert.Equal(3, Regex.Matches(all, "<li>").Count)
        ' The typed text is wrapped in a red span exactly as typed, e.g. "mw-10", and the rest of
        ' the number follows as stored, "1". The link passes number and code to InsertBedDetails.
        Assert.Contains("<a href=""javascript:InsertBedDetails('MW-101','BD0101');""><span style='color:red'>mw-10</span>1</a>", all)

        Dim station As String = beds("-102", "NS02")
        Assert.Equal(1, Regex.Matches(station, "<li>").Count)
        Assert.Contains("InsertBedDetails('SW-102','BD0202')", station)

        Assert.Contains("No Data Found", beds("ZZ", ""))

        Assert.Contains("<a href=""javascript:InsertBedDetails('O\u0027\u003cB\u003e-1','BD9901');"">O<span style='color:red'>&#39;&lt;b&gt;</span>-1</a>", beds("'<b>", ""))
    End Sub

    <Fact>
    Public Sub LoadAjaxListsTheLocationsAndNursingStationsThatHoldTheTypedText()
        Dim client As New PageClient("LOOKUPS")
        Dim lookup As Func(Of String, String, String) =
            Function(type, filter) client.CallMethod("LoadAjax", New Dictionary(Of String, String) From {{"Type", type}, {"sFilter", filter}, {"sNsCode", ""}})

        Dim found As String = lookup("LocationCode", "lob")
        Assert.Equal(1, Regex.Matches(found, "<li>").Count)
        ' The match may sit mid-name: "lob" is highlighted between "MAIN " and "BY".
        Assert.Contains("<a href=""javascript:InsertLocationDetails('MAIN LOBBY','HL01');"">MAIN <span style='color:red'>lob</span>BY</a>", found)
        Assert.Contains("No Data Found", lookup("LocationCode", "ZZ"))

        Dim stations As String = lookup("NursingStationCode", "surg")
        Assert.Equal(1, Regex.Matches(stations, "<li>").Count)
        Assert.Contains("<a href=""javascript:InsertNursingStationDetails('SURGICAL WARD','NS02');""><span style='color:red'>surg</span>ICAL WARD</a>", stations)
        Assert.Contains("No Data Found", lookup("NursingStationCode", "ZZ"))
    End Sub

    <Fact>
    Public Sub AFailingPageMethodIsLoggedAndAnsweredWithZero()
        Dim client As New PageClient("FAILURES")
        Dim log As String = Path.Combine(RepositoryRoot(), "src", "App_Data", "HouseKeeping.log")
        ' Records the log length before the test, so only the lines this test writes are read.
        Dim before As Long = If(File.Exists(log), New FileInfo(log).Length, 0)

        ' An unknown location code fails in the database; the page answers STATUS 0 and logs the
        ' database's error code.
        Assert.Equal("0", client.Save("FAILURES", DateTime.Now, "NO-SUCH", "", Remark())("STATUS"))
        ' The call sends no sNsCode; the test expects the method to fail, answer "0" and log it.
        Assert.Equal("0", client.CallMethod("LoadAjax", New Dictionary(Of String, String) From {{"Type", "BedCode"}, {"sFilter", "MW"}}))

        Dim written As String = File.ReadAllText(log).Substring(CInt(before))
        Assert.Contains("Method : GetSaved , Exception: 23503", written)
        Assert.Contains("Method : LoadAjax , Exception: ", written)
        Assert.Contains("Exception Path : /HK/DepartmentCleaningRequest.aspx/LoadAjax", written)
    End Sub

    Private Shared Function RepositoryRoot() As String
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test binaries to the folder holding test.sh; if no folder holds it,
        ' folder turns Nothing past the root and this check throws.
        Do Until File.Exists(Path.Combine(folder.FullName, "test.sh"))
            folder = folder.Parent
        Loop
        Return folder.FullName
    End Function
End Class
