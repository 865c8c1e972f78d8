' Implements ICachedReport as a designer component that reports fixed caching settings: always
' cacheable, no shared database logon, and the default timeout. Each property setter discards its
' value. CreateReport builds a new Report each call, sited like this component.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(ExportOptions),"report.bmp")> _
Public Class CachedReport
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    MyBase.New()
    End Sub

    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The empty setter means assigning False has no effect.
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Any assigned timeout is ignored, so this is always DEFAULT_TIMEOUT.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As Report = New Report()
        ' Gives the new report this component's Site, so both share one container.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The request is never read, and every caller gets Nothing.
        Return Nothing
    End Function
End Class
