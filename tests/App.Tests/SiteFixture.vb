Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Starts the site as start.sh does (database loaded afresh from db/, build, fastcgi-mono-server4
''' behind nginx), on a port of its own, and stops it after the tests of the collection "Site".
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Const Port As Integer = 8090
    Public ReadOnly Url As String = "http://127.0.0.1:" & Port & "/FrontDesk/IPSearch.aspx"
    Private ReadOnly _root As String

    Public Sub New()
        _root = AppContext.BaseDirectory
        Do Until File.Exists(Path.Combine(_root, "start.sh"))
            _root = Path.GetDirectoryName(_root.TrimEnd("/"c))
        Loop
        Run(Port.ToString())
    End Sub

    Private Sub Run(ByVal arguments As String)
        Dim info As New ProcessStartInfo("bash", """" & Path.Combine(_root, "start.sh") & """ " & arguments) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using process As Process = Process.Start(info)
            Dim output As String = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            If process.ExitCode <> 0 Then Throw New Exception("start.sh " & arguments & " failed: " & output)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Port & " stop")
    End Sub
End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
