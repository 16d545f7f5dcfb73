''' <summary>
''' Starts the licence server stand-in on a free localhost port for a test, and stops it after.
''' </summary>
Public NotInheritable Class LicenceServerStandIn
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly _process As Diagnostics.Process

    Public Sub New(ParamArray proxyCredentials As String())
        Url = "http://localhost:" & FreePort() & "/Activator.asmx"
        _process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LicenceServer.exe") & """ " & New Uri(Url).Port & " " & String.Join(" ", proxyCredentials)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        _process.StandardOutput.ReadLine()
    End Sub

    Public Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    ''' <summary>Pumps the message loop until the condition holds, for 20 seconds at most.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(20)
        While Not condition() AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _process.Kill()
        _process.WaitForExit()
    End Sub
End Class
