' Holds the designer-managed part of a Windows Forms form: its control and grid-column fields, the
' disposal of its component container, and the form-level state it keeps. The constructor calls
' InitializeComponent after VB has run every field initializer, so the helper objects, the empty
' table and the mail client exist before any control is built.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Classes
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPromissoryVouchers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form still releases its window and control resources
        ' even if disposing the component container throws.
        Try
            ' The container is only touched on explicit disposal (disposing True), never during
            ' finalization, and the Nothing check covers a form that was given no non-visual
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls with Handles clauses, and each
    ''' field stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents CmbAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LblNotPayCountNo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblPayCountNo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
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
    Friend WithEvents GridDateControl1 As Classes.GridDateControl
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToAccID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents VoucherDescriptions As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckDate As Classes.GridDateControl
    Friend WithEvents VoucherAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnPayment As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PromissoryStats As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents BtnPrintPay As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents LblBrCode As System.Windows.Forms.Label

#Region "Intialize"
    ''' <summary>
    ''' These helper objects are created once per form instance, as part of construction.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    Dim ClsPer As New ClsPermissions
#End Region

#Region "Variables"
    Dim X As Boolean = True  '  Control in Save And update
    Dim Tb As New DataTable
    ''' <summary>
    ''' Unlike Tb, which starts as an empty table, the adapter and command builder start as Nothing
    ''' and must be assigned before use.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim adjuR As String = ""
    Dim g As UserControl2 = New UserControl2()
    ''' <summary>
    ''' WithEvents allows a Handles clause on this client's SendCompleted event, which is raised for
    ''' asynchronous sends.
    ''' </summary>
    Private WithEvents SmtpServer As New SmtpClient
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
