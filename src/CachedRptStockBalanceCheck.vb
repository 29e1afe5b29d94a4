Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing
Imports System.ComponentModel

'* CachedRptStockBalanceCheck is a cached report.
'* Change the contents of the CreateReport function to populate the report.
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public class CachedRptStockBalanceCheck
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

	''' <summary>
	''' Always True. The empty setter throws away assignments, so caching stays on.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(Value As Boolean)
		End Set
	End Property

	''' <summary>
	''' Always False, and assignments do nothing, so logon info is never shared.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(Value As Boolean)
		End Set
	End Property


	''' <summary>
	''' Assignments are discarded. Altering DEFAULT_TIMEOUT changes every report that returns that
	''' constant.
	''' </summary>
	Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(Value As TimeSpan)
		End Set
	End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New RptStockBalanceCheck
		' A new report is made on each call and given this component's Site, which may be Nothing.
		rpt.Site = Site
        return rpt
    End Function

	Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
		'This method is optional; by default, the
		'Default Cache key (the report name) is used;
		'returning null from this function is equivalent
		'to using the default.
		Return Nothing
	End Function
End Class
