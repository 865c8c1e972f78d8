<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBG
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtlastverify = New System.Windows.Forms.TextBox()
        Me.lbllabname = New System.Windows.Forms.Label()
        Me.lbladdress = New System.Windows.Forms.Label()
        Me.lblregno = New System.Windows.Forms.Label()
        Me.lblemail = New System.Windows.Forms.Label()
        Me.lblemailpswd = New System.Windows.Forms.Label()
        Me.lblleft = New System.Windows.Forms.Label()
        Me.lblright = New System.Windows.Forms.Label()
        Me.lblfooter = New System.Windows.Forms.Label()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.lblvalidity = New System.Windows.Forms.Label()
        Me.lblmacid = New System.Windows.Forms.Label()
        Me.lblnextvmacid = New System.Windows.Forms.Label()
        Me.lblwalimit = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.F1 = New System.Windows.Forms.Button()
        Me.F2 = New System.Windows.Forms.Button()
        Me.F3 = New System.Windows.Forms.Button()
        Me.F4 = New System.Windows.Forms.Button()
        Me.f5 = New System.Windows.Forms.Button()
        Me.f6 = New System.Windows.Forms.Button()
        Me.f7 = New System.Windows.Forms.Button()
        Me.f8 = New System.Windows.Forms.Button()
        Me.f9 = New System.Windows.Forms.Button()
        Me.f10 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'GroupBox2: the firm's details
        '
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Size = New System.Drawing.Size(600, 100)
        Me.lbllabname.AutoSize = True
        Me.lbllabname.Location = New System.Drawing.Point(10, 12)
        Me.lbllabname.Font = New System.Drawing.Font("Calibri", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lbllabname.Text = "Lab"
        Me.GroupBox2.Controls.Add(Me.lbllabname)
        Me.lbladdress.AutoSize = True
        Me.lbladdress.Location = New System.Drawing.Point(10, 44)
        Me.lbladdress.Text = "Address"
        Me.GroupBox2.Controls.Add(Me.lbladdress)
        Me.lblregno.AutoSize = True
        Me.lblregno.Location = New System.Drawing.Point(10, 68)
        Me.lblregno.Text = "Reg. No."
        Me.GroupBox2.Controls.Add(Me.lblregno)
        '
        'the licence fields that Login reads into labels, kept hidden; until a key is read
        'they hold an inactive status and dates long past, which Login's checks turn away
        '
        Me.lblstatus.Text = "0"
        Me.lblvalidity.Text = "1900-01-01"
        Me.txtlastverify.Text = "1900-01-01"
        Me.lblemail.Visible = False
        Me.lblemailpswd.Visible = False
        Me.lblleft.Visible = False
        Me.lblright.Visible = False
        Me.lblfooter.Visible = False
        Me.lblstatus.Visible = False
        Me.lblvalidity.Visible = False
        Me.lblmacid.Visible = False
        Me.lblnextvmacid.Visible = False
        Me.lblwalimit.Visible = False
        Me.Label6.Visible = False
        Me.txtlastverify.Visible = False
        '
        'GroupBox1: the shortcut buttons
        '
        Me.GroupBox1.Location = New System.Drawing.Point(12, 120)
        Me.GroupBox1.Size = New System.Drawing.Size(600, 230)
        Me.F1.Name = "F1"
        Me.F1.Location = New System.Drawing.Point(10, 20)
        Me.F1.Size = New System.Drawing.Size(280, 34)
        Me.F1.Text = "F1 New Entry"
        Me.GroupBox1.Controls.Add(Me.F1)
        Me.F2.Name = "F2"
        Me.F2.Location = New System.Drawing.Point(300, 20)
        Me.F2.Size = New System.Drawing.Size(280, 34)
        Me.F2.Text = "F2 View Entry"
        Me.GroupBox1.Controls.Add(Me.F2)
        Me.F3.Name = "F3"
        Me.F3.Location = New System.Drawing.Point(10, 60)
        Me.F3.Size = New System.Drawing.Size(280, 34)
        Me.F3.Text = "F3 Pending Reports"
        Me.GroupBox1.Controls.Add(Me.F3)
        Me.F4.Name = "F4"
        Me.F4.Location = New System.Drawing.Point(300, 60)
        Me.F4.Size = New System.Drawing.Size(280, 34)
        Me.F4.Text = "F4 Doctor Reference"
        Me.GroupBox1.Controls.Add(Me.F4)
        Me.f5.Name = "f5"
        Me.f5.Location = New System.Drawing.Point(10, 100)
        Me.f5.Size = New System.Drawing.Size(280, 34)
        Me.f5.Text = "F5 Cash Book"
        Me.GroupBox1.Controls.Add(Me.f5)
        Me.f6.Name = "f6"
        Me.f6.Location = New System.Drawing.Point(300, 100)
        Me.f6.Size = New System.Drawing.Size(280, 34)
        Me.f6.Text = "F6 Backup"
        Me.GroupBox1.Controls.Add(Me.f6)
        Me.f7.Name = "f7"
        Me.f7.Location = New System.Drawing.Point(10, 140)
        Me.f7.Size = New System.Drawing.Size(280, 34)
        Me.f7.Text = "F7 Test Entry"
        Me.GroupBox1.Controls.Add(Me.f7)
        Me.f8.Name = "f8"
        Me.f8.Location = New System.Drawing.Point(300, 140)
        Me.f8.Size = New System.Drawing.Size(280, 34)
        Me.f8.Text = "F8 Associate Rate"
        Me.GroupBox1.Controls.Add(Me.f8)
        Me.f9.Name = "f9"
        Me.f9.Location = New System.Drawing.Point(10, 180)
        Me.f9.Size = New System.Drawing.Size(280, 34)
        Me.f9.Text = "F9 Test List"
        Me.GroupBox1.Controls.Add(Me.f9)
        Me.f10.Name = "f10"
        Me.f10.Location = New System.Drawing.Point(300, 180)
        Me.f10.Size = New System.Drawing.Size(280, 34)
        Me.f10.Text = "F10 Doctor Master"
        Me.GroupBox1.Controls.Add(Me.f10)
        '
        'frmBG
        '
        Me.ClientSize = New System.Drawing.Size(640, 370)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtlastverify)
        Me.Controls.Add(Me.lblemail)
        Me.Controls.Add(Me.lblemailpswd)
        Me.Controls.Add(Me.lblleft)
        Me.Controls.Add(Me.lblright)
        Me.Controls.Add(Me.lblfooter)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.lblvalidity)
        Me.Controls.Add(Me.lblmacid)
        Me.Controls.Add(Me.lblnextvmacid)
        Me.Controls.Add(Me.lblwalimit)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBG"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtlastverify As System.Windows.Forms.TextBox
    Friend WithEvents lbllabname As System.Windows.Forms.Label
    Friend WithEvents lbladdress As System.Windows.Forms.Label
    Friend WithEvents lblregno As System.Windows.Forms.Label
    Friend WithEvents lblemail As System.Windows.Forms.Label
    Friend WithEvents lblemailpswd As System.Windows.Forms.Label
    Friend WithEvents lblleft As System.Windows.Forms.Label
    Friend WithEvents lblright As System.Windows.Forms.Label
    Friend WithEvents lblfooter As System.Windows.Forms.Label
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents lblvalidity As System.Windows.Forms.Label
    Friend WithEvents lblmacid As System.Windows.Forms.Label
    Friend WithEvents lblnextvmacid As System.Windows.Forms.Label
    Friend WithEvents lblwalimit As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents F1 As System.Windows.Forms.Button
    Friend WithEvents F2 As System.Windows.Forms.Button
    Friend WithEvents F3 As System.Windows.Forms.Button
    Friend WithEvents F4 As System.Windows.Forms.Button
    Friend WithEvents f5 As System.Windows.Forms.Button
    Friend WithEvents f6 As System.Windows.Forms.Button
    Friend WithEvents f7 As System.Windows.Forms.Button
    Friend WithEvents f8 As System.Windows.Forms.Button
    Friend WithEvents f9 As System.Windows.Forms.Button
    Friend WithEvents f10 As System.Windows.Forms.Button
End Class
