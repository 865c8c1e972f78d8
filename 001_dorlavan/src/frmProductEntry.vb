' Adds and edits product rows in tblproduct. On load the form fills the type combo from
' tblcategory and seeds the grid. PP_Filldetails loads a product by id, putting its id in txtproid
' and its name in txtchk. Button4 uses txtproid to choose pp_save (empty) or pp_update (set). Both
' run PP_Validation, check for a duplicate name, write with parameterized SQL, and then call
' PP_ClearAll, which empties txtproid and txtchk so the next save is an insert again.
Partial Public Class frmProductEntry
    Inherits System.Windows.Forms.Form

    Private Sub frmProductEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MDIParent = MDIParent1
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        ' The combo shows catname and carries catid as its value, but saves send cmbtype.Text, so
        ' the category name is what gets stored.
        PP_FillCombo(cmbtype, "SELECT catname,catid FROM tblcategory", "catname", "catid")
        ' Seeds the grid with one row from a seven-value array: five empty strings followed by two
        ' zeros.
        dgv.Rows.Add(New String() {"", "", "", "", "", 0, 0})

    End Sub


    ''' <summary>
    ''' This button takes the header-and-details save path, which is separate from Button4's
    ''' insert/update routing; PP_Filldetails relabels it "Update".
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        PP_SaveHeader_And_Details()
    End Sub

    ''' <summary>
    ''' Saves the product: a new one while txtproid is empty, else the one that txtproid names.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If txtproid.Text = "" Then
            pp_save()
        Else
            pp_update()
        End If
    End Sub
    ''' <summary>
    ''' Adds a new product after validation and a duplicate-name check. The insert runs only while
    ''' txtproid is empty.
    ''' </summary>
    Private Sub pp_save()
        Dim da As New SqlClient.SqlDataAdapter
        Dim sql As String

        If PP_Validation() = False Then Exit Sub
        Dim dt As New DataTable
        ' The name goes into the SQL text with each single quote doubled, so O'Ring is sent as
        ' O''Ring. The match is exact, and no trimming is applied here.
        sql = "select productname from tblproduct where productname='" & txtname.Text.Replace("'", "''") & "'"
        dt = GetDataTable(sql, dt)
        If dt.Rows.Count <> 0 Then
            MsgBox("Product Already Exists.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Try
            If txtproid.Text = "" Then
                ' Having no column list, the eight values fill tblproduct's columns by position,
                ' so reordering or adding columns breaks this insert.
                sql = "insert into tblproduct values (@name,@type,@unit,@hsn,@desc,@price,@gst,@opbal)"

                da.InsertCommand = New SqlClient.SqlCommand(sql, con)
                da.InsertCommand.Parameters.AddWithValue("@name", txtname.Text)
                da.InsertCommand.Parameters.AddWithValue("@type", cmbtype.Text)
                da.InsertCommand.Parameters.AddWithValue("@unit", cmbunit.Text)
                da.InsertCommand.Parameters.AddWithValue("@hsn", txthsn.Text)
                da.InsertCommand.Parameters.AddWithValue("@desc", txtdesc.Text)
                ' The price and opening balance go as the raw textbox strings, and the database
                ' does the conversion.
                da.InsertCommand.Parameters.AddWithValue("@price", txtprice.Text)
                da.InsertCommand.Parameters.AddWithValue("@gst", cmbgst.Text)
                da.InsertCommand.Parameters.AddWithValue("@opbal", txtopbal.Text)
                da.InsertCommand.ExecuteNonQuery()
            End If
            MsgBox("Data Saved Successfully", MsgBoxStyle.OkOnly)
            ' Clearing empties txtproid, so the form stays in insert mode after a save.
            PP_ClearAll()
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught.
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try

    End Sub
    ''' <summary>
    ''' Saves changes to the product identified by txtproid. The duplicate-name check is skipped when
    ''' the name is unchanged.
    ''' </summary>
    Private Sub pp_update()
        Dim da As New SqlClient.SqlDataAdapter
        Dim sql As String
        If PP_Validation() = False Then Exit Sub
        ' txtchk holds the name as loaded. If it is unchanged after trimming, the duplicate check
        ' is skipped so the product's own name is not reported as a clash. For example, loading
        ' "Bolt" and editing only the price skips it, while renaming to an existing "Nut" is
        ' rejected.
        If txtchk.Text.Trim = txtname.Text.Trim Then GoTo y
        Dim dt As New DataTable
        sql = "select productname from tblproduct where productname='" & txtname.Text.Replace("'", "''") & "'"
        dt = GetDataTable(sql, dt)
        If dt.Rows.Count <> 0 Then
            MsgBox("Product Already Exists.", MsgBoxStyle.Critical)
            Exit Sub
        End If
y:      Try
            sql = "update tblproduct set productname=@name,type=@type,unit=@unit,hsn=@hsn,description=@desc,price=@price,gst=@gst,opbalance=@opbal where productid=@id"
            da.UpdateCommand = New SqlClient.SqlCommand(sql, con)
            da.UpdateCommand.Parameters.AddWithValue("@name", txtname.Text)
            da.UpdateCommand.Parameters.AddWithValue("@type", cmbtype.Text)
            da.UpdateCommand.Parameters.AddWithValue("@unit", cmbunit.Text)
            da.UpdateCommand.Parameters.AddWithValue("@hsn", txthsn.Text)
            da.UpdateCommand.Parameters.AddWithValue("@desc", txtdesc.Text)
            da.UpdateCommand.Parameters.AddWithValue("@price", txtprice.Text)
            da.UpdateCommand.Parameters.AddWithValue("@gst", cmbgst.Text)
            da.UpdateCommand.Parameters.AddWithValue("@opbal", txtopbal.Text)
            da.UpdateCommand.Parameters.AddWithValue("@id", txtproid.Text)
            da.UpdateCommand.ExecuteNonQuery()
            MsgBox("Data Updated Successfully", MsgBoxStyle.OkOnly)
            PP_ClearAll()
            ' Refreshes the master form's list so it shows the edited values.
            frmProductMaster.pp_Filldetails()
        Catch ex As Exception
            MsgBox("Data Not Saved..," & Err.Description & "", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Checks name, price and unit in that order with rule "NB". The first failure shows the
    ''' message and exits with the default False, so later controls are not checked or recoloured on
    ''' that attempt.
    ''' </summary>
    Private Function PP_Validation() As Boolean
        Dim bol As Boolean
        bol = PP_ctrlvalid(txtname, "NB")
        If bol = False Then MsgBox("Chould Not Save ,Pls Check The Colored Values", MsgBoxStyle.Critical) : Exit Function

        bol = PP_ctrlvalid(txtprice, "NB")
        If bol = False Then MsgBox("Chould Not Save ,Pls Check The Colored Values", MsgBoxStyle.Critical) : Exit Function

        bol = PP_ctrlvalid(cmbunit, "NB")
        If bol = False Then MsgBox("Chould Not Save ,Pls Check The Colored Values", MsgBoxStyle.Critical) : Exit Function

        bol = True
        Return bol
    End Function
    ''' <summary>
    ''' A failing control turns pink and takes focus, and a passing one is reset to white, so a
    ''' corrected field loses its highlight on the next attempt.
    ''' </summary>
    Private Function PP_ctrlvalid(ctrl As Control, valtype As String) As Boolean
        Dim vlok As Boolean
        vlok = GF_Validate_Values(ctrl.Text, valtype)
        If vlok = False Then
            ctrl.BackColor = System.Drawing.Color.LightPink
            ctrl.Focus()
        Else
            ctrl.BackColor = System.Drawing.Color.White
        End If
        Return vlok
    End Function

    Public Sub PP_ClearAll()
        txtid.Clear()
        txtchk.Clear()
        cmbunit.ResetText()
        txtname.Clear()
        txthsn.Clear()
        txtprice.Clear()

        cmbgst.Text = ""
        txtname.Clear()
        cmbtype.SelectedIndex = -1
        cmbtype.ResetText()
        cmbunit.ResetText()
        txthsn.Clear()
        txtdesc.Clear()
        txtprice.Clear()
        cmbgst.ResetText()
        txtopbal.Clear()
        txtheading.Clear()
        txtmethod.Clear()
        ' Clearing txtproid and txtchk puts the form back into insert mode for Button4.
        txtproid.Clear()
        txtcomment.Clear()
        txtval1.Clear()
        txtval2.Clear()
        txtval3.Clear()
        txtval4.Clear()
        txtval5.Clear()
        txtval6.Clear()
        txtval7.Clear()
        cbnewpage.CheckState = vbUnchecked
        ' The data source is detached first because RowCount cannot be set on a data-bound
        ' DataGridView.
        dgv.DataSource = Nothing
        dgv.RowCount = 0

        dgv1.DataSource = Nothing
        dgv1.RowCount = 0
        dgvrr.DataSource = Nothing
        dgvrr.RowCount = 0
        GroupBox4.Visible = False
        GroupBox3.Visible = False

        txthsn.Clear()
        txtsuggestion.Clear()
    End Sub
    ''' <summary>
    ''' Fills the controls from the first matching row. Setting txtproid switches Button4 to update,
    ''' and txtchk keeps the loaded name for the duplicate-name test.
    ''' </summary>
    Sub PP_Filldetails(ByVal id As String)
        Dim dt As DataTable = New DataTable
        Dim da As New SqlClient.SqlDataAdapter
        Dim sql As String

        sql = "select * from tblproduct where productid=@id"
        da.SelectCommand = New SqlClient.SqlCommand(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@id", id)
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            txtproid.Text = dt.Rows(0).Item("productid").ToString
            txtname.Text = dt.Rows(0).Item("productname").ToString
            txtchk.Text = dt.Rows(0).Item("productname").ToString
            txtdesc.Text = dt.Rows(0).Item("description").ToString
            cmbunit.Text = dt.Rows(0).Item("unit").ToString
            txtprice.Text = dt.Rows(0).Item("price").ToString
            cmbtype.Text = dt.Rows(0).Item("type").ToString
            txthsn.Text = dt.Rows(0).Item("hsn").ToString
            cmbgst.Text = dt.Rows(0).Item("gst").ToString
            txtopbal.Text = dt.Rows(0).Item("opbalance").ToString
            ' Runs only when a row was found, with the same id.
            PP_Filldetails_TEST(id)
        End If
        ' Runs even when no row matched, so the caption changes while the fields stay as they
        ' were.
        btnsave.Text = "Update"

    End Sub
End Class
