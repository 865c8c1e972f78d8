' Loads a saved sales invoice into the entry form, checks required fields before saving, keeps the
' subtotal box in step with the test grid, and offers a quick test lookup. PP_Filldetails reads
' the invoice with its lines, client, doctor and agent in one joined query, fills the header
' controls from the first row and adds one grid row per invoice line. Changing txtid reloads
' through the same method. The loaders and three grid events all recompute txtsubtotal as the
' plain sum of the price cells. Focusing txtproduct lists up to 20 tests, and pressing Enter there
' finds a test by its hsn and adds it through btnadd_Click.
Imports System.Data.SqlClient

Partial Public Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by PP_FillTestName_Search with the test id as item text and the uppercased name and
    ''' price as subitems. The Down key in txtproduct moves focus here.
    ''' </summary>
    Friend WithEvents lsttest As System.Windows.Forms.ListView
    ''' <summary>
    ''' Takes its Text from the invoice's updatedate column, converted with ToString, when an
    ''' invoice is loaded.
    ''' </summary>
    Friend WithEvents txtupdatedon As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Fills the whole form for one invoice header id. Header values come from the first result
    ''' row. Each result row becomes one line in both dgv and dgv4. If the query returns no rows,
    ''' every control keeps its current value.
    ''' </summary>
    Public Sub PP_Filldetails(ByVal id As String)
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim str As String
        Dim amt As Decimal
        ' The joins are inner joins, so an invoice returns no rows unless it has at least one
        ' detail line and matching client, doctor (refby) and agent (hosgroup) records. Header
        ' columns repeat on every line row.
        str = "select a.invno,a.clientid,a.edate,a.ddate,a.disper,a.othercharges, a.paidamount,a.paymenttype,a.remarks,a.subtotal,a.discount,a.total,a.balance,a.status,a.due,b.id,b.headerid,b.productid,b.productname,b.qty, b.unit, b.price,b.amount,c.upid,c.clientid,c.clientname,c.adress,c.mobile,c.age,c.sex,c.dmy,a.updatedate,e.docname,e.docid,b.description,b.reporting,f.agid,f.agname from tblsalesinvoiceheader a,tblsalesinvoicedetails b, tblclient c,tbldoctor e,tblagent f where e.docid=a.refby and a.clientid=c.clientid and a.id=b.headerid and f.agid=a.hosgroup and a.id=@id"
        da.SelectCommand = New SqlCommand(str, con)
        ' A Nothing id is sent as an empty string. A parameter whose value is Nothing would make
        ' SqlClient report the parameter as not supplied.
        da.SelectCommand.Parameters.AddWithValue("@id", If(id, String.Empty))
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            ' Assigning txtid raises txtid_TextChanged when the text changes, which calls this
            ' method again with the same id. That nested call finds the text unchanged, so the
            ' chain stops there. This call then clears and refills the grids again.
            Me.txtid.Text = dt.Rows(0).Item("headerid").ToString()
            Me.txtinvno.Text = dt.Rows(0).Item("invno").ToString()

            Me.txtdate.Text = dt.Rows(0).Item("edate").ToString()
            Me.txtddate.Text = dt.Rows(0).Item("ddate").ToString()
            Me.txtclientid.Text = dt.Rows(0).Item("clientid").ToString()
            Me.txtupid.Text = dt.Rows(0).Item("upid").ToString()
            Me.txtname.Text = dt.Rows(0).Item("clientname").ToString()
            Me.txtaddress.Text = dt.Rows(0).Item("adress").ToString()
            Me.txtmobile.Text = dt.Rows(0).Item("mobile").ToString()
            Me.cmbsex.Text = dt.Rows(0).Item("sex").ToString()
            Me.txtage.Text = dt.Rows(0).Item("age").ToString()
            Me.cmbdmy.Text = dt.Rows(0).Item("dmy").ToString()
            Me.txtremarks.Text = dt.Rows(0).Item("remarks").ToString()
            Me.txtdiscountamount.Text = dt.Rows(0).Item("discount").ToString()
            Me.txtpaidamount_main.Text = dt.Rows(0).Item("paidamount").ToString()
            Me.cmbmode.Text = dt.Rows(0).Item("paymenttype").ToString()
            Me.txtothercharges.Text = dt.Rows(0).Item("othercharges").ToString()
            Me.txtsubtotal.Text = dt.Rows(0).Item("subtotal").ToString()
            Me.txtgtotal.Text = dt.Rows(0).Item("total").ToString()
            Me.txtdocid.Text = dt.Rows(0).Item("docid").ToString()
            Me.txtdoctor.Text = dt.Rows(0).Item("docname").ToString()
            Me.txtagid.Text = dt.Rows(0).Item("agid").ToString()
            Me.txtagent.Text = dt.Rows(0).Item("agname").ToString()
            Me.cmbstatus.Text = dt.Rows(0).Item("status").ToString()
            Me.txtupdatedon.Text = dt.Rows(0).Item("updatedate").ToString()
            Me.chktotaldiscount.Checked = True
            lstclient.Visible = False
            lstdoctor.Visible = False
            lstagent.Visible = False
            ' Clearing first stops a reload from appending duplicate lines. Removing the rows also
            ' raises dgv_RowsRemoved, which briefly recomputes the subtotal.
            dgv.RowCount = 0
            dgv4.RowCount = 0
            For Each dr As DataRow In dt.Rows
                With dgv
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("productid").Value = dr("productid")
                    .Rows(.Rows.Count - 1).Cells("productname").Value = dr("productname")
                    .Rows(.Rows.Count - 1).Cells("type").Value = dr("description")
                    .Rows(.Rows.Count - 1).Cells("price").Value = dr("price")
                    .Rows(.Rows.Count - 1).Cells("unit").Value = dr("unit")
                    .Rows(.Rows.Count - 1).Cells("did").Value = dr("id")
                    .Rows(.Rows.Count - 1).Cells("reporting").Value = dr("reporting")
                    ' The comparisons are exact and case-sensitive. Only "Pending" turns the cells
                    ' pink and only "Done" turns them green. Any other value keeps the default
                    ' colors.
                    If dr("reporting").ToString = "Pending" Then
                        .Rows(.Rows.Count - 1).Cells("price").Style.BackColor = Color.LightPink
                        .Rows(.Rows.Count - 1).Cells("productname").Style.BackColor = Color.LightPink
                        .Rows(.Rows.Count - 1).Cells("productname").Style.ForeColor = Color.Black
                    End If
                    If dr("reporting").ToString = "Done" Then
                        .Rows(.Rows.Count - 1).Cells("price").Style.BackColor = Color.LightGreen
                        .Rows(.Rows.Count - 1).Cells("productname").Style.BackColor = Color.LightGreen
                        .Rows(.Rows.Count - 1).Cells("productname").Style.ForeColor = Color.Black
                    End If
                End With
                ' dgv4 receives the same values under column names ending in 1, without the status
                ' colors.
                With dgv4
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("productid1").Value = dr("productid")
                    .Rows(.Rows.Count - 1).Cells("productname1").Value = dr("productname")
                    .Rows(.Rows.Count - 1).Cells("description1").Value = dr("description")
                    .Rows(.Rows.Count - 1).Cells("price1").Value = dr("price")
                    .Rows(.Rows.Count - 1).Cells("unit1").Value = dr("unit")
                    .Rows(.Rows.Count - 1).Cells("did1").Value = dr("id")
                    .Rows(.Rows.Count - 1).Cells("reporting1").Value = dr("reporting")

                End With
            Next
            PP_DGVAutoResize_Global(dgv)
            PP_DGVAutoResize_Global(dgv4)
            dt.Clear()
            ' Runs only after both grids hold every line.
            Fill_dgvbilling()
            btnsave.Text = "Update"
            ' Rows added by code do not raise UserAddedRow, and CellEndEdit only fires after a
            ' user edit, so the subtotal must be summed here.
            For Each dr As DataGridViewRow In dgv.Rows
                amt += Val(dr.Cells("price").Value)
            Next
            ' Replaces the stored subtotal set above with the sum of the line prices, ignoring
            ' qty. For example, lines priced 250 and 400 give 650.
            txtsubtotal.Text = amt
        End If

    End Sub
    ''' <summary>
    ''' Loads the same query but fills only the billing, doctor, agent and status fields and dgv.
    ''' The invoice number, dates and client name, address and contact fields are left as they are,
    ''' and dgv4 and Fill_dgvbilling are not touched.
    ''' </summary>
    Public Sub PP_Filldetails_addtest(ByVal id As String)
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim str As String
        Dim amt As Decimal
        str = "select a.invno,a.clientid,a.edate,a.ddate,a.disper,a.othercharges, a.paidamount,a.paymenttype,a.remarks,a.subtotal,a.discount,a.total,a.balance,a.status,a.due,b.id,b.headerid,b.productid,b.productname,b.qty, b.unit, b.price,b.amount,c.clientid,c.clientname,c.adress,c.mobile,c.age,c.sex,c.dmy,a.updatedate,e.docname,e.docid,b.description,b.reporting,f.agid,f.agname from tblsalesinvoiceheader a,tblsalesinvoicedetails b, tblclient c,tbldoctor e,tblagent f where e.docid=a.refby and a.clientid=c.clientid and a.id=b.headerid and f.agid=a.hosgroup and a.id=@id"
        da.SelectCommand = New SqlCommand(str, con)
        da.SelectCommand.Parameters.AddWithValue("@id", If(id, String.Empty))
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            ' If this text differs from txtid's current text, the TextChanged handler runs the
            ' full PP_Filldetails first. Everything below then overwrites part of what it loaded.
            Me.txtid.Text = dt.Rows(0).Item("headerid").ToString()
            Me.txtclientid.Text = dt.Rows(0).Item("clientid").ToString()
            Me.txtremarks.Text = dt.Rows(0).Item("remarks").ToString()
            Me.txtdiscountamount.Text = dt.Rows(0).Item("discount").ToString()
            Me.txtpaidamount_main.Text = dt.Rows(0).Item("paidamount").ToString()
            Me.cmbmode.Text = dt.Rows(0).Item("paymenttype").ToString()
            Me.txtothercharges.Text = dt.Rows(0).Item("othercharges").ToString()
            Me.txtsubtotal.Text = dt.Rows(0).Item("subtotal").ToString()
            Me.txtgtotal.Text = dt.Rows(0).Item("total").ToString()
            Me.txtdocid.Text = dt.Rows(0).Item("docid").ToString()
            Me.txtdoctor.Text = dt.Rows(0).Item("docname").ToString()
            Me.txtagid.Text = dt.Rows(0).Item("agid").ToString()
            Me.txtagent.Text = dt.Rows(0).Item("agname").ToString()
            Me.cmbstatus.Text = dt.Rows(0).Item("status").ToString()
            Me.txtupdatedon.Text = dt.Rows(0).Item("updatedate").ToString()
            Me.chktotaldiscount.Checked = True
            lstclient.Visible = False
            lstdoctor.Visible = False
            lstagent.Visible = False
            ' Only dgv is cleared here. dgv4 keeps any lines it already had.
            dgv.RowCount = 0
            For Each dr As DataRow In dt.Rows
                With dgv
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("productid").Value = dr("productid")
                    .Rows(.Rows.Count - 1).Cells("productname").Value = dr("productname")
                    .Rows(.Rows.Count - 1).Cells("type").Value = dr("description")
                    .Rows(.Rows.Count - 1).Cells("price").Value = dr("price")
                    .Rows(.Rows.Count - 1).Cells("unit").Value = dr("unit")
                    .Rows(.Rows.Count - 1).Cells("did").Value = dr("id")
                    .Rows(.Rows.Count - 1).Cells("reporting").Value = dr("reporting")
                    If dr("reporting").ToString = "Pending" Then
                        .Rows(.Rows.Count - 1).Cells("price").Style.BackColor = Color.LightPink
                        .Rows(.Rows.Count - 1).Cells("productname").Style.BackColor = Color.LightPink
                        .Rows(.Rows.Count - 1).Cells("productname").Style.ForeColor = Color.Black
                    End If
                    If dr("reporting").ToString = "Done" Then
                        .Rows(.Rows.Count - 1).Cells("price").Style.BackColor = Color.LightGreen
                        .Rows(.Rows.Count - 1).Cells("productname").Style.BackColor = Color.LightGreen
                        .Rows(.Rows.Count - 1).Cells("productname").Style.ForeColor = Color.Black
                    End If
                End With

            Next
            PP_DGVAutoResize_Global(dgv)
            dt.Clear()
            btnsave.Text = "Update"
            For Each dr As DataGridViewRow In dgv.Rows
                amt += Val(dr.Cells("price").Value)
            Next
            txtsubtotal.Text = amt
        End If

    End Sub
    ''' <summary>
    ''' Checks four controls in a fixed order: name, age, invoice number, doctor. It stops at the
    ''' first failure after one message, so controls after that one keep whatever color they had.
    ''' </summary>
    Private Function PP_Validation() As Boolean
        Dim flag As Boolean

        flag = PP_ctrlvalid(txtname, "NB")
        If flag = False Then
            MsgBox("Chould Not Save ,Pls Check The Colored Values", MsgBoxStyle.Critical)
            ' Exit Function returns flag, which is False at this point.
            Exit Function
        End If
        flag = PP_ctrlvalid(txtage, "NB")
        If flag = False Then
            MsgBox("Chould Not Save ,Pls Check The Colored Values", MsgBoxStyle.Critical)
            Exit Function
        End If
        flag = PP_ctrlvalid(txtinvno, "NB")
        If flag = False Then
            MsgBox("Chould Not Save ,Pls Check The Colored Values", MsgBoxStyle.Critical)
            Exit Function
        End If
        flag = PP_ctrlvalid(txtdoctor, "NB")
        If flag = False Then
            MsgBox("Chould Not Save ,Pls Check The Colored Values", MsgBoxStyle.Critical)
            Exit Function
        End If

        flag = True

        Return flag

    End Function
    ''' <summary>
    ''' Whether the text is valid for valtype is left to GF_Validate_Values. This method only marks
    ''' the control pink and focuses it on failure, or resets it to white on success so an earlier
    ''' mark is cleared.
    ''' </summary>
    Private Function PP_ctrlvalid(ByVal ctrl As Control, ByVal valtype As String) As Boolean
        Dim flag As Boolean
        flag = GF_Validate_Values(ctrl.Text, valtype)
        If flag = False Then
            ctrl.BackColor = Color.LightPink
            ctrl.Focus()
        Else
            ctrl.BackColor = Color.White
        End If

        Return flag

    End Function

    ''' <summary>
    ''' Any change reloads, including each keystroke while typing an id, so partial ids are queried
    ''' too.
    ''' </summary>
    Private Sub txtid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtid.TextChanged
        PP_Filldetails(txtid.Text)
    End Sub
    ''' <summary>
    ''' The three grid handlers recompute the subtotal from every row's price cell with Val, so a
    ''' non-numeric cell counts as 0.
    ''' </summary>
    Private Sub dgv_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellEndEdit
        Dim amt As Decimal
        For Each dr As DataGridViewRow In dgv.Rows
            amt = amt + Val(dr.Cells("price").Value)
        Next
        txtsubtotal.Text = amt
    End Sub
    ''' <summary>
    ''' Also raised when the loaders clear dgv by setting RowCount to 0.
    ''' </summary>
    Private Sub dgv_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgv.RowsRemoved
        Dim amt As Decimal
        For Each dr As DataGridViewRow In dgv.Rows
            amt = amt + Val(dr.Cells("price").Value)
        Next
        txtsubtotal.Text = amt
    End Sub
    ''' <summary>
    ''' Raised only for rows the user adds through the grid's new-row line, not for Rows.Add in the
    ''' loaders.
    ''' </summary>
    Private Sub dgv_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgv.UserAddedRow
        Dim amt As Decimal
        For Each dr As DataGridViewRow In dgv.Rows
            amt = amt + Val(dr.Cells("price").Value)
        Next
        txtsubtotal.Text = amt
    End Sub
    ''' <summary>
    ''' The list is refilled each time the box gains focus, so it shows the same first 20 tests
    ''' every time.
    ''' </summary>
    Private Sub txtproduct_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtproduct.Enter
        GroupBox2.Visible = True
        PP_FillTestName_Search()
    End Sub
    Private Sub PP_FillTestName_Search()
        lsttest.Visible = True
        lsttest.Items.Clear()
        Dim str As String
        Dim dt As New DataTable

        ' No filter or ORDER BY is used, so which 20 tests appear is up to the server.
        str = "select top 20 testid,productname,price,hsn from tbltestheader"
        dt = GetDataTable(str, dt)
        If dt.Rows.Count > 0 Then
            With lsttest
                For i = 0 To dt.Rows.Count - 1
                    ' Image index 0 is the item's icon. Test id becomes the item text, followed by
                    ' two subitems.
                    .Items.Add(dt.Rows(i)("testid"), 0)
                    .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i)("productname")))
                    .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i)("price")))
                Next
            End With
        End If

    End Sub
    Private Sub txtproduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtproduct.KeyDown
        ' Moves into the result list with the first item selected only when the list has items, so
        ' Items(0) exists.
        If e.KeyCode = Keys.Down And lsttest.Items.Count > 0 Then
            lsttest.Focus()
            lsttest.Items(0).Selected = True
            lsttest.Items(0).Focused = True
        End If
        If e.KeyCode = Keys.Enter Then
            Dim str As String
            Dim dt As New DataTable
            ' Matches hsn exactly against the typed text. Single quotes are doubled so they stay
            ' inside the SQL string literal.
            str = "select testid,productname,type,price from tbltestheader where hsn='" & txtproduct.Text.Replace("'", "''") & "'"
            dt = GetDataTable(str, dt)
            ' Only the first matching row is used when several tests share the same hsn.
            If dt.Rows.Count <> 0 Then
                txtproductid.Text = dt.Rows(0)("testid").ToString
                txtproduct.Text = dt.Rows(0)("productname").ToString
                txtdesc.Text = dt.Rows(0)("type").ToString
                txtprice.Text = dt.Rows(0)("price").ToString
                ' btnadd_Click runs while the four test fields still hold the found values. They
                ' are cleared only after it returns.
                btnadd_Click(sender, e)
                txtproductid.Clear()
                txtproduct.Clear()
                txtdesc.Clear()
                txtprice.Clear()
                txtproduct.Focus()
            Else
                txtproductid.Clear()
                txtproduct.Clear()
                txtdesc.Clear()
                txtprice.Clear()
                txtproduct.Focus()
            End If
        End If
    End Sub

End Class
