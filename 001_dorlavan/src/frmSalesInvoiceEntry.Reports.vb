' Lets the user pick a client, then opens or prepares the lab report for one billed line of the
' invoice and saves it. Choosing a client in lstclient or typing an id in txtclientid fills the
' client fields from tblclient and locks them. Clicking column 1 of dgv, or pressing Ctrl+R,
' checks tblreportheader for the line's billing id. If a report exists, PP_Filldetails_report
' loads it for editing; if not, PP_Filldetails_test loads the test's template lines and PP_Repno
' proposes a report number. PP_SaveReport writes the header and one detail row per dgv2 row in one
' transaction, inserting when txtrepid is empty and updating otherwise; these methods share the
' daH adapter and the con connection.
Partial Public Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Turned green with the text "Old" whenever a client is taken from lstclient, marking the
    ''' loaded client as an existing one.
    ''' </summary>
    Friend WithEvents btnnewold As System.Windows.Forms.Button

    ''' <summary>
    ''' Enter on a selected row copies it into the client fields. Subitem order is 0 id, 1 name, 2
    ''' age, 3 sex, 4 mobile.
    ''' </summary>
    Private Sub lstclient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstclient.KeyDown
        Dim itemx As ListViewItem
        If e.KeyCode = Keys.Enter Then
            If lstclient.SelectedItems.Count <> 0 Then
                itemx = lstclient.SelectedItems(0)
                ' Setting the id fires txtclientid_TextChanged at once, so pp_filladds fills every
                ' field from tblclient first. The list's name, mobile, sex and age then overwrite
                ' those four fields.
                txtclientid.Text = itemx.Text
                txtname.Text = itemx.SubItems(1).Text
                txtmobile.Text = itemx.SubItems(4).Text
                cmbsex.Text = itemx.SubItems(3).Text
                txtage.Text = itemx.SubItems(2).Text
                itemx = Nothing
                ' The list closes once a client is taken, so a second Enter does not repeat the
                ' copy.
                lstclient.Visible = False
                btnnewold.BackColor = Color.Green
                btnnewold.Text = "Old"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same copy as the Enter key handler, but triggered by a double click, with no key check.
    ''' </summary>
    Private Sub lstclient_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstclient.MouseDoubleClick
        Dim itemx As ListViewItem
        If lstclient.SelectedItems.Count <> 0 Then
            itemx = lstclient.SelectedItems(0)
            txtclientid.Text = itemx.Text
            txtname.Text = itemx.SubItems(1).Text
            txtmobile.Text = itemx.SubItems(4).Text
            cmbsex.Text = itemx.SubItems(3).Text
            txtage.Text = itemx.SubItems(2).Text
            itemx = Nothing
            lstclient.Visible = False
            btnnewold.BackColor = Color.Green
            btnnewold.Text = "Old"
        End If
    End Sub

    ''' <summary>
    ''' The suggestion list hides whenever focus leaves it, whether or not a client was chosen.
    ''' </summary>
    Private Sub lstclient_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstclient.Leave
        lstclient.Visible = False
    End Sub

    ''' <summary>
    ''' A non-empty id is treated as an existing client. Its stored details are loaded and the
    ''' detail fields are locked so they cannot be edited here. Clearing the id unlocks them again;
    ''' txtname stays editable in both cases.
    ''' </summary>
    Private Sub txtclientid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtclientid.TextChanged
        If txtclientid.Text <> "" Then
            pp_filladds()
            cmbtitle.Enabled = False
            txtfather.Enabled = False
            txtmobile.Enabled = False
            txtaddress.Enabled = False
            cmbsex.Enabled = False
            txtage.Enabled = False
            cmbdmy.Enabled = False
        Else
            cmbtitle.Enabled = True
            txtfather.Enabled = True
            txtmobile.Enabled = True
            txtaddress.Enabled = True
            cmbsex.Enabled = True
            txtage.Enabled = True
            cmbdmy.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Reads at most one tblclient row for the id in txtclientid, through the shared daH adapter.
    ''' If no row matches, the fields keep their current text and focus does not move.
    ''' </summary>
    Private Sub pp_filladds()
        Dim dt As New DataTable
        Dim str As String
        str = "select top 1 upid,clientid,clientname,mobile,adress,sex,age,dmy,title,father " & _
        "from tblclient where tblclient.clientid = @clientid"
        daH.SelectCommand = New SqlClient.SqlCommand(str, con)
        daH.SelectCommand.Parameters.AddWithValue("@clientid", txtclientid.Text)
        daH.Fill(dt)
        If dt.Rows.Count <> 0 Then
            cmbtitle.Text = dt.Rows(0).Item("title").ToString()
            txtupid.Text = dt.Rows(0).Item("upid").ToString()
            txtname.Text = dt.Rows(0).Item("clientname").ToString()
            txtfather.Text = dt.Rows(0).Item("father").ToString()
            txtmobile.Text = dt.Rows(0).Item("mobile").ToString()
            txtaddress.Text = dt.Rows(0).Item("adress").ToString()
            cmbsex.Text = dt.Rows(0).Item("sex").ToString()
            txtage.Text = dt.Rows(0).Item("age").ToString()
            cmbdmy.Text = dt.Rows(0).Item("dmy").ToString()
            ' Focus moves to the doctor field only after a client was actually found.
            txtdoctor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the patient entry form on the same client id; nothing happens while the id is empty.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If txtclientid.Text <> "" Then
            PatientEntry.Show()
            PatientEntry.PP_Filldetails(txtclientid.Text)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the client fields from tblclient, discarding any unsaved edits in them.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        If txtclientid.Text <> "" Then
            pp_filladds()
        End If
    End Sub

    Private Sub btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnew.Click
        PP_Clearall()
    End Sub

    ''' <summary>
    ''' Enter in the quantity box adds the line through PP_add.
    ''' </summary>
    Private Sub txtqty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            PP_add()
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: Escape closes the form, Ctrl+S and Ctrl+P click btnnext and Button3, and
    ''' Ctrl+N clears the form.
    ''' </summary>
    Private Sub frmSalesInvoiceEntry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        ' Ctrl+R opens the first billed row only, and does nothing while dgv holds no row.
        If e.KeyCode = Keys.R AndAlso e.Modifiers = Keys.Control AndAlso dgv.Rows.Count > 0 Then
            Dim dt As New DataTable
            Dim str As String
            ' Column 4 of dgv holds the billing id. A tblreportheader row with that id means a
            ' report already exists for the line.
            str = "select billingid from tblreportheader where billingid=@billingid "
            daH.SelectCommand = New SqlClient.SqlCommand(str, con)
            daH.SelectCommand.Parameters.AddWithValue("@billingid", Convert.ToString(dgv.Item(4, 0).Value))
            daH.Fill(dt)
            If dt.Rows.Count <> 0 Then
                ' An existing report is opened for editing. Otherwise column 3 holds the test id:
                ' a value of 0 loads nothing, while any other value loads that test's template and
                ' a fresh report number.
                PP_Filldetails_report(dgv.Item(4, 0).Value)
            Else
                If dgv.Item(3, 0).Value <> 0 Then
                    PP_Filldetails_test(dgv.Item(3, 0).Value, dgv.Item(4, 0).Value)
                    PP_Repno()
                End If
            End If
        End If
        If e.KeyCode = Keys.S AndAlso e.Modifiers = Keys.Control Then
            btnnext.PerformClick()
        End If
        If e.KeyCode = Keys.P AndAlso e.Modifiers = Keys.Control Then
            Button3.PerformClick()
        End If
        If e.KeyCode = Keys.N AndAlso e.Modifiers = Keys.Control Then
            PP_Clearall()
        End If
    End Sub

    ''' <summary>
    ''' Joins the test header to its detail lines. It keeps lines whose mf matches the sex in
    ''' cmbsex, or is 'b' or empty, and orders them by did. If nothing matches, the form is left
    ''' unchanged.
    ''' </summary>
    Sub PP_Filldetails_test(ByVal id As String, ByVal billid As String)
        Dim dt As New DataTable
        Dim str As String
        Dim da As New SqlClient.SqlDataAdapter
        str = "select testid,heading,method,hsn,productid,comment,did,hid,val1,val2,val3,val4,val5,min,max,testcode,indv_method,newpage " & _
        "from tbltestheader a, tbltestdetails b where a.testid=b.hid and a.testid = @id " & _
        " and (mf=@mf or mf='b' or mf='') order by b.did asc "
        da.SelectCommand = New SqlClient.SqlCommand(str, con)
        ' A Nothing id is sent as empty text, which matches no test.
        da.SelectCommand.Parameters.AddWithValue("@id", If(id, ""))
        da.SelectCommand.Parameters.AddWithValue("@mf", cmbsex.Text)
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtreportingdate.Text = Date.Now
            ' Header fields are read by position from the first row: 0 testid, 3 hsn, 1 heading, 2
            ' method and 5 comment.
            txtproid.Text = dt.Rows(0).Item(0).ToString
            txthsn.Text = dt.Rows(0).Item(3).ToString
            txtheading.Text = dt.Rows(0).Item(1).ToString
            txtmethod.Text = dt.Rows(0).Item(2).ToString()
            txtcomment.Text = dt.Rows(0).Item(5).ToString()
            ' The stored text is converted to a CheckState value, so it must be numeric text such
            ' as "0" or "1". That matches what PP_SaveReport writes with CStr.
            cbnewpage.CheckState = dt.Rows(0).Item("newpage").ToString
            ' An empty report id tells PP_SaveReport to insert a new header instead of updating
            ' one.
            txtrepid.Text = ""
            txtbillingid.Text = billid
            ' Old grid rows are cleared before refilling, so lines from a previously opened report
            ' do not remain.
            dgv2.RowCount = 0
            For Each dr As DataRow In dt.Rows
                With dgv2
                    ' Each new row is the last one, so Count - 1 addresses it. The template
                    ' carries no bold value, leaving that cell at its default.
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("val1").Value = dr("val1")
                    .Rows(.Rows.Count - 1).Cells("val2").Value = dr("val2")
                    .Rows(.Rows.Count - 1).Cells("val3").Value = dr("val3")
                    .Rows(.Rows.Count - 1).Cells("val4").Value = dr("val4")
                    .Rows(.Rows.Count - 1).Cells("val5").Value = dr("val5")
                    .Rows(.Rows.Count - 1).Cells("min").Value = dr("min")
                    .Rows(.Rows.Count - 1).Cells("max").Value = dr("max")
                    .Rows(.Rows.Count - 1).Cells("testcode").Value = dr("testcode")
                    .Rows(.Rows.Count - 1).Cells("method").Value = dr("indv_method")
                End With
            Next
            dt.Clear()
            PP_DGVAutoResize_Global(dgv2)
            dgv2.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
            dgv2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
            dgv2.Select()
            ' The query returned rows, so row 0 exists. The cursor is placed on its fifth column,
            ' ready for entry.
            dgv2.CurrentCell = dgv2.Item(4, 0)
        End If
    End Sub

    ''' <summary>
    ''' Clicks on the header row (index -1) are ignored. Column 0 deletes the line and its report;
    ''' column 1 opens the report.
    ''' </summary>
    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 0 Then
            Dim mymsg As String
            mymsg = MsgBox("Do you want delete test & report ?", MsgBoxStyle.YesNo)
            If mymsg = vbYes Then
                Dim str As String
                ' One batch deletes the report details (found through the header's reid), then the
                ' report header, then the invoice line itself, all matched on the billing id from
                ' column 4.
                str = "delete from tblreportdetails where reid in (select reid from tblreportheader where billingid=@id) delete from tblreportheader where billingid=@id delete from tblSalesInvoiceDetails where id=@id"
                daH.DeleteCommand = New SqlClient.SqlCommand(str, con)
                daH.DeleteCommand.Parameters.AddWithValue("@id", Convert.ToString(dgv.Rows(e.RowIndex).Cells(4).Value))
                daH.DeleteCommand.ExecuteNonQuery()
                MsgBox("Data Deleted.", MsgBoxStyle.Information)
                dgv.Rows.Remove(dgv.Rows(e.RowIndex))
                PP_DGVAutoResize_Global(dgv)
                ' The subtotal is recomputed over the remaining rows, and Val turns an empty price
                ' into 0. For example, rows priced 150 and 250 give 400, which
                ' PP_SaveHeader_And_Details then saves.
                Dim sub1 As Decimal
                For Each dr As DataGridViewRow In dgv.Rows
                    sub1 = Val(sub1) + Val(dr.Cells("price").Value)
                Next
                txtsubtotal.Text = sub1
                PP_SaveHeader_And_Details()
            End If
        ElseIf e.ColumnIndex = 1 Then
            ' Same lookup as Ctrl+R, but for the clicked row instead of the first row.
            Dim dt As New DataTable
            Dim str As String
            str = "select billingid from tblreportheader where billingid=@billingid "
            daH.SelectCommand = New SqlClient.SqlCommand(str, con)
            daH.SelectCommand.Parameters.AddWithValue("@billingid", Convert.ToString(dgv.Rows(e.RowIndex).Cells(4).Value))
            daH.Fill(dt)
            If dt.Rows.Count <> 0 Then
                PP_Filldetails_report(dgv.Rows(e.RowIndex).Cells(4).Value)
            Else
                If dgv.Rows(e.RowIndex).Cells(3).Value <> 0 Then
                    PP_Filldetails_test(dgv.Rows(e.RowIndex).Cells(3).Value, dgv.Rows(e.RowIndex).Cells(4).Value)
                    PP_Repno()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next report number as the highest repno plus one. On an empty table, max
    ''' returns NULL, which ToString turns into empty text and Val into 0, so the first number is 1.
    ''' A highest number of 41 gives 42.
    ''' </summary>
    Private Sub PP_Repno()
        Dim dt As New DataTable
        Dim str1 As String
        str1 = "select max(repno) from tblreportheader"
        daH.SelectCommand = New SqlClient.SqlCommand(str1, con)
        daH.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtrepno.Text = Val(dt.Rows(0).Item(0).ToString) + 1
        Else
            txtrepno.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' All writes share one transaction. The header is inserted or updated first, then the old
    ''' details are replaced by one row per dgv2 row. The invoice line is then marked Done, and only
    ''' after the commit are the matching dgv rows recoloured.
    ''' </summary>
    Private Sub PP_SaveReport()
        Dim tran As SqlClient.SqlTransaction
        Dim da As New SqlClient.SqlDataAdapter
        tran = con.BeginTransaction
        Dim rowid, val2, val3, val4, val5, min, max, bold, testcode, indv_method, repid As String
        Dim rdate As String
        Dim str As String
        Dim sda As DateTime
        ' The reporting date text is parsed into a DateTime and rewritten as yyyy-MM-dd HH:mm:ss,
        ' so the text sent to the server does not depend on the form's display format.
        sda = txtreportingdate.Text
        rdate = sda.ToString("yyyy-MM-dd HH:mm:ss")
        Try
            If txtrepid.Text = "" Then
                ' The insert gives no column list, so the eight values must follow the table's
                ' column order after its identity column.
                str = "insert into tblreportheader values (" & _
                "@heading," & _
                "@billingid," & _
                "@userid," & _
                "@repdate," & _
                "@method," & _
                "@repno," & _
                "@comment," & _
                "@newpage)"
                ' scope_identity in the same batch returns the new reid, which ExecuteScalar reads
                ' and the detail rows then use.
                str = str & " select scope_identity()"
                da.InsertCommand = New SqlClient.SqlCommand(str, con, tran)
                With da.InsertCommand.Parameters
                    .AddWithValue("@heading", txtheading.Text)
                    .AddWithValue("@billingid", txtbillingid.Text)
                    ' The user id is taken from the text of the main window's Label2.
                    .AddWithValue("@userid", MDIParent1.Label2.Text)
                    .AddWithValue("@repdate", rdate)
                    .AddWithValue("@method", txtmethod.Text)
                    .AddWithValue("@repno", txtrepno.Text)
                    .AddWithValue("@comment", txtcomment.Text)
                    ' CStr of a CheckState gives its number as text, for example "1" for Checked,
                    ' which both load methods convert back.
                    .AddWithValue("@newpage", CStr(cbnewpage.CheckState))
                End With
                repid = da.InsertCommand.ExecuteScalar.ToString
            Else
                ' The update leaves billingid and repno untouched; only the editable header fields
                ' change.
                str = "update tblreportheader set heading=@heading,method=@method" & _
                ",comment=@comment,repdate=@repdate,newpage=@newpage where reid=@reid"
                da.UpdateCommand = New SqlClient.SqlCommand(str, con, tran)
                With da.UpdateCommand.Parameters
                    .AddWithValue("@heading", txtheading.Text)
                    .AddWithValue("@method", txtmethod.Text)
                    .AddWithValue("@comment", txtcomment.Text)
                    .AddWithValue("@repdate", rdate)
                    .AddWithValue("@newpage", CStr(cbnewpage.CheckState))
                    .AddWithValue("@reid", txtrepid.Text)
                End With
                da.UpdateCommand.ExecuteNonQuery()
                repid = txtrepid.Text
                ' The old details are deleted inside the same transaction before the grid is
                ' reinserted, so a later failure brings them back on rollback.
                PP_delete_reportdetails(tran)
            End If
            For Each dr As DataGridViewRow In dgv2.Rows
                ' rowid holds the val1 cell.
                rowid = dr.Cells("val1").Value
                val2 = dr.Cells("val2").Value
                val3 = dr.Cells("val3").Value
                val4 = dr.Cells("val4").Value
                val5 = dr.Cells("val5").Value
                min = dr.Cells("min").Value
                max = dr.Cells("max").Value
                ' Mono's check box cell commits True or False in place of the column's TrueValue or FalseValue.
                bold = If(TypeOf dr.Cells("bold").Value Is Boolean, If(dr.Cells("bold").Value, Me.Bold.TrueValue, Me.Bold.FalseValue), dr.Cells("bold").Value)
                testcode = dr.Cells("testcode").Value
                indv_method = dr.Cells("method").Value
                str = "insert into tblreportdetails (reid,val1,val2,val3,val4,val5,min,max,bold,testcode,indv_method)"
                str = str & " values(" & _
                          "@reid," & _
                          "@val1," & _
                          "@val2," & _
                          "@val3," & _
                          "@val4," & _
                          "@val5," & _
                          "@min," & _
                          "@max," & _
                          "@bold," & _
                          "@testcode," & _
                          "@indv_method)"
                da.InsertCommand = New SqlClient.SqlCommand(str, con, tran)
                With da.InsertCommand.Parameters
                    ' Empty cells arrive as Nothing and are stored as empty text instead.
                    .AddWithValue("@reid", If(repid, ""))
                    .AddWithValue("@val1", If(rowid, ""))
                    .AddWithValue("@val2", If(val2, ""))
                    .AddWithValue("@val3", If(val3, ""))
                    .AddWithValue("@val4", If(val4, ""))
                    .AddWithValue("@val5", If(val5, ""))
                    .AddWithValue("@min", If(min, ""))
                    .AddWithValue("@max", If(max, ""))
                    .AddWithValue("@bold", If(bold, ""))
                    .AddWithValue("@testcode", If(testcode, ""))
                    .AddWithValue("@indv_method", If(indv_method, ""))
                End With
                da.InsertCommand.ExecuteNonQuery()
            Next
            ' The invoice line is marked Done in the same transaction, so the report and its
            ' status are committed together.
            str = "update tblSalesInvoiceDetails set reporting='Done' where id=@id"
            da.UpdateCommand = New SqlClient.SqlCommand(str, con, tran)
            da.UpdateCommand.Parameters.AddWithValue("@id", txtbillingid.Text)
            da.UpdateCommand.ExecuteNonQuery()
            tran.Commit()
            For Each dr2 As DataGridViewRow In dgv.Rows
                ' Only dgv rows whose did equals the saved billing id are updated; cells 5 and 7
                ' turn light green.
                If dr2.Cells("did").Value = txtbillingid.Text Then
                    dr2.Cells("Reporting").Value = "Done"
                    dr2.Cells(5).Style.BackColor = Color.LightGreen
                    dr2.Cells(7).Style.BackColor = Color.LightGreen
                End If
            Next
        Catch ex As Exception
            ' Any failure inside the Try undoes the header, the delete and all detail inserts,
            ' then shows the error text.
            tran.Rollback()
            MsgBox("Data Not Saved..," + Err.Description + "", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the caller's transaction so the delete commits or rolls back with the save. It uses
    ''' txtrepid, which must already name the report being rewritten.
    ''' </summary>
    Private Sub PP_delete_reportdetails(ByVal tran As SqlClient.SqlTransaction)
        Dim str As String
        str = "delete from tblreportdetails where reid=@reid"
        daH.DeleteCommand = New SqlClient.SqlCommand(str, con, tran)
        daH.DeleteCommand.Parameters.AddWithValue("@reid", txtrepid.Text)
        daH.DeleteCommand.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Every join is an inner join. Rows come back only when the invoice line, its header, the
    ''' client, the report header and at least one detail row all exist. Header fields come from the
    ''' first row, and each row adds one grid line, ordered by redid.
    ''' </summary>
    Sub PP_Filldetails_report(ByVal billid As String)
        Dim dt As New DataTable
        Dim str As String
        Dim da As New SqlClient.SqlDataAdapter


        ' d.reid and f.reid share a name; DataTable renames the second column, so Item("reid")
        ' reads d.reid. The join makes both values equal anyway.
        str = "select b.id,b.headerid,a.invno,a.edate,a.ddate,c.clientid,c.clientname,c.adress,c.mobile,c.sex,c.age,b.productname,b.productid,b.unit,d.reid,d.heading,d.billingid,d.userid,d.repdate,d.method,d.repno,d.comment,f.redid,f.reid,f.val1,f.val2,f.val3,f.val4,f.val5,f.min,f.max,f.bold,f.testcode,f.indv_method,d.newpage " & _
        "from tblSalesInvoiceHeader a, tblSalesInvoiceDetails b, tblclient c, tblreportheader d , tblreportdetails f " & _
        "where a.id=b.headerid and a.clientid=c.clientid and d.billingid=b.id and d.reid=f.reid and b.id=@billid order by f.redid asc"


        da.SelectCommand = New SqlClient.SqlCommand(str, con)
        da.SelectCommand.Parameters.AddWithValue("@billid", If(billid, ""))
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtproid.Text = dt.Rows(0).Item("productid").ToString
            txtrepid.Text = dt.Rows(0).Item("reid").ToString
            txtbillingid.Text = dt.Rows(0).Item("id").ToString
            txtrepno.Text = dt.Rows(0).Item("repno").ToString
            txtheading.Text = dt.Rows(0).Item("heading").ToString
            txtmethod.Text = dt.Rows(0).Item("method").ToString
            txtcomment.Text = dt.Rows(0).Item("comment").ToString
            ' The date is shown as the DateTime's default text; PP_SaveReport parses it back from
            ' this box.
            txtreportingdate.Text = dt.Rows(0).Item("repdate").ToString
            cbnewpage.CheckState = dt.Rows(0).Item("newpage").ToString
            ' On this path txthsn gets the product's unit, while the template path fills it from
            ' the test's hsn.
            txthsn.Text = dt.Rows(0).Item("unit").ToString()
            dgv2.RowCount = 0
            For Each dr As DataRow In dt.Rows
                With dgv2
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("val1").Value = dr("val1")
                    .Rows(.Rows.Count - 1).Cells("val2").Value = dr("val2")
                    .Rows(.Rows.Count - 1).Cells("val3").Value = dr("val3")
                    .Rows(.Rows.Count - 1).Cells("val4").Value = dr("val4")
                    .Rows(.Rows.Count - 1).Cells("val5").Value = dr("val5")
                    .Rows(.Rows.Count - 1).Cells("min").Value = dr("min")
                    .Rows(.Rows.Count - 1).Cells("max").Value = dr("max")
                    ' Unlike the template path, saved reports restore each line's bold value.
                    .Rows(.Rows.Count - 1).Cells("bold").Value = dr("bold")
                    .Rows(.Rows.Count - 1).Cells("testcode").Value = dr("testcode")
                    .Rows(.Rows.Count - 1).Cells("method").Value = dr("indv_method")
                End With
            Next
            dt.Clear()
            PP_DGVAutoResize_Global(dgv2)
            dgv2.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
            dgv2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
            dgv2.Select()
            ' The query returned rows, so row 0 exists. The cursor starts on its fifth column, as
            ' on the template path.
            dgv2.CurrentCell = dgv2.Item(4, 0)
        End If
    End Sub

End Class
