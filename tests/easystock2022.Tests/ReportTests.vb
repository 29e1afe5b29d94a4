''' <summary>
''' Checks that each of the seven cached report wrappers builds the report class it is paired with,
''' and that a second CreateReport call returns a distinct object rather than the first one again.
''' </summary>
Public Class ReportTests
    <Fact> Public Sub EachCachedReportCreatesANewReportOfItsKind()
        Dim Cached As New Dictionary(Of CrystalDecisions.ReportSource.ICachedReport, Type) From {
            {New CachedRptCheckPoint, GetType(RptCheckPoint)}, {New CachedRptOrder, GetType(RptOrder)},
            {New CachedRptOrderDoc, GetType(RptOrderDoc)}, {New CachedRptProduct, GetType(RptProduct)},
            {New CachedRptStockBalance, GetType(RptStockBalance)}, {New CachedRptStockBalanceCheck, GetType(RptStockBalanceCheck)},
            {New CachedRptType, GetType(RptType)}}
        For Each Pair In Cached
            Dim Report = Pair.Key.CreateReport()
            Assert.IsType(Pair.Value, Report)
            Assert.NotSame(Report, Pair.Key.CreateReport())
        Next
    End Sub
End Class
