Namespace Cylaza.Mediware.CAS.Core
    Public Class RegistrationBLL
        Public Function Getrefhospital(ByVal sRhCode As String) As DataTable
            ' An empty sRhCode returns every referring hospital, ordered by description; any other
            ' value returns only the row with that exact code.
            Return DataAccess.GetDataTable("SELECT RHC_DESC AS ""RHC_DESC"", RH_CODE AS ""RH_CODE"" FROM REFHOSPITAL" &
                " WHERE (@p0 = '' OR RH_CODE = @p0) ORDER BY RHC_DESC", sRhCode)
        End Function

        Public Function GetrefDoctor(ByVal sDoCode As String, ByVal sDocName As String, ByVal sRhCode As String) As DataTable
            ' Each of the three filters is skipped when it is empty. sRhCode narrows the list to
            ' the doctors of one referring hospital.
            Return DataAccess.GetDataTable("SELECT DOC_NAME AS ""DOC_NAME"", DO_CODE AS ""DO_CODE"" FROM REFDOCTOR" &
                " WHERE (@p0 = '' OR DO_CODE = @p0) AND (@p1 = '' OR DOC_NAME = @p1) AND (@p2 = '' OR RH_CODE = @p2)" &
                " ORDER BY DOC_NAME", sDoCode, sDocName, sRhCode)
        End Function
    End Class
End Namespace
