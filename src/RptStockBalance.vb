''' <summary>
''' Typed report class that adds no members to ReportClass.
''' </summary>
Public Class RptStockBalance
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
