''' <summary>
''' Typed wrapper over the ReivewBalance report definition. The overridden resource properties name
''' the .rpt that the ReportClass base loads, and the read-only accessors return its five sections
''' and three parameter fields by position. CachedReivewBalance.CreateReport creates this class.
''' Each accessor reads the live definition when called, so positions must stay aligned with the
''' .rpt layout.
''' </summary>
Public Class ReivewBalance
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' Bare file name; the empty setter leaves it constant.
            Return "ReivewBalance.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' Qualified resource name used to locate the .rpt in the assembly. The prefix and file
            ' name must agree with how the resource is actually named.
            Return "Reports.ReivewBalance.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Kept out of designer serialization and the property browser, because these accessors only
    ''' read the loaded definition.
    ''' </summary>
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Zero-based: Section1 reads index 0, and so on up to Section5 at index 4.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Parameter_Per() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameters are resolved by position. Per is 0 and Per1 is 1, so reordering them in
            ' the .rpt swaps what these accessors return.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Parameter_Per1() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden), _
     Global.System.ComponentModel.Browsable(false)> _
    Public ReadOnly Property Parameter_User() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 2 here, not 3 as in the PromissoryVouchers reports, because this report has
            ' only two Per fields ahead of User.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
End Class
