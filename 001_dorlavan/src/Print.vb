Imports System.Data.SqlClient

''' <summary>
''' The report window. PP_filldetails_Invoice shows an invoice; rpttest shows the test reports of
''' one or more billing ids (a comma list, as the print buttons pass it). A report named in
''' txtactivereport ("widal", "cbc_dc") is shown for txtbillingid when the window opens.
''' </summary>
Public Class Print
    Private Sub Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIParent1
        If txtactivereport.Text <> "" Then rpttest(txtbillingid.Text)
    End Sub

    ''' <summary>
    ''' The invoice's header and detail rows, with its patient, doctor, associate and firm.
    ''' </summary>
    Public Sub PP_filldetails_Invoice(ByVal id As String)
        Dim ds As New DataSet1
        Dim ta As New DataSet1TableAdapters.invoiceTableAdapter
        ta.Connection = con
        ta.Fill(ds.invoice)
        Dim rows = ds.invoice.Select("headerid = " & Val(id))
        Dim rpt As New Report
        rpt.SetDataSource(If(rows.Length = 0, ds.invoice.Clone(), rows.CopyToDataTable()))
        crv.ReportSource = rpt
    End Sub

    ''' <summary>
    ''' The entered results of the billing ids, in the columns of reportds.
    ''' </summary>
    Public Sub rpttest(ByVal billingid As String)
        Dim ds As New reportds
        Dim da As New SqlDataAdapter
        Dim ids = billingid.Split(","c).Where(Function(x) x.Trim() <> "").ToList()
        Dim names = Enumerable.Range(0, ids.Count).Select(Function(i) "@b" & i).ToList()
        Dim str As String = "select b.id,a.invno,a.edate,a.remarks,b.description,c.clientname,c.adress,c.mobile,c.sex,c.age,c.dmy,e.docname,e.hospital,g.agid,g.agname,c.title,c.father,c.upid," &
            "d.reid,d.heading,d.repdate,d.billingid,d.method,d.repno,d.comment,d.newpage,f.redid,f.val1,f.val2,f.val3,f.val4,f.val5,nullif(f.min,'') as min,nullif(f.max,'') as max,f.bold,f.indv_method,k.catname," &
            "h.User_Name,h.User_Address,h.User_Scheme,h.User_User,h.User_Pass,h.User_Status,h.User_GSTIN " &
            "from tblreportheader d inner join tblreportdetails f on d.reid=f.reid inner join tblSalesInvoiceDetails b on d.billingid=b.id " &
            "inner join tblSalesInvoiceHeader a on a.id=b.headerid inner join tblclient c on a.clientid=c.clientid " &
            "left join tbldoctor e on a.refby=e.docid left join tblagent g on a.hosgroup=g.agid left join tbltestheader t on b.productid=t.testid " &
            "left join tblcategory k on t.type=k.catid left join tblfirm h on 1=1 " &
            "where b.id in (" & If(ids.Count = 0, "null", String.Join(",", names)) & ") order by d.reid, f.redid"
        da.SelectCommand = New SqlCommand(str, con)
        For i = 0 To ids.Count - 1
            da.SelectCommand.Parameters.AddWithValue(names(i), ids(i).Trim())
        Next
        da.Fill(ds.DataTable1)
        Dim rpt As New Report
        rpt.SetDataSource(ds.DataTable1)
        rpt.SetParameterValue("report", txtactivereport.Text)
        crv.ReportSource = rpt
    End Sub
End Class
