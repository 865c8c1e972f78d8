Imports System.Data.SqlClient

''' <summary>
''' The product list. Picking a row opens it in frmProductEntry; frmProductEntry refreshes the
''' list after an update through pp_Filldetails.
''' </summary>
Public Class frmProductMaster
    Private Sub frmProductMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIParent1
        pp_Filldetails()
    End Sub

    Public Sub pp_Filldetails()
        Dim dt As New DataTable
        dgv.DataSource = GetDataTable("select productid,productname,type,unit,price from tblproduct order by productname asc", dt)
        PP_DGVAutoResize_Global(dgv)
    End Sub

    Private Sub dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Each product opens on a cleared test entry, as its New link leaves it.
        MDIParent1.ShowChild(frmProductEntry)
        frmProductEntry.PP_ClearAll()
        frmProductEntry.PP_Filldetails(dgv.Rows(e.RowIndex).Cells("productid").Value.ToString)
    End Sub
End Class
