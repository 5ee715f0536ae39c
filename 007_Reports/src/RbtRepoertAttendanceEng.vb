' Binds the embedded Crystal report RbtRepoertAttendanceEng.rpt to a typed ReportClass, so code
' can load it by resource name and reach its sections and parameters through named properties
' instead of raw indexes. The resource names and the NewGenerator flag are fixed, and their
' setters discard any value. Each SectionN and Parameter_Per property indexes the loaded
' definition by zero-based position, so the properties match the .rpt only while its section and
' parameter order stays as it is.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class RbtRepoertAttendanceEng
    Inherits ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "RbtRepoertAttendanceEng.rpt"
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
    ''' This and ResourceName name the same .rpt, so a rename of the file or its namespace must
    ''' update both.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Reports.RbtRepoertAttendanceEng.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The hidden-serialization and non-browsable attributes keep these accessors out of the
    ''' property grid and out of designer-written code, and each one reads the live definition on
    ''' every access.
    ''' </summary>
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Browsable(false)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0 is the first section of the .rpt. Section5 reaches index 4, so the layout
            ' must keep at least five sections or the later accessors fail.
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
    
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Browsable(false)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    ''' <summary>
    ''' Like the sections, parameters are found by position: index 0 for Parameter_Per and 1 for
    ''' Parameter_Per1. Moving a parameter in the .rpt changes which field these return without any
    ''' error.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Per() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Browsable(false)>  _
    Public ReadOnly Property Parameter_Per1() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
End Class
