' Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal Reports): instead of
' rendering, it shows which report, record selection and database it was given.
Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Label

        Private _ReportSource As Object

        Public Property ReportSource As Object
            Get
                Return _ReportSource
            End Get
            Set(value As Object)
                _ReportSource = value
                Dim Report = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If Report Is Nothing Then
                    Text = ""
                Else
                    Text = Report.GetType().Name & vbCrLf & Report.RecordSelectionFormula & vbCrLf & Report.LogonDatabase
                End If
            End Set
        End Property
    End Class

End Namespace
