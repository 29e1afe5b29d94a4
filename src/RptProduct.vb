''' <summary>
''' Report that FrmReports.ShowProduct displays; it adds nothing to ReportClass.
''' </summary>
Public Class RptProduct
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
