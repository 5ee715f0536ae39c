<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReviewsBalanceAccount
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReviewsBalanceAccount))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView
        Me.Sr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BranchName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitCurr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditCurr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainFinalAccount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LevelAccount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainAccountNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainOrSub = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbLevel = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DTFrom = New Classes.NullableDateTimePicker1
        Me.DTTo = New Classes.NullableDateTimePicker1
        Me.Label5 = New System.Windows.Forms.Label
        Me.CmbAccountName = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChKStartBalance = New System.Windows.Forms.CheckBox
        Me.LabelCostCenter = New System.Windows.Forms.Label
        Me.CmbCostCenter = New System.Windows.Forms.ComboBox
        Me.CmbFininName = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.BtnShow = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.CmbTypeRport = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbBranch = New Classes.UserBranches
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVINVOICE
        '
        Me.DGVINVOICE.AllowUserToAddRows = False
        Me.DGVINVOICE.AllowUserToDeleteRows = False
        Me.DGVINVOICE.AllowUserToResizeColumns = False
        Me.DGVINVOICE.AllowUserToResizeRows = False
        resources.ApplyResources(Me.DGVINVOICE, "DGVINVOICE")
        Me.DGVINVOICE.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGVINVOICE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGVINVOICE.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVINVOICE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sr, Me.AccID, Me.AccName, Me.BranchName, Me.SDebit, Me.SCredit, Me.Debit, Me.Credit, Me.DebitCurr, Me.CreditCurr, Me.MainFinalAccount, Me.LevelAccount, Me.MainAccountNo, Me.MainOrSub})
        Me.DGVINVOICE.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVINVOICE.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGVINVOICE.EnableHeadersVisualStyles = False
        Me.DGVINVOICE.GridColor = System.Drawing.Color.Gray
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.ReadOnly = True
        Me.DGVINVOICE.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DGVINVOICE.RowHeadersVisible = False
        Me.DGVINVOICE.RowTemplate.Height = 28
        Me.DGVINVOICE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Sr
        '
        Me.Sr.DataPropertyName = "Sr"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.Sr.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.Sr, "Sr")
        Me.Sr.Name = "Sr"
        Me.Sr.ReadOnly = True
        Me.Sr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccID
        '
        Me.AccID.DataPropertyName = "AccID"
        resources.ApplyResources(Me.AccID, "AccID")
        Me.AccID.Name = "AccID"
        Me.AccID.ReadOnly = True
        Me.AccID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccName
        '
        Me.AccName.DataPropertyName = "AccName"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.AccName.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.AccName, "AccName")
        Me.AccName.Name = "AccName"
        Me.AccName.ReadOnly = True
        Me.AccName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BranchName
        '
        Me.BranchName.DataPropertyName = "BranchName"
        resources.ApplyResources(Me.BranchName, "BranchName")
        Me.BranchName.Name = "BranchName"
        Me.BranchName.ReadOnly = True
        Me.BranchName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SDebit
        '
        Me.SDebit.DataPropertyName = "SDebit"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.SDebit.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.SDebit, "SDebit")
        Me.SDebit.Name = "SDebit"
        Me.SDebit.ReadOnly = True
        Me.SDebit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SCredit
        '
        Me.SCredit.DataPropertyName = "SCredit"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.SCredit.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.SCredit, "SCredit")
        Me.SCredit.Name = "SCredit"
        Me.SCredit.ReadOnly = True
        Me.SCredit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Debit
        '
        Me.Debit.DataPropertyName = "Debit"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.Debit.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.Debit, "Debit")
        Me.Debit.Name = "Debit"
        Me.Debit.ReadOnly = True
        Me.Debit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Credit
        '
        Me.Credit.DataPropertyName = "Credit"
        DataGridViewCellStyle10.Format = "N2"
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.Credit, "Credit")
        Me.Credit.Name = "Credit"
        Me.Credit.ReadOnly = True
        Me.Credit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DebitCurr
        '
        Me.DebitCurr.DataPropertyName = "DebitCurr"
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DebitCurr.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DebitCurr, "DebitCurr")
        Me.DebitCurr.Name = "DebitCurr"
        Me.DebitCurr.ReadOnly = True
        Me.DebitCurr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CreditCurr
        '
        Me.CreditCurr.DataPropertyName = "CreditCurr"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.CreditCurr.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.CreditCurr, "CreditCurr")
        Me.CreditCurr.Name = "CreditCurr"
        Me.CreditCurr.ReadOnly = True
        Me.CreditCurr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MainFinalAccount
        '
        Me.MainFinalAccount.DataPropertyName = "MainFinalAccount"
        DataGridViewCellStyle3.Format = "N2"
        Me.MainFinalAccount.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.MainFinalAccount, "MainFinalAccount")
        Me.MainFinalAccount.Name = "MainFinalAccount"
        Me.MainFinalAccount.ReadOnly = True
        '
        'LevelAccount
        '
        Me.LevelAccount.DataPropertyName = "LevelAccount"
        resources.ApplyResources(Me.LevelAccount, "LevelAccount")
        Me.LevelAccount.Name = "LevelAccount"
        Me.LevelAccount.ReadOnly = True
        '
        'MainAccountNo
        '
        Me.MainAccountNo.DataPropertyName = "MainAccountNo"
        resources.ApplyResources(Me.MainAccountNo, "MainAccountNo")
        Me.MainAccountNo.Name = "MainAccountNo"
        Me.MainAccountNo.ReadOnly = True
        '
        'MainOrSub
        '
        Me.MainOrSub.DataPropertyName = "MainOrSub"
        resources.ApplyResources(Me.MainOrSub, "MainOrSub")
        Me.MainOrSub.Name = "MainOrSub"
        Me.MainOrSub.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = ""
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Name = "Label3"
        Me.Label3.Tag = ""
        '
        'CmbLevel
        '
        resources.ApplyResources(Me.CmbLevel, "CmbLevel")
        Me.CmbLevel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLevel.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbLevel.FormattingEnabled = True
        Me.CmbLevel.Name = "CmbLevel"
        Me.CmbLevel.Sorted = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        Me.Label1.Tag = ""
        '
        'DTFrom
        '
        resources.ApplyResources(Me.DTFrom, "DTFrom")
        Me.DTFrom.BackColor = System.Drawing.Color.Transparent
        Me.DTFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTFrom.Name = "DTFrom"
        Me.DTFrom.Value = Nothing
        '
        'DTTo
        '
        resources.ApplyResources(Me.DTTo, "DTTo")
        Me.DTTo.BackColor = System.Drawing.Color.Transparent
        Me.DTTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTTo.Name = "DTTo"
        Me.DTTo.Value = Nothing
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Name = "Label5"
        Me.Label5.Tag = ""
        '
        'CmbAccountName
        '
        resources.ApplyResources(Me.CmbAccountName, "CmbAccountName")
        Me.CmbAccountName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbAccountName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAccountName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbAccountName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbAccountName.FormattingEnabled = True
        Me.CmbAccountName.Name = "CmbAccountName"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = ""
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ChKStartBalance)
        Me.Panel1.Name = "Panel1"
        '
        'ChKStartBalance
        '
        resources.ApplyResources(Me.ChKStartBalance, "ChKStartBalance")
        Me.ChKStartBalance.BackColor = System.Drawing.Color.Transparent
        Me.ChKStartBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChKStartBalance.Name = "ChKStartBalance"
        Me.ChKStartBalance.UseVisualStyleBackColor = False
        '
        'LabelCostCenter
        '
        resources.ApplyResources(Me.LabelCostCenter, "LabelCostCenter")
        Me.LabelCostCenter.BackColor = System.Drawing.Color.LightGray
        Me.LabelCostCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCostCenter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LabelCostCenter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelCostCenter.Name = "LabelCostCenter"
        Me.LabelCostCenter.Tag = ""
        '
        'CmbCostCenter
        '
        resources.ApplyResources(Me.CmbCostCenter, "CmbCostCenter")
        Me.CmbCostCenter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbCostCenter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCostCenter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbCostCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCostCenter.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbCostCenter.FormattingEnabled = True
        Me.CmbCostCenter.Name = "CmbCostCenter"
        '
        'CmbFininName
        '
        resources.ApplyResources(Me.CmbFininName, "CmbFininName")
        Me.CmbFininName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbFininName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFininName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbFininName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFininName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbFininName.FormattingEnabled = True
        Me.CmbFininName.Name = "CmbFininName"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Name = "Label6"
        Me.Label6.Tag = ""
        '
        'BtnShow
        '
        resources.ApplyResources(Me.BtnShow, "BtnShow")
        Me.BtnShow.BackColor = System.Drawing.Color.Transparent
        Me.BtnShow.ForeColor = System.Drawing.Color.Black
        Me.BtnShow.Image = My.Resources.Resources.lens_32x32
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.UseVisualStyleBackColor = False
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.print_32x32
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Exit_32x32
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'CmbTypeRport
        '
        resources.ApplyResources(Me.CmbTypeRport, "CmbTypeRport")
        Me.CmbTypeRport.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTypeRport.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTypeRport.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbTypeRport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeRport.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbTypeRport.FormattingEnabled = True
        Me.CmbTypeRport.Items.AddRange(New Object() {resources.GetString("CmbTypeRport.Items"), resources.GetString("CmbTypeRport.Items1"), resources.GetString("CmbTypeRport.Items2")})
        Me.CmbTypeRport.Name = "CmbTypeRport"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Name = "Label8"
        Me.Label8.Tag = ""
        '
        'CmbBranch
        '
        resources.ApplyResources(Me.CmbBranch, "CmbBranch")
        Me.CmbBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmbBranch.Name = "CmbBranch"
        '
        'FrmReviewsBalanceAccount
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.CmbBranch)
        Me.Controls.Add(Me.CmbTypeRport)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DGVINVOICE)
        Me.Controls.Add(Me.CmbFininName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelCostCenter)
        Me.Controls.Add(Me.CmbCostCenter)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmbAccountName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.CmbLevel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTFrom)
        Me.Controls.Add(Me.DTTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmReviewsBalanceAccount"
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVINVOICE As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTTo As Classes.NullableDateTimePicker1
    Friend WithEvents DTFrom As Classes.NullableDateTimePicker1
    Friend WithEvents CmbLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents CmbAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChKStartBalance As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFininName As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitCurr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditCurr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainFinalAccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevelAccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainAccountNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainOrSub As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbTypeRport As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbBranch As Classes.UserBranches
End Class
