<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Master")
        Me.TestEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Test Entry")
        Me.TestListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Test List")
        Me.AgentRateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Associate Rate")
        Me.BillingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Billing")
        Me.NewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("New Entry")
        Me.ReceiptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Receipt")
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Reports")
        Me.CBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Cash Book")
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem("User")
        Me.profileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Profile")
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem("Setting")
        Me.DocrefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Doctor Reference")
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem("Backup")
        Me.whatsappmenu = New System.Windows.Forms.ToolStripMenuItem("WhatsApp")
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestEntryToolStripMenuItem, Me.TestListToolStripMenuItem, Me.AgentRateToolStripMenuItem})
        Me.BillingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEntryToolStripMenuItem, Me.ReceiptToolStripMenuItem})
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasterToolStripMenuItem, Me.BillingToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.CBToolStripMenuItem, Me.ToolStripMenuItem1, Me.profileToolStripMenuItem, Me.ToolStripMenuItem2, Me.DocrefToolStripMenuItem, Me.ToolStripMenuItem3, Me.whatsappmenu})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        Me.whatsappmenu.Visible = False
        '
        'Label1 - Label4: the logged-in user's access list, id, role and level
        '
        Me.Label1.Visible = False
        Me.Label2.Visible = False
        Me.Label3.Visible = False
        Me.Label4.Visible = False
        '
        'MDIParent1
        '
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MDIParent1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgentRateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BillingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents profileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocrefToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents whatsappmenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
