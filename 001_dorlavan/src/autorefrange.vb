' Maintains age- and gender-specific reference ranges for test codes in tblautorefrange through
' one form: a grid lists the rows for the selected test code, and entry fields drive insert,
' update and delete. The hidden header id decides the mode: when it is empty, Button1 inserts;
' when a grid row's first column was clicked, it holds that row's arrid and Button1 updates it.
' Four Leave handlers keep the day-count fields in step with the age values and their unit combos.
' All SQL runs on the shared connection con, which is never opened here.
Imports System.Data.SqlClient

Public Class autorefrange
    Private daH As New SqlDataAdapter
    Private Sub autorefrange_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The grid is loaded for whichever test code the combo holds when the form opens; Button2
        ' reloads it later.
        Call Fill_dgvbilling()
        ' The form shows as an MDI child of MDIParent1, with a fixed border so it cannot be
        ' resized.
        Me.MdiParent = MDIParent1
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
    End Sub

    Sub PP_Fill_Testcodes(ByVal id As String)
        ' Single quotes in id are doubled so they stay inside the hid string literal instead of
        ' ending it.
        PP_FillCombo(cmbtestcode, "SELECT testcode,val1 FROM tbltestdetails where hid='" & Replace(id, "'", "''") & "'", "val1", "testcode")
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        '*************** For Save
        If txtheaderid.Text = "" Then
            pp_save()
        Else
            pp_update()
        End If

    End Sub


#Region "Save"
    Private Sub pp_save()
        Dim daS As New SqlDataAdapter
        Dim str As String
        Try
            ' The statement names no columns, so the eleven values are matched to the table's
            ' columns by position and must follow its column order; arrid is not supplied.
            str = "insert into tblautorefrange values (@testcode,@gender,@agefrom,@ageto,@agefromdmy,@agetodmy,@daysfrom,@daysto,@refrange,@hi,@low)"
            daS.InsertCommand = New SqlCommand(str, con)
            ' All values are passed as text, so the server converts them to the column types; a
            ' failed conversion lands in the Catch below.
            daS.InsertCommand.Parameters.AddWithValue("@testcode", cmbtestcode.SelectedValue.ToString)
            daS.InsertCommand.Parameters.AddWithValue("@gender", cmbsex.Text)
            daS.InsertCommand.Parameters.AddWithValue("@agefrom", txtagefrom.Text)
            daS.InsertCommand.Parameters.AddWithValue("@ageto", txtageto.Text)
            daS.InsertCommand.Parameters.AddWithValue("@agefromdmy", cmbagefromdmy.Text)
            daS.InsertCommand.Parameters.AddWithValue("@agetodmy", cmbagetodmy.Text)
            daS.InsertCommand.Parameters.AddWithValue("@daysfrom", txtdaysfrom.Text)
            daS.InsertCommand.Parameters.AddWithValue("@daysto", txtdaysto.Text)
            daS.InsertCommand.Parameters.AddWithValue("@refrange", txtrr.Text)
            daS.InsertCommand.Parameters.AddWithValue("@hi", txthi.Text)
            daS.InsertCommand.Parameters.AddWithValue("@low", txtlow.Text)
            ' ExecuteNonQuery needs con to be open already, since nothing here opens it.
            daS.InsertCommand.ExecuteNonQuery()
            MsgBox("Data Saved Successfully")
            ' Clearing the header id keeps the next Button1 click in insert mode; the grid is not
            ' refreshed until Button2 is pressed.
            txtheaderid.Clear()

        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught.
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

