''' <summary>
''' Layout of the account statement, set in code (the form has no .resx).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportOfStatmentAccount
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblAccount = New System.Windows.Forms.Label
        Me.TxtAccount = New System.Windows.Forms.TextBox
        Me.LblBranch = New System.Windows.Forms.Label
        Me.TxtBranch = New System.Windows.Forms.TextBox
        Me.LblFrom = New System.Windows.Forms.Label
        Me.DTFrom = New System.Windows.Forms.DateTimePicker
        Me.LblTo = New System.Windows.Forms.Label
        Me.DTTo = New System.Windows.Forms.DateTimePicker
        Me.BtnShow = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView
        Me.Sr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateGrD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MoveCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TypeNameGaid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitLocal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditLocal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblAccount
        '
        Me.LblAccount.Location = New System.Drawing.Point(12, 15)
        Me.LblAccount.Name = "LblAccount"
        Me.LblAccount.Size = New System.Drawing.Size(80, 20)
        Me.LblAccount.Text = "Account :"
        '
        'TxtAccount
        '
        Me.TxtAccount.Location = New System.Drawing.Point(95, 12)
        Me.TxtAccount.Name = "TxtAccount"
        Me.TxtAccount.ReadOnly = True
        Me.TxtAccount.Size = New System.Drawing.Size(380, 20)
        Me.TxtAccount.TabStop = False
        '
        'LblBranch
        '
        Me.LblBranch.Location = New System.Drawing.Point(490, 15)
        Me.LblBranch.Name = "LblBranch"
        Me.LblBranch.Size = New System.Drawing.Size(70, 20)
        Me.LblBranch.Text = "Branches :"
        '
        'TxtBranch
        '
        Me.TxtBranch.Location = New System.Drawing.Point(565, 12)
        Me.TxtBranch.Name = "TxtBranch"
        Me.TxtBranch.ReadOnly = True
        Me.TxtBranch.Size = New System.Drawing.Size(200, 20)
        Me.TxtBranch.TabStop = False
        '
        'LblFrom
        '
        Me.LblFrom.Location = New System.Drawing.Point(12, 47)
        Me.LblFrom.Name = "LblFrom"
        Me.LblFrom.Size = New System.Drawing.Size(80, 20)
        Me.LblFrom.Text = "From Date :"
        '
        'DTFrom
        '
        Me.DTFrom.CustomFormat = "yyyy/MM/dd"
        Me.DTFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFrom.Location = New System.Drawing.Point(95, 44)
        Me.DTFrom.Name = "DTFrom"
        Me.DTFrom.Size = New System.Drawing.Size(110, 20)
        Me.DTFrom.TabIndex = 0
        '
        'LblTo
        '
        Me.LblTo.Location = New System.Drawing.Point(220, 47)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(65, 20)
        Me.LblTo.Text = "To Date :"
        '
        'DTTo
        '
        Me.DTTo.CustomFormat = "yyyy/MM/dd"
        Me.DTTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTTo.Location = New System.Drawing.Point(290, 44)
        Me.DTTo.Name = "DTTo"
        Me.DTTo.Size = New System.Drawing.Size(110, 20)
        Me.DTTo.TabIndex = 1
        '
        'BtnShow
        '
        Me.BtnShow.Location = New System.Drawing.Point(420, 42)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(100, 25)
        Me.BtnShow.TabIndex = 2
        Me.BtnShow.Text = "Show (F7)"
        '
        'BtnPrint
        '
        Me.BtnPrint.Location = New System.Drawing.Point(530, 42)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(100, 25)
        Me.BtnPrint.TabIndex = 3
        Me.BtnPrint.Text = "Print (F4)"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(640, 42)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 25)
        Me.BtnExit.TabIndex = 4
        Me.BtnExit.Text = "Exit"
        '
        'DGVINVOICE
        '
        Me.DGVINVOICE.AllowUserToAddRows = False
        Me.DGVINVOICE.AllowUserToDeleteRows = False
        Me.DGVINVOICE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVINVOICE.AutoGenerateColumns = False
        Me.DGVINVOICE.BackgroundColor = System.Drawing.Color.White
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sr, Me.DateGrD, Me.MoveCode, Me.DocNo, Me.TypeNameGaid, Me.Details, Me.DebitLocal, Me.CreditLocal, Me.Bal})
        Me.DGVINVOICE.Location = New System.Drawing.Point(12, 78)
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.ReadOnly = True
        Me.DGVINVOICE.RowHeadersVisible = False
        Me.DGVINVOICE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVINVOICE.Size = New System.Drawing.Size(960, 470)
        Me.DGVINVOICE.TabIndex = 5
        '
        'Sr
        '
        Me.Sr.HeaderText = "Sr"
        Me.Sr.Name = "Sr"
        Me.Sr.Width = 40
        '
        'DateGrD
        '
        Me.DateGrD.DataPropertyName = "DateGrD"
        Me.DateGrD.DefaultCellStyle.Format = "yyyy/MM/dd"
        Me.DateGrD.HeaderText = "Date"
        Me.DateGrD.Name = "DateGrD"
        Me.DateGrD.Width = 85
        '
        'MoveCode
        '
        Me.MoveCode.DataPropertyName = "MoveCode"
        Me.MoveCode.HeaderText = "Entry No"
        Me.MoveCode.Name = "MoveCode"
        Me.MoveCode.Width = 70
        '
        'DocNo
        '
        Me.DocNo.DataPropertyName = "DocNo"
        Me.DocNo.HeaderText = "Document No"
        Me.DocNo.Name = "DocNo"
        Me.DocNo.Width = 80
        '
        'TypeNameGaid
        '
        Me.TypeNameGaid.DataPropertyName = "TypeNameGaid"
        Me.TypeNameGaid.HeaderText = "Document Type"
        Me.TypeNameGaid.Name = "TypeNameGaid"
        Me.TypeNameGaid.Width = 130
        '
        'Details
        '
        Me.Details.DataPropertyName = "Details"
        Me.Details.HeaderText = "Details"
        Me.Details.Name = "Details"
        Me.Details.Width = 250
        '
        'DebitLocal
        '
        Me.DebitLocal.DataPropertyName = "DebitLocal"
        Me.DebitLocal.DefaultCellStyle.Format = "N2"
        Me.DebitLocal.HeaderText = "Debit"
        Me.DebitLocal.Name = "DebitLocal"
        Me.DebitLocal.Width = 95
        '
        'CreditLocal
        '
        Me.CreditLocal.DataPropertyName = "CreditLocal"
        Me.CreditLocal.DefaultCellStyle.Format = "N2"
        Me.CreditLocal.HeaderText = "Credit"
        Me.CreditLocal.Name = "CreditLocal"
        Me.CreditLocal.Width = 95
        '
        'Bal
        '
        Me.Bal.DataPropertyName = "Bal"
        Me.Bal.DefaultCellStyle.Format = "N2"
        Me.Bal.HeaderText = "Balance"
        Me.Bal.Name = "Bal"
        Me.Bal.Width = 100
        '
        'FrmReportOfStatmentAccount
        '
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.DGVINVOICE)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.DTTo)
        Me.Controls.Add(Me.LblTo)
        Me.Controls.Add(Me.DTFrom)
        Me.Controls.Add(Me.LblFrom)
        Me.Controls.Add(Me.TxtBranch)
        Me.Controls.Add(Me.LblBranch)
        Me.Controls.Add(Me.TxtAccount)
        Me.Controls.Add(Me.LblAccount)
        Me.Name = "FrmReportOfStatmentAccount"
        Me.Text = "Statement Of Account"
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents LblAccount As System.Windows.Forms.Label
    Friend WithEvents TxtAccount As System.Windows.Forms.TextBox
    Friend WithEvents LblBranch As System.Windows.Forms.Label
    Friend WithEvents TxtBranch As System.Windows.Forms.TextBox
    Friend WithEvents LblFrom As System.Windows.Forms.Label
    Friend WithEvents DTFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblTo As System.Windows.Forms.Label
    Friend WithEvents DTTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DGVINVOICE As System.Windows.Forms.DataGridView
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateGrD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MoveCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeNameGaid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Details As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bal As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
