Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The summary by referring doctor (agentrefreport's PP_filldetails_refsum): its rows and the
''' sdt/edt parameters.
''' </summary>
Public Class docref
    Inherits ReportClass

    Public Overrides Property ResourceName As String = "docref.rpt"
End Class