#Region "Update"
    Private Sub pp_update()
        Dim daS As New SqlDataAdapter
        Dim str As String
        Try
            ' Only the row whose arrid matches the header id changes; if no row matches, nothing
            ' is updated and the success message still appears.
            str = "update tblautorefrange set testcode=@testcode,gender=@gender,agefrom=@agefrom,ageto=@ageto,agefromdmy=@agefromdmy,agetodmy=@agetodmy,daysfrom=@daysfrom,daysto=@daysto,refrange=@refrange,hi=@hi,low=@low where arrid=@arrid"
            daS.UpdateCommand = New SqlCommand(str, con)
            daS.UpdateCommand.Parameters.AddWithValue("@testcode", cmbtestcode.SelectedValue.ToString)
            daS.UpdateCommand.Parameters.AddWithValue("@gender", cmbsex.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@agefrom", txtagefrom.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@ageto", txtageto.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@agefromdmy", cmbagefromdmy.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@agetodmy", cmbagetodmy.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@daysfrom", txtdaysfrom.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@daysto", txtdaysto.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@refrange", txtrr.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@hi", txthi.Text)
            daS.UpdateCommand.Parameters.AddWithValue("@low", txtlow.Text)
            ' txtheaderid was filled from the grid by dgvrr_CellClick and stays set afterwards, so
            ' later saves keep updating this same row.
            daS.UpdateCommand.Parameters.AddWithValue("@arrid", txtheaderid.Text)
            daS.UpdateCommand.ExecuteNonQuery()
            MsgBox("Data Updated Successfully", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region


    Private Sub txtagefrom_Leave(sender As System.Object, e As System.EventArgs) Handles txtagefrom.Leave
        ' Turns an age plus its unit combo into days: index 0 multiplies by 365, index 1 by 30,
        ' index 2 by 1. For example, 2 at index 0 gives 730 and 6 at index 1 gives 180. Val reads
        ' only the leading number, so "12x" counts as 12 and blank text as 0. With no unit chosen
        ' (index -1), the day field keeps its old value.
        If cmbagefromdmy.SelectedIndex = 0 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 365
        ElseIf cmbagefromdmy.SelectedIndex = 1 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 30
        ElseIf cmbagefromdmy.SelectedIndex = 2 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 1
        End If

        ' Both bounds are recomputed every time, so leaving either age field updates both day
        ' fields.
        If cmbagetodmy.SelectedIndex = 0 Then
            txtdaysto.Text = Val(txtageto.Text) * 365
        ElseIf cmbagetodmy.SelectedIndex = 1 Then
            txtdaysto.Text = Val(txtageto.Text) * 30
        ElseIf cmbagetodmy.SelectedIndex = 2 Then
            txtdaysto.Text = Val(txtageto.Text) * 1
        End If
    End Sub

    ''' <summary>
    ''' Same recomputation as txtagefrom_Leave, so the day fields follow whichever age field was
    ''' changed last.
    ''' </summary>
    Private Sub txtageto_Leave(sender As System.Object, e As System.EventArgs) Handles txtageto.Leave
        If cmbagefromdmy.SelectedIndex = 0 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 365
        ElseIf cmbagefromdmy.SelectedIndex = 1 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 30
        ElseIf cmbagefromdmy.SelectedIndex = 2 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 1
        End If


        If cmbagetodmy.SelectedIndex = 0 Then
            txtdaysto.Text = Val(txtageto.Text) * 365
        ElseIf cmbagetodmy.SelectedIndex = 1 Then
            txtdaysto.Text = Val(txtageto.Text) * 30
        ElseIf cmbagetodmy.SelectedIndex = 2 Then
            txtdaysto.Text = Val(txtageto.Text) * 1
        End If
    End Sub

    ''' <summary>
    ''' Changing a unit combo re-derives the days too, so switching a unit of 1 from index 0 to
    ''' index 1 turns 365 into 30.
    ''' </summary>
    Private Sub cmbagefromdmy_Leave(sender As System.Object, e As System.EventArgs) Handles cmbagefromdmy.Leave
        If cmbagefromdmy.SelectedIndex = 0 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 365
        ElseIf cmbagefromdmy.SelectedIndex = 1 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 30
        ElseIf cmbagefromdmy.SelectedIndex = 2 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 1
        End If


        If cmbagetodmy.SelectedIndex = 0 Then
            txtdaysto.Text = Val(txtageto.Text) * 365
        ElseIf cmbagetodmy.SelectedIndex = 1 Then
            txtdaysto.Text = Val(txtageto.Text) * 30
        ElseIf cmbagetodmy.SelectedIndex = 2 Then
            txtdaysto.Text = Val(txtageto.Text) * 1
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the other three handlers so that leaving any of the four inputs keeps daysfrom and
    ''' daysto current.
    ''' </summary>
    Private Sub cmbagetodmy_Leave(sender As System.Object, e As System.EventArgs) Handles cmbagetodmy.Leave
        If cmbagefromdmy.SelectedIndex = 0 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 365
        ElseIf cmbagefromdmy.SelectedIndex = 1 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 30
        ElseIf cmbagefromdmy.SelectedIndex = 2 Then
            txtdaysfrom.Text = Val(txtagefrom.Text) * 1
        End If

        If cmbagetodmy.SelectedIndex = 0 Then
            txtdaysto.Text = Val(txtageto.Text) * 365
        ElseIf cmbagetodmy.SelectedIndex = 1 Then
            txtdaysto.Text = Val(txtageto.Text) * 30
        ElseIf cmbagetodmy.SelectedIndex = 2 Then
            txtdaysto.Text = Val(txtageto.Text) * 1
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Call Fill_dgvbilling()

    End Sub


    ''' <summary>
    ''' Rebuilds the unbound grid from tblautorefrange for the selected test code, ordered by gender
    ''' and then arrid.
    ''' </summary>
    Sub Fill_dgvbilling()
        ' Detaching the data source and zeroing RowCount empties the grid before rows are re-added
        ' by hand.
        dgvrr.DataSource = Nothing
        dgvrr.RowCount = 0
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        Dim str As String
        ' The from and to columns join the number and its unit text. An agefrom of 5 with unit
        ' text U displays as "5U". The raw columns are also fetched so a clicked row can be loaded
        ' back into the editors.
        str = "SELECT [arrid],[testcode],[gender],cast([agefrom] as varchar) + cast([agefromdmy] as varchar) as [from],cast([ageto] as varchar) + cast([agetodmy] as varchar) as [to],[refrange],[hi],[low],[agefrom],[ageto],[agefromdmy],[agetodmy],[daysfrom],[daysto] FROM tblautorefrange where testcode=@testcode order by gender,arrid asc"

        da.SelectCommand = New SqlCommand(str, con)
        ' SelectedValue must be set here; if the combo has no selection, ToString fails before the
        ' query runs.
        da.SelectCommand.Parameters.AddWithValue("@testcode", cmbtestcode.SelectedValue.ToString)
        da.Fill(dt)
        ' With no matching rows the grid simply stays empty.
        If dt.Rows.Count <> 0 Then
            For Each r As DataRow In dt.Rows
                With dgvrr
                    .Rows.Add()
                    ' Rows.Add appends a row, so Rows.Count - 1 addresses the row just added for
                    ' each cell write.
                    .Rows(.Rows.Count - 1).Cells("Column1").Value = r.Item("arrid")
                    .Rows(.Rows.Count - 1).Cells("Column2").Value = r.Item("testcode")
                    .Rows(.Rows.Count - 1).Cells("Column3").Value = r.Item("gender")

                    .Rows(.Rows.Count - 1).Cells("Column4").Value = r.Item("from")
                    .Rows(.Rows.Count - 1).Cells("Column5").Value = r.Item("to")
                    .Rows(.Rows.Count - 1).Cells("Column6").Value = r.Item("refrange")
                    .Rows(.Rows.Count - 1).Cells("Column7").Value = r.Item("hi")
                    .Rows(.Rows.Count - 1).Cells("Column8").Value = r.Item("low")
                    .Rows(.Rows.Count - 1).Cells("Column9").Value = r.Item("agefrom")
                    .Rows(.Rows.Count - 1).Cells("Column10").Value = r.Item("ageto")
                    .Rows(.Rows.Count - 1).Cells("Column11").Value = r.Item("agefromdmy")
                    .Rows(.Rows.Count - 1).Cells("Column12").Value = r.Item("agetodmy")
                    .Rows(.Rows.Count - 1).Cells("Column13").Value = r.Item("daysfrom")
                    .Rows(.Rows.Count - 1).Cells("Column14").Value = r.Item("daysto")
                End With
            Next
        End If
    End Sub

    Private Sub btnclose_Click(sender As System.Object, e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Column 0 loads the clicked row into the editors, column 1 deletes it, and any other column
    ''' does nothing. Header clicks have RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub dgvrr_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvrr.CellClick
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 0 Then
            ' Reads by position assume Column1 to Column14 sit at indices 2 to 15, after the two
            ' clickable columns. So index 2 is arrid, 7 to 9 are refrange, hi and low, and 10 to
            ' 15 are the raw age, unit and day fields.
            txtheaderid.Text = dgvrr.Rows(e.RowIndex).Cells(2).Value
            ' Assigning SelectedValue selects the combo item whose value equals the row's test
            ' code.
            cmbtestcode.SelectedValue = dgvrr.Rows(e.RowIndex).Cells(3).Value
            cmbsex.Text = dgvrr.Rows(e.RowIndex).Cells(4).Value
            txtagefrom.Text = dgvrr.Rows(e.RowIndex).Cells(10).Value
            txtageto.Text = dgvrr.Rows(e.RowIndex).Cells(11).Value
            cmbagefromdmy.Text = dgvrr.Rows(e.RowIndex).Cells(12).Value
            cmbagetodmy.Text = dgvrr.Rows(e.RowIndex).Cells(13).Value
            txtdaysfrom.Text = dgvrr.Rows(e.RowIndex).Cells(14).Value
            txtdaysto.Text = dgvrr.Rows(e.RowIndex).Cells(15).Value
            txtrr.Text = dgvrr.Rows(e.RowIndex).Cells(7).Value
            txthi.Text = dgvrr.Rows(e.RowIndex).Cells(8).Value
            txtlow.Text = dgvrr.Rows(e.RowIndex).Cells(9).Value


        ElseIf e.ColumnIndex = 1 Then
            Dim ans As String
            ' The delete runs only after the user confirms with Yes.
            ans = MsgBox("Do You Want To Delete Data Permanently ?", MsgBoxStyle.YesNo)
            If ans = vbYes Then
                Dim daH As New SqlDataAdapter
                Dim strH As String
                Try

                    strH = "delete from tblautorefrange where arrid=@arrid"
                    daH.DeleteCommand = New SqlCommand(strH, con)
                    ' Prefixing "" turns the cell value into a string, so an empty cell sends an
                    ' empty arrid.
                    daH.DeleteCommand.Parameters.AddWithValue("@arrid", "" & dgvrr.Rows(e.RowIndex).Cells(2).Value)
                    daH.DeleteCommand.ExecuteNonQuery()
                    ' Reloading the grid removes the deleted row from view. On failure the grid is
                    ' left unchanged.
                    Call Fill_dgvbilling()
                Catch ex As Exception
                    MsgBox("Data Not Deleted !")
                End Try
            End If
        End If


    End Sub
End Class
