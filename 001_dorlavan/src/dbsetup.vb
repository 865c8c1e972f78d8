''' <summary>
''' Saves the database server and name that PP_Create_Connection opens at the next start.
''' </summary>
Public Class dbsetup
    Private Sub dbsetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtserver.Text = My.Settings.dbserver
        txtdatabase.Text = My.Settings.dbname
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        My.Settings.dbserver = txtserver.Text
        My.Settings.dbname = txtdatabase.Text
        My.Settings.Save()
        MsgBox("Please Restart Software..")
        Me.Close()
    End Sub
End Class
