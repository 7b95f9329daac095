Namespace Cylaza.Mediware.CAS.Domain
    Public Class HospitalSettingsDto
        ''' <summary>
        ''' Starts as an empty string, never Nothing, even when no settings are found.
        ''' </summary>
        Public Property HoCode As String = ""
    End Class
End Namespace
