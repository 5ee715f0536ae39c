' Declares the Windows Forms window for managing users and their permissions: its controls, a
' constructor that builds them, disposal of its component container, and a few private fields that
' hold state. The control fields have no initializers here, so each stays Nothing until something
' assigns it, and InitializeComponent must run before any control is touched. The form is partial,
' so its members and handlers can be split across several declarations that compile into one
' class.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Resources
Imports DPUruNet
Imports System.Security.Cryptography
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPermissionsUsers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run before this body does, so Clsmain and ClsPer already exist when
    ''' InitializeComponent runs; it is called first so that every control is in place before any
    ''' other code in the constructor uses it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is disposed even when disposing the component
        ' container throws.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then; components is Nothing whenever no container was ever assigned,
            ' so the check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class disposes the form's window handle and its child controls, so this
            ' call has to run on every path out of the method.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on methods bind to these controls; when one of these fields
    ''' is assigned a new object, the handlers move from the old object to the new one.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LisBSearch As System.Windows.Forms.ListBox
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtUserNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtPermssisonString As System.Windows.Forms.TextBox
    Friend WithEvents TxtUserArb As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtDiscountCash As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtDiscountCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtNotes As System.Windows.Forms.TextBox
    Friend WithEvents TxtType As System.Windows.Forms.TextBox
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbSearch As System.Windows.Forms.ComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbNameSalesman As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbStats As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CmbGroupName As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtMinNo As System.Windows.Forms.TextBox
    Friend WithEvents TreeViewAccount As System.Windows.Forms.TreeView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' These DataGridView column fields are ordinary objects like the controls above, and a column
    ''' shows only after it has been added to a grid's Columns collection.
    ''' </summary>
    Friend WithEvents HidePriceMain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HidePriceJoin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Delete As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents QuantityFull As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbUnitD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitIDJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbItemNameD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemIDJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChJoinItem As System.Windows.Forms.CheckBox
    Friend WithEvents ChMainItem As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CmbWarehouseNAme As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CmbFund As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtPassEdit As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtPassCofiEdit As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' BtnBrowse is declared as a Label rather than a Button, so it takes no keyboard focus by
    ''' default and has no DialogResult; any handler attached to it gets Label events.
    ''' </summary>
    Friend WithEvents BtnBrowse As System.Windows.Forms.Label
    Friend WithEvents BtnFinger As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CmbTransferWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CmbTransferBranch As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtPermssisonStringHr As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level declares Private fields, and each form instance creates its own Clsmain
    ''' and ClsPer objects.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim ClsPer As New Classes.ClsPermissions
    ''' <summary>
    ''' X starts True and Sup starts with a value before any handler runs, so code that reads them
    ''' before assigning them sees these starting values.
    ''' </summary>
    Dim X As Boolean = True
    Dim Sup As String = ""
    ''' <summary>
    ''' strArr starts as Nothing, so indexing it or reading its Length before an array is assigned
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim strArr As String()
    ''' <summary>
    ''' Set when the user starts editing the shown user (BTNUPDATERECORD).
    ''' </summary>
    Dim Editing As Boolean = False
    ''' <summary>
    ''' The NameButton code a user record's change is logged under in AllTransUser (0 add, 1 edit,
    ''' 2 delete); DELETEDRECORD logs the delete with Users.
    ''' </summary>
    Enum ControlsType
        ''' <summary>
        ''' Users is the only member declared, so it is the only named code;
        ''' CInt(ControlsType.Users) yields 2, and any other code has to be written as a plain
        ''' number or a cast value.
        ''' </summary>
        Users = 2
    End Enum
End Class
