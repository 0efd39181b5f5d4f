Imports System.IO
Imports System.Net.Http
Imports Xunit

''' <summary>
''' Starts the site as run.sh does (already built), with the stand-in holding SiteData.xml, and
''' stops it after the last test.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Const HttpPort As Integer = 18080
    Public Shared ReadOnly Property BaseUrl As New Uri(String.Format("http://127.0.0.1:{0}/", HttpPort))

    Private ReadOnly mSite As Process

    Public Sub New()
        Dim top As String = AppContext.BaseDirectory
        While Not File.Exists(Path.Combine(top, "run.sh"))
            top = Path.GetDirectoryName(top.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim start As New ProcessStartInfo("bash") With {.RedirectStandardOutput = True, .RedirectStandardError = True}
        For Each arg In {Path.Combine(top, "run.sh"), "--no-build", "--data", Path.Combine(top, "tests", "SiteData.xml"),
                         "--http", CStr(HttpPort), "--fastcgi", CStr(HttpPort + 1)}
            start.ArgumentList.Add(arg)
        Next
        mSite = Process.Start(start)
        mSite.BeginOutputReadLine()
        mSite.BeginErrorReadLine()

        ' The first request also waits for Mono to compile the site's classes.
        Using client As New HttpClient()
            Dim deadline As DateTime = DateTime.Now.AddSeconds(120)
            Do
                Try
                    If client.GetAsync(New Uri(BaseUrl, "ErrorPage.aspx")).Result.IsSuccessStatusCode Then Exit Do
                Catch ex As AggregateException
                End Try
                If DateTime.Now > deadline OrElse mSite.HasExited Then
                    ' xunit does not dispose a fixture whose constructor failed.
                    Dispose()
                    Throw New InvalidOperationException("The site did not start.")
                End If
                Threading.Thread.Sleep(500)
            Loop
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", {"-TERM", CStr(mSite.Id)}).WaitForExit()
        If Not mSite.WaitForExit(15000) Then mSite.Kill(True)
    End Sub

End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
