Imports System.Text.RegularExpressions
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The request's jobs: open, requester, name lookups, item rows, save, cancel, close and the shortcuts.</summary>
Public Class RequestTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test: Db.Reset deletes
    ''' all requests, and with parallel runs turned off for the assembly, no test sees another's
    ''' rows.
    ''' </summary>
    Public Sub New()
        Db.Reset()
    End Sub

    ''' <summary>A new request with its date and requester (Anita Menon, HR) filled in.</summary>
    Private Shared Function NewRequest() As Site
        ' The requester is set twice, as the name in txtHRHOD and as the code E001 in
        ' txtHRHODHideList; the save test at 587 shows E001 is what gets stored as
        ' URC_REQUESTED_BY.
        Return New Site().Open().SetField("txtDate", "10/12/2026").SetField("txtHRHOD", "Anita Menon") _
            .SetField("txtHRHODActiveList", "Anita Menon").SetField("txtHRHODHideList", "E001")
    End Function

    Private Shared Function AddRow(ByVal site As Site, ByVal emp As String, ByVal empCode As String, ByVal item As String,
                                   ByVal itemCode As String, ByVal qty As String) As Site
        ' Every row is for department Housekeeping (D02). FooterPrefix is read at each call rather
        ' than once, because the rows are added between calls.
        Return site.Entry("Housekeeping", "D02", emp, empCode, item, itemCode, qty).ClickImage(site.FooterPrefix() & "imgAdd")
    End Function

    <Fact>
    Public Sub OpenShowsTheEntryFormOnlyAfterSignIn()
        ' A fresh request starts with HR selected, the HR label and placeholder, no item rows, and
        ' the footer entry row under rptItemSelection$ctl01$.
        Dim site As Site = New Site().Open()
        Assert.Equal("checked", site.Attribute("RDBHR", "checked"))
        Assert.Equal("HR Name", site.Text("LBLhrHod"))
        Assert.Equal("HR Name", site.Attribute("txtHRHOD", "placeholder"))
        Assert.Empty(site.Rows())
        Assert.Equal("rptItemSelection$ctl01$", site.FooterPrefix())
        ' tdDoc is absent from a new request, so the attribute lookup finds nothing.
        Assert.Null(site.Attribute("tdDoc", "id"))

        ' Without sign-in, GenFunction.CheckSession finds no Session("UserCode") and redirects to
        ' the sign-in page.
        Assert.EndsWith("/Login.aspx", New Site(signIn:=False).Open().Location)
    End Sub

    <Fact>
    Public Sub AltKeysPressTheButtonsTheyName()
        Dim site As Site = New Site().Open()
        ' These are the page script's key-code tables: 83, 76, 82 and 79 are the codes of S, L, R
        ' and O. Where a key names two ids, only the second is checked to exist below.
        Assert.Contains("83: ['cmdSave'] }[e.which]", site.Html)
        For Each key In {"76: ['cmdCancel']", "82: ['btnSearch', 'cmdSearch']", "79: ['btnClose', 'cmdClose']"}
            Assert.Contains(key, site.Html)
        Next
        Assert.All({"cmdSave", "cmdCancel", "cmdSearch", "cmdClose"}, Sub(id) Assert.NotNull(site.Attribute(id, "id")))
    End Sub

    <Fact>
    Public Sub RequesterSwitchesBetweenHRAndHOD()
        ' Posting back from RDBHOD switches both the label and the placeholder to HOD; the second
        ' half checks that the switch back to HR works too.
        Dim site As Site = New Site().Open().SetField("HRHOD", "RDBHOD").PostBackFrom("RDBHOD")
        Assert.Equal("HOD Name", site.Text("LBLhrHod"))
        Assert.Equal("HOD Name", site.Attribute("txtHRHOD", "placeholder"))

        site.SetField("HRHOD", "RDBHR").PostBackFrom("RDBHR")
        Assert.Equal("HR Name", site.Text("LBLhrHod"))
        Assert.Equal("HR Name", site.Attribute("txtHRHOD", "placeholder"))
    End Sub

    <Fact>
    Public Sub LookupsListTheMatchingNamesWithTheirCodes()
        Dim site As New Site()
        ' LaundryBLL.GetLookupList wraps the term as %term% for ILIKE, so "a" matches any name
        ' with an a in any case, within the HR-flagged employees, ordered by name and capped at
        ' 20.
        Assert.Equal("[{""label"":""Anita Menon"",""value"":""E001""},{""label"":""Rahul Nair"",""value"":""E002""}]", site.Lookup("?list=HR&term=a"))
        Assert.Equal("[{""label"":""Maria Fernandes"",""value"":""E003""},{""label"":""Vinod Kumar"",""value"":""E010""}]", site.Lookup("?list=HOD&term=MA"))
        ' An empty term becomes "%%", which matches every employee of department D02.
        Assert.Equal("[{""label"":""Joseph Thomas"",""value"":""E004""},{""label"":""Maria Fernandes"",""value"":""E003""},{""label"":""Priya Das"",""value"":""E005""}]",
                     site.Lookup("?list=EMP&dept=D02&term="))
        Assert.Equal("[{""label"":""Housekeeping"",""value"":""D02""}]", site.Lookup("?list=DEPT&term=house"))
        Assert.Equal("[{""label"":""Chef Coat"",""value"":""U04""}]", site.Lookup("?list=ITEM&term=coat"))
    End Sub

    <Fact>
    Public Sub AddRowShowsTheNamesAndKeepsTheCodes()
        Dim site As Site = AddRow(New Site().Open(), "Joseph Thomas", "E004", "Shirt", "U01", "2")
        Assert.Empty(site.Messages())
        Assert.Equal({"Housekeeping D02 | Joseph Thomas E004 | Shirt U01 | 2"}, site.Rows())
        ' A successful Add empties the entry row's boxes for the next item.
        Assert.Equal("", site.Field(site.FooterPrefix() & "txtDEPT"))
    End Sub

    <Fact>
    Public Sub AddRowWarnsOfWhatIsMissingOrRepeated()
        Dim site As Site = New Site().Open()
        For Each c In {("", "", "", "", "Department Name cannot be blank"), ("Housekeeping", "", "", "", "Employee Name cannot be blank"),
                       ("Housekeeping", "Priya Das", "", "", "Item Name cannot be blank"),
                       ("Housekeeping", "Priya Das", "Cap", "", "Item Quantity cannot be blank"),
                       ("Housekeeping", "Priya Das", "Cap", "0", "Quantity should not be zero")}
            ' Only one box is left blank or zero each time. The codes stay filled, so each warning
            ' is about the name or quantity box, checked in the order shown.
            site.Entry(c.Item1, "D02", c.Item2, "E005", c.Item3, "U05", c.Item4).ClickImage(site.FooterPrefix() & "imgAdd")
            Assert.Equal({"Warning: " & c.Item5}, site.Messages())
            Assert.Empty(site.Rows())
        Next
        AddRow(site, "Priya Das", "E005", "Cap", "U05", "1")
        ' The same employee and item a second time is refused, and the first row keeps its
        ' quantity 1.
        AddRow(site, "Priya Das", "E005", "Cap", "U05", "4")
        Assert.Equal({"Warning: Item already added"}, site.Messages())
        Assert.Equal({"Housekeeping D02 | Priya Das E005 | Cap U05 | 1"}, site.Rows())
    End Sub

    <Fact>
    Public Sub EditRowLoadsTheRowAndAddRowChangesItInPlace()
        Dim site As Site = AddRow(AddRow(New Site().Open(), "Joseph Thomas", "E004", "Shirt", "U01", "2"), "Priya Das", "E005", "Cap", "U05", "1")
        site.ClickImage("rptItemSelection$ctl01$imgEdit")
        Dim footer As String = site.FooterPrefix()
        ' Edit copies row 1 into the entry row. hidFootItemSlno holds 1, the serial of the row
        ' being edited, so the next Add replaces that row instead of appending.
        Assert.Equal({"Housekeeping", "D02", "Joseph Thomas", "E004", "Shirt", "U01", "2", "1"},
                     {"txtDEPT", "txtDEPThideList", "txtEMP", "txtEMPhideList", "txtITEMS", "txtITEMhideList", "txtQTY", "hidFootItemSlno"}.Select(Function(f) site.Field(footer & f)))

        site.SetField(footer & "txtQTY", "5").ClickImage(footer & "imgAdd")
        Assert.Equal({"Housekeeping D02 | Joseph Thomas E004 | Shirt U01 | 5", "Housekeeping D02 | Priya Das E005 | Cap U05 | 1"}, site.Rows())

        ' Edit, then Clear (its script empties the boxes): the next item is added, not written over the edited row.
        AddRow(site.ClickImage("rptItemSelection$ctl01$imgEdit").ClickImage(footer & "imgClear"), "Priya Das", "E005", "Apron", "U03", "2")
        Assert.Equal({"Housekeeping D02 | Joseph Thomas E004 | Shirt U01 | 5", "Housekeeping D02 | Priya Das E005 | Cap U05 | 1",
                      "Housekeeping D02 | Priya Das E005 | Apron U03 | 2"}, site.Rows())
    End Sub

    <Fact>
    Public Sub DeleteRowDropsAnUnsavedRowAndSaveRemovesASavedOne()
        Dim site As Site = AddRow(AddRow(New Site().Open(), "Joseph Thomas", "E004", "Shirt", "U01", "2"), "Priya Das", "E005", "Cap", "U05", "1")
        ' Deleting an unsaved row removes it from the list, and the remaining row is renumbered to
        ' serial 1.
        site.ClickImage("rptItemSelection$ctl01$imgDelete")
        Assert.Equal({"Housekeeping D02 | Priya Das E005 | Cap U05 | 1"}, site.Rows())
        Assert.Equal("1", site.Field("rptItemSelection$ctl01$hidSLno"))

        ' Seeds saved request 1 with two rows, serials 1 and 2.
        Db.Execute("INSERT INTO LL_UNIFORM_REQUEST_HDR (URN_SERIAL, URD_REFDATE, URC_REQUESTED_BY_TYPE, URC_REQUESTED_BY, URC_USERCODE) " &
                   "VALUES (1, '2026-12-01', 'HR', 'E001', 'X'); INSERT INTO LL_UNIFORM_REQUEST_DTL VALUES (1, 1, 'D02', 'E004', 'U01', 2), (1, 2, 'D02', 'E005', 'U05', 1)")
        site = New Site().Open("?DoctrNo=1").ClickImage("rptItemSelection$ctl01$imgDelete")
        Assert.Equal({"Housekeeping D02 | Priya Das E005 | Cap U05 | 1"}, site.Rows())
        ' Deleting a saved row only marks it; the database still holds both rows until Save.
        Assert.Equal(2, Db.Rows("SELECT * FROM LL_UNIFORM_REQUEST_DTL").Count)
        site.Click("cmdSave")
        Assert.Equal({"Info: Data Saved Successfully"}, site.Messages())
        ' Save deletes all detail rows and inserts back those not marked RemoveMode, each under
        ' its own serial, so the surviving row keeps serial 2 and is not renumbered.
        Assert.Equal({"2 | D02 | E005 | U05 | 1"}, Db.Rows("SELECT UDN_SLNO, UDC_DEPT_CODE, UDC_EMP_CODE, UDC_ITEM_CODE, UDN_QTY FROM LL_UNIFORM_REQUEST_DTL"))
    End Sub

    <Fact>
    Public Sub ClearRowEmptiesTheEntryRowsBoxes()
        Dim site As Site = New Site().Open()
        site.Entry("Housekeeping", "D02", "Priya Das", "E005", "Cap", "U05", "3").ClickImage(site.FooterPrefix() & "imgClear")
        Dim cleared As List(Of String) = Regex.Matches(site.Html, "\$\('#(\w+)'\)\.val\(''\)").Select(Function(m) m.Groups(1).Value).ToList()
        ' Clear emits one val('') script per box. Each id is the control's UniqueID with $
        ' replaced by _, which is the ClientID. The next line checks that each id exists in the
        ' page.
        Assert.Equal({"txtDEPT", "txtEMP", "txtITEMS", "txtQTY"}.Select(Function(f) (site.FooterPrefix() & f).Replace("$", "_")), cleared)
        Assert.All(cleared, Sub(id) Assert.NotNull(site.Attribute(id, "id")))
    End Sub

    <Fact>
    Public Sub SaveWarnsOfAMissingDateRequesterOrItems()
        ' An empty form gets all three warnings from a single save, and nothing is stored.
        Dim site As Site = New Site().Open().Click("cmdSave")
        Assert.Equal({"Warning: Issue/Receipt Date cannot be blank", "Warning: HR/HOD(Requisitioner) name cannot be blank",
                      "Warning: Cannot be proceed since items not included"}, site.Messages())
        Assert.Empty(Db.Rows("SELECT * FROM LL_UNIFORM_REQUEST_HDR"))

        ' An entry row that Add refuses stops the save.
        site = AddRow(NewRequest(), "Joseph Thomas", "E004", "Shirt", "U01", "2").Entry("Housekeeping", "D02", "Priya Das", "E005", "Cap", "U05", "0").Click("cmdSave")
        ' A filled entry row that Add would refuse blocks the whole save, even though one valid
        ' row is already listed.
        Assert.Equal({"Warning: Quantity should not be zero"}, site.Messages())
        Assert.Empty(Db.Rows("SELECT * FROM LL_UNIFORM_REQUEST_HDR"))
    End Sub

    <Fact>
    Public Sub SaveStoresANewRequestWithItsPendingRowAndClearsTheForm()
        ' The apostrophe is stored as typed: the page doubles quotes and SaveLLuniformRequestHRHOD
        ' halves them again.
        Dim site As Site = AddRow(NewRequest().SetField("txtRemarks", "Don't wait"), "Joseph Thomas", "E004", "Shirt", "U01", "2")
        site.Entry("Housekeeping", "D02", "Priya Das", "E005", "Cap", "U05", "3").Click("cmdSave")
        Assert.Equal({"Info: Data Saved Successfully"}, site.Messages())
        ' Serial 1 is MAX(URN_SERIAL) + 1 over the empty table left by Reset. TESTER is the
        ' signed-in user code, and URB_ISSUED is False. The pending entry row from 585 was saved
        ' as row 2.
        Assert.Equal({"1 | 1 | 10/12/2026 | HR | E001 | Don't wait | TESTER | False"},
                     Db.Rows("SELECT URN_SERIAL, URN_REFNO, TO_CHAR(URD_REFDATE, 'DD/MM/YYYY'), URC_REQUESTED_BY_TYPE, URC_REQUESTED_BY, URC_REMARKS, URC_USERCODE, URB_ISSUED FROM LL_UNIFORM_REQUEST_HDR"))
        Assert.Equal({"1 | 1 | D02 | E004 | U01 | 2", "1 | 2 | D02 | E005 | U05 | 3"},
                     Db.Rows("SELECT * FROM LL_UNIFORM_REQUEST_DTL ORDER BY UDN_SLNO"))
        Assert.Empty(site.Rows())
        Assert.Equal({"", "", "checked"}, {site.Field("txtDate"), site.Field("txtRemarks"), site.Attribute("RDBHR", "checked")})

        AddRow(site.SetField("txtDate", "11/12/2026").SetField("txtHRHOD", "Rahul Nair").SetField("txtHRHODHideList", "E002"),
               "Priya Das", "E005", "Apron", "U03", "1").Click("cmdSave")
        ' The second save on the cleared form gets serial 2, one past the stored maximum.
        Assert.Equal({"1 | E001", "2 | E002"}, Db.Rows("SELECT URN_SERIAL, URC_REQUESTED_BY FROM LL_UNIFORM_REQUEST_HDR ORDER BY 1"))
    End Sub

    <Fact>
    Public Sub SaveUpdatesAnOpenedRequestUnlessItIsIssued()
        Db.Execute("INSERT INTO LL_UNIFORM_REQUEST_HDR (URN_SERIAL, URD_REFDATE, URC_REQUESTED_BY_TYPE, URC_REQUESTED_BY, URC_REMARKS, URC_USERCODE) " &
                   "VALUES (1, '2026-12-01', 'HOD', 'E003', 'old', 'X'); INSERT INTO LL_UNIFORM_REQUEST_DTL VALUES (1, 1, 'D02', 'E004', 'U01', 2)")
        Dim site As Site = AddRow(New Site().Open("?DoctrNo=1").SetField("txtRemarks", "new"), "Priya Das", "E005", "Cap", "U05", "3").Click("cmdSave")
        Assert.Equal({"Info: Data Saved Successfully"}, site.Messages())
        ' The opened request is updated in place: the remarks and user code change, while the
        ' date, type and requester keep their loaded values.
        Assert.Equal({"1 | 01/12/2026 | HOD | E003 | new | TESTER"},
                     Db.Rows("SELECT URN_SERIAL, TO_CHAR(URD_REFDATE, 'DD/MM/YYYY'), URC_REQUESTED_BY_TYPE, URC_REQUESTED_BY, URC_REMARKS, URC_USERCODE FROM LL_UNIFORM_REQUEST_HDR"))
        Assert.Equal({"1 | 1 | D02 | E004 | U01 | 2", "1 | 2 | D02 | E005 | U05 | 3"}, Db.Rows("SELECT * FROM LL_UNIFORM_REQUEST_DTL ORDER BY UDN_SLNO"))

        Db.Execute("UPDATE LL_UNIFORM_REQUEST_HDR SET URB_ISSUED = true")
        site = AddRow(New Site().Open("?DoctrNo=1").SetField("txtRemarks", "newer"), "Joseph Thomas", "E004", "Cap", "U05", "1").Click("cmdSave")
        ' Once URB_ISSUED is true, Save returns "Item Issued" before committing. The transaction
        ' is disposed without a commit, so the remarks stay "new" and there are still two rows.
        Assert.Equal({"Error: Item Already Issued. Modification not possible"}, site.Messages())
        Assert.Equal({"new | 2"}, Db.Rows("SELECT URC_REMARKS, (SELECT COUNT(*) FROM LL_UNIFORM_REQUEST_DTL) FROM LL_UNIFORM_REQUEST_HDR"))
    End Sub

    <Fact>
    Public Sub CancelClearsTheForm()
        Dim site As Site = NewRequest().SetField("txtRemarks", "to go").SetField("HRHOD", "RDBHOD").PostBackFrom("RDBHOD")
        AddRow(site, "Joseph Thomas", "E004", "Shirt", "U01", "2").PostBackFrom("cmdCancel")
        Assert.Empty(site.Rows())
        ' Cancel resets the form to HR: RDBHR is checked, RDBHOD is not, the label reads HR Name,
        ' the fields are empty, and the focus script is emitted.
        Assert.Equal({"checked", "", "HR Name"}, {site.Attribute("RDBHR", "checked"), site.Attribute("RDBHOD", "checked"), site.Text("LBLhrHod")})
        Assert.Equal({"", "", ""}, {site.Field("txtDate"), site.Field("txtHRHOD"), site.Field("txtRemarks")})
        Assert.Contains("forFocusingCursor();", site.Html)
    End Sub

    <Fact>
    Public Sub CloseClosesTheCallingPagesDialog()
        ' The page is opened in an iframe inside #CallingPageDiv, as StartPageStandIn does, so
        ' Close closes the parent window's dialog.
        Assert.Contains("window.parent.$('#CallingPageDiv').dialog('close');", New Site().Open().PostBackFrom("cmdClose").Html)
    End Sub
End Class
