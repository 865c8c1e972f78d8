' Runs a sales invoice entry form in three parts: product lookup, client lookup and saving. Typing
' in the product or client box runs a top-20 LIKE search and fills a pick list. Picking a product
' sets its id, which loads type, unit and price, with the agent rate taking precedence, before the
' add handler runs. Saving writes the client, the header and the new detail rows in one
' transaction and passes each new identity on to the next insert. The search handlers share the
' form's adapter daH and connection con, and replace daH's select command on every keystroke.
Imports System.Data.SqlClient
Partial Public Class frmSalesInvoiceEntry
    Inherits Form


    ''' <summary>
    ''' Rebuilds the product pick list on every edit. Each list item holds testid as its text, then
    ''' the name and price as sub-items, and the pick handlers read these back by index.
    ''' </summary>
    Private Sub txtproduct_TextChanged(sender As Object, e As EventArgs) Handles txtproduct.TextChanged

        lsttest.Items.Clear()
        Dim dtst As New DataTable

        Dim filt As String

        ' An empty box or the placeholder text both go to the unfiltered branch below.
        If txtproduct.Text <> "" And txtproduct.Text <> "--Select--" Then
            ' The typed text is sent as @filter and wrapped in % on the server, so it stays out of
            ' the SQL text and matches anywhere inside productname.
            filt = "where productname LIKE '%' + @filter + '%'"
            Dim str As String = "select top 20 testid,productname,price,hsn from tbltestheader " & filt & "  order by productname"
            daH.SelectCommand = New SqlCommand(str, con)
            daH.SelectCommand.Parameters.AddWithValue("@filter", txtproduct.Text.Trim())

            daH.Fill(dtst)
            If dtst.Rows.Count > 0 Then
                With lsttest
                    For i As Integer = 0 To dtst.Rows.Count - 1
                        ' Sub-item 0 is the item text itself, which is why the pick handlers read
                        ' testid from SubItems(0) and the name from SubItems(1).
                        lsttest.Items.Add(dtst.Rows(i).Item("testid"), 0)
                        ' UCase returns strings, so the name and the price are both shown as
                        ' upper-case text.
                        lsttest.Items(lsttest.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("productname")))
                        lsttest.Items(lsttest.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("price")))
                    Next
                End With

            End If
        Else
            ' filt is never assigned on this path, so concatenating it adds nothing and the query
            ' has no where clause: it returns the first 20 products ordered by name.
            Dim str As String = "select top 20 testid,productname,price,hsn from tbltestheader  " & filt & "  order by productname"
            daH.SelectCommand = New SqlCommand(str, con)

            daH.Fill(dtst)
            If dtst.Rows.Count > 0 Then
                With lsttest
                    For i As Integer = 0 To dtst.Rows.Count - 1
                        lsttest.Items.Add(dtst.Rows(i).Item("testid"), 0)
                        lsttest.Items(lsttest.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("productname")))
                        lsttest.Items(lsttest.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("price")))
                    Next
                End With

            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter picks the selected product only when the list has a selection.
    ''' </summary>
    Private Sub lsttest_KeyDown(sender As Object, e As KeyEventArgs) Handles lsttest.KeyDown
        If e.KeyCode = Keys.Enter AndAlso lsttest.SelectedItems.Count > 0 Then
            ' Setting txtproductid raises its TextChanged handler at once, which loads
            ' description, unit and price before btnadd_Click runs below.
            txtproductid.Text = lsttest.SelectedItems.Item(0).SubItems(0).Text
            ' The name is read from the focused item first, because writing txtproduct.Text fires
            ' txtproduct_TextChanged, which clears and refills lsttest.
            txtproduct.Text = lsttest.FocusedItem.SubItems(1).Text
            GroupBox2.Visible = False
            ' The add handler receives this handler's sender and key arguments rather than a
            ' button click.
            btnadd_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pick path as the Enter key: id, then name, then hide the panel, then add.
    ''' </summary>
    Private Sub lsttest_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lsttest.MouseDoubleClick
        txtproductid.Text = lsttest.SelectedItems.Item(0).SubItems(0).Text
        txtproduct.Text = lsttest.FocusedItem.SubItems(1).Text
        GroupBox2.Visible = False
        btnadd_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Moving into the description box hides the product search panel.
    ''' </summary>
    Private Sub txtdesc_Enter(sender As Object, e As EventArgs) Handles txtdesc.Enter
        GroupBox2.Visible = False
    End Sub

    Private Sub cmbunit_Enter(sender As Object, e As EventArgs)
        GroupBox2.Visible = False
    End Sub

    Private Sub txtqty_Enter(sender As Object, e As EventArgs)
        GroupBox2.Visible = False
    End Sub


    ''' <summary>
    ''' Loads defaults for the chosen product: type goes to the description box, hsn to the unit box
    ''' and the list price to the price box. A second lookup in tblagentrate for this product and
    ''' the current agent id replaces the price when a row exists. For example, a list price of 500
    ''' with an agent rate of 450 leaves 450.
    ''' </summary>
    Private Sub txtproductid_TextChanged(sender As Object, e As EventArgs) Handles txtproductid.TextChanged
        Dim dtst As New DataTable
        ' Quotes in the id are doubled so the value stays one SQL string literal.
        Dim str As String = "select price,type,hsn,newpage from tbltestheader where testid='" & txtproductid.Text.Replace("'", "''") & "'"
        dtst = GetDataTable(str, dtst)
        ' With no product row, the three boxes keep their previous text.
        If dtst.Rows.Count <> 0 Then
            txtdesc.Text = dtst.Rows(0).Item("type").ToString
            txtunit.Text = dtst.Rows(0).Item("hsn").ToString
            txtprice.Text = dtst.Rows(0).Item("price").ToString
        End If
        Dim dtsttarif As New DataTable
        Dim s = "SELECT rate FROM tblagentrate WHERE testid='" & txtproductid.Text.Replace("'", "''") & "' and agid='" & txtagid.Text.Replace("'", "''") & "' "
        dtsttarif = GetDataTable(s, dtsttarif)
        ' Without an agent rate, the price from the first lookup stays.
        If dtsttarif.Rows.Count <> 0 Then
            txtprice.Text = dtsttarif.Rows(0).Item("rate").ToString
        Else

        End If

    End Sub

    ''' <summary>
    ''' Saves the client, header and new detail lines as one unit. Every command is built with tran,
    ''' because commands on a connection with a pending transaction must enlist in it. The order is
    ''' client, then header, then details, then commit, then PP_Filldetails with the header id.
    ''' </summary>
    Private Sub PP_SaveHeader_And_Details()
        Dim det As New SqlDataAdapter
        Dim tran As SqlTransaction
        ' BeginTransaction needs con to be open already.
        tran = con.BeginTransaction
        Try
            Dim clientid As String
            ' CDate parses the text using the current culture. The result is then sent as a fixed
            ' yyyy-MM-dd HH:mm:ss string; a text that is no date rolls the transaction back.
            Dim sdate As String = CDate(txtdate.Text).ToString("yyyy-MM-dd HH:mm:ss")
            Dim sdated As String = CDate(txtddate.Text).ToString("yyyy-MM-dd HH:mm:ss")
            Dim upd As String = CDate(txtupdatedon.Text).ToString("yyyy-MM-dd HH:mm:ss")
            ' An empty client id means a new client: the row is inserted and its identity is read
            ' back for the header.
            If txtclientid.Text = "" Then
                Dim str As String = "insert into tblclient values (@name,@address,@mobile,@sex,@age," & _
                    "@dmy,@title,@father,@upid,'','','')"
                ' Appending select scope_identity() makes the same batch return this insert's
                ' identity, which ExecuteScalar reads as the first column of the first row.
                str += " select scope_identity()"
                det.InsertCommand = New SqlCommand(str, con, tran)
                det.InsertCommand.Parameters.AddWithValue("@name", txtname.Text)
                det.InsertCommand.Parameters.AddWithValue("@address", txtaddress.Text)
                det.InsertCommand.Parameters.AddWithValue("@mobile", txtmobile.Text)
                det.InsertCommand.Parameters.AddWithValue("@sex", cmbsex.Text)
                det.InsertCommand.Parameters.AddWithValue("@age", txtage.Text)
                det.InsertCommand.Parameters.AddWithValue("@dmy", cmbdmy.Text)
                det.InsertCommand.Parameters.AddWithValue("@title", cmbtitle.Text)
                det.InsertCommand.Parameters.AddWithValue("@father", txtfather.Text)
                det.InsertCommand.Parameters.AddWithValue("@upid", txtupid.Text)
                clientid = det.InsertCommand.ExecuteScalar().ToString
            Else
                clientid = txtclientid.Text
            End If

            Dim mainid As String
            ' An empty txtid inserts a new header; otherwise the header with that id is updated.
            If txtid.Text = "" Then
                ' The values are positional, so their order must follow the column order of
                ' tblSalesInvoiceHeader; balance is written as '0'.
                Dim query As String = "insert into tblSalesInvoiceHeader values (@invno,@clientid,@edate," & _
                    "@ddate,@disper,@othercharges,@paidamount,@paymenttype,@remarks,@subtotal," & _
                        "@discount,@total,'0',@status,@due,@updatedate,@user,@hosgroup,@refby)"
                query += " select scope_identity()"
                det.InsertCommand = New SqlCommand(query, con, tran)
                det.InsertCommand.Parameters.AddWithValue("@invno", txtinvno.Text)
                det.InsertCommand.Parameters.AddWithValue("@clientid", clientid)
                det.InsertCommand.Parameters.AddWithValue("@edate", sdate)
                det.InsertCommand.Parameters.AddWithValue("@ddate", sdated)
                det.InsertCommand.Parameters.AddWithValue("@disper", txtdiscountper.Text)
                det.InsertCommand.Parameters.AddWithValue("@othercharges", txtothercharges.Text)
                det.InsertCommand.Parameters.AddWithValue("@paidamount", txtpaidamount_main.Text)
                det.InsertCommand.Parameters.AddWithValue("@paymenttype", cmbmode.Text)
                det.InsertCommand.Parameters.AddWithValue("@remarks", txtremarks.Text)
                det.InsertCommand.Parameters.AddWithValue("@subtotal", txtsubtotal.Text)
                det.InsertCommand.Parameters.AddWithValue("@discount", txtdiscountamount.Text)
                det.InsertCommand.Parameters.AddWithValue("@total", txtgtotal.Text)
                det.InsertCommand.Parameters.AddWithValue("@status", cmbstatus.Text)
                det.InsertCommand.Parameters.AddWithValue("@due", txtdue.Text)
                det.InsertCommand.Parameters.AddWithValue("@updatedate", upd)
                ' The user value is taken from a label on the MDI parent form.
                det.InsertCommand.Parameters.AddWithValue("@user", MDIParent1.Label2.Text)
                det.InsertCommand.Parameters.AddWithValue("@hosgroup", txtagid.Text)
                det.InsertCommand.Parameters.AddWithValue("@refby", txtdocid.Text)
                mainid = det.InsertCommand.ExecuteScalar().ToString

            Else
                ' The update leaves the user column as it was and resets balance to '0'.
                Dim query As String = "update tblSalesInvoiceHeader set invno=@invno,clientid=@clientid,edate=@edate" & _
                    ",ddate=@ddate,disper=@disper,othercharges=@othercharges,paidamount=@paidamount,paymenttype=@paymenttype" & _
                    ",remarks=@remarks,subtotal=@subtotal,discount=@discount,total=@total,balance='0',Status=" & _
                    "@status,due=@due,updatedate=@updatedate,hosgroup=@hosgroup,refby=@refby where id=@id"
                det.UpdateCommand = New SqlCommand(query, con, tran)
                det.UpdateCommand.Parameters.AddWithValue("@invno", txtinvno.Text)
                det.UpdateCommand.Parameters.AddWithValue("@clientid", clientid)
                det.UpdateCommand.Parameters.AddWithValue("@edate", sdate)
                det.UpdateCommand.Parameters.AddWithValue("@ddate", sdated)
                det.UpdateCommand.Parameters.AddWithValue("@disper", txtdiscountper.Text)
                det.UpdateCommand.Parameters.AddWithValue("@othercharges", txtothercharges.Text)
                det.UpdateCommand.Parameters.AddWithValue("@paidamount", txtpaidamount_main.Text)
                det.UpdateCommand.Parameters.AddWithValue("@paymenttype", cmbmode.Text)
                det.UpdateCommand.Parameters.AddWithValue("@remarks", txtremarks.Text)
                det.UpdateCommand.Parameters.AddWithValue("@subtotal", txtsubtotal.Text)
                det.UpdateCommand.Parameters.AddWithValue("@discount", txtdiscountamount.Text)
                det.UpdateCommand.Parameters.AddWithValue("@total", txtgtotal.Text)
                det.UpdateCommand.Parameters.AddWithValue("@status", cmbstatus.Text)
                det.UpdateCommand.Parameters.AddWithValue("@due", txtdue.Text)
                det.UpdateCommand.Parameters.AddWithValue("@updatedate", upd)
                det.UpdateCommand.Parameters.AddWithValue("@hosgroup", txtagid.Text)
                det.UpdateCommand.Parameters.AddWithValue("@refby", txtdocid.Text)
                det.UpdateCommand.Parameters.AddWithValue("@id", txtid.Text)
                det.UpdateCommand.ExecuteNonQuery()
                ' On update, the existing id serves as the header id for the detail rows.
                mainid = txtid.Text

            End If
            ' Only grid rows whose did cell equals 0 are inserted; rows with a nonzero did are not
            ' written here.
            For Each dr As DataGridViewRow In dgv.Rows
                Dim pcod As String = dr.Cells("productid").Value
                Dim pcd As String = dr.Cells("productname").Value
                Dim tm As String = dr.Cells("type").Value
                Dim um As String = dr.Cells("unit").Value
                Dim prc As String = dr.Cells("price").Value
                If dr.Cells("did").Value <> 0 Then
                Else
                    Dim str As String = "insert into tblSalesInvoiceDetails (headerid,productid,productname,description,unit,qty,price,amount,reporting)"
                    ' Quantity is stored as '0' and the amount as the price, so a line priced 250
                    ' is saved with qty 0, amount 250 and reporting Pending.
                    str += " values(@headerid,@productid,@productname,@description,@unit,'0',@price,@price,'Pending')"
                    det.InsertCommand = New SqlCommand(str, con, tran)
                    det.InsertCommand.Parameters.AddWithValue("@headerid", mainid)
                    ' If(x, "") passes an empty string for an empty cell, so each parameter always
                    ' carries a value.
                    det.InsertCommand.Parameters.AddWithValue("@productid", If(pcod, ""))
                    det.InsertCommand.Parameters.AddWithValue("@productname", If(pcd, ""))
                    det.InsertCommand.Parameters.AddWithValue("@description", If(tm, ""))
                    det.InsertCommand.Parameters.AddWithValue("@unit", If(um, ""))
                    det.InsertCommand.Parameters.AddWithValue("@price", If(prc, ""))
                    det.InsertCommand.ExecuteNonQuery()
                End If

            Next
            ' Commit happens only after every detail insert; any failure before this point goes to
            ' the Catch.
            tran.Commit()

            ' Runs after the commit, with the header id that was just inserted or updated.
            PP_Filldetails(mainid)

        Catch ex As Exception
            ' Rollback undoes the client, header and detail writes together, and the message shows
            ' Err.Description.
            tran.Rollback()
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)

        End Try
    End Sub
    Function sendSMS(ByVal typ As String)

    End Function

    ''' <summary>
    ''' Down moves focus into the client list and selects its first entry; Enter jumps to the father
    ''' name box.
    ''' </summary>
    Private Sub txtname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtname.KeyDown
        If e.KeyCode = Keys.Down And lstclient.Items.Count > 0 Then
            lstclient.Focus()
            lstclient.Items(0).Selected = True
        ElseIf e.KeyCode = Keys.Return Then
            txtfather.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the product search for clients. The filter runs against clientname and mobile joined
    ''' into one string, so a name or mobile fragment matches, as can text that spans the join. With
    ''' no match, the client fields are cleared and unlocked and the button shows New.
    ''' </summary>
    Private Sub txtname_TextChanged(sender As Object, e As EventArgs) Handles txtname.TextChanged
        lstclient.Items.Clear()
        Dim dtst As New DataTable
        Dim filt As String

        If txtname.Text <> "" And txtname.Text <> "--Select--" Then
            filt = "where clientname + mobile LIKE '%' + @filter + '%'"
            Dim str As String = "select top 20 clientid, clientname,age,sex, mobile,upid from tblclient  " & filt & "  order by clientname"
            daH.SelectCommand = New SqlCommand(str, con)
            daH.SelectCommand.Parameters.AddWithValue("@filter", txtname.Text.Trim())
            daH.Fill(dtst)
            If dtst.Rows.Count > 0 Then
                With lstclient
                    For i As Integer = 0 To dtst.Rows.Count - 1
                        lstclient.Items.Add(dtst.Rows(i).Item("clientid"), 0)
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("clientname")))
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(dtst.Rows(i).Item("age"))
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("sex")))
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("mobile")))
                    Next
                End With
                ' The list is shown only when at least one client matched.
                lstclient.Visible = True
            Else
                lstclient.Visible = False
                ' Clearing txtclientid makes PP_SaveHeader_And_Details insert a new client on the
                ' next save.
                txtclientid.Clear()
                txtupid.Clear()
                txtmobile.ReadOnly = False
                txtaddress.ReadOnly = False
                txtmobile.Clear()
                txtaddress.Clear()
                btnnewold.BackColor = Color.OrangeRed
                btnnewold.Text = "New"
            End If
        Else
            ' As in the product search, filt is unset here, so the first 20 clients by name come
            ' back.
            Dim str As String = "select top 20 clientid, clientname,age,sex, mobile,upid from tblclient  " & filt & "  order by clientname"
            daH.SelectCommand = New SqlCommand(str, con)
            daH.Fill(dtst)
            If dtst.Rows.Count > 0 Then
                With lstclient
                    For i As Integer = 0 To dtst.Rows.Count - 1
                        lstclient.Items.Add(dtst.Rows(i).Item("clientid"), 0)
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("clientname")))
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("age")))
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("sex")))
                        lstclient.Items(lstclient.Items.Count - 1).SubItems.Add(UCase(dtst.Rows(i).Item("mobile")))
                    Next
                End With
                lstclient.Visible = True
            Else
                lstclient.Visible = False
                txtclientid.Clear()
                txtupid.Clear()
                txtmobile.ReadOnly = False
                txtaddress.ReadOnly = False
                txtmobile.Clear()
                txtaddress.Clear()
                btnnewold.BackColor = Color.Red
                btnnewold.Text = "New"
            End If
        End If
    End Sub

End Class
