' Binds the embedded Crystal report RbtRepoertAttendanceArb.rpt to a typed ReportClass, so code
' can load it by resource name and reach its sections and parameters through named properties
' instead of raw indexes. The resource names and the NewGenerator flag are fixed, and their
' setters discard any value. Each SectionN and Parameter_Per property indexes the loaded
' definition by zero-based position, so the properties match the .rpt only while its section and
' parameter order stays as it is.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

Public Class RbtRepoertAttendanceArb
    Inherits ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "RbtRepoertAttendanceArb.rpt"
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
    
    ''' <summary>
    ''' This and ResourceName both point at the same .rpt, so keep them in step if the file or its
    ''' namespace is renamed.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Reports.RbtRepoertAttendanceArb.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) and Hidden serialization keep these accessors out of the property grid and
    ''' out of designer-written code, and each one is read afresh from the loaded definition.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position 0 is the first section in the .rpt. The five accessors assume five
            ' sections, so a report with fewer makes the higher-numbered ones fail when read.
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
    
    ''' <summary>
    ''' Parameters are also taken by position. Parameter_Per is the first field and Parameter_Per1
    ''' the second, so reordering parameters in the .rpt silently swaps what these return.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Per() As CrystalDecisions.Shared.IParameterField
        Get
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
End Class
