' Stands in for JThomas.Controls.DataGridViewMaskedTextColumn, a third-party DataGridView column
' whose cells are edited through a MaskedTextBox (002 FrmReportAttendanceAutomated sets its Mask to
' "00:00:00" for the punch-time columns). Only the column, its Mask and the masked cell editor.
Namespace JThomas.Controls

    ''' <summary>
    ''' A text column whose cells are edited with the column's Mask.
    ''' </summary>
    Public Class DataGridViewMaskedTextColumn
        Inherits DataGridViewColumn

        Private MaskValue As String = ""

        Public Sub New()
            MyBase.New(New DataGridViewMaskedTextCell())
        End Sub

        ''' <summary>
        ''' The MaskedTextBox mask the cells are edited with ("" edits freely).
        ''' </summary>
        Public Property Mask As String
            Get
                Return MaskValue
            End Get
            Set(ByVal value As String)
                MaskValue = If(value, "")
            End Set
        End Property

        Public Overrides Property CellTemplate As DataGridViewCell
            Get
                Return MyBase.CellTemplate
            End Get
            Set(ByVal value As DataGridViewCell)
                If value IsNot Nothing AndAlso Not TypeOf value Is DataGridViewMaskedTextCell Then
                    Throw New InvalidCastException("The cell template must be a DataGridViewMaskedTextCell.")
                End If
                MyBase.CellTemplate = value
            End Set
        End Property

        ''' <summary>
        ''' The designer's column copies keep their mask.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim Copy As DataGridViewMaskedTextColumn = CType(MyBase.Clone(), DataGridViewMaskedTextColumn)
            Copy.Mask = Mask
            Return Copy
        End Function
    End Class

    ''' <summary>
    ''' A text cell edited through a masked box that takes its owning column's Mask.
    ''' </summary>
    Public Class DataGridViewMaskedTextCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(DataGridViewMaskedTextEditingControl)
            End Get
        End Property

        Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim Box As DataGridViewMaskedTextEditingControl = TryCast(DataGridView.EditingControl, DataGridViewMaskedTextEditingControl)
            If Box Is Nothing Then Return
            Dim Column As DataGridViewMaskedTextColumn = TryCast(OwningColumn, DataGridViewMaskedTextColumn)
            Box.Mask = If(Column Is Nothing, "", Column.Mask)
            Box.Text = If(initialFormattedValue Is Nothing, "", initialFormattedValue.ToString())
        End Sub
    End Class

    ''' <summary>
    ''' The MaskedTextBox hosted in a cell while it is edited.
    ''' </summary>
    Public Class DataGridViewMaskedTextEditingControl
        Inherits MaskedTextBox
        Implements IDataGridViewEditingControl

        Private GridValue As DataGridView
        Private RowIndexValue As Integer
        Private ValueChangedValue As Boolean

        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
            Get
                Return GridValue
            End Get
            Set(ByVal value As DataGridView)
                GridValue = value
            End Set
        End Property

        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
            Get
                Return RowIndexValue
            End Get
            Set(ByVal value As Integer)
                RowIndexValue = value
            End Set
        End Property

        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
            Get
                Return ValueChangedValue
            End Get
            Set(ByVal value As Boolean)
                ValueChangedValue = value
            End Set
        End Property

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.IBeam
            End Get
        End Property

        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property

        Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = dataGridViewCellStyle.Font
            ForeColor = dataGridViewCellStyle.ForeColor
            BackColor = dataGridViewCellStyle.BackColor
        End Sub

        Public Function EditingControlWantsInputKey(ByVal keyData As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case keyData And Keys.KeyCode
                Case Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.Delete
                    Return True
                Case Else
                    Return Not dataGridViewWantsInputKey
            End Select
        End Function

        Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return Text
        End Function

        Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
            If selectAll Then
                Me.SelectAll()
            Else
                SelectionStart = Text.Length
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            ' Tells the grid the cell is dirty, so the typed time is committed on leaving it.
            ValueChangedValue = True
            If GridValue IsNot Nothing Then GridValue.NotifyCurrentCellDirty(True)
        End Sub
    End Class
End Namespace
