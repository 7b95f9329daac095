Namespace Cylaza.Mediware.CAS.Core
    Public Class LabResultBLL
        ''' <summary>The nursing stations of one hospital.</summary>
        Public Function GetNursingStationList(ByVal sNsCode As String, ByVal sHoCode As String) As DataTable
            ' An empty sNsCode lists every station. sHoCode has no such fallback: it must equal
            ' HO_CODE, so an empty one finds only stations with an empty code.
            Return DataAccess.GetDataTable("SELECT NSC_DESC AS ""NSC_DESC"", NS_CODE AS ""NS_CODE"" FROM NURSTATION" &
                " WHERE (@p0 = '' OR NS_CODE = @p0) AND HO_CODE = @p1 ORDER BY NSC_DESC", sNsCode, sHoCode)
        End Function
    End Class
End Namespace
