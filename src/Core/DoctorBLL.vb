Namespace Cylaza.Mediware.CAS.Core
    Public Class DoctorBLL
        Public Function GetDatatable(ByVal sDoCode As String, ByVal sDocName As String, ByVal sSpCode As String, ByVal sHoCode As String) As DataTable
            ' An empty string in any of the four filters switches that filter off; a non-empty
            ' value must equal the column exactly. Rows come back ordered by doctor name.
            Return DataAccess.GetDataTable("SELECT DOC_NAME AS ""DocName"", DO_CODE AS ""DoCode"" FROM DOCTOR" &
                " WHERE (@p0 = '' OR DO_CODE = @p0) AND (@p1 = '' OR DOC_NAME = @p1)" &
                " AND (@p2 = '' OR SP_CODE = @p2) AND (@p3 = '' OR HO_CODE = @p3) ORDER BY DOC_NAME",
                sDoCode, sDocName, sSpCode, sHoCode)
        End Function
    End Class
End Namespace
