''' <summary>
''' Report that FrmReports.ShowType and CachedRptType create; behaviour is ReportClass's own.
''' </summary>
Public Class RptType
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
