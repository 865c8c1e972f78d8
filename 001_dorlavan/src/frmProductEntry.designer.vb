<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductEntry
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbtype = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtprice = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbunit = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txthsn = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtdesc = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbgst = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtopbal = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtproid = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtheading = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtmethod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcomment = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtval1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtval2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtval3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtval4 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtval5 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtval6 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtval7 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbmf = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txttestcode = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtindv_method = New System.Windows.Forms.TextBox()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cbnewpage = New System.Windows.Forms.CheckBox()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.txtchk = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbtcode = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtsc = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtsuggestion = New System.Windows.Forms.TextBox()
        Me.btnadd_billing = New System.Windows.Forms.Button()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbtestcode = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtrrsc = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txthi = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtlow = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtrr = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dgvrr = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Edit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Detete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.val1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.min = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.max = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.testcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.method = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Delete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.tcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.test = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Abnormal = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.proid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rrname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rrsc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.low = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvrr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(200, 120)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(760, 360)
        Me.GroupBox3.Text = "Suggestions"
        Me.GroupBox3.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(200, 120)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(760, 360)
        Me.GroupBox4.Text = "Reference Ranges"
        Me.GroupBox4.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 40)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(0, 111, 185)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Test Entry"
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label2)
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(10, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 265)
        Me.GroupBox2.Text = "Test"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Test Name"
        Me.GroupBox2.Controls.Add(Me.Label3)
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(110, 22)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(440, 20)
        Me.GroupBox2.Controls.Add(Me.txtname)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Category"
        Me.GroupBox2.Controls.Add(Me.Label4)
        '
        'cmbtype
        '
        Me.cmbtype.Location = New System.Drawing.Point(110, 49)
        Me.cmbtype.Name = "cmbtype"
        Me.cmbtype.Size = New System.Drawing.Size(170, 21)
        Me.GroupBox2.Controls.Add(Me.cmbtype)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(290, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Text = "Price"
        Me.GroupBox2.Controls.Add(Me.Label5)
        '
        'txtprice
        '
        Me.txtprice.Location = New System.Drawing.Point(380, 49)
        Me.txtprice.Name = "txtprice"
        Me.txtprice.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox2.Controls.Add(Me.txtprice)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Text = "Unit"
        Me.GroupBox2.Controls.Add(Me.Label6)
        '
        'cmbunit
        '
        Me.cmbunit.Location = New System.Drawing.Point(110, 76)
        Me.cmbunit.Name = "cmbunit"
        Me.cmbunit.Size = New System.Drawing.Size(170, 21)
        Me.cmbunit.Text = "Test"
        Me.GroupBox2.Controls.Add(Me.cmbunit)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(290, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Text = "Code"
        Me.GroupBox2.Controls.Add(Me.Label7)
        '
        'txthsn
        '
        Me.txthsn.Location = New System.Drawing.Point(380, 76)
        Me.txthsn.Name = "txthsn"
        Me.txthsn.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox2.Controls.Add(Me.txthsn)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Text = "Description"
        Me.GroupBox2.Controls.Add(Me.Label8)
        '
        'txtdesc
        '
        Me.txtdesc.Location = New System.Drawing.Point(110, 103)
        Me.txtdesc.Name = "txtdesc"
        Me.txtdesc.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox2.Controls.Add(Me.txtdesc)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(290, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Text = "GST"
        Me.GroupBox2.Controls.Add(Me.Label9)
        '
        'cmbgst
        '
        Me.cmbgst.Location = New System.Drawing.Point(380, 103)
        Me.cmbgst.Name = "cmbgst"
        Me.cmbgst.Size = New System.Drawing.Size(170, 21)
        Me.GroupBox2.Controls.Add(Me.cmbgst)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 133)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.Label19.Text = "Opening"
        Me.GroupBox2.Controls.Add(Me.Label19)
        '
        'txtopbal
        '
        Me.txtopbal.Location = New System.Drawing.Point(110, 130)
        Me.txtopbal.Name = "txtopbal"
        Me.txtopbal.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox2.Controls.Add(Me.txtopbal)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(290, 133)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.Label20.Text = "Product ID"
        Me.GroupBox2.Controls.Add(Me.Label20)
        '
        'txtproid
        '
        Me.txtproid.Location = New System.Drawing.Point(380, 130)
        Me.txtproid.Name = "txtproid"
        Me.txtproid.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox2.Controls.Add(Me.txtproid)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Text = "Heading"
        Me.GroupBox2.Controls.Add(Me.Label10)
        '
        'txtheading
        '
        Me.txtheading.Location = New System.Drawing.Point(110, 157)
        Me.txtheading.Name = "txtheading"
        Me.txtheading.Size = New System.Drawing.Size(440, 20)
        Me.GroupBox2.Controls.Add(Me.txtheading)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 187)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Text = "Method"
        Me.GroupBox2.Controls.Add(Me.Label13)
        '
        'txtmethod
        '
        Me.txtmethod.Location = New System.Drawing.Point(110, 184)
        Me.txtmethod.Name = "txtmethod"
        Me.txtmethod.Size = New System.Drawing.Size(440, 20)
        Me.GroupBox2.Controls.Add(Me.txtmethod)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 214)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Comment"
        Me.GroupBox2.Controls.Add(Me.Label1)
        '
        'txtcomment
        '
        Me.txtcomment.Location = New System.Drawing.Point(110, 211)
        Me.txtcomment.Name = "txtcomment"
        Me.txtcomment.Size = New System.Drawing.Size(440, 44)
        Me.txtcomment.Multiline = True
        Me.GroupBox2.Controls.Add(Me.txtcomment)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(580, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(590, 265)
        Me.GroupBox1.Text = "Test Details"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Text = "Test"
        Me.GroupBox1.Controls.Add(Me.Label11)
        '
        'txtval1
        '
        Me.txtval1.Location = New System.Drawing.Point(120, 22)
        Me.txtval1.Name = "txtval1"
        Me.txtval1.Size = New System.Drawing.Size(460, 20)
        Me.GroupBox1.Controls.Add(Me.txtval1)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Text = "Value 2"
        Me.GroupBox1.Controls.Add(Me.Label12)
        '
        'txtval2
        '
        Me.txtval2.Location = New System.Drawing.Point(120, 49)
        Me.txtval2.Name = "txtval2"
        Me.txtval2.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox1.Controls.Add(Me.txtval2)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(300, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Text = "Value 3"
        Me.GroupBox1.Controls.Add(Me.Label15)
        '
        'txtval3
        '
        Me.txtval3.Location = New System.Drawing.Point(410, 49)
        Me.txtval3.Name = "txtval3"
        Me.txtval3.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox1.Controls.Add(Me.txtval3)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Text = "Value 4"
        Me.GroupBox1.Controls.Add(Me.Label14)
        '
        'txtval4
        '
        Me.txtval4.Location = New System.Drawing.Point(120, 76)
        Me.txtval4.Name = "txtval4"
        Me.txtval4.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox1.Controls.Add(Me.txtval4)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(300, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Text = "Value 5"
        Me.GroupBox1.Controls.Add(Me.Label17)
        '
        'txtval5
        '
        Me.txtval5.Location = New System.Drawing.Point(410, 76)
        Me.txtval5.Name = "txtval5"
        Me.txtval5.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox1.Controls.Add(Me.txtval5)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 106)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Text = "Min"
        Me.GroupBox1.Controls.Add(Me.Label16)
        '
        'txtval6
        '
        Me.txtval6.Location = New System.Drawing.Point(120, 103)
        Me.txtval6.Name = "txtval6"
        Me.txtval6.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox1.Controls.Add(Me.txtval6)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(300, 106)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Text = "Max"
        Me.GroupBox1.Controls.Add(Me.Label18)
        '
        'txtval7
        '
        Me.txtval7.Location = New System.Drawing.Point(410, 103)
        Me.txtval7.Name = "txtval7"
        Me.txtval7.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox1.Controls.Add(Me.txtval7)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 133)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Text = "Formula"
        Me.GroupBox1.Controls.Add(Me.Label21)
        '
        'cmbmf
        '
        Me.cmbmf.Location = New System.Drawing.Point(120, 130)
        Me.cmbmf.Name = "cmbmf"
        Me.cmbmf.Size = New System.Drawing.Size(170, 21)
        Me.GroupBox1.Controls.Add(Me.cmbmf)
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(300, 133)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.Label29.Text = "Test Code"
        Me.GroupBox1.Controls.Add(Me.Label29)
        '
        'txttestcode
        '
        Me.txttestcode.Location = New System.Drawing.Point(410, 130)
        Me.txttestcode.Name = "txttestcode"
        Me.txttestcode.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox1.Controls.Add(Me.txttestcode)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(10, 160)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.Label30.Text = "Method"
        Me.GroupBox1.Controls.Add(Me.Label30)
        '
        'txtindv_method
        '
        Me.txtindv_method.Location = New System.Drawing.Point(120, 157)
        Me.txtindv_method.Name = "txtindv_method"
        Me.txtindv_method.Size = New System.Drawing.Size(460, 20)
        Me.GroupBox1.Controls.Add(Me.txtindv_method)
        '
        'btnadd
        '
        Me.btnadd.Location = New System.Drawing.Point(480, 190)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(100, 28)
        Me.btnadd.Text = "Add"
        Me.GroupBox1.Controls.Add(Me.btnadd)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(10, 318)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Text = "New"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(80, 318)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.Label31.Text = "Move"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Location = New System.Drawing.Point(125, 318)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Text = "Up"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Location = New System.Drawing.Point(160, 318)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Text = "Down"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Location = New System.Drawing.Point(230, 318)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Text = "Suggestions"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Location = New System.Drawing.Point(330, 318)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Text = "Auto Reference Range"
        '
        'dgv
        '
        Me.dgv.Location = New System.Drawing.Point(10, 340)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(1160, 260)
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Edit, Me.Detete, Me.Column1, Me.val1, Me.val2, Me.val3, Me.val4, Me.val5, Me.min, Me.max, Me.mf, Me.testcode, Me.method})
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(10, 605)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(560, 50)
        '
        'cbnewpage
        '
        Me.cbnewpage.Location = New System.Drawing.Point(10, 20)
        Me.cbnewpage.Name = "cbnewpage"
        Me.cbnewpage.AutoSize = True
        Me.cbnewpage.Text = "New Page"
        Me.GroupBox5.Controls.Add(Me.cbnewpage)
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Location = New System.Drawing.Point(120, 22)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Text = "Copy Cells"
        Me.GroupBox5.Controls.Add(Me.LinkLabel8)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(420, 14)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(130, 28)
        Me.Button4.Text = "Save Product"
        Me.GroupBox5.Controls.Add(Me.Button4)
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(960, 615)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(100, 32)
        Me.btnsave.Text = "Save"
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(1070, 615)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(100, 32)
        Me.btnclose.Text = "Close"
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(600, 620)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(60, 20)
        Me.txtid.Visible = False
        '
        'txtchk
        '
        Me.txtchk.Location = New System.Drawing.Point(670, 620)
        Me.txtchk.Name = "txtchk"
        Me.txtchk.Size = New System.Drawing.Size(60, 20)
        Me.txtchk.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.Label22.Text = "Test Code"
        Me.GroupBox3.Controls.Add(Me.Label22)
        '
        'cmbtcode
        '
        Me.cmbtcode.Location = New System.Drawing.Point(100, 22)
        Me.cmbtcode.Name = "cmbtcode"
        Me.cmbtcode.Size = New System.Drawing.Size(200, 21)
        Me.GroupBox3.Controls.Add(Me.cmbtcode)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(310, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.Label23.Text = "S.C."
        Me.GroupBox3.Controls.Add(Me.Label23)
        '
        'txtsc
        '
        Me.txtsc.Location = New System.Drawing.Point(360, 22)
        Me.txtsc.Name = "txtsc"
        Me.txtsc.Size = New System.Drawing.Size(80, 20)
        Me.GroupBox3.Controls.Add(Me.txtsc)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(450, 24)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "Abnormal"
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        '
        'txtsuggestion
        '
        Me.txtsuggestion.Location = New System.Drawing.Point(10, 50)
        Me.txtsuggestion.Name = "txtsuggestion"
        Me.txtsuggestion.Size = New System.Drawing.Size(620, 20)
        Me.GroupBox3.Controls.Add(Me.txtsuggestion)
        '
        'btnadd_billing
        '
        Me.btnadd_billing.Location = New System.Drawing.Point(640, 46)
        Me.btnadd_billing.Name = "btnadd_billing"
        Me.btnadd_billing.Size = New System.Drawing.Size(100, 26)
        Me.btnadd_billing.Text = "Add"
        Me.GroupBox3.Controls.Add(Me.btnadd_billing)
        '
        'dgv1
        '
        Me.dgv1.Location = New System.Drawing.Point(10, 80)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.Size = New System.Drawing.Size(740, 230)
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Delete, Me.tcode, Me.test, Me.sc, Me.Abnormal})
        Me.GroupBox3.Controls.Add(Me.dgv1)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(640, 318)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 30)
        Me.Button2.Text = "Save"
        Me.GroupBox3.Controls.Add(Me.Button2)
        '
        'LinkLabel5
        '
        Me.LinkLabel5.Location = New System.Drawing.Point(735, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Text = "X"
        Me.GroupBox3.Controls.Add(Me.LinkLabel5)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.Label24.Text = "Test Code"
        Me.GroupBox4.Controls.Add(Me.Label24)
        '
        'cmbtestcode
        '
        Me.cmbtestcode.Location = New System.Drawing.Point(100, 22)
        Me.cmbtestcode.Name = "cmbtestcode"
        Me.cmbtestcode.Size = New System.Drawing.Size(200, 21)
        Me.GroupBox4.Controls.Add(Me.cmbtestcode)
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(310, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.Label26.Text = "S.C."
        Me.GroupBox4.Controls.Add(Me.Label26)
        '
        'txtrrsc
        '
        Me.txtrrsc.Location = New System.Drawing.Point(360, 22)
        Me.txtrrsc.Name = "txtrrsc"
        Me.txtrrsc.Size = New System.Drawing.Size(80, 20)
        Me.GroupBox4.Controls.Add(Me.txtrrsc)
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(450, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.Label27.Text = "High"
        Me.GroupBox4.Controls.Add(Me.Label27)
        '
        'txthi
        '
        Me.txthi.Location = New System.Drawing.Point(490, 22)
        Me.txthi.Name = "txthi"
        Me.txthi.Size = New System.Drawing.Size(80, 20)
        Me.GroupBox4.Controls.Add(Me.txthi)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(580, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.Label28.Text = "Low"
        Me.GroupBox4.Controls.Add(Me.Label28)
        '
        'txtlow
        '
        Me.txtlow.Location = New System.Drawing.Point(620, 22)
        Me.txtlow.Name = "txtlow"
        Me.txtlow.Size = New System.Drawing.Size(80, 20)
        Me.GroupBox4.Controls.Add(Me.txtlow)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.Label25.Text = "Range"
        Me.GroupBox4.Controls.Add(Me.Label25)
        '
        'txtrr
        '
        Me.txtrr.Location = New System.Drawing.Point(100, 50)
        Me.txtrr.Name = "txtrr"
        Me.txtrr.Size = New System.Drawing.Size(530, 20)
        Me.GroupBox4.Controls.Add(Me.txtrr)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(640, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 26)
        Me.Button1.Text = "Add"
        Me.GroupBox4.Controls.Add(Me.Button1)
        '
        'dgvrr
        '
        Me.dgvrr.Location = New System.Drawing.Point(10, 80)
        Me.dgvrr.Name = "dgvrr"
        Me.dgvrr.Size = New System.Drawing.Size(740, 230)
        Me.dgvrr.AllowUserToAddRows = False
        Me.dgvrr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1, Me.proid, Me.rrname, Me.rrsc, Me.hi, Me.low})
        Me.GroupBox4.Controls.Add(Me.dgvrr)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(640, 318)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 30)
        Me.Button3.Text = "Save"
        Me.GroupBox4.Controls.Add(Me.Button3)
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Location = New System.Drawing.Point(735, 0)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Text = "X"
        Me.GroupBox4.Controls.Add(Me.LinkLabel6)
        '
        'Edit
        '
        Me.Edit.HeaderText = "Range"
        Me.Edit.Name = "Edit"
        Me.Edit.Text = "Range"
        Me.Edit.UseColumnTextForButtonValue = True
        '
        'Detete
        '
        Me.Detete.HeaderText = "Delete"
        Me.Detete.Name = "Detete"
        Me.Detete.Text = "Delete"
        Me.Detete.UseColumnTextForButtonValue = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "Suggestion"
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Suggestion"
        Me.Column1.UseColumnTextForButtonValue = True
        '
        'val1
        '
        Me.val1.HeaderText = "Test"
        Me.val1.Name = "val1"
        '
        'val2
        '
        Me.val2.HeaderText = "Value 2"
        Me.val2.Name = "val2"
        '
        'val3
        '
        Me.val3.HeaderText = "Value 3"
        Me.val3.Name = "val3"
        '
        'val4
        '
        Me.val4.HeaderText = "Value 4"
        Me.val4.Name = "val4"
        '
        'val5
        '
        Me.val5.HeaderText = "Value 5"
        Me.val5.Name = "val5"
        '
        'min
        '
        Me.min.HeaderText = "Min"
        Me.min.Name = "min"
        '
        'max
        '
        Me.max.HeaderText = "Max"
        Me.max.Name = "max"
        '
        'mf
        '
        Me.mf.HeaderText = "Formula"
        Me.mf.Name = "mf"
        '
        'testcode
        '
        Me.testcode.HeaderText = "Test Code"
        Me.testcode.Name = "testcode"
        '
        'method
        '
        Me.method.HeaderText = "Method"
        Me.method.Name = "method"
        '
        'Delete
        '
        Me.Delete.HeaderText = "Delete"
        Me.Delete.Name = "Delete"
        Me.Delete.Text = "Delete"
        Me.Delete.UseColumnTextForButtonValue = True
        '
        'tcode
        '
        Me.tcode.HeaderText = "Test Code"
        Me.tcode.Name = "tcode"
        '
        'test
        '
        Me.test.HeaderText = "Suggestion"
        Me.test.Name = "test"
        '
        'sc
        '
        Me.sc.HeaderText = "S.C."
        Me.sc.Name = "sc"
        '
        'Abnormal
        '
        Me.Abnormal.HeaderText = "Abnormal"
        Me.Abnormal.Name = "Abnormal"
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Delete"
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Delete"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        '
        'proid
        '
        Me.proid.HeaderText = "Test Code"
        Me.proid.Name = "proid"
        '
        'rrname
        '
        Me.rrname.HeaderText = "Range"
        Me.rrname.Name = "rrname"
        '
        'rrsc
        '
        Me.rrsc.HeaderText = "S.C."
        Me.rrsc.Name = "rrsc"
        '
        'hi
        '
        Me.hi.HeaderText = "High"
        Me.hi.Name = "hi"
        '
        'low
        '
        Me.low.HeaderText = "Low"
        Me.low.Name = "low"
        '
        'frmProductEntry
        '
        Me.ClientSize = New System.Drawing.Size(1180, 665)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.txtchk)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.LinkLabel7)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Text = "Test Entry"
        Me.Name = "frmProductEntry"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvrr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtopbal As System.Windows.Forms.TextBox
    Friend WithEvents txtprice As System.Windows.Forms.TextBox
    Friend WithEvents txtdesc As System.Windows.Forms.TextBox
    Friend WithEvents txthsn As System.Windows.Forms.TextBox
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbgst As System.Windows.Forms.ComboBox
    Friend WithEvents cmbunit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbtype As System.Windows.Forms.ComboBox
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txtchk As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtcomment As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtheading As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtmethod As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtval7 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtval6 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtval5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtval4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtval3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtval2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtval1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents txtproid As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtsuggestion As System.Windows.Forms.TextBox
    Friend WithEvents btnadd_billing As System.Windows.Forms.Button
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbmf As System.Windows.Forms.ComboBox
    Friend WithEvents txttestcode As System.Windows.Forms.TextBox
    Friend WithEvents cmbtcode As System.Windows.Forms.ComboBox
    Friend WithEvents txtsc As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Delete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents tcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents test As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Abnormal As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtlow As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txthi As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtrrsc As System.Windows.Forms.TextBox
    Friend WithEvents cmbtestcode As System.Windows.Forms.ComboBox
    Friend WithEvents txtrr As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dgvrr As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents proid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rrname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rrsc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents low As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtindv_method As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Edit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Detete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents val1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents val2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents val3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents val4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents val5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents min As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents max As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents testcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents method As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cbnewpage As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel

    Private daH As New System.Data.SqlClient.SqlDataAdapter
    Private da As New System.Data.SqlClient.SqlDataAdapter
End Class
