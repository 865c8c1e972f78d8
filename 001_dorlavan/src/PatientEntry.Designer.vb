<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PatientEntry
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtfather = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtmobile = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtaddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtsex = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtage = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtdmy = New System.Windows.Forms.TextBox()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Name"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(130, 15)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(250, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Father/Husband"
        '
        'txtfather
        '
        Me.txtfather.Location = New System.Drawing.Point(130, 45)
        Me.txtfather.Name = "txtfather"
        Me.txtfather.Size = New System.Drawing.Size(250, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Mobile"
        '
        'txtmobile
        '
        Me.txtmobile.Location = New System.Drawing.Point(130, 75)
        Me.txtmobile.Name = "txtmobile"
        Me.txtmobile.Size = New System.Drawing.Size(250, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Address"
        '
        'txtaddress
        '
        Me.txtaddress.Location = New System.Drawing.Point(130, 105)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Size = New System.Drawing.Size(250, 20)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Text = "Sex"
        '
        'txtsex
        '
        Me.txtsex.Location = New System.Drawing.Point(130, 135)
        Me.txtsex.Name = "txtsex"
        Me.txtsex.Size = New System.Drawing.Size(250, 20)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Text = "Age"
        '
        'txtage
        '
        Me.txtage.Location = New System.Drawing.Point(130, 165)
        Me.txtage.Name = "txtage"
        Me.txtage.Size = New System.Drawing.Size(250, 20)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Text = "Y/M/D"
        '
        'txtdmy
        '
        Me.txtdmy.Location = New System.Drawing.Point(130, 195)
        Me.txtdmy.Name = "txtdmy"
        Me.txtdmy.Size = New System.Drawing.Size(250, 20)
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(210, 230)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(80, 26)
        Me.btnsave.Text = "Save"
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(300, 230)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(80, 26)
        Me.btnclose.Text = "Close"
        '
        'PatientEntry
        '
        Me.ClientSize = New System.Drawing.Size(400, 270)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.txtdmy)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtage)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtsex)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtaddress)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtmobile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtfather)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.Label1)
        Me.Text = "Patient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "PatientEntry"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtfather As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtmobile As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtaddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtsex As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtage As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtdmy As System.Windows.Forms.TextBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
End Class
