' Wraps RptFormRequestAzKarOftadegi for the Crystal Reports report cache through ICachedReport.
' CreateReport builds a fresh report on each call, and the three properties fix the caching
' policy: every setter discards its value, so the getters always return the same constants.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedRptFormRequestAzKarOftadegi
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Always True; assigning False has no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Assignments are ignored, so the timeout is always CachedReportConstants.DEFAULT_TIMEOUT.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As RptFormRequestAzKarOftadegi = New RptFormRequestAzKarOftadegi()
        ' Handing over this component's Site places the new report in the same container as its
        ' wrapper.
        rpt.Site = Site
        Return rpt
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing means no customised cache key is supplied, whatever the request.
        Dim key As String = Nothing
        Return key
    End Function
End Class
