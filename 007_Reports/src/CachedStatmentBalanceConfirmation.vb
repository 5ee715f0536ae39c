''' <summary>
''' Supplies the Crystal Reports cache with a factory for the StatmentBalanceConfirmation report
''' through ICachedReport. Caching is always on, database logon information is never shared, and the
''' timeout is the library's default constant. None of these can be changed through their setters,
''' which do nothing. CreateReport makes a new report per call, and GetCustomizedCacheKey supplies
''' no custom key by returning Nothing.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedStatmentBalanceConfirmation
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

    Public Overridable Shadows Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Returns DEFAULT_TIMEOUT on every read; a TimeSpan assigned here is dropped.
    ''' </summary>
    Public Overridable Shadows Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New StatmentBalanceConfirmation
        ' Carries this component's Site over to the report it creates.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' No key is built from the request; Nothing is returned.
        Dim key As String = Nothing
        Return key
    End Function
End Class
