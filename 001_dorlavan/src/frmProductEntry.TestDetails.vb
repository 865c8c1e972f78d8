' Loads a product's test from SQL Server into the form, lets the user build and reorder its detail
' rows in dgv, and writes the header and every detail back in one transaction. txtid holds the
' stored test id: when it is empty, a save inserts a new header; otherwise it updates the header
' and replaces the details. Two side panels edit data for one test code of that test: GroupBox3
' holds suggestions in dgv1 and GroupBox4 holds reference ranges in dgvrr. Each panel is loaded by
' a query filtered on txtid and the code, and saved by deleting that code's rows and inserting the
' grid again. All queries share the form's con connection, and the save methods call
' BeginTransaction on it, which needs an open connection.
Imports System.Data.SqlClient
Partial Public Class frmProductEntry
    Inherits Form

    ''' <summary>
    ''' Fills the form from the query below, which returns one row per detail. For example, a header
    ''' with three details gives three rows: the header fields come from row 0 and the grid gets
    ''' three rows. If nothing matches (no header for the product, or no category for its type),
    ''' nothing on the form changes, and the grid keeps whatever rows it already held.
    ''' </summary>
    Public Sub PP_Filldetails_TEST(ByVal id As String)

        Dim da1 As SqlDataAdapter

        Dim dt1 As New DataTable
        da1 = New SqlDataAdapter
        Dim q As String
        ' The inner join needs a matching category. A test with no detail rows returns its header
        ' alone, with no row for the grid. Header fields repeat on every row and are read from
        ' row 0.
        q = "select d.*,f.*,catname from  tbltestheader d left join tbltestdetails f on d.testid=f.hid, tblcategory g where d.type=g.catid and d.productid=@id order by f.did asc"
        da1.SelectCommand = New SqlCommand(q, con)
        ' If turns a Nothing id into "", so the parameter always carries a value.
        da1.SelectCommand.Parameters.AddWithValue("@id", If(id, ""))
        da1.Fill(dt1)

        If dt1.Rows.Count <> 0 Then

            txtproid.Text = dt1.Rows(0)("productid").ToString
            txtname.Text = dt1.Rows(0)("productname").ToString
            txtchk.Text = dt1.Rows(0)("productname").ToString
            ' txtdesc receives the raw type id, while cmbtype below gets the category name from
            ' the join.
            txtdesc.Text = dt1.Rows(0)("type").ToString
            txtprice.Text = dt1.Rows(0)("price").ToString
            txthsn.Text = dt1.Rows(0)("hsn").ToString
            cmbtype.Text = dt1.Rows(0)("catname").ToString
            txtid.Text = dt1.Rows(0)("testid").ToString
            txtheading.Text = dt1.Rows(0)("heading").ToString
            txtmethod.Text = dt1.Rows(0)("method").ToString
            txtcomment.Text = dt1.Rows(0)("comment").ToString
            ' The string is converted implicitly to a CheckState. This works while the column
            ' holds the numeric text ("0", "1" or "2") that CStr(cbnewpage.CheckState) writes on
            ' save; any other text throws here.
            cbnewpage.CheckState = dt1.Rows(0)("newpage").ToString

            ' Empties the grid first, so loading again does not append to rows from an earlier
            ' test.
            dgv.RowCount = 0
            For Each row As DataRow In dt1.Rows
                ' A header with no details still yields one row from the left join, with a null
                ' did, and that row must not become an empty grid line.
                If IsDBNull(row("did")) Then Continue For
                With dgv
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("val1").Value = row("val1")
                    .Rows(.Rows.Count - 1).Cells("val2").Value = row("val2")
                    .Rows(.Rows.Count - 1).Cells("val3").Value = row("val3")
                    .Rows(.Rows.Count - 1).Cells("val4").Value = row("val4")
                    .Rows(.Rows.Count - 1).Cells("val5").Value = row("val5")
                    .Rows(.Rows.Count - 1).Cells("min").Value = row("min")
                    .Rows(.Rows.Count - 1).Cells("max").Value = row("max")
                    .Rows(.Rows.Count - 1).Cells("mf").Value = row("mf")
                    .Rows(.Rows.Count - 1).Cells("testcode").Value = row("testcode")
                    .Rows(.Rows.Count - 1).Cells("method").Value = row("indv_method")
                End With
            Next
            dt1.Clear()

            PP_DGVAutoResize_Global(dgv)
            ' Turns on wrapping and automatic row heights only after the rows exist, so long
            ' values show on several lines.
            dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
            dgv.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        End If

    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub cmbunit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbunit.SelectedIndexChanged

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' Appends one detail row from the entry boxes (txtval6 and txtval7 feed min and max). Nothing
    ''' is checked, and nothing reaches the database until PP_SaveHeader_And_Details runs.
    ''' </summary>
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        With dgv
            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells("val1").Value = txtval1.Text
            .Rows(.Rows.Count - 1).Cells("val2").Value = txtval2.Text
            .Rows(.Rows.Count - 1).Cells("val3").Value = txtval3.Text
            .Rows(.Rows.Count - 1).Cells("val4").Value = txtval4.Text
            .Rows(.Rows.Count - 1).Cells("val5").Value = txtval5.Text
            .Rows(.Rows.Count - 1).Cells("min").Value = txtval6.Text
            .Rows(.Rows.Count - 1).Cells("max").Value = txtval7.Text
            .Rows(.Rows.Count - 1).Cells("mf").Value = cmbmf.Text
            .Rows(.Rows.Count - 1).Cells("testcode").Value = txttestcode.Text
            .Rows(.Rows.Count - 1).Cells("method").Value = txtindv_method.Text

        End With
        PP_DGVAutoResize_Global(dgv)
    End Sub
    ''' <summary>
    ''' Saves the header and details inside one transaction, so either everything is stored or
    ''' nothing is. A new test takes the insert path and gets its id from scope_identity(). A stored
    ''' test takes the update path, which leaves productid unchanged and clears its details. Both
    ''' paths then insert every grid row under testid, in grid order, and commit.
    ''' </summary>
    Private Sub PP_SaveHeader_And_Details()
        Dim testid As String
        Dim ins_str, val1, val2, val3, val4, val5, min, max, mf, testcode, method As String
        Dim da As New SqlDataAdapter
        ' BeginTransaction runs before the Try, so an exception it raises goes to the caller
        ' instead of the Catch below.
        Dim tran As SqlTransaction = con.BeginTransaction
        ' Captured before the insert writes the new id into txtid, so the Catch still knows which
        ' path ran.
        Dim newtest As Boolean = txtid.Text = ""

        Try
            If txtid.Text = "" Then
                ' With no column list, the nine values must follow the table's non-identity column
                ' order.
                ins_str = "insert into tbltestheader values (@heading,@method,@productid,@comment,@productname,@type,@hsn,@price,@newpage)"
                ' Both statements run in one batch. The insert returns no result set, so
                ' ExecuteScalar returns the selected scope_identity(), the testid just generated
                ' in this scope.
                ins_str = ins_str & " select scope_identity()"
                da.InsertCommand = New SqlCommand(ins_str, con, tran)
                da.InsertCommand.Parameters.AddWithValue("@heading", txtheading.Text)
                da.InsertCommand.Parameters.AddWithValue("@method", txtmethod.Text)
                da.InsertCommand.Parameters.AddWithValue("@productid", txtproid.Text)
                da.InsertCommand.Parameters.AddWithValue("@comment", txtcomment.Text)
                da.InsertCommand.Parameters.AddWithValue("@productname", txtname.Text)
                ' With no category selected, SelectedValue is Nothing and ToString throws; the
                ' Catch turns that into a rollback.
                da.InsertCommand.Parameters.AddWithValue("@type", cmbtype.SelectedValue.ToString)
                da.InsertCommand.Parameters.AddWithValue("@hsn", txthsn.Text)
                da.InsertCommand.Parameters.AddWithValue("@price", txtprice.Text)
                ' CStr of the enum gives its numeric text, for example "1" for Checked, and
                ' PP_Filldetails_TEST converts that text back.
                da.InsertCommand.Parameters.AddWithValue("@newpage", CStr(cbnewpage.CheckState))
                testid = da.InsertCommand.ExecuteScalar().ToString
                txtid.Text = testid
            Else
                ins_str = "update tbltestheader set heading=@heading,method=@method,comment=@comment,productname=@productname,type=@type,price=@price,hsn=@hsn,newpage=@newpage where testid=@testid"
                da.UpdateCommand = New SqlCommand(ins_str, con, tran)
                da.UpdateCommand.Parameters.AddWithValue("@heading", txtheading.Text)
                da.UpdateCommand.Parameters.AddWithValue("@method", txtmethod.Text)
                da.UpdateCommand.Parameters.AddWithValue("@comment", txtcomment.Text)
                da.UpdateCommand.Parameters.AddWithValue("@productname", txtname.Text)
                da.UpdateCommand.Parameters.AddWithValue("@type", cmbtype.SelectedValue.ToString)
                da.UpdateCommand.Parameters.AddWithValue("@price", txtprice.Text)
                da.UpdateCommand.Parameters.AddWithValue("@hsn", txthsn.Text)
                da.UpdateCommand.Parameters.AddWithValue("@newpage", CStr(cbnewpage.CheckState))
                da.UpdateCommand.Parameters.AddWithValue("@testid", txtid.Text)
                da.UpdateCommand.ExecuteNonQuery()

                testid = txtid.Text
                ' Details are replaced, not merged: every row of this test is deleted and the grid
                ' is inserted again in its current order. That is how removed rows and up/down
                ' reordering reach the database. The delete reads txtid, which equals testid
                ' on this path.
                PP_delete_details(tran)
            End If

            ' Rows are inserted in grid order. PP_Filldetails_TEST reads details back ordered by
            ' did, so the order survives a reload only as far as did grows with each insert.
            For Each row As DataGridViewRow In dgv.Rows
                ' Cell values are Objects assigned into Strings, so numbers become text, and an
                ' empty cell leaves Nothing, which the If calls below replace with "".
                val1 = row.Cells("val1").Value
                val2 = row.Cells("val2").Value
                val3 = row.Cells("val3").Value
                val4 = row.Cells("val4").Value
                val5 = row.Cells("val5").Value
                min = row.Cells("min").Value
                max = row.Cells("max").Value
                mf = row.Cells("mf").Value
                testcode = row.Cells("testcode").Value
                method = row.Cells("method").Value

                ins_str = "insert into tbltestdetails ([hid],[val1],[val2],[val3],[val4],[val5],[min],[max],[mf],[testcode],[indv_method])"
                ins_str = ins_str & " values(@hid,@val1,@val2,@val3,@val4,@val5,@min,@max,@mf,@testcode,@method)"
                ' A new command is built for every row, and each one joins the same transaction,
                ' so any failed row rolls back the header work as well.
                da.InsertCommand = New SqlCommand(ins_str, con, tran)
                ' hid ties each detail to the header; it is the same id that the delete and the
                ' load query match on.
                da.InsertCommand.Parameters.AddWithValue("@hid", If(testid, ""))
                da.InsertCommand.Parameters.AddWithValue("@val1", If(val1, ""))
                da.InsertCommand.Parameters.AddWithValue("@val2", If(val2, ""))
                da.InsertCommand.Parameters.AddWithValue("@val3", If(val3, ""))
                da.InsertCommand.Parameters.AddWithValue("@val4", If(val4, ""))
                da.InsertCommand.Parameters.AddWithValue("@val5", If(val5, ""))
                da.InsertCommand.Parameters.AddWithValue("@min", If(min, ""))
                da.InsertCommand.Parameters.AddWithValue("@max", If(max, ""))
                da.InsertCommand.Parameters.AddWithValue("@mf", If(mf, ""))
                da.InsertCommand.Parameters.AddWithValue("@testcode", If(testcode, ""))
                da.InsertCommand.Parameters.AddWithValue("@method", If(method, ""))
                da.InsertCommand.ExecuteNonQuery()
            Next

            tran.Commit()
            MsgBox("Data Saved..," & Err.Description & "", vbInformation)

        Catch ex As Exception
            ' The rollback removes a header inserted in this call. Clearing txtid then makes the
            ' next save take the insert path again; a stored test keeps its ids.
            tran.Rollback()
            If newtest Then
                txtproid.Text = ""
                txtid.Text = ""
            End If
            MsgBox("Data Not Saved..," & Err.Description & "", vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every detail of the test named by txtid. It runs on the caller's transaction, so a
    ''' later failed insert rolls the deleted rows back as well.
    ''' </summary>
    Private Sub PP_delete_details(ByVal tran As SqlTransaction)
        Dim ins_str As String

        ins_str = "delete from tbltestdetails where hid=@hid"
        daH.DeleteCommand = New SqlCommand(ins_str, con, tran)
        daH.DeleteCommand.Parameters.AddWithValue("@hid", txtid.Text)
        daH.DeleteCommand.ExecuteNonQuery()

    End Sub

    Private Sub dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellClick
        ' Columns are matched by position: 0 opens reference ranges, 1 removes the row, 2 opens
        ' advice texts. Cell 11 is taken as the test code, so moving grid columns in the designer
        ' changes what these clicks do. A header click (row -1) has no row behind it.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            ' Removing a row only changes the grid; the database loses the row at the next header
            ' save, because the details are replaced.
            dgv.Rows.Remove(dgv.Rows(e.RowIndex))
        ElseIf e.ColumnIndex = 2 Then
            ' Loads the suggestions for this row's code under the current txtid into dgv1.
            PP_Fill_Sugg(dgv.Rows(e.RowIndex).Cells(11).Value)
            ' cmbtcode lists the test's codes by name: the row's code is its value
            PP_Fill_Testcodes(txtid.Text)
            ' The combo is refilled before this assignment so it can select the row's code. A row
            ' added but not yet saved has a code that tbltestdetails does not hold, so that code
            ' cannot be in the list.
            cmbtcode.SelectedValue = dgv.Rows(e.RowIndex).Cells(11).Value
            GroupBox3.Visible = True
        ElseIf e.ColumnIndex = 0 Then
            PP_Fill_Rrange(dgv.Rows(e.RowIndex).Cells(11).Value)
            ' cmbtestcode takes the code as plain text; PP_Save_Rrange later deletes by that text.
            cmbtestcode.Text = dgv.Rows(e.RowIndex).Cells(11).Value
            GroupBox4.Visible = True
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        PP_ClearAll()
    End Sub

    ''' <summary>
    ''' Moves the selected detail row up one place. For example, with row 3 selected, the row is
    ''' removed and inserted at index 2, the same column is selected there, and the grid scrolls to
    ''' it. Row 0 cannot move up.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        With dgv
            Dim indexCol As Integer
            Dim indexRow As Integer
            Dim row As DataGridViewRow
            Dim rows As DataGridViewRowCollection
            Dim maxIndex As Integer
            Try
                maxIndex = .Rows.Count
                indexRow = .SelectedCells.Item(0).OwningRow.Index
                If indexRow = 0 Then Exit Sub
                indexCol = .SelectedCells.Item(0).OwningColumn.Index
                rows = .Rows
                row = rows.Item(indexRow)
                rows.Remove(row)
                ' After the removal, the rows above keep their indices, so inserting at indexRow -
                ' 1 puts the row just before its old upper neighbour.
                rows.Insert((indexRow - 1), row)
                .ClearSelection()
                .Rows(indexRow - 1).Cells(indexCol).Selected = True
                .FirstDisplayedScrollingRowIndex = indexRow - 1
                ' The current cell moves to the moved row, in the leftmost displayed column.
                .CurrentCell = .Item(.FirstDisplayedCell.ColumnIndex, indexRow - 1)
            Catch

            End Try
        End With
    End Sub

    ''' <summary>
    ''' The mirror of the move up. For example, with five rows and index 2 selected, the row is
    ''' removed and inserted at index 3; index 4 exits at once.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        With dgv
            Dim indexCol As Integer
            Dim indexRow As Integer
            Dim row As DataGridViewRow
            Dim rows As DataGridViewRowCollection
            Dim maxIndex As Integer
            Try
                maxIndex = .Rows.Count
                indexRow = .SelectedCells.Item(0).OwningRow.Index
                ' The last row cannot move down. As in the move up, errors such as having no
                ' selected cell are swallowed by the empty Catch.
                If indexRow = maxIndex - 1 Then Exit Sub
                indexCol = .SelectedCells.Item(0).OwningColumn.Index
                rows = .Rows
                row = rows.Item(indexRow)
                rows.Remove(row)
                rows.Insert((indexRow + 1), row)
                .ClearSelection()
                .Rows(indexRow + 1).Cells(indexCol).Selected = True
                .FirstDisplayedScrollingRowIndex = indexRow + 1
                .CurrentCell = .Item(.FirstDisplayedCell.ColumnIndex, indexRow + 1)
            Catch

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Adds one suggestion to dgv1 under the code selected in cmbtcode. Nothing is stored until
    ''' Button2 runs PP_Save_Sugg.
    ''' </summary>
    Private Sub btnadd_billing_Click(sender As Object, e As EventArgs) Handles btnadd_billing.Click
        With dgv1
            .Rows.Add()
            ' A code must be selected in cmbtcode. Its value, the testcode, is stored here, not
            ' the val1 text the combo shows.
            .Rows(.Rows.Count - 1).Cells("tcode").Value = cmbtcode.SelectedValue.ToString
            .Rows(.Rows.Count - 1).Cells("test").Value = txtsuggestion.Text
            .Rows(.Rows.Count - 1).Cells("sc").Value = txtsc.Text
            .Rows(.Rows.Count - 1).Cells("Abnormal").Value = CheckBox1.CheckState
        End With
        PP_DGVAutoResize_Global(dgv1)
    End Sub

    Private Sub dgv1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv1.CellClick
        ' Column 0 of dgv1 removes a row, and the RowIndex check ignores header clicks. The
        ' removal reaches the database only when the suggestions are saved.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            dgv1.Rows.Remove(dgv1.Rows(e.RowIndex))
        End If
    End Sub

    ''' <summary>
    ''' Binds cmbtcode to the stored detail rows of the test id, showing val1 and returning
    ''' testcode. The rows come from the database, not from dgv, so unsaved grid rows are not
    ''' listed.
    ''' </summary>
    Public Sub PP_Fill_Testcodes(ByVal id As String)
        Dim da1 As New SqlDataAdapter
        Dim dt1 As New DataTable
        da1.SelectCommand = New SqlCommand("SELECT testcode,val1 FROM tbltestdetails where hid=@hid", con)
        da1.SelectCommand.Parameters.AddWithValue("@hid", If(id, ""))
        da1.Fill(dt1)
        ' The old binding is dropped first, so the member names are set while the combo is
        ' unbound, and then the new table is attached.
        cmbtcode.DataSource = Nothing
        cmbtcode.DisplayMember = "val1"
        cmbtcode.ValueMember = "testcode"
        cmbtcode.DataSource = dt1

    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ' The panel edits data keyed on a stored test id, so a test that has not been saved yet is
        ' refused.
        If txtid.Text = "" Then MsgBox("Error") : Exit Sub

        PP_Fill_Testcodes(txtid.Text)
        GroupBox3.Visible = True

    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        GroupBox3.Visible = False
    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        GroupBox4.Visible = False
    End Sub

    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        If txtid.Text = "" Then MsgBox("Error") : Exit Sub

        ' Passes the stored test id to autorefrange before showing it.
        autorefrange.PP_Fill_Testcodes(txtid.Text)
        autorefrange.Show()
    End Sub
    ''' <summary>
    ''' Adds one reference range to dgvrr under the code typed or shown in cmbtestcode. It is stored
    ''' only when Button3 runs PP_Save_Rrange.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        With dgvrr
            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells("proid").Value = cmbtestcode.Text
            .Rows(.Rows.Count - 1).Cells("rrname").Value = txtrr.Text
            .Rows(.Rows.Count - 1).Cells("rrsc").Value = txtrrsc.Text
            .Rows(.Rows.Count - 1).Cells("hi").Value = txthi.Text
            .Rows(.Rows.Count - 1).Cells("low").Value = txtlow.Text

        End With
        PP_DGVAutoResize_Global(dgvrr)
    End Sub

    Private Sub dgvrr_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvrr.CellClick
        ' As in dgv1, column 0 removes the clicked row and header clicks are ignored.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            dgvrr.Rows.Remove(dgvrr.Rows(e.RowIndex))
        End If
    End Sub

#Region "Suggestions and reference ranges"
    ''' <summary>
    ''' Loads the suggestions for code id under the current txtid into dgv1. The grid is unbound and
    ''' emptied before the query, so a code with no suggestions leaves it empty, not showing the
    ''' previous code's rows. For example, switching from a code with three suggestions to one with
    ''' none gives an empty grid.
    ''' </summary>
    Private Sub PP_Fill_Sugg(ByVal id As String)
        Dim da1 As SqlDataAdapter

        Dim dt1 As New DataTable
        da1 = New SqlDataAdapter
        dgv1.DataSource = Nothing
        dgv1.RowCount = 0
        Dim q As String
        q = "select suname,proid,susc,abnormal from tblsuggestions where proid=@proid and testid=@testid"
        da1.SelectCommand = New SqlCommand(q, con)
        da1.SelectCommand.Parameters.AddWithValue("@proid", If(id, ""))
        da1.SelectCommand.Parameters.AddWithValue("@testid", txtid.Text)
        da1.Fill(dt1)
        If dt1.Rows.Count <> 0 Then
            dgv1.RowCount = 0
            For Each row As DataRow In dt1.Rows
                With dgv1
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("test").Value = row("suname")
                    .Rows(.Rows.Count - 1).Cells("tcode").Value = row("proid")
                    .Rows(.Rows.Count - 1).Cells("sc").Value = row("susc")
                    .Rows(.Rows.Count - 1).Cells("abnormal").Value = row("abnormal")
                End With
            Next
            dt1.Clear()

            PP_DGVAutoResize_Global(dgv1)
            dgv1.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
            dgv1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        End If

    End Sub
    ''' <summary>
    ''' Loads the reference ranges for code id under the current txtid into dgvrr. rrid and testid
    ''' are selected but not shown in the grid.
    ''' </summary>
    Private Sub PP_Fill_Rrange(ByVal id As String)
        Dim da1 As SqlDataAdapter

        Dim dt1 As New DataTable
        da1 = New SqlDataAdapter
        ' Same order as in PP_Fill_Sugg: unbind, empty the grid, then fill it by hand.
        dgvrr.DataSource = Nothing
        dgvrr.RowCount = 0
        Dim q As String
        q = "SELECT rrid,rrname,proid,rrsc,testid,hi,low FROM tblrefrange where proid=@proid and testid=@testid"
        da1.SelectCommand = New SqlCommand(q, con)
        da1.SelectCommand.Parameters.AddWithValue("@proid", If(id, ""))
        da1.SelectCommand.Parameters.AddWithValue("@testid", txtid.Text)
        da1.Fill(dt1)
        If dt1.Rows.Count <> 0 Then
            dgvrr.RowCount = 0
            For Each row As DataRow In dt1.Rows
                With dgvrr
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("proid").Value = row("proid")
                    .Rows(.Rows.Count - 1).Cells("rrname").Value = row("rrname")
                    .Rows(.Rows.Count - 1).Cells("rrsc").Value = row("rrsc")
                    .Rows(.Rows.Count - 1).Cells("hi").Value = row("hi")
                    .Rows(.Rows.Count - 1).Cells("low").Value = row("low")
                End With
            Next
            dt1.Clear()

            PP_DGVAutoResize_Global(dgvrr)
            dgvrr.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
            dgvrr.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        End If
    End Sub

    ''' <summary>
    ''' Replaces the suggestions of one test code in a single transaction. For example, if the
    ''' database held three rows for code X and dgv1 now holds two, after the commit X has exactly
    ''' those two rows, all under the testid in txtid.
    ''' </summary>
    Private Sub PP_Save_Sugg()
        Dim da As New SqlDataAdapter
        Dim test, tcode, sc, abn As String
        Dim tran As SqlTransaction = con.BeginTransaction
        Dim ins_str As String

        Try

            ' Only rows for the selected test code are deleted. Every grid row is then inserted
            ' under its own tcode cell, so the grid is expected to hold just that code's rows, as
            ' PP_Fill_Sugg loads them.
            ins_str = "delete from tblsuggestions where testid=@testid and proid=@proid "
            da.DeleteCommand = New SqlCommand(ins_str, con, tran)
            da.DeleteCommand.Parameters.AddWithValue("@testid", txtid.Text)
            ' With no code selected, SelectedValue is Nothing and ToString throws inside the Try,
            ' so the transaction rolls back before anything is deleted.
            da.DeleteCommand.Parameters.AddWithValue("@proid", cmbtcode.SelectedValue.ToString)
            da.DeleteCommand.ExecuteNonQuery()


            For Each row As DataGridViewRow In dgv1.Rows

                test = row.Cells("test").Value
                tcode = row.Cells("tcode").Value
                sc = row.Cells("sc").Value
                abn = row.Cells("abnormal").Value
                ins_str = "insert into tblsuggestions (suname,proid,susc,testid,abnormal)"
                ins_str = ins_str & " values(@suname,@proid,@susc,@testid,@abnormal)"
                da.InsertCommand = New SqlCommand(ins_str, con, tran)
                da.InsertCommand.Parameters.AddWithValue("@suname", If(test, ""))
                da.InsertCommand.Parameters.AddWithValue("@proid", If(tcode, ""))
                da.InsertCommand.Parameters.AddWithValue("@susc", If(sc, ""))
                da.InsertCommand.Parameters.AddWithValue("@testid", txtid.Text)
                da.InsertCommand.Parameters.AddWithValue("@abnormal", If(abn, ""))
                da.InsertCommand.ExecuteNonQuery()


            Next

            tran.Commit()
            MsgBox("Data Saved..," & Err.Description & "", vbInformation)

        Catch ex As Exception
            tran.Rollback()
            MsgBox("Data Not Saved..," & Err.Description & "", vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the reference ranges of one code in a single transaction, in the same way as
    ''' PP_Save_Sugg. The delete uses cmbtestcode's current text, while each insert uses the row's
    ''' own proid cell. The two agree only while the combo still shows the code that dgvrr was
    ''' loaded for.
    ''' </summary>
    Private Sub PP_Save_Rrange()
        Dim da As New SqlDataAdapter
        Dim tcode, rrname, rrsc, hi, low As String
        Dim tran As SqlTransaction = con.BeginTransaction
        Dim ins_str As String

        Try

            ins_str = "delete from tblrefrange where testid=@testid and proid=@proid "
            da.DeleteCommand = New SqlCommand(ins_str, con, tran)
            da.DeleteCommand.Parameters.AddWithValue("@testid", txtid.Text)
            da.DeleteCommand.Parameters.AddWithValue("@proid", cmbtestcode.Text)
            da.DeleteCommand.ExecuteNonQuery()


            For Each row As DataGridViewRow In dgvrr.Rows

                tcode = row.Cells("proid").Value
                rrname = row.Cells("rrname").Value
                rrsc = row.Cells("rrsc").Value
                hi = row.Cells("hi").Value
                low = row.Cells("low").Value
                ins_str = "insert into tblrefrange (rrname,proid,rrsc,testid,hi,low)"
                ins_str = ins_str & " values(@rrname,@proid,@rrsc,@testid,@hi,@low)"
                da.InsertCommand = New SqlCommand(ins_str, con, tran)
                da.InsertCommand.Parameters.AddWithValue("@rrname", If(rrname, ""))
                da.InsertCommand.Parameters.AddWithValue("@proid", If(tcode, ""))
                da.InsertCommand.Parameters.AddWithValue("@rrsc", If(rrsc, ""))
                ' Every row is stored under the current txtid, whatever test the row was loaded
                ' with.
                da.InsertCommand.Parameters.AddWithValue("@testid", txtid.Text)
                da.InsertCommand.Parameters.AddWithValue("@hi", If(hi, ""))
                da.InsertCommand.Parameters.AddWithValue("@low", If(low, ""))
                da.InsertCommand.ExecuteNonQuery()


            Next

            tran.Commit()
            MsgBox("Data Saved..," & Err.Description & "", vbInformation)

        Catch ex As Exception
            tran.Rollback()
            MsgBox("Data Not Saved..," & Err.Description & "", vbCritical)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Saves the suggestion panel.
        PP_Save_Sugg()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Saves the reference range panel.
        PP_Save_Rrange()
    End Sub
    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        CopyCells()
    End Sub

    Private Sub dgv_KeyDown(sender As Object, e As KeyEventArgs) Handles dgv.KeyDown
        ' Ctrl+C in dgv uses the same copy as LinkLabel8.
        If e.Control AndAlso e.KeyCode = Keys.C Then CopyCells()
    End Sub

    ''' <summary>
    ''' Puts the selected dgv cells on the clipboard, in the formats that GetClipboardContent builds
    ''' from the grid's copy settings.
    ''' </summary>
    Private Sub CopyCells()
        System.Windows.Forms.Clipboard.SetDataObject(dgv.GetClipboardContent())
    End Sub

#End Region

End Class
