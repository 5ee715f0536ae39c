' Holds a typed wrapper for the embedded ReportOfDetialsMovementEntry.rpt layout and a caching
' component that creates it on demand. The wrapper turns positional section and parameter lookups
' into named read-only properties: five sections and three parameter fields. The caching component
' returns a new report per call, hands over its Site and reports constant cache behaviour.
' Assignments to any settable property here are discarded by empty setters.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports System.Drawing


Public Class ReportOfDetialsMovementEntry
    Inherits ReportClass
    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' File name of the layout resource; setting it does nothing.
            Return "ReportOfDetialsMovementEntry.rpt"
        End Get
        Set
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Fully qualified manifest resource name; it must stay in step with the embedded file
            ' name and the Reports prefix.
            Return "Reports.ReportOfDetialsMovementEntry.rpt"
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Section1 to Section5 read indexes 0 to 4 of the layout's sections, so their meaning depends
    ''' on section order in the layout. Kept out of the property grid and out of designer
    ''' serialization.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Per() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter fields 0, 1 and 2 back Parameter_Per, Parameter_Per1 and Parameter_User,
            ' valid only while the layout's parameter order stays the same.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Per1() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_User() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
End Class

''' <summary>
''' Icon for the toolbox, loaded from report.bmp in the assembly that declares ExportOptions.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedReportOfDetialsMovementEntry
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Makes a fresh report on every call; keeping and reusing instances belongs to the caching
    ''' caller.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As ReportOfDetialsMovementEntry = New ReportOfDetialsMovementEntry
        ' Copies this component's site so the report reaches the same container services.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function

    ''' <summary>
    ''' Nothing is returned, so no request-based key is built; the request parameter is unused.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always true; nothing set through this property can stop the report being cached.
            Return true
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The shared default timeout applies; this report sets none of its own.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
End Class
