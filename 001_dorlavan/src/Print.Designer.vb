<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.crv = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.txtactivereport = New System.Windows.Forms.TextBox()
        Me.txtbillingid = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'crv
        '
        Me.crv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crv.Name = "crv"
        '
        'txtactivereport, txtbillingid, TextBox1: what the callers hand on, kept hidden
        '
        Me.txtactivereport.Name = "txtactivereport"
        Me.txtactivereport.Visible = False
        Me.txtbillingid.Name = "txtbillingid"
        Me.txtbillingid.Visible = False
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Visible = False
        '
        'Print
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.crv)
        Me.Controls.Add(Me.txtactivereport)
        Me.Controls.Add(Me.txtbillingid)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "Print"
        Me.Text = "Print"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents crv As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents txtactivereport As System.Windows.Forms.TextBox
    Friend WithEvents txtbillingid As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
