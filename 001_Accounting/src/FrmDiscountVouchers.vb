' Holds the state of a Windows Forms form: two DataTable, SqlDataAdapter and SqlCommandBuilder
' sets for database-backed tables, helper objects from the Classes library, an SmtpClient whose
' events the form can handle, and the designer-created controls. The constructor calls
' InitializeComponent, which must run before any control field is used, because until then every
' WithEvents control field is Nothing. Dispose releases the designer component container and then
' hands off to the base Form.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net.Mail
Imports Classes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDiscountVouchers
    Inherits System.Windows.Forms.Form

    Private Clsmain As New ClsClasses
    Private X As Boolean = True

    Private ClsPer As New ClsPermissions

    ''' <summary>
    ''' Created up front, so the table can be bound or cleared before any query runs; the adapter
    ''' beside it stays Nothing until assigned, so it must be set before any Fill or Update.
    ''' </summary>
    Private Tb As New DataTable
    Private Ad As SqlDataAdapter
    ''' <summary>
    ''' Once attached to an adapter, a SqlCommandBuilder derives that adapter's insert, update and
    ''' delete commands from its select command. That select must therefore read one table and
    ''' return its key, or the adapter's Update cannot build those commands.
    ''' </summary>
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Second table and adapter set, kept separate from the first so the two result sets can be
    ''' filled and saved on their own.
    ''' </summary>
    Private Tb1 As New DataTable
    Private Ad1 As SqlDataAdapter
    Dim cmd1 As SqlCommandBuilder
    Dim adjuR As String = ""
    Dim g As New UserControl2
    ''' <summary>
    ''' WithEvents lets methods in this form attach to the client's events with Handles clauses,
    ''' such as SendCompleted raised after SendAsync. Creating it with New gives it default settings
    ''' from construction onward.
    ''' </summary>
    Private WithEvents SmtpServer As New SmtpClient
    Dim DeleteROW As String = ""

    ''' <summary>
    ''' InitializeComponent creates and arranges every control field declared below and wires their
    ''' Handles-based events. Code placed before this call would see those fields as Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base cleanup run even if disposing the component container throws.
        Try
            ' A false disposing means the call came from a finalizer, where other managed objects
            ' must not be touched. A Nothing container means no components were registered.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form then releases its window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Control fields that InitializeComponent assigns; WithEvents lets handlers use Handles on
    ''' each one.
    ''' </summary>
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtNet As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblLetterAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtTime As System.Windows.Forms.TextBox
    Friend WithEvents BtnFind As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnUndo As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents TxtIDDe As System.Windows.Forms.TextBox
    Friend WithEvents RECORDSLABEL As System.Windows.Forms.Label
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnPrevious As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtBalanceFrom As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Date pickers come from the Classes library rather than the standard DateTimePicker, and each
    ''' field uses a different picker type.
    ''' </summary>
    Friend WithEvents DTInvoice As Global.Classes.NullableDateTimePicker2
    Friend WithEvents CmbNameSalesman As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents TxtInvoceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DTSalesman As Global.Classes.NullableDateTimePicker1
    Friend WithEvents TxtSalesmanNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnArchive As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtPerTax As System.Windows.Forms.TextBox
    Friend WithEvents TxtNetTax As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These text box columns are declared as fields so code can reach them by name; their
    ''' placement and order are set in InitializeComponent.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ChAddTax As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTaxNo As System.Windows.Forms.TextBox
    Friend WithEvents LblTaxNo As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LblCountNo As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LblSecurityInNo As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents LblCopyNo As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LblID As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LblUserNo As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblGaidNo As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LisNo As System.Windows.Forms.ListBox
    Friend WithEvents BtnBrowseGaid As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Same control type as the field g above, so both share whatever members that class exposes.
    ''' </summary>
    Friend WithEvents TxtAccountNo As Classes.UserControl2
    ''' <summary>
    ''' Grid columns named Sr, InvoiceID, PCName and NetTotal; code can read cells through these
    ''' column objects or their names.
    ''' </summary>
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PCName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnBrowseAcc As System.Windows.Forms.Button
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents LblBrCode As System.Windows.Forms.Label
End Class
