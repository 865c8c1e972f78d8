' Backs the associate lookup, the age field and the invoice payment panel of the sales invoice
' form. Typing an associate name queries tblagent into a suggestion list, and picking a row copies
' its id and name back into the text boxes. Each payment save, edit or delete writes tblreceipt,
' then Fill_dgvbilling reloads the grid and recomputes txtpaidamount_main, and only after that is
' the total copied to tblSalesInvoiceHeader.paidamount. Every query shares the form's con
' connection, and the header writes reuse the daH adapter. The invoice id in txtid ties the
' receipts to the header.
Imports System.Data.SqlClient
Partial Public Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves on to the unit combo, whose Leave event recalculates the days for the chosen
    ''' unit.
    ''' </summary>
    Private Sub txtage_KeyDown(sender As Object, e As KeyEventArgs) Handles txtage.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbdmy.Focus()
        End If
    End Sub
    Private Sub LinkLabel10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        gb3.Visible = False
    End Sub
    ''' <summary>
    ''' Down enters the suggestion list with its first row both selected and focused, so Enter there
    ''' picks it at once. Enter in the box skips to the product field and keeps whatever id txtagid
    ''' already holds.
    ''' </summary>
    Private Sub txtagent_KeyDown(sender As Object, e As KeyEventArgs) Handles txtagent.KeyDown
        If e.KeyCode = Keys.Down And lstagent.Items.Count > 0 Then
            lstagent.Focus()
            lstagent.Items(0).Selected = True
            lstagent.Items(0).Focused = True
        ElseIf e.KeyCode = Keys.Enter Then
            txtproduct.Focus()
            Return
        End If
    End Sub
    ''' <summary>
    ''' When focus moves into the suggestion list, the list has to stay visible so a row can be
    ''' picked. Any other destination hides it.
    ''' </summary>
    Private Sub txtagent_Leave(sender As Object, e As EventArgs) Handles txtagent.Leave
        If ActiveControl Is lstagent OrElse lstagent.Contains(ActiveControl) Then Return
        lstagent.Visible = False
    End Sub
    Private Sub txtagent_TextChanged(sender As Object, e As EventArgs) Handles txtagent.TextChanged
        ' A name typed over a picked one drops its id, so the associate is picked again.
        If ActiveControl Is txtagent Then txtagid.Clear()
        lstagent.Items.Clear()
        Dim dt As New DataTable, wherecls As String
        Dim sql As String, i As Integer
        ' Typed text is wildcarded on both sides, so it matches names containing it anywhere, up
        ' to 20 sorted by name. Empty text or the placeholder falls through to the second query.
        ' There wherecls is still Nothing, which concatenates as empty, so the first 20 associates
        ' by name are listed unfiltered.
        If txtagent.Text <> "" And txtagent.Text <> "--Select--" Then
            wherecls = "where agname LIKE @agname"
            sql = "Select  top 20 agid,agname" & " from tblagent  " & wherecls & "  " & "order by agname"
            daH.SelectCommand = New SqlCommand(sql, con)
            daH.SelectCommand.Parameters.AddWithValue("@agname", "%" & txtagent.Text.Trim & "%")
            daH.Fill(dt)
            If dt.Rows.Count > 0 Then

                With lstagent
                    For i = 0 To dt.Rows.Count - 1
                        ' The item text is agid, read back as SubItems(0), and the upper-cased
                        ' name is SubItems(1). The pick handlers read these two positions.
                        .Items.Add(dt.Rows(i)("agid"), 0)
                        .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i)("agname")))

                    Next
                End With
                lstagent.Visible = True
            Else
                ' With no match the id is cleared, so an earlier pick does not stay paired with a
                ' name that matches nothing.
                txtagid.Clear()
            End If
            Return
        End If
        sql = "Select top 20 agid,agname" & " from tblagent  " & wherecls & "  " & "order by agname"

        daH.SelectCommand = New SqlCommand(sql, con)
        daH.Fill(dt)
        If dt.Rows.Count > 0 Then

            With lstagent
                For i = 0 To dt.Rows.Count - 1
                    .Items.Add(dt.Rows(i)("agid"), 0)
                    .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i)("agname")))

                Next
            End With
            lstagent.Visible = True
        Else
            txtagid.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Setting txtagent runs TextChanged again, which requeries and shows the list. The id survives
    ''' because the active control is then the list, not the text box. Moving focus to the product
    ''' field fires lstagent.Leave, which hides the list again.
    ''' </summary>
    Private Sub lstagent_KeyDown(sender As Object, e As KeyEventArgs) Handles lstagent.KeyDown
        If e.KeyCode = Keys.Enter AndAlso lstagent.SelectedItems.Count > 0 Then
            txtagid.Text = lstagent.SelectedItems(0).SubItems(0).Text
            txtagent.Text = lstagent.FocusedItem.SubItems(1).Text
            txtproduct.Focus()
        End If
    End Sub
    Private Sub lstagent_Leave(sender As Object, e As EventArgs) Handles lstagent.Leave
        lstagent.Visible = False
    End Sub
    ''' <summary>
    ''' Double-click makes the same pick as Enter in the list.
    ''' </summary>
    Private Sub lstagent_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstagent.MouseDoubleClick
        txtagid.Text = lstagent.SelectedItems(0).SubItems(0).Text
        txtagent.Text = lstagent.FocusedItem.SubItems(1).Text
        txtproduct.Focus()
    End Sub
    ''' <summary>
    ''' Converts the age to approximate days, counting a year as 365 and a month as 30. For example,
    ''' 2 with index 1 gives 60, and 1.5 with index 0 gives 547.5. Any other index leaves txtagedays
    ''' unchanged.
    ''' </summary>
    Sub PP_agetodays()
        If cmbdmy.SelectedIndex = 0 Then
            txtagedays.Text = Val(txtage.Text) * 365
        ElseIf cmbdmy.SelectedIndex = 1 Then
            txtagedays.Text = Val(txtage.Text) * 30
        ElseIf cmbdmy.SelectedIndex = 2 Then
            txtagedays.Text = Val(txtage.Text) * 1
        End If
    End Sub
    Private Sub cmbdmy_Leave(sender As Object, e As EventArgs) Handles cmbdmy.Leave
        PP_agetodays()
    End Sub
    Private Sub txtage_TextChanged(sender As Object, e As EventArgs) Handles txtage.TextChanged
        PP_agetodays()
    End Sub
    ''' <summary>
    ''' And binds tighter than Or, so the separator test applies only to "." and ",". Digits and
    ''' backspace always pass. A separator is accepted only while neither one is already present, so
    ''' "12." blocks a later ",".
    ''' </summary>
    Private Sub txtage_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtage.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or (e.KeyChar = "." Or e.KeyChar = ",") And (sender.Text.IndexOf(".") = -1 And sender.Text.IndexOf(",") = -1))
    End Sub
    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        gbpricechange.Visible = False
    End Sub
    ''' <summary>
    ''' An empty txttid means a new receipt. Loading a grid row fills txttid, which turns the next
    ''' click into an update.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If txttid.Text = "" Then
            pp_tsave()
        Else
            pp_tupdate()
        End If
    End Sub
    ''' <summary>
    ''' The order matters: insert, refresh the grid (which recomputes txtpaidamount_main), then
    ''' write that total to the header. Done the other way round, the header would get the old
    ''' total. CDate throws on an unparseable date before anything is written, and the Catch reports
    ''' it.
    ''' </summary>
    Private Sub pp_tsave()
        Dim da As New SqlDataAdapter
        Try
            Dim dtp As String = CDate(txttdate.Text).ToString("yyyy-MM-dd HH:mm:ss")
            ' tblreceipt also holds the client receipts (client_id, amount, ...), so the payment names
            ' its own columns.
            Dim sql As String = "insert into tblreceipt (theaderid,tamount,tmode,tpaymentdate,tremarks,tuserid) values (@theaderid,@tamount,@tmode,@tpaymentdate,@tremarks,@tuserid)"
            da.InsertCommand = New SqlCommand(sql, con)
            da.InsertCommand.Parameters.AddWithValue("@theaderid", txtid.Text)
            da.InsertCommand.Parameters.AddWithValue("@tamount", txttamount.Text)
            da.InsertCommand.Parameters.AddWithValue("@tmode", txttmode.Text)
            da.InsertCommand.Parameters.AddWithValue("@tpaymentdate", dtp)
            da.InsertCommand.Parameters.AddWithValue("@tremarks", txttremark.Text)
            ' The user id comes from the main window's label. Fill_dgvbilling joins on tbluser.id,
            ' so a receipt appears only if this value matches a user.
            da.InsertCommand.Parameters.AddWithValue("@tuserid", MDIParent1.Label2.Text)
            da.InsertCommand.ExecuteNonQuery()
            Fill_dgvbilling()

            Dim sql_update As String = "update tblSalesInvoiceHeader set paidamount=@paidamount where id=@id"

            daH.UpdateCommand = New SqlCommand(sql_update, con)
            daH.UpdateCommand.Parameters.AddWithValue("@paidamount", txtpaidamount_main.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@id", txtid.Text)
            daH.UpdateCommand.ExecuteNonQuery()

            MsgBox("Data Saved Successfully")
            ' Clearing txttid returns the panel to insert mode.
            txttid.Clear()
            txttdate.Text = Now
            txttamount.Clear()
            txttremark.Clear()
            txttmode.ResetText()
        Catch ex As Exception
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try


    End Sub
    ''' <summary>
    ''' Follows the same steps as pp_tsave but rewrites the existing row by rh_id. theaderid and
    ''' tuserid keep their stored values.
    ''' </summary>
    Private Sub pp_tupdate()
        Dim da As New SqlDataAdapter
        Try
            Dim dtp As String = CDate(txttdate.Text).ToString("yyyy-MM-dd HH:mm:ss")
            Dim sql As String = "update tblreceipt set tpaymentdate=@tpaymentdate,tamount=@tamount,tremarks=@tremarks,tmode=@tmode where rh_id=@rh_id"
            da.UpdateCommand = New SqlCommand(sql, con)
            da.UpdateCommand.Parameters.AddWithValue("@tpaymentdate", dtp)
            da.UpdateCommand.Parameters.AddWithValue("@tamount", txttamount.Text)
            da.UpdateCommand.Parameters.AddWithValue("@tremarks", txttremark.Text)
            da.UpdateCommand.Parameters.AddWithValue("@tmode", txttmode.Text)
            da.UpdateCommand.Parameters.AddWithValue("@rh_id", txttid.Text)
            da.UpdateCommand.ExecuteNonQuery()

            Fill_dgvbilling()

            Dim sql_update As String = "update tblSalesInvoiceHeader set paidamount=@paidamount where id=@id"

            daH.UpdateCommand = New SqlCommand(sql_update, con)
            daH.UpdateCommand.Parameters.AddWithValue("@paidamount", txtpaidamount_main.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@id", txtid.Text)
            daH.UpdateCommand.ExecuteNonQuery()

            MsgBox("Data Updated Successfully", MsgBoxStyle.Information)
            txttid.Clear()
            txttdate.Text = Now
            txttamount.Clear()
            txttmode.ResetText()
            txttremark.Clear()
        Catch ex As Exception
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Payments need a saved invoice. The panel opens with the whole balance as the default amount.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If txtid.Text = "" Then Exit Sub
        Panel3.Show()

        txttamount.Text = txtbalance.Text

    End Sub
    ''' <summary>
    ''' Rows are added by hand into the grid's predefined columns tid, tdate, tamount, tmode,
    ''' tremark and tuserid, so those column names must exist.
    ''' </summary>
    Public Sub Fill_dgvbilling()
        dgvt.DataSource = Nothing
        dgvt.RowCount = 0

        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim sql As String = "select a.rh_id,a.tpaymentdate,a.tamount,a.tmode,a.tremarks,b.userid from tblreceipt a,tbluser b where a.tuserid=b.id and a.theaderid=@theaderid"

        da.SelectCommand = New SqlCommand(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@theaderid", txtid.Text)
        da.Fill(dt)

        ' With no receipts the grid stays empty and txtpaidamount_main keeps its previous value.
        ' That is why PP_Delete sets it to 0 first.
        If dt.Rows.Count <> 0 Then
            For Each ro As DataRow In dt.Rows
                With dgvt
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Cells("tid").Value = ro("rh_id")
                    .Rows(.Rows.Count - 1).Cells("tdate").Value = ro("tpaymentdate")
                    .Rows(.Rows.Count - 1).Cells("tamount").Value = ro("tamount")
                    .Rows(.Rows.Count - 1).Cells("tmode").Value = ro("tmode")
                    .Rows(.Rows.Count - 1).Cells("tremark").Value = ro("tremarks")
                    .Rows(.Rows.Count - 1).Cells("tuserid").Value = ro("userid")

                End With
            Next

            ' Sums tamount over every grid row; for example, 500 and 250.5 give 750.5. The callers
            ' then write this total to the header.
            Dim s As Decimal
            For Each r As DataGridViewRow In dgvt.Rows
                s = Val(s) + Val(r.Cells("tamount").Value)
            Next
            txtpaidamount_main.Text = s


            GlobalValues.PP_DGVAutoResize_Global(dgvt)
        End If
    End Sub
    Private Sub LinkLabel11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        Panel3.Visible = False
    End Sub
    Private Sub dgvt_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvt.CellClick
        ' Column 0 edits and column 1 deletes. Cells 2 to 6 are read by position as tid, tdate,
        ' tamount, tmode and tremark, so the grid's column order must not change. A header click
        ' (row -1) has no receipt behind it.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 0 Then
            ' Editing requires Label3 to contain "admin", and deleting checks Label4. Loading the
            ' values fills txttid, so the next Button8 click updates instead of inserting.
            If MDIParent1.Label3.Text.Contains("admin") = True Then
                txttid.Text = dgvt.Rows(e.RowIndex).Cells(2).Value
                txttdate.Text = dgvt.Rows(e.RowIndex).Cells(3).Value
                txttamount.Text = dgvt.Rows(e.RowIndex).Cells(4).Value
                txttmode.Text = dgvt.Rows(e.RowIndex).Cells(5).Value
                txttremark.Text = dgvt.Rows(e.RowIndex).Cells(6).Value
            Else
                MsgBox("Permission Not Available.", MsgBoxStyle.Critical)
            End If


        ElseIf e.ColumnIndex = 1 Then
            If MDIParent1.Label4.Text.Contains("admin") = True Then
                Dim result As String = MsgBox("Do You Want To Delete Data Permanently ?", MsgBoxStyle.YesNo)
                If result = vbYes Then
                    ' Cell 2 holds rh_id, the key that PP_Delete removes.
                    PP_Delete(dgvt.Rows(e.RowIndex).Cells(2).Value)
                End If
            Else
                MsgBox("Permission Not Available.", MsgBoxStyle.Critical)
            End If
        End If


    End Sub
    Private Sub PP_Delete(ByVal id As String)
        Dim da As New SqlDataAdapter
        ' A single Try covers the delete, the refresh and the header update, so a failure in any
        ' of them shows the same message. A receipt already deleted stays deleted.
        Try
            Dim str As String = "delete from tblreceipt where rh_id=@rh_id"
            da.DeleteCommand = New SqlCommand(str, con)
            da.DeleteCommand.Parameters.AddWithValue("@rh_id", id)
            da.DeleteCommand.ExecuteNonQuery()

            MsgBox("Data Deleted Successfully")
            ' The grid refresh recomputes the paid total from the receipts left, 0 when none is
            ' left, and the header takes it, as after a save.
            txtpaidamount_main.Text = 0
            Fill_dgvbilling()
            daH.UpdateCommand = New SqlCommand("update tblSalesInvoiceHeader set paidamount=@paidamount where id=@id", con)
            daH.UpdateCommand.Parameters.AddWithValue("@paidamount", txtpaidamount_main.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@id", txtid.Text)
            daH.UpdateCommand.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("Data Not Deleted !")
        End Try

    End Sub
    ''' <summary>
    ''' Empties txttid along with the other fields, so the next save inserts a new receipt.
    ''' </summary>
    Private Sub LinkLabel6_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        txttid.Clear()
        txttdate.Text = Now
        txttamount.Clear()
        txttmode.ResetText()
        txttremark.Clear()
    End Sub

    ''' <summary>
    ''' Switches client entry to new-client mode: it drops the picked client ids, closes the
    ''' suggestion list, and clears and unlocks mobile and address.
    ''' </summary>
    Private Sub btnnewold_Click(sender As Object, e As EventArgs) Handles btnnewold.Click
        lstclient.Visible = False
        Me.txtclientid.Clear()
        txtupid.Clear()
        txtmobile.ReadOnly = False
        txtaddress.ReadOnly = False
        Me.txtmobile.Clear()
        Me.txtaddress.Clear()
        btnnewold.BackColor = Color.OrangeRed
        btnnewold.Text = "New"
    End Sub
    ''' <summary>
    ''' Compares this exact instance against the open forms, so another open instance of the same
    ''' form type still gives False.
    ''' </summary>
    Public Function IsFormOpen(ByVal frm As Form) As Boolean
        If Application.OpenForms.OfType(Of Form)().Contains(frm) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Opens the product master through its default form instance.
    ''' </summary>
    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        frmProductMaster.Show()
    End Sub

End Class
