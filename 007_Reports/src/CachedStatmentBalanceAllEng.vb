''' <summary>
''' Supplies the Crystal Reports cache with a factory for the StatmentBalanceAllEng report through
''' ICachedReport. IsCacheable always returns True, ShareDBLogonInfo always returns False, and
''' CacheTimeOut is the library's default. Every setter ignores what is assigned. CreateReport
''' returns a new StatmentBalanceAllEng on each call, carrying this component's Site.
''' GetCustomizedCacheKey returns Nothing, so no request-specific key is supplied.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedStatmentBalanceAllEng
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Shadows Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False, so logon details are not shared through the cache; assignments are discarded.
    ''' </summary>
    Public Overridable Shadows Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Shadows Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New StatmentBalanceAllEng
        ' The Site is copied before returning, so the report shares this component's container.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing whatever the request holds.
        Dim key As String = Nothing
        Return key
    End Function
End Class
