Namespace Cylaza.Mediware.CAS.Core
    Public Class SpecialityBLL
        Public Function RetrieveAsDt() As DataTable
            ' Every speciality, unfiltered and ordered by description, with its columns aliased
            ' SpName and SpCode.
            Return DataAccess.GetDataTable("SELECT SPC_DESC AS ""SpName"", SP_CODE AS ""SpCode"" FROM SPECIALITY ORDER BY SPC_DESC")
        End Function
    End Class
End Namespace
