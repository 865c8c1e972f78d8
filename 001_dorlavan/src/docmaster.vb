Imports System.Data.SqlClient

''' <summary>
''' Adds a referring doctor (tbldoctor), whom the invoice's doctor list then offers; f1 is the
''' doctor's referral percent.
''' </summary>
Public Class docmaster
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        ' A blank or space-only name stops the save silently, with no message and no insert.
        If txtdocname.Text.Trim() = "" Then Exit Sub
        Try
            Dim cmd As New SqlCommand("insert into tbldoctor (docname,hospital,doccontact,docaddress,f1) values (@name,@hospital,@contact,@address,@f1)", con)
            cmd.Parameters.AddWithValue("@name", txtdocname.Text)
            cmd.Parameters.AddWithValue("@hospital", txthospital.Text)
            cmd.Parameters.AddWithValue("@contact", txtcontact.Text)
            cmd.Parameters.AddWithValue("@address", txtaddress.Text)
            ' Val reads the leading number of the text, so "12.5%" stores 12.5, and blank or
            ' non-numeric text stores 0.
            cmd.Parameters.AddWithValue("@f1", Val(txtf1.Text))
            cmd.ExecuteNonQuery()
            MsgBox("Data Saved Successfully")
            ' The form closes only after a successful insert; on failure it stays open with the
            ' entries kept.
            Me.Close()
        Catch ex As Exception
            MsgBox("Data Not Saved.." & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
