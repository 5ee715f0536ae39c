' Stand-in for the Crystal Reports runtime (CrystalDecisions.CrystalReports.Engine), a renderer that can't be
' had here. A report document keeps the name of the .rpt file it loaded (the layouts do not exist, so Load only
' records the name), the data source handed to it and the parameter values set on it; printing is recorded only.
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: its file name, data source, parameter values and print options.</summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private _fileName As String = ""
        Private _dataSource As Object
        Private _dataDefinition As New DataDefinition
        Private ReadOnly _reportDefinition As New ReportDefinition
        Private ReadOnly _printOptions As New PrintOptions
        Private _printedCopies As Integer

        ''' <summary>Loads the report file: records its name and starts with no data and no parameter values.</summary>
        Public Sub Load(ByVal filename As String)
            _fileName = If(filename, "")
            _dataSource = Nothing
            _dataDefinition = New DataDefinition
        End Sub

        ''' <summary>The report file last loaded ("" before Load).</summary>
        Public ReadOnly Property FileName() As String
            Get
                Return _fileName
            End Get
        End Property

        ''' <summary>Keeps the data (a DataSet, a DataTable, …) the report shows.</summary>
        Public Sub SetDataSource(ByVal dataSet As Object)
            _dataSource = dataSet
        End Sub

        ''' <summary>The data handed to SetDataSource.</summary>
        Public ReadOnly Property DataSource() As Object
            Get
                Return _dataSource
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        ''' <summary>No printer can be reached here: the print is recorded (copies counted, a trace line written).</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            _printedCopies += nCopies
            Trace.WriteLine("Crystal Reports stand-in: printed " & nCopies & " cop" & If(nCopies = 1, "y", "ies") & " of '" &
                            System.IO.Path.GetFileName(_fileName) & "' to printer '" & _printOptions.PrinterName & "'")
        End Sub

        ''' <summary>Copies printed so far by PrintToPrinter.</summary>
        Public ReadOnly Property PrintedCopies() As Integer
            Get
                Return _printedCopies
            End Get
        End Property
    End Class

    ''' <summary>A report compiled into an assembly; its subclasses name the embedded .rpt.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String = ""
        Public Overridable Property NewGenerator() As Boolean
        Public Overridable Property FullResourceName() As String = ""
    End Class

    Public Class DataDefinition
        Private ReadOnly _parameterFields As New ParameterFieldDefinitions

        Public ReadOnly Property ParameterFields() As ParameterFieldDefinitions
            Get
                Return _parameterFields
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The report's parameters. Without the layout the names are not known beforehand: asking for a name gives
    ''' that parameter, made on first use.
    ''' </summary>
    Public Class ParameterFieldDefinitions
        Implements IEnumerable

        Private ReadOnly _fields As New List(Of ParameterFieldDefinition)

        Default Public ReadOnly Property Item(ByVal fieldName As String) As ParameterFieldDefinition
            Get
                Dim field As ParameterFieldDefinition = _fields.Find(Function(f) String.Equals(f.Name, fieldName, StringComparison.OrdinalIgnoreCase))
                If field Is Nothing Then
                    field = New ParameterFieldDefinition(fieldName)
                    _fields.Add(field)
                End If
                Return field
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return _fields(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _fields.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _fields.GetEnumerator()
        End Function
    End Class

    ''' <summary>One parameter; values given through CurrentValues take effect when applied.</summary>
    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField

        Private ReadOnly _name As String
        Private ReadOnly _values As New CrystalDecisions.Shared.ParameterValues

        Friend Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name() As String Implements CrystalDecisions.Shared.IParameterField.Name
            Get
                Return _name
            End Get
        End Property

        ''' <summary>A copy of the applied values.</summary>
        Public ReadOnly Property CurrentValues() As CrystalDecisions.Shared.ParameterValues
            Get
                Dim copy As New CrystalDecisions.Shared.ParameterValues
                For Each value As CrystalDecisions.Shared.ParameterValue In _values
                    copy.Add(value)
                Next
                Return copy
            End Get
        End Property

        Public Sub ApplyCurrentValues(ByVal currentValues As CrystalDecisions.Shared.ParameterValues)
            _values.Clear()
            For Each value As CrystalDecisions.Shared.ParameterValue In currentValues
                _values.Add(value)
            Next
        End Sub
    End Class

    Public Class ReportDefinition
        Private ReadOnly _sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return _sections
            End Get
        End Property
    End Class

    ''' <summary>The layout's sections; none without the .rpt layout.</summary>
    Public Class Sections
        Private ReadOnly _sections As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return _sections(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _sections.Count
            End Get
        End Property
    End Class

    Public Class Section
    End Class

    Public Class PrintOptions
        Public Property PrinterName() As String = ""
        Public Property PaperSize() As CrystalDecisions.Shared.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize
    End Class
End Namespace
