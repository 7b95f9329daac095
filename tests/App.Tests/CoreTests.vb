''' <summary>The rules of the Core classes that the jobs rest on and the page's tests don't reach, in process.</summary>
Public Class CoreTests
    <Fact>
    Public Sub ConvertToDateTakesOnlyTheExactFormat()
        Dim genfun As New GenFunction
        Dim dtDate As DateTime
        Assert.True(genfun.ConvertToDate("05/11/2026", dtDate, "dd/MM/yyyy"))
        Assert.Equal(New DateTime(2026, 11, 5), dtDate)
        Assert.False(genfun.ConvertToDate("5/11/2026", dtDate, "dd/MM/yyyy"))
        Assert.False(genfun.ConvertToDate("31/02/2026", dtDate, "dd/MM/yyyy"))
    End Sub
End Class
