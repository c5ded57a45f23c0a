Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts stubs/proxy.py twice for the tests, one without a login and one with, and stops both.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public Const Login As String = "user:secret"
    Public ReadOnly Port As Integer = FreePort()
    Public ReadOnly LoginPort As Integer = FreePort()
    Public ReadOnly ClosedPort As Integer = FreePort()
    Private ReadOnly servers As New List(Of Process)

    Public Sub New()
        Dim script = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/proxy.py"))
        For Each args In {$"""{script}"" {Port}", $"""{script}"" {LoginPort} {Login}"}
            Dim server = Process.Start(New ProcessStartInfo("python3", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            servers.Add(server)
            server.StandardOutput.ReadLine() ' "listening on ..." once it accepts connections
        Next
    End Sub

    Private Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each server In servers
            server.Kill()
        Next
    End Sub
End Class
