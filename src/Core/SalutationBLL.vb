Namespace Cylaza.Mediware.CAS.Core
    Public Class SalutationBLL
        Public Function RetrieveAsDt() As DataTable
            ' Every salutation, unfiltered and ordered by alias, with its columns aliased SaAlias
            ' and SaCode.
            Return DataAccess.GetDataTable("SELECT SAC_ALIAS AS ""SaAlias"", SA_CODE AS ""SaCode"" FROM SALUTATION ORDER BY SAC_ALIAS")
        End Function
    End Class
End Namespace
