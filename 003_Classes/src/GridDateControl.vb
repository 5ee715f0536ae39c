Imports System.Globalization
''' <summary>
''' A DataGridView column whose cells hold a date as "yyyy/MM/dd" text and are edited with a date
''' picker.
''' </summary>
Public Class GridDateControl
    Inherits DataGridViewColumn

    ''' <summary>
    ''' Passing a GridDateCell as the template makes each new row's cell a GridDateCell. Through its
    ''' EditType, the grid then creates a GridDateEditingControl when such a cell is edited.
    ''' </summary>
    Public Sub New()
        MyBase.New(New GridDateCell())
    End Sub

    Public Overrides Property CellTemplate As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Nothing is passed on to the base. Any other cell type is refused because
            ' InitializeEditingControl casts the grid's editing control to GridDateEditingControl
            ' and would fail on it.
            If value IsNot Nothing AndAlso Not TypeOf value Is GridDateCell Then
                Throw New InvalidCastException("The cell template must be a GridDateCell.")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class

''' <summary>
''' A cell of GridDateControl: shown as text, edited with GridDateEditingControl.
''' </summary>
Public Class GridDateCell
    Inherits DataGridViewTextBoxCell

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' Mono's text box cell would put its own text box in as the grid's editing control; there
        ' the base cell's setup is only a check, so the date picker is left in place.
        If Type.GetType("Mono.Runtime") Is Nothing Then
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        End If
        ' The cast relies on the grid having created the type named by EditType. Under Mono the
        ' base setup is skipped, but this same control is still used.
        Dim Ctl As GridDateEditingControl = CType(DataGridView.EditingControl, GridDateEditingControl)
        Dim D As Date
        ' The cell holds text, so it is parsed with the invariant culture. Text in yyyy/MM/dd form
        ' sets the picker to that day. Empty or unparsable text such as "abc" starts the picker on
        ' today.
        If Date.TryParse(If(Value, "").ToString, CultureInfo.InvariantCulture, DateTimeStyles.None, D) Then
            Ctl.Value = D
        Else
            Ctl.Value = Date.Today
        End If
    End Sub

    Public Overrides ReadOnly Property EditType As Type
        Get
            Return GetType(GridDateEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType As Type
        Get
            ' The cell value stays a String so it matches the text EditingControlFormattedValue
            ' hands back when an edit is committed.
            Return GetType(String)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue As Object
        Get
            ' New rows start with today in the same yyyy/MM/dd text the editor writes back.
            Return Date.Today.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
        End Get
    End Property
End Class

''' <summary>
''' The date picker that edits a GridDateCell; its value goes back to the cell as "yyyy/MM/dd".
''' </summary>
Public Class GridDateEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private GridView As DataGridView
    Private ValueIsChanged As Boolean = False
    Private RowIndexR As Integer

    Public Sub New()
        ' The picker shows the same yyyy/MM/dd text that it writes back to the cell.
        Format = DateTimePickerFormat.Custom
        CustomFormat = "yyyy/MM/dd"
    End Sub

    Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' The grid reads this value on commit, so the cell always receives yyyy/MM/dd text
            ' with invariant digits, whatever the user's culture.
            Return Value.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
        End Get
        Set(ByVal value As Object)
            Dim D As Date
            ' Text that does not parse leaves the picker's value as it was instead of throwing.
            If Date.TryParse(If(value, "").ToString, CultureInfo.InvariantCulture, DateTimeStyles.None, D) Then
                Me.Value = D
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return EditingControlFormattedValue
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Font = dataGridViewCellStyle.Font
        CalendarForeColor = dataGridViewCellStyle.ForeColor
        CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return RowIndexR
        End Get
        Set(ByVal value As Integer)
            RowIndexR = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with KeyCode drops the Shift, Ctrl and Alt bits, so Shift+Left is still kept by
        ' the picker for moving between date parts. Other keys go to the grid only when it wants
        ' them.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    ''' <summary>
    ''' Nothing to prepare here, because InitializeEditingControl has already set the picker's
    ''' value.
    ''' </summary>
    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return GridView
        End Get
        Set(ByVal value As DataGridView)
            GridView = value
        End Set
    End Property

    Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return ValueIsChanged
        End Get
        Set(ByVal value As Boolean)
            ValueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    ''' <summary>
    ''' Setting the flag and marking the current cell dirty tells the grid the cell must be
    ''' committed. Without it, the grid could end the edit without reading the new date. GridView is
    ''' Nothing until the grid assigns EditingControlDataGridView, hence the check.
    ''' </summary>
    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ValueIsChanged = True
        If GridView IsNot Nothing Then
            GridView.NotifyCurrentCellDirty(True)
        End If
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class
