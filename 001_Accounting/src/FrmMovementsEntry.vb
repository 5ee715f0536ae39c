' Declares the designer half of a Windows Forms dialog for entering accounting movements. It holds
' the controls for a header (entry, document and account numbers, dates, cost center, note,
' posting check), a details grid with its columns, totals and balance boxes, navigation and action
' buttons, and an options menu. It also holds the form's own working state: helper objects, a
' DataTable with SQL adapter and command-builder slots, string flags and mouse-tracking values.
' The constructor builds the controls, and Dispose releases the component container before the
' base form is torn down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMovementsEntry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents, so any Handles clause in this class binds to whichever
    ''' instance the field currently holds; assigning a new control to a field moves those handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents TxtIDDe As System.Windows.Forms.TextBox
    Friend WithEvents DGVINVOICE As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtCredit As System.Windows.Forms.TextBox
    Friend WithEvents BtnAddItem As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtDebit As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCreditNet As System.Windows.Forms.TextBox
    Friend WithEvents BtnFind As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtTime As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbGaidType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CmbAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents TxtDocNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtDebitNet As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents TxtAccountNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DTInvoice is typed as Classes.NullableDateTimePicker2, while DTDocNo below is a plain
    ''' DateTimePicker, so the two date fields cannot be assumed to behave alike.
    ''' </summary>
    Friend WithEvents DTInvoice As Classes.NullableDateTimePicker2
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DTDocNo As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtCenterNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnBrowseCenter As System.Windows.Forms.Button
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents TxtGT As System.Windows.Forms.TextBox
    Friend WithEvents TxtNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtDifBalance As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents BtnOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrmRepGaid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmShowCost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmAddAcc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RECORDSLABEL As System.Windows.Forms.Label
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnPrevious As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents LisNo As System.Windows.Forms.ListBox
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents FrmTransferDocNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnArchive As System.Windows.Forms.Button
    Friend WithEvents BtnPost As System.Windows.Forms.Button
    Friend WithEvents ChPost As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblPost As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid column fields from here on are referenced by these names, so renaming a column
    ''' field also changes the name code uses to reach it.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MovementID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' AccountName and CostCenter are combo box columns, so each cell value must match an entry in
    ''' the column's item source or the grid raises a DataError when the cell is formatted.
    ''' </summary>
    Friend WithEvents AccountName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateGr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Details As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Delete As Windows.Forms.DataGridViewImageColumn
    Friend WithEvents T As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GaneralType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateHi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rowguid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostCenterID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostCenter As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents LblBrCode As Windows.Forms.Label
    Friend WithEvents ToolTip1 As Windows.Forms.ToolTip

    ''' <summary>
    ''' These helper objects are created by field initializers, which in Visual Basic run inside the
    ''' constructor before InitializeComponent, so each form instance gets its own copies and they
    ''' already exist when the controls are built.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim X As Boolean = True
    Dim ClsPer As New Classes.ClsPermissions
    ''' <summary>
    ''' Tb starts as an empty DataTable rather than Nothing, so code can read its Rows collection
    ''' before any data has been loaded.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>
    ''' Ad and cmd are declared without New and stay Nothing until assigned. A SqlCommandBuilder
    ''' derives insert, update and delete commands only from the select command of the adapter it is
    ''' attached to, so Ad must be set before cmd is built from it.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    Dim adjuR As String = ""
    Dim RepDis As String = ""
    ''' <summary>
    ''' GaidSerialNo holds the text "False", not a Boolean, so tests against it are string
    ''' comparisons and a value such as "false" or "0" would not be treated as the same.
    ''' </summary>
    Dim GaidSerialNo As String = "False"
    Dim DeleteROW As String = ""
    ''' <summary>
    ''' Rectangle is a structure, so this starts as Rectangle.Empty at (0, 0) with zero size rather
    ''' than Nothing.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Both row indexes start at 0, which is also the index of the grid's first row, so 0 does not
    ''' mean no row has been chosen.
    ''' </summary>
    Private rowIndexFromMouseDown As Integer
    Private rowIndexOfItemUnderMouseToDrop As Integer

    ''' <summary>
    ''' InitializeComponent must run first so that every control field is created before any other
    ''' code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, Dispose is running from the finalizer, and other managed
            ' objects must not be touched then, so the container is released only on an explicit
            ' Dispose. The container is Nothing when no components were added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Calling the base Dispose with the same flag lets the Form release its window handle
            ' and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
