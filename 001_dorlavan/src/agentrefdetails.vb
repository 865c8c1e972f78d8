Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The associate referral details (agentrefreport's PP_filldetails_refdetail): one row an
''' invoice, with the sdt/edt parameters.
''' </summary>
Public Class agentrefdetails
    Inherits ReportClass

    Public Overrides Property ResourceName As String = "agentrefdetails.rpt"
End Class
