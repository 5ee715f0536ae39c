' Declares the Windows Forms designer half of the form: its constructor, its disposal and the
' controls it holds as WithEvents fields. The controls include record-navigation buttons and
' labels, plus grid columns for added amounts and for dated rate and amount rows. The class also
' keeps its data-access state, a DataSet and a DataTable, each paired with its own SqlDataAdapter
' and SqlCommandBuilder, so later code can fill and save each one on its own.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Classes.ClsClasses
Imports Classes.ClsVouchers
Imports Classes.ClsGeneralOperations
Imports Classes.classFxiedasset
Imports Classes.FixedAssetsGroup
Imports Classes.ClsFixedAssetAdd
Imports Classes.ClsCostCenters
Imports Classes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmFxiedAsset
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below stay Nothing until InitializeComponent creates them, so any code
    ''' that touches them must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Form releases its handle even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on explicit disposal, not during finalization. It can
            ' be Nothing when the designer added no components that need it.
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
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to a
    ''' field moves the handlers to that instance automatically.
    ''' </summary>
    Friend WithEvents BtnAddWare As System.Windows.Forms.Button
    Friend WithEvents TxtNoteAdded As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtAddAmount As System.Windows.Forms.TextBox
    Friend WithEvents LBL3 As System.Windows.Forms.Label
    Friend WithEvents LBL2 As System.Windows.Forms.Label
    Friend WithEvents LBL1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RECORDSLABEL As System.Windows.Forms.Label
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnPrevious As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents Notes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceAdded As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateAddGr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeleteW As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LblCountAddNo As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LblSecurityInNo As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents LblCopyNo As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LblID As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LblCountDepNo As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents LblUserNo As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LblGaidNo As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LisNo As System.Windows.Forms.ListBox
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents AssetNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RateM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PerAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NewAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Done As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnBrowseGaid As System.Windows.Forms.Button
    Friend WithEvents LblBrCode As System.Windows.Forms.Label

    Dim Clsmain As New ClsClasses
    Dim X As Boolean = True
    Dim Tb1 As New DataSet
    Dim adjuR As String = ""
    ''' <summary>
    ''' When Ad is given a SelectCommand, cmd can generate Insert, Update and Delete commands from
    ''' it. It needs the select to return a primary key or a unique column, or updates and deletes
    ''' cannot be generated. Both fields start as Nothing.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim TbA As New DataTable
    ''' <summary>
    ''' This is a second, separate adapter and builder pair for the standalone DataTable TbA, so its
    ''' changes are saved apart from Tb.
    ''' </summary>
    Dim AdA As SqlDataAdapter
    Dim cmdA As SqlCommandBuilder
    Dim ClsPer As New Classes.ClsPermissions
    Dim g As New Classes.UserControl2
End Class
