Imports System.Data.SqlClient

''' <summary>
''' A patient's details for editing, opened from the invoice with PP_Filldetails(clientid).
''' </summary>
Public Class PatientEntry
    ''' <summary>
    ''' Holds the id of the patient loaded last. btnsave_Click updates the row with this id, and
    ''' only PP_Filldetails sets it, when its lookup finds a row.
    ''' </summary>
    Dim clientid As String

    Public Sub PP_Filldetails(ByVal id As String)
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select * from tblclient where clientid=@id", con)
        da.SelectCommand.Parameters.AddWithValue("@id", id)
        da.Fill(dt)
        ' When the id matches no client, the boxes and clientid keep their earlier values, so a
        ' later save still targets the patient loaded before.
        If dt.Rows.Count <> 0 Then
            clientid = id
            txtname.Text = dt.Rows(0).Item("clientname").ToString
            txtfather.Text = dt.Rows(0).Item("father").ToString
            txtmobile.Text = dt.Rows(0).Item("mobile").ToString
            ' The table's column is spelled adress; the update in btnsave_Click writes the same
            ' column.
            txtaddress.Text = dt.Rows(0).Item("adress").ToString
            txtsex.Text = dt.Rows(0).Item("sex").ToString
            txtage.Text = dt.Rows(0).Item("age").ToString
            txtdmy.Text = dt.Rows(0).Item("dmy").ToString
        End If
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' Every column that PP_Filldetails reads is written back as the boxes' text, and the
            ' where clause limits the update to clientid.
            Dim cmd As New SqlCommand("update tblclient set clientname=@name,father=@father,mobile=@mobile,adress=@address,sex=@sex,age=@age,dmy=@dmy where clientid=@id", con)
            cmd.Parameters.AddWithValue("@name", txtname.Text)
            cmd.Parameters.AddWithValue("@father", txtfather.Text)
            cmd.Parameters.AddWithValue("@mobile", txtmobile.Text)
            cmd.Parameters.AddWithValue("@address", txtaddress.Text)
            cmd.Parameters.AddWithValue("@sex", txtsex.Text)
            cmd.Parameters.AddWithValue("@age", txtage.Text)
            cmd.Parameters.AddWithValue("@dmy", txtdmy.Text)
            cmd.Parameters.AddWithValue("@id", clientid)
            ' This runs on the shared con, which PP_Create_Connection must already have opened; a
            ' closed connection throws and ends in the Catch below.
            cmd.ExecuteNonQuery()
            MsgBox("Data Updated Successfully")
        Catch ex As Exception
            MsgBox("Data Not Saved.." & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
