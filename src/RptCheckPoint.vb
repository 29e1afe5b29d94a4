''' <summary>
''' Typed report class; all behaviour is inherited from ReportClass unchanged.
''' </summary>
Public Class RptCheckPoint
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
