''' <summary>
''' Report that FrmReports.Showpay displays, filtered to one stockDocument idDoc.
''' </summary>
Public Class RptOrderDoc
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
