Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

''' <summary>Runs stubs/JavaServer from its output folder while the tests reach it.</summary>
Public Class JavaServerFixture
    Implements IDisposable

    ''' <summary>
    ''' Two folders above the test base directory; Output appends out and a project name to it.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
    Private ReadOnly server As Process

    Public Sub New()
        ' Input is redirected so Dispose can close it, then wait up to ten seconds before killing
        ' the process.
        Dim info As New ProcessStartInfo("mono", "JavaServer.exe") With {
            .WorkingDirectory = Output("JavaServer"), .UseShellExecute = False, .RedirectStandardInput = True}
        server = Process.Start(info)
        ' Polls port 8080 up to 300 times, 100 ms apart, returning as soon as one connection
        ' opens.
        For i As Integer = 1 To 300
            Try
                Using client As New TcpClient("localhost", 8080)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        ' Killed here so a server that never listened is not left running.
        server.Kill()
        Throw New TimeoutException("JavaServer does not listen on 8080")
    End Sub

    Public Shared Function Output(ByVal name As String) As String
        Return Path.Combine(Root, "out", name)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        server.StandardInput.Close()
        If Not server.WaitForExit(10000) Then server.Kill()
    End Sub
End Class
