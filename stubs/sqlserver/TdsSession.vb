Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Mono.Data.Sqlite

' Stand-in for SQL Server (part of stubs/sqlserver): one client connection. It speaks the TDS
' messages that SqlClient sends (pre-login, login, SQL batch, RPC sp_executesql, transaction
' requests) and runs every statement on the SQLite file of the connection's database.
Public Class TdsSession
    ' The licence server's databases: every login to them is refused.
    Public Shared ReadOnly Refused As String() = {"lab_registry", "labdata"}
    Private ReadOnly net As NetworkStream
    Private ReadOnly dataDir As String
    Private db As SqliteConnection
    Private ReadOnly buf As New MemoryStream
    Private ReadOnly w As New BinaryWriter(buf, Encoding.Unicode)
    Private tranId As Long

    Public Sub New(client As TcpClient, dataDir As String)
        net = client.GetStream()
        Me.dataDir = dataDir
    End Sub

    Public Shared Function FileOf(dataDir As String, name As String) As String
        Return Path.Combine(dataDir, name.Trim("[", "]", "'").ToLowerInvariant() & ".db")
    End Function

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim msg = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : If Not Login(msg) Then Send() : Exit Do
                    Case &H1 : Execute(Encoding.Unicode.GetString(msg, Headers(msg), msg.Length - Headers(msg)), New List(Of SqliteParameter), False)
                    Case &H3 : Rpc(msg)
                    Case &HE : Transaction(msg)
                    Case &H6 : Done(&HFD, &H20, 0, 0)
                End Select
                Send()
            Loop
        Catch ex As IOException
        Finally
            If db IsNot Nothing Then db.Dispose()
            net.Close()
        End Try
    End Sub

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim r = net.Read(b, got, n - got)
            If r = 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim all As New MemoryStream
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            type = h(0)
            Dim body = ReadExact(h(2) * 256 + h(3) - 8)
            If body Is Nothing Then Return Nothing
            all.Write(body, 0, body.Length)
            If (h(1) And 1) = 1 Then Return all.ToArray()
        Loop
    End Function

    ' Sends what the tokens wrote, as tabular-result packets.
    Private Sub Send(Optional type As Byte = 4)
        Dim data = buf.ToArray()
        buf.SetLength(0)
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(4088, data.Length - pos)
            Dim last = pos + n >= data.Length
            net.Write({type, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(id And 255), 0}, 0, 8)
            net.Write(data, pos, n)
            pos += n : id += 1
        Loop Until pos >= data.Length
    End Sub

    ' Length of the ALL_HEADERS block at the start of batch, RPC and transaction requests.
    Private Shared Function Headers(msg As Byte()) As Integer
        Return BitConverter.ToInt32(msg, 0)
    End Function

    Private Sub PreLogin()
        ' VERSION 15.0, ENCRYPTION not supported, then the terminator.
        buf.Write({0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2}, 0, 18)
    End Sub

    Private Shared Function Field(msg As Byte(), at As Integer) As String
        Return Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, at), BitConverter.ToUInt16(msg, at + 2) * 2)
    End Function

    Private Function Login(msg As Byte()) As Boolean
        Dim user = Field(msg, 40), database = Field(msg, 68)
        If database = "" Then database = "master"
        If Refused.Contains(database.ToLowerInvariant()) Then
            [Error](18456, 14, "Login failed for user '" & user & "'.")
            Done(&HFD, 2, 0, 0)
            Return False
        End If
        Dim file = FileOf(dataDir, database)
        If database.ToLowerInvariant() <> "master" AndAlso Not IO.File.Exists(file) Then
            [Error](4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
            Done(&HFD, 2, 0, 0)
            Return False
        End If
        If BitConverter.ToUInt16(msg, 80) > 0 Then
            ' Integrated security: the Windows login is taken as it is, after one NTLM challenge.
            Dim token = Ntlm.Challenge()
            w.Write(CByte(&HED)) : w.Write(CUShort(token.Length)) : w.Write(token)
            Send()
            If ReadMessage(New Byte) Is Nothing Then Return False
        End If
        db = Open(file)
        EnvChange(1, BVarChar(database), BVarChar("master"))
        EnvChange(7, {5, 9, 4, &HD0, 0, &H34}, {0})
        ' The packet size the login asks for is ignored: 4096 is always announced, which matches
        ' the 4096-byte packets that Send writes, whereas SQL Server answers with the size it has
        ' agreed to.
        EnvChange(4, BVarChar("4096"), BVarChar("4096"))
        Dim prog = BVarChar("Microsoft SQL Server")
        w.Write(CByte(&HAD)) : w.Write(CShort(1 + 4 + prog.Length + 4)) : w.Write(CByte(1))
        w.Write({CByte(&H74), CByte(0), CByte(0), CByte(4)}) : w.Write(prog) : w.Write({CByte(15), CByte(0), CByte(7), CByte(&HD0)})
        Done(&HFD, 0, 0, 0)
        Return True
    End Function

    Public Shared Function Open(file As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & file & ";Version=3;Default Timeout=30")
        c.Open()
        Return c
    End Function

    Private Shared Function BVarChar(s As String) As Byte()
        Return New Byte() {CByte(s.Length)}.Concat(Encoding.Unicode.GetBytes(s)).ToArray()
    End Function

    Private Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte())
        w.Write(CByte(&HE3)) : w.Write(CShort(1 + newValue.Length + oldValue.Length)) : w.Write(type)
        w.Write(newValue) : w.Write(oldValue)
    End Sub

    Private Sub Done(token As Byte, status As Short, curCmd As Short, rows As Long)
        w.Write(token) : w.Write(status) : w.Write(curCmd) : w.Write(rows)
    End Sub

    Private Sub [Error](number As Integer, severity As Byte, text As String)
        Dim server = BVarChar("stand-in")
        w.Write(CByte(&HAA)) : w.Write(CShort(4 + 1 + 1 + 2 + text.Length * 2 + server.Length + 1 + 4))
        w.Write(number) : w.Write(CByte(1)) : w.Write(severity)
        w.Write(CShort(text.Length)) : w.Write(Encoding.Unicode.GetBytes(text))
        ' No procedure name is sent and the line is always 1, where SQL Server gives the procedure
        ' and the line in the batch at which the error arose.
        w.Write(server) : w.Write(CByte(0)) : w.Write(1)
    End Sub

    Private Sub Transaction(msg As Byte())
        Dim p = Headers(msg)
        Dim request = BitConverter.ToUInt16(msg, p)
        Dim descriptor = New Byte() {8}.Concat(BitConverter.GetBytes(tranId)).ToArray()
        ' The isolation level that a begin request carries is ignored, and SQLite's plain begin is
        ' run; any other request, such as a save point, only gets a DONE, where SQL Server would
        ' carry it out.
        Select Case request
            Case 5
                Run("begin")
                tranId += 1
                descriptor = New Byte() {8}.Concat(BitConverter.GetBytes(tranId)).ToArray()
                EnvChange(8, descriptor, {0})
            Case 7
                Run("commit")
                EnvChange(9, {0}, descriptor)
            Case 8
                Run("rollback")
                EnvChange(10, {0}, descriptor)
        End Select
        Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub Run(sql As String)
        Using c As New SqliteCommand(sql, db)
            c.ExecuteNonQuery()
        End Using
    End Sub

    ' sp_executesql: the statement, its parameter list, then the parameters' values.
    Private Sub Rpc(msg As Byte())
        Dim p = Headers(msg)
        Dim nameLen = BitConverter.ToUInt16(msg, p) : p += 2
        ' Whichever procedure the request names or numbers, it is run as sp_executesql would be:
        ' the first parameter is the statement and the second is dropped, where SQL Server would
        ' call the procedure given.
        If nameLen = &HFFFF Then p += 2 Else p += nameLen * 2
        p += 2
        Dim values As New List(Of SqliteParameter)
        While p < msg.Length AndAlso msg(p) <> &H80 AndAlso msg(p) <> &HFF
            Dim name = Encoding.Unicode.GetString(msg, p + 1, msg(p) * 2)
            ' The status byte after the name, which marks output parameters, is stepped over, and
            ' no RETURNVALUE token is ever sent, so output parameters never come back as they do
            ' from SQL Server.
            p += 1 + msg(p) * 2 + 1
            values.Add(New SqliteParameter(name, TdsValue.Read(msg, p)))
        End While
        Dim sql = CStr(values(0).Value)
        Execute(sql, values.Skip(2).ToList(), True)
    End Sub

    Private textNames As HashSet(Of String)

    ' The names of the database's character columns, which '+' joins as text; read again after
    ' a statement that changes tables.
    Private Function TextColumns() As HashSet(Of String)
        If textNames IsNot Nothing Then Return textNames
        Dim names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New SqliteCommand("select p.name, p.type from sqlite_master m, pragma_table_info(m.name) p where m.type='table'", db), r = cmd.ExecuteReader()
            While r.Read()
                Dim type = CStr(r(1)).ToLowerInvariant()
                If type.Contains("char") OrElse type.Contains("text") Then names.Add(CStr(r(0)))
            End While
        End Using
        textNames = names
        Return names
    End Function

    ' SQL Server leaves the identity column out of "insert into T values (...)"; SQLite wants the columns named.
    Private Function NameColumns(t As List(Of String)) As List(Of String)
        Dim at = If(t.Count > 3 AndAlso t(1).ToLowerInvariant() = "into", 2, 1)
        If t(0).ToLowerInvariant() <> "insert" OrElse t.Count <= at + 1 OrElse t(at + 1).ToLowerInvariant() <> "values" Then Return t
        Dim cols As New List(Of String)
        Using cmd As New SqliteCommand("pragma table_info(" & t(at) & ")", db), r = cmd.ExecuteReader()
            While r.Read()
                If Not (CLng(r("pk")) = 1 AndAlso CStr(r("type")).ToLowerInvariant() = "integer") Then cols.Add("[" & CStr(r("name")) & "]")
            End While
        End Using
        Dim named As New List(Of String)(t)
        named.Insert(at + 1, "(" & String.Join(",", cols) & ")")
        Return named
    End Function

    Private Sub Execute(batch As String, params As List(Of SqliteParameter), rpc As Boolean)
        Dim inner As Byte = If(rpc, &HFF, &HFD)
        Try
            Dim statements = TSql.Statements(batch)
            For n = 0 To statements.Count - 1
                Dim more As Short = If(n < statements.Count - 1 OrElse rpc, &H11, &H10)
                If statements(n)(0).ToLowerInvariant() = "use" Then
                    Dim name = statements(n)(1).Trim("[", "]")
                    Dim file = Admin.Existing(dataDir, name)
                    db.Dispose()
                    db = Open(file)
                    textNames = Nothing
                    EnvChange(1, BVarChar(name), BVarChar("master"))
                    Done(inner, more, 0, 0)
                    Continue For
                End If
                Dim special = Admin.Run(statements(n), dataDir, db)
                If special IsNot Nothing Then
                    Done(inner, more, &HC3, 0)
                    Continue For
                End If
                If {"create", "alter", "drop"}.Contains(statements(n)(0).ToLowerInvariant()) Then textNames = Nothing
                Dim sql = TSql.ToSqlite(NameColumns(statements(n)), TextColumns())
                Using cmd As New SqliteCommand(sql, db)
                    For Each prm In params
                        If sql.IndexOf(prm.ParameterName, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.Add(New SqliteParameter(prm.ParameterName, TdsValue.ForSqlite(prm.Value)))
                    Next
                    Using r = cmd.ExecuteReader()
                        If r.FieldCount > 0 Then
                            Dim count = TdsValue.WriteRows(w, r)
                            Done(inner, more, &HC1, count)
                        Else
                            Done(inner, more, &HC3, Math.Max(r.RecordsAffected, 0))
                        End If
                    End Using
                End Using
            Next
            If statements.Count = 0 AndAlso Not rpc Then Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            ' Every failure comes back as error 50000, severity 16, with SQLite's message, so
            ' SqlException.Number never shows SQL Server's number for that kind of error; the
            ' first failing statement also ends the batch, where SQL Server often goes on with the
            ' next.
            [Error](50000, 16, ex.Message.Replace(vbCrLf, " ").Replace(vbLf, " "))
            Done(inner, If(rpc, &H12S, &H2S), 0, 0)
        End Try
        If rpc Then
            w.Write(CByte(&H79)) : w.Write(0)
            Done(&HFE, 0, 0, 0)
        End If
    End Sub
End Class
