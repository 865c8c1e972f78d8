''' <summary>
''' The background of the main window after login: the firm's details and the shortcut buttons
''' that the user's rights enable, each opening the form that its menu opens.
''' </summary>
Public Class frmBG
    Private Sub frmBG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIParent1
    End Sub

    Private Sub F1_Click(sender As Object, e As EventArgs) Handles F1.Click
        MDIParent1.ShowChild(frmSalesInvoiceEntry)
    End Sub

    Private Sub F4_Click(sender As Object, e As EventArgs) Handles F4.Click
        MDIParent1.ShowChild(agentrefreport)
    End Sub

    Private Sub f7_Click(sender As Object, e As EventArgs) Handles f7.Click
        MDIParent1.ShowChild(frmProductEntry)
    End Sub

    Private Sub f9_Click(sender As Object, e As EventArgs) Handles f9.Click
        MDIParent1.ShowChild(frmProductMaster)
    End Sub

    Private Sub f10_Click(sender As Object, e As EventArgs) Handles f10.Click
        docmaster.Show()
    End Sub

    Private Sub f8_Click(sender As Object, e As EventArgs) Handles f8.Click
        MDIParent1.ShowChild(agentratemaster)
    End Sub
End Class
