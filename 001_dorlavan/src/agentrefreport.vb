' Builds two invoice reports for a date range, a per-doctor summary and a per-invoice detail
' listing, each optionally narrowed by the associate picked in cmbagent. Each routine assembles
' SQL text, runs it on the shared GlobalValues.con through a SqlDataAdapter, and binds the
' resulting DataTable to a report object that the form keeps as a field. The filled report is then
' shown in the viewer on the Print form.
Imports System.Data.SqlClient
Public Class agentrefreport


    Private Sub agentrefreport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIParent1
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        ' The combo displays agname and holds agid as its value, so SelectedValue is an agid.
        GlobalValues.PP_FillCombo(Me.cmbagent, "SELECT agid,agname FROM tblagent", "agname", "agid")
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs)
        Call PP_filldetails_refsum()
    End Sub

    ''' <summary>
    ''' One report instance lives as long as the form and is reused, and SetDataSource replaces its
    ''' data on each run.
    ''' </summary>
    Private admrefsum As New docref

    ''' <summary>
    ''' Groups invoices by referring doctor and percentage f1, giving a count and sums of amounts
    ''' for each doctor.
    ''' </summary>
    Sub PP_filldetails_refsum()
        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim query As String
        Dim stQuerycond1 As String 'For Doctor and associate where condition
        Dim stQuerycond2 As String 'For Operator
        Dim stQuerycond3 As String 'For Modality
        Dim stQuerycond4 As String 'For Test
        ' The pickers' dates in yyyy-MM-dd format
        Dim fromdate As String = Me.dtp1.Value.ToString("yyyy-MM-dd")
        Dim todate As String = Me.dtp2.Value.ToString("yyyy-MM-dd")

        stQuerycond1 = ""
        stQuerycond2 = ""
        stQuerycond3 = ""
        stQuerycond4 = ""
        If Me.CheckBox1.Checked = True Then
            stQuerycond1 = "and b.docid=@docid"
        End If

        ' Style 105 reads a text edate as dd-mm-yyyy, and the date conversion drops any time part,
        ' so BETWEEN includes both ends: from 2024-03-01 to 2024-03-05 keeps an invoice dated
        ' 05-03-2024.
        query = "select b.docname,b.f1 as per,count(total) as [no],sum(subtotal) as total,sum(othercharges) as outs,sum(discount) as discount,sum(paidamount) as paid " & _
                "from tblSalesInvoiceHeader a,tbldoctor b where a.refby=b.docid and convert(date, a.edate, 105) " & _
                "between '" & fromdate & "' and '" & todate & "' " & stQuerycond1 & stQuerycond2 & stQuerycond3 & stQuerycond4 & _
                " group by b.docname,b.f1 order by docname"

        da.SelectCommand = New SqlCommand(query, GlobalValues.con)
        If Me.CheckBox1.Checked = True Then
            ' The parameter is added under the same checkbox test that inserted its placeholder,
            ' so the two stay in step.
            da.SelectCommand.Parameters.AddWithValue("@docid", Convert.ToString(Me.cmbagent.SelectedValue))
        End If
        da.Fill(dt)
        ' On an empty result only the message appears, and the report and the Print form are left
        ' as they were.
        If dt.Rows.Count <> 0 Then
            admrefsum.SetDataSource(dt)
            ' The report's sdt and edt parameters get the pickers' displayed text, not the
            ' yyyy-MM-dd strings used in the query.
            admrefsum.SetParameterValue("sdt", Me.dtp1.Text)
            admrefsum.SetParameterValue("edt", Me.dtp2.Text)
            Print.crv.ReportSource = admrefsum
            Print.crv.Show()
            Print.Show()
        Else
            MsgBox("No Data Found.")
        End If

    End Sub

    Private refdetail As New agentrefdetails

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Call PP_filldetails_refdetail()
    End Sub

    Sub PP_filldetails_refdetail()
        Dim da As New SqlDataAdapter
        Dim dt As New DataTable
        Dim query As String
        Dim stQuerycond1 As String 'For Doctor and associate where condition
        Dim stQuerycond2 As String 'For Operator
        Dim stQuerycond3 As String 'For Modality
        Dim stQuerycond4 As String 'For Test
        ' Builds yyyy-MM-dd, e.g. 5 March 2024 gives "2024-03-05", which SQL Server reads as a
        ' date the same way under any session date format.
        Dim fromdate As String = Me.dtp1.Value.ToString("yyyy-MM-dd")
        Dim todate As String = Me.dtp2.Value.ToString("yyyy-MM-dd")

        stQuerycond1 = ""
        stQuerycond2 = ""
        stQuerycond3 = ""
        stQuerycond4 = ""
        If Me.CheckBox1.Checked = True Then
            ' cmbagent holds agid values from tblagent, so this filters on the invoice's
            ' hosgroup, not on refby.
            stQuerycond1 = "and e.agid=@agid"
        End If

        ' Gives one row per invoice; the inner joins drop any invoice without a matching client,
        ' doctor, user or associate. FOR XML PATH joins test names as "; A; B", and STUFF removes
        ' the first character, leaving " A; B". refamt is Total/100*f1, so a Total of 1500 and an
        ' f1 of 10 give 150.
        query = "select b.id,b.invno as [Invoice No],b.edate as [Entry Date],a.clientname as [Patient Name],a.Age,a.Sex, " & _
                "STUFF((SELECT '; ' + x.productname FROM tblSalesInvoiceDetails x WHERE b.id=x.headerid FOR XML PATH('')), 1, 1, '') [Test Name]" & _
                ",b.Total,b.Total,b.subtotal,b.othercharges,b.paidamount,b.discount,c.docname,c.f1,(b.Total/100*c.f1) as [refamt],d.Userid,e.agname " & _
                "from tblclient a,tblsalesinvoiceheader b, tbldoctor c, tbluser d,tblagent e where b.hosgroup=e.agid and a.clientid=b.clientid and b.refby=c.docid and b.userid=d.id and convert(date, b.edate, 105) " & _
                "between '" & fromdate & "' and " & _
                "'" & todate & "' " & stQuerycond1 & stQuerycond2 & stQuerycond3 & stQuerycond4 & " order by b.id asc"

        da.SelectCommand = New SqlCommand(query, GlobalValues.con)
        If Me.CheckBox1.Checked = True Then
            ' With the box checked and no associate selected, the filter matches no invoice.
            da.SelectCommand.Parameters.AddWithValue("@agid", Convert.ToString(Me.cmbagent.SelectedValue))
        End If
        ' Fill opens the shared connection if it is closed, and closes it again afterwards.
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            refdetail.SetDataSource(dt)
            refdetail.SetParameterValue("sdt", Me.dtp1.Text)
            refdetail.SetParameterValue("edt", Me.dtp2.Text)
            Print.crv.ReportSource = refdetail
            Print.crv.Show()
            Print.Show()
        Else
            MsgBox("No Data Found.")
        End If

    End Sub



End Class
