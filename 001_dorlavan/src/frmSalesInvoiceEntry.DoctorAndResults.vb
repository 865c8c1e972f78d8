' Drives the patient, doctor and report-entry side of the invoice form. Text typed in txtdoctor
' queries tbldoctor into the lstdoctor dropdown, whose pick fills txtdocid and txtdoctor, and
' Enter steps focus from field to field. In the result grid dgv2, entering column 4 or 6 lists
' codes in dgv3 for the row's test id in column 9. A code typed there is swapped for its full text
' and, for column 6, its low and high limits. btnnext_Click validates, saves and loads the next
' row of the invoice grid dgv, and btnchangerate_Click rewrites one line's price and the invoice
' header in one transaction.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging

Partial Public Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls Print.rpttest with the current billing id, copies the id into Print's txtbillingid box
    ''' and shows that form.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Print.rpttest(txtbillingid.Text)
        Print.txtbillingid.Text = txtbillingid.Text
        Print.Show()

    End Sub

    Private Sub TextBox_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If e.KeyCode = Keys.Enter Then
        End If

        If e.KeyCode = Keys.Space Then
            MessageBox.Show("Success")
        End If
    End Sub
    Public Sub addItems(col As Windows.Forms.AutoCompleteStringCollection)
    End Sub

    ''' <summary>
    ''' Picks the sex from the title: "MR.", "SHRI" or "MAST." give Male, and "MRS.", "MS.", "BABY",
    ''' "SMT." or "MISS" give Female. Any other title, including a typed one that doesn't match
    ''' exactly, leaves cmbsex as it was.
    ''' </summary>
    Private Sub cmbtitle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbtitle.SelectedIndexChanged
        If cmbtitle.Text = "MR." Or cmbtitle.Text = "SHRI" Or cmbtitle.Text = "MAST." Then
            cmbsex.Text = "Male"
        ElseIf cmbtitle.Text = "MRS." Or cmbtitle.Text = "MS." Or cmbtitle.Text = "BABY" Or cmbtitle.Text = "SMT." Or cmbtitle.Text = "MISS" Then
            cmbsex.Text = "Female"
        End If
    End Sub
