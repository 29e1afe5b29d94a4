''' <summary>
''' Report that FrmReports.ShowOrder and CachedRptOrder create; behaviour comes from ReportClass.
''' </summary>
Public Class RptOrder
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
