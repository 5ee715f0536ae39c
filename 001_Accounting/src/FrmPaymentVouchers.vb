' Declares a payment voucher window for an accounting program: the Windows Forms controls it
' shows, the data-access and reporting objects it keeps as form-level state, and its constructor
' and disposal. The constructor builds the controls before anything else, and Dispose tears down
' the designer's component container before the base form is disposed. The table, adapter and
' command-builder fields come in two parallel sets, so two result sets can be held and written
' back independently. Mail, Crystal Reports and the Classes library are imported because fields of
' their types are declared here.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail
Imports Classes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPaymentVouchers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed objects must
            ' not be touched; components can be Nothing when the form has no non-visual
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal runs last, after this form's own resources are released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls with Handles clauses instead of
    ''' manual AddHandler calls.
    ''' </summary>
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNet As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblLetterAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtBalanceFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CmbAccountName As System.Windows.Forms.ComboBox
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
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtCheckNo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TxtIDDe As System.Windows.Forms.TextBox
    Friend WithEvents RECORDSLABEL As System.Windows.Forms.Label
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnPrevious As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    ''' <summary>
    ''' The date pickers and the account-number box are custom controls from the Classes library
    ''' rather than standard Windows Forms controls.
    ''' </summary>
    Friend WithEvents DTInvoice As Classes.NullableDateTimePicker2
    Friend WithEvents DtCheck As Classes.NullableDateTimePicker1
    Friend WithEvents TxtAccountNo As Classes.UserControl2
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnBrowseAcc As System.Windows.Forms.Button
    Friend WithEvents BtnArchive As System.Windows.Forms.Button
    Friend WithEvents TxtNetTax As System.Windows.Forms.TextBox
    Friend WithEvents TxtPerTax As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChAddTax As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents TxtInvoceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DTSalesman As Classes.NullableDateTimePicker1
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TxtTaxNo As System.Windows.Forms.TextBox
    Friend WithEvents LblTaxNo As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LblSecurityInNo As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents LblCopyNo As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LblID As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LblBalance As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents LblUserNo As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblGaidNo As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LisNo As System.Windows.Forms.ListBox
    Friend WithEvents LblCountNo As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' These text columns are declared as separate fields so code can refer to each grid column by
    ''' name.
    ''' </summary>
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateGr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PCName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnBrowseGaid As System.Windows.Forms.Button
    Friend WithEvents CmbAccountNameD As System.Windows.Forms.ComboBox
    Friend WithEvents LblBrCode As System.Windows.Forms.Label

    ''' <summary>
    ''' Each form instance creates its own helper and permissions objects when it is constructed.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Starts as True for every new instance of the form.
    ''' </summary>
    Dim X As Boolean = True
    Dim ClsPer As New ClsPermissions
    Dim Tb As New DataTable
    ''' <summary>
    ''' Left as Nothing until a query assigns it; an SqlDataAdapter fills Tb and can push Tb's
    ''' changes back to the database.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' An SqlCommandBuilder generates insert, update and delete commands for its adapter from the
    ''' adapter's select command, which needs a primary key or unique column.
    ''' </summary>
    Dim cmd As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' A second table, adapter and builder set, parallel to the first, so two queries can be held
    ''' and updated without overwriting each other.
    ''' </summary>
    Dim Tb1 As New DataTable
    Dim Ad1 As SqlClient.SqlDataAdapter
    Dim cmd1 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Both this field and DeleteROW start as empty strings, so callers can compare them to empty
    ''' without checking for Nothing.
    ''' </summary>
    Dim adjuR As String = ""
    ''' <summary>
    ''' A standalone UserControl2 instance, separate from the TxtAccountNo control on the form.
    ''' </summary>
    Dim g As New UserControl2
    ''' <summary>
    ''' Declared WithEvents so handlers can receive SmtpClient events such as SendCompleted after an
    ''' asynchronous send.
    ''' </summary>
    Private WithEvents SmtpServer As New SmtpClient
    Dim NameComPrint As String = ""
    ''' <summary>
    ''' One ReportDocument is created per form instance and reused for every print.
    ''' </summary>
    Dim Report As New ReportDocument
    Dim DeleteROW As String = ""

    ''' <summary>
    ''' InitializeComponent must run first so all the control fields above exist before any other
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
