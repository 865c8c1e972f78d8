Imports dorlavan

' Associate rates, automatic reference ranges and client receipts.
Public Class MasterFormsTests
    Implements IDisposable

    ''' <summary>
    ''' No login row is made: these forms are opened from the main window's menus without logging
    ''' in.
    ''' </summary>
    Public Sub New()
        For Each t In {"tblagent", "tblagentrate", "tbltestheader", "tbltestdetails", "tblautorefrange", "tblclient", "tblreceipt", "tblSalesInvoiceHeader"}
            Sql("delete from " & t)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub AgentRatesAreAddedChangedAndListed()
        Sql("insert into tblagent (agname) values ('Apollo')")
        ' The second agent's id is kept, so the rate can be checked against the one picked.
        Dim agid = Sql("insert into tblagent (agname) values ('City Clinic') select scope_identity()")
        Dim t1 = Sql("insert into tbltestheader (productname,price) values ('CBC',250) select scope_identity()")
        Dim t2 = Sql("insert into tbltestheader (productname,price) values ('LFT',400) select scope_identity()")
        StartProgram()
        Ui.Run(Sub() Forms.MDIParent1.AgentRateToolStripMenuItem.PerformClick())
        Dim f = Forms.agentratemaster
        f.cmbagent.SelectedValue = agid
        ' Button1 lists the picked agent's rates. There are none yet, so the grid stays hidden.
        f.Button1.PerformClick()
        Assert.False(f.dgv1.Visible)
        f.cmbtest.SelectedValue = t1
        f.txtprice.Text = "150"
        Assert.Equal({"Data Saved Sucessfully"}, Ui.Run(Sub() f.btnadd_billing.PerformClick()))
        ' the grid hidden in Load shows in the form's window
        Assert.True(f.dgv1.Visible AndAlso Inside(f.dgv1, f))
        Assert.Equal("CBC", f.dgv1.Rows(0).Cells("Test").Value)
        f.dgv1.Rows(0).Cells(6).Value = 175
        ' Ending the edit of cell 6 writes the new rate, 175, straight to tblagentrate.
        Raise(f.dgv1, "OnCellEndEdit", New DataGridViewCellEventArgs(6, 0))
        Assert.Equal(175.0, Sql("select rate from tblagentrate"))
        ' With the row's id in txtheaderid, the same button updates that rate instead of adding
        ' one: the test becomes LFT at 380, and only LFT is listed.
        f.txtheaderid.Text = f.dgv1.Rows(0).Cells(2).Value.ToString()
        f.cmbtest.SelectedValue = t2
        f.txtprice.Text = "380"
        Assert.Equal({"Data Updated Sucessfully"}, Ui.Run(Sub() f.btnadd_billing.PerformClick()))
        Assert.Equal({"LFT"}, f.dgv1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Test").Value).ToArray())
        Assert.Equal(380.0, Sql("select rate from tblagentrate where agid=@a", "@a", agid))
    End Sub

    ' Test entry's LinkLabel7 opens the ranges of the saved test's codes.
    Private Function Ranges() As autorefrange
        ' Lipid has one line with the code CHOL. Its id goes into txtid before the link is
        ' clicked, so the ranges form opens on that code.
        Dim id = Sql("insert into tbltestheader (productname) values ('Lipid') select scope_identity()")
        Sql("insert into tbltestdetails (hid,val1,testcode) values (@h,'Cholesterol','CHOL')", "@h", id)
        StartProgram()
        Ui.Run(Sub() Forms.MDIParent1.TestEntryToolStripMenuItem.PerformClick())
        Forms.frmProductEntry.txtid.Text = id.ToString()
        Ui.Run(Sub() ClickLink(Forms.frmProductEntry.LinkLabel7))
        Return Forms.autorefrange
    End Function

    ''' <summary>
    ''' Unit index 0 is years, 1 is months and 2 is days. Leaving txtageto works out both day
    ''' counts.
    ''' </summary>
    Private Shared Sub Enter(f As autorefrange, sex As String, from As String, fromUnit As Integer, upto As String, uptoUnit As Integer, range As String)
        f.cmbsex.Text = sex
        f.txtagefrom.Text = from
        f.cmbagefromdmy.SelectedIndex = fromUnit
        f.txtageto.Text = upto
        f.cmbagetodmy.SelectedIndex = uptoUnit
        ' Days are worked out only when txtageto is left, so this runs after both units are set.
        Raise(f.txtageto, "OnLeave", EventArgs.Empty)
        f.txtrr.Text = range
    End Sub

    <Fact>
    Public Sub AgesInYearsMonthsAndDaysGiveDays()
        Dim f = Ranges()
        Enter(f, "Male", "2", 0, "6", 1, "x")
        ' 2 years gives 730 days, and 6 months gives 6 × 30 = 180.
        Assert.Equal(("730", "180"), (f.txtdaysfrom.Text, f.txtdaysto.Text))
        Enter(f, "Male", "15", 2, "1", 0, "x")
        ' 15 days stays 15, and 1 year gives 365.
        Assert.Equal(("15", "365"), (f.txtdaysfrom.Text, f.txtdaysto.Text))
    End Sub

    <Fact>
    Public Sub RangesAreAddedEditedAndDeleted()
        Dim f = Ranges()
        Assert.True(f.Visible)
        Assert.Equal("CHOL", f.cmbtestcode.SelectedValue)
        Enter(f, "Male", "18", 0, "60", 0, "< 200 mg/dL")
        f.txthi.Text = "200"
        Assert.Equal({"Data Saved Successfully"}, Ui.Run(Sub() f.Button1.PerformClick()))
        ' Button2 lists the saved ranges. Age from shows as "18Yrs", and the stored upper bound is
        ' 60 × 365 = 21900 days.
        f.Button2.PerformClick()
        Assert.Equal("18Yrs", f.dgvrr.Rows(0).Cells("Column4").Value)
        Assert.Equal(21900, CInt(Sql("select daysto from tblautorefrange")))
        ' A click in column 0 loads the range for editing. After "Yes", a click in column 1
        ' deletes it from the table and the grid.
        Raise(f.dgvrr, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("< 200 mg/dL", f.txtrr.Text)
        f.txtrr.Text = "< 190 mg/dL"
        Assert.Equal({"Data Updated Successfully"}, Ui.Run(Sub() f.Button1.PerformClick()))
        Assert.Equal("< 190 mg/dL", Sql("select refrange from tblautorefrange"))
        Ui.Press("Yes")
        Ui.Run(Sub() Raise(f.dgvrr, "OnCellClick", New DataGridViewCellEventArgs(1, 0)))
        Assert.Equal(0, CInt(Sql("select count(*) from tblautorefrange")))
        Assert.Equal(0, f.dgvrr.Rows.Count)
    End Sub

    Private Function Receipt() As ReceiptEntry
        StartProgram()
        ' The receipt form opens from the main window's menu.
        Ui.Run(Sub() Forms.MDIParent1.ReceiptToolStripMenuItem.PerformClick())
        Return Forms.ReceiptEntry
    End Function

    <Fact>
    Public Sub ReceiptForAPickedClientIsSavedThenUpdatedAndLoadsAgain()
        Dim client = Sql("insert into tblclient (clientname,mobile) values ('Ravi Kumar','98450') select scope_identity()")
        ' Meena does not match "ravi", so the filtered list holds only Ravi Kumar.
        Sql("insert into tblclient (clientname,mobile) values ('Meena','98000')")
        Sql("insert into tblSalesInvoiceHeader (clientid,total) values (@c,1500)", "@c", client)
        Sql("insert into tblreceipt (client_id,amount,mode) values (@c,1000,'Cash')", "@c", client)
        Dim f = Receipt()
        f.txtname.Focus()
        f.txtname.Text = "ravi"
        Assert.Equal(1, f.lstclient.Items.Count)
        ' the focus moving into the list, as a mouse press does, leaves it open
        Ui.Run(Sub() f.lstclient.Focus())
        Assert.True(f.lstclient.Visible)
        f.lstclient.Items(0).Selected = True
        Raise(f.lstclient, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(client.ToString(), f.txtclientid.Text)
        Assert.Equal("RAVI KUMAR", f.txtname.Text)
        f.btngetamt.PerformClick()
        ' The balance is the invoice total less the receipts: 1500 − 1000 = 500.
        Assert.Equal("500", f.txtbalamt.Text)
        f.txtamount.Text = "200"
        f.cmbmode.Text = "NEFT"
        Assert.Equal({"Data Saved"}, Ui.Run(Sub() f.btnsave.PerformClick()))
        Dim id = f.txtid.Text
        ' txtid takes the new receipt's rh_id.
        Assert.Equal(id, Sql("select rh_id from tblreceipt where amount=200").ToString())
        f.txtamount.Text = "250"
        Assert.Equal({"Data Updated Successfully, please check and Edit from cashbook also."}, Ui.Run(Sub() f.btnsave.PerformClick()))
        Assert.Equal(250.0, Sql("select amount from tblreceipt where rh_id=@id", "@id", id))
        ' After an update the form clears txtid. pp_filldetails then reloads the receipt by id,
        ' and the name comes back as stored, not upper-cased.
        Assert.Equal("", f.txtid.Text)
        f.pp_filldetails(id)
        Assert.Equal(("Ravi Kumar", "250", "NEFT", id), (f.txtname.Text, f.txtamount.Text, f.cmbmode.Text, f.txtrecno.Text))
        f.btnnew.PerformClick()
        ' New clears the payment mode, leaving no item selected.
        Assert.Equal(-1, f.cmbmode.SelectedIndex)
        f.txtname.Focus()
        f.txtname.Text = "ravi"
        ' The second press focuses the item area, and the list still stays open.
        Ui.Run(Sub() ItemArea(f.lstclient).Focus())
        Assert.True(f.lstclient.Visible)
    End Sub

    <Fact>
    Public Sub ReceiptForATypedNameThatWasNotPickedIsRefusedAndBalanceWithoutReceipts()
        Dim client = Sql("insert into tblclient (clientname,mobile) values ('Ravi Kumar','98450') select scope_identity()")
        Sql("insert into tblSalesInvoiceHeader (clientid,total) values (@c,1500)", "@c", client)
        Dim f = Receipt()
        f.txtclientid.Text = client.ToString()
        f.btngetamt.PerformClick()
        ' With no receipts, the balance is the whole invoice total.
        Assert.Equal("1500", f.txtbalamt.Text)
        f.txtclientid.Text = ""
        f.txtname.Text = "Somebody New"
        f.txtamount.Text = "100"
        ' A name typed with no picked client is refused, since this form adds no clients.
        Assert.Equal({"No New Client Will Be Added From Here, Please Select The client Name From List."}, Ui.Run(Sub() f.btnsave.PerformClick()))
        ' so is a name typed over a picked client, though it still matches others
        Sql("insert into tblclient (clientname,mobile) values ('Ravi Shankar','98111')")
        f.txtname.Focus()
        f.txtname.Text = "ravi"
        Ui.Run(Sub() f.lstclient.Focus())
        f.lstclient.Items(0).Selected = True
        Raise(f.lstclient, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(client.ToString(), f.txtclientid.Text)
        f.txtname.Focus()
        ' Typing over the picked name drops the client id, so the save is refused even though
        ' "ravi s" matches Ravi Shankar.
        f.txtname.Text = "ravi s"
        Assert.Equal({"No New Client Will Be Added From Here, Please Select The client Name From List."}, Ui.Run(Sub() f.btnsave.PerformClick()))
        ' Neither refused save stored a receipt.
        Assert.Equal(0, CInt(Sql("select count(*) from tblreceipt")))
    End Sub
End Class
