Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dbrepair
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnDebug = New System.Windows.Forms.Button
        Me.cmbquery = New System.Windows.Forms.ComboBox
        Me.txtserver = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtserver)
        Me.GroupBox3.Controls.Add(Me.btnDebug)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cmbquery)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(643, 157)
        Me.GroupBox3.TabIndex = 387
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Database Repair Mode"
        '
        'btnDebug
        '
        Me.btnDebug.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnDebug.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDebug.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDebug.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDebug.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnDebug.Location = New System.Drawing.Point(525, 96)
        Me.btnDebug.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDebug.Name = "btnDebug"
        Me.btnDebug.Size = New System.Drawing.Size(100, 37)
        Me.btnDebug.TabIndex = 358
        Me.btnDebug.Text = "Debug"
        Me.btnDebug.UseVisualStyleBackColor = False
        '
        'cmbquery
        '
        Me.cmbquery.FormattingEnabled = True
        Me.cmbquery.Items.AddRange(New Object() {"Alter database oxylabdb set single_user", "DBCC CHECKDB (N'oxylabdb', REPAIR_FAST) WITH ALL_ERRORMSGS, NO_INFOMSGS;", "DBCC CHECKDB (N'oxylabdb', REPAIR_REBUILD) WITH ALL_ERRORMSGS, NO_INFOMSGS;", "alter database oxylabdb set multi_user", "--------------------------------------------------------------", "Alter database oxylabdb set emergency", "DBCC CHECKDB (N'oxylabdb', REPAIR_ALLOW_DATA_LOSS) WITH ALL_ERRORMSGS, NO_INFOM" & _
                    "SGS;"})
        Me.cmbquery.Location = New System.Drawing.Point(16, 49)
        Me.cmbquery.Name = "cmbquery"
        Me.cmbquery.Size = New System.Drawing.Size(612, 26)
        Me.cmbquery.TabIndex = 357
        '
        'txtserver
        '
        Me.txtserver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtserver.FormattingEnabled = True
        Me.txtserver.Items.AddRange(New Object() {".\SQLEXPRESS", "."})
        Me.txtserver.Location = New System.Drawing.Point(17, 106)
        Me.txtserver.Name = "txtserver"
        Me.txtserver.Size = New System.Drawing.Size(233, 26)
        Me.txtserver.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 18)
        Me.Label1.TabIndex = 356
        Me.Label1.Text = "Server"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(14, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 18)
        Me.Label3.TabIndex = 359
        Me.Label3.Text = "Query"
        '
        'dbrepair
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(654, 167)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "dbrepair"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDebug As System.Windows.Forms.Button
    Friend WithEvents cmbquery As System.Windows.Forms.ComboBox
    Friend WithEvents txtserver As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
