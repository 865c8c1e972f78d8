' Records client payments in tblreceipt and edits stored ones, in a borderless child form of
' MDIParent1. Typing in txtname searches tblclient into lstclient, and picking a row by
' double-click or Enter fills txtclientid. Saving, the balance lookup and the totals shown on
' leaving the name box all key on txtclientid. txtid decides what btnsave does: empty means
' insert, filled means update. pp_filldetails fills txtid from a stored rh_id, and PP_ClearAll
' empties it. Most queries run through the shared daH adapter on the con connection.
Imports System.Data.SqlClient

Public Class ReceiptEntry
    ''' <summary>
    ''' Shared by most handlers here; each one sets a fresh SelectCommand or UpdateCommand before
    ''' using it, so no command carries over between calls.
    ''' </summary>
    Dim daH As New SqlDataAdapter

    Private Sub ReceiptEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Attaches to the MDI parent, sets up name suggestions from tblclient.clientname, then
        ' resets the form so a receipt number is prepared.
        MdiParent = MDIParent1
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None


        GlobalValues.PP_Textboxsuggest(txtname, "clientname", "tblclient")
        PP_ClearAll()

    End Sub
    ''' <summary>
    ''' Predicts the next receipt number as the highest rh_id plus one, so a max of 41 gives 42. On
    ''' an empty table MAX still returns one row holding NULL; its ToString is empty, Val gives 0,
    ''' and the number becomes 1. The id actually stored comes from the insert itself.
    ''' </summary>
    Private Sub PP_Billno()
        Dim dt As DataTable = New DataTable
        Dim sql As String = "select max(rh_id) from tblreceipt"
        daH.SelectCommand = New SqlClient.SqlCommand(sql, con)
        daH.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtrecno.Text = Val(dt.Rows(0).Item(0).ToString) + 1
        Else
            txtrecno.Text = "1"
        End If
    End Sub
    ''' <summary>
    ''' Only picking a row from lstclient fills txtclientid, so a typed name alone is refused. After
    ''' that, txtid chooses insert or update.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If txtclientid.Text = "" Then
            MsgBox("No New Client Will Be Added From Here, Please Select The client Name From List.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If txtid.Text = "" Then
            pp_save()
        Else
            pp_update()
        End If
    End Sub
    Private Sub pp_save()
        If PP_Validation() = False Then
            Exit Sub
        End If
        Dim ct As DateTime = DateTime.Now
        ' The timestamp is sent as year-month-day text with 24-hour time, not as a DateTime value.
        Dim s As String = ct.ToString("yyyy-MM-dd HH:mm:ss")
        Dim dt As DataTable = New DataTable
        ' Any command run while this transaction is open on con must be given tr, which is why the
        ' insert command takes it as its third argument.
        Dim tr As SqlTransaction = con.BeginTransaction()
        Dim da As New SqlDataAdapter

        Try
            If txtid.Text = "" Then
                ' tblreceipt also holds the invoice payments (theaderid, tamount, ...), so the
                ' client receipt names its own columns: client, amount, mode, date.
                Dim sql As String = "insert into tblreceipt (client_id,amount,mode,[date]) values(@clientid,@amount,@mode,@date)"
                ' Appending select scope_identity() to the same batch returns the rh_id this
                ' insert created, and ExecuteScalar writes it into txtid. The form is not cleared
                ' afterwards, so a second click on save runs pp_update on the same receipt instead
                ' of inserting again.
                sql = sql & "select scope_identity()"
                da.InsertCommand = New SqlClient.SqlCommand(sql, con, tr)
                da.InsertCommand.Parameters.AddWithValue("@clientid", txtclientid.Text)
                da.InsertCommand.Parameters.AddWithValue("@amount", txtamount.Text)
                da.InsertCommand.Parameters.AddWithValue("@mode", cmbmode.Text)
                da.InsertCommand.Parameters.AddWithValue("@date", s)
                txtid.Text = da.InsertCommand.ExecuteScalar.ToString
            End If
            MsgBox("Data Saved", MsgBoxStyle.Information)
            tr.Commit()
        Catch ex As Exception
            ' Any failure in the block undoes the insert before the message is shown.
            tr.Rollback() : MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Changes only the amount and mode of the receipt whose rh_id is in txtid; the client and date
    ''' keep their stored values. There is no transaction here. Clearing the form afterwards empties
    ''' txtid, so the next save inserts.
    ''' </summary>
    Private Sub pp_update()
        If PP_Validation() = False Then
            Exit Sub
        End If
        Dim dt As DataTable = New DataTable
        Dim da As New SqlDataAdapter
        Try
            Dim sql As String = "update tblreceipt set amount =@amount,mode =@mode where tblreceipt.rh_id =@id"
            daH.UpdateCommand = New SqlClient.SqlCommand(sql, con)
            daH.UpdateCommand.Parameters.AddWithValue("@amount", txtamount.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@mode", cmbmode.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@id", txtid.Text)
            daH.UpdateCommand.ExecuteNonQuery()
            MsgBox("Data Updated Successfully, please check and Edit from cashbook also.", MsgBoxStyle.OkOnly)
            PP_ClearAll()
        Catch ex As Exception
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try

    End Sub
    Private Function PP_Validation() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Checks a control's text with GF_Validate_Values for the given kind. A failing control turns
    ''' pink and takes focus, and a passing one goes back to white. The check's result is returned.
    ''' </summary>
    Private Function PP_ctrlvalid(ByVal ctrl As Windows.Forms.Control, ByVal valtype As String) As Boolean
        Dim vstatus As Boolean = GF_Validate_Values(ctrl.Text, valtype)
        If vstatus = False Then
            ctrl.BackColor = Color.LightPink             'error color
            ctrl.Focus()
        Else
            ctrl.BackColor = Color.White                'normal color
        End If
        Return vstatus
    End Function

    ''' <summary>
    ''' Returns the form to new-receipt state. Emptying txtid makes the next save an insert, and the
    ''' balance button comes back. The receipt number is refreshed but stays hidden until a stored
    ''' receipt is loaded.
    ''' </summary>
    Private Sub PP_ClearAll()
        txtid.Clear()
        txtclientid.Clear()
        txtname.Clear() : txtmobile.Clear() : txtbalamt.Clear()
        txtamount.Clear()
        cmbmode.SelectedIndex = -1
        cmbmode.ResetText()
        lstclient.Visible = False
        btngetamt.Visible = True
        btnsave.Text = "save"
        PP_Billno()
        txtrecno.Visible = False
        Label10.Visible = False
    End Sub
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    
    Private Sub txtname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.TextChanged
        ' A name typed over a picked one drops its id, so the client is picked again.
        If ActiveControl Is txtname Then txtclientid.Clear()
        Dim str As String
        lstclient.Items.Clear()
        Dim dt As DataTable = New DataTable
        ' Non-empty text other than the placeholder is matched anywhere in the name through a
        ' parameter, not joined into the SQL. For example, "ra" lists both RAVI and KIRAN.
        If txtname.Text <> "" And txtname.Text <> "--Select--" Then
            str = "where clientname LIKE '%' + @name + '%'"
            Dim sql As String = "select clientid, clientname, mobile from tblclient  " & str & "  order by clientname"
            daH.SelectCommand = New SqlClient.SqlCommand(sql, con)
            daH.SelectCommand.Parameters.AddWithValue("@name", txtname.Text.Trim)
            daH.Fill(dt)
            If dt.Rows.Count > 0 Then
                With lstclient
                    For i As Integer = 0 To dt.Rows.Count - 1
                        .Items.Add(CStr(dt.Rows(i).Item("clientid")), 0)
                        .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i).Item("clientname")))
                        .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i).Item("mobile")))
                    Next
                End With
                lstclient.Visible = True
            Else
                ' With no match, the client is treated as new: mobile and address become editable
                ' and the indicator button turns orange with "New".
                lstclient.Visible = False
                txtclientid.Clear()
                txtmobile.ReadOnly = False
                txtaddress.ReadOnly = False
                txtmobile.Clear()
                txtaddress.Clear()
                btnnewold.BackColor = Color.OrangeRed
                btnnewold.Text = "New"
            End If
        Else
            ' On this branch str was never assigned, and an unset string concatenates as empty, so
            ' the query has no filter and lists every client.
            Dim sql As String = "Select * from tblclient  " & str & "  order by clientname"
            daH.SelectCommand = New SqlClient.SqlCommand(sql, con)
            daH.Fill(dt)
            If dt.Rows.Count > 0 Then
                With lstclient
                    For i As Integer = 0 To dt.Rows.Count - 1
                        .Items.Add(CStr(dt.Rows(i).Item("clientid")), 0)
                        .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i).Item("clientname")))
                        .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i).Item("mobile")))
                    Next
                End With
                lstclient.Visible = True
            Else
                lstclient.Visible = False
                txtclientid.Clear()
                txtmobile.ReadOnly = False
                txtaddress.ReadOnly = False
                txtmobile.Clear()
                txtaddress.Clear()
                btnnewold.BackColor = Color.OrangeRed
                btnnewold.Text = "New"
            End If
        End If
    End Sub
    Private Sub txtname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtname.KeyDown
        ' Down arrow moves focus into the list and selects the first row, so Enter there can pick
        ' it.
        If e.KeyCode = Keys.Down And lstclient.Items.Count > 0 Then
            lstclient.Focus()
            lstclient.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub txtname_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.Enter
        lstclient.Visible = True
        ' Entering the name box shows the full, unfiltered client list before any typing.
        PP_FillCName_Search()
    End Sub
    Private Sub PP_FillCName_Search()
        lstclient.Visible = True
        lstclient.Items.Clear()
        Dim dt As DataTable = New DataTable
        Dim sql As String = "select clientid, clientname, mobile from tblclient"
        ' Loads through the GetDataTable helper rather than daH.
        dt = GetDataTable(sql, dt)
        If dt.Rows.Count > 0 Then
            With lstclient
                For i As Integer = 0 To dt.Rows.Count - 1
                    .Items.Add(CStr(dt.Rows(i).Item("clientid")), 0)
                    .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i).Item("clientname")))
                    .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i).Item("mobile")))
                Next
            End With
        Else
            txtclientid.Clear()
            txtmobile.ReadOnly = False
            txtaddress.ReadOnly = False
            txtmobile.Clear()
            txtaddress.Clear()
            btnnewold.BackColor = Color.OrangeRed
            btnnewold.Text = "New"
        End If
    End Sub
    Private Sub txtmobile_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmobile.Leave
    End Sub
    Private Sub txtmobile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmobile.KeyPress
        ' And binds tighter than Or, so the no-existing-separator test applies only to "." and
        ' ",". Digits and backspace are always accepted. For example, after "98." a "," is
        ' rejected.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or
           (e.KeyChar = "." Or e.KeyChar = ",") And
           sender.Text.IndexOf(".") = -1 And
           sender.Text.IndexOf(",") = -1)
    End Sub
    Private Sub txtname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.Leave
        ' The list stays visible if focus moved into it, so a row can still be clicked after
        ' leaving the name box.
        If ActiveControl IsNot lstclient AndAlso Not lstclient.Contains(ActiveControl) Then
            lstclient.Visible = False
        End If
        Dim dt As DataTable = New DataTable
        ' Each sum is its own subquery, so a client with no invoices or no receipts gets NULL for
        ' that sum, which shows as an empty box.
        Dim sqll As String = "select (select SUM(total) from tblSalesInvoiceHeader where clientid=@clientid)total ,(select SUM(amount) from tblreceipt where client_id=@clientid)amount from  tblclient where clientid=@clientid"
        daH.SelectCommand = New SqlClient.SqlCommand(sqll, con)
        daH.SelectCommand.Parameters.AddWithValue("@clientid", txtclientid.Text)
        daH.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtpaid.Text = dt.Rows(0).Item("amount").ToString
            txtinvamt.Text = dt.Rows(0).Item("total").ToString
        End If
    End Sub
    ''' <summary>
    ''' Copies the picked row's id, name and mobile into the form and marks the client as existing
    ''' ("Old", green).
    ''' </summary>
    Private Sub lstclient_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstclient.MouseDoubleClick
        If lstclient.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ListViewItem
        item = lstclient.SelectedItems(0)
        txtclientid.Text = item.Text
        txtname.Text = item.SubItems(1).Text
        txtmobile.Text = item.SubItems(2).Text

        item = Nothing
        ' This must come after setting txtname, because that assignment runs the TextChanged
        ' search, which makes the list visible again.
        lstclient.Visible = False
        btnnewold.BackColor = Color.Green
        btnnewold.Text = "Old"
    End Sub
    Private Sub lstclient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstclient.KeyDown
        ' Enter picks the selected row exactly as a double-click does.
        If e.KeyCode = Keys.Enter Then
            If lstclient.SelectedItems.Count = 0 Then Exit Sub
            Dim item As ListViewItem
            item = lstclient.SelectedItems(0)
            txtclientid.Text = item.Text
            txtname.Text = item.SubItems(1).Text
            txtmobile.Text = item.SubItems(2).Text
            item = Nothing
            lstclient.Visible = False
            btnnewold.BackColor = Color.Green
            btnnewold.Text = "Old"
        End If
    End Sub
    Private Sub btngetamt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngetamt.Click
        Dim dt As DataTable = New DataTable
        ' The balance is total invoiced minus total received. ISNULL counts a client with no
        ' receipts as having paid 0, so invoices of 5000 and no receipts give 5000. A client with
        ' no invoices gets NULL, shown empty.
        Dim sqll As String = "SELECT * FROM (select a.clientid,a.clientname, a.mobile,(select SUM(total) from tblSalesInvoiceHeader where clientid=a.clientid) - isnull((select SUM(amount) from tblreceipt where client_id=a.clientid),0) as 'BALANCE' from  tblclient a )  mytable WHERE mytable.clientid=@clientid"
        daH.SelectCommand = New SqlClient.SqlCommand(sqll, con)
        daH.SelectCommand.Parameters.AddWithValue("@clientid", txtclientid.Text)
        daH.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtbalamt.Text = dt.Rows(0).Item("balance").ToString
        End If
    End Sub
    ''' <summary>
    ''' Loads the receipt with this rh_id joined to its client, for editing. Filling txtid switches
    ''' btnsave to update. The receipt number is shown, and the balance button is hidden with "N/A"
    ''' in place of a computed balance.
    ''' </summary>
    Sub pp_filldetails(ByVal id As String)
        Dim dt As DataTable = New DataTable
        lstclient.Visible = False
        txtrecno.Visible = True
        Label10.Visible = True
        Dim str As String = "Select tblclient.clientid,tblclient.clientname,tblclient.adress,tblclient.mobile,tblreceipt.rh_id,tblreceipt.client_id,tblreceipt.amount,tblreceipt.mode from tblreceipt,tblclient where tblclient.clientid=tblreceipt.client_id and tblreceipt.rh_id =@id"
        daH.SelectCommand = New SqlClient.SqlCommand(str, con)
        ' If(id, "") keeps the parameter value from being Nothing when no id is given.
        daH.SelectCommand.Parameters.AddWithValue("@id", If(id, ""))
        daH.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtid.Text = dt.Rows(0).Item("rh_id").ToString
            txtclientid.Text = dt.Rows(0).Item("clientid").ToString
            txtname.Text = dt.Rows(0).Item("clientname").ToString
            txtmobile.Text = dt.Rows(0).Item("mobile").ToString
            txtaddress.Text = dt.Rows(0).Item("adress").ToString
            txtrecno.Text = dt.Rows(0).Item("rh_id").ToString
            txtamount.Text = dt.Rows(0).Item("amount").ToString
            cmbmode.Text = dt.Rows(0).Item("mode").ToString
            lstclient.Visible = False
            btngetamt.Visible = False
            txtbalamt.Text = "N/A"
        End If
    End Sub

    Private Sub btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnew.Click
        PP_ClearAll()
    End Sub
End Class
