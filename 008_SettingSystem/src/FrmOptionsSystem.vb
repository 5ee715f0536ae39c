' Declares part of a Windows Forms options window and owns the form's cleanup. The rest of the
' class is spread over other partial parts. The constructor runs InitializeComponent, which builds
' the controls held in the WithEvents fields below. Dispose releases the component container and
' then always hands off to the base Form. Three private fields hold per-instance working state
' that starts fresh each time a new form is created.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOptionsSystem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form run its own disposal even when releasing the
        ' component container throws, so the window handle and child controls are still released.
        Try
            ' The container is released only on an explicit Dispose call. When disposing is False,
            ' the call comes from finalization, where other managed objects must not be touched.
            ' The field can also be Nothing if no designer component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call passes along the same disposing flag, so the base class takes the same
            ' explicit-or-finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared Friend WithEvents, so any method with a Handles clause on them is
    ''' wired up automatically. If a new control is assigned to one of these fields, the handlers
    ''' move from the old instance to the new one.
    ''' </summary>
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ListBoxNameDataBase As System.Windows.Forms.ComboBox
    Friend WithEvents ChGaidSerialNo As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TxtDayPostNo As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ChDetialDocForms As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These grid columns are fields of the form, so code can reach a column by its field as well
    ''' as by its name or index in a grid's Columns collection.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TxtPayInstallNo As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents DUDay As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ListBoxLeave As System.Windows.Forms.CheckedListBox
    Friend WithEvents TxtCloTwo As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TxtOpTwo As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TxtCloOne As System.Windows.Forms.TextBox
    Friend WithEvents TxtOpOne As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents CmbAbsentTime As System.Windows.Forms.ComboBox
    Friend WithEvents CmbOverTime As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents CmbSettlemant As System.Windows.Forms.ComboBox
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents CmbTypeReport As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents ChBatchNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChEditUnit As System.Windows.Forms.CheckBox
    Friend WithEvents ChItemsPointQty As System.Windows.Forms.CheckBox
    Friend WithEvents ChPrintInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents ChSerialBatchNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChExpiredItem As System.Windows.Forms.CheckBox
    Friend WithEvents ChKPriceTax As System.Windows.Forms.CheckBox
    Friend WithEvents ChBarcodStock As System.Windows.Forms.CheckBox
    Friend WithEvents ChAddWare As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MDDValueNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MDDCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MDDName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MDDNameEng As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only check-box column here, so cells in this column hold check states, not text.
    ''' </summary>
    Friend WithEvents PostAuto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ChUserOld As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Field initializers like this one run before the constructor body, so this instance exists
    ''' before InitializeComponent creates the controls.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim X As Boolean = True
    ''' <summary>
    ''' This counter starts at zero on each new form instance and is not persisted between openings
    ''' of the window.
    ''' </summary>
    Dim LeaveClicked As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first, because until it does the WithEvents control fields
    ''' above are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
