' Maintains per-agent test rates in tblagentrate as a child window of MDIParent1. Loading fills
' the agent and test dropdowns, then Fill_dgvbilling lists the selected agent's rates in dgv1. The
' add button inserts or updates a row depending on whether txtheaderid holds a rate id, and both
' paths reload the grid afterward. Finishing a grid cell edit writes a rate straight back. Every
' command uses the shared connection con, which must already be open for ExecuteNonQuery to
' succeed.
Imports System.Data.SqlClient
Public Class agentratemaster
    Dim daH As New SqlDataAdapter
    Dim da As New SqlDataAdapter
    Private Sub agentratemaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = MDIParent1
        ' Both combos are filled before Fill_dgvbilling because its query reads
        ' cmbagent.SelectedValue.
        PP_FillCombo(cmbagent, "select agid,agname from tblagent order by agname asc", "agname", "agid")
        PP_FillCombo(cmbtest, "select testid,productname from tbltestheader order by productname asc", "productname", "testid")
        Fill_dgvbilling()
    End Sub
    Sub Fill_dgvbilling()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        ' The joins supply the product name for display and keep only rows whose agent and test
        ' still exist.
        Dim qry As String = "select rid,a.agid,a.testid, productname as [Test],a.rate from tblagentrate a,tblagent b,tbltestheader c where a.agid=b.agid and a.testid=c.testid and a.agid=@agid order by productname asc"
        da.SelectCommand = New SqlCommand(qry, con)
        da.SelectCommand.Parameters.AddWithValue("@agid", cmbagent.SelectedValue.ToString)
        da.Fill(dt)
        ' An agent with no rates hides the grid rather than clearing it, so the previous agent's
        ' rows are not left showing.
        If dt.Rows.Count <> 0 Then
            dgv1.DataSource = dt
            ' Indices follow the select list: 0 rid, 1 agid, 2 testid, 3 Test, 4 rate.
            dgv1.Columns(0).Visible = False
            dgv1.Columns(2).Visible = False
            dgv1.Columns(3).Visible = False
            dgv1.Columns(4).Visible = False
            PP_DGVAutoResize_Global(dgv1)
            dgv1.Visible = True
        Else
            dgv1.Visible = False
        End If
    End Sub

    Private Sub btnadd_billing_Click(sender As Object, e As EventArgs) Handles btnadd_billing.Click
        ' Empty text means no existing rate is chosen, so a new row is inserted; otherwise the
        ' text is the rid to overwrite.
        If txtheaderid.Text = "" Then
            pp_save()
        Else
            pp_update()
        End If
    End Sub
    Private Sub pp_save()
        Dim daH As New SqlDataAdapter
        Dim tdate As String
        Dim tdt As Date = DateTime.Now
        Dim month As Integer
        Dim day As Integer
        Dim year As Integer

        month = tdt.Month()
        day = tdt.Day()
        year = tdt.Year()
        tdate = month.ToString & "/" & day.ToString & "/" & year.ToString

        Try
            Dim qryH As String
            ' No column list is given, so the three values must match the table's insertable
            ' columns in order.
            qryH = "insert into tblagentrate values (@agid,@testid,@rate)"
            daH.InsertCommand = New SqlCommand(qryH, con)
            daH.InsertCommand.Parameters.AddWithValue("@agid", cmbagent.SelectedValue.ToString())
            daH.InsertCommand.Parameters.AddWithValue("@testid", cmbtest.SelectedValue.ToString())
            ' The rate goes as raw text with no client-side check, so a value the server rejects
            ' ends up in the Catch below.
            daH.InsertCommand.Parameters.AddWithValue("@rate", txtprice.Text)
            daH.InsertCommand.ExecuteNonQuery()
            MsgBox("Data Saved Sucessfully")
            Fill_dgvbilling()
        Catch ex As Exception
            ' Err.Description carries the message of the exception that stopped the insert.
            MsgBox("Data Not Saved.." + Err.Description + "", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub pp_update()
        Dim da As New SqlDataAdapter
        Try
            Dim qry As String
            qry = "update tblagentrate set agid=@agid,testid=@testid,rate=@rate where rid=@rid"
            da.UpdateCommand = New SqlCommand(qry, con)
            da.UpdateCommand.Parameters.AddWithValue("@agid", cmbagent.SelectedValue.ToString)
            da.UpdateCommand.Parameters.AddWithValue("@testid", cmbtest.SelectedValue.ToString)
            da.UpdateCommand.Parameters.AddWithValue("@rate", txtprice.Text)
            ' Agent and test are rewritten too, so this can move an existing rate to a different
            ' agent and test pairing.
            da.UpdateCommand.Parameters.AddWithValue("@rid", txtheaderid.Text)
            da.UpdateCommand.ExecuteNonQuery()
            MsgBox("Data Updated Sucessfully")
            Fill_dgvbilling()
        Catch ex As Exception
            MsgBox("Data Not Saved" + Err.Description + "", MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Changing the agent combo does not reload the grid by itself; this button does.
        Fill_dgvbilling()
    End Sub

    Private Sub dgv1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgv1.CellEndEdit
        If dgv1.RowCount <> 0 Then
            Dim da As New SqlDataAdapter
            Try
                Dim qry As String
                ' Only the rate changes here, keyed by the row's rid, and it is saved at once
                ' without confirmation.
                qry = "update tblagentrate set rate=@rate where rid=@rid"
                da.UpdateCommand = New SqlCommand(qry, con)
                da.UpdateCommand.Parameters.AddWithValue("@rate", Convert.ToString(dgv1.Rows(e.RowIndex).Cells(6).Value))
                da.UpdateCommand.Parameters.AddWithValue("@rid", Convert.ToString(dgv1.Rows(e.RowIndex).Cells(2).Value))
                da.UpdateCommand.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Data Not Saved" + Err.Description + "", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
End Class
