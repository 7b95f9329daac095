Namespace Cylaza.Mediware.CAS.Core
    Public Class PatientBLL
        ''' <summary>The patient number as PATIENT.PT_NO stores it: trimmed, in upper case.</summary>
        Public Function PatientNumberConvert(ByVal sPatientNo As String) As String
            Return sPatientNo.Trim().ToUpperInvariant()
        End Function
    End Class
End Namespace
