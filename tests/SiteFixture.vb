Imports System.Diagnostics
Imports System.IO
Imports System.Net.Http
Imports Xunit

' Starts the site with the README's start command on a port of its own and stops it afterwards.
Public Class SiteFixture
    Implements IDisposable

    ''' <summary>
    ''' This fixed port must be free on the machine running the tests.
    ''' </summary>
    Public Const Port As Integer = 8097
    Public ReadOnly BaseUrl As String = $"http://127.0.0.1:{Port}/NS/UploadedCaseSheet.aspx"
    Public ReadOnly Client As New HttpClient()
    Private ReadOnly site As Process

    Public Sub New()
        Dim root = AppContext.BaseDirectory
        ' Walks up from the test output folder until it reaches the directory that holds the start
        ' command.
        While Not File.Exists(Path.Combine(root, "start"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        Dim info As New ProcessStartInfo(Path.Combine(root, "start")) With {.WorkingDirectory = root}
        ' The start command is told which port to listen on through PORT.
        info.Environment("PORT") = Port.ToString()
        site = Process.Start(info)
        ' Polls once a second for up to three minutes, and stops early if the started process
        ' exits.
        Dim deadline = DateTime.Now.AddMinutes(3)
        Do
            Threading.Thread.Sleep(1000)
            Try
                ' A refused connection surfaces from Result as an AggregateException and counts as
                ' not ready yet. A non-success status also keeps the loop waiting.
                If Client.GetAsync(BaseUrl).Result.IsSuccessStatusCode Then Return
            Catch ex As AggregateException
            End Try
        Loop While DateTime.Now < deadline AndAlso Not site.HasExited
        ' Stops the started process before failing, so a failed start leaves nothing running.
        Dispose()
        Throw New Exception("the site did not answer at " & BaseUrl)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill(True) also ends every process the start command launched.
        site.Kill(True)
        site.WaitForExit()
    End Sub
End Class

''' <summary>
''' xUnit creates one SiteFixture for all classes in the "site" collection and disposes it after the
''' last one. Classes in a collection don't run in parallel.
''' </summary>
<CollectionDefinition("site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
