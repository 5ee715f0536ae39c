' Exposes the embedded StatmentBalanceConfirmation.rpt layout as a typed report class whose
' properties return sections and parameter fields by fixed position. ResourceName and
' FullResourceName are constants, and their setters ignore assignment, so the class always loads
' the same embedded report. SectionN maps to ReportDefinition.Sections at index N-1. The six
' parameter properties map to DataDefinition.ParameterFields at indexes 0 through 5, in an order
' that differs from the other balance report classes. Reordering parameters or sections in the
' .rpt file silently changes what each property returns.
Imports System.ComponentModel

''' <summary>
''' Inherits ReportClass, which loads the layout named by the properties below;
''' CachedStatmentBalanceConfirmation creates these reports for the cache.
''' </summary>
Public Class StatmentBalanceConfirmation
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "StatmentBalanceConfirmation.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Must match the embedded resource's manifest name, with Reports as the namespace
            ' part. If it does not match, the report definition cannot be found at load time.
            Return "Reports.StatmentBalanceConfirmation.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the property grid and out of designer-generated code, so they are reached only
    ''' from code.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section1 is index 0; each later section is one position further, up to Section5 at
            ' index 4.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Per() As CrystalDecisions.[Shared].IParameterField
        Get
            ' Parameter_Per is the first parameter field, read by index rather than by name.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_User() As CrystalDecisions.[Shared].IParameterField
        Get
            ' In this report Parameter_User is at index 1, ahead of Parameter_Per1.
            ' StatmentBalanceEng and StatmentBalanceAllEng keep it at index 4, so code that fills
            ' parameters by index must follow this class's own order.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Per1() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Per2() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Per3() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Per4() As CrystalDecisions.[Shared].IParameterField
        Get
            ' Parameter_Per4 is the sixth field, at index 5.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

End Class
