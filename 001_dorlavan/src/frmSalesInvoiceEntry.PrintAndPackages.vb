' Handles the invoice form's report, package and popup events: saving and printing test reports,
' reprinting selected lines, and adding test packages to an invoice. Printing goes through the
' Print form. Its txtactivereport field is set to pick the report layout and its txtbillingid
' field to pick the ids, both before Show. Adding a package writes a price line into dgv and saves
' the invoice. It then inserts one pending detail row per test in the package and reloads the
' details. Database work here runs over the shared con connection, which PP_Create_Connection
' opens when it is closed.
Imports System.Data.SqlClient

Partial Public Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If txtbillingid.Text = "" Then
            MsgBox("No Data Found.")
            Exit Sub
        End If
        For Each row As DataGridViewRow In dgv2.Rows
            Try
                ' Only rows whose column 8 is not "0" must have a numeric column 4. One bad row
                ' stops the whole save before PP_SaveReport runs.
                If row.Cells(8).Value <> "0" Then
                    If IsNumeric(row.Cells(4).Value) = True Then
                    Else
                        MsgBox("Invalid value entered in " & row.Cells(2).Value & " field. enter numeric value or enter 0 in min and max colunm." & Environment.NewLine & "(" & row.Cells(2).Value & " फ़ील्ड में अमान्य मान दर्ज किया गया। संख्यात्मक मान दर्ज करें या न्यूनतम और अधिकतम कॉलम में 0 दर्ज करें।)", , "Update")
                        Exit Sub

                    End If
                End If
            Catch ex As System.DivideByZeroException
            End Try
        Next
        PP_SaveReport()
        Dim answer As String = MsgBox("Data Saved. Do you want print report ?", MsgBoxStyle.YesNo)
        If answer = vbYes Then
            ' Closing the default Print instance first means the next access builds a fresh form
            ' that loads with the new field values.
            If IsFormOpen(Print) Then
                Print.Close()
            End If
            ' Product id 105 uses the "widal" layout; every other product uses "cbc_dc".
            If txtproid.Text = "105" Then
                Print.txtactivereport.Text = "widal"
                Print.txtbillingid.Text = txtbillingid.Text
                Print.Show()
            Else
                Print.txtactivereport.Text = "cbc_dc"
                Print.txtbillingid.Text = txtbillingid.Text
                Print.Show()
            End If

        ElseIf answer = vbNo Then
        End If
        ' The form is reset whether or not the user printed. DataSource is cleared before RowCount
        ' is set because a bound grid rejects RowCount changes.
        txtreportingdate.Text = Date.Now
        txtheading.Clear()
        txtbillingid.Clear()
        txtmethod.Clear()
        txtrepno.Clear()
        txtcomment.Clear()
        txtproid.Clear()
        txtrepid.Clear()
        dgv2.DataSource = Nothing
        dgv2.RowCount = 0
        dgv2.Refresh()
        dgv2.Enabled = True
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        For Each row As DataGridViewRow In dgv.Rows
            row.Cells("slt").Value = True
        Next
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        For Each row As DataGridViewRow In dgv.Rows
            row.Cells("slt").Value = False
        Next
    End Sub

    Private Sub btnreprint_Click(sender As Object, e As EventArgs) Handles btnreprint.Click
        For Each row As DataGridViewRow In dgv.Rows
            ' The old widal layout cannot be combined with other reports, so such rows are
            ' unticked before the id list is built.
            If row.Cells("productid").Value = "105" Then
                MsgBox("Widal old format not print with multiple report. for print widal old format use print report button." & Environment.NewLine & "(Widal पुराना प्रारूप  multiple रिपोर्ट के साथ प्रिंट नहीं होता है। पुराने प्रारूप को प्रिंट करने के लिए Print Report बटन का उपयोग करें।)", , "Update")
                row.Cells("slt").Value = False
            Else
            End If
        Next

        ' Ids are prepended to a starting "0", so the list is never empty. For example, ticked
        ' rows with did 12 then 15 give "15,12,0".
        Dim reportid As String = "0"
        For i As Integer = 0 To dgv.RowCount - 1
            If Not dgv.Rows(i).Cells("slt").Value = False Then
                reportid = dgv.Rows(i).Cells("did").Value & "," & reportid
            End If
        Next
        If IsFormOpen(Print) Then
            Print.Close()
        End If
        ' The id list goes into the billing id field, and the "cbc_dc" layout prints all of those
        ' reports together.
        Print.txtbillingid.Text = reportid
        Print.txtactivereport.Text = "cbc_dc"
        Print.Show()
    End Sub

    Private Sub dgv2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv2.CellClick
        ' Column 1 acts as a delete button. RowIndex >= 0 skips clicks on the header row.
        If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
            dgv2.Rows.Remove(dgv2.Rows(e.RowIndex))

        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Print.PP_filldetails_Invoice(txtid.Text)
        Print.TextBox1.Text = txtid.Text
        Print.Show()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        PP_SaveHeader_And_Details()

    End Sub

    Private Sub btnaddpack_Click(sender As Object, e As EventArgs) Handles btnaddpack.Click

        Dim total As Decimal
        If con.State = ConnectionState.Closed Then
            PP_Create_Connection()
        End If

        Dim datenow As Date
        ' The date text must parse as a Date, or this assignment throws.
        datenow = txtdate.Text

        Dim output As String = datenow.ToString("yyyy-MM-dd")

        ' The comparison is done on text. The yyyy-MM-dd form makes text order follow date order
        ' when the label uses the same form.
        If output > frmBG.lblvalidity.Text Then
            MsgBox("Update Available, Please contact Admin")
            Exit Sub
        End If
        If PP_Validation() = False Then Exit Sub

        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim SQL As String = "SELECT packid,packname,packrate,packtest FROM tblpackage where packid=@packid"
        da.SelectCommand = New SqlCommand(SQL, con)
        da.SelectCommand.Parameters.AddWithValue("@packid", cmbpackage.SelectedValue.ToString)
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            For Each row As DataRow In dt.Rows
                With dgv
                    .Rows.Add()
                    ' Package lines carry product id 0 and are marked "Done". Their tests are
                    ' added separately below as pending lines.
                    .Rows(.Rows.Count - 1).Cells("productID").Value = 0
                    .Rows(.Rows.Count - 1).Cells("productname").Value = cmbpackage.Text
                    .Rows(.Rows.Count - 1).Cells("price").Value = row("packrate")
                    .Rows(.Rows.Count - 1).Cells("reporting").Value = "Done"
                    ' packtest holds a comma-separated list of test ids, which the detail insert
                    ' below reads back from this text box.
                    txtpackagetest.Text = row("packtest")
                End With
                PP_DGVAutoResize_Global(dgv)
            Next
        End If

        For Each row As DataGridViewRow In dgv.Rows
            ' Val turns an empty or non-numeric price into 0, so the subtotal sums every line in
            ' dgv.
            total = Val(total) + Val(row.Cells("price").Value)
        Next
        txtsubtotal.Text = total
        ' The header and lines are saved before the test insert, which uses txtid as the header
        ' id.
        PP_SaveHeader_And_Details()


        'Detail
        Try

            Dim testids As String() = txtpackagetest.Text.Split(","c)
            Dim testidParams As New List(Of String)
            Dim insertCmd As New SqlCommand()
            insertCmd.Connection = con
            For i As Integer = 0 To testids.Length - 1
                Dim testidValue As String = testids(i).Trim()
                ' Blank entries are skipped but the index still advances. For example, "3, 7,,9"
                ' yields @testid0, @testid1 and @testid3.
                If testidValue = "" Then Continue For
                Dim paramName As String = "@testid" & i.ToString()
                testidParams.Add(paramName)
                insertCmd.Parameters.AddWithValue(paramName, testidValue)
            Next
            ' One statement copies each listed test from tbltestheader as a qty-1, zero-price,
            ' Pending line under this header.
            Dim SQLstring As String = "INSERT INTO tblSalesInvoiceDetails ([headerid],[productid],[productname],[description],[unit],[qty],[price],[amount],[reporting]) SELECT @headerid,testid,productname,type,'','1','0','0','Pending' FROM tbltestheader WHERE testid IN (" & String.Join(",", testidParams.ToArray()) & ");"
            insertCmd.CommandText = SQLstring
            da.InsertCommand = insertCmd
            da.InsertCommand.Parameters.AddWithValue("@headerid", txtid.Text)
            ' A package with no test ids has no test lines to add.
            If testidParams.Count <> 0 Then da.InsertCommand.ExecuteNonQuery()
            ' The grid is reloaded from the database so the new test lines appear.
            PP_Filldetails(txtid.Text)
        Catch ex As Exception
            MsgBox("ERROR," & Err.Description & "", MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        GroupBox5.Visible = True
    End Sub

    Private Sub btnpackclose_Click(sender As Object, e As EventArgs) Handles btnpackclose.Click
        GroupBox5.Visible = False
    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub


    Private Sub txtproduct_Leave(sender As Object, e As EventArgs) Handles txtproduct.Leave
        ' Focus moving into lsttest keeps GroupBox2 open, so the list can be clicked after leaving
        ' the text box.
        If ActiveControl Is lsttest OrElse lsttest.Contains(ActiveControl) Then Exit Sub
        GroupBox2.Visible = False

    End Sub

    Private Sub lsttest_Leave(sender As Object, e As EventArgs) Handles lsttest.Leave
        GroupBox2.Visible = False

    End Sub

End Class
