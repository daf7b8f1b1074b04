Imports System.Diagnostics
Imports System.IO
Imports System.Net

''' <summary>
''' Starts the site once for all tests, as the README does (run.sh), on a free loopback port with a
''' fresh database made from db/vsdemo.sql, and stops it at the end.
''' </summary>
Public Class SITE
    Implements IDisposable
    Public ReadOnly BASEURL As String
    Private ReadOnly DB As String = Path.Combine(Path.GetTempPath(), "meltara-" & Guid.NewGuid().ToString("N") & ".db")
    Private ReadOnly RUN As Process

    Public Sub New()
        Dim FREE As New Sockets.TcpListener(IPAddress.Loopback, 0)
        FREE.Start()
        Dim PORT As Integer = CType(FREE.LocalEndpoint, IPEndPoint).Port
        FREE.Stop()
        BASEURL = "http://127.0.0.1:" & PORT & "/"

        Dim ROOT As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))
        Dim PSI As New ProcessStartInfo("bash", "run.sh " & PORT) With {.UseShellExecute = False, .WorkingDirectory = ROOT}
        PSI.EnvironmentVariables("OLEDB_DATA_SOURCE") = DB
        RUN = Process.Start(PSI)

        ' The first request compiles the page, so the wait is long.
        Dim LIMIT As Date = Now.AddMinutes(3)
        Do
            Try
                Using CLIENT As New WebClient
                    CLIENT.DownloadString(BASEURL & "LEFT.aspx")
                End Using
                Exit Do
            Catch ex As WebException
                If RUN.HasExited OrElse Now > LIMIT Then Throw New Exception("the site did not start", ex)
                Threading.Thread.Sleep(500)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-TERM " & RUN.Id).WaitForExit()
        RUN.WaitForExit(30000)
        File.Delete(DB)
    End Sub
End Class

<CollectionDefinition("site")>
Public Class SITECOLLECTION
    Implements ICollectionFixture(Of SITE)
End Class
