Imports System.Diagnostics
Imports System.Net.Http
Imports Xunit

Public Class HelpTests
    <Theory>
    <InlineData("/")>
    <InlineData("/app/")>
    Public Sub HelpListsEachRouteHelpLink(vdir As String)
        ' The start path climbs four levels from the test's working directory, and the port and
        ' virtual directory reach that process only as environment variables.
        Dim start As New ProcessStartInfo("../../../../start")
        start.Environment("PORT") = "8090"
        start.Environment("VDIR") = vdir
        Dim site = Process.Start(start)
        Dim page = ""
        Try
            Using client As New HttpClient()
                ' Retries once a second, up to 60 times, swallowing request errors while the site
                ' starts.
                For i = 1 To 60
                    Try
                        page = client.GetStringAsync("http://127.0.0.1:8090" & vdir & "help.aspx").Result
                        Exit For
                    Catch
                        Threading.Thread.Sleep(1000)
                    End Try
                Next
            End Using
        Finally
            ' Passing True also kills the started process's child processes.
            site.Kill(True)
        End Try
        Assert.Contains("<a target=""_blank"" href=""http://127.0.0.1:8090" & vdir & "orders/help"">http://127.0.0.1:8090" & vdir & "orders/help</a>", page)
    End Sub
End Class
