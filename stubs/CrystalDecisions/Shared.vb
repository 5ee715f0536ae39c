' Stand-in for the Crystal Reports runtime (CrystalDecisions.Shared): parameter values and the small shared
' types the reports name.
Namespace CrystalDecisions.Shared

    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterValue)
    End Class

    Public MustInherit Class ParameterValue
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue

        Public Property Value() As Object
    End Class

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

    ''' <summary>Paper sizes by their Windows paper numbers.</summary>
    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperLetter = 1
        PaperA4 = 9
    End Enum
End Namespace
