' Declares the designer-side half of a Windows Forms form. It holds the control fields, the
' disposal logic and the form-level state the form's code works with: two
' DataTable/adapter/command-builder sets, helper class instances, a mail client and a Crystal
' Reports document. Field initializers create the helper objects, tables, mail client and report
' when the form is constructed. The constructor then calls InitializeComponent, so the control
' fields are ready for use only after construction finishes.
Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine

Imports BasicData.ClsDatabase
Imports System.Net.Mail
Imports Classes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmReceiptVouchers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form's Dispose run even if disposing the component
        ' container throws, so the window handle and child controls are still released.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched. The container can also be Nothing if no component on
            ' the form needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class is disposed last, after the form's own components, so nothing owned
            ' by the form is left alive while its parent tears down.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared Friend WithEvents. Other classes in the same assembly can reach it,
    ''' and event handlers in the form can attach to it through Handles clauses.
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
    Friend WithEvents DTInvoice As Classes.NullableDateTimePicker2
    Friend WithEvents DtCheck As Classes.NullableDateTimePicker1
    Friend WithEvents TxtAccountNo As Classes.UserControl2
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DTSalesman As Classes.NullableDateTimePicker1
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtSalesmanNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CmbNameSalesman As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtInvoceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnBrowseAcc As System.Windows.Forms.Button
    Friend WithEvents BtnArchive As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtNetTax As System.Windows.Forms.TextBox
    Friend WithEvents TxtPerTax As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ChAddTax As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTaxNo As System.Windows.Forms.TextBox
    Friend WithEvents LblTaxNo As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TxtCommAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CmbTypeCard As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtPromissoryID As System.Windows.Forms.TextBox
    Friend WithEvents TxtDocPromissoryID As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LblCountNo As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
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
    ''' <summary>
    ''' These five grid column fields are declared by name so code can address the columns directly
    ''' instead of by index or header text.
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
    ''' A class-level Dim is Private. Its New initializer runs when the form is constructed, before
    ''' the constructor body, so these objects exist even before the controls are created.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    Dim ClsPer As New ClsPermissions


    Dim X As Boolean = True
    Dim Tb As New DataTable

    ''' <summary>
    ''' The adapter and command builder start as Nothing and must be assigned before use. A
    ''' SqlCommandBuilder built over an adapter generates the insert, update and delete commands
    ''' from that adapter's select command.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder


    Dim adjuR As String = ""
    ''' <summary>
    ''' This is a separate UserControl2 instance created with the form. It is not the TxtAccountNo
    ''' control, even though that field has the same type.
    ''' </summary>
    Dim g As New UserControl2
    Dim DeleteROW As String = ""
    ''' <summary>
    ''' This second table, adapter and builder set mirrors Tb, Ad and cmd. Two result sets can be
    ''' loaded and written back independently without one adapter's generated commands applying to
    ''' the other table.
    ''' </summary>
    Dim Tb1 As New DataTable
    Dim Ad1 As SqlClient.SqlDataAdapter
    Dim cmd1 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Unlike the Dim fields, these two strings are Public, so code outside the form can read or
    ''' set them on an instance.
    ''' </summary>
    Public PromID As String = ""
    Public DocPromID As String = ""
    ''' <summary>
    ''' WithEvents lets the form handle the client's events, such as SendCompleted after an
    ''' asynchronous send, through a Handles clause.
    ''' </summary>
    Private WithEvents SmtpServer As New SmtpClient
    Dim NameComPrint As String = ""
    ''' <summary>
    ''' The report document is created once per form instance and can be reused for each print
    ''' rather than rebuilt every time.
    ''' </summary>
    Dim Report As New ReportDocument

    ''' <summary>
    ''' InitializeComponent must run before any control field is read. Until it has run, those
    ''' fields hold Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
