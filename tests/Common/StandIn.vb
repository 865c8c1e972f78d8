Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

' Starts the SQL Server stand-in of stubs/sqlserver in this process, on a free port of 127.0.0.1.
Public Module StandIn
    ' Starts a server with a new data folder; returns "127.0.0.1,PORT" for a Data Source.
    Public Function Start(ByRef dataDir As String) As String
        Dim port = FreePort()
        Dim dir = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        dataDir = dir
        Dim t As New Thread(Sub() sqlserver.Program.Main({"--port", port.ToString(), "--data", dir})) With {.IsBackground = True}
        t.Start()
        ' Integrated security logs in through NTLM with this machine's user.
        Dim users = Path.Combine(Path.GetTempPath(), "ntlm_user_file")
        File.WriteAllText(users, "WORKGROUP:" & Environment.UserName & ":standin" & vbLf)
        Environment.SetEnvironmentVariable("NTLM_USER_FILE", users)
        WaitFor(port)
        Return "127.0.0.1," & port
    End Function

    Public Function FreePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    ' Waits until a server listens on the port of 127.0.0.1.
    Public Sub WaitFor(port As Integer)
        For i = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Thread.Sleep(50)
            End Try
        Next
    End Sub

    ' Runs a T-SQL script on the server as the README does.
    Public Sub RunScript(server As String, script As String)
        sqlserver.Program.Main({"--port", server.Split(","c)(1), "--run", script})
    End Sub
End Module
