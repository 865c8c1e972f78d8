Imports System.Data.SqlClient

' The SQL Server stand-in through Mono's SqlClient, as the programs reach it.
Public Class StandInTests
    ''' <summary>
    ''' server is the address StandIn.Start returns; the shared constructor passes dataDir to it.
    ''' </summary>
    Private Shared ReadOnly server As String
    Private Shared dataDir As String

    ''' <summary>
    ''' The shared constructor runs once before the first test, so every test shares database shop
    ''' and its two tables and checks only rows it picks by key or value.
    ''' </summary>
    Shared Sub New()
        server = StandIn.Start(dataDir)
        Using c = Connect("master")
            Exec(c, "create database shop")
        End Using
        Using c = Connect("shop")
            ' tblitem is bracketed and tblpart is not, so both quoted and bare table names are
            ' used.
            Exec(c, "create table [tblitem] (id int identity(1,1) primary key, name nvarchar(50), price float, made datetime)")
            Exec(c, "create table tblpart (pid int identity(1,1) primary key, itemid int, pname nvarchar(50))")
        End Using
    End Sub

    Private Shared Function Connect(db As String) As SqlConnection
        ' Pooling=False makes each Open a new login, so refused logins show up on every Connect.
        Dim c As New SqlConnection("Data Source=" & server & ";Initial Catalog=" & db & ";User ID=sa;Password=x;Pooling=False")
        c.Open()
        Return c
    End Function

    Private Shared Function Exec(c As SqlConnection, sql As String, ParamArray values As Object()) As Integer
        Using cmd As New SqlCommand(sql, c)
            For i = 0 To values.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(values(i)), values(i + 1))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' This uses the same name/value pairing as Exec; the connection is already open, so Fill
    ''' leaves it open for the caller.
    ''' </summary>
    Private Shared Function Table(c As SqlConnection, sql As String, ParamArray values As Object()) As DataTable
        Dim da As New SqlDataAdapter(sql, c)
        For i = 0 To values.Length - 1 Step 2
            da.SelectCommand.Parameters.AddWithValue(CStr(values(i)), values(i + 1))
        Next
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

    <Fact>
    Public Sub ParameterizedInsertThenScopeIdentityInOneBatch()
        ' The insert and select scope_identity() run as one command text, so ExecuteScalar returns
        ' the new id; it comes back as decimal, hence CInt.
        Using c = Connect("shop"), cmd As New SqlCommand("insert into tblitem values (@name,@price,@made) select scope_identity()", c)
            cmd.Parameters.AddWithValue("@name", "CBC")
            cmd.Parameters.AddWithValue("@price", 250.5)
            cmd.Parameters.AddWithValue("@made", New Date(2026, 12, 1, 10, 30, 0))
            Dim id = CInt(cmd.ExecuteScalar())
            Dim row = Table(c, "select * from tblitem where id=@id", "@id", id).Rows(0)
            Assert.Equal("CBC", row("name"))
            ' 250.5 is exact in binary, so the float column gives back the same Double.
            Assert.Equal(250.5, row("price"))
            Assert.Equal(New Date(2026, 12, 1, 10, 30, 0), row("made"))
        End Using
    End Sub

    <Fact>
    Public Sub TransactionRolledBackLeavesNothingCommittedStays()
        Using c = Connect("shop")
            Dim tran = c.BeginTransaction()
            ' With a local transaction pending, SqlClient requires each command to be given that
            ' transaction, hence tran in the constructor.
            Using cmd As New SqlCommand("insert into tblpart (itemid,pname) values (1,'rolled')", c, tran)
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
            tran.Rollback()
            ' The second transaction reuses the same connection after Rollback; only 'kept' should
            ' be visible afterwards.
            tran = c.BeginTransaction()
            Using cmd As New SqlCommand("insert into tblpart (itemid,pname) values (1,'kept')", c, tran)
                cmd.ExecuteNonQuery()
            End Using
            tran.Commit()
            Dim names = Table(c, "select pname from tblpart").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
            Assert.DoesNotContain("rolled", names)
            Assert.Contains("kept", names)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCountsRowsAndBadSqlRaisesSqlException()
        Using c = Connect("shop")
            ' Two inserts in one batch with no separator, as T-SQL allows; no other test writes
            ' itemid 7, so the update below counts exactly these two rows.
            Exec(c, "insert into tblpart (itemid,pname) values (7,'a') insert into tblpart (itemid,pname) values (7,'b')")
            Assert.Equal(2, Exec(c, "update tblpart set pname=@n where itemid=@i", "@n", "z", "@i", 7))
            ' The lambda is a Function so Assert.Throws gets a Func returning Exec's count.
            Assert.Throws(Of SqlException)(Function() Exec(c, "select nothing from nowhere"))
        End Using
    End Sub

    <Fact>
    Public Sub TSqlConstructsGiveSqlServersResults()
        Using c = Connect("shop")
            Dim id = CInt(New SqlCommand("insert into tblitem (name,price,made) values (N'LFT',100,getdate()) select scope_identity()", c).ExecuteScalar())
            Exec(c, "insert into tblpart (itemid,pname) values (@i,'SGOT') insert into tblpart (itemid,pname) values (@i,'SGPT')", "@i", id)
            ' isnull(null,'none') gives "none"; cast(1 + 1 as varchar) gives '2', so the label is
            ' "LFT-2"; for id 2 the code is "2x"; FOR XML PATH('') yields "; SGOT; SGPT" and STUFF
            ' removes its first character, leaving a leading space; order by pid desc picks SGPT;
            ' cast(made as date) drops the time so it equals Date.Today.
            Dim row = Table(c, "select top 1 [name], isnull(null,'none') as dflt, name + '-' + cast(1 + 1 as varchar) as label, convert(varchar(10), id) + 'x' as code, " &
                               "STUFF((SELECT '; ' + x.pname FROM tblpart x WHERE x.itemid=i.id FOR XML PATH('')), 1, 1, '') [Parts], " &
                               "(select top 1 pname from tblpart where itemid=i.id order by pid desc) as lastpart, cast(made as date) as day " &
                               "from tblitem i where name like '%' + @n + '%' order by id desc", "@n", "LF").Rows(0)
            Assert.Equal("LFT", row("name"))
            Assert.Equal("none", row("dflt"))
            Assert.Equal("LFT-2", row("label"))
            Assert.Equal(id & "x", row("code"))
            Assert.Equal(" SGOT; SGPT", row("Parts"))
            Assert.Equal("SGPT", row("lastpart"))
            Assert.Equal(Date.Today, row("day"))
            ' between @d and @d with the same date matches only rows whose made falls on that day,
            ' because made is cast to date first.
            Assert.Equal(1, Table(c, "select * from tblitem where cast(made as date) between @d and @d and id=@id", "@d", Date.Today, "@id", id).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LicenceDatabasesRefuseEveryLogin()
        For Each db In {"lab_registry", "labdata"}
            Dim ex = Assert.Throws(Of SqlException)(Function() Connect(db))
            ' 18456 is SQL Server's login-failed error number, expected for both databases even as
            ' sa.
            Assert.Equal(18456, ex.Number)
        Next
    End Sub

    <Fact>
    Public Sub IntegratedSecurityLogsInToMaster()
        ' The Data Source is single-quoted and Integrated Security replaces user and password;
        ' alter database affects no rows, hence 0.
        Using c As New SqlConnection("Data Source='" & server & "';Initial Catalog=master;Integrated Security=True;Pooling=False")
            c.Open()
            Assert.Equal(0, New SqlCommand("alter database shop set multi_user", c).ExecuteNonQuery())
        End Using
    End Sub
End Class
