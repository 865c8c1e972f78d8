Imports CrystalDecisions.CrystalReports.Engine
Imports dorlavan

' The reports: associate referral details, the invoice and the test report, as the viewer shows them.
Public Class ReportTests
    Implements IDisposable
    ''' <summary>
    ''' This is the id of the CBC line on the first invoice. It serves as the billing id of the test
    ''' report.
    ''' </summary>
    Private ReadOnly cbcLine As Object
    ''' <summary>
    ''' This is the header id of the first invoice, whose two lines make up its total of 2000.
    ''' </summary>
    Private ReadOnly invoice As Object
    ''' <summary>
    ''' This is the id of the second associate, the only one with an invoice of its own, which is
    ''' invoice 2.
    ''' </summary>
    Private ReadOnly apollo As Object
    ''' <summary>
    ''' This is the header id of invoice 2, which gets a package line in the invoice test.
    ''' </summary>
    Private ReadOnly packaged As Object

    ''' <summary>
    ''' The constructor clears every table the reports read. It then builds one firm, user, doctor
    ''' and client, two associates, and three invoices that all share that client, user and doctor.
    ''' </summary>
    Public Sub New()
        For Each t In {"tblfirm", "tbluser", "tbldoctor", "tblagent", "tblclient", "tblSalesInvoiceHeader", "tblSalesInvoiceDetails", "tblreportheader", "tblreportdetails"}
            Sql("delete from " & t)
        Next
        Sql("insert into tblfirm (User_Name) values ('City Lab')")
        Dim user = Sql("insert into tbluser (userid) values ('desk') select scope_identity()")
        Dim doctor = Sql("insert into tbldoctor (docname,f1) values ('Dr. Rao',10) select scope_identity()")
        Dim walkin = Sql("insert into tblagent (agname) values ('Walk-in') select scope_identity()")
        apollo = Sql("insert into tblagent (agname) values ('Apollo') select scope_identity()")
        Dim client = Sql("insert into tblclient (clientname,age,sex) values ('Ravi Kumar','30','Male') select scope_identity()")
        ' This inserts an invoice header whose subtotal and total both equal total, and returns
        ' the new header id.
        Dim add = Function(no As String, day As Date, agent As Object, total As Integer) Sql("insert into tblSalesInvoiceHeader (invno,clientid,edate,subtotal,total,userid,hosgroup,refby) values (@n,@c,@d,@t,@t,@u,@a,@r) select scope_identity()",
                                                                                             "@n", no, "@c", client, "@d", day, "@t", total, "@u", user, "@a", agent, "@r", doctor)
        ' Invoice 1 is at the start of the first test's range, and its total matches its two
        ' lines, 1200 + 800.
        invoice = add("1", New Date(2026, 12, 1, 9, 30, 0), walkin, 2000)
        ' Invoice 2 falls late in the evening on the last day of the first test's range, so it is
        ' listed only if the end bound covers that whole day.
        packaged = add("2", New Date(2026, 12, 10, 18, 0, 0), apollo, 500)
        ' Invoice 3 falls one day before invoice 1. That puts it outside the first test's range
        ' but inside the range of the month-first test.
        add("3", New Date(2026, 11, 30, 12, 0, 0), walkin, 700)
        cbcLine = Sql("insert into tblSalesInvoiceDetails (headerid,productname,price,amount) values (@h,'CBC',1200,1200) select scope_identity()", "@h", invoice)
        Sql("insert into tblSalesInvoiceDetails (headerid,productname,price,amount) values (@h,'LFT',800,800)", "@h", invoice)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' The print window must be visible. CType fails the test if the viewer's source is not a
    ''' ReportDocument.
    ''' </summary>
    Private Shared Function Shown() As ReportDocument
        Assert.True(Forms.Print.Visible)
        Return CType(Forms.Print.crv.ReportSource, ReportDocument)
    End Function

    ''' <summary>
    ''' This opens the referral report form from the menu and sets both date pickers. It ticks
    ''' CheckBox1 and sets the associate only when one is given, then returns the texts that
    ''' Button1's click produces.
    ''' </summary>
    Private Shared Function Report(from As Date, upto As Date, Optional agent As Object = Nothing) As List(Of String)
        StartProgram()
        Ui.Run(Sub() Forms.MDIParent1.DocrefToolStripMenuItem.PerformClick())
        Dim f = Forms.agentrefreport
        f.dtp1.Value = from
        f.dtp2.Value = upto
        f.CheckBox1.Checked = agent IsNot Nothing
        If agent IsNot Nothing Then f.cmbagent.SelectedValue = agent
        Return Ui.Run(Sub() f.Button1.PerformClick())
    End Function

    <Fact>
    Public Sub ReferralDetailsListInvoicesFromTheFirstToTheLastDay()
        ' No text means the report was shown without a message.
        Assert.Empty(Report(New Date(2026, 12, 1), New Date(2026, 12, 10)))
        Dim rpt = Shown()
        Assert.IsType(Of agentrefdetails)(rpt)
        ' Invoices 1 and 2 fall in the range, in that order, and invoice 3 is left out.
        Assert.Equal({"1", "2"}, rpt.Rows.Rows.Cast(Of DataRow).Select(Function(r) r("Invoice No").ToString()).ToArray())
        Dim first = rpt.Rows.Rows(0)
        ' The invoice's test names are joined with "; " and a leading space.
        Assert.Equal(" CBC; LFT", first("Test Name"))
        ' This is the expected referral amount for invoice 1, whose total is 2000.
        Assert.Equal(200.0, CDbl(first("refamt")))
        Assert.Equal(("Ravi Kumar", "Walk-in", "desk"), (first("Patient Name").ToString(), first("agname").ToString(), first("Userid").ToString()))
        ' The range is passed to the report as day-month-year text.
        Assert.Equal(("01-12-2026", "10-12-2026"), (rpt.Parameters("sdt").ToString(), rpt.Parameters("edt").ToString()))
    End Sub

    <Fact>
    Public Sub ReferralDetailsOfOneAssociateOrNone()
        ' Over the whole range, only invoice 2 belongs to this associate.
        Assert.Empty(Report(New Date(2026, 11, 1), New Date(2026, 12, 31), apollo))
        Assert.Equal({"2"}, Shown().Rows.Rows.Cast(Of DataRow).Select(Function(r) r("Invoice No").ToString()).ToArray())
        CloseAll()
        ' No invoice falls between these two days, so no report is shown, only the message.
        Assert.Equal({"No Data Found."}, Report(New Date(2026, 12, 2), New Date(2026, 12, 9)))
        ' the box ticked with no associate picked matches no invoice
        CloseAll()
        Report(New Date(2026, 11, 1), New Date(2026, 12, 31))
        ' The report form is still open from the call above, so the box and the selection are
        ' changed there directly.
        Forms.agentrefreport.CheckBox1.Checked = True
        Forms.agentrefreport.cmbagent.SelectedIndex = -1
        Assert.Equal({"No Data Found."}, Ui.Run(Sub() Forms.agentrefreport.Button1.PerformClick()))
    End Sub

    ' On a machine whose dates are month first, the picked days still bound the report.
    <Fact>
    Public Sub ReferralDetailsOnAMonthFirstMachine()
        ' The culture is saved here and restored in Finally, so the tests that follow run with the
        ' original culture.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Assert.Empty(Report(New Date(2026, 11, 30), New Date(2026, 12, 1)))
            ' These two days cover invoices 3 and 1. Invoice 3 comes first in the rows.
            Assert.Equal({"1", "3"}, Shown().Rows.Rows.Cast(Of DataRow).Select(Function(r) r("Invoice No").ToString()).ToArray())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ' Another invoice holds a package line, stored as Billing stores it, with no test category
    ' (description ''): each invoice prints its own lines.
    <Fact>
    Public Sub InvoicePrintShowsItsTestsAndTotals()
        ' The package line has productid 0 and an empty description.
        Sql("insert into tblSalesInvoiceDetails (headerid,productid,productname,description,price,amount) values (@h,0,'HEALTH CHECK',@d,500,500)", "@h", packaged, "@d", "")
        StartProgram()
        ' The details are filled before the window is shown. The second fill below runs while the
        ' window is already visible.
        Forms.Print.PP_filldetails_Invoice(packaged.ToString())
        Ui.Run(Sub() Forms.Print.Show())
        Assert.Equal({"HEALTH CHECK"}, Shown().Rows.Rows.Cast(Of DataRow).Select(Function(r) r("productname").ToString()).ToArray())
        Forms.Print.PP_filldetails_Invoice(invoice.ToString())
        Dim rows = Shown().Rows.Rows.Cast(Of DataRow).ToList()
        ' After refilling for invoice 1, only that invoice's lines are left.
        Assert.Equal({"CBC", "LFT"}, rows.Select(Function(r) r("productname").ToString()).ToArray())
        Assert.Equal(("Ravi Kumar", "1", 2000D, "Dr. Rao", "City Lab"), (rows(0)("clientname").ToString(), rows(0)("invno1").ToString(), CDec(rows(0)("total")), rows(0)("docname").ToString(), rows(0)("User_Name").ToString()))
    End Sub

    <Fact>
    Public Sub TestReportShowsTheEnteredResultsOfTheBillingIds()
        ' The report header is tied to the CBC line through billingid. The invoice's client is
        ' reached from that line.
        Dim reid = Sql("insert into tblreportheader (heading,billingid,repdate,repno,newpage) values ('HAEMATOLOGY',@b,@d,1,'0') select scope_identity()", "@b", cbcLine, "@d", Date.Today)
        Sql("insert into tblreportdetails (reid,val1,val2,min,max) values (@r,'Haemoglobin','13.5','12','16')", "@r", reid)
        ' a qualitative row: no range, stored as '' by result entry
        Sql("insert into tblreportdetails (reid,val1,val2,min,max) values (@r,'Malaria Parasite','Not Seen','','')", "@r", reid)
        StartProgram()
        ' txtactivereport chooses which report is built, and that choice is passed as the report
        ' parameter.
        Forms.Print.txtactivereport.Text = "cbc_dc"
        ' The billing ids are a comma-separated list.
        Forms.Print.txtbillingid.Text = cbcLine.ToString() & ",0"
        Ui.Run(Sub() Forms.Print.Show())
        Dim rpt = Shown()
        Assert.Equal({"Haemoglobin", "Malaria Parasite"}, rpt.Rows.Rows.Cast(Of DataRow).Select(Function(r) r("val1").ToString()).ToArray())
        ' The qualitative row keeps its empty min, not a zero.
        Assert.Equal({"12", ""}, rpt.Rows.Rows.Cast(Of DataRow).Select(Function(r) r("min").ToString()).ToArray())
        Assert.Equal(("13.5", "HAEMATOLOGY", "Ravi Kumar"), (rpt.Rows.Rows(0)("val2").ToString(), rpt.Rows.Rows(0)("heading").ToString(), rpt.Rows.Rows(0)("clientname").ToString()))
        Assert.Equal("cbc_dc", rpt.Parameters("report"))
    End Sub
End Class
