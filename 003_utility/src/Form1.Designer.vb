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
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtdatapath = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtserver = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pbheader = New System.Windows.Forms.PictureBox()
        Me.pbright = New System.Windows.Forms.PictureBox()
        Me.pbleft = New System.Windows.Forms.PictureBox()
        Me.pbfooter = New System.Windows.Forms.PictureBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pbheader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbleft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbfooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(360, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(178, 32)
        Me.Button3.TabIndex = 368
        Me.Button3.Text = "Set Date Format"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(360, 62)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 32)
        Me.Button1.TabIndex = 369
        Me.Button1.Text = "Set File Permission"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(360, 100)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(178, 32)
        Me.Button2.TabIndex = 370
        Me.Button2.Text = "Install SQL Server Express"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(360, 138)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(178, 32)
        Me.Button4.TabIndex = 371
        Me.Button4.Text = "Install C Report Viewer"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'txtdatapath
        '
        Me.txtdatapath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtdatapath.Location = New System.Drawing.Point(14, 47)
        Me.txtdatapath.Multiline = True
        Me.txtdatapath.Name = "txtdatapath"
        Me.txtdatapath.Size = New System.Drawing.Size(276, 56)
        Me.txtdatapath.TabIndex = 372
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 18)
        Me.Label5.TabIndex = 374
        Me.Label5.Text = "Installer path"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(291, 60)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 28)
        Me.Button5.TabIndex = 373
        Me.Button5.Text = "+"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txtserver
        '
        Me.txtserver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtserver.FormattingEnabled = True
        Me.txtserver.Items.AddRange(New Object() {"MSSQLSERVER", "SQLEXPRESS"})
        Me.txtserver.Location = New System.Drawing.Point(14, 140)
        Me.txtserver.Name = "txtserver"
        Me.txtserver.Size = New System.Drawing.Size(276, 26)
        Me.txtserver.TabIndex = 375
        Me.txtserver.Text = "MSSQLSERVER"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 119)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 18)
        Me.Label1.TabIndex = 376
        Me.Label1.Text = "Server"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(303, 102)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 32)
        Me.Button7.TabIndex = 377
        Me.Button7.Text = "DL SQL Server Express"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.txtserver)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.txtdatapath)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Location = New System.Drawing.Point(8, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(551, 218)
        Me.GroupBox1.TabIndex = 378
        Me.GroupBox1.TabStop = False
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button10.Location = New System.Drawing.Point(12, 125)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(85, 53)
        Me.Button10.TabIndex = 386
        Me.Button10.Text = "Change" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Footer"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button9.Location = New System.Drawing.Point(12, 39)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(85, 53)
        Me.Button9.TabIndex = 385
        Me.Button9.Text = "Change" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Header"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button8.Location = New System.Drawing.Point(355, 212)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(84, 53)
        Me.Button8.TabIndex = 384
        Me.Button8.Text = "Change Right Sign"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Location = New System.Drawing.Point(12, 211)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(86, 53)
        Me.Button6.TabIndex = 379
        Me.Button6.Text = "Change Left Sign"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pbheader)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.pbright)
        Me.GroupBox2.Controls.Add(Me.pbleft)
        Me.GroupBox2.Controls.Add(Me.pbfooter)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 222)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(553, 288)
        Me.GroupBox2.TabIndex = 389
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Set Letter Head Images"
        '
        'pbheader
        '
        Me.pbheader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbheader.Location = New System.Drawing.Point(99, 25)
        Me.pbheader.Name = "pbheader"
        Me.pbheader.Size = New System.Drawing.Size(442, 76)
        Me.pbheader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbheader.TabIndex = 382
        Me.pbheader.TabStop = False
        '
        'pbright
        '
        Me.pbright.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbright.Location = New System.Drawing.Point(441, 202)
        Me.pbright.Name = "pbright"
        Me.pbright.Size = New System.Drawing.Size(100, 70)
        Me.pbright.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbright.TabIndex = 381
        Me.pbright.TabStop = False
        '
        'pbleft
        '
        Me.pbleft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbleft.Location = New System.Drawing.Point(100, 203)
        Me.pbleft.Name = "pbleft"
        Me.pbleft.Size = New System.Drawing.Size(100, 70)
        Me.pbleft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbleft.TabIndex = 380
        Me.pbleft.TabStop = False
        '
        'pbfooter
        '
        Me.pbfooter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbfooter.Location = New System.Drawing.Point(99, 114)
        Me.pbfooter.Name = "pbfooter"
        Me.pbfooter.Size = New System.Drawing.Size(442, 76)
        Me.pbfooter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbfooter.TabIndex = 383
        Me.pbfooter.TabStop = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button11.Location = New System.Drawing.Point(360, 176)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(178, 32)
        Me.Button11.TabIndex = 378
        Me.Button11.Text = "Repair Database"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(564, 514)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VELDELIO SOFTWARE | 29224"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.pbheader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbleft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbfooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtdatapath As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtserver As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents pbfooter As System.Windows.Forms.PictureBox
    Friend WithEvents pbheader As System.Windows.Forms.PictureBox
    Friend WithEvents pbright As System.Windows.Forms.PictureBox
    Friend WithEvents pbleft As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button


End Class
