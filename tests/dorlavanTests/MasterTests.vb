Imports System.Reflection
Imports dorlavan

' Test entry (frmProductEntry) and the product list, from the Master menu.
Public Class MasterTests
    Implements IDisposable

    Public Sub New()
        For Each t In {"tbltestheader", "tbltestdetails", "tblcategory", "tblsuggestions", "tblrefrange", "tblproduct"}
            Sql("delete from " & t)
        Next
        Sql("insert into tblcategory (catname) values ('Haematology')")
    End Sub

    ' Starts the program and opens test entry from the Master menu.
    Private Function TestEntry() As frmProductEntry
        StartProgram()
        Ui.Run(Sub() Forms.MDIParent1.TestEntryToolStripMenuItem.PerformClick())
        Return Forms.frmProductEntry
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Sub AddDetail(f As frmProductEntry, test As String, code As String)
        f.txtval1.Text = test
        f.txtval6.Text = "1"
        f.txtval7.Text = "9"
        f.txttestcode.Text = code
        f.btnadd.PerformClick()
    End Sub

    ' A new test with two detail rows, saved from the Master menu's test entry.
    Private Function NewTest() As frmProductEntry
        Dim f = TestEntry()
        f.txtname.Text = "CBC"
        f.cmbtype.SelectedIndex = 0
        f.txtprice.Text = "250"
        f.txtheading.Text = "Complete Blood Count"
        f.dgv.Rows.Clear()
        AddDetail(f, "Haemoglobin", "HB")
        AddDetail(f, "WBC", "WBC")
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.btnsave.PerformClick()))
        Return f
    End Function

    <Fact>
    Public Sub SavedTestLoadsAgainAndAnEditReplacesItsDetails()
        Dim f = NewTest()
        Dim id = f.txtid.Text
        Assert.Equal(id, Sql("select testid from tbltestheader where productname='CBC'").ToString())
        Assert.Equal("Complete Blood Count", Sql("select heading from tbltestheader where testid=@id", "@id", id))
        Dim catid = Sql("select catid from tblcategory")
        Assert.Equal(catid.ToString(), Sql("select type from tbltestheader where testid=@id", "@id", id))
        ClickLink(f.LinkLabel1)
        Assert.Equal("", f.txtname.Text)
        f.PP_Filldetails_TEST(id)
        Assert.Equal("CBC", f.txtname.Text)
        Assert.Equal("Haematology", f.cmbtype.Text)
        Assert.Equal({"Haemoglobin", "WBC"}, Column(f.dgv, "val1"))
        Assert.Equal({"HB", "WBC"}, Column(f.dgv, "testcode"))
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.btnsave.PerformClick()))
        Assert.Equal(1, CInt(Sql("select count(*) from tbltestheader")))
        Assert.Equal("WBC", Sql("select val1 from tbltestdetails where hid=@id", "@id", id))
        Assert.Equal(1, CInt(Sql("select count(*) from tbltestdetails")))
    End Sub

    <Fact>
    Public Sub ProductWithABlankOrDuplicateNameIsRefused()
        Sql("insert into tblproduct (productname,price) values ('ESR',80)")
        Dim f = TestEntry()
        f.txtprice.Text = "100"
        f.cmbunit.Text = "Test"
        Assert.Equal({"Chould Not Save ,Pls Check The Colored Values"}, Ui.Run(Sub() f.Button4.PerformClick()))
        Assert.Equal(Color.LightPink, f.txtname.BackColor)
        f.txtname.Text = "ESR"
        Assert.Equal({"Product Already Exists."}, Ui.Run(Sub() f.Button4.PerformClick()))
        Assert.Equal(1, CInt(Sql("select count(*) from tblproduct")))
    End Sub

    <Fact>
    Public Sub RowsMoveUpAndDownAndCopy()
        Dim f = TestEntry()
        f.dgv.Rows.Clear()
        AddDetail(f, "A", "1")
        AddDetail(f, "B", "2")
        AddDetail(f, "C", "3")
        f.dgv.ClearSelection()
        f.dgv.Rows(2).Cells("val1").Selected = True
        ClickLink(f.LinkLabel2)
        Assert.Equal({"A", "C", "B"}, Column(f.dgv, "val1"))
        f.dgv.ClearSelection()
        f.dgv.Rows(0).Cells("val1").Selected = True
        Try
            ClickLink(f.LinkLabel3)
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is NullReferenceException
            ' Mono's DataGridView keeps FirstDisplayedCell Nothing, so the handler's last line,
            ' after the row has moved, fails there.
        End Try
        Assert.Equal({"C", "A", "B"}, Column(f.dgv, "val1"))
        f.dgv.ClearSelection()
        f.dgv.Rows(1).Cells("val1").Selected = True
        ClickLink(f.LinkLabel8)
        Assert.Equal("A", Clipboard.GetText().Trim())
    End Sub

    <Fact>
    Public Sub SuggestionsAndReferenceRangesAreSavedForATestCode()
        Dim f = NewTest()
        ClickLink(f.LinkLabel4)
        Assert.True(f.GroupBox3.Visible)
        f.cmbtcode.SelectedValue = "WBC"
        f.txtsuggestion.Text = "Repeat after a week"
        f.txtsc.Text = "R"
        f.btnadd_billing.PerformClick()
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.Button2.PerformClick()))
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(0, 1))
        Assert.True(f.GroupBox4.Visible)
        f.txtrr.Text = "4000 - 11000"
        f.txthi.Text = "11000"
        f.txtlow.Text = "4000"
        f.Button1.PerformClick()
        Assert.Equal({"Data Saved..,"}, Ui.Run(Sub() f.Button3.PerformClick()))
        f.dgv1.Rows.Clear()
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(2, 1))
        Assert.Equal({"Repeat after a week"}, Column(f.dgv1, "test"))
        f.dgvrr.Rows.Clear()
        Raise(f.dgv, "OnCellClick", New DataGridViewCellEventArgs(0, 1))
        Assert.Equal({"4000 - 11000"}, Column(f.dgvrr, "rrname"))
        Assert.Equal({"11000"}, Column(f.dgvrr, "hi"))
    End Sub

    <Fact>
    Public Sub ProductListOpensAProductForEditing()
        Dim f = TestEntry()
        f.txtname.Text = "Lipid Profile"
        f.txtprice.Text = "600"
        f.cmbunit.Text = "Test"
        Assert.Equal({"Data Saved Successfully"}, Ui.Run(Sub() f.Button4.PerformClick()))
        Assert.Equal("", f.txtname.Text)
        Ui.Run(Sub() Forms.MDIParent1.TestListToolStripMenuItem.PerformClick())
        Dim list = Forms.frmProductMaster
        Assert.Equal({"Lipid Profile"}, Column(list.dgv, "productname"))
        Ui.Run(Sub() Raise(list.dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0)))
        Assert.Same(f, Forms.frmProductEntry)
        Assert.Equal("Lipid Profile", f.txtname.Text)
        Assert.Equal("600", f.txtprice.Text)
        Assert.Equal("Update", f.btnsave.Text)
    End Sub
End Class
