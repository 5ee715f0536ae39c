''' <summary>
''' Wraps the CardAccountBalanceVirualEng report so that Crystal's report-source caching can create
''' it and cache it. The framework calls CreateReport to get a fresh document and reads the fixed
''' settings declared below. Every setter throws, so callers cannot change any of these settings.
''' The class keeps no state of its own beyond the component's Site.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCardAccountBalanceVirualEng
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a new report instance, so any reuse across requests comes from the
        ' framework's cache and not from this class.
        Dim report As CardAccountBalanceVirualEng = New CardAccountBalanceVirualEng()
        ' Hands this component's Site to the report so that it sits in the same container as its
        ' wrapper.
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Assigning throws NotSupportedException, so caching stays enabled for every caller.
            Throw New Global.System.NotSupportedException
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Like the other setters, this throws, so shared logon stays off.
            Throw New Global.System.NotSupportedException
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The library's default timeout is used instead of a value specific to this report.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As Global.System.TimeSpan)
            Throw New Global.System.NotSupportedException
        End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing means no customized key is supplied, whatever the request contains.
        Dim key As String = Nothing
        Return key
    End Function
End Class
