Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' The criteria text goes into the SQL as it is, so the callers decide which admissions are
    ''' returned; the column aliases and the order of rows are fixed here.
    ''' </summary>
    Public Class InPatientBLL
        ''' <summary>
        ''' The admissions that meet sCriteria, a string of " AND ..." conditions on the tables named
        ''' below, appended as it is after WHERE 1 = 1; the columns are named as the search grid binds them.
        ''' </summary>
        Public Function GetInPatientListFrontDesk(ByVal sCriteria As String) As DataTable
            ' Only PATIENT is an inner join, so an admission with no patient row drops out, and a
            ' missing lookup leaves its columns null. CONCAT_WS skips a null salutation, so no
            ' space is left in front of the name. Age counts whole years from birth to admission:
            ' someone born 61 years and some months before admission gets 61. difdays is discharge
            ' minus admission, or today minus admission while IPD_DISCHARGE is null. The
            ' speciality comes through the admission's doctor. The address lines are joined with
            ' ||, so a null line makes the whole address null.
            Dim sSql As String = "SELECT patient.PT_NO AS ""pt_no""," &
                " CONCAT_WS(' ', SALUTATION.SAC_ALIAS, patient.PTC_PTNAME) AS ""PatientName""," &
                " IPADMISS.IPD_DATE AS ""IPD_DATE"", patient.PTC_SEX AS ""PTC_SEX""," &
                " DATE_PART('year', AGE(IPADMISS.IPD_DATE, patient.PTD_DOB))::integer AS ""Age""," &
                " IPADMISS.IP_NO AS ""IP_NO""," &
                " COALESCE(IPADMISS.IPD_DISCHARGE, CURRENT_DATE) - IPADMISS.IPD_DATE AS ""difdays""," &
                " IPADMISS.IPC_REASON AS ""Reason"", IPADMISS.IPD_DISCHARGE AS ""DischargeDate""," &
                " DOCTOR.DOC_NAME AS ""DoctorName"", patient.PTC_LOPHONE AS ""PTC_LOPHONE""," &
                " patient.PTC_MOBILE AS ""PTC_MOBILE"", patient.PTC_EMPID AS ""EmployeeID""," &
                " IPADMISS.IPC_POLICYNO AS ""policyno"", IPADMISS.IPD_POLICYFROM AS ""pfromdate""," &
                " patient.PTC_OCCUPATION AS ""Occupation"", IPADMISS.IPC_INSURANCE AS ""insurance""," &
                " nurstation.NSC_DESC AS ""ns"", IPADMISS.IPC_BEDNO AS ""BedNo"", PATIENTTYPE.PTC_DESC AS ""PTC_DESC""," &
                " REGION.RGC_DESC AS ""RGC_DESC"", speciality.SPC_DESC AS ""SPC_DESC""," &
                " patient.PTC_LOADD1 || ',' || patient.PTC_LOADD2 || ',' || patient.PTC_LOADD3 || ',' || patient.PTC_LOADD4 AS ""PtLocalAddress""," &
                " ORGANISATION.ORC_DESC AS ""ORC_DESC"", IPADMISS.IPC_BYSTANDERBED AS ""ByStanderBed""," &
                " IPADMISS.IPC_BYSTANDERROOM AS ""BystanderRoom"", TPA.TPA_NAME AS ""TPA_NAME""," &
                " REFHOSPITAL.RHC_DESC AS ""RHC_DESC"", REFDOCTOR.DOC_NAME AS ""REFDOCNAME""" &
                " FROM IPADMISS" &
                " JOIN PATIENT patient ON patient.PT_NO = IPADMISS.PT_NO" &
                " LEFT JOIN SALUTATION ON SALUTATION.SA_CODE = patient.SA_CODE" &
                " LEFT JOIN PATIENTTYPE ON PATIENTTYPE.PT_CODE = patient.PT_CODE" &
                " LEFT JOIN REGION ON REGION.RG_CODE = patient.RG_CODE" &
                " LEFT JOIN ORGANISATION ON ORGANISATION.OR_CODE = patient.OR_CODE" &
                " LEFT JOIN DOCTOR ON DOCTOR.DO_CODE = IPADMISS.DO_CODE" &
                " LEFT JOIN SPECIALITY speciality ON speciality.SP_CODE = DOCTOR.SP_CODE" &
                " LEFT JOIN NURSTATION nurstation ON nurstation.NS_CODE = IPADMISS.NS_CODE" &
                " LEFT JOIN TPA ON TPA.TP_CODE = IPADMISS.TP_CODE" &
                " LEFT JOIN REFHOSPITAL ON REFHOSPITAL.RH_CODE = IPADMISS.IPC_REFHOCODE" &
                " LEFT JOIN REFDOCTOR ON REFDOCTOR.DO_CODE = IPADMISS.IPC_REFDOCODE" &
                " WHERE 1 = 1 " & sCriteria &
                " ORDER BY IPADMISS.IPD_DATE, IPADMISS.IP_NO"
            ' No values are bound, so sCriteria must carry its values as literal SQL text. An
            ' empty sCriteria returns every admission, ordered by admission date and then IP
            ' number.
            Return DataAccess.GetDataTable(sSql)
        End Function
    End Class
End Namespace
