Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>The page creates one and calls nothing on it.</summary>
    Public Class PatientHistoryBLL
    End Class
End Namespace
