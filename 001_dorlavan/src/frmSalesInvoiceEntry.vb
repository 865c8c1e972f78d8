' A Windows Forms screen for entering an invoice made up of tests, with patient, doctor and
' associate details and the payment totals. On load it sets column visibility and editability from
' text flags on MDIParent1's labels, fills the package list and resets every field through
' PP_Clearall, which also proposes the next invoice number. Adding a test checks the validity date
' and the required selections, rejects a repeated test id, appends a grid row, recomputes the
' subtotal from all rows and then calls PP_SaveHeader_And_Details. The TextChanged handlers form a
' chain: subtotal or discount updates the grand total, and grand total or paid amount updates the
' balance.
Imports System.Drawing.Imaging
Imports System.Management

Partial Public Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents txtinvno As System.Windows.Forms.TextBox
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents txtaddress As System.Windows.Forms.TextBox
    Friend WithEvents txtmobile As System.Windows.Forms.TextBox
    Friend WithEvents cmbmode As System.Windows.Forms.ComboBox
    Friend WithEvents chktotaldiscount As System.Windows.Forms.CheckBox
    Friend WithEvents txtdiscountper As System.Windows.Forms.TextBox
    Friend WithEvents txtpaidamount_main As System.Windows.Forms.TextBox
    Friend WithEvents txtsubtotal As System.Windows.Forms.TextBox
    Friend WithEvents txtdiscountamount As System.Windows.Forms.TextBox
    Friend WithEvents txtothercharges As System.Windows.Forms.TextBox
    Friend WithEvents txtgtotal As System.Windows.Forms.TextBox
    Friend WithEvents txtproductid As System.Windows.Forms.TextBox
    Friend WithEvents txtproduct As System.Windows.Forms.TextBox
    Friend WithEvents txtdesc As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtddate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtclientid As System.Windows.Forms.TextBox
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbstatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtdue As System.Windows.Forms.TextBox
    Friend WithEvents lstclient As System.Windows.Forms.ListView
    Friend WithEvents id As System.Windows.Forms.ColumnHeader
    Friend WithEvents did1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents productname1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reporting1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unit1 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' One adapter is shared by the form; PP_Billno gives it a new SelectCommand on every call.
    ''' </summary>
    Dim daH As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' The permission checks match substrings. "-entry-modify" makes price editable and shows
    ''' column 0 of both grids, "-reporting" shows column 1 of dgv, and "DELETE" in Label4 shows
    ''' column 1 of dgvt.
    ''' </summary>
    Private Sub frmSalesInvoiceEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = MDIParent1
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        If MDIParent1.Label1.Text.Contains("-entry-modify") Then
            txtprice.ReadOnly = False
            dgvt.Columns(0).Visible = True
            dgv.Columns(0).Visible = True
        End If
        If MDIParent1.Label1.Text.Contains("-reporting") Then
            dgv.Columns(1).Visible = True
        End If
        If MDIParent1.Label4.Text.Contains("DELETE") Then
            dgvt.Columns(1).Visible = True
        End If

        txtcomment.CharacterCasing = CharacterCasing.Normal
        txtmethod.CharacterCasing = CharacterCasing.Normal

        PP_FillCombo(cmbpackage, "select packid, packname from tblpackage", "packname", "packid")

        ' PP_Clearall runs last, so the invoice number and default values are in place when the
        ' form first shows.
        PP_Clearall()
        If My.Settings.agentfeature = 1 Then
            txtagent.Visible = True
            lblagent.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Numbering only happens when the invno setting is "auto". Otherwise the field is left
    ''' editable and untouched.
    ''' </summary>
    Private Sub PP_Billno()
        If My.Settings.invno = "auto" Then
            txtinvno.ReadOnly = True
            Dim dt As New DataTable
            ' The query takes the invno of the row with the highest id, not the highest invno.
            Dim strsql As String = "select top 1 invno from tblSalesInvoiceHeader order by id desc"
            daH.SelectCommand = New SqlClient.SqlCommand(strsql, con)
            daH.Fill(dt)
            If dt.Rows.Count <> 0 Then
                ' Val reads the leading number and the sum is converted back to text. For example,
                ' "57" gives "58", and a value with no leading digits counts as 0 and gives "1".
                txtinvno.Text = Val((dt.Rows(0).Item(0).ToString)) + 1
            Else
                txtinvno.Text = "1"
            End If
        End If
    End Sub


    ''' <summary>
    ''' Any exception from PP_add, including one from the save step, ends up in the message box. The
    ''' focus move to the product box only runs when nothing was thrown.
    ''' </summary>
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        Try


            PP_add()

            txtproduct.Focus()

        Catch ex As Exception
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' The checks run in this order: validity date, PP_Validation, doctor, associate, test,
    ''' duplicate. Each failure exits before the grid changes.
    ''' </summary>
    Private Sub PP_add()
        If con.State = ConnectionState.Closed Then PP_Create_Connection()
        Dim nowTime As DateTime = DateTime.Now
        Dim date1 As String = nowTime.ToString("yyyy-MM-dd")
        ' The label text is converted implicitly to a Date, and text that is not a date throws. If
        ' the label holds only a date, its time is midnight, so adding is refused from the first
        ' moment of that day.
        Dim datefrm As Date = frmBG.lblvalidity.Text
        If nowTime > datefrm Then
            MsgBox("Update Available, Please contact Admin")
            Exit Sub
        End If
        If PP_Validation() = False Then
            Exit Sub
        End If
        If txtdocid.Text = "" Then
            MsgBox("Please select Ref. doctor from list. if you want to add new doctor click (Add New Doctor) button." & Environment.NewLine & "कृपया सूची से रेफ डॉक्टर का चयन करें। यदि आप नया डॉक्टर जोड़ना चाहते हैं तो (Add New Doctor) बटन पर क्लिक करें।", MsgBoxStyle.OkOnly, "Update")
            Exit Sub
        End If
        ' PP_Clearall sets this id to "1", so the check fails only if the field has been emptied
        ' since.
        If txtagid.Text = "" Then
            MsgBox("Please select Associate from list. if you want to add new Associate click (Master > Associate) Menu." & Environment.NewLine & "कृपया सूची से एसोसिएट का चयन करें। यदि आप नया एसोसिएट जोड़ना चाहते हैं तो (Master > Associate) मेनू पर क्लिक करें।", MsgBoxStyle.OkOnly, "Update")
            Exit Sub
        End If
        If txtproductid.Text = "" Then
            MsgBox("Please select test from list." & Environment.NewLine & "कृपया सूची से Test का चयन करें।", MsgBoxStyle.OkOnly, "Update")
            Exit Sub
        End If


        ' The productID cells are filled from txtproductid's text, so the same id text typed again
        ' matches an existing row.
        For Each drGrid As DataGridViewRow In dgv.Rows
            If txtproductid.Text = drGrid.Cells("productID").Value Then
                MsgBox("Test Already Exists..")
                Exit Sub
            End If
        Next

        With dgv
            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells("productID").Value = txtproductid.Text
            .Rows(.Rows.Count - 1).Cells("productname").Value = txtproduct.Text
            .Rows(.Rows.Count - 1).Cells("type").Value = txtdesc.Text
            .Rows(.Rows.Count - 1).Cells("unit").Value = txtunit.Text
            .Rows(.Rows.Count - 1).Cells("price").Value = txtprice.Text
        End With
        PP_DGVAutoResize_Global(dgv)
        ' The sum is rebuilt from every row, not incremented. For example, rows priced "250" and
        ' "400.50" give 650.5.
        Dim sum As Decimal
        For Each drGrid As DataGridViewRow In dgv.Rows
            sum = Val(sum) + Val(drGrid.Cells("price").Value)

        Next
        ' Writing the subtotal fires txtsubtotal_TextChanged, which updates the grand total, which
        ' in turn updates the balance.
        txtsubtotal.Text = sum

        ' The save runs after every added test, not just once when the invoice is finished.
        PP_SaveHeader_And_Details()

    End Sub

    ''' <summary>
    ''' Unchecking resets the percentage to "0" so a hidden value is not left behind.
    ''' </summary>
    Private Sub chktotaldiscount_CheckedChanged(sender As Object, e As EventArgs) Handles chktotaldiscount.CheckedChanged
        If chktotaldiscount.Checked Then
            txtdiscountper.Visible = True
        Else
            txtdiscountper.Visible = False
            txtdiscountper.Text = "0"
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)
        txtgtotal.Text = Val(txtsubtotal.Text) - Val(txtdiscountamount.Text)

    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Other charges are not part of this formula. For example, a subtotal of 650.5 with a discount
    ''' of 50 gives 600.5.
    ''' </summary>
    Private Sub txtsubtotal_TextChanged(sender As Object, e As EventArgs) Handles txtsubtotal.TextChanged
        txtgtotal.Text = Val(txtsubtotal.Text) - Val(txtdiscountamount.Text)

    End Sub

    Private Sub txtdiscountamount_TextChanged(sender As Object, e As EventArgs) Handles txtdiscountamount.TextChanged
        txtgtotal.Text = Val(txtsubtotal.Text) - Val(txtdiscountamount.Text)
    End Sub

    ''' <summary>
    ''' Either a grand-total change or a paid change recomputes the balance. For example, 600.5
    ''' minus 500 gives 100.5.
    ''' </summary>
    Private Sub txtpaidamount_main_TextChanged(sender As Object, e As EventArgs) Handles txtpaidamount_main.TextChanged
        txtbalance.Text = Val(txtgtotal.Text) - Val(txtpaidamount_main.Text)
    End Sub

    Private Sub txtgtotal_TextChanged(sender As Object, e As EventArgs) Handles txtgtotal.TextChanged
        txtbalance.Text = Val(txtgtotal.Text) - Val(txtpaidamount_main.Text)
    End Sub

    Private Sub txtmobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmobile.KeyPress
        ' Allows digits, backspace, and one '.' or ',' only while the text has neither.
        ' And binds tighter than Or, so the separator rule applies only to those two characters.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or ((e.KeyChar = ".") Or (e.KeyChar = ",")) And (sender.Text.IndexOf(".") = -1 And sender.Text.IndexOf(",") = -1))
    End Sub

    Private Sub txtqty_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or ((e.KeyChar = ".") Or (e.KeyChar = ",")) And (sender.Text.IndexOf(".") = -1 And sender.Text.IndexOf(",") = -1))

    End Sub
    ''' <summary>
    ''' This uses the same rule as the mobile box: "12.5" can be typed, but a second "." or "," is
    ''' rejected once the text holds one. The sender's text is read late-bound.
    ''' </summary>
    Private Sub txtprice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtprice.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or ((e.KeyChar = ".") Or (e.KeyChar = ",")) And (sender.Text.IndexOf(".") = -1 And sender.Text.IndexOf(",") = -1))

    End Sub


    Private Sub txtdiscountper_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdiscountper.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or ((e.KeyChar = ".") Or (e.KeyChar = ",")) And (sender.Text.IndexOf(".") = -1 And sender.Text.IndexOf(",") = -1))

    End Sub

    Private Sub txtpaidamount_main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtpaidamount_main.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or ((e.KeyChar = ".") Or (e.KeyChar = ",")) And (sender.Text.IndexOf(".") = -1 And sender.Text.IndexOf(",") = -1))

    End Sub
    Private Sub txtname_Leave(sender As Object, e As EventArgs) Handles txtname.Leave
        ' The client list stays open when focus moved into it, so a click on the list still
        ' reaches it. Leaving for any other control hides it.
        If ActiveControl Is lstclient OrElse lstclient.Contains(ActiveControl) Then

        Else
            lstclient.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The generic PP_ClearAllField runs first, then the explicit defaults are written over it.
    ''' Writing "0" into the totals fires the chained TextChanged handlers, so the grand total and
    ''' balance are also recomputed.
    ''' </summary>
    Private Sub PP_Clearall()
        PP_ClearAllField(Me)
        txtclientid.Clear()
        txtid.Clear()
        txtname.Clear()
        txtfather.Clear()
        txtmobile.Clear()
        txtaddress.Clear()
        ' Setting RowCount to 0 removes every row from each grid.
        dgv.RowCount = 0
        dgv4.RowCount = 0
        dgv2.RowCount = 0
        cmbsex.Refresh()
        txtage.Clear()
        txtdiscountper.Visible = False
        txtremarks.Clear()

        txtproduct.Clear()
        txtproductid.Clear()
        txtdesc.Clear()
        txtprice.Clear()
        chktotaldiscount.Checked = False
        ' The DateTime is converted to text for the pickers, which resets both dates to the
        ' current moment.
        txtdate.Text = DateTime.Now
        txtddate.Text = DateTime.Now


        GroupBox2.Visible = False
        txtsubtotal.Text = "0"
        txtdiscountamount.Text = "0"
        txtothercharges.Text = "0"
        txtgtotal.Text = "0"
        ' The invoice number is generated after the fields are cleared, so the generic clear does
        ' not wipe it.
        PP_Billno()
        cmbstatus.Text = "Pending"
        txtdue.Text = "0"
        txtpaidamount_main.Text = "0"
        cmbmode.Text = "Cash"

        cmbtitle.Focus()
        btnsave.Text = "Save"

        ' SelectedIndex 0 requires these combos to already contain at least one item.
        cmbsex.SelectedIndex = 0
        cmbdmy.SelectedIndex = 0
        cmbtitle.SelectedIndex = 0
        ' The associate defaults to id "1" with "-" shown as its name, which satisfies PP_add's
        ' associate check without the user choosing one.
        txtagid.Text = "1"
        txtagent.Text = "-"

        txtdocid.Clear()
        txtdoctor.Clear()
        lstclient.Visible = False
        lstdoctor.Visible = False
        lstagent.Visible = False
    End Sub

End Class
