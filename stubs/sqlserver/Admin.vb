Imports System.IO
Imports Mono.Data.Sqlite

' Stand-in for SQL Server (part of stubs/sqlserver): the statements about whole databases.
' CREATE DATABASE makes the database's file, ALTER DATABASE ... SET checks that it exists,
' DBCC CHECKDB runs SQLite's integrity check on that file.
Public Module Admin
    ' The file of a database that exists; SQL Server's error where none does.
    Public Function Existing(dataDir As String, name As String) As String
        Dim file = TdsSession.FileOf(dataDir, name)
        If Not IO.File.Exists(file) Then Throw New Exception("Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Return file
    End Function

    ' Returns Nothing where the statement is an ordinary one; throws SQL Server's error where it fails.
    Public Function Run(t As List(Of String), dataDir As String, db As SqliteConnection) As String
        Dim first = t(0).ToLowerInvariant()
        Dim second = If(t.Count > 1, t(1).ToLowerInvariant(), "")
        If first = "create" AndAlso second = "database" Then
            Dim file = TdsSession.FileOf(dataDir, t(2))
            If IO.File.Exists(file) Then Throw New Exception("Database '" & t(2) & "' already exists. Choose a different database name.")
            TdsSession.Open(file).Dispose()
            Return "created"
        End If
        If first = "alter" AndAlso second = "database" Then
            Existing(dataDir, t(2))
            Return "altered"
        End If
        If first = "dbcc" AndAlso second = "checkdb" Then
            Dim name = t(3).TrimStart("N"c, "n"c).Trim("'"c)
            Using c = TdsSession.Open(Existing(dataDir, name)), cmd As New SqliteCommand("pragma integrity_check", c)
                Dim result = CStr(cmd.ExecuteScalar())
                If result <> "ok" Then Throw New Exception("CHECKDB found errors in database '" & name & "': " & result)
            End Using
            Return "checked"
        End If
        Return Nothing
    End Function
End Module
