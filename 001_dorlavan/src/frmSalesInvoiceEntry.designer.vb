Partial Class frmSalesInvoiceEntry
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.btnnew = New System.Windows.Forms.Button()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtage = New System.Windows.Forms.TextBox()
        Me.cmbsex = New System.Windows.Forms.ComboBox()
        Me.age = New System.Windows.Forms.ColumnHeader()
        Me.sex = New System.Windows.Forms.ColumnHeader()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dgv2 = New System.Windows.Forms.DataGridView()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtmethod = New System.Windows.Forms.TextBox()
        Me.txtheading = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtbillingid = New System.Windows.Forms.TextBox()
        Me.txtrepno = New System.Windows.Forms.TextBox()
        Me.txtcomment = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtrepid = New System.Windows.Forms.TextBox()
        Me.btnreprint = New System.Windows.Forms.Button()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnaddpack = New System.Windows.Forms.Button()
        Me.cmbpackage = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.btnpackclose = New System.Windows.Forms.Button()
        Me.txtproid = New System.Windows.Forms.TextBox()
        Me.cbformula = New System.Windows.Forms.CheckBox()
        Me.cmbdmy = New System.Windows.Forms.ComboBox()
        Me.txtreportingdate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtpackagetest = New System.Windows.Forms.TextBox()
        Me.cmbtitle = New System.Windows.Forms.ComboBox()
        Me.txtdocid = New System.Windows.Forms.TextBox()
        Me.txtdoctor = New System.Windows.Forms.TextBox()
        Me.lstdoctor = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.doc = New System.Windows.Forms.ColumnHeader()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtbalance = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtremarks = New System.Windows.Forms.TextBox()
        Me.cmbgroup = New System.Windows.Forms.ComboBox()
        Me.gb3 = New System.Windows.Forms.GroupBox()
        Me.dgv3 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnnext = New System.Windows.Forms.Button()
        Me.gbpricechange = New System.Windows.Forms.GroupBox()
        Me.btnchangerate = New System.Windows.Forms.Button()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.txtdid = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtprice = New System.Windows.Forms.TextBox()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.txtfather = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txthsn = New System.Windows.Forms.TextBox()
        Me.txtunit = New System.Windows.Forms.TextBox()
        Me.txtagent = New System.Windows.Forms.TextBox()
        Me.lstagent = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.txtagid = New System.Windows.Forms.TextBox()
        Me.lblagent = New System.Windows.Forms.Label()
        Me.txtagedays = New System.Windows.Forms.TextBox()
        Me.txtupid = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dgvt = New System.Windows.Forms.DataGridView()
        Me.txttmode = New System.Windows.Forms.ComboBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.txttdate = New System.Windows.Forms.DateTimePicker()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txttamount = New System.Windows.Forms.TextBox()
        Me.txttremark = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txttid = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Delete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.prt = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.slt = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.productid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.did = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reporting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tedit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.tid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tmode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tremark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tuserid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbnewpage = New System.Windows.Forms.CheckBox()
        Me.Bold = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Detete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.val1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.val5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.min = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.max = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.testcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.method = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.dgv4 = New System.Windows.Forms.DataGridView()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.productid1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.txtinvno = New System.Windows.Forms.TextBox()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.txtaddress = New System.Windows.Forms.TextBox()
        Me.txtmobile = New System.Windows.Forms.TextBox()
        Me.cmbmode = New System.Windows.Forms.ComboBox()
        Me.chktotaldiscount = New System.Windows.Forms.CheckBox()
        Me.txtdiscountper = New System.Windows.Forms.TextBox()
        Me.txtpaidamount_main = New System.Windows.Forms.TextBox()
        Me.txtsubtotal = New System.Windows.Forms.TextBox()
        Me.txtdiscountamount = New System.Windows.Forms.TextBox()
        Me.txtothercharges = New System.Windows.Forms.TextBox()
        Me.txtgtotal = New System.Windows.Forms.TextBox()
        Me.txtproductid = New System.Windows.Forms.TextBox()
        Me.txtproduct = New System.Windows.Forms.TextBox()
        Me.txtdesc = New System.Windows.Forms.TextBox()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.txtddate = New System.Windows.Forms.DateTimePicker()
        Me.txtclientid = New System.Windows.Forms.TextBox()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbstatus = New System.Windows.Forms.ComboBox()
        Me.txtdue = New System.Windows.Forms.TextBox()
        Me.lstclient = New System.Windows.Forms.ListView()
        Me.id = New System.Windows.Forms.ColumnHeader()
        Me.did1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.productname1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reporting1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unit1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lsttest = New System.Windows.Forms.ListView()
        Me.txtupdatedon = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnnewold = New System.Windows.Forms.Button()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Location = New System.Drawing.Point(330, 245)
        Me.GroupBox2.Size = New System.Drawing.Size(460, 260)
        Me.GroupBox2.Text = "Tests"
        Me.GroupBox2.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Location = New System.Drawing.Point(330, 245)
        Me.GroupBox5.Size = New System.Drawing.Size(460, 150)
        Me.GroupBox5.Text = "Package"
        Me.GroupBox5.Visible = False
        '
        'gbpricechange
        '
        Me.gbpricechange.Name = "gbpricechange"
        Me.gbpricechange.Location = New System.Drawing.Point(330, 245)
        Me.gbpricechange.Size = New System.Drawing.Size(300, 90)
        Me.gbpricechange.Text = "Change Rate"
        Me.gbpricechange.Visible = False
        '
        'gb3
        '
        Me.gb3.Name = "gb3"
        Me.gb3.Location = New System.Drawing.Point(220, 100)
        Me.gb3.Size = New System.Drawing.Size(330, 200)
        Me.gb3.Text = "Formula"
        Me.gb3.Visible = False
        Me.Panel4.Controls.Add(Me.gb3)
        '
        'Panel3
        '
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Location = New System.Drawing.Point(620, 590)
        Me.Panel3.Size = New System.Drawing.Size(560, 200)
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Location = New System.Drawing.Point(620, 280)
        Me.Panel4.Size = New System.Drawing.Size(560, 300)
        '
        'Panel5
        '
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Location = New System.Drawing.Point(10, 570)
        Me.Panel5.Size = New System.Drawing.Size(600, 165)
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(10, 33)
        Me.Label3.Size = New System.Drawing.Size(85, 18)
        Me.Label3.Text = "Invoice No"
        '
        'txtinvno
        '
        Me.txtinvno.Name = "txtinvno"
        Me.txtinvno.Location = New System.Drawing.Point(100, 30)
        Me.txtinvno.Size = New System.Drawing.Size(150, 24)
        '
        'Label21
        '
        Me.Label21.Name = "Label21"
        Me.Label21.Location = New System.Drawing.Point(260, 33)
        Me.Label21.Size = New System.Drawing.Size(85, 18)
        Me.Label21.Text = "Date"
        '
        'txtdate
        '
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Location = New System.Drawing.Point(350, 30)
        Me.txtdate.Size = New System.Drawing.Size(150, 24)
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtdate.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(510, 33)
        Me.Label8.Size = New System.Drawing.Size(85, 18)
        Me.Label8.Text = "Delivery"
        '
        'txtddate
        '
        Me.txtddate.Name = "txtddate"
        Me.txtddate.Location = New System.Drawing.Point(600, 30)
        Me.txtddate.Size = New System.Drawing.Size(150, 24)
        Me.txtddate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtddate.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        '
        'Label23
        '
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(760, 33)
        Me.Label23.Size = New System.Drawing.Size(85, 18)
        Me.Label23.Text = "Updated"
        '
        'txtupdatedon
        '
        Me.txtupdatedon.Name = "txtupdatedon"
        Me.txtupdatedon.Location = New System.Drawing.Point(850, 30)
        Me.txtupdatedon.Size = New System.Drawing.Size(150, 24)
        Me.txtupdatedon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtupdatedon.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        '
        'Label24
        '
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(10, 61)
        Me.Label24.Size = New System.Drawing.Size(85, 18)
        Me.Label24.Text = "Status"
        '
        'cmbstatus
        '
        Me.cmbstatus.Name = "cmbstatus"
        Me.cmbstatus.Location = New System.Drawing.Point(100, 58)
        Me.cmbstatus.Size = New System.Drawing.Size(120, 24)
        Me.cmbstatus.Items.AddRange(New Object() {"Pending", "Done"})
        '
        'Label25
        '
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(230, 61)
        Me.Label25.Size = New System.Drawing.Size(85, 18)
        Me.Label25.Text = "Group"
        '
        'cmbgroup
        '
        Me.cmbgroup.Name = "cmbgroup"
        Me.cmbgroup.Location = New System.Drawing.Point(320, 58)
        Me.cmbgroup.Size = New System.Drawing.Size(120, 24)
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(450, 61)
        Me.Label1.Size = New System.Drawing.Size(85, 18)
        Me.Label1.Text = "Title"
        '
        'cmbtitle
        '
        Me.cmbtitle.Name = "cmbtitle"
        Me.cmbtitle.Location = New System.Drawing.Point(540, 58)
        Me.cmbtitle.Size = New System.Drawing.Size(120, 24)
        Me.cmbtitle.Items.AddRange(New Object() {"MR.", "MRS.", "MS.", "MISS", "MAST.", "BABY", "SHRI", "SMT.", "DR."})
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(670, 61)
        Me.Label4.Size = New System.Drawing.Size(85, 18)
        Me.Label4.Text = "Patient Name"
        '
        'txtname
        '
        Me.txtname.Name = "txtname"
        Me.txtname.Location = New System.Drawing.Point(760, 58)
        Me.txtname.Size = New System.Drawing.Size(260, 24)
        '
        'btnnewold
        '
        Me.btnnewold.Name = "btnnewold"
        Me.btnnewold.Location = New System.Drawing.Point(1030, 58)
        Me.btnnewold.Size = New System.Drawing.Size(100, 26)
        Me.btnnewold.Text = "New"
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(10, 89)
        Me.Label9.Size = New System.Drawing.Size(85, 18)
        Me.Label9.Text = "Father/Husband"
        '
        'txtfather
        '
        Me.txtfather.Name = "txtfather"
        Me.txtfather.Location = New System.Drawing.Point(100, 86)
        Me.txtfather.Size = New System.Drawing.Size(150, 24)
        '
        'Label26
        '
        Me.Label26.Name = "Label26"
        Me.Label26.Location = New System.Drawing.Point(260, 89)
        Me.Label26.Size = New System.Drawing.Size(85, 18)
        Me.Label26.Text = "Sex"
        '
        'cmbsex
        '
        Me.cmbsex.Name = "cmbsex"
        Me.cmbsex.Location = New System.Drawing.Point(350, 86)
        Me.cmbsex.Size = New System.Drawing.Size(120, 24)
        Me.cmbsex.Items.AddRange(New Object() {"Male", "Female", "Other"})
        '
        'Label27
        '
        Me.Label27.Name = "Label27"
        Me.Label27.Location = New System.Drawing.Point(480, 89)
        Me.Label27.Size = New System.Drawing.Size(85, 18)
        Me.Label27.Text = "Age"
        '
        'txtage
        '
        Me.txtage.Name = "txtage"
        Me.txtage.Location = New System.Drawing.Point(570, 86)
        Me.txtage.Size = New System.Drawing.Size(150, 24)
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(730, 89)
        Me.Label7.Size = New System.Drawing.Size(85, 18)
        Me.Label7.Text = "Y/M/D"
        '
        'cmbdmy
        '
        Me.cmbdmy.Name = "cmbdmy"
        Me.cmbdmy.Location = New System.Drawing.Point(820, 86)
        Me.cmbdmy.Size = New System.Drawing.Size(120, 24)
        Me.cmbdmy.Items.AddRange(New Object() {"Yrs", "Mnth", "Days"})
        '
        'Label30
        '
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(10, 117)
        Me.Label30.Size = New System.Drawing.Size(85, 18)
        Me.Label30.Text = "Days"
        '
        'txtagedays
        '
        Me.txtagedays.Name = "txtagedays"
        Me.txtagedays.Location = New System.Drawing.Point(100, 114)
        Me.txtagedays.Size = New System.Drawing.Size(150, 24)
        '
        'Label29
        '
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(260, 117)
        Me.Label29.Size = New System.Drawing.Size(85, 18)
        Me.Label29.Text = "Mobile"
        '
        'txtmobile
        '
        Me.txtmobile.Name = "txtmobile"
        Me.txtmobile.Location = New System.Drawing.Point(350, 114)
        Me.txtmobile.Size = New System.Drawing.Size(150, 24)
        '
        'Label31
        '
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(510, 117)
        Me.Label31.Size = New System.Drawing.Size(85, 18)
        Me.Label31.Text = "Address"
        '
        'txtaddress
        '
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Location = New System.Drawing.Point(600, 114)
        Me.txtaddress.Size = New System.Drawing.Size(260, 24)
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Location = New System.Drawing.Point(870, 114)
        Me.LinkLabel2.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel2.Text = "Address"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Location = New System.Drawing.Point(970, 114)
        Me.LinkLabel1.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel1.Text = "Patient"
        '
        'Label32
        '
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(10, 145)
        Me.Label32.Size = New System.Drawing.Size(85, 18)
        Me.Label32.Text = "UPID"
        '
        'txtupid
        '
        Me.txtupid.Name = "txtupid"
        Me.txtupid.Location = New System.Drawing.Point(100, 142)
        Me.txtupid.Size = New System.Drawing.Size(150, 24)
        '
        'Label33
        '
        Me.Label33.Name = "Label33"
        Me.Label33.Location = New System.Drawing.Point(260, 145)
        Me.Label33.Size = New System.Drawing.Size(85, 18)
        Me.Label33.Text = "Ref. Doctor"
        '
        'txtdoctor
        '
        Me.txtdoctor.Name = "txtdoctor"
        Me.txtdoctor.Location = New System.Drawing.Point(350, 142)
        Me.txtdoctor.Size = New System.Drawing.Size(260, 24)
        '
        'Button6
        '
        Me.Button6.Name = "Button6"
        Me.Button6.Location = New System.Drawing.Point(620, 142)
        Me.Button6.Size = New System.Drawing.Size(100, 26)
        Me.Button6.Text = "Add New Doctor"
        '
        'lblagent
        '
        Me.lblagent.Name = "lblagent"
        Me.lblagent.Location = New System.Drawing.Point(730, 142)
        Me.lblagent.Size = New System.Drawing.Size(90, 24)
        Me.lblagent.Text = "Associate"
        '
        'txtagent
        '
        Me.txtagent.Name = "txtagent"
        Me.txtagent.Location = New System.Drawing.Point(830, 142)
        Me.txtagent.Size = New System.Drawing.Size(260, 24)
        '
        'Label28
        '
        Me.Label28.Name = "Label28"
        Me.Label28.Location = New System.Drawing.Point(10, 218)
        Me.Label28.Size = New System.Drawing.Size(85, 18)
        Me.Label28.Text = "Test"
        '
        'txtproduct
        '
        Me.txtproduct.Name = "txtproduct"
        Me.txtproduct.Location = New System.Drawing.Point(100, 215)
        Me.txtproduct.Size = New System.Drawing.Size(260, 24)
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Location = New System.Drawing.Point(370, 215)
        Me.LinkLabel7.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel7.Text = "Test List"
        '
        'Label34
        '
        Me.Label34.Name = "Label34"
        Me.Label34.Location = New System.Drawing.Point(470, 218)
        Me.Label34.Size = New System.Drawing.Size(85, 18)
        Me.Label34.Text = "Type"
        '
        'txtdesc
        '
        Me.txtdesc.Name = "txtdesc"
        Me.txtdesc.Location = New System.Drawing.Point(560, 215)
        Me.txtdesc.Size = New System.Drawing.Size(150, 24)
        '
        'Label35
        '
        Me.Label35.Name = "Label35"
        Me.Label35.Location = New System.Drawing.Point(720, 218)
        Me.Label35.Size = New System.Drawing.Size(85, 18)
        Me.Label35.Text = "Unit"
        '
        'txtunit
        '
        Me.txtunit.Name = "txtunit"
        Me.txtunit.Location = New System.Drawing.Point(810, 215)
        Me.txtunit.Size = New System.Drawing.Size(150, 24)
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(10, 246)
        Me.Label2.Size = New System.Drawing.Size(85, 18)
        Me.Label2.Text = "Code"
        '
        'txthsn
        '
        Me.txthsn.Name = "txthsn"
        Me.txthsn.Location = New System.Drawing.Point(100, 243)
        Me.txthsn.Size = New System.Drawing.Size(150, 24)
        '
        'txtprice
        '
        Me.txtprice.Name = "txtprice"
        Me.txtprice.Location = New System.Drawing.Point(350, 243)
        Me.txtprice.Size = New System.Drawing.Size(150, 24)
        '
        'btnadd
        '
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Location = New System.Drawing.Point(510, 243)
        Me.btnadd.Size = New System.Drawing.Size(100, 26)
        Me.btnadd.Text = "Add"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Location = New System.Drawing.Point(620, 243)
        Me.LinkLabel5.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel5.Text = "Package"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Location = New System.Drawing.Point(10, 510)
        Me.LinkLabel4.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel4.Text = "Select All"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Location = New System.Drawing.Point(110, 510)
        Me.LinkLabel3.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel3.Text = "Select None"
        '
        'btnreprint
        '
        Me.btnreprint.Name = "btnreprint"
        Me.btnreprint.Location = New System.Drawing.Point(210, 510)
        Me.btnreprint.Size = New System.Drawing.Size(100, 26)
        Me.btnreprint.Text = "Print Reports"
        '
        'Button4
        '
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(320, 510)
        Me.Button4.Size = New System.Drawing.Size(100, 26)
        Me.Button4.Text = "Print Invoice"
        '
        'Button9
        '
        Me.Button9.Name = "Button9"
        Me.Button9.Location = New System.Drawing.Point(430, 510)
        Me.Button9.Size = New System.Drawing.Size(100, 26)
        Me.Button9.Text = "Payment"
        '
        'btnsave
        '
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Location = New System.Drawing.Point(210, 540)
        Me.btnsave.Size = New System.Drawing.Size(100, 26)
        Me.btnsave.Text = "Save"
        '
        'btnnew
        '
        Me.btnnew.Name = "btnnew"
        Me.btnnew.Location = New System.Drawing.Point(320, 540)
        Me.btnnew.Size = New System.Drawing.Size(100, 26)
        Me.btnnew.Text = "New"
        '
        'btnclose
        '
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Location = New System.Drawing.Point(430, 540)
        Me.btnclose.Size = New System.Drawing.Size(100, 26)
        Me.btnclose.Text = "Close"
        '
        'Button5
        '
        Me.Button5.Name = "Button5"
        Me.Button5.Location = New System.Drawing.Point(10, 540)
        Me.Button5.Size = New System.Drawing.Size(100, 26)
        Me.Button5.Text = "Button5"
        '
        'Button7
        '
        Me.Button7.Name = "Button7"
        Me.Button7.Location = New System.Drawing.Point(110, 540)
        Me.Button7.Size = New System.Drawing.Size(100, 26)
        Me.Button7.Text = "Button7"
        '
        'txtsubtotal
        '
        Me.txtsubtotal.Name = "txtsubtotal"
        Me.txtsubtotal.Location = New System.Drawing.Point(100, 20)
        Me.txtsubtotal.Size = New System.Drawing.Size(150, 24)
        Me.Panel5.Controls.Add(Me.txtsubtotal)
        '
        'chktotaldiscount
        '
        Me.chktotaldiscount.Name = "chktotaldiscount"
        Me.chktotaldiscount.Location = New System.Drawing.Point(260, 20)
        Me.chktotaldiscount.Size = New System.Drawing.Size(100, 24)
        Me.chktotaldiscount.Text = "Discount %"
        Me.Panel5.Controls.Add(Me.chktotaldiscount)
        '
        'txtdiscountper
        '
        Me.txtdiscountper.Name = "txtdiscountper"
        Me.txtdiscountper.Location = New System.Drawing.Point(370, 20)
        Me.txtdiscountper.Size = New System.Drawing.Size(120, 24)
        Me.Panel5.Controls.Add(Me.txtdiscountper)
        '
        'txtdiscountamount
        '
        Me.txtdiscountamount.Name = "txtdiscountamount"
        Me.txtdiscountamount.Location = New System.Drawing.Point(100, 48)
        Me.txtdiscountamount.Size = New System.Drawing.Size(150, 24)
        Me.Panel5.Controls.Add(Me.txtdiscountamount)
        '
        'txtothercharges
        '
        Me.txtothercharges.Name = "txtothercharges"
        Me.txtothercharges.Location = New System.Drawing.Point(350, 48)
        Me.txtothercharges.Size = New System.Drawing.Size(150, 24)
        Me.Panel5.Controls.Add(Me.txtothercharges)
        '
        'txtgtotal
        '
        Me.txtgtotal.Name = "txtgtotal"
        Me.txtgtotal.Location = New System.Drawing.Point(100, 76)
        Me.txtgtotal.Size = New System.Drawing.Size(150, 24)
        Me.Panel5.Controls.Add(Me.txtgtotal)
        '
        'txtpaidamount_main
        '
        Me.txtpaidamount_main.Name = "txtpaidamount_main"
        Me.txtpaidamount_main.Location = New System.Drawing.Point(350, 76)
        Me.txtpaidamount_main.Size = New System.Drawing.Size(150, 24)
        Me.Panel5.Controls.Add(Me.txtpaidamount_main)
        '
        'txtbalance
        '
        Me.txtbalance.Name = "txtbalance"
        Me.txtbalance.Location = New System.Drawing.Point(100, 104)
        Me.txtbalance.Size = New System.Drawing.Size(150, 24)
        Me.Panel5.Controls.Add(Me.txtbalance)
        '
        'txtdue
        '
        Me.txtdue.Name = "txtdue"
        Me.txtdue.Location = New System.Drawing.Point(350, 104)
        Me.txtdue.Size = New System.Drawing.Size(150, 24)
        Me.Panel5.Controls.Add(Me.txtdue)
        '
        'cmbmode
        '
        Me.cmbmode.Name = "cmbmode"
        Me.cmbmode.Location = New System.Drawing.Point(100, 132)
        Me.cmbmode.Size = New System.Drawing.Size(120, 24)
        Me.cmbmode.Items.AddRange(New Object() {"Cash", "Card", "UPI", "Cheque"})
        Me.Panel5.Controls.Add(Me.cmbmode)
        '
        'txtremarks
        '
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Location = New System.Drawing.Point(320, 132)
        Me.txtremarks.Size = New System.Drawing.Size(260, 24)
        Me.Panel5.Controls.Add(Me.txtremarks)
        '
        'txttdate
        '
        Me.txttdate.Name = "txttdate"
        Me.txttdate.Location = New System.Drawing.Point(100, 10)
        Me.txttdate.Size = New System.Drawing.Size(150, 24)
        Me.txttdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txttdate.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        Me.Panel3.Controls.Add(Me.txttdate)
        '
        'txttamount
        '
        Me.txttamount.Name = "txttamount"
        Me.txttamount.Location = New System.Drawing.Point(350, 10)
        Me.txttamount.Size = New System.Drawing.Size(150, 24)
        Me.Panel3.Controls.Add(Me.txttamount)
        '
        'txttmode
        '
        Me.txttmode.Name = "txttmode"
        Me.txttmode.Location = New System.Drawing.Point(100, 38)
        Me.txttmode.Size = New System.Drawing.Size(120, 24)
        Me.txttmode.Items.AddRange(New Object() {"Cash", "Card", "UPI", "Cheque"})
        Me.Panel3.Controls.Add(Me.txttmode)
        '
        'txttremark
        '
        Me.txttremark.Name = "txttremark"
        Me.txttremark.Location = New System.Drawing.Point(320, 38)
        Me.txttremark.Size = New System.Drawing.Size(150, 24)
        Me.Panel3.Controls.Add(Me.txttremark)
        '
        'Button8
        '
        Me.Button8.Name = "Button8"
        Me.Button8.Location = New System.Drawing.Point(10, 66)
        Me.Button8.Size = New System.Drawing.Size(100, 26)
        Me.Button8.Text = "Add Payment"
        Me.Panel3.Controls.Add(Me.Button8)
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Location = New System.Drawing.Point(120, 66)
        Me.LinkLabel6.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel6.Text = "New"
        Me.Panel3.Controls.Add(Me.LinkLabel6)
        '
        'LinkLabel11
        '
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Location = New System.Drawing.Point(220, 66)
        Me.LinkLabel11.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel11.Text = "X"
        Me.Panel3.Controls.Add(Me.LinkLabel11)
        '
        'txtheading
        '
        Me.txtheading.Name = "txtheading"
        Me.txtheading.Location = New System.Drawing.Point(100, 20)
        Me.txtheading.Size = New System.Drawing.Size(150, 24)
        Me.Panel4.Controls.Add(Me.txtheading)
        '
        'txtmethod
        '
        Me.txtmethod.Name = "txtmethod"
        Me.txtmethod.Location = New System.Drawing.Point(350, 20)
        Me.txtmethod.Size = New System.Drawing.Size(150, 24)
        Me.Panel4.Controls.Add(Me.txtmethod)
        '
        'txtrepno
        '
        Me.txtrepno.Name = "txtrepno"
        Me.txtrepno.Location = New System.Drawing.Point(100, 48)
        Me.txtrepno.Size = New System.Drawing.Size(150, 24)
        Me.Panel4.Controls.Add(Me.txtrepno)
        '
        'txtreportingdate
        '
        Me.txtreportingdate.Name = "txtreportingdate"
        Me.txtreportingdate.Location = New System.Drawing.Point(350, 48)
        Me.txtreportingdate.Size = New System.Drawing.Size(150, 24)
        Me.txtreportingdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtreportingdate.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        Me.Panel4.Controls.Add(Me.txtreportingdate)
        '
        'cbformula
        '
        Me.cbformula.Name = "cbformula"
        Me.cbformula.Location = New System.Drawing.Point(10, 76)
        Me.cbformula.Size = New System.Drawing.Size(100, 24)
        Me.cbformula.Text = "Formula"
        Me.Panel4.Controls.Add(Me.cbformula)
        '
        'cbnewpage
        '
        Me.cbnewpage.Name = "cbnewpage"
        Me.cbnewpage.Location = New System.Drawing.Point(120, 76)
        Me.cbnewpage.Size = New System.Drawing.Size(100, 24)
        Me.cbnewpage.Text = "New Page"
        Me.Panel4.Controls.Add(Me.cbnewpage)
        '
        'txtcomment
        '
        Me.txtcomment.Name = "txtcomment"
        Me.txtcomment.Location = New System.Drawing.Point(100, 104)
        Me.txtcomment.Size = New System.Drawing.Size(260, 24)
        Me.Panel4.Controls.Add(Me.txtcomment)
        '
        'Button3
        '
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(370, 104)
        Me.Button3.Size = New System.Drawing.Size(100, 26)
        Me.Button3.Text = "Save Report"
        Me.Panel4.Controls.Add(Me.Button3)
        '
        'btnnext
        '
        Me.btnnext.Name = "btnnext"
        Me.btnnext.Location = New System.Drawing.Point(230, 76)
        Me.btnnext.Size = New System.Drawing.Size(100, 26)
        Me.btnnext.Text = "Next"
        Me.Panel4.Controls.Add(Me.btnnext)
        '
        'cmbpackage
        '
        Me.cmbpackage.Name = "cmbpackage"
        Me.cmbpackage.Location = New System.Drawing.Point(100, 20)
        Me.cmbpackage.Size = New System.Drawing.Size(120, 24)
        Me.GroupBox5.Controls.Add(Me.cmbpackage)
        '
        'btnaddpack
        '
        Me.btnaddpack.Name = "btnaddpack"
        Me.btnaddpack.Location = New System.Drawing.Point(230, 20)
        Me.btnaddpack.Size = New System.Drawing.Size(100, 26)
        Me.btnaddpack.Text = "Add"
        Me.GroupBox5.Controls.Add(Me.btnaddpack)
        '
        'btnpackclose
        '
        Me.btnpackclose.Name = "btnpackclose"
        Me.btnpackclose.Location = New System.Drawing.Point(340, 20)
        Me.btnpackclose.Size = New System.Drawing.Size(100, 26)
        Me.btnpackclose.Text = "Close"
        Me.GroupBox5.Controls.Add(Me.btnpackclose)
        '
        'txtpackagetest
        '
        Me.txtpackagetest.Name = "txtpackagetest"
        Me.txtpackagetest.Location = New System.Drawing.Point(100, 48)
        Me.txtpackagetest.Size = New System.Drawing.Size(260, 24)
        Me.GroupBox5.Controls.Add(Me.txtpackagetest)
        '
        'btnchangerate
        '
        Me.btnchangerate.Name = "btnchangerate"
        Me.btnchangerate.Location = New System.Drawing.Point(10, 20)
        Me.btnchangerate.Size = New System.Drawing.Size(100, 26)
        Me.btnchangerate.Text = "Change"
        Me.gbpricechange.Controls.Add(Me.btnchangerate)
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Location = New System.Drawing.Point(120, 20)
        Me.LinkLabel8.Size = New System.Drawing.Size(90, 24)
        Me.LinkLabel8.Text = "X"
        Me.gbpricechange.Controls.Add(Me.LinkLabel8)
        '
        'LinkLabel10
        '
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Location = New System.Drawing.Point(10, 20)
        Me.LinkLabel10.Size = New System.Drawing.Size(90, 20)
        Me.LinkLabel10.Text = "X"
        Me.gb3.Controls.Add(Me.LinkLabel10)
        '
        'LinkLabel9
        '
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Location = New System.Drawing.Point(10, 20)
        Me.LinkLabel9.Size = New System.Drawing.Size(90, 20)
        Me.LinkLabel9.Text = "X"
        Me.GroupBox2.Controls.Add(Me.LinkLabel9)
        '
        'txtclientid
        '
        Me.txtclientid.Name = "txtclientid"
        Me.txtclientid.Location = New System.Drawing.Point(0, 0)
        Me.txtclientid.Size = New System.Drawing.Size(10, 20)
        Me.txtclientid.Visible = False
        '
        'txtid
        '
        Me.txtid.Name = "txtid"
        Me.txtid.Location = New System.Drawing.Point(0, 0)
        Me.txtid.Size = New System.Drawing.Size(10, 20)
        Me.txtid.Visible = False
        '
        'txtproductid
        '
        Me.txtproductid.Name = "txtproductid"
        Me.txtproductid.Location = New System.Drawing.Point(0, 0)
        Me.txtproductid.Size = New System.Drawing.Size(10, 20)
        Me.txtproductid.Visible = False
        '
        'txtdocid
        '
        Me.txtdocid.Name = "txtdocid"
        Me.txtdocid.Location = New System.Drawing.Point(0, 0)
        Me.txtdocid.Size = New System.Drawing.Size(10, 20)
        Me.txtdocid.Visible = False
        '
        'txtagid
        '
        Me.txtagid.Name = "txtagid"
        Me.txtagid.Location = New System.Drawing.Point(0, 0)
        Me.txtagid.Size = New System.Drawing.Size(10, 20)
        Me.txtagid.Visible = False
        '
        'txtdid
        '
        Me.txtdid.Name = "txtdid"
        Me.txtdid.Location = New System.Drawing.Point(0, 0)
        Me.txtdid.Size = New System.Drawing.Size(10, 20)
        Me.txtdid.Visible = False
        '
        'txttid
        '
        Me.txttid.Name = "txttid"
        Me.txttid.Location = New System.Drawing.Point(0, 0)
        Me.txttid.Size = New System.Drawing.Size(10, 20)
        Me.txttid.Visible = False
        '
        'txtbillingid
        '
        Me.txtbillingid.Name = "txtbillingid"
        Me.txtbillingid.Location = New System.Drawing.Point(0, 0)
        Me.txtbillingid.Size = New System.Drawing.Size(10, 20)
        Me.txtbillingid.Visible = False
        '
        'txtrepid
        '
        Me.txtrepid.Name = "txtrepid"
        Me.txtrepid.Location = New System.Drawing.Point(0, 0)
        Me.txtrepid.Size = New System.Drawing.Size(10, 20)
        Me.txtrepid.Visible = False
        '
        'txtproid
        '
        Me.txtproid.Name = "txtproid"
        Me.txtproid.Location = New System.Drawing.Point(0, 0)
        Me.txtproid.Size = New System.Drawing.Size(10, 20)
        Me.txtproid.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Size = New System.Drawing.Size(10, 20)
        Me.TextBox1.Visible = False
        '
        'dgv
        '
        Me.dgv.Name = "dgv"
        Me.dgv.Location = New System.Drawing.Point(10, 280)
        Me.dgv.Size = New System.Drawing.Size(600, 220)
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Delete, Me.prt, Me.slt, Me.productid, Me.did, Me.ProductName, Me.type, Me.price, Me.reporting, Me.unit})
        Me.Delete.Name = "Delete"
        Me.Delete.HeaderText = "Delete"
        Me.Delete.Text = "Delete"
        Me.Delete.UseColumnTextForButtonValue = True
        Me.prt.Name = "prt"
        Me.prt.HeaderText = "Report"
        Me.prt.Text = "Report"
        Me.prt.UseColumnTextForButtonValue = True
        Me.slt.Name = "slt"
        Me.slt.HeaderText = "Select"
        Me.productid.Name = "productid"
        Me.productid.HeaderText = "Test ID"
        Me.did.Name = "did"
        Me.did.HeaderText = "ID"
        Me.ProductName.Name = "ProductName"
        Me.ProductName.HeaderText = "Test"
        Me.type.Name = "type"
        Me.type.HeaderText = "Type"
        Me.price.Name = "price"
        Me.price.HeaderText = "Price"
        Me.reporting.Name = "reporting"
        Me.reporting.HeaderText = "Reporting"
        Me.unit.Name = "unit"
        Me.unit.HeaderText = "Unit"
        '
        'dgv2
        '
        Me.dgv2.Name = "dgv2"
        Me.dgv2.Location = New System.Drawing.Point(10, 134)
        Me.dgv2.Size = New System.Drawing.Size(540, 156)
        Me.dgv2.AllowUserToAddRows = False
        Me.dgv2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Bold, Me.Detete, Me.val1, Me.val2, Me.val3, Me.val4, Me.val5, Me.min, Me.max, Me.testcode, Me.method})
        Me.Panel4.Controls.Add(Me.dgv2)
        Me.Bold.Name = "Bold"
        Me.Bold.HeaderText = "Bold"
        Me.Bold.TrueValue = 1
        Me.Bold.FalseValue = 0
        Me.Detete.Name = "Detete"
        Me.Detete.HeaderText = "Delete"
        Me.Detete.Text = "Delete"
        Me.Detete.UseColumnTextForButtonValue = True
        Me.val1.Name = "val1"
        Me.val1.HeaderText = "Test"
        Me.val2.Name = "val2"
        Me.val2.HeaderText = "Unit"
        Me.val3.Name = "val3"
        Me.val3.HeaderText = "Result"
        Me.val4.Name = "val4"
        Me.val4.HeaderText = "Value 4"
        Me.val5.Name = "val5"
        Me.val5.HeaderText = "Value 5"
        Me.min.Name = "min"
        Me.min.HeaderText = "Min"
        Me.max.Name = "max"
        Me.max.HeaderText = "Max"
        Me.testcode.Name = "testcode"
        Me.testcode.HeaderText = "Code"
        Me.method.Name = "method"
        Me.method.HeaderText = "Method"
        '
        'dgv3
        '
        Me.dgv3.Name = "dgv3"
        Me.dgv3.Location = New System.Drawing.Point(10, 40)
        Me.dgv3.Size = New System.Drawing.Size(310, 150)
        Me.dgv3.AllowUserToAddRows = False
        Me.dgv3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.gb3.Controls.Add(Me.dgv3)
        Me.Column1.Name = "Column1"
        Me.Column1.HeaderText = "Test"
        Me.Column2.Name = "Column2"
        Me.Column2.HeaderText = "Value"
        '
        'dgvt
        '
        Me.dgvt.Name = "dgvt"
        Me.dgvt.Location = New System.Drawing.Point(10, 96)
        Me.dgvt.Size = New System.Drawing.Size(540, 100)
        Me.dgvt.AllowUserToAddRows = False
        Me.dgvt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tedit, Me.DataGridViewButtonColumn3, Me.tid, Me.tdate, Me.tamount, Me.tmode, Me.tremark, Me.tuserid})
        Me.Panel3.Controls.Add(Me.dgvt)
        Me.tedit.Name = "tedit"
        Me.tedit.HeaderText = "Edit"
        Me.tedit.Text = "Edit"
        Me.tedit.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.HeaderText = "Delete"
        Me.DataGridViewButtonColumn3.Text = "Delete"
        Me.DataGridViewButtonColumn3.UseColumnTextForButtonValue = True
        Me.tid.Name = "tid"
        Me.tid.HeaderText = "ID"
        Me.tdate.Name = "tdate"
        Me.tdate.HeaderText = "Date"
        Me.tamount.Name = "tamount"
        Me.tamount.HeaderText = "Amount"
        Me.tmode.Name = "tmode"
        Me.tmode.HeaderText = "Mode"
        Me.tremark.Name = "tremark"
        Me.tremark.HeaderText = "Remark"
        Me.tuserid.Name = "tuserid"
        Me.tuserid.HeaderText = "User"
        '
        'dgv4
        '
        Me.dgv4.Name = "dgv4"
        Me.dgv4.Location = New System.Drawing.Point(620, 590)
        Me.dgv4.Size = New System.Drawing.Size(560, 200)
        Me.dgv4.AllowUserToAddRows = False
        Me.dgv4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.productid1, Me.did1, Me.productname1, Me.description1, Me.price1, Me.reporting1, Me.unit1})
        Me.productid1.Name = "productid1"
        Me.productid1.HeaderText = "Test ID"
        Me.did1.Name = "did1"
        Me.did1.HeaderText = "ID"
        Me.productname1.Name = "productname1"
        Me.productname1.HeaderText = "Test"
        Me.description1.Name = "description1"
        Me.description1.HeaderText = "Type"
        Me.price1.Name = "price1"
        Me.price1.HeaderText = "Price"
        Me.reporting1.Name = "reporting1"
        Me.reporting1.HeaderText = "Reporting"
        Me.unit1.Name = "unit1"
        Me.unit1.HeaderText = "Unit"
        '
        'lstclient
        '
        Me.lstclient.Name = "lstclient"
        Me.lstclient.Location = New System.Drawing.Point(110, 110)
        Me.lstclient.Size = New System.Drawing.Size(420, 160)
        Me.lstclient.View = System.Windows.Forms.View.Details
        Me.lstclient.FullRowSelect = True
        Me.lstclient.Visible = False
        Me.lstclient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id})
        Me.id.Text = "Id"
        Me.id.Width = 0
        Me.lstclient.Columns.Add("Name", 150)
        Me.lstclient.Columns.Add("Age", 50)
        Me.lstclient.Columns.Add("Sex", 60)
        Me.lstclient.Columns.Add("Mobile", 150)
        '
        'lsttest
        '
        Me.lsttest.Name = "lsttest"
        Me.lsttest.Location = New System.Drawing.Point(10, 40)
        Me.lsttest.Size = New System.Drawing.Size(440, 210)
        Me.lsttest.View = System.Windows.Forms.View.Details
        Me.lsttest.FullRowSelect = True
        Me.lsttest.Visible = False
        Me.lsttest.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.age, Me.sex})
        Me.GroupBox2.Controls.Add(Me.lsttest)
        Me.age.Text = "Id"
        Me.age.Width = 0
        Me.sex.Text = "Name"
        Me.sex.Width = 200
        Me.lsttest.Columns.Add("Price", 150)
        '
        'lstdoctor
        '
        Me.lstdoctor.Name = "lstdoctor"
        Me.lstdoctor.Location = New System.Drawing.Point(110, 190)
        Me.lstdoctor.Size = New System.Drawing.Size(420, 160)
        Me.lstdoctor.View = System.Windows.Forms.View.Details
        Me.lstdoctor.FullRowSelect = True
        Me.lstdoctor.Visible = False
        Me.lstdoctor.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.doc})
        Me.ColumnHeader4.Text = "Id"
        Me.ColumnHeader4.Width = 0
        Me.doc.Text = "Name"
        Me.doc.Width = 200
        '
        'lstagent
        '
        Me.lstagent.Name = "lstagent"
        Me.lstagent.Location = New System.Drawing.Point(610, 190)
        Me.lstagent.Size = New System.Drawing.Size(420, 160)
        Me.lstagent.View = System.Windows.Forms.View.Details
        Me.lstagent.FullRowSelect = True
        Me.lstagent.Visible = False
        Me.lstagent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader5})
        Me.ColumnHeader2.Text = "Id"
        Me.ColumnHeader2.Width = 0
        Me.ColumnHeader5.Text = "Name"
        Me.ColumnHeader5.Width = 200
        '
        'frmSalesInvoiceEntry
        '
        Me.ClientSize = New System.Drawing.Size(1190, 800)
        Me.Controls.Add(Me.lstclient)
        Me.Controls.Add(Me.lstdoctor)
        Me.Controls.Add(Me.lstagent)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.gbpricechange)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtinvno)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtdate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtddate)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtupdatedon)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmbstatus)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cmbgroup)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbtitle)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.btnnewold)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtfather)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.cmbsex)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtage)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbdmy)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtagedays)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtmobile)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtaddress)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txtupid)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtdoctor)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.lblagent)
        Me.Controls.Add(Me.txtagent)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtproduct)
        Me.Controls.Add(Me.LinkLabel7)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtdesc)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.txtunit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txthsn)
        Me.Controls.Add(Me.txtprice)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.LinkLabel5)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.btnreprint)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.btnnew)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.txtclientid)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.txtproductid)
        Me.Controls.Add(Me.txtdocid)
        Me.Controls.Add(Me.txtagid)
        Me.Controls.Add(Me.txtdid)
        Me.Controls.Add(Me.txttid)
        Me.Controls.Add(Me.txtbillingid)
        Me.Controls.Add(Me.txtrepid)
        Me.Controls.Add(Me.txtproid)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.dgv4)
        Me.KeyPreview = True
        Me.Name = "frmSalesInvoiceEntry"
        Me.Text = "Billing"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents btnnew As System.Windows.Forms.Button
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel

    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtage As System.Windows.Forms.TextBox
    Friend WithEvents cmbsex As System.Windows.Forms.ComboBox
    Friend WithEvents age As System.Windows.Forms.ColumnHeader
    Friend WithEvents sex As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dgv2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtmethod As System.Windows.Forms.TextBox
    Friend WithEvents txtheading As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtbillingid As System.Windows.Forms.TextBox
    Friend WithEvents txtrepno As System.Windows.Forms.TextBox
    Friend WithEvents txtcomment As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtrepid As System.Windows.Forms.TextBox
    Friend WithEvents btnreprint As System.Windows.Forms.Button
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnaddpack As System.Windows.Forms.Button
    Friend WithEvents cmbpackage As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnpackclose As System.Windows.Forms.Button
    Friend WithEvents txtproid As System.Windows.Forms.TextBox
    Friend WithEvents cbformula As System.Windows.Forms.CheckBox
    Friend WithEvents cmbdmy As System.Windows.Forms.ComboBox
    Friend WithEvents txtreportingdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtpackagetest As System.Windows.Forms.TextBox
    Friend WithEvents cmbtitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtdocid As System.Windows.Forms.TextBox
    Friend WithEvents txtdoctor As System.Windows.Forms.TextBox
    Friend WithEvents lstdoctor As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents doc As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtbalance As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtremarks As System.Windows.Forms.TextBox
    Friend WithEvents cmbgroup As System.Windows.Forms.ComboBox
    Friend WithEvents gb3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgv3 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnnext As System.Windows.Forms.Button
    Friend WithEvents gbpricechange As System.Windows.Forms.GroupBox
    Friend WithEvents btnchangerate As System.Windows.Forms.Button
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtdid As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label

End Class
