Namespace Cylaza.Mediware.CAS.Core
    Public Class SettingsBLL
        ''' <summary>The settings of the hospital that this site serves.</summary>
        Public Function GetHospitalSettings() As HospitalSettingsDto
            Dim SettingsDTO As New HospitalSettingsDto
            ' HOSPITALSETTINGS is read with no WHERE or ORDER BY. When the table has several rows,
            ' the row the database returns first decides the result.
            Dim dt As DataTable = DataAccess.GetDataTable("SELECT HO_CODE FROM HOSPITALSETTINGS")
            If dt.Rows.Count > 0 Then
                ' ToString turns a DBNull in HO_CODE into an empty string.
                SettingsDTO.HoCode = dt.Rows(0)("HO_CODE").ToString()
            End If
            ' With no rows, HoCode keeps the DTO's default empty string.
            Return SettingsDTO
        End Function

        Public Function GetOrganisation(ByVal sOrCode As String) As DataTable
            Return DataAccess.GetDataTable("SELECT ORC_DESC AS ""Organisation"", OR_CODE AS ""OrganisationCode"" FROM ORGANISATION" &
                " WHERE (@p0 = '' OR OR_CODE = @p0) ORDER BY ORC_DESC", sOrCode)
        End Function

        Public Function GetRegion(ByVal sRgCode As String, ByVal sActive As String) As DataTable
            ' An empty sActive includes every region. Otherwise RGC_ACTIVE must equal it exactly.
            Return DataAccess.GetDataTable("SELECT RGC_DESC AS ""RGC_DESC"", RG_CODE AS ""RG_CODE"" FROM REGION" &
                " WHERE (@p0 = '' OR RG_CODE = @p0) AND (@p1 = '' OR RGC_ACTIVE = @p1) ORDER BY RGC_DESC", sRgCode, sActive)
        End Function

        Public Function Getpatienttype(ByVal sPtCode As String, ByVal sPtcDesc As String) As DataTable
            ' The code and the description filter independently; each one is skipped when it is
            ' empty.
            Return DataAccess.GetDataTable("SELECT PTC_DESC AS ""PTC_DESC"", PT_CODE AS ""PT_CODE"" FROM PATIENTTYPE" &
                " WHERE (@p0 = '' OR PT_CODE = @p0) AND (@p1 = '' OR PTC_DESC = @p1) ORDER BY PTC_DESC", sPtCode, sPtcDesc)
        End Function
    End Class
End Namespace
