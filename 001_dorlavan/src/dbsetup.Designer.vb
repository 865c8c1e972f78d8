<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dbsetup
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtserver = New System.Windows.Forms.TextBox()
        Me.txtdatabase = New System.Windows.Forms.TextBox()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Server"
        Me.txtserver.Location = New System.Drawing.Point(100, 12)
        Me.txtserver.Size = New System.Drawing.Size(220, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Text = "Database"
        Me.txtdatabase.Location = New System.Drawing.Point(100, 42)
        Me.txtdatabase.Size = New System.Drawing.Size(220, 20)
        Me.btnsave.Location = New System.Drawing.Point(245, 75)
        Me.btnsave.Size = New System.Drawing.Size(75, 26)
        Me.btnsave.Text = "Save"
        Me.ClientSize = New System.Drawing.Size(340, 115)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.txtserver, Me.txtdatabase, Me.btnsave})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "dbsetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Database Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtserver As System.Windows.Forms.TextBox
    Friend WithEvents txtdatabase As System.Windows.Forms.TextBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
End Class
