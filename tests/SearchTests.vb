Imports System.IO
Imports Xunit

''' <summary>The search's jobs: the grid, its filters, reopening a request, issue and closing the search.</summary>
Public Class SearchTests
    ''' <summary>
    ''' Each test gets a fresh instance, so the constructor reloads the same three requests before
    ''' every test, and the expected counts below come from these rows.
    ''' </summary>
    Public Sub New()
        Db.Reset()
        ' Detail rows start with their header's serial; request 1 has three lines over departments
        ' D02, D02, D03, employees E004, E005, E007, items U01, U01, U05 and quantities 2, 1, 3.
        Db.Execute("INSERT INTO LL_UNIFORM_REQUEST_HDR (URN_SERIAL, URD_REFDATE, URC_REQUESTED_BY_TYPE, URC_REQUESTED_BY, URC_REMARKS, URD_ENTRYDATE, URC_USERCODE) VALUES " &
                   "(1, '2026-12-01', 'HR', 'E001', 'first', '2026-12-02 09:30', 'X'), (2, '2026-12-05', 'HOD', 'E003', NULL, '2026-12-06 10:00', 'X'), " &
                   "(3, '2026-12-05', 'HR', 'E002', NULL, '2026-12-06 11:00', 'X');" &
                   "INSERT INTO LL_UNIFORM_REQUEST_DTL VALUES (1, 1, 'D02', 'E004', 'U01', 2), (1, 2, 'D02', 'E005', 'U01', 1), (1, 3, 'D03', 'E007', 'U05', 3), " &
                   "(2, 1, 'D99', 'E003', 'U02', 4), (3, 1, 'D05', 'E011', 'U03', 1)")
    End Sub

    ''' <summary>
    ''' A new Site signs in with its own cookies, opens the page and fires cmdSearch as a script
    ''' postback, so every test starts from the search grid.
    ''' </summary>
    Private Shared Function Search() As Site
        Return New Site().Open().PostBackFrom("cmdSearch")
    End Function

    Private Shared Function DocNos(ByVal site As Site) As List(Of String)
        ' The first cell of a grid row is the request number.
        Return site.GridRows().Select(Function(r) r.Split(" | ")(0)).ToList()
    End Function

    <Fact>
    Public Sub SearchListsEveryRequestNewestFirstWithTheRequestersNames()
        Dim site As Site = Search()
        ' For request 1 the cells read 2 departments, 3 employees, 2 items and quantity 6,
        ' matching its three detail lines; requests 2 and 3 share a reference date, and 3, entered
        ' an hour later, comes first.
        Assert.Equal({"3 | HR | Rahul Nair | 1 | 1 | 1 | 1 | 05/12/2026 | 06/12/2026", "2 | HOD | Maria Fernandes | 1 | 1 | 1 | 4 | 05/12/2026 | 06/12/2026",
                      "1 | HR | Anita Menon | 2 | 3 | 2 | 6 | 01/12/2026 | 02/12/2026"}, site.GridRows())
        ' Null means the entry row is not on the page while the grid shows.
        Assert.Null(site.Attribute("DataEntryRow_1", "id"))
        Assert.Equal("HR Name", site.Attribute("txtHRHODSearch", "placeholder"))
    End Sub

    <Fact>
    Public Sub FilterAppliesEachFilterThatIsGiven()
        ' Each tuple holds the field, its value, the radio button the NSD group sends and the
        ' expected numbers; "NAI" under HR finds Rahul Nair whatever the case, while "nai" under
        ' HOD finds nothing, since the only HOD requester is Maria Fernandes.
        For Each c In {("txtDateSearch", "05/12/2026", "RDBhrSearch", {"3", "2"}), ("TXTdateEntrySearch", "02/12/2026", "RDBhrSearch", {"1"}),
                       ("txtHRHODSearch", "NAI", "RDBhrSearch", {"3"}), ("txtHRHODSearch", "nai", "RDBhodSearch", Array.Empty(Of String)()),
                       ("txtHRHODSearch", "maria", "RDBhodSearch", {"2"}), ("txtdocSearchNo", "2", "RDBhrSearch", {"2"})}
            ' Starting each case from a new search keeps one case's filter out of the next.
            Dim site As Site = Search().SetField(c.Item1, c.Item2).SetField("NSD", c.Item3).Click("btnSearch")
            Assert.Equal(c.Item4, DocNos(site))
        Next
    End Sub

    <Fact>
    Public Sub FilterReportsAnInvalidDateAndLogsIt()
        Dim log As String = Path.Combine(Db.WebRoot, "App_Data", "Log", "ErrorLog_" & Date.Now.ToString("yyyyMMdd") & ".txt")
        ' Splitting on the message gives one more piece than it has occurrences, so a missing log
        ' counts as 1; after one more logged failure the count must be exactly one higher.
        Dim before As Integer = If(File.Exists(log), File.ReadAllText(log).Split("Method : fillGrid , Exception: Invalid Transaction Date").Length, 1)
        ' 31/02/2026 is not a real date.
        Dim site As Site = Search().SetField("TXTdateEntrySearch", "31/02/2026").Click("btnSearch")
        Assert.Equal({"Error: Invalid Transaction Date"}, site.Messages())
        Assert.Equal(before + 1, File.ReadAllText(log).Split("Method : fillGrid , Exception: Invalid Transaction Date").Length)
    End Sub

    <Fact>
    Public Sub SearchSwitchesBetweenHRAndHOD()
        Dim site As Site = Search().SetField("NSD", "RDBhodSearch").PostBackFrom("RDBhodSearch")
        Assert.Equal("HOD Name", site.Attribute("txtHRHODSearch", "placeholder"))
        site.SetField("NSD", "RDBhrSearch").PostBackFrom("RDBhrSearch")
        Assert.Equal("HR Name", site.Attribute("txtHRHODSearch", "placeholder"))

        ' Closing and reopening the search after picking HOD brings HR back as checked; the empty
        ' string means the HOD button exists without a checked attribute.
        site.SetField("NSD", "RDBhodSearch").PostBackFrom("RDBhodSearch").Click("btnClose").PostBackFrom("cmdSearch")
        Assert.Equal({"checked", "", "HR Name"}, {site.Attribute("RDBhrSearch", "checked"), site.Attribute("RDBhodSearch", "checked"),
                                                  site.Attribute("txtHRHODSearch", "placeholder")})
    End Sub

    <Fact>
    Public Sub CloseSearchBringsBackTheEntryRows()
        Dim site As Site = Search().Click("btnClose")
        Assert.NotNull(site.Attribute("DataEntryRow_1", "id"))
        Assert.Null(site.Attribute("SearchROW", "id"))
        ' Clicking Close also restores the repeater's entry row under this prefix.
        Assert.Equal("rptItemSelection$ctl01$", site.FooterPrefix())
    End Sub

    <Fact>
    Public Sub EditItemOpensTheRequestWithItsBaseFieldsLocked()
        Dim site As Site = Search()
        ' Edit is an image button, so the click is posted as its .x and .y coordinates.
        site.ClickImage(site.GridButton(1, "imgEdit"))
        Assert.Equal({"01/12/2026", "1", "Anita Menon", "E001", "first"},
                     {"txtDate", "TXTdocNo", "txtHRHOD", "txtHRHODHideList", "txtRemarks"}.Select(Function(f) site.Field(f)))
        Assert.Equal("checked", site.Attribute("RDBHR", "checked"))
        Assert.Equal({"Housekeeping D02 | Joseph Thomas E004 | Shirt U01 | 2", "Housekeeping D02 | Priya Das E005 | Shirt U01 | 1",
                      "Front Office D03 | Fatima Khan E007 | Cap U05 | 3"}, site.Rows())
        ' The base fields are locked by script in the page, not by a disabled attribute, so the
        ' test looks for the script text.
        Assert.Contains("$('#txtDate').attr('disabled', 'disabled');", site.Html)
        Assert.Contains("$('#txtHRHOD').attr('disabled', 'disabled');", site.Html)
    End Sub

    <Fact>
    Public Sub DoctrNoOpensTheRequest()
        Dim site As Site = New Site().Open("?DoctrNo=2")
        Assert.Equal({"05/12/2026", "2", "Maria Fernandes", "E003"}, {"txtDate", "TXTdocNo", "txtHRHOD", "txtHRHODHideList"}.Select(Function(f) site.Field(f)))
        Assert.Equal({"checked", "HOD Name"}, {site.Attribute("RDBHOD", "checked"), site.Text("LBLhrHod")})
        ' Department D99 shows an empty name before its code.
        Assert.Equal({" D99 | Maria Fernandes E003 | Trouser U02 | 4"}, site.Rows())
    End Sub

    <Fact>
    Public Sub IssueSendsTheBrowserToTheIssueScreen()
        Dim site As Site = Search()
        site.Click(site.GridButton(2, "btnIssue"))
        ' Redirects are not followed, so the target is read from Location and must end with the
        ' request number.
        Assert.Matches("/Laundry/UnifromIssue\.aspx\?.*&DocNo=2$", site.Location)
    End Sub
End Class