#Region "DOCTOR TXT"

    ''' <summary>
    ''' Down moves focus into the dropdown and selects and focuses its first row, so the arrow keys
    ''' and Enter then act on the list; it does so only when the list has rows. Enter skips the list
    ''' and goes on to txtproduct.
    ''' </summary>
    Private Sub txtdoctor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtdoctor.KeyDown
        If e.KeyCode = Keys.Down And lstdoctor.Items.Count > 0 Then
            lstdoctor.Focus()
            lstdoctor.Items(0).Selected = True
            lstdoctor.Items(0).Focused = True
        ElseIf e.KeyCode = Keys.Enter Then
            txtproduct.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Hides the dropdown on leaving the box unless focus went into the list itself, as Down in
    ''' txtdoctor_KeyDown does; otherwise the list would vanish just as it is being used.
    ''' </summary>
    Private Sub txtdoctor_Leave(sender As Object, e As EventArgs) Handles txtdoctor.Leave
        If ActiveControl Is lstdoctor OrElse lstdoctor.Contains(ActiveControl) Then
        Else
            lstdoctor.Visible = False
        End If

    End Sub

    Private Sub txtdoctor_TextChanged(sender As Object, e As EventArgs) Handles txtdoctor.TextChanged
        ' A name typed over a picked one drops its id, so the doctor is picked again.
        If ActiveControl Is txtdoctor Then txtdocid.Clear()
        Dim where As String
        lstdoctor.Items.Clear()
        Dim dt As New DataTable

        ' Blank text or the "--Select--" placeholder takes the Else branch, which lists doctors
        ' unfiltered.
        If txtdoctor.Text <> "" And txtdoctor.Text <> "--Select--" Then
            where = "where docname LIKE @docname"
            Dim aa As String = "Select  top 20 docid,docname from tbldoctor  " & where & "  order by docname"
            daH.SelectCommand = New SqlCommand(aa, con)
            ' The typed text, trimmed, is matched anywhere in the name, so typing "kum" lists
            ' every doctor whose name holds those letters at any position.
            daH.SelectCommand.Parameters.AddWithValue("@docname", "%" & txtdoctor.Text.Trim & "%")
            daH.Fill(dt)
            If dt.Rows.Count > 0 Then
                With lstdoctor
                    Dim i As Integer
                    For i = 0 To dt.Rows.Count - 1
                        ' Each row puts docid as the item text (column 0) and the upper-cased name
                        ' as sub-item 1; lstdoctor_KeyDown and lstdoctor_MouseDoubleClick read the
                        ' id and name back from those two positions.
                        .Items.Add(dt.Rows(i)("docid"), 0)
                        .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i)("docname")))
                    Next i
                End With
                lstdoctor.Visible = True
            Else
                ' No match means the typed name names no doctor, so no id is kept.
                txtdocid.Clear()

            End If
        Else
            ' where is never given a value on this branch, so it joins as nothing and the query
            ' returns the first 20 doctors by name.
            Dim aa As String = "Select top 20 docid,docname from tbldoctor  " & where & "  order by docname"
            daH.SelectCommand = New SqlCommand(aa, con)
            daH.Fill(dt)
            If dt.Rows.Count > 0 Then
                With lstdoctor
                    Dim i As Integer
                    For i = 0 To dt.Rows.Count - 1
                        .Items.Add(dt.Rows(i)("docid"), 0)
                        .Items(.Items.Count - 1).SubItems.Add(UCase(dt.Rows(i)("docname")))
                    Next i
                End With
                lstdoctor.Visible = True
            Else
                txtdocid.Clear()
            End If
        End If
    End Sub
    Private Sub lstdoctor_KeyDown(sender As Object, e As KeyEventArgs) Handles lstdoctor.KeyDown
        ' Writing txtdoctor.Text here raises txtdoctor_TextChanged, but focus is in the list
        ' rather than txtdoctor, so the id just set is not cleared. The list is refilled, and the
        ' move to txtproduct then raises lstdoctor_Leave, which hides it again.
        If e.KeyCode = Keys.Enter AndAlso lstdoctor.SelectedItems.Count > 0 Then
            txtdocid.Text = lstdoctor.SelectedItems(0).SubItems(0).Text
            txtdoctor.Text = lstdoctor.FocusedItem.SubItems(1).Text
            txtproduct.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same pick as Enter in lstdoctor_KeyDown, made by a double-click on a row.
    ''' </summary>
    Private Sub lstdoctor_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstdoctor.MouseDoubleClick

        txtdocid.Text = lstdoctor.SelectedItems(0).SubItems(0).Text
        txtdoctor.Text = lstdoctor.FocusedItem.SubItems(1).Text
        txtproduct.Focus()

    End Sub
    ''' <summary>
    ''' Leaving the list by any route hides it; it is shown again only by txtdoctor_TextChanged.
    ''' </summary>
    Private Sub lstdoctor_Leave(sender As Object, e As EventArgs) Handles lstdoctor.Leave
        lstdoctor.Visible = False

    End Sub
#End Region

    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        docmaster.Show()
    End Sub

    ''' <summary>
    ''' Runs when a result-grid cell gets focus; column 9 of the row holds the test id for every
    ''' lookup here. Each lookup sits in its own Try with an empty Catch, so a failed query leaves
    ''' the grid and dgv3 as they were and the next lookup still runs.
    ''' </summary>
    Private Sub dgv2_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgv2.CellEnter
        If e.ColumnIndex = 4 Then

            Try
                Dim dtp As New DataTable
                Dim dap As New SqlDataAdapter
                ' Column 4 takes a result: this test's suggestion codes and names fill dgv3 inside
                ' gb3 so the user can type a code; with none, gb3 is hidden.
                Dim suggest As String = "SELECT susc,suname FROM tblsuggestions where proid=@proid"
                dap.SelectCommand = New SqlCommand(suggest, con)
                dap.SelectCommand.Parameters.AddWithValue("@proid", Convert.ToString(dgv2.Rows(e.RowIndex).Cells(9).Value))
                dap.Fill(dtp)
                If dtp.Rows.Count = 0 Then
                    gb3.Visible = False
                Else
                    ' Empties dgv3 first so choices from the previously entered cell don't stay
                    ' listed.
                    dgv3.RowCount = 0
                    For Each r As DataRow In dtp.Rows
                        With dgv3
                            .Rows.Add()
                            .Rows(.Rows.Count - 1).Cells("Column1").Value = (r("susc"))
                            .Rows(.Rows.Count - 1).Cells("Column2").Value = (r("suname"))
                        End With
                    Next
                    dtp.Clear()
                    PP_DGVAutoResize_Global(dgv3)
                    gb3.Visible = True

                End If
            Catch ex As Exception

            End Try
            Try
                Dim dtp As New DataTable
                Dim dap As New SqlDataAdapter
                ' The range is chosen by test, the sex shown in cmbsex and the age in days, with
                ' BETWEEN counting both ends. At 365 days, rows spanning 0 to 365 and 365 to 730
                ' both match, and the one with the larger arrid wins. With no match, columns 6 to
                ' 8 keep what they held.
                Dim suggest As String = "select top 1 refrange,hi,low FROM tblautorefrange where testcode=@testcode " & " and gender= @gender and @agedays between daysfrom and daysto order by arrid desc"
                dap.SelectCommand = New SqlCommand(suggest, con)
                dap.SelectCommand.Parameters.AddWithValue("@testcode", Convert.ToString(dgv2.Rows(e.RowIndex).Cells(9).Value))
                dap.SelectCommand.Parameters.AddWithValue("@gender", cmbsex.Text)
                dap.SelectCommand.Parameters.AddWithValue("@agedays", txtagedays.Text)
                dap.Fill(dtp)
                If dtp.Rows.Count = 0 Then
                Else
                    ' Column 6 takes the range text, 7 the low and 8 the high limit. Writing
                    ' column 6 raises dgv2_CellValueChanged, which tries that text as a
                    ' tblrefrange code.
                    dgv2.Rows(e.RowIndex).Cells(6).Value = dtp.Rows(0).Item("refrange").ToString
                    dgv2.Rows(e.RowIndex).Cells(7).Value = dtp.Rows(0).Item("low").ToString
                    dgv2.Rows(e.RowIndex).Cells(8).Value = dtp.Rows(0).Item("hi").ToString
                    dtp.Clear()

                End If
            Catch ex As Exception

            End Try

        End If
        If e.ColumnIndex = 6 Then
            Try
                Dim dtp As New DataTable
                Dim dap As New SqlDataAdapter
                ' Column 6 takes a reference range: this test's range codes and names are listed
                ' in dgv3 the same way.
                Dim suggest As String = "SELECT rrname,rrsc from tblrefrange where proid=@proid"
                dap.SelectCommand = New SqlCommand(suggest, con)
                dap.SelectCommand.Parameters.AddWithValue("@proid", Convert.ToString(dgv2.Rows(e.RowIndex).Cells(9).Value))
                dap.Fill(dtp)
                If dtp.Rows.Count = 0 Then
                    gb3.Visible = False
                Else
                    dgv3.RowCount = 0
                    For Each r As DataRow In dtp.Rows
                        With dgv3
                            .Rows.Add()
                            .Rows(.Rows.Count - 1).Cells("Column1").Value = (r("rrsc"))
                            .Rows(.Rows.Count - 1).Cells("Column2").Value = (r("rrname"))
                        End With
                    Next
                    dtp.Clear()
                    PP_DGVAutoResize_Global(dgv3)
                    gb3.Visible = True

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Turns a code typed into column 4 or 6 into its full entry for the row's test. A row with no
    ''' test id in column 9 is skipped, and errors are swallowed as in dgv2_CellEnter.
    ''' </summary>
    Private Sub dgv2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv2.CellValueChanged

        If dgv2.RowCount = 0 Then
        Else

            If e.ColumnIndex = 4 Then
                If dgv2.Rows(e.RowIndex).Cells(9).Value <> "" Then
                    Try
                        Dim dtp As New DataTable
                        Dim dap As New SqlDataAdapter
                        Dim suggest As String = "SELECT suname,abnormal FROM tblsuggestions where proid=@proid and susc=@susc"
                        dap.SelectCommand = New SqlCommand(suggest, con)
                        dap.SelectCommand.Parameters.AddWithValue("@proid", Convert.ToString(dgv2.Rows(e.RowIndex).Cells(9).Value))
                        dap.SelectCommand.Parameters.AddWithValue("@susc", Convert.ToString(dgv2.Rows(e.RowIndex).Cells(4).Value))
                        dap.Fill(dtp)
                        If dtp.Rows.Count = 0 Then
                            gb3.Visible = False
                        Else
                            ' The suggestion name replaces the code, and column 0 gets its
                            ' abnormal flag. Writing column 4 raises this handler again with the
                            ' name as the code; when no suggestion has that code, gb3 is hidden
                            ' and the name stays.
                            dgv2.Rows(e.RowIndex).Cells(4).Value = dtp.Rows(0).Item("suname").ToString
                            dgv2.Rows(e.RowIndex).Cells(0).Value = dtp.Rows(0).Item("abnormal").ToString
                            dtp.Clear()
                            gb3.Visible = True
                        End If

                    Catch ex As Exception

                    End Try
                End If
            End If
            If e.ColumnIndex = 6 Then
                If dgv2.Rows(e.RowIndex).Cells(9).Value <> "" Then
                    Try
                        Dim dtp As New DataTable
                        Dim dap As New SqlDataAdapter
                        Dim suggest As String = "SELECT rrname,rrsc,hi,low from tblrefrange where proid=@proid and rrsc=@rrsc"
                        dap.SelectCommand = New SqlCommand(suggest, con)
                        dap.SelectCommand.Parameters.AddWithValue("@proid", Convert.ToString(dgv2.Rows(e.RowIndex).Cells(9).Value))
                        dap.SelectCommand.Parameters.AddWithValue("@rrsc", Convert.ToString(dgv2.Rows(e.RowIndex).Cells(6).Value))
                        dap.Fill(dtp)
                        If dtp.Rows.Count = 0 Then
                            gb3.Visible = False
                        Else
                            ' The range name replaces the code, and its low and high limits go to
                            ' columns 7 and 8. The re-raised event for column 6 behaves as it does
                            ' for column 4.
                            dgv2.Rows(e.RowIndex).Cells(6).Value = dtp.Rows(0).Item("rrname").ToString
                            dgv2.Rows(e.RowIndex).Cells(7).Value = dtp.Rows(0).Item("low").ToString
                            dgv2.Rows(e.RowIndex).Cells(8).Value = dtp.Rows(0).Item("hi").ToString
                            dtp.Clear()
                            gb3.Visible = True
                        End If

                    Catch ex As Exception

                    End Try
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks the result rows before saving. A row whose high limit in column 8 is anything but "0"
    ''' must hold a number in column 4, so 0 in the limit marks a free-text test. The first failing
    ''' row stops the save with the message in English and Hindi.
    ''' </summary>
    Private Sub btnnext_Click(sender As Object, e As EventArgs) Handles btnnext.Click
        For Each R As DataGridViewRow In dgv2.Rows
            Try
                If R.Cells(8).Value <> "0" Then
                    If IsNumeric(R.Cells(4).Value) = True Then


                        Continue For
                    Else
                        MsgBox("Invalid value entered in " & R.Cells(2).Value & " field. enter numeric value or enter 0 in min and max colunm." & Environment.NewLine & "(" & R.Cells(2).Value & " फ़ील्ड में अमान्य मान दर्ज किया गया। संख्यात्मक मान दर्ज करें या न्यूनतम और अधिकतम कॉलम में 0 दर्ज करें।)", , "Update")
                        Exit Sub


                    End If
                End If
            Catch ex As DivideByZeroException

            End Try


        Next
        ' Nothing is saved while no invoice is loaded into the report fields.
        If txtbillingid.Text = "" Then
            MsgBox("No Data Found.")
            Exit Sub
        End If
        ' Once the report is saved, its fields and grid are emptied before the next invoice row is
        ' loaded into them.
        PP_SaveReport()
        txtreportingdate.Text = Date.Now()
        txtheading.Clear()
        txtbillingid.Clear()
        txtmethod.Clear()
        txtrepno.Clear()
        txtcomment.Clear()
        txtproid.Clear()
        txtrepid.Clear()
        cbnewpage.CheckState = CheckState.Unchecked

        ' DataSource is detached before RowCount is set to 0, because a bound grid does not allow
        ' setting RowCount.
        dgv2.DataSource = Nothing

        dgv2.RowCount = 0
        dgv2.Refresh()
        dgv2.Enabled = True
        ' When the selected invoice row is not the last, the next row is loaded. On the last row
        ' the user is offered printing of every report instead.
        ' The row is read once: with both rows selected, which comes first among SelectedCells
        ' is the grid's own choice.
        Dim cur As Integer = dgv.SelectedCells(0).RowIndex
        If cur + 1 <> dgv.Rows.Count Then

            ' Moving the selection to the next row before reading SelectedCells makes the billing
            ' id (cell 4) and test id (cell 3) come from that row.
            dgv.Rows(cur + 1).Selected = True
            dgv.Rows(cur).Selected = False
            Dim dtcheck As New DataTable
            Dim selquery As String = "select billingid from tblreportheader where billingid=@billingid "
            daH.SelectCommand = New SqlCommand(selquery, con)
            daH.SelectCommand.Parameters.AddWithValue("@billingid", Convert.ToString(dgv.SelectedCells(4).Value))
            daH.Fill(dtcheck)
            ' An existing header for the billing id means a report was already saved, so it is
            ' loaded through PP_Filldetails_report. Otherwise a nonzero test id starts a new
            ' report through PP_Filldetails_test and PP_Repno, and a zero one leaves dgv2 empty.
            If dtcheck.Rows.Count <> 0 Then
                PP_Filldetails_report(dgv.SelectedCells(4).Value)
            Else
                If dgv.SelectedCells(3).Value <> 0 Then
                    PP_Filldetails_test(dgv.SelectedCells(3).Value, dgv.SelectedCells(4).Value)
                    PP_Repno()

                End If

            End If

            ' Focus goes to the grid so the first result can be typed straight away.
            dgv2.Select()
            ' A test with no layout leaves dgv2 empty, with no cell to go to.
            If dgv2.RowCount <> 0 Then dgv2.CurrentCell = dgv2.Item(4, 0)

        Else
            ' On the last row, Yes ticks the slt column of every invoice row and hands over to
            ' btnreprint_Click. No leaves the form as it is, with the report fields already
            ' cleared.
            Dim msg As String = MsgBox("Do You Want To Print All Reports?", MsgBoxStyle.YesNo)

            If msg = vbYes Then
                For Each r As DataGridViewRow In dgv.Rows

                    r.Cells("slt").Value = True

                Next
                btnreprint_Click(sender, e)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Panel4 is usable only while a billing id is loaded.
    ''' </summary>
    Private Sub txtbillingid_TextChanged(sender As Object, e As EventArgs) Handles txtbillingid.TextChanged
        If txtbillingid.Text = "" Then
            Panel4.Enabled = False
        Else

            Panel4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a price (column 7) opens gbpricechange with that price and the line's detail
    ''' id from column 4, both of which btnchangerate_Click uses.
    ''' </summary>
    Private Sub dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.ColumnIndex = 7 Then
            txtprice.Text = dgv.Rows(e.RowIndex).Cells(7).Value
            txtdid.Text = dgv.Rows(e.RowIndex).Cells(4).Value
            gbpricechange.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Saves a new price for one invoice line. The subtotal is rebuilt from the grid with the new
    ''' price in place of the old one: lines of 200, 300 and 150, with the 300 changed to 250, give
    ''' 600.
    ''' </summary>
    Private Sub btnchangerate_Click(sender As Object, e As EventArgs) Handles btnchangerate.Click
        ' con must already be open. Both updates carry tr, as SqlClient requires of commands on a
        ' connection with a pending transaction, so a failure in either undoes both.
        Dim tr As SqlTransaction = con.BeginTransaction
        Try
            Dim sum As Decimal
            For Each dr As DataGridViewRow In dgv.Rows
                ' Val reads a blank or non-numeric price as 0, so such rows add nothing to the
                ' subtotal. The row being changed counts at its new price.
                If dr.Cells("did").Value = txtdid.Text Then
                    sum = Val(sum) + Val(txtprice.Text)
                Else
                    sum = Val(sum) + Val(dr.Cells("price").Value)
                End If
            Next
            txtsubtotal.Text = sum
            ' CDate throws on text that isn't a date, which lands in the Catch and rolls back
            ' before any update runs.
            Dim edate As Date = CDate(txtdate.Text)
            Dim ddate As Date = CDate(txtddate.Text)
            Dim udate As Date = CDate(txtupdatedon.Text)

            ' Apart from the recomputed subtotal, the header amounts are taken from their text
            ' boxes as they stand, and balance is written as '0'.
            Dim updateq As String = "update tblSalesInvoiceHeader set disper=@disper,othercharges=@othercharges,paidamount=@paidamount,subtotal=@subtotal,discount=@discount,total=@total,balance='0',due=@due where id=@id"
            daH.UpdateCommand = New SqlCommand(updateq, con, tr)
            daH.UpdateCommand.Parameters.AddWithValue("@disper", txtdiscountper.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@othercharges", txtothercharges.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@paidamount", txtpaidamount_main.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@subtotal", txtsubtotal.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@discount", txtdiscountamount.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@total", txtgtotal.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@due", txtdue.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@id", txtid.Text)
            daH.UpdateCommand.ExecuteNonQuery()

            ' Both price and amount get the new price, so the line's amount is stored as one unit
            ' at that price.
            updateq = "update tblSalesInvoiceDetails set price=@price,amount=@amount where id=@id"
            daH.UpdateCommand = New SqlCommand(updateq, con, tr)
            daH.UpdateCommand.Parameters.AddWithValue("@price", txtprice.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@amount", txtprice.Text)
            daH.UpdateCommand.Parameters.AddWithValue("@id", txtdid.Text)
            daH.UpdateCommand.ExecuteNonQuery()

            tr.Commit()
            ' After the commit, the invoice is reloaded through PP_Filldetails so the grid shows
            ' the stored prices. On failure the box stays open with the entered values.
            PP_Filldetails(txtid.Text)
            gbpricechange.Visible = False

        Catch ex As Exception
            tr.Rollback()
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        GroupBox2.Visible = False

    End Sub

    Private Sub dgv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgv2.KeyPress
        ' A character key on the grid while the selection is in its last row runs btnnext_Click,
        ' which saves the report and moves on. A key that starts editing a cell goes into the cell, as
        ' on Windows (Mono raises the grid's KeyPress for it too).
        If dgv2.IsCurrentCellInEditMode = False AndAlso dgv2.SelectedCells(0).RowIndex + 1 = dgv2.Rows.Count Then
            btnnext_Click(sender, e)

        End If
    End Sub
#Region "ENTER"

    ''' <summary>
    ''' Enter moves focus along the patient fields: cmbtitle to txtname, txtfather to cmbsex to
    ''' txtage, and cmbdmy to txtmobile to txtaddress to txtdoctor, whose own handler goes on to
    ''' txtproduct.
    ''' </summary>
    Private Sub txtfather_KeyDown(sender As Object, e As KeyEventArgs) Handles txtfather.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbsex.Focus()
        End If
    End Sub

    Private Sub cmbtitle_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbtitle.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtname.Focus()
        End If
    End Sub

    Private Sub txtmobile_KeyDown(sender As Object, e As KeyEventArgs) Handles txtmobile.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtaddress.Focus()
        End If
    End Sub

    Private Sub txtaddress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtaddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtdoctor.Focus()
        End If
    End Sub

    Private Sub cmbsex_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbsex.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtage.Focus()
        End If
    End Sub

    Private Sub cmbdmy_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbdmy.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtmobile.Focus()
        End If
    End Sub
#End Region
End Class
