''' <summary>
''' Serves RptOrder to the Crystal Reports cache as a designer component: CreateReport builds a new
''' RptOrder and gives it this component's Site, and the ICachedReport properties report fixed
''' settings. IsCacheable is always True, ShareDBLogonInfo always False, and CacheTimeOut is the
''' library's DEFAULT_TIMEOUT. Every setter discards its value, so assigning these properties
''' changes nothing unless a subclass overrides them. No state is kept between calls.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedRptOrder
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "ICachedReport members"

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As New RptOrder

        ' Each call yields a separate document, so a logon or record selection set on one report
        ' never carries into the next.
        rptDoc.Site = Me.Site

        Return rptDoc
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        '
        ' The default is to return a null key, which causes the URL to be used as the cache key.
        '
        Return Nothing
    End Function

#End Region
End Class
