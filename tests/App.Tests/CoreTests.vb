''' <summary>The rules of the Core classes that the jobs rest on, in process, on the data the site fixture loads.</summary>
<Collection("Site")>
Public Class CoreTests
    <Fact>
    Public Sub InPatientListGivesTheColumnsTheGridBindsInAdmissionOrder()
        Dim dt As DataTable = (New InPatientBLL).GetInPatientListFrontDesk("")
        Assert.Equal({"pt_no", "PatientName", "IPD_DATE", "PTC_SEX", "Age", "IP_NO", "difdays", "Reason", "DischargeDate", "DoctorName",
            "PTC_LOPHONE", "PTC_MOBILE", "EmployeeID", "policyno", "pfromdate", "Occupation", "insurance", "ns", "BedNo", "PTC_DESC",
            "RGC_DESC", "SPC_DESC", "PtLocalAddress", "ORC_DESC", "ByStanderBed", "BystanderRoom", "TPA_NAME", "RHC_DESC", "REFDOCNAME"},
            dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(i) "IP26" & i.ToString("000")), dt.Rows.Cast(Of DataRow).Select(Function(r) r("IP_NO").ToString()))
        Dim discharged As DataRow = dt.Rows(2)
        Assert.Equal(5, CInt(discharged("difdays")))
        Assert.Equal("7 HILL VIEW,KOTTAYAM,,", discharged("PtLocalAddress"))
    End Sub

    <Fact>
    Public Sub ConvertToDateTakesOnlyTheExactFormat()
        Dim genfun As New GenFunction
        Dim dtDate As DateTime
        Assert.True(genfun.ConvertToDate("05/11/2026", dtDate, "dd/MM/yyyy"))
        Assert.Equal(New DateTime(2026, 11, 5), dtDate)
        Assert.False(genfun.ConvertToDate("5/11/2026", dtDate, "dd/MM/yyyy"))
        Assert.False(genfun.ConvertToDate("31/02/2026", dtDate, "dd/MM/yyyy"))
        Assert.Equal(New DateTime(2026, 11, 5), dtDate)
    End Sub

    <Fact>
    Public Sub NursingStationsAreThoseOfTheGivenHospital()
        Dim dt As DataTable = (New LabResultBLL).GetNursingStationList("", "H2")
        Assert.Equal({"NS03"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("NS_CODE").ToString()))
    End Sub
End Class
