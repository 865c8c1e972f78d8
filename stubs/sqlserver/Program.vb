Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

' Stand-in for SQL Server: a small server that speaks TDS to SqlClient on 127.0.0.1 and keeps
' each database in a SQLite file of its own (DATA/NAME.db, master included).
'   sqlserver.exe [--port 1433] [--data DIR]              serves until ended
'   sqlserver.exe [--port 1433] --run FILE.sql            runs a T-SQL script (batches split by GO) through SqlClient
Public Module Program
    Public Function Main(args As String()) As Integer
        Dim port = 1433, data = "data", script As String = Nothing
        For i = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--data" Then data = args(i + 1)
            If args(i) = "--run" Then script = args(i + 1)
        Next
        If script IsNot Nothing Then Return RunScript(port, script)
        Directory.CreateDirectory(data)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1," & port & ", data in " & Path.GetFullPath(data))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, data)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    Private Function RunScript(port As Integer, script As String) As Integer
        Using con As New SqlConnection("Data Source=127.0.0.1," & port & ";Initial Catalog=master;User ID=sa;Password=sa;Pooling=False")
            con.Open()
            For Each batch In Regex.Split(File.ReadAllText(script), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() = "" Then Continue For
                Using cmd As New SqlCommand(batch, con)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return 0
    End Function
End Module
