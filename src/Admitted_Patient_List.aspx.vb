Imports System.Data
Imports System.Web
Imports System.Globalization
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.IO
Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Services

Partial Public Class FrontDesk_Admitted_Patient_List
    Inherits System.Web.UI.Page
    Implements IRequiresSessionState

    ''' <summary>
    ''' Shared helper for the handlers below: it queues client script such as the calendar setup,
    ''' the ShowError popups and the showing or hiding of page divs, and it writes the log file. A
    ''' new page object is built for each request, so each request gets its own instance.
    ''' </summary>
    Dim _grenscript As New GenFunction

    ''' <summary>
    ''' The search is refused unless at least one criterion is set. When it is refused, the heading
    ''' and defaults are set again from the CalFrom query value and a warning is shown. Otherwise
    ''' the grid goes back to its first page and AdmittedPatientSearch does the query and binding.
    ''' </summary>
    Protected Sub btnPatientSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPatientSearch.Click
        '--------------------------------------------------------------------------------------------
        'Procedure Name : btnPatientSearch_Click
        'Created Date   : 10/FEB/2016
        'Second Created Date : 09-NOV-2017
        'Purpose        : patient search based on the input parameters
        '--------------------------------------------------------------------------------------------
        _grenscript.RunScript(Me, "calender()", True)
        ' Every text box and dropdown value and both status checkboxes are tested. Because the
        ' checkboxes count as criteria, ticking only the current in-patient box is enough to let
        ' the search run.
        If txtFrmVisit.Value = "" And txtAddress.Value = "" And txtMobileNumber.Value = "" And txtPatientName.Value = "" And txtPid.Value = "" And txtToVisit.Value = "" And cmbDoctor.Value = "" And cmbOrganization.Value = "" And cmbPatientType.Value = "" And cmbRegion.Value = "" And cmbSalutation.Value = "" And cmbSpeciality.Value = "" And chkPrPtId.Checked = False And CmbNs.Value = "" And ChkCurentIPList.Checked = False And cmbRefHospital.Value = "" And cmbRefDcotor.Value = "" Then
            ' The CalFrom query value picks the entry mode. This branch repeats the defaults from
            ' Page_Load because this handler returns before any search is made.
            If Not IsNothing(Request("CalFrom")) Then
                If Request("CalFrom") = "Doctor" Then
                    DivPageHead.InnerText = "Doctor wise in-patient List"
                    cmbDoctor.Focus()
                    ChkCurentIPList.Checked = True
                    ' The range becomes seven days before today through today. It is written as
                    ' dd/MM/yyyy, the same pattern AdmittedPatientSearch uses to parse it back, so
                    ' the prefilled dates pass its validation on the next search.
                    txtFrmVisit.Value = Date.Now.AddDays(-7).ToString("dd/MM/yyyy")
                    txtToVisit.Value = Date.Now.ToString("dd/MM/yyyy")
                ElseIf Request("CalFrom") = "NS" Then
                    DivPageHead.InnerText = "Nursing Station wise in-patient list"
                    CmbNs.Focus()
                    ChkCurentIPList.Checked = True
                    txtFrmVisit.Value = Date.Now.AddDays(-7).ToString("dd/MM/yyyy")
                    txtToVisit.Value = Date.Now.ToString("dd/MM/yyyy")
                End If
            Else
                DivPageHead.InnerText = "In-Patient Search"
                txtPid.Focus()
            End If

            ' The warning is queued after the defaults are filled, so the user sees the prefilled
            ' form. The early exit leaves the grids as they were.
            _grenscript.RunScript(Me, "ShowError('Warning','Please enter atleast one criteria');", False)

            Exit Sub
        End If
        ' A new search starts at page 0. Without this, a page index left over from an earlier and
        ' longer result could point past the end of the new result.
        grdPatients.PageIndex = 0
        ' Hides a datepicker popup that may still be open from the input, so it does not sit over
        ' the results.
        _grenscript.RunScript(Me, "$('#ui-datepicker-div').hide();", True)
        AdmittedPatientSearch()
        btnCloseDialog.Visible = True
    End Sub
    ''' <summary>
    ''' An empty sMessage clears and hides divMessage. Any other text is placed into it and shown,
    ''' and with bAutoHide it fades out after 6000 ms. The text goes inside a single-quoted script
    ''' string, so callers pass messages that contain no single quotes.
    ''' </summary>
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        '--------------------------------------------------------------------------------------------
        'Procedure Name     : ShowMessage 
        'Created Date       : 10/FEB/2016
        'Second Created date : 09-NOV-2017
        'Purpose            : Common user defined function to display alert messages
        '--------------------------------------------------------------------------------------------
        Dim sScript As String
        If sMessage = "" Then
            sScript = "$('#divMessage').html('').hide();"
        Else
            sScript = "$('#divMessage').html('" & sMessage & "');"
            sScript += "$('#divMessage').show();"
            If bAutoHide Then
                sScript += "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If
        ' The key is a timestamp to the second joined with a random number. Because blocks with
        ' the same type and key are registered only once, this lets repeated calls in one request
        ' each add their own script.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, Date.Now.ToString("yyyyMMddHHmmss") & Rnd(500), sScript, True)
    End Sub
    ''' <summary>
    ''' Builds an SQL condition fragment from the filled inputs, checks the date range, runs
    ''' GetInPatientListFrontDesk and binds the result to both grids. The search button, paging, the
    ''' column chooser and the export all call it, and it always reads the current form values. As a
    ''' result, a page change or a column change runs the query again and does not reuse an earlier
    ''' result.
    ''' </summary>
    Private Sub AdmittedPatientSearch()
        '--------------------------------------------------------------------------------------------
        'Procedure Name : AdmittedPatientSearch
        'Created Date   : 10/FEB/2016
        'Second Created Date : 09-NOV-2017
        'Purpose        : search the patient based on the Key word 
        '--------------------------------------------------------------------------------------------
        Dim IBLL As New InPatientBLL
        Dim SBLL As New SettingsBLL
        Dim SettingsDTO As New HospitalSettingsDto
        Dim sCriteria As String = ""
        Dim dt As New DataTable
        Dim genfun As New GenFunction
        Dim bCheck As Boolean
        Dim dtFromDate As DateTime
        Dim dtToDate As DateTime
        ' Each date passes if it parses as dd/MM/yyyy or is blank, and the two results are
        ' combined with And. For example, a from date with month 13 makes bCheck False. A blank
        ' date leaves its variable at DateTime.MinValue. bCheck is only acted on after the
        ' fragment is built.
        bCheck = genfun.ConvertToDate(txtFrmVisit.Value, dtFromDate, "dd/MM/yyyy") Or txtFrmVisit.Value.Trim.Length = 0
        bCheck = (genfun.ConvertToDate(txtToVisit.Value, dtToDate, "dd/MM/yyyy") Or txtToVisit.Value.Trim.Length = 0) And bCheck
        Try

            SettingsDTO = SBLL.GetHospitalSettings()
            ' The entered patient number is run through PatientNumberConvert. The converted form
            ' is written back to the box and copied to the #txtPatientID client field, so the
            ' value shown matches the value searched.
            If txtPid.Value.Trim.Length > 0 Then
                Dim PatBLL As New PatientBLL
                txtPid.Value = PatBLL.PatientNumberConvert(txtPid.Value.Trim)
                _grenscript.RunScript(Me, "$('#txtPatientID').val('" & txtPid.Value & "')", False)
                ' This clause assigns the string and the later ones append to it. Every clause
                ' begins with AND. Single quotes are doubled, so O'Neil becomes O''Neil and stays
                ' inside the literal.
                sCriteria = "AND patient.PT_NO= '" & txtPid.Value.Trim.Replace("'", "''") & "'  "

            End If
            If txtPatientName.Value.Trim.Length > 0 Then
                ' The name is uppercased and wrapped in % on both sides, so it matches anywhere in
                ' PTC_PTNAME.
                sCriteria += " AND patient.PTC_PTNAME LIKE '%" & txtPatientName.Value.Trim().ToUpper.Replace("'", "''") & "%'  "
            End If

            ' The date filter applies only when both dates are filled. Half-filled ranges are
            ' rejected further down. The dates are formatted with InvariantCulture so the slashes
            ' are not replaced by a culture's date separator.
            If txtFrmVisit.Value.Trim.Length > 0 And txtToVisit.Value.Trim.Length > 0 Then
                ' The end bound is pushed to 23:59:59 of the to date, so admissions during that
                ' last day are included. A from date and a to date on the same day cover that
                ' whole day.
                sCriteria += " AND IPADMISS.IPD_DATE BETWEEN TO_DATE ('" & dtFromDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) & "', " & _
                     " 'dd/MM/yyyy') " & _
                     " And TO_DATE ('" & dtToDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) & " 23:59:59', " & _
                    " 'dd/MM/yyyy hh24:mi:ss')  "
            End If
            If txtAddress.Value.Trim.Length > 0 Then
                ' The four address lines are joined with the || operator before the LIKE, so a
                ' term that runs across two stored lines can still match. Here quotes are removed
                ' rather than doubled.
                sCriteria += " AND patient.PTC_LOADD1 || patient.PTC_LOADD2 || patient.PTC_LOADD3 || patient.PTC_LOADD4 LIKE '%" & txtAddress.Value.Trim().ToUpper.Replace("'", "") & "%'  "
            End If
            If cmbSalutation.Value.Trim.Length > 0 Then
                sCriteria += " AND SALUTATION.SA_CODE = '" & cmbSalutation.Value.Trim().Replace("'", "''") & "'  "
            End If
            If txtMobileNumber.Value.Trim.Length > 0 Then
                sCriteria += " AND patient.PTC_MOBILE LIKE '%" & txtMobileNumber.Value.Trim().Replace("'", "") & "%'  "
            End If
            If cmbPatientType.Value.Trim.Length > 0 Then
                sCriteria += " AND  patient.PT_CODE = '" & cmbPatientType.Value.Trim().Replace("'", "''") & "'  "
            End If
            ' This checkbox keeps only rows with a null IPC_STATUS. The current in-patient
            ' checkbox below keeps rows where IPC_STATUS is null or 'N'. When both are ticked, the
            ' two conditions together leave only null.
            If chkPrPtId.Checked = True Then
                sCriteria += " AND IPADMISS.IPC_STATUS is null "
            End If
            If cmbSpeciality.Value.Trim.Length > 0 Then
                sCriteria += "AND speciality.sp_code = '" & cmbSpeciality.Value.Trim.Replace("'", "") & "'  "
            End If
            If cmbOrganization.Value.Trim.Length > 0 Then
                sCriteria += " AND  patient.OR_CODE = '" & cmbOrganization.Value.Trim().Replace("'", "''") & "'  "
            End If
            If cmbRegion.Value.Trim.Length > 0 Then
                sCriteria += " AND patient.rg_code = '" & cmbRegion.Value.Trim.Replace("'", "''") & "' "
            End If
            If cmbDoctor.Value.Trim.Length > 0 Then
                sCriteria += " AND IPADMISS.DO_CODE = '" & cmbDoctor.Value.Trim.Replace("'", "''") & "' "
            End If
            ' This test uses SelectedIndex rather than the value. Index 0 is the --Select-- item
            ' inserted in Page_Load, so it means no nursing station filter.
            If CmbNs.SelectedIndex > 0 Then
                sCriteria += " AND  nurstation.ns_Code = '" & CmbNs.Value.Trim.Replace("'", "''") & "' "
            End If
            If ChkCurentIPList.Checked = True Then
                sCriteria += " AND nvl(IPADMISS.IPC_STATUS,'N') = 'N' "
            End If
            If cmbRefHospital.Value.Trim.Length > 0 Then
                sCriteria += " AND IPADMISS.IPC_REFHOCODE = '" & cmbRefHospital.Value.Trim.Replace("'", "''") & "' "
            End If
            If cmbRefDcotor.Value.Trim.Length > 0 Then
                sCriteria += " AND IPADMISS.IPC_REFDOCODE = '" & cmbRefDcotor.Value.Trim.Replace("'", "''") & "' "
            End If

            ' After trimming, a trailing " AND" or " OR" is cut off. For example, "X = '1' AND"
            ' loses its last 4 characters and becomes "X = '1'". A leading AND is left in place.
            sCriteria = sCriteria.Trim
            If Right(sCriteria.ToUpper, 4) = " AND" Then
                sCriteria = sCriteria.Substring(0, sCriteria.Length - 4)
            ElseIf Right(sCriteria.ToUpper, 3) = " OR" Then
                sCriteria = sCriteria.Substring(0, sCriteria.Length - 3)
            End If
            ' If a date did not parse, both grids are emptied and the query is skipped. The
            ' fragment built above is simply discarded.
            If Not bCheck Then
                ShowMessage("Give a valid from date and to date (dd/mm/yyyy)", True)
                grdPatients.DataSource = Nothing
                grdPatients.DataBind()
                grddummypsearch.DataSource = Nothing
                grddummypsearch.DataBind()
                Exit Sub
            End If

            ' A range with only one end filled is refused with a warning. Without this, the date
            ' filter above, which needs both ends, would be dropped without any notice.
            If txtFrmVisit.Value.Trim.Length > 0 And txtToVisit.Value.Trim.Length <= 0 Then
                _grenscript.RunScript(Me, "ShowError('Warning','Please enter a valid to date ');", False)
                txtToVisit.Focus()
                Exit Sub
            End If
            If txtFrmVisit.Value.Trim.Length <= 0 And txtToVisit.Value.Trim.Length > 0 Then
                _grenscript.RunScript(Me, "ShowError('Warning','Please enter a valid from date ');", False)
                txtFrmVisit.Focus()
                Exit Sub
            End If
            ' When both dates are blank, both are DateTime.MinValue. They compare equal, so this
            ' check passes and the search runs without a date filter.
            If dtFromDate.Date > dtToDate.Date Then
                _grenscript.RunScript(Me, "ShowError('Warning','From date should be less than to date');", False)
                Exit Sub
            End If
            SettingsDTO = SBLL.GetHospitalSettings()
            ' The fragment is the only input to the query. An empty fragment is passed as is when
            ' no clause was added.
            dt = IBLL.GetInPatientListFrontDesk(sCriteria)
            ' A Nothing result and a zero-row result are handled the same way. The grids are
            ' cleared, the search panel and its buttons are shown again, the result list is hidden
            ' and a "no patient" warning is queued. The zero-row branch does not exit, but nothing
            ' follows it inside the Try.
            If IsNothing(dt) Then
                grdPatients.DataSource = Nothing
                grdPatients.DataBind()
                grddummypsearch.DataSource = Nothing
                grddummypsearch.DataBind()

                _grenscript.RunScript(Me, "$('#PatientSearch').show(); $('#divBtns').show();$('#ColumnDiv').hide();", True)
                _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)
                _grenscript.RunScript(Me, "ShowError('Warning','No patient found in given criteria');", True)
                Exit Sub
            ElseIf dt.Rows.Count = 0 Then
                grdPatients.DataSource = Nothing
                grdPatients.DataBind()
                grddummypsearch.DataSource = Nothing
                grddummypsearch.DataBind()
                _grenscript.RunScript(Me, "$('#PatientSearch').show(); $('#divBtns').show();$('#ColumnDiv').hide();", True)
                _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)
                _grenscript.RunScript(Me, "ShowError('Warning','No patient found in given criteria');", True)

            Else
                ' hidHeight is a hidden field set on the client. Val gives 0 for blank or
                ' non-numeric text, so the page size changes only for values above 1. For example,
                ' "25.7" gives 25.7, which CInt rounds to 26.
                If Val(hidHeight.Value) > 1 Then
                    grdPatients.PageSize = CInt(Val(hidHeight.Value))
                End If
                ' Both grids get the same table. grddummypsearch is kept in step with grdPatients
                ' in paging and column visibility.
                grdPatients.DataSource = dt
                grdPatients.DataBind()
                grddummypsearch.DataSource = dt
                grddummypsearch.DataBind()
                ' The Clear button stays disabled while results are shown. btnClear_ServerClick
                ' sets it enabled again.
                btnClear.Disabled = True
                _grenscript.RunScript(Me, "$('#SearchListDiv').show();", True)
                _grenscript.RunScript(Me, "$('#PatientSearch').hide(); $('#divBtns').hide();$('#ColumnDiv').hide();$('#divdemmy').show();  $('#imgViewSearch').show();", True)
            End If
        Catch ex As Exception
            ' On any exception, the table is disposed and the message is logged with the method
            ' name and the raw URL. The user then gets a generic failure popup.
            dt.Dispose()
            genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            genfun.RunScript(Me, "ShowError('Warning','Failed to search ip data');", False)

        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Hides the result list and empties grddummypsearch. grdPatients itself is not rebound here,
    ''' only hidden with its div. All inputs are reset, with dropdowns set to index 0, the blank
    ''' --Select-- item, so none of them counts as a criterion.
    ''' </summary>
    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.ServerClick
        '--------------------------------------------------------------------------------------------
        'Procedure Name    : btnClear_ServerClick 
        'Created Date      : 10/FEB/2016
        'Second Created date : 09-NOV-2017
        'Purpose           : To clear the search input parameters
        '--------------------------------------------------------------------------------------------

        _grenscript.RunScript(Me, "$('#SearchListDiv').hide();$('#divdemmy').hide();", True)

        grddummypsearch.DataSource = Nothing
        grddummypsearch.DataBind()

        txtFrmVisit.Value = ""
        txtPid.Value = ""
        txtPatientName.Value = ""
        txtMobileNumber.Value = ""
        txtAddress.Value = ""
        txtToVisit.Value = ""

        cmbSalutation.SelectedIndex = 0
        cmbRegion.SelectedIndex = 0
        cmbOrganization.SelectedIndex = 0
        cmbDoctor.SelectedIndex = 0
        cmbPatientType.SelectedIndex = 0
        cmbSpeciality.SelectedIndex = 0

        CmbNs.SelectedIndex = 0

        ChkCurentIPList.Checked = False
        chkPrPtId.Checked = False

        ' The calendar script is queued again because this postback re-renders the date inputs.
        _grenscript.RunScript(Me, "calender()", True)
        txtPid.Focus()
        btnClear.Disabled = False
        btnCloseDialog.Visible = True
        cmbRefDcotor.SelectedIndex = 0
        cmbRefHospital.SelectedIndex = 0
        _grenscript.RunScript(Me, " $('#DivPatInfo').fadeOut(1000);", False)

    End Sub
    ''' <summary>
    ''' On the first request this sets the heading from CalFrom and fills every filter dropdown. On
    ''' every request, postbacks included, it queues calender(). Unlike the search handler, the
    ''' first load does not prefill the date range.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '--------------------------------------------------------------------------------------------
        'Procedure Name : Page_Load 
        'Created Date   : 10/FEB/2016
        'Second Created Date : 09-NOV-2017
        'Purpose        : to load the page level data ie population 
        '--------------------------------------------------------------------------------------------
        If Not Me.IsPostBack Then
            _grenscript.RunScript(Me, "$('#imgViewSearch').hide();", True)
            btnCloseDialog.Visible = True
            Dim SalutationBLL As New SalutationBLL
            Dim OrgBLL As New SettingsBLL
            Dim dt As DataTable
            Dim DocBLL As New DoctorBLL
            Dim SpecBLL As New SpecialityBLL
            Dim regbll As New RegistrationBLL
            If Not IsNothing(Request("CalFrom")) Then
                If Request("CalFrom") = "Doctor" Then
                    DivPageHead.InnerText = "Doctor wise Patient List"
                    cmbDoctor.Focus()
                    ChkCurentIPList.Checked = True
                ElseIf Request("CalFrom") = "NS" Then
                    DivPageHead.InnerText = "Nursing Station wise patient list"
                    CmbNs.Focus()
                    ChkCurentIPList.Checked = True
                End If
            Else
                DivPageHead.InnerText = "In Patient Search"
                txtPid.Focus()
            End If
            ' One ListItem with an empty value is inserted at index 0 of every list. The search
            ' code treats an empty value as no filter for that list.
            Dim Litem As New System.Web.UI.WebControls.ListItem("--Select--", "")
            dt = SalutationBLL.RetrieveAsDt
            cmbSalutation.DataSource = dt
            cmbSalutation.DataTextField = "SaAlias"
            cmbSalutation.DataValueField = "SaCode"
            cmbSalutation.DataBind()
            cmbSalutation.Items.Insert(0, Litem)

            'get organisation list as datatable
            dt = OrgBLL.GetOrganisation("")
            cmbOrganization.DataSource = dt
            cmbOrganization.DataTextField = "Organisation"
            cmbOrganization.DataValueField = "OrganisationCode"
            cmbOrganization.DataBind()
            cmbOrganization.Items.Insert(0, Litem)
            'get region

            dt = OrgBLL.GetRegion("", "T")
            cmbRegion.DataSource = dt
            cmbRegion.DataTextField = "RGC_DESC"
            cmbRegion.DataValueField = "RG_CODE"
            cmbRegion.DataBind()
            cmbRegion.Items.Insert(0, Litem)

            dt = OrgBLL.Getpatienttype("", "")
            cmbPatientType.DataSource = dt
            cmbPatientType.DataTextField = "PTC_DESC"
            cmbPatientType.DataValueField = "PT_CODE"
            cmbPatientType.DataBind()
            cmbPatientType.Items.Insert(0, Litem)

            dt = DocBLL.GetDatatable("", "", "", "")
            cmbDoctor.DataSource = dt
            cmbDoctor.DataTextField = "DocName"
            cmbDoctor.DataValueField = "DoCode"
            cmbDoctor.DataBind()
            cmbDoctor.Items.Insert(0, Litem)

            dt = SpecBLL.RetrieveAsDt
            cmbSpeciality.DataSource = dt
            cmbSpeciality.DataTextField = "SpName"
            cmbSpeciality.DataValueField = "SpCode"
            cmbSpeciality.DataBind()
            cmbSpeciality.Items.Insert(0, Litem)

            ' The nursing station list is limited by Session("HoCode"). This needs that session
            ' key to be set, because calling ToString on a missing key throws before any list
            ' below is filled.
            dt = (New LabResultBLL).GetNursingStationList("", Session("HoCode").ToString)
            CmbNs.DataSource = dt
            CmbNs.DataTextField = "NSC_DESC"
            CmbNs.DataValueField = "NS_CODE"
            CmbNs.DataBind()
            CmbNs.Items.Insert(0, Litem)

            dt = regbll.Getrefhospital("")
            cmbRefHospital.DataSource = dt
            cmbRefHospital.DataTextField = "RHC_DESC"
            cmbRefHospital.DataValueField = "RH_CODE"
            cmbRefHospital.DataBind()
            cmbRefHospital.Items.Insert(0, Litem)

            dt = regbll.GetrefDoctor("", "", "")
            cmbRefDcotor.DataSource = dt
            cmbRefDcotor.DataTextField = "DOC_NAME"
            cmbRefDcotor.DataValueField = "DO_CODE"
            cmbRefDcotor.DataBind()
            cmbRefDcotor.Items.Insert(0, Litem)

        End If
        ' This runs on every request so the date inputs get their calendar behaviour back after
        ' each postback.
        _grenscript.RunScript(Me, "calender()", True)

    End Sub
    ''' <summary>
    ''' Both grids move to the new page. The data is not kept between requests, so the query is run
    ''' again with the current form values. AdmittedPatientSearch does not reset PageIndex; only the
    ''' search button does.
    ''' </summary>
    Protected Sub grdPatients_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles grdPatients.PageIndexChanging
        '--------------------------------------------------------------------------------------------
        'Procedure Name : grdPatients_PageIndexChanging
        'Created Date   : 10/FEB/2016
        'Second Created Date : 09-NOV-2017
        'Purpose        : To change the cirrent page of grid 
        '--------------------------------------------------------------------------------------------
        grdPatients.PageIndex = e.NewPageIndex
        grddummypsearch.PageIndex = e.NewPageIndex
        AdmittedPatientSearch()
    End Sub
    ''' <summary>
    ''' Each checkbox controls one column index, 1 through 29, in both grids. Column 0 is never
    ''' changed. These indexes must match the column order in the page markup. Afterwards, the
    ''' message area is cleared and the search is run again so the grids rebind with the new
    ''' visibility.
    ''' </summary>
    Protected Sub btnOK_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.ServerClick
        '--------------------------------------------------------------------------------------------
        'Procedure Name : btnOK_ServerClick
        'Created Date   : 10/FEB/2016
        'Second Created Date : 09-NOV-2017
        'Purpose        : to load data as per the check box paramenters
        '--------------------------------------------------------------------------------------------
        Try
            ' The same pattern repeats for every column below: checked shows the column and
            ' unchecked hides it, always in both grids together.
            If chkPid.Checked = True Then
                grdPatients.Columns(1).Visible = True
                grddummypsearch.Columns(1).Visible = True
            Else
                grdPatients.Columns(1).Visible = False
                grddummypsearch.Columns(1).Visible = False
            End If
            If chkPtName.Checked = True Then
                grdPatients.Columns(2).Visible = True
                grddummypsearch.Columns(2).Visible = True
            Else
                grdPatients.Columns(2).Visible = False
                grddummypsearch.Columns(2).Visible = False
            End If
            If chkPtAdDate.Checked = True Then
                grdPatients.Columns(3).Visible = True
                grddummypsearch.Columns(3).Visible = True
            Else
                grdPatients.Columns(3).Visible = False
                grddummypsearch.Columns(3).Visible = False
            End If

            If chkPtGender.Checked = True Then
                grdPatients.Columns(4).Visible = True
                grddummypsearch.Columns(4).Visible = True
            Else
                grdPatients.Columns(4).Visible = False
                grddummypsearch.Columns(4).Visible = False
            End If
            If chkPtAge.Checked = True Then
                grdPatients.Columns(5).Visible = True
                grddummypsearch.Columns(5).Visible = True
            Else
                grdPatients.Columns(5).Visible = False
                grddummypsearch.Columns(5).Visible = False
            End If
            If chkIpno.Checked = True Then
                grdPatients.Columns(6).Visible = True
                grddummypsearch.Columns(6).Visible = True
            Else
                grdPatients.Columns(6).Visible = False
                grddummypsearch.Columns(6).Visible = False
            End If
            If chkPtAdmDate.Checked = True Then
                grdPatients.Columns(7).Visible = True
                grddummypsearch.Columns(7).Visible = True
            Else
                grdPatients.Columns(7).Visible = False
                grddummypsearch.Columns(7).Visible = False
            End If
            If chkReason.Checked = True Then
                grdPatients.Columns(8).Visible = True
                grddummypsearch.Columns(8).Visible = True
            Else
                grdPatients.Columns(8).Visible = False
                grddummypsearch.Columns(8).Visible = False
            End If
            If chkPtDisDate.Checked = True Then
                grdPatients.Columns(9).Visible = True
                grddummypsearch.Columns(9).Visible = True
            Else
                grdPatients.Columns(9).Visible = False
                grddummypsearch.Columns(9).Visible = False
            End If
            If chkPtDoctor.Checked = True Then
                grdPatients.Columns(10).Visible = True
                grddummypsearch.Columns(10).Visible = True
            Else
                grdPatients.Columns(10).Visible = False
                grddummypsearch.Columns(10).Visible = False
            End If
            If chkPtPhone.Checked = True Then
                grdPatients.Columns(11).Visible = True
                grddummypsearch.Columns(11).Visible = True
            Else
                grdPatients.Columns(11).Visible = False
                grddummypsearch.Columns(11).Visible = False
            End If
            If chkPtMob.Checked = True Then
                grdPatients.Columns(12).Visible = True
                grddummypsearch.Columns(12).Visible = True
            Else
                grdPatients.Columns(12).Visible = False
                grddummypsearch.Columns(12).Visible = False
            End If
            If chkPtEmpId.Checked = True Then
                grdPatients.Columns(13).Visible = True
                grddummypsearch.Columns(13).Visible = True
            Else
                grdPatients.Columns(13).Visible = False
                grddummypsearch.Columns(13).Visible = False
            End If
            If chkPtPolicy.Checked = True Then
                grdPatients.Columns(14).Visible = True
                grddummypsearch.Columns(14).Visible = True
            Else
                grdPatients.Columns(14).Visible = False
                grddummypsearch.Columns(14).Visible = False
            End If
            If chkPtPcPerio.Checked = True Then
                grdPatients.Columns(15).Visible = True
                grddummypsearch.Columns(15).Visible = True
            Else
                grdPatients.Columns(15).Visible = False
                grddummypsearch.Columns(15).Visible = False
            End If
            If chkPtOccu.Checked = True Then
                grdPatients.Columns(16).Visible = True
                grddummypsearch.Columns(16).Visible = True
            Else
                grdPatients.Columns(16).Visible = False
                grddummypsearch.Columns(16).Visible = False
            End If
            If chkPtInsu.Checked = True Then
                grdPatients.Columns(17).Visible = True
                grddummypsearch.Columns(17).Visible = True
            Else
                grdPatients.Columns(17).Visible = False
                grddummypsearch.Columns(17).Visible = False
            End If
            If chkPtWard.Checked = True Then
                grdPatients.Columns(18).Visible = True
                grddummypsearch.Columns(18).Visible = True
            Else
                grdPatients.Columns(18).Visible = False
                grddummypsearch.Columns(18).Visible = False
            End If
            If chkPtBed.Checked = True Then
                grdPatients.Columns(19).Visible = True
                grddummypsearch.Columns(19).Visible = True
            Else
                grdPatients.Columns(19).Visible = False
                grddummypsearch.Columns(19).Visible = False
            End If
            If chkPtType.Checked = True Then
                grdPatients.Columns(20).Visible = True
                grddummypsearch.Columns(20).Visible = True
            Else
                grdPatients.Columns(20).Visible = False
                grddummypsearch.Columns(20).Visible = False
            End If
            If chkregion.Checked = True Then
                grdPatients.Columns(21).Visible = True
                grddummypsearch.Columns(21).Visible = True
            Else
                grdPatients.Columns(21).Visible = False
                grddummypsearch.Columns(21).Visible = False
            End If
            If chkSpeciality.Checked = True Then
                grdPatients.Columns(22).Visible = True
                grddummypsearch.Columns(22).Visible = True
            Else
                grdPatients.Columns(22).Visible = False
                grddummypsearch.Columns(22).Visible = False
            End If
            If chkAddress.Checked = True Then
                grdPatients.Columns(23).Visible = True
                grddummypsearch.Columns(23).Visible = True
            Else
                grdPatients.Columns(23).Visible = False
                grddummypsearch.Columns(23).Visible = False
            End If
            If chKOrganization.Checked = True Then
                grdPatients.Columns(24).Visible = True
                grddummypsearch.Columns(24).Visible = True
            Else
                grdPatients.Columns(24).Visible = False
                grddummypsearch.Columns(24).Visible = False
            End If
            If Chkbystanderbed.Checked = True Then
                grdPatients.Columns(25).Visible = True
                grddummypsearch.Columns(25).Visible = True
            Else
                grdPatients.Columns(25).Visible = False
                grddummypsearch.Columns(25).Visible = False
            End If
            If Chkbystanderroom.Checked = True Then
                grdPatients.Columns(26).Visible = True
                grddummypsearch.Columns(26).Visible = True
            Else
                grdPatients.Columns(26).Visible = False
                grddummypsearch.Columns(26).Visible = False
            End If
            If chkPtTpa.Checked = True Then
                grdPatients.Columns(27).Visible = True
                grddummypsearch.Columns(27).Visible = True
            Else
                grdPatients.Columns(27).Visible = False
                grddummypsearch.Columns(27).Visible = False
            End If
            If chkRefHospital.Checked = True Then
                grdPatients.Columns(28).Visible = True
                grddummypsearch.Columns(28).Visible = True
            Else
                grdPatients.Columns(28).Visible = False
                grddummypsearch.Columns(28).Visible = False
            End If
            If chkRefDoctor.Checked = True Then
                grdPatients.Columns(29).Visible = True
                grddummypsearch.Columns(29).Visible = True
            Else
                grdPatients.Columns(29).Visible = False
                grddummypsearch.Columns(29).Visible = False
            End If
            ' ShowMessage with an empty string hides any message still shown from an earlier
            ' search.
            ShowMessage("")
            AdmittedPatientSearch()

        Catch ex As Exception
            _grenscript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & Web.HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub
    ''' <summary>
    ''' Sends the full result as an .xls attachment whose body is the grid rendered as HTML. The
    ''' response is cleared first, so only the grid markup reaches the file.
    ''' </summary>
    Protected Sub btnExportExcel_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportExcel.ServerClick
        '--------------------------------------------------------------------------------------------
        'Procedure Name : btnExportExcel_ServerClick 
        'Created Date   : 10/FEB/2016
        'Second Created Date : 09-NOV-2017
        'Purpose        : to export the grid as excel
        '--------------------------------------------------------------------------------------------
        Try
            Response.Clear()
            Response.Buffer = True
            Response.AddHeader("content-disposition", "attachment;filename=AdmittedPatientSearchResult.xls")
            Response.Charset = ""
            Response.ContentType = "application/vnd.ms-excel"
            Dim sw As New StringWriter()
            Dim hw As New HtmlTextWriter(sw)
            ' Paging is turned off before the search binds, so the rendered grid holds every row
            ' and not only the current page.
            grdPatients.AllowPaging = False
            AdmittedPatientSearch()
            ' These styles are set after binding and before RenderControl. Because rendering reads
            ' them, they appear inline in the exported file.
            grdPatients.AlternatingRowStyle.BackColor = Color.White
            grdPatients.AlternatingRowStyle.BorderStyle = BorderStyle.Solid
            grdPatients.AlternatingRowStyle.BorderColor = Color.FromName("#CCC")
            grdPatients.RowStyle.BorderStyle = BorderStyle.Solid
            grdPatients.RowStyle.BorderColor = Color.FromName("#CCC")
            grdPatients.EditRowStyle.BackColor = Color.FromName("#2461BF")
            grdPatients.FooterStyle.BackColor = Color.FromName("#5A9DC5")
            grdPatients.FooterStyle.Font.Bold = True
            grdPatients.FooterStyle.ForeColor = Color.White
            grdPatients.HeaderStyle.BackColor = Color.FromName("#5A9DC5")
            grdPatients.HeaderStyle.Font.Bold = True
            grdPatients.HeaderStyle.ForeColor = Color.White
            grdPatients.PagerStyle.BackColor = Color.FromName("#2461BF")
            grdPatients.PagerStyle.HorizontalAlign = HorizontalAlign.Center
            grdPatients.PagerStyle.ForeColor = Color.White
            grdPatients.RowStyle.BackColor = Color.FromName("#EFF3FB")

            ' RenderControl on a grid outside the page's form is allowed only because
            ' VerifyRenderingInServerForm is overridden below.
            grdPatients.RenderControl(hw)
            Response.Output.Write(sw.ToString())
            Response.Flush()
            ' Response.End stops the request by raising ThreadAbortException, which the first
            ' Catch passes on.
            Response.End()
        Catch ex As Threading.ThreadAbortException
            ' Response.End ends the request with this exception, which Mono does not raise again
            ' after a catch: without this the page would render after the grid.
            Throw
        Catch ex As Exception
            ' Any other failure is only logged. The response has already been cleared and given
            ' attachment headers by then.
            _grenscript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Left empty so the check that a server control sits inside a runat=server form does not throw
    ''' when the export renders the grid by itself.
    ''' </summary>
    Public Overrides Sub VerifyRenderingInServerForm(ByVal control As Control)
        ' Verifies that the control is rendered 
    End Sub
End Class
