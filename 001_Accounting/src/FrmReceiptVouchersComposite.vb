Imports System.Data.SqlClient
Imports Classes
Imports Classes.ClsClasses
Imports Classes.ClsPermissions
Imports System.Net.Mail
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmReceiptVouchersComposite
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' list throws.
        Try
            ' Components are disposed only on an explicit Dispose call. The list stays Nothing
            ' when the designer added no components that need disposal.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it, so none of
                ' those components may be used once this line has run.
                components.Dispose()
            End If
        Finally
            ' Passing the flag through lets the base form tell an explicit Dispose call from
            ' finalization; on the explicit path it also disposes the child controls in its
            ' Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The designer assigns these fields in InitializeComponent. Because they are WithEvents, any
    ''' Handles clause moves to a new control if one of these fields is reassigned.
    ''' </summary>
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting this box's selection from code raises SelectedIndexChanged just as a user pick does,
    ''' so any handler attached through WithEvents also runs while values are being filled in
    ''' programmatically.
    ''' </summary>
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TextChanged fires on every assignment to Text, including assignments made from code, so a
    ''' handler on this box runs during loads and clears as well as during typing.
    ''' </summary>
    Friend WithEvents TxtNet As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its prefix, this field is a TextBox rather than a Label, so it is read and written
    ''' through Text and the user can edit it unless it is made read-only.
    ''' </summary>
    Friend WithEvents LblLetterAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNoteDescriptions As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CmbAccountNameTo As System.Windows.Forms.ComboBox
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
    ''' <summary>
    ''' A TextBox returns an empty string rather than Nothing from Text, so any numeric conversion
    ''' of this value has to treat the empty case before parsing.
    ''' </summary>
    Friend WithEvents TxtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtCheckNo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 when no item is chosen, and SelectedItem is then Nothing, so code that
    ''' reads the chosen bank has to check for that case first.
    ''' </summary>
    Friend WithEvents CmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents RECORDSLABEL As System.Windows.Forms.Label
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnPrevious As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    ''' <summary>
    ''' DTInvoice is declared with a different picker type from DtCheck and DTSalesman, so code that
    ''' relies on members of one picker type must be checked against the other before it is reused.
    ''' </summary>
    Friend WithEvents DTInvoice As Classes.NullableDateTimePicker2
    Friend WithEvents DtCheck As Classes.NullableDateTimePicker1
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A ToolTip shows text for a control only after SetToolTip has been called for that control;
    ''' one instance serves every control on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnBrowseAcc As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Rows added to a DataGridView through a bound data source follow that source, so rows must be
    ''' added through the table rather than Rows.Add while the grid is bound.
    ''' </summary>
    Friend WithEvents DGVINVOICE As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents BtnAddItem As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtIDDe As System.Windows.Forms.TextBox
    Friend WithEvents CmbAccountNameFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents TxtAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtBalanceFrom As System.Windows.Forms.TextBox
    Friend WithEvents BtnRepuet As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents TxtInvoceNo As System.Windows.Forms.TextBox
    Friend WithEvents CmbNameSalesman As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DTSalesman As Classes.NullableDateTimePicker1
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtSalesmanNo As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnArchive As System.Windows.Forms.Button
    Friend WithEvents TxtPerTax As System.Windows.Forms.TextBox
    Friend WithEvents TxtNetTax As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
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
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, whether by a click or by code, so setting
    ''' Checked while loading also triggers any attached handler.
    ''' </summary>
    Friend WithEvents ChAddTax As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBrowseInvoice As System.Windows.Forms.Button
    Friend WithEvents TxtDocPromissoryID As System.Windows.Forms.TextBox
    Friend WithEvents TxtPromissoryID As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TxtCommAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Until an item is chosen, SelectedIndex stays at -1, so a card type has to be selected before
    ''' its value can be relied on.
    ''' </summary>
    Friend WithEvents CmbTypeCard As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LblDocPorNo As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LblPorNo As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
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
    ''' <summary>
    ''' A ListBox reports SelectedIndex as -1 when nothing is selected and raises
    ''' SelectedIndexChanged when Items is cleared while an item is selected.
    ''' </summary>
    Friend WithEvents LisNo As System.Windows.Forms.ListBox
    ''' <summary>
    ''' The grid columns from here on are found either by their position in the grid's Columns
    ''' collection or by Name; reading cells by Name keeps working if the designer reorders the
    ''' columns.
    ''' </summary>
    Friend WithEvents S As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToAccID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each cell value in a DataGridViewComboBoxColumn must match an entry in the column's items or
    ''' data source, otherwise the grid raises DataError when it formats that cell.
    ''' </summary>
    Friend WithEvents AccountName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents VoucherDescriptions As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This combo column follows the same rule as AccountName: an unmatched cost center value
    ''' raises DataError instead of showing, so the column's list must be filled before rows that
    ''' use it are displayed.
    ''' </summary>
    Friend WithEvents CostCenter As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' An image column shows its image in every row, and clicks on it reach the grid's CellClick
    ''' and CellContentClick events with this column's index.
    ''' </summary>
    Friend WithEvents Delete As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents TypeDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostCenterID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BankID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PromissoryID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocPromissoryID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BankCardTypeID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComissCard As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PCName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnBrowseGaid As System.Windows.Forms.Button
    Friend WithEvents LblBrCode As System.Windows.Forms.Label

    ''' <summary>
    ''' Each form instance creates its own ClsClasses object here, so two open copies of this form
    ''' share no state through this field.
    ''' </summary>
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' The permissions object is also created once per form instance, before the constructor body
    ''' runs, so it is available as soon as InitializeComponent returns.
    ''' </summary>
    Dim ClsPer As New ClsPermissions
    Dim X As Boolean = True
    ''' <summary>
    ''' The tables are created along with the form, so they start out empty rather than Nothing. The
    ''' adapters and command builders beside them stay Nothing until they are assigned.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    ''' <summary>
    ''' A SqlCommandBuilder generates commands for one SqlDataAdapter at a time. Keep each builder
    ''' tied to the adapter it was built for.
    ''' </summary>
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Both tables exist from construction, so Rows.Count on them is zero rather than an error
    ''' before anything has been filled.
    ''' </summary>
    Dim Tb1 As New DataTable
    Dim Ad1 As SqlDataAdapter
    ''' <summary>
    ''' cmd1 pairs with Ad1 the way cmd pairs with Ad; a command builder derives its INSERT, UPDATE
    ''' and DELETE commands from the adapter's SELECT, which has to return a primary key or unique
    ''' column for UPDATE and DELETE to be generated.
    ''' </summary>
    Dim cmd1 As SqlCommandBuilder
    ''' <summary>
    ''' The field starts as an empty String, not Nothing, so Length and other string members can be
    ''' called on it before any assignment without a null reference.
    ''' </summary>
    Dim adjuR As String = ""
    Dim g As New Classes.UserControl2
    ''' <summary>
    ''' The client is declared WithEvents so a Handles clause can receive its events, such as
    ''' SendCompleted after SendAsync. Assigning a new client moves those handlers to it.
    ''' </summary>
    Dim WithEvents SmtpServer As New SmtpClient
    ''' <summary>
    ''' Like adjuR, this field starts as an empty String, so it can be compared or appended to
    ''' before it is ever assigned.
    ''' </summary>
    Dim DeleteROW As String = ""

    ''' <summary>
    ''' Every designer field is Nothing until InitializeComponent runs, so any constructor code that
    ''' touches controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
