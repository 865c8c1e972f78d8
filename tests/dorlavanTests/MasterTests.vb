Imports dorlavan

' Test entry (frmProductEntry) and the product list, from the Master menu.
Public Class MasterTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new instance, so this constructor runs before every test. It empties the
    ''' test, suggestion, range and product tables, which lets later checks such as count(*) = 1
    ''' hold. It then adds exactly one category, so index 0 of cmbtype and "select catid from
    ''' tblcategory" both refer to that single row.
    ''' </summary>
    Public Sub New()
        For Each t In {"tbltestheader", "tbltestdetails", "tblcategory", "tblsuggestions", "tblrefrange", "tblproduct"}
            Sql("delete from " & t)
        Next
        Sql("insert into tblcategory (catname) values ('Haematology')")
    End Sub

    ' Starts the program and opens test entry from the Master menu.
    Private Function TestEntry() As frmProductEntry
        ' The program starts before the menu click because the main window and its menu items have
        ' to exist first.
        StartProgram()
        Ui.Run(Sub() Forms.MDIParent1.TestEntryToolStripMenuItem.PerformClick())
        ' This is the default form instance. Later Open calls return the same object, which
        ' ProductListOpensAProductForEditing checks with Assert.Same.
        Return Forms.frmProductEntry
    End Function

    ''' <summary>
    ''' This runs after each test and closes every form, so the next test's StartProgram begins from
    ''' a fresh main window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Each detail row gets the same val6 and val7 values, so only the test name and the code tell
    ''' the rows apart.
    ''' </summary>
    Private Shared Sub AddDetail(f As frmProductEntry, test As String, code As String)
        f.txtval1.Text = test
        f.txtval6.Text = "1"
        f.txtval7.Text = "9"
        f.txttestcode.Text = code
        f.btnadd.PerformClick()
    End Sub

    ' Opens a product from the Test List, as a double click on its row does.
    Private Function Open(name As String) As frmProductEntry
        ' The list is opened again on every call, so its grid shows the products as they are in
        ' the database at that moment.
        Ui.Run(Sub() Forms.MDIParent1.TestListToolStripMenuItem.PerformClick())
        Dim list = Forms.frmProductMaster
        ' The row index is found by matching productname. A name that is not in the list gives -1,
        ' which is the header row.
        Dim row = Array.IndexOf(Column(list.dgv, "productname"), name)
        ' Column 1 of the found row receives the double click, which loads that product into the
        ' entry form.
        Ui.Run(Sub() Raise(list.dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, row)))
        Return Forms.frmProductEntry
    End Function

    ' A new test with two detail rows for the product CBC, opened from the Test List.
    Private Function NewTest() As frmProductEntry
        ' The product has to exist before the list is read, because Open finds its row by name.
        Sql("insert into tblproduct (productname,unit,price) values ('CBC','Test',250)")
        TestEntry()
        Dim f = Open("CBC")
        ' Index 0 is the only category the constructor inserted.
        f.cmbtype.SelectedIndex = 0
        f.txtheading.Text = "Complete Blood Count"
        ' The rows loaded with the product are cleared, so the saved test holds exactly the two
        ' details added below.
        f.dgv.Rows.Clear()
        AddDetail(f, "Haemoglobin", "HB")
        AddDetail(f, "WBC", "WBC")
        ' Any text other than the single success message fails whichever test called this helper.
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.btnsave.PerformClick()))
        Return f
    End Function

    ' A test saved straight into the database for a product, with one detail row.
    Private Shared Sub SavedTest(product As Object, name As String, detail As String)
        ' The insert and scope_identity run in one batch, so id is the new testid. The type column
        ' gets the catid of the only category, as text.
        Dim id = Sql("insert into tbltestheader (productid,productname,type,newpage) values (@p,@n,@c,'0') select scope_identity()", "@p", product.ToString(), "@n", name, "@c", Sql("select catid from tblcategory").ToString())
        ' The detail text is used for both val1 and testcode.
        Sql("insert into tbltestdetails (hid,val1,testcode) values (@h,@v,@v)", "@h", id, "@v", detail)
    End Sub

    <Fact>
    Public Sub SavedTestLoadsAgainAndAnEditReplacesItsDetails()
        Dim f = NewTest()
        ' The form shows the id the save produced, and the next line checks that the database row
        ' matches it.
        Dim id = f.txtid.Text
        Assert.Equal(id, Sql("select testid from tbltestheader where productname='CBC'").ToString())
        Assert.Equal("Complete Blood Count", Sql("select heading from tbltestheader where testid=@id", "@id", id))
        Dim catid = Sql("select catid from tblcategory")
        ' The header stores the category's catid, not its name.
        Assert.Equal(catid.ToString(), Sql("select type from tbltestheader where testid=@id", "@id", id))
        Assert.Equal(Sql("select productid from tblproduct").ToString(), Sql("select productid from tbltestheader"))
        ' LinkLabel1 resets the form: the name becomes blank and no category stays selected.
        ClickLink(f.LinkLabel1)
        Assert.Equal("", f.txtname.Text)
        Assert.Equal(-1, f.cmbtype.SelectedIndex)
        ' Opening the product from the list again reloads the saved header and both detail rows
        ' into the same form.
        Open("CBC")
        Assert.Equal(id, f.txtid.Text)
        Assert.Equal("CBC", f.txtname.Text)
        Assert.Equal("Haematology", f.cmbtype.Text)
        Assert.Equal({"Haemoglobin", "WBC"}, Column(f.dgv, "val1"))
        Assert.Equal({"HB", "WBC"}, Column(f.dgv, "testcode"))
        ' A click on column 1 of row 0 removes the Haemoglobin row. The save that follows rewrites
        ' the details, so only WBC is left under the same header.
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.btnsave.PerformClick()))
        ' There is still one header, which shows the save updated it rather than inserting a
        ' second one.
        Assert.Equal(1, CInt(Sql("select count(*) from tbltestheader")))
        Assert.Equal("WBC", Sql("select val1 from tbltestdetails where hid=@id", "@id", id))
        Assert.Equal(1, CInt(Sql("select count(*) from tbltestdetails")))
        ' an update that fails keeps the test's ids, so the next save updates it again
        f.cmbtype.SelectedIndex = -1
        ' With no category selected the save fails, and the form keeps txtid.
        Assert.StartsWith("Data Not Saved..,", Ui.Run(Sub() f.btnsave.PerformClick()).Single())
        Assert.Equal(id, f.txtid.Text)
        f.cmbtype.SelectedIndex = 0
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.btnsave.PerformClick()))
        ' After the retry there is still a single header, so the failed attempt did not make the
        ' next save insert a new one.
        Assert.Equal(1, CInt(Sql("select count(*) from tbltestheader")))
    End Sub

    <Fact>
    Public Sub ProductWithABlankOrDuplicateNameIsRefused()
        ' ESR exists before the form opens, so typing that name later counts as a duplicate.
        Sql("insert into tblproduct (productname,price) values ('ESR',80)")
        Dim f = TestEntry()
        f.txtprice.Text = "100"
        f.cmbunit.Text = "Test"
        ' The name is blank while price and unit are filled. Only the name box is checked for the
        ' pink colour.
        Assert.Equal({"Chould Not Save ,Pls Check The Colored Values"}, Ui.Run(Sub() f.Button4.PerformClick()))
        Assert.Equal(Color.LightPink, f.txtname.BackColor)
        f.txtname.Text = "ESR"
        Assert.Equal({"Product Already Exists."}, Ui.Run(Sub() f.Button4.PerformClick()))
        ' Neither attempt inserted anything, so the only product is the one added above.
        Assert.Equal(1, CInt(Sql("select count(*) from tblproduct")))
    End Sub

    <Fact>
    Public Sub RowsMoveUpAndDownAndCopy()
        Dim f = TestEntry()
        ' Load runs once: its one blank row
        Assert.Equal(1, f.dgv.Rows.Count)
        f.dgv.Rows.Clear()
        AddDetail(f, "A", "1")
        AddDetail(f, "B", "2")
        AddDetail(f, "C", "3")
        f.dgv.ClearSelection()
        ' Row 2 holds C, and LinkLabel2 moves the selected row up one place, giving A, C, B.
        f.dgv.Rows(2).Cells("val1").Selected = True
        ClickLink(f.LinkLabel2)
        Assert.Equal({"A", "C", "B"}, Column(f.dgv, "val1"))
        f.dgv.ClearSelection()
        f.dgv.Rows(0).Cells("val1").Selected = True
        ' Row 0 holds A, and LinkLabel3 moves it down one place, so C and A swap.
        ClickLink(f.LinkLabel3)
        Assert.Equal({"C", "A", "B"}, Column(f.dgv, "val1"))
        ' with no cell selected, a move does nothing; a header click opens and removes nothing
        f.dgv.ClearSelection()
        ClickLink(f.LinkLabel3)
        For Each c In {0, 1, 2}
            ' Row -1 is the header. Clicks on it in all three grids, sent to their handlers
            ' directly, must leave the order unchanged and must not throw.
            CallPrivate(f, "dgv_CellClick", f.dgv, New DataGridViewCellEventArgs(c, -1))
        Next
        CallPrivate(f, "dgv1_CellClick", f.dgv1, New DataGridViewCellEventArgs(0, -1))
        CallPrivate(f, "dgvrr_CellClick", f.dgvrr, New DataGridViewCellEventArgs(0, -1))
        Assert.Equal({"C", "A", "B"}, Column(f.dgv, "val1"))
        f.dgv.ClearSelection()
        f.dgv.Rows(1).Cells("val1").Selected = True
        ' LinkLabel8 copies the selected row's val1. Trim allows for whitespace around the copied
        ' text.
        ClickLink(f.LinkLabel8)
        Assert.Equal("A", Clipboard.GetText().Trim())
    End Sub

    <Fact>
    Public Sub SuggestionsAndReferenceRangesAreSavedForATestCode()
        Dim f = NewTest()
        ' LinkLabel4 opens the suggestion box.
        ClickLink(f.LinkLabel4)
        Assert.True(f.GroupBox3.Visible)
        ' both boxes stand in front of the grid and the other group boxes
        Assert.Equal({0, 1}, {f.Controls.GetChildIndex(f.GroupBox3), f.Controls.GetChildIndex(f.GroupBox4)})
        ' The code is chosen by value, and the box lists the codes of the saved details.
        f.cmbtcode.SelectedValue = "WBC"
        f.txtsuggestion.Text = "Repeat after a week"
        f.txtsc.Text = "R"
        ' This adds the suggestion to the box's list, and Button2 then writes that list to the
        ' database.
        f.btnadd_billing.PerformClick()
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.Button2.PerformClick()))
        ' A click on column 0 of row 1, the WBC row, opens the range box for that row.
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(0, 1))
        Assert.True(f.GroupBox4.Visible)
        f.txtrr.Text = "4000 - 11000"
        f.txthi.Text = "11000"
        f.txtlow.Text = "4000"
        ' Button1 adds the range to dgvrr, and Button3 saves it.
        f.Button1.PerformClick()
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.Button3.PerformClick()))
        ' The grid is cleared first, so the row found by the next assertion can only come from the
        ' database reload that the column 2 click starts.
        f.dgv1.Rows.Clear()
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(2, 1))
        Assert.Equal({"Repeat after a week"}, Column(f.dgv1, "test"))
        ' The same applies to ranges: the grid is cleared, then a column 0 click reloads them from
        ' the database.
        f.dgvrr.Rows.Clear()
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(0, 1))
        Assert.Equal({"4000 - 11000"}, Column(f.dgvrr, "rrname"))
        Assert.Equal({"11000"}, Column(f.dgvrr, "hi"))
    End Sub

    ' Tests made in another order than their products: each product opens with its own test.
    <Fact>
    Public Sub ProductsOpenFromTheListWithTheirOwnTestsAndSaveOnlyThemselves()
        ' This product has no test. Its type, hsn, gst and opbalance are set so a later check can
        ' show a price update keeps them.
        Sql("insert into tblproduct (productname,unit,price,type,hsn,gst,opbalance) values ('Sample Tube','Piece',20,'Haematology','9018',12,40)")
        Dim cbc = Sql("insert into tblproduct (productname,unit,price) values ('CBC','Test',250) select scope_identity()")
        Dim sugar = Sql("insert into tblproduct (productname,unit,price) values ('Sugar','Test',90) select scope_identity()")
        ' The tests are saved in the opposite order to their products, so test ids and product ids
        ' do not line up.
        SavedTest(sugar, "Sugar", "Glucose")
        SavedTest(cbc, "CBC", "Haemoglobin")
        TestEntry()
        Dim f = Open("Sample Tube")
        ' A product without a test loads with an empty test id.
        Assert.Equal(("Sample Tube", ""), (f.txtname.Text, f.txtid.Text))
        ' Each tuple holds a product, the detail its test must show, and the new price typed for
        ' it.
        For Each p In {("Sugar", "Glucose", "95"), ("CBC", "Haemoglobin", "260")}
            Open(p.Item1)
            Assert.Equal(p.Item1, f.txtname.Text)
            Assert.Equal({p.Item2}, Column(f.dgv, "val1"))
            f.txtprice.Text = p.Item3
            ' Button4 updates the product that is currently open.
            Assert.Equal({"Data Updated Successfully"}, Ui.Run(Sub() f.Button4.PerformClick()))
        Next
        ' The product with no test keeps its price of 20, so each update touched only the product
        ' that was open.
        Assert.Equal(20.0, Sql("select price from tblproduct where productname='Sample Tube'"))
        Assert.Equal(95.0, Sql("select price from tblproduct where productid=@id", "@id", sugar))
        Assert.Equal(260.0, Sql("select price from tblproduct where productid=@id", "@id", cbc))
        ' a price change leaves the rest of a product as it was
        Open("Sample Tube")
        f.txtprice.Text = "25"
        Assert.Equal({"Data Updated Successfully"}, Ui.Run(Sub() f.Button4.PerformClick()))
        ' The four columns the form was not asked to change keep the values inserted at the start
        ' of the test.
        Assert.Equal(("Haematology", "9018", 12.0, 40.0), (CStr(Sql("select type from tblproduct where productname='Sample Tube'")), CStr(Sql("select hsn from tblproduct where productname='Sample Tube'")), CDbl(Sql("select gst from tblproduct where productname='Sample Tube'")), CDbl(Sql("select opbalance from tblproduct where productname='Sample Tube'"))))
        ' a product without a test, opened after CBC, shows no test
        Open("CBC")
        Open("Sample Tube")
        ' The test id must be empty and the grid must have no rows, which shows that the details
        ' of the CBC product opened before do not stay on screen.
        Assert.Equal(("", 0), (f.txtid.Text, f.dgv.Rows.Count))
    End Sub

    ' A row's Suggestion cell opens that row's code; its suggestions are saved under it alone.
    <Fact>
    Public Sub SuggestionCellSavesUnderItsRowsCode()
        Dim f = NewTest()
        ' A suggestion for HB is stored directly under the same test. It must keep its code when
        ' suggestions are saved for WBC.
        Sql("insert into tblsuggestions (suname,proid,susc,testid,abnormal) values ('Iron rich diet','HB','S',@t,'0')", "@t", f.txtid.Text)
        ' Column 2 of row 1 is the Suggestion cell of the WBC row.
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(2, 1))
        Assert.True(f.GroupBox3.Visible)
        Assert.Equal("WBC", f.cmbtcode.SelectedValue)
        f.txtsuggestion.Text = "Repeat after a week"
        f.btnadd_billing.PerformClick()
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.Button2.PerformClick()))
        ' The new suggestion is stored under the code of the clicked row, while the HB suggestion
        ' keeps its own code.
        Assert.Equal("WBC", Sql("select proid from tblsuggestions where suname='Repeat after a week'"))
        Assert.Equal("HB", Sql("select proid from tblsuggestions where suname='Iron rich diet'"))
    End Sub

    <Fact>
    Public Sub ProductListOpensAProductForEditing()
        Dim f = TestEntry()
        f.txtname.Text = "Lipid Profile"
        f.txtprice.Text = "600"
        f.cmbunit.Text = "Test"
        ' Save Product after the test's Save still inserts the product
        f.cmbtype.SelectedIndex = 0
        AddDetail(f, "HDL", "HDL")
        ' The test is saved before the product exists.
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.btnsave.PerformClick()))
        ' The product is still inserted, as the insert message shows, not updated.
        Assert.Equal({"Data Saved Successfully"}, Ui.Run(Sub() f.Button4.PerformClick()))
        ' The form is cleared after the insert.
        Assert.Equal("", f.txtname.Text)
        Ui.Run(Sub() Forms.MDIParent1.TestListToolStripMenuItem.PerformClick())
        Dim list = Forms.frmProductMaster
        Assert.Equal({"Lipid Profile"}, Column(list.dgv, "productname"))
        ' Row 0 is the only product in the list.
        Ui.Run(Sub() Raise(list.dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0)))
        Assert.Same(f, Forms.frmProductEntry)
        Assert.Equal("Lipid Profile", f.txtname.Text)
        Assert.Equal("600", f.txtprice.Text)
        ' A product loaded from the list switches the test's save button to Update.
        Assert.Equal("Update", f.btnsave.Text)
    End Sub
End Class
