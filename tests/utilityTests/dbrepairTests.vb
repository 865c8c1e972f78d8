Imports System.Data.SqlClient
Imports System.IO
Imports utility

' Repair Database (Button11) → dbrepair's Debug button, against the SQL Server stand-in.
Public Class dbrepairTests
    ''' <summary>
    ''' server and dataDir come from StandIn.Start once for the class; the damaged-file test writes
    ''' into dataDir.
    ''' </summary>
    Private Shared ReadOnly server As String
    Private Shared dataDir As String

    ''' <summary>
    ''' oxylabdb is created once so the preset queries have a database to run on.
    ''' </summary>
    Shared Sub New()
        server = StandIn.Start(dataDir)
        Using c As New SqlConnection("Data Source=" & server & ";Initial Catalog=master;User ID=sa;Password=x;Pooling=False")
            c.Open()
            Call New SqlCommand("create database oxylabdb", c).ExecuteNonQuery()
        End Using
    End Sub

    Private Function Debug(query As Integer) As List(Of String)
        Dim f As New dbrepair
        Ui.Run(Sub() f.Show())
        f.txtserver.Text = server
        f.cmbquery.SelectedIndex = query
        Dim said = Ui.Run(Sub() f.btnDebug.PerformClick())
        f.Close()
        Return said
    End Function

    <Fact>
    Public Sub SingleUserCheckdbAndMultiUserRunOnTheProgramsDatabase()
        ' Each of the presets at indexes 0 to 3 must report only "Done.".
        Assert.Equal({"Done."}, Debug(0))
        Assert.Equal({"Done."}, Debug(1))
        Assert.Equal({"Done."}, Debug(2))
        Assert.Equal({"Done."}, Debug(3))
    End Sub

    <Fact>
    Public Sub CheckdbOnADamagedFileReportsTheError()
        Dim file = Path.Combine(dataDir, "damaged.db")
        Using c As New SqlConnection("Data Source=" & server & ";Initial Catalog=master;User ID=sa;Password=x;Pooling=False")
            c.Open()
            Call New SqlCommand("create database damaged", c).ExecuteNonQuery()
        End Using
        ' After database damaged is created, damaged.db in dataDir is overwritten with 4096 bytes
        ' of &H5A, so CHECKDB must report one error containing "not a database".
        IO.File.WriteAllBytes(file, Enumerable.Repeat(CByte(&H5A), 4096).ToArray())
        Dim f As New dbrepair
        Ui.Run(Sub() f.Show())
        f.txtserver.Text = server
        ' The query is typed into cmbquery instead of chosen by index, so a statement outside the
        ' presets runs.
        f.cmbquery.Text = "DBCC CHECKDB (N'damaged', REPAIR_FAST) WITH ALL_ERRORMSGS, NO_INFOMSGS;"
        Dim said = Ui.Run(Sub() f.btnDebug.PerformClick())
        f.Close()
        Assert.Single(said)
        Assert.StartsWith("Error", said(0))
        Assert.Contains("not a database", said(0))
    End Sub
End Class
