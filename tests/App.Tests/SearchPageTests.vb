Imports System.Text.RegularExpressions

''' <summary>Each job of the page, over HTTP against the site as start.sh starts it.</summary>
<Collection("Site")>
Public Class SearchPageTests
    ''' <summary>
    ''' One SiteFixture serves every test of the "Site" collection. xUnit creates it once and
    ''' disposes it after the last test, so the site and its database are shared by all of these
    ''' tests.
    ''' </summary>
    Private ReadOnly _site As SiteFixture

    Public Sub New(ByVal site As SiteFixture)
        _site = site
    End Sub

    ''' <summary>
    ''' Every call starts a new PageSession with its own cookie container, so each test opens a
    ''' session of its own. query is appended as it is, so it must begin with "?".
    ''' </summary>
    Private Function Open(Optional ByVal query As String = "") As PageSession
        Return New PageSession(_site.Url & query)
    End Function

    ''' <summary>
    ''' Turns alternating name and value arguments into a dictionary. A repeated name overwrites the
    ''' earlier value, an odd count throws on the missing value, and no arguments give an empty
    ''' dictionary, which makes PostBack send the form unchanged.
    ''' </summary>
    Private Shared Function Fields(ParamArray pairs() As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            result(pairs(i)) = pairs(i + 1)
        Next
        Return result
    End Function

    Private Shared Function Column(ByVal grid As List(Of List(Of String)), ByVal header As String) As List(Of String)
        ' The header row is grid(0). A missing header gives an index of -1, and the row indexer
        ' then throws instead of returning an empty column.
        Dim index As Integer = grid(0).IndexOf(header)
        Return grid.Skip(1).Select(Function(row) row(index)).ToList()
    End Function

    <Fact>
    Public Sub OpensWithEveryListFilledFromTheDatabase()
        ' %26 decodes to "&", so Module arrives as "Front&Desk", which the title check expects
        ' HTML-encoded as &amp;.
        Dim page As PageSession = Open("?Module=Front%26Desk")
        Assert.Equal(200, CInt(page.Response.StatusCode))
        Assert.Contains(">In Patient Search</div>", page.Html)
        Assert.Matches("<title>In Patient Search\s+Front&amp;Desk</title>", page.Html)
        For Each list As String() In {({"cmbSalutation", "Mr."}), ({"cmbPatientType", "Insured"}), ({"cmbSpeciality", "Cardiology"}),
                ({"cmbDoctor", "ANIL KUMAR"}), ({"cmbRegion", "North"}), ({"cmbOrganization", "Acme Textiles"}),
                ({"CmbNs", "WARD A"}), ({"cmbRefHospital", "District Hospital"}), ({"cmbRefDcotor", "JOSE VARGHESE"})}
            ' The list must start with the blank --Select-- option. The pattern then skips,
            ' lazily, any options with word-character codes until one whose text is the expected
            ' entry.
            Assert.Matches("<select name=""" & list(0) & """[^>]*>\s*<option value="""">--Select--</option>(\s*<option value=""\w+"">[^<]+</option>)*?" &
                "\s*<option value=""\w+"">" & Regex.Escape(list(1)) & "</option>", page.Html)
        Next
        ' The nursing stations of this hospital (H1) only, and the active regions only.
        Assert.DoesNotContain("ANNEX WARD", page.Html)
        Assert.DoesNotContain("Old East", page.Html)
    End Sub

    <Theory>
    <InlineData("Doctor", "Doctor wise Patient List", "Doctor wise in-patient List")>
    <InlineData("NS", "Nursing Station wise patient list", "Nursing Station wise in-patient list")>
    Public Sub OpenedFromDoctorOrNursingStationSearchesTheLastSevenDays(ByVal calFrom As String, ByVal openHeading As String, ByVal searchHeading As String)
        Dim page As PageSession = Open("?CalFrom=" & calFrom)
        Assert.Contains(">" & openHeading & "</div>", page.Html)
        Assert.Equal("on", page.Fields()("ChkCurentIPList"))
        ' Nothing leaves the box out of the post, as a browser does for an unticked box. The next
        ' assertion still expects the response to show it ticked.
        page.Search(Fields("ChkCurentIPList", Nothing))
        Assert.Contains(">" & searchHeading & "</div>", page.Html)
        Assert.Equal("on", page.Fields()("ChkCurentIPList"))
        ' The From date is seven days before today and the To date is today, both in dd/MM/yyyy.
        Assert.Equal(Date.Today.AddDays(-7).ToString("dd/MM/yyyy"), page.Fields()("txtFrmVisit"))
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), page.Fields()("txtToVisit"))
        ' Even with the date range filled in, this search is expected to end with the
        ' at-least-one-criteria warning.
        Assert.Contains("ShowError('Warning','Please enter atleast one criteria');", page.Html)
    End Sub

    <Fact>
    Public Sub SearchShowsTheAdmissionsOfTheDateRangeInTheGrid()
        Dim page As PageSession = Open()
        ' The range includes both end days: the admissions on the From day and on the To day both
        ' appear, in admission-date order.
        page.Search(Fields("txtFrmVisit", "05/11/2026", "txtToVisit", "10/11/2026"))
        Dim grid As List(Of List(Of String)) = page.Grid()
        Assert.Equal({"1", "2"}, Column(grid, "Sl#"))
        Assert.Equal({"MRD0002", "MRD0003"}, Column(grid, "Patient ID"))
        Assert.Equal({"Mrs. LATHA KRISHNAN", "Ms. ANITA JOSEPH"}, Column(grid, "Name"))
        Assert.Equal({"05/11/2026", "10/11/2026"}, Column(grid, "Admitted Date"))
        ' Age counts years up to the admission date, not up to today.
        Assert.Equal({"61", "36"}, Column(grid, "Age"))
        ' The first admission's count runs to today, so its expected value is computed when the
        ' test runs. The second count is a fixed 5.
        Assert.Equal({(Date.Today - New Date(2026, 11, 5)).Days.ToString(), "5"}, Column(grid, "Admitted Days#"))
        Assert.Equal({"Dr. BEENA THOMAS", "Dr. CHRIS MATHEW"}, Column(grid, "Doctor Name"))
        Assert.Equal({"4 PARK STREET,THRISSUR,KERALA", "7 HILL VIEW,KOTTAYAM"}, Column(grid, "Address"))
        Assert.Equal({"WARD A", "ICU"}, Column(grid, "NS"))
        ' A row with no referring hospital shows an empty cell.
        Assert.Equal({"Lakeside Clinic", ""}, Column(grid, "Ref.Hospital"))
        Assert.Contains("$('#SearchListDiv').show();", page.Html)
    End Sub

    ''' <summary>
    ''' Each case sets one criterion and expects exactly these IDs in this order. Lists take option
    ''' codes, boxes take "on", and text boxes take free text, such as a padded lower-case ID.
    ''' </summary>
    <Theory>
    <InlineData("txtPid", " mrd0004 ", "MRD0004")>
    <InlineData("txtPatientName", "mathew", "MRD0010")>
    <InlineData("txtAddress", "kochi", "MRD0001 MRD0005 MRD0008 MRD0010 MRD0012")>
    <InlineData("txtMobileNumber", "000004", "MRD0004")>
    <InlineData("cmbSalutation", "BABY", "MRD0004")>
    <InlineData("cmbPatientType", "STF", "MRD0003")>
    <InlineData("chkPrPtId", "on", "MRD0001 MRD0004 MRD0005 MRD0006 MRD0009 MRD0010 MRD0011 MRD0012")>
    <InlineData("ChkCurentIPList", "on", "MRD0001 MRD0002 MRD0004 MRD0005 MRD0006 MRD0007 MRD0009 MRD0010 MRD0011 MRD0012")>
    <InlineData("cmbSpeciality", "SP02", "MRD0002 MRD0007 MRD0011")>
    <InlineData("cmbOrganization", "O02", "MRD0002 MRD0005 MRD0010")>
    <InlineData("cmbRegion", "R02", "MRD0002 MRD0004 MRD0006 MRD0009 MRD0011")>
    <InlineData("cmbDoctor", "D01", "MRD0001 MRD0005 MRD0010")>
    <InlineData("CmbNs", "NS02", "MRD0003 MRD0004 MRD0009")>
    <InlineData("cmbRefHospital", "RH01", "MRD0001 MRD0004")>
    <InlineData("cmbRefDcotor", "RD02", "MRD0002 MRD0009")>
    Public Sub EachCriterionNarrowsTheSearch(ByVal field As String, ByVal value As String, ByVal patients As String)
        Dim page As PageSession = Open()
        page.Search(Fields(field, value))
        ' The sequences are compared element by element, so the order of the rows counts as well
        ' as which rows appear.
        Assert.Equal(patients.Split(" "c), Column(page.Grid(), "Patient ID"))
    End Sub

    ''' <summary>
    ''' The trailing space in two of the messages is part of the expected text.
    ''' </summary>
    <Theory>
    <InlineData("", "", "", "Please enter atleast one criteria")>
    <InlineData("05/11/2026", "", "", "Please enter a valid to date ")>
    <InlineData("", "10/11/2026", "", "Please enter a valid from date ")>
    <InlineData("10/11/2026", "05/11/2026", "", "From date should be less than to date")>
    <InlineData("", "", "nobody", "No patient found in given criteria")>
    Public Sub SearchWarnsAndShowsNoGrid(ByVal fromDate As String, ByVal toDate As String, ByVal name As String, ByVal warning As String)
        Dim page As PageSession = Open()
        ' All three fields are always posted, empty strings included, so each case sets its whole
        ' input.
        page.Search(Fields("txtFrmVisit", fromDate, "txtToVisit", toDate, "txtPatientName", name))
        Assert.Contains("ShowError('Warning','" & warning & "');", page.Html)
        Assert.DoesNotContain("id=""grdPatients""", page.Html)
    End Sub

    <Fact>
    Public Sub PageTwoGoesOnNumberingFromEleven()
        Dim page As PageSession = Open()
        ' This range holds 12 admissions, two more than the first page shows.
        page.Search(Fields("txtFrmVisit", "01/01/2026", "txtToVisit", "31/12/2026"))
        Assert.Equal(10, page.Grid().Count - 1)
        ' An empty change list reposts the form as it stands. Page$2 is the GridView paging
        ' argument for the second page.
        page.PostBack(Fields(), "grdPatients", "Page$2")
        Dim grid As List(Of List(Of String)) = page.Grid()
        ' The numbering runs on across pages: the first row of page two is 11, not 1.
        Assert.Equal({"11", "12"}, Column(grid, "Sl#"))
        Assert.Equal({"MRD0011", "MRD0012"}, Column(grid, "Patient ID"))
    End Sub

    <Fact>
    Public Sub ClearEmptiesEveryCriterion()
        Dim page As PageSession = Open()
        ' btnClear is sent as __EVENTTARGET, not as a posted button name, after every criterion
        ' has been filled.
        page.PostBack(Fields("txtPid", "MRD0001", "txtPatientName", "RAJESH", "txtFrmVisit", "01/11/2026", "txtToVisit", "30/11/2026",
            "txtMobileNumber", "98", "txtAddress", "KOCHI", "cmbSalutation", "MR", "cmbRegion", "R01", "cmbOrganization", "O01",
            "cmbDoctor", "D01", "cmbPatientType", "GEN", "cmbSpeciality", "SP01", "CmbNs", "NS01", "cmbRefHospital", "RH01",
            "cmbRefDcotor", "RD01", "ChkCurentIPList", "on", "chkPrPtId", "on"), "btnClear")
        Dim form As Dictionary(Of String, String) = page.Fields()
        For Each name As String In {"txtPid", "txtPatientName", "txtFrmVisit", "txtToVisit", "txtMobileNumber", "txtAddress", "cmbSalutation",
                "cmbRegion", "cmbOrganization", "cmbDoctor", "cmbPatientType", "cmbSpeciality", "CmbNs", "cmbRefHospital", "cmbRefDcotor"}
            ' Fields reports the first option of a list when none is selected, so an empty value
            ' here means the blank --Select-- entry.
            Assert.Equal("", form(name))
        Next
        ' Unticked boxes are absent from Fields, just as a browser leaves them out of a post.
        Assert.False(form.ContainsKey("ChkCurentIPList"))
        Assert.False(form.ContainsKey("chkPrPtId"))
    End Sub

    <Fact>
    Public Sub ColumnBoxesShowAndHideGridColumns()
        Dim page As PageSession = Open()
        page.Search(Fields("cmbDoctor", "D01"))
        Assert.Contains("Gender", page.Grid()(0))
        Assert.DoesNotContain("Mobile", page.Grid()(0))
        ' Nothing unticks Gender and "on" ticks Mobile. btnOK then rebuilds the grid for the same
        ' doctor search.
        page.PostBack(Fields("chkPtGender", Nothing, "chkPtMob", "on"), "btnOK")
        Dim grid As List(Of List(Of String)) = page.Grid()
        Assert.DoesNotContain("Gender", grid(0))
        Assert.Equal({"9847000001", "9847000005", "9847000010"}, Column(grid, "Mobile"))
    End Sub

    <Fact>
    Public Sub ExportGivesAnExcelFileOfEveryRow()
        Dim page As PageSession = Open()
        page.Search(Fields("txtFrmVisit", "01/01/2026", "txtToVisit", "31/12/2026"))
        ' The export reposts the searched form, so it covers the same range as the search.
        page.PostBack(Fields(), "btnExportExcel")
        Assert.Equal("application/vnd.ms-excel", page.Response.Content.Headers.ContentType.MediaType)
        Assert.Equal("attachment", page.Response.Content.Headers.ContentDisposition.DispositionType)
        Assert.Equal("AdmittedPatientSearchResult.xls", page.Response.Content.Headers.ContentDisposition.FileName)
        ' Grid still parses the table in the file body. It finds all 12 rows, not just one page of
        ' 10.
        Assert.Equal(12, page.Grid().Count - 1)
        Assert.DoesNotContain("<html", page.Html)
    End Sub

    <Fact>
    Public Sub CaptionsAndLabelsStandBesideTheirControls()
        Dim html As String = Open().Html
        For Each caption As String() In {({"Salutation", "cmbSalutation"}), ({"Address", "txtAddress"}), ({"Nursing Station", "CmbNs"})}
            ' Each caption closes its p element and is followed, whitespace aside, by the control
            ' it names.
            Assert.Matches(caption(0) & "</p>\s*<(select|input) name=""" & caption(1) & """", html)
        Next
        For Each box As String() In {({"ChkCurentIPList", "Current IP List"}), ({"chkPrPtId", "Present Patients"}), ({"chkPid", "Patient ID"}),
                ({"chkPtName", "Name"}), ({"chkPtGender", "Gender"}), ({"chkPtAge", "Age"}), ({"chkIpno", "IP No"}),
                ({"chkPtAdDate", "Admitted Date"}), ({"chkPtDoctor", "Doctor Name"}), ({"chkPtPhone", "Phone"}), ({"chkPtMob", "Mobile"}),
                ({"chkPtDisDate", "Discharge Date"}), ({"chkPtPolicy", "Policy#"}), ({"chkPtEmpId", "Employee ID"}),
                ({"chkPtPcPerio", "Policy Period"}), ({"chkPtOccu", "Occupation"}), ({"chkPtInsu", "Insurance"}), ({"chkPtTpa", "TPA"}),
                ({"chkPtAdmDate", "Admitted Days#"}), ({"chkPtWard", "NS"}), ({"chkReason", "Admission Reason"}), ({"chkPtBed", "Bed"}),
                ({"chkPtType", "Patient Type"}), ({"chkregion", "Region"}), ({"chkSpeciality", "Speciality"}), ({"chkAddress", "Address"}),
                ({"chKOrganization", "Organisation"}), ({"Chkbystanderbed", "Bystander Bed"}), ({"Chkbystanderroom", "Bystander RoomType"}),
                ({"chkRefHospital", "Ref.Hospital"}), ({"chkRefDoctor", "Ref.Doctor"})}
            ' Each box is a self-closed input followed by a label whose for attribute points back
            ' to it and whose text is the expected caption.
            Assert.Matches("<input name=""" & box(0) & """[^>]*/>\s*<label for=""" & box(0) & """>" & Regex.Escape(box(1)) & "</label>", html)
        Next
        Assert.Contains("<div id=""ColumnDiv"" style=""display: none;"">", html)
        Assert.Matches("<div id=""divBtns"">\s*<input type=""submit"" name=""btnPatientSearch""", html)
        For Each script As String In {"function calender()", "function ShowError(title, text)", "function numOnly(e)", "#btnViewColumn", "#btnClose", "#imgViewSearch", "#btnCloseDialog", "#hidHeight"}
            Assert.Contains(script, html)
        Next
    End Sub
End Class
