''' <summary>
''' Typed report class; every member comes from its ReportClass base.
''' </summary>
Public Class RptStockBalanceCheck
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
