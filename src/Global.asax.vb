Public Class Global_asax
    Inherits HttpApplication

    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' The page lists the nursing stations of the hospital that this site serves.
        Session("HoCode") = (New SettingsBLL).GetHospitalSettings().HoCode
    End Sub
End Class
