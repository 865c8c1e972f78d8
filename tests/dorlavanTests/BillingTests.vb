Imports CrystalDecisions.CrystalReports.Engine
Imports dorlavan

' The sales invoice: billing, reopening, result entry, payments and printing, from Billing > New Entry.
Public Class BillingTests
    Implements IDisposable
    ''' <summary>
    ''' Identity of the CBC header, which the one-batch insert returns through `select
    ''' scope_identity()`; its two detail rows point at it through hid.
    ''' </summary>
    Private ReadOnly cbc As Object

    ''' <summary>
    ''' Every test starts from these rows alone: login "desk", associate 1 named "-", one doctor,
    ''' one firm, CBC at 250 with two result lines and LFT at 400 with none.
    ''' </summary>
    Public Sub New()
        For Each t In {"tbluser", "tblfirm", "tbldoctor", "tblagent", "tblclient", "tbltestheader", "tbltestdetails", "tblSalesInvoiceHeader", "tblSalesInvoiceDetails", "tblreportheader", "tblreportdetails", "tblreceipt"}
            Sql("delete from " & t)
        Next
        ' The password is stored through the program's own pswd_en, so logging in with "pw"
        ' matches it.
        Sql("insert into tbluser (userid,pass,role,access,level) values ('desk',@p,'admin','new-entry','admin')", "@p", Forms.User_Entry.pswd_en("pw"))
        Sql("insert into tblagent (agid,agname) values (1,'-')")
        Sql("insert into tbldoctor (docname,f1) values ('Dr. Rao',10)")
        Sql("insert into tblfirm (User_Name) values ('City Lab')")
        cbc = Sql("insert into tbltestheader (productname,price,hsn,heading,newpage,type) values ('CBC',250,'CBC','HAEMATOLOGY','0','1') select scope_identity()")
        ' detail rows as test entry saves them: every text column filled, empty where not given
        Sql("insert into tbltestdetails (hid,val1,val2,val3,val4,val5,min,max,mf,testcode,indv_method) values (@h,'Haemoglobin','g/dL','','','','12','16','','HB','')", "@h", cbc)
        Sql("insert into tbltestdetails (hid,val1,val2,val3,val4,val5,min,max,mf,testcode,indv_method) values (@h,'WBC','/cumm','','','','4000','11000','','WBC','')", "@h", cbc)
        ' LFT gets no tbltestdetails rows, so it has no result layout. The Next test relies on
        ' this.
        Sql("insert into tbltestheader (productname,price,hsn,newpage,type) values ('LFT',400,'LFT','0','1')")
        ' With "auto", a new invoice takes its number from the stored ones: after a stored "41",
        ' the first test expects "42".
        dorlavan.My.MySettings.Default.invno = "auto"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing every program form and its connection here keeps one test's open forms out of
        ' the next test.
        CloseAll()
    End Sub

    ' Picks the first item of a list as Down and Enter do.
    Private Shared Sub Pick(list As ListView)
        ' Item 0 is both selected and focused before Enter, so the list's key handling finds a
        ' pick whichever of the two it reads.
        list.Items(0).Selected = True
        list.FocusedItem = list.Items(0)
        Raise(list, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Billing > New Entry, behind the licence check: the validity that the key would give lies ahead.
    Private Shared Function Billing(Optional user As String = "desk", Optional password As String = "pw") As frmSalesInvoiceEntry
        ' An empty list means the login passed without any message box.
        Assert.Empty(LoginAs(user, password))
        ' The validity label is read by the billing checks. Thirty days ahead lets billing go on;
        ' the refusal test sets it to yesterday.
        Forms.frmBG.lblvalidity.Text = Date.Today.AddDays(30).ToString("yyyy-MM-dd")
        Ui.Run(Sub() Forms.MDIParent1.NewEntryToolStripMenuItem.PerformClick())
        Return Forms.frmSalesInvoiceEntry
    End Function

    ''' <summary>
    ''' Returns the message box texts shown while the test is picked. Empty means it was billed
    ''' without complaint.
    ''' </summary>
    Private Shared Function AddTest(f As frmSalesInvoiceEntry, name As String) As List(Of String)
        ' entering the test box opens its list, as a click in it does
        Raise(f.txtproduct, "OnEnter", EventArgs.Empty)
        ' Clearing first makes the next assignment a real change, so TextChanged runs even if the
        ' box already held this name.
        f.txtproduct.Text = ""
        f.txtproduct.Text = name
        ' Picking a test can save the invoice and open dialogs, so it runs under Ui.Run.
        Return Ui.Run(Sub() Pick(f.lsttest))
    End Function

    ' A new patient's invoice with CBC and LFT, the doctor picked from the list.
    Private Shared Function NewInvoice(Optional user As String = "desk", Optional password As String = "pw") As frmSalesInvoiceEntry
        Dim f = Billing(user, password)
        f.cmbtitle.Text = "MR."
        f.txtname.Text = "Anil Sharma"
        f.txtage.Text = "2"
        ' The lowercase fragment filters lstdoctor down to Dr. Rao, and Pick takes it. A typed
        ' doctor that is not picked is refused, as the refusal test shows.
        f.txtdoctor.Text = "rao"
        Pick(f.lstdoctor)
        Assert.Empty(AddTest(f, "CBC"))
        Assert.Empty(AddTest(f, "LFT"))
        Return f
    End Function

    <Fact>
    Public Sub NewInvoiceSavesPatientTestsAndTotals()
        ' A stored invoice "41" is the highest number, so the new one is expected to be 42.
        Sql("insert into tblSalesInvoiceHeader (invno,clientid,hosgroup,refby) values ('41',0,1,1)")
        Dim f = NewInvoice()
        Assert.Equal("42", f.txtinvno.Text)
        ' The title "MR." gives Male, and age 2 with the default unit gives 2 × 365 = 730 days.
        Assert.Equal(("Male", "730"), (f.cmbsex.Text, f.txtagedays.Text))
        Assert.Equal({"CBC", "LFT"}, Column(f.dgv, "ProductName"))
        ' 250 for CBC plus 400 for LFT gives 650, with no discount yet.
        Assert.Equal(("650", "650"), (f.txtsubtotal.Text, f.txtgtotal.Text))
        f.txtdiscountamount.Text = "50"
        f.txtpaidamount_main.Text = "100"
        ' The grand total is 650 − 50 = 600, and the balance is 600 − 100 paid = 500.
        Assert.Equal(("600", "500"), (f.txtgtotal.Text, f.txtbalance.Text))
        Assert.Empty(Ui.Run(Sub() f.btnsave.PerformClick()))
        Dim id = f.txtid.Text
        Assert.Equal(600.0, Sql("select total from tblSalesInvoiceHeader where id=@id", "@id", id))
        Assert.Equal(50.0, Sql("select discount from tblSalesInvoiceHeader where id=@id", "@id", id))
        Assert.Equal("Anil Sharma", Sql("select c.clientname from tblclient c, tblSalesInvoiceHeader h where h.clientid=c.clientid and h.id=@id", "@id", id))
        ' One details row is stored for each billed test.
        Assert.Equal(2, CInt(Sql("select count(*) from tblSalesInvoiceDetails where headerid=@id", "@id", id)))
    End Sub

    ' On a database made from schema.sql alone, admin bills with the default associate "-".
    <Fact>
    Public Sub NewDatabaseLetsAdminBillAndReopenWithTheDefaultAssociate()
        ' This test runs on a server of its own built from schema.sql only, so none of the
        ' constructor's rows exist. Admin/admin and the associate "-" must come from the script.
        Dim dir As String = Nothing
        Dim s = StandIn.Start(dir)
        StandIn.RunScript(s, IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Lab).Assembly.Location), "schema.sql"))
        SqlOn(s, "insert into tbldoctor (docname) values ('Dr. Rao') insert into tbltestheader (productname,price,newpage) values ('CBC',250,'0') insert into tbltestheader (productname,price,newpage) values ('LFT',400,'0')")
        ' The program is pointed at the new server. The Finally block points it back at the shared
        ' Server even when an assertion fails.
        dorlavan.My.MySettings.Default.dbserver = s
        Try
            Dim f = NewInvoice("admin", "admin")
            Dim id = f.txtid.Text
            ' Closing and reopening Billing, then assigning txtid, reloads the saved invoice from
            ' the database.
            CloseAll()
            f = Billing("admin", "admin")
            f.txtid.Text = id
            Assert.Equal(("Anil Sharma", "-", "650"), (f.txtname.Text, f.txtagent.Text, f.txtsubtotal.Text))
            ' admin's level lets a payment be deleted
            Ui.Run(Sub() f.Button9.PerformClick())
            ' Button9 opens the payment panel, filled with the invoice total. Button8 stores that
            ' amount as one payment.
            Ui.Run(Sub() f.Button8.PerformClick())
            Assert.Equal(1, f.dgvt.Rows.Count)
            ' "Yes" is queued before the click so the confirmation dialog that the delete cell
            ' opens gets it.
            Ui.Press("Yes")
            Ui.Run(Sub() Raise(f.dgvt, "OnCellClick", New DataGridViewCellEventArgs(1, 0)))
            ' The count of 0 shows the delete reached tblreceipt.
            Assert.Equal(0, CInt(SqlOn(s, "select count(*) from tblreceipt")))
        Finally
            ' Restores the shared database for the tests that follow.
            dorlavan.My.MySettings.Default.dbserver = Server
        End Try
    End Sub

    ' A mouse press on the list moves the focus into it from the box: the list stays open.
    <Fact>
    Public Sub ListStaysOpenWhenTheFocusMovesIntoIt()
        Dim f = Billing()
        f.txtdoctor.Focus()
        f.txtdoctor.Text = "rao"
        ' The first focus goes to the list itself, as the first mouse press does.
        Ui.Run(Sub() f.lstdoctor.Focus())
        Assert.True(f.lstdoctor.Visible)
        Pick(f.lstdoctor)
        f.txtdoctor.Focus()
        f.txtdoctor.Text = "ra"
        ' The second press focuses the list's item area, and the list must stay open for that too.
        Ui.Run(Sub() ItemArea(f.lstdoctor).Focus())
        Assert.True(f.lstdoctor.Visible)
    End Sub

    <Fact>
    Public Sub AgeInMonthsAndDaysGivesDays()
        Dim f = Billing()
        ' Index 1 counts months: 6 gives 180 days. Index 2 counts days: 15 stays 15.
        f.cmbdmy.SelectedIndex = 1
        f.txtage.Text = "6"
        Assert.Equal("180", f.txtagedays.Text)
        f.cmbdmy.SelectedIndex = 2
        f.txtage.Text = "15"
        Assert.Equal("15", f.txtagedays.Text)
    End Sub

    <Fact>
    Public Sub InvoiceRefusesAnUnpickedDoctorABlankNameAndAPastValidity()
        ' The three refusals run in order on one form. Each one must stop the pick before any row
        ' or header is stored, as the final counts check.
        Dim f = Billing()
        f.txtname.Text = "Anil"
        f.txtage.Text = "30"
        f.txtdoctor.Text = "Somebody"
        Assert.StartsWith("Please select Ref. doctor from list.", AddTest(f, "CBC").Single())
        f.txtname.Text = ""
        ' A blank name is refused and the box is coloured pink.
        Assert.Equal({"Chould Not Save ,Pls Check The Colored Values"}, AddTest(f, "CBC"))
        Assert.Equal(Color.LightPink, f.txtname.BackColor)
        ' A validity of yesterday now blocks billing, even with every field filled.
        Forms.frmBG.lblvalidity.Text = Date.Today.AddDays(-1).ToString("yyyy-MM-dd")
        f.txtname.Text = "Anil"
        Assert.Equal({"Update Available, Please contact Admin"}, AddTest(f, "CBC"))
        Assert.Equal(0, f.dgv.Rows.Count)
        Assert.Equal(0, CInt(Sql("select count(*) from tblSalesInvoiceHeader")))
    End Sub

    <Fact>
    Public Sub ReopenedInvoiceChangesARateAndRemovesATest()
        Dim id = NewInvoice().txtid.Text
        ' a line stored with no reporting state opens too
        Sql("update tblSalesInvoiceDetails set reporting=null where productname='CBC'")
        CloseAll()
        Dim f = Billing()
        f.txtid.Text = id
        Assert.Equal(("Anil Sharma", "Dr. Rao", "650"), (f.txtname.Text, f.txtdoctor.Text, f.txtsubtotal.Text))
        f.txtdiscountamount.Text = "50"
        ' Double-clicking column 7 of row 1, LFT's line, opens the price-change box.
        Raise(f.dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(7, 1))
        Assert.True(f.gbpricechange.Visible)
        f.txtprice.Text = "350"
        Assert.Empty(Ui.Run(Sub() f.btnchangerate.PerformClick()))
        Assert.Equal(350.0, Sql("select price from tblSalesInvoiceDetails where productname='LFT'"))
        ' 250 + 350 = 600.
        Assert.Equal("600", f.txtsubtotal.Text)
        ' the stored totals are the stored lines' sum, less the discount
        Assert.Equal((600.0, 550.0), (Sql("select subtotal from tblSalesInvoiceHeader where id=@id", "@id", id), Sql("select total from tblSalesInvoiceHeader where id=@id", "@id", id)))
        Ui.Press("Yes")
        ' A click in column 0 deletes the line after its confirmation, leaving only LFT. The
        ' subtotal becomes 350.
        Assert.Equal({"Do you want delete test & report ?", "Data Deleted."}, Ui.Run(Sub() Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(0, 0))))
        Assert.Equal({"LFT"}, Column(f.dgv, "ProductName"))
        Assert.Equal(350.0, Sql("select subtotal from tblSalesInvoiceHeader where id=@id", "@id", id))
    End Sub

    <Fact>
    Public Sub ResultsAreSavedReadBackAndPrinted()
        Dim f = NewInvoice()
        ' did is the details row id of CBC's line. The results form shows it in txtbillingid and
        ' marks that row "Done".
        Dim did = f.dgv.Rows(0).Cells("did").Value.ToString()
        ' A click in column 1 opens the results for that line, one dgv2 row per detail row in
        ' insertion order.
        Ui.Run(Sub() Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 0)))
        Assert.Equal(did, f.txtbillingid.Text)
        Assert.Equal({"Haemoglobin", "WBC"}, Column(f.dgv2, "val1"))
        ' Cell 4 holds the result, and the read-back below finds it under the column name val3.
        f.dgv2.Rows(0).Cells(4).Value = "13.5"
        ' the key that starts editing the last row's result goes into the cell and saves nothing yet
        f.dgv2.CurrentCell = f.dgv2.Rows(1).Cells(4)
        f.dgv2.BeginEdit(True)
        Assert.Empty(Ui.Run(Sub() Raise(f.dgv2, "OnKeyPress", New KeyPressEventArgs("7"c))))
        f.dgv2.EndEdit()
        f.dgv2.Rows(1).Cells(4).Value = "7200"
        ' a click on the first row's Bold box, committed as the grid commits it when the focus moves on
        f.dgv2.CurrentCell = f.dgv2.Rows(0).Cells("Bold")
        ' The Bold box is committed by EndEdit, which stores bold 1 for Haemoglobin and 0 for WBC.
        Raise(f.dgv2, "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
        f.dgv2.EndEdit()
        ' The "Yes" goes to the print question, so the report opens and Shown can read its rows.
        Ui.Press("Yes")
        Dim said = Ui.Run(Sub() f.Button3.PerformClick())
        Assert.Equal({"1", "0"}, {Sql("select bold from tblreportdetails where val1='Haemoglobin'").ToString(), Sql("select bold from tblreportdetails where val1='WBC'").ToString()})
        Assert.Equal("Data Saved. Do you want print report ?", said.Last())
        Assert.Equal({"13.5", "7200"}, Shown().Rows.Rows.Cast(Of DataRow).Select(Function(r) r("val3").ToString()).ToArray())
        Assert.Equal("Done", Sql("select reporting from tblSalesInvoiceDetails where id=@id", "@id", did))
        ' Clearing dgv2 and reopening shows that the results come back from the database, not from
        ' the grid.
        f.dgv2.Rows.Clear()
        Ui.Run(Sub() Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 0)))
        Assert.Equal({"13.5", "7200"}, Column(f.dgv2, "val3"))
    End Sub

    ' A word in a panel's input still works out the rows made from it; Next goes on to a test
    ' without a layout.
    <Fact>
    Public Sub PanelTakesAWordInAnInputAndNextGoesOnToATestWithoutLayout()
        Dim hb = Sql("insert into tbltestheader (productname,price,hsn,newpage,type) values ('HB',100,'hb','0','1') select scope_identity()")
        Sql("insert into tbltestdetails (hid,val1,val2,val3,val4,val5,min,max,mf,testcode,indv_method) values (@h,'Haemoglobin','g/dL','','','','12','16','','hb','')", "@h", hb)
        Sql("insert into tbltestdetails (hid,val1,val2,val3,val4,val5,min,max,mf,testcode,indv_method) values (@h,'Haemoglobin %','%','','','','0','0','','hbper','')", "@h", hb)
        Dim f = NewInvoice()
        Assert.Empty(AddTest(f, "HB"))
        ' Row 2 is HB, billed third after CBC and LFT.
        Ui.Run(Sub() Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 2)))
        f.dgv2.Rows(0).Cells(4).Value = "nil"
        Raise(f.dgv2, "OnCellEndEdit", New DataGridViewCellEventArgs(4, 0))
        ' The word "nil" in the first input still fills the second row, with 0 and no error.
        Assert.Equal("0", f.dgv2.Rows(1).Cells(4).Value.ToString())
        f.dgv2.Rows(0).Cells(4).Value = "14"
        Raise(f.dgv2, "OnCellEndEdit", New DataGridViewCellEventArgs(4, 0))
        ' A number in the first input reworks the second row from it.
        Assert.Equal("97", f.dgv2.Rows(1).Cells(4).Value.ToString())
        ' CBC's results, then Next: LFT has no layout
        f.dgv.CurrentCell = f.dgv.Rows(0).Cells(1)
        Ui.Run(Sub() Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 0)))
        f.dgv2.Rows(0).Cells(4).Value = "13.5"
        f.dgv2.Rows(1).Cells(4).Value = "7200"
        Ui.Run(Sub() f.btnnext.PerformClick())
        ' After Next moves on to LFT, the grid is empty because LFT has no detail rows. CBC is
        ' marked "Done", so Next also saved it.
        Assert.Equal(0, f.dgv2.RowCount)
        Assert.Equal("Done", Sql("select reporting from tblSalesInvoiceDetails where productname='CBC'"))
    End Sub

    Private Shared Function Shown() As ReportDocument
        ' This is the report document held by the Print form's viewer. The tests read its rows.
        Return CType(Forms.Print.crv.ReportSource, ReportDocument)
    End Function

    <Fact>
    Public Sub PaymentsAreAddedEditedAndDeleted()
        Dim f = NewInvoice()
        Ui.Run(Sub() f.Button9.PerformClick())
        Assert.True(f.Panel3.Visible)
        ' The payment amount starts at the invoice total, 650.
        Assert.Equal("650", f.txttamount.Text)
        f.txttamount.Text = "200"
        f.txttmode.Text = "UPI"
        Ui.Run(Sub() f.Button8.PerformClick())
        Assert.Equal({"200"}, Column(f.dgvt, "tamount"))
        ' A payment updates the invoice's paid amount, both on screen and in its header row.
        Assert.Equal("200", f.txtpaidamount_main.Text)
        Assert.Equal(200.0, Sql("select paidamount from tblSalesInvoiceHeader where id=@id", "@id", f.txtid.Text))
        ' A click in column 0 loads the payment for editing, so the next Button8 updates it
        ' instead of adding one.
        Raise(f.dgvt, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        f.txttamount.Text = "250"
        Assert.Equal({"Data Updated Successfully"}, Ui.Run(Sub() f.Button8.PerformClick()))
        Assert.Equal(250.0, Sql("select tamount from tblreceipt"))
        ' a header click edits and deletes nothing
        Assert.Empty(Ui.Run(Sub() CallPrivate(f, "dgvt_CellClick", f.dgvt, New DataGridViewCellEventArgs(1, -1))))
        Ui.Press("Yes")
        ' Item 1 is the second message, after the confirmation question.
        Assert.Equal("Data Deleted Successfully", Ui.Run(Sub() Raise(f.dgvt, "OnCellClick", New DataGridViewCellEventArgs(1, 0)))(1))
        Assert.Equal(0, CInt(Sql("select count(*) from tblreceipt")))
        ' with its only payment deleted, the invoice has nothing paid
        Assert.Equal("0", f.txtpaidamount_main.Text)
        Assert.Equal(0.0, Sql("select paidamount from tblSalesInvoiceHeader where id=@id", "@id", f.txtid.Text))
    End Sub

    ' Down then Enter in the associate list picks its first name; a name typed over it drops the pick.
    <Fact>
    Public Sub AssociateIsPickedByKeysAndDroppedWhenItsNameIsRetyped()
        Sql("insert into tblagent (agid,agname) values (2,'City Clinic')")
        Sql("insert into tblagent (agid,agname) values (3,'City Care')")
        Dim f = Billing()
        ' txtagent is made visible so that Focus can reach it.
        f.txtagent.Visible = True
        f.txtagent.Focus()
        f.txtagent.Text = "city"
        ' Down moves from the box into the list, and Enter picks its first item: City Care, id 3,
        ' shown upper-cased.
        Raise(f.txtagent, "OnKeyDown", New KeyEventArgs(Keys.Down))
        Raise(f.lstagent, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(("3", "CITY CARE"), (f.txtagid.Text, f.txtagent.Text))
        f.txtagent.Focus()
        f.txtagent.Text = "city c"
        ' Retyping the name clears the picked id, even though "city c" still matches City Care.
        Assert.Equal("", f.txtagid.Text)
        ' Enter with nothing picked in the test list, and Ctrl+R with no test billed, do nothing
        Raise(f.lsttest, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.R))
        Assert.Equal(0, f.dgv.Rows.Count)
    End Sub

    ' A month-first machine cannot read the invoice's dd-MM-yyyy dates: the save says so and undoes
    ' itself, and the next save, back on the lab's dates, goes through.
    <Fact>
    Public Sub SaveThatCannotReadItsDateIsUndone()
        Sql("insert into tbltestheader (productname,price,hsn,newpage,type) values ('ESR',80,'ESR','0','1')")
        Dim f = NewInvoice()
        ' Day 20 cannot be read as a month, so a month-first reading of the dd-MM-yyyy text fails.
        f.txtdate.Value = New Date(2026, 12, 20)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            ' Adding ESR saves the invoice. Under en-US that save fails and reports "Data Not
            ' Saved..". The culture is restored even if the assertion fails.
            Assert.StartsWith("Data Not Saved..,", AddTest(f, "ESR").Single())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Ui.Run(Sub() f.btnsave.PerformClick())
        ' Back on the lab's culture the save goes through, with all three lines stored.
        Assert.Equal(3, CInt(Sql("select count(*) from tblSalesInvoiceDetails where headerid=@id", "@id", f.txtid.Text)))
    End Sub

    <Fact>
    Public Sub InvoicePrintShowsItsTests()
        Dim f = NewInvoice()
        ' Button4 prints the invoice. The Print form receives the invoice id in TextBox1, and its
        ' report rows follow the billed tests.
        Ui.Run(Sub() f.Button4.PerformClick())
        Assert.True(Forms.Print.Visible)
        Assert.Equal({"CBC", "LFT"}, Shown().Rows.Rows.Cast(Of DataRow).Select(Function(r) r("productname").ToString()).ToArray())
        Assert.Equal(f.txtid.Text, Forms.Print.TextBox1.Text)
        ' with the report window open, the menus still open their forms
        Ui.Run(Sub() Forms.MDIParent1.TestEntryToolStripMenuItem.PerformClick())
        Assert.True(Forms.frmProductEntry.Visible)
    End Sub
End Class
