' Runs the SQL in the query box against master on the typed server and reports success or the
' error in a message box.
Imports System.Data.SqlClient
Public Class dbrepair

    Private Sub btnDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebug.Click
        Dim cmd As SqlCommand = Nothing
        Try
            Dim myConnection As SqlConnection = New SqlConnection("Data Source='" & txtserver.Text & "';Initial Catalog=master;Integrated Security=True;Pooling=False")
            cmd = New SqlCommand(cmbquery.Text, myConnection)
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            MsgBox("Done.", vbInformation, " Update")
        Catch ex As Exception
            MsgBox("Error" & Err.Description & "", vbCritical)
        Finally
            ' Closes the connection even when Open or ExecuteNonQuery threw; SqlConnection allows
            ' Close on an already closed connection.
            If cmd IsNot Nothing Then cmd.Connection.Close()
        End Try


    End Sub
End Class
