Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableinvoice As invoiceDataTable
    
    Private tablelable As lableDataTable
    
    Private tablereport As reportDataTable
    
    Private tabletblcashbook As tblcashbookDataTable
    
    Private tabletbldoctor As tbldoctorDataTable
    
    Private tableref As refDataTable
    
    Private tabledocref As docrefDataTable
    
    Private tabletallysheet As tallysheetDataTable
    
    Private tablerec_report As rec_reportDataTable
    
    Private tabletblreceipt As tblreceiptDataTable
    
    Private tablepending_report As pending_reportDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("invoice")) Is Nothing) Then
                MyBase.Tables.Add(New invoiceDataTable(ds.Tables("invoice")))
            End If
            If (Not (ds.Tables("lable")) Is Nothing) Then
                MyBase.Tables.Add(New lableDataTable(ds.Tables("lable")))
            End If
            If (Not (ds.Tables("report")) Is Nothing) Then
                MyBase.Tables.Add(New reportDataTable(ds.Tables("report")))
            End If
            If (Not (ds.Tables("tblcashbook")) Is Nothing) Then
                MyBase.Tables.Add(New tblcashbookDataTable(ds.Tables("tblcashbook")))
            End If
            If (Not (ds.Tables("tbldoctor")) Is Nothing) Then
                MyBase.Tables.Add(New tbldoctorDataTable(ds.Tables("tbldoctor")))
            End If
            If (Not (ds.Tables("ref")) Is Nothing) Then
                MyBase.Tables.Add(New refDataTable(ds.Tables("ref")))
            End If
            If (Not (ds.Tables("docref")) Is Nothing) Then
                MyBase.Tables.Add(New docrefDataTable(ds.Tables("docref")))
            End If
            If (Not (ds.Tables("tallysheet")) Is Nothing) Then
                MyBase.Tables.Add(New tallysheetDataTable(ds.Tables("tallysheet")))
            End If
            If (Not (ds.Tables("rec_report")) Is Nothing) Then
                MyBase.Tables.Add(New rec_reportDataTable(ds.Tables("rec_report")))
            End If
            If (Not (ds.Tables("tblreceipt")) Is Nothing) Then
                MyBase.Tables.Add(New tblreceiptDataTable(ds.Tables("tblreceipt")))
            End If
            If (Not (ds.Tables("pending report")) Is Nothing) Then
                MyBase.Tables.Add(New pending_reportDataTable(ds.Tables("pending report")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invoice() As invoiceDataTable
        Get
            Return Me.tableinvoice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lable() As lableDataTable
        Get
            Return Me.tablelable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property report() As reportDataTable
        Get
            Return Me.tablereport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblcashbook() As tblcashbookDataTable
        Get
            Return Me.tabletblcashbook
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbldoctor() As tbldoctorDataTable
        Get
            Return Me.tabletbldoctor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ref() As refDataTable
        Get
            Return Me.tableref
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property docref() As docrefDataTable
        Get
            Return Me.tabledocref
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tallysheet() As tallysheetDataTable
        Get
            Return Me.tabletallysheet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property rec_report() As rec_reportDataTable
        Get
            Return Me.tablerec_report
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblreceipt() As tblreceiptDataTable
        Get
            Return Me.tabletblreceipt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pending_report() As pending_reportDataTable
        Get
            Return Me.tablepending_report
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("invoice")) Is Nothing) Then
                MyBase.Tables.Add(New invoiceDataTable(ds.Tables("invoice")))
            End If
            If (Not (ds.Tables("lable")) Is Nothing) Then
                MyBase.Tables.Add(New lableDataTable(ds.Tables("lable")))
            End If
            If (Not (ds.Tables("report")) Is Nothing) Then
                MyBase.Tables.Add(New reportDataTable(ds.Tables("report")))
            End If
            If (Not (ds.Tables("tblcashbook")) Is Nothing) Then
                MyBase.Tables.Add(New tblcashbookDataTable(ds.Tables("tblcashbook")))
            End If
            If (Not (ds.Tables("tbldoctor")) Is Nothing) Then
                MyBase.Tables.Add(New tbldoctorDataTable(ds.Tables("tbldoctor")))
            End If
            If (Not (ds.Tables("ref")) Is Nothing) Then
                MyBase.Tables.Add(New refDataTable(ds.Tables("ref")))
            End If
            If (Not (ds.Tables("docref")) Is Nothing) Then
                MyBase.Tables.Add(New docrefDataTable(ds.Tables("docref")))
            End If
            If (Not (ds.Tables("tallysheet")) Is Nothing) Then
                MyBase.Tables.Add(New tallysheetDataTable(ds.Tables("tallysheet")))
            End If
            If (Not (ds.Tables("rec_report")) Is Nothing) Then
                MyBase.Tables.Add(New rec_reportDataTable(ds.Tables("rec_report")))
            End If
            If (Not (ds.Tables("tblreceipt")) Is Nothing) Then
                MyBase.Tables.Add(New tblreceiptDataTable(ds.Tables("tblreceipt")))
            End If
            If (Not (ds.Tables("pending report")) Is Nothing) Then
                MyBase.Tables.Add(New pending_reportDataTable(ds.Tables("pending report")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableinvoice = CType(MyBase.Tables("invoice"),invoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvoice) Is Nothing) Then
                Me.tableinvoice.InitVars
            End If
        End If
        Me.tablelable = CType(MyBase.Tables("lable"),lableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelable) Is Nothing) Then
                Me.tablelable.InitVars
            End If
        End If
        Me.tablereport = CType(MyBase.Tables("report"),reportDataTable)
        If (initTable = true) Then
            If (Not (Me.tablereport) Is Nothing) Then
                Me.tablereport.InitVars
            End If
        End If
        Me.tabletblcashbook = CType(MyBase.Tables("tblcashbook"),tblcashbookDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblcashbook) Is Nothing) Then
                Me.tabletblcashbook.InitVars
            End If
        End If
        Me.tabletbldoctor = CType(MyBase.Tables("tbldoctor"),tbldoctorDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbldoctor) Is Nothing) Then
                Me.tabletbldoctor.InitVars
            End If
        End If
        Me.tableref = CType(MyBase.Tables("ref"),refDataTable)
        If (initTable = true) Then
            If (Not (Me.tableref) Is Nothing) Then
                Me.tableref.InitVars
            End If
        End If
        Me.tabledocref = CType(MyBase.Tables("docref"),docrefDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledocref) Is Nothing) Then
                Me.tabledocref.InitVars
            End If
        End If
        Me.tabletallysheet = CType(MyBase.Tables("tallysheet"),tallysheetDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletallysheet) Is Nothing) Then
                Me.tabletallysheet.InitVars
            End If
        End If
        Me.tablerec_report = CType(MyBase.Tables("rec_report"),rec_reportDataTable)
        If (initTable = true) Then
            If (Not (Me.tablerec_report) Is Nothing) Then
                Me.tablerec_report.InitVars
            End If
        End If
        Me.tabletblreceipt = CType(MyBase.Tables("tblreceipt"),tblreceiptDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblreceipt) Is Nothing) Then
                Me.tabletblreceipt.InitVars
            End If
        End If
        Me.tablepending_report = CType(MyBase.Tables("pending report"),pending_reportDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepending_report) Is Nothing) Then
                Me.tablepending_report.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableinvoice = New invoiceDataTable()
        MyBase.Tables.Add(Me.tableinvoice)
        Me.tablelable = New lableDataTable()
        MyBase.Tables.Add(Me.tablelable)
        Me.tablereport = New reportDataTable()
        MyBase.Tables.Add(Me.tablereport)
        Me.tabletblcashbook = New tblcashbookDataTable()
        MyBase.Tables.Add(Me.tabletblcashbook)
        Me.tabletbldoctor = New tbldoctorDataTable()
        MyBase.Tables.Add(Me.tabletbldoctor)
        Me.tableref = New refDataTable()
        MyBase.Tables.Add(Me.tableref)
        Me.tabledocref = New docrefDataTable()
        MyBase.Tables.Add(Me.tabledocref)
        Me.tabletallysheet = New tallysheetDataTable()
        MyBase.Tables.Add(Me.tabletallysheet)
        Me.tablerec_report = New rec_reportDataTable()
        MyBase.Tables.Add(Me.tablerec_report)
        Me.tabletblreceipt = New tblreceiptDataTable()
        MyBase.Tables.Add(Me.tabletblreceipt)
        Me.tablepending_report = New pending_reportDataTable()
        MyBase.Tables.Add(Me.tablepending_report)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeinvoice() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializereport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblcashbook() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbldoctor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeref() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedocref() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetallysheet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializerec_report() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblreceipt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializepending_report() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class invoiceDataTable
        Inherits Global.System.Data.TypedTableBase(Of invoiceRow)
        
        Private columnclientname As Global.System.Data.DataColumn
        
        Private columnadress As Global.System.Data.DataColumn
        
        Private columnmobile As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnheaderid As Global.System.Data.DataColumn
        
        Private columnproductname As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        Private columnunit As Global.System.Data.DataColumn
        
        Private columnqty As Global.System.Data.DataColumn
        
        Private columnprice As Global.System.Data.DataColumn
        
        Private columnamount As Global.System.Data.DataColumn
        
        Private columninvno As Global.System.Data.DataColumn
        
        Private columnedate As Global.System.Data.DataColumn
        
        Private columnddate As Global.System.Data.DataColumn
        
        Private columndisper As Global.System.Data.DataColumn
        
        Private columnothercharges As Global.System.Data.DataColumn
        
        Private columnpaidamount As Global.System.Data.DataColumn
        
        Private columnpaymenttype As Global.System.Data.DataColumn
        
        Private columnremarks As Global.System.Data.DataColumn
        
        Private columndiscount As Global.System.Data.DataColumn
        
        Private columntotal As Global.System.Data.DataColumn
        
        Private columnbalance As Global.System.Data.DataColumn
        
        Private columndue As Global.System.Data.DataColumn
        
        Private columnsubtotal As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columnsex As Global.System.Data.DataColumn
        
        Private columnage As Global.System.Data.DataColumn
        
        Private columndescription1 As Global.System.Data.DataColumn
        
        Private columninvno1 As Global.System.Data.DataColumn
        
        Private columndocname As Global.System.Data.DataColumn
        
        Private columnclientid As Global.System.Data.DataColumn
        
        Private columnupdatedate As Global.System.Data.DataColumn
        
        Private columnuserid As Global.System.Data.DataColumn
        
        Private columnhosgroup As Global.System.Data.DataColumn
        
        Private columnrefby As Global.System.Data.DataColumn
        
        Private columnproductid As Global.System.Data.DataColumn
        
        Private columnreporting As Global.System.Data.DataColumn
        
        Private columndmy As Global.System.Data.DataColumn
        
        Private columntitle As Global.System.Data.DataColumn
        
        Private columndocid As Global.System.Data.DataColumn
        
        Private columnhospital As Global.System.Data.DataColumn
        
        Private columndoccontact As Global.System.Data.DataColumn
        
        Private columndocaddress As Global.System.Data.DataColumn
        
        Private columnf1 As Global.System.Data.DataColumn
        
        Private columnf2 As Global.System.Data.DataColumn
        
        Private columnf3 As Global.System.Data.DataColumn
        
        Private columnage1 As Global.System.Data.DataColumn
        
        Private columnfather As Global.System.Data.DataColumn
        
        Private columnagname As Global.System.Data.DataColumn
        
        Private columnUser_Name As Global.System.Data.DataColumn
        
        Private columnUser_Address As Global.System.Data.DataColumn
        
        Private columnUser_GSTIN As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnupid As Global.System.Data.DataColumn
        
        Private columnUser_Status As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event invoiceRowChanging As invoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event invoiceRowChanged As invoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event invoiceRowDeleting As invoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event invoiceRowDeleted As invoiceRowChangeEventHandler
        
    End Class
    
    Partial Public Class invoiceDataTable

        Public Sub New()
            Me.TableName = "invoice"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Namespace = table.Namespace
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property clientnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnclientname
            End Get
        End Property

        Public ReadOnly Property adressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadress
            End Get
        End Property

        Public ReadOnly Property mobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmobile
            End Get
        End Property

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property headeridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnheaderid
            End Get
        End Property

        Public ReadOnly Property productnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproductname
            End Get
        End Property

        Public ReadOnly Property descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescription
            End Get
        End Property

        Public ReadOnly Property unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunit
            End Get
        End Property

        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property

        Public ReadOnly Property priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice
            End Get
        End Property

        Public ReadOnly Property amountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnamount
            End Get
        End Property

        Public ReadOnly Property invnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninvno
            End Get
        End Property

        Public ReadOnly Property edateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnedate
            End Get
        End Property

        Public ReadOnly Property ddateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnddate
            End Get
        End Property

        Public ReadOnly Property disperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisper
            End Get
        End Property

        Public ReadOnly Property otherchargesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnothercharges
            End Get
        End Property

        Public ReadOnly Property paidamountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaidamount
            End Get
        End Property

        Public ReadOnly Property paymenttypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaymenttype
            End Get
        End Property

        Public ReadOnly Property remarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarks
            End Get
        End Property

        Public ReadOnly Property discountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiscount
            End Get
        End Property

        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        Public ReadOnly Property balanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbalance
            End Get
        End Property

        Public ReadOnly Property dueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndue
            End Get
        End Property

        Public ReadOnly Property subtotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubtotal
            End Get
        End Property

        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property

        Public ReadOnly Property sexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsex
            End Get
        End Property

        Public ReadOnly Property ageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnage
            End Get
        End Property

        Public ReadOnly Property description1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescription1
            End Get
        End Property

        Public ReadOnly Property invno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columninvno1
            End Get
        End Property

        Public ReadOnly Property docnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocname
            End Get
        End Property

        Public ReadOnly Property clientidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnclientid
            End Get
        End Property

        Public ReadOnly Property updatedateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnupdatedate
            End Get
        End Property

        Public ReadOnly Property useridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuserid
            End Get
        End Property

        Public ReadOnly Property hosgroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhosgroup
            End Get
        End Property

        Public ReadOnly Property refbyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrefby
            End Get
        End Property

        Public ReadOnly Property productidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproductid
            End Get
        End Property

        Public ReadOnly Property reportingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreporting
            End Get
        End Property

        Public ReadOnly Property dmyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndmy
            End Get
        End Property

        Public ReadOnly Property titleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitle
            End Get
        End Property

        Public ReadOnly Property docidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocid
            End Get
        End Property

        Public ReadOnly Property hospitalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhospital
            End Get
        End Property

        Public ReadOnly Property doccontactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndoccontact
            End Get
        End Property

        Public ReadOnly Property docaddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocaddress
            End Get
        End Property

        Public ReadOnly Property f1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf1
            End Get
        End Property

        Public ReadOnly Property f2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf2
            End Get
        End Property

        Public ReadOnly Property f3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf3
            End Get
        End Property

        Public ReadOnly Property age1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnage1
            End Get
        End Property

        Public ReadOnly Property fatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfather
            End Get
        End Property

        Public ReadOnly Property agnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagname
            End Get
        End Property

        Public ReadOnly Property User_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Name
            End Get
        End Property

        Public ReadOnly Property User_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Address
            End Get
        End Property

        Public ReadOnly Property User_GSTINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_GSTIN
            End Get
        End Property

        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property

        Public ReadOnly Property upidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnupid
            End Get
        End Property

        Public ReadOnly Property User_StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Status
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As invoiceRow
            Get
                Return CType(Me.Rows(index),invoiceRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New invoiceRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(invoiceRow)
        End Function

        Friend Sub InitVars()
            Me.columnclientname = MyBase.Columns("clientname")
            Me.columnadress = MyBase.Columns("adress")
            Me.columnmobile = MyBase.Columns("mobile")
            Me.columnid = MyBase.Columns("id")
            Me.columnheaderid = MyBase.Columns("headerid")
            Me.columnproductname = MyBase.Columns("productname")
            Me.columndescription = MyBase.Columns("description")
            Me.columnunit = MyBase.Columns("unit")
            Me.columnqty = MyBase.Columns("qty")
            Me.columnprice = MyBase.Columns("price")
            Me.columnamount = MyBase.Columns("amount")
            Me.columninvno = MyBase.Columns("invno")
            Me.columnedate = MyBase.Columns("edate")
            Me.columnddate = MyBase.Columns("ddate")
            Me.columndisper = MyBase.Columns("disper")
            Me.columnothercharges = MyBase.Columns("othercharges")
            Me.columnpaidamount = MyBase.Columns("paidamount")
            Me.columnpaymenttype = MyBase.Columns("paymenttype")
            Me.columnremarks = MyBase.Columns("remarks")
            Me.columndiscount = MyBase.Columns("discount")
            Me.columntotal = MyBase.Columns("total")
            Me.columnbalance = MyBase.Columns("balance")
            Me.columndue = MyBase.Columns("due")
            Me.columnsubtotal = MyBase.Columns("subtotal")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnsex = MyBase.Columns("sex")
            Me.columnage = MyBase.Columns("age")
            Me.columndescription1 = MyBase.Columns("description1")
            Me.columninvno1 = MyBase.Columns("invno1")
            Me.columndocname = MyBase.Columns("docname")
            Me.columnclientid = MyBase.Columns("clientid")
            Me.columnupdatedate = MyBase.Columns("updatedate")
            Me.columnuserid = MyBase.Columns("userid")
            Me.columnhosgroup = MyBase.Columns("hosgroup")
            Me.columnrefby = MyBase.Columns("refby")
            Me.columnproductid = MyBase.Columns("productid")
            Me.columnreporting = MyBase.Columns("reporting")
            Me.columndmy = MyBase.Columns("dmy")
            Me.columntitle = MyBase.Columns("title")
            Me.columndocid = MyBase.Columns("docid")
            Me.columnhospital = MyBase.Columns("hospital")
            Me.columndoccontact = MyBase.Columns("doccontact")
            Me.columndocaddress = MyBase.Columns("docaddress")
            Me.columnf1 = MyBase.Columns("f1")
            Me.columnf2 = MyBase.Columns("f2")
            Me.columnf3 = MyBase.Columns("f3")
            Me.columnage1 = MyBase.Columns("age1")
            Me.columnfather = MyBase.Columns("father")
            Me.columnagname = MyBase.Columns("agname")
            Me.columnUser_Name = MyBase.Columns("User_Name")
            Me.columnUser_Address = MyBase.Columns("User_Address")
            Me.columnUser_GSTIN = MyBase.Columns("User_GSTIN")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnupid = MyBase.Columns("upid")
            Me.columnUser_Status = MyBase.Columns("User_Status")
        End Sub

        Private Sub InitClass()
            Me.columnclientname = New Global.System.Data.DataColumn("clientname", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclientname)
            Me.columnadress = New Global.System.Data.DataColumn("adress", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress)
            Me.columnmobile = New Global.System.Data.DataColumn("mobile", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmobile)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnheaderid = New Global.System.Data.DataColumn("headerid", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnheaderid)
            Me.columnproductname = New Global.System.Data.DataColumn("productname", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproductname)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnunit = New Global.System.Data.DataColumn("unit", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunit)
            Me.columnqty = New Global.System.Data.DataColumn("qty", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty)
            Me.columnprice = New Global.System.Data.DataColumn("price", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice)
            Me.columnamount = New Global.System.Data.DataColumn("amount", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnamount)
            Me.columninvno = New Global.System.Data.DataColumn("invno", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvno)
            Me.columnedate = New Global.System.Data.DataColumn("edate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnedate)
            Me.columnddate = New Global.System.Data.DataColumn("ddate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnddate)
            Me.columndisper = New Global.System.Data.DataColumn("disper", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndisper)
            Me.columnothercharges = New Global.System.Data.DataColumn("othercharges", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnothercharges)
            Me.columnpaidamount = New Global.System.Data.DataColumn("paidamount", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaidamount)
            Me.columnpaymenttype = New Global.System.Data.DataColumn("paymenttype", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymenttype)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columndiscount = New Global.System.Data.DataColumn("discount", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiscount)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columnbalance = New Global.System.Data.DataColumn("balance", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbalance)
            Me.columndue = New Global.System.Data.DataColumn("due", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndue)
            Me.columnsubtotal = New Global.System.Data.DataColumn("subtotal", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubtotal)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnsex = New Global.System.Data.DataColumn("sex", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsex)
            Me.columnage = New Global.System.Data.DataColumn("age", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnage)
            Me.columndescription1 = New Global.System.Data.DataColumn("description1", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription1)
            Me.columninvno1 = New Global.System.Data.DataColumn("invno1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvno1)
            Me.columndocname = New Global.System.Data.DataColumn("docname", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocname)
            Me.columnclientid = New Global.System.Data.DataColumn("clientid", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclientid)
            Me.columnupdatedate = New Global.System.Data.DataColumn("updatedate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdatedate)
            Me.columnuserid = New Global.System.Data.DataColumn("userid", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuserid)
            Me.columnhosgroup = New Global.System.Data.DataColumn("hosgroup", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhosgroup)
            Me.columnrefby = New Global.System.Data.DataColumn("refby", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrefby)
            Me.columnproductid = New Global.System.Data.DataColumn("productid", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproductid)
            Me.columnreporting = New Global.System.Data.DataColumn("reporting", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreporting)
            Me.columndmy = New Global.System.Data.DataColumn("dmy", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndmy)
            Me.columntitle = New Global.System.Data.DataColumn("title", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitle)
            Me.columndocid = New Global.System.Data.DataColumn("docid", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocid)
            Me.columnhospital = New Global.System.Data.DataColumn("hospital", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhospital)
            Me.columndoccontact = New Global.System.Data.DataColumn("doccontact", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndoccontact)
            Me.columndocaddress = New Global.System.Data.DataColumn("docaddress", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocaddress)
            Me.columnf1 = New Global.System.Data.DataColumn("f1", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf1)
            Me.columnf2 = New Global.System.Data.DataColumn("f2", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf2)
            Me.columnf3 = New Global.System.Data.DataColumn("f3", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf3)
            Me.columnage1 = New Global.System.Data.DataColumn("age1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnage1)
            Me.columnfather = New Global.System.Data.DataColumn("father", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfather)
            Me.columnagname = New Global.System.Data.DataColumn("agname", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagname)
            Me.columnUser_Name = New Global.System.Data.DataColumn("User_Name", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Name)
            Me.columnUser_Address = New Global.System.Data.DataColumn("User_Address", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Address)
            Me.columnUser_GSTIN = New Global.System.Data.DataColumn("User_GSTIN", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_GSTIN)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
            Me.columnupid = New Global.System.Data.DataColumn("upid", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupid)
            Me.columnUser_Status = New Global.System.Data.DataColumn("User_Status", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Status)
        End Sub
    End Class

    Partial Public Class invoiceRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvoice = CType(Me.Table,invoiceDataTable)
        End Sub
    End Class

    Public Delegate Sub invoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As invoiceRowChangeEvent)

    Public Class invoiceRowChangeEvent
        Inherits Global.System.EventArgs
    End Class

    Partial Public Class refDataTable
        Inherits Global.System.Data.TypedTableBase(Of refRow)

        Private columnper As Global.System.Data.DataColumn
        Private columnouts As Global.System.Data.DataColumn
        Private columndiscount As Global.System.Data.DataColumn
        Private columnpaid As Global.System.Data.DataColumn
        Private columndocname As Global.System.Data.DataColumn
        Private columnno As Global.System.Data.DataColumn
        Private columntotal As Global.System.Data.DataColumn

        Public Sub New()
            Me.TableName = "ref"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Namespace = table.Namespace
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property perColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnper
            End Get
        End Property

        Public ReadOnly Property outsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnouts
            End Get
        End Property

        Public ReadOnly Property discountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiscount
            End Get
        End Property

        Public ReadOnly Property paidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaid
            End Get
        End Property

        Public ReadOnly Property docnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocname
            End Get
        End Property

        Public ReadOnly Property noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno
            End Get
        End Property

        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As refRow
            Get
                Return CType(Me.Rows(index),refRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New refRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(refRow)
        End Function

        Friend Sub InitVars()
            Me.columnper = MyBase.Columns("per")
            Me.columnouts = MyBase.Columns("outs")
            Me.columndiscount = MyBase.Columns("discount")
            Me.columnpaid = MyBase.Columns("paid")
            Me.columndocname = MyBase.Columns("docname")
            Me.columnno = MyBase.Columns("no")
            Me.columntotal = MyBase.Columns("total")
        End Sub

        Private Sub InitClass()
            Me.columnper = New Global.System.Data.DataColumn("per", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnper)
            Me.columnouts = New Global.System.Data.DataColumn("outs", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnouts)
            Me.columndiscount = New Global.System.Data.DataColumn("discount", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiscount)
            Me.columnpaid = New Global.System.Data.DataColumn("paid", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaid)
            Me.columndocname = New Global.System.Data.DataColumn("docname", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocname)
            Me.columnno = New Global.System.Data.DataColumn("no", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnno)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
        End Sub
    End Class

    Partial Public Class refRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableref = CType(Me.Table,refDataTable)
        End Sub
    End Class

    Partial Public Class docrefDataTable
        Inherits Global.System.Data.TypedTableBase(Of docrefRow)

        Private columnid As Global.System.Data.DataColumn
        Private columnEntry_Date As Global.System.Data.DataColumn
        Private columnPatient_Name As Global.System.Data.DataColumn
        Private columnAge As Global.System.Data.DataColumn
        Private columnSex As Global.System.Data.DataColumn
        Private columnTest_Name As Global.System.Data.DataColumn
        Private columnTotal As Global.System.Data.DataColumn
        Private columndocname As Global.System.Data.DataColumn
        Private columnf1 As Global.System.Data.DataColumn
        Private columnrefamt As Global.System.Data.DataColumn
        Private columnUserid As Global.System.Data.DataColumn
        Private columnInvoice_No As Global.System.Data.DataColumn
        Private columnsubtotal As Global.System.Data.DataColumn
        Private columnothercharges As Global.System.Data.DataColumn
        Private columnpaidamount As Global.System.Data.DataColumn
        Private columndiscount As Global.System.Data.DataColumn
        Private columnf11 As Global.System.Data.DataColumn
        Private columnAge1 As Global.System.Data.DataColumn
        Private columnTotal1 As Global.System.Data.DataColumn
        Private columnagname As Global.System.Data.DataColumn

        Public Sub New()
            Me.TableName = "docref"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.TableName = table.TableName
            Me.Namespace = table.Namespace
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property Entry_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntry_Date
            End Get
        End Property

        Public ReadOnly Property Patient_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPatient_Name
            End Get
        End Property

        Public ReadOnly Property AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAge
            End Get
        End Property

        Public ReadOnly Property SexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSex
            End Get
        End Property

        Public ReadOnly Property Test_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTest_Name
            End Get
        End Property

        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        Public ReadOnly Property docnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocname
            End Get
        End Property

        Public ReadOnly Property f1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf1
            End Get
        End Property

        Public ReadOnly Property refamtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrefamt
            End Get
        End Property

        Public ReadOnly Property UseridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserid
            End Get
        End Property

        Public ReadOnly Property Invoice_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoice_No
            End Get
        End Property

        Public ReadOnly Property subtotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubtotal
            End Get
        End Property

        Public ReadOnly Property otherchargesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnothercharges
            End Get
        End Property

        Public ReadOnly Property paidamountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaidamount
            End Get
        End Property

        Public ReadOnly Property discountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiscount
            End Get
        End Property

        Public ReadOnly Property f11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf11
            End Get
        End Property

        Public ReadOnly Property Age1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAge1
            End Get
        End Property

        Public ReadOnly Property Total1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal1
            End Get
        End Property

        Public ReadOnly Property agnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagname
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As docrefRow
            Get
                Return CType(Me.Rows(index),docrefRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New docrefRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(docrefRow)
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnEntry_Date = MyBase.Columns("Entry Date")
            Me.columnPatient_Name = MyBase.Columns("Patient Name")
            Me.columnAge = MyBase.Columns("Age")
            Me.columnSex = MyBase.Columns("Sex")
            Me.columnTest_Name = MyBase.Columns("Test Name")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columndocname = MyBase.Columns("docname")
            Me.columnf1 = MyBase.Columns("f1")
            Me.columnrefamt = MyBase.Columns("refamt")
            Me.columnUserid = MyBase.Columns("Userid")
            Me.columnInvoice_No = MyBase.Columns("Invoice No")
            Me.columnsubtotal = MyBase.Columns("subtotal")
            Me.columnothercharges = MyBase.Columns("othercharges")
            Me.columnpaidamount = MyBase.Columns("paidamount")
            Me.columndiscount = MyBase.Columns("discount")
            Me.columnf11 = MyBase.Columns("f11")
            Me.columnAge1 = MyBase.Columns("Age1")
            Me.columnTotal1 = MyBase.Columns("Total1")
            Me.columnagname = MyBase.Columns("agname")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry Date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnPatient_Name = New Global.System.Data.DataColumn("Patient Name", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPatient_Name)
            Me.columnAge = New Global.System.Data.DataColumn("Age", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAge)
            Me.columnSex = New Global.System.Data.DataColumn("Sex", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSex)
            Me.columnTest_Name = New Global.System.Data.DataColumn("Test Name", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTest_Name)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columndocname = New Global.System.Data.DataColumn("docname", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocname)
            Me.columnf1 = New Global.System.Data.DataColumn("f1", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf1)
            Me.columnrefamt = New Global.System.Data.DataColumn("refamt", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrefamt)
            Me.columnUserid = New Global.System.Data.DataColumn("Userid", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserid)
            Me.columnInvoice_No = New Global.System.Data.DataColumn("Invoice No", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_No)
            Me.columnsubtotal = New Global.System.Data.DataColumn("subtotal", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubtotal)
            Me.columnothercharges = New Global.System.Data.DataColumn("othercharges", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnothercharges)
            Me.columnpaidamount = New Global.System.Data.DataColumn("paidamount", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaidamount)
            Me.columndiscount = New Global.System.Data.DataColumn("discount", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiscount)
            Me.columnf11 = New Global.System.Data.DataColumn("f11", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf11)
            Me.columnAge1 = New Global.System.Data.DataColumn("Age1", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAge1)
            Me.columnTotal1 = New Global.System.Data.DataColumn("Total1", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal1)
            Me.columnagname = New Global.System.Data.DataColumn("agname", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagname)
        End Sub
    End Class

    Partial Public Class lableDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("lable")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    Partial Public Class reportDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("report")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    Partial Public Class tblcashbookDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("tblcashbook")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    Partial Public Class tbldoctorDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("tbldoctor")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    Partial Public Class tallysheetDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("tallysheet")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    Partial Public Class rec_reportDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("rec_report")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    Partial Public Class tblreceiptDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("tblreceipt")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    Partial Public Class pending_reportDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("pending report")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

End Class
