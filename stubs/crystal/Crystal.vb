Imports System.ComponentModel

' Stand-in for Crystal Reports, which cannot be had here: the members that the suite calls.
' A report keeps the rows and parameter values it was given; the viewer shows them as they are,
' rows in a grid and parameters above it, so a report's content can be read on screen.
Namespace CrystalDecisions.Shared
    Public Class ExportOptions
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Section
        Public Property Name As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class ReportDocument
        Inherits Component

        ' The rows of the report: the table given, or the first table of a data set.
        Public Property Rows As DataTable
        Public ReadOnly Property Parameters As New Dictionary(Of String, Object)
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        Public Sub SetDataSource(dataSource As Object)
            Rows = If(TypeOf dataSource Is DataSet, CType(dataSource, DataSet).Tables(0), CType(dataSource, DataTable))
        End Sub

        Public Sub SetParameterValue(name As String, value As Object)
            Parameters(name) = value
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Class RequestContext
    End Class

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As RequestContext) As String
    End Interface
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl
        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private source As Object

        Public Sub New()
            Controls.Add(grid)
            Controls.Add(header)
        End Sub

        ' Shows the report's parameters and rows.
        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                Dim report = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                header.Text = If(report Is Nothing, "", String.Join("   ", report.Parameters.Select(Function(p) p.Key & ": " & Convert.ToString(p.Value))))
                grid.DataSource = If(report Is Nothing, Nothing, report.Rows)
            End Set
        End Property
    End Class
End Namespace
