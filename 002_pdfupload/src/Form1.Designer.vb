<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtnos = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbftpserver = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtoldkey = New System.Windows.Forms.TextBox()
        Me.txtftppassword = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblmacid = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblvalidity = New System.Windows.Forms.Label()
        Me.txtftpid = New System.Windows.Forms.Label()
        Me.txtexportpath = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtfooter = New System.Windows.Forms.TextBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtnos)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(558, 299)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 18)
        Me.Label3.TabIndex = 492
        Me.Label3.Text = "Response Code"
        '
        'txtnos
        '
        Me.txtnos.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnos.Location = New System.Drawing.Point(9, 39)
        Me.txtnos.Multiline = True
        Me.txtnos.Name = "txtnos"
        Me.txtnos.Size = New System.Drawing.Size(538, 250)
        Me.txtnos.TabIndex = 491
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(19, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 15)
        Me.Label1.TabIndex = 396
        Me.Label1.Text = "Activation Key"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.cmbftpserver)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txtoldkey)
        Me.Panel1.Controls.Add(Me.txtftppassword)
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.lblmacid)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lblvalidity)
        Me.Panel1.Controls.Add(Me.txtftpid)
        Me.Panel1.Controls.Add(Me.txtexportpath)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtfooter)
        Me.Panel1.Location = New System.Drawing.Point(13, 81)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(537, 187)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Visible = False
        '
        'cmbftpserver
        '
        Me.cmbftpserver.FormattingEnabled = True
        Me.cmbftpserver.Items.AddRange(New Object() {"ftp.lab.example", "r.lab.example"})
        Me.cmbftpserver.Location = New System.Drawing.Point(257, 141)
        Me.cmbftpserver.Name = "cmbftpserver"
        Me.cmbftpserver.Size = New System.Drawing.Size(121, 26)
        Me.cmbftpserver.TabIndex = 415
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(20, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 18)
        Me.Label18.TabIndex = 414
        Me.Label18.Text = "Key"
        '
        'txtoldkey
        '
        Me.txtoldkey.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtoldkey.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.txtoldkey.Location = New System.Drawing.Point(22, 27)
        Me.txtoldkey.MaxLength = 200
        Me.txtoldkey.Name = "txtoldkey"
        Me.txtoldkey.Size = New System.Drawing.Size(369, 31)
        Me.txtoldkey.TabIndex = 413
        '
        'txtftppassword
        '
        Me.txtftppassword.AutoSize = True
        Me.txtftppassword.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtftppassword.Location = New System.Drawing.Point(348, 164)
        Me.txtftppassword.Name = "txtftppassword"
        Me.txtftppassword.Size = New System.Drawing.Size(43, 15)
        Me.txtftppassword.TabIndex = 411
        Me.txtftppassword.Text = "Label1"
        Me.txtftppassword.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(516, 4)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(16, 18)
        Me.LinkLabel3.TabIndex = 400
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "X"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(397, 30)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 26)
        Me.Button2.TabIndex = 412
        Me.Button2.Text = "Activate"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'lblmacid
        '
        Me.lblmacid.AutoSize = True
        Me.lblmacid.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmacid.Location = New System.Drawing.Point(348, 134)
        Me.lblmacid.Name = "lblmacid"
        Me.lblmacid.Size = New System.Drawing.Size(43, 15)
        Me.lblmacid.TabIndex = 6
        Me.lblmacid.Text = "Label1"
        Me.lblmacid.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(384, 141)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 27)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblvalidity
        '
        Me.lblvalidity.AutoSize = True
        Me.lblvalidity.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalidity.Location = New System.Drawing.Point(348, 119)
        Me.lblvalidity.Name = "lblvalidity"
        Me.lblvalidity.Size = New System.Drawing.Size(43, 15)
        Me.lblvalidity.TabIndex = 5
        Me.lblvalidity.Text = "Label1"
        Me.lblvalidity.Visible = False
        '
        'txtftpid
        '
        Me.txtftpid.AutoSize = True
        Me.txtftpid.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtftpid.Location = New System.Drawing.Point(348, 149)
        Me.txtftpid.Name = "txtftpid"
        Me.txtftpid.Size = New System.Drawing.Size(43, 15)
        Me.txtftpid.TabIndex = 410
        Me.txtftpid.Text = "Label1"
        Me.txtftpid.Visible = False
        '
        'txtexportpath
        '
        Me.txtexportpath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtexportpath.Location = New System.Drawing.Point(21, 141)
        Me.txtexportpath.Name = "txtexportpath"
        Me.txtexportpath.Size = New System.Drawing.Size(208, 26)
        Me.txtexportpath.TabIndex = 407
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(224, 140)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 28)
        Me.Button5.TabIndex = 408
        Me.Button5.Text = "+"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(18, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 18)
        Me.Label2.TabIndex = 409
        Me.Label2.Text = "Export Path"
        '
        'txtfooter
        '
        Me.txtfooter.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfooter.Location = New System.Drawing.Point(21, 90)
        Me.txtfooter.Name = "txtfooter"
        Me.txtfooter.Size = New System.Drawing.Size(495, 23)
        Me.txtfooter.TabIndex = 8
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(507, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(51, 18)
        Me.LinkLabel2.TabIndex = 399
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Setting"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(563, 300)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PDF Header | Northwind Labs | 55555-01234 | 5224"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtfooter As System.Windows.Forms.TextBox
    Friend WithEvents lblmacid As System.Windows.Forms.Label
    Friend WithEvents lblvalidity As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtnos As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtexportpath As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtftpid As System.Windows.Forms.Label
    Friend WithEvents txtftppassword As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtoldkey As System.Windows.Forms.TextBox
    Friend WithEvents cmbftpserver As System.Windows.Forms.ComboBox

End Class
