Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmReports
    Dim DbConn As New conn

    ''' <summary>
    ''' Logs the report on to the database file and shows it; a document id limits it to that
    ''' stockDocument.
    ''' </summary>
    Private Sub ShowReport(ByVal Rpt As ReportDocument, Optional ByVal MyId As String = Nothing)
        Rpt.SetDatabaseLogon(DbConn.UserName, DbConn.Password, DbConn.ServerName, DbConn.DatabaseName)
        If MyId IsNot Nothing Then
            Rpt.RecordSelectionFormula = "{stockDocument.idDoc}='" & MyId & "'"
        End If
        CrystalReportViewer1.ReportSource = Rpt
    End Sub

    Public Sub ShowType()
        ShowReport(New RptType)
    End Sub

    Public Sub ShowProduct()
        ShowReport(New RptProduct)
    End Sub

    Public Sub ShowOrder(ByVal MyId)
        ShowReport(New RptOrder, MyId)
    End Sub

    Public Sub Showpay(ByVal MyId)
        ShowReport(New RptOrderDoc, MyId)
    End Sub
End Class
