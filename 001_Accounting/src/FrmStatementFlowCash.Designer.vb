<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStatementFlowCash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStatementFlowCash))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbLevel = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DUOrder = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChKStartBalance = New System.Windows.Forms.CheckBox()
        Me.LabelCostCenter = New System.Windows.Forms.Label()
        Me.CmbCostCenter = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTFrom = New Classes.NullableDateTimePicker1()
        Me.DTTo = New Classes.NullableDateTimePicker1()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ChAddProfit = New System.Windows.Forms.CheckBox()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.CmbBranch = New Classes.UserBranches()
        Me.Sr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranchName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitCurr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainFinalAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevelAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainAccountNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainOrSub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeCash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVINVOICE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sr, Me.AccID, Me.AccName, Me.BranchName, Me.SDebit, Me.SCredit, Me.DebitCurr, Me.MainFinalAccount, Me.LevelAccount, Me.MainAccountNo, Me.MainOrSub, Me.TypeCash})
        Me.DGVINVOICE.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVINVOICE.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGVINVOICE.EnableHeadersVisualStyles = False
        Me.DGVINVOICE.GridColor = System.Drawing.Color.Gray
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.ReadOnly = True
        Me.DGVINVOICE.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DGVINVOICE.RowHeadersVisible = False
        Me.DGVINVOICE.RowTemplate.Height = 28
        Me.DGVINVOICE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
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
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Name = "Label5"
        Me.Label5.Tag = ""
        '
        'DUOrder
        '
        resources.ApplyResources(Me.DUOrder, "DUOrder")
        Me.DUOrder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DUOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DUOrder.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.DUOrder.FormattingEnabled = True
        Me.DUOrder.Items.AddRange(New Object() {resources.GetString("DUOrder.Items"), resources.GetString("DUOrder.Items1")})
        Me.DUOrder.Name = "DUOrder"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Name = "Label7"
        Me.Label7.Tag = ""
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
        Me.ChKStartBalance.BackColor = System.Drawing.Color.LightGray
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
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Sr"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "AccID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "AccName"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "BranchName"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "OpenBal"
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "EndBal"
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "DebitCurr"
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "MainFinalAccount"
        DataGridViewCellStyle7.Format = "N2"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "LevelAccount"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "MainAccountNo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "MainOrSub"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "TypeCash"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ChAddProfit)
        Me.Panel2.Name = "Panel2"
        '
        'ChAddProfit
        '
        resources.ApplyResources(Me.ChAddProfit, "ChAddProfit")
        Me.ChAddProfit.BackColor = System.Drawing.Color.LightGray
        Me.ChAddProfit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChAddProfit.Name = "ChAddProfit"
        Me.ChAddProfit.UseVisualStyleBackColor = False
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
        'CmbBranch
        '
        resources.ApplyResources(Me.CmbBranch, "CmbBranch")
        Me.CmbBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmbBranch.Name = "CmbBranch"
        '
        'Sr
        '
        Me.Sr.DataPropertyName = "Sr"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.Sr.DefaultCellStyle = DataGridViewCellStyle8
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
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.AccName.DefaultCellStyle = DataGridViewCellStyle9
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
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.SDebit.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.SDebit, "SDebit")
        Me.SDebit.Name = "SDebit"
        Me.SDebit.ReadOnly = True
        Me.SDebit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SCredit
        '
        Me.SCredit.DataPropertyName = "SCredit"
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.SCredit.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.SCredit, "SCredit")
        Me.SCredit.Name = "SCredit"
        Me.SCredit.ReadOnly = True
        Me.SCredit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DebitCurr
        '
        Me.DebitCurr.DataPropertyName = "DebitCurr"
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DebitCurr.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.DebitCurr, "DebitCurr")
        Me.DebitCurr.Name = "DebitCurr"
        Me.DebitCurr.ReadOnly = True
        Me.DebitCurr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MainFinalAccount
        '
        Me.MainFinalAccount.DataPropertyName = "MainFinalAccount"
        DataGridViewCellStyle14.Format = "N2"
        Me.MainFinalAccount.DefaultCellStyle = DataGridViewCellStyle14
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
        'TypeCash
        '
        Me.TypeCash.DataPropertyName = "TypeCash"
        resources.ApplyResources(Me.TypeCash, "TypeCash")
        Me.TypeCash.Name = "TypeCash"
        Me.TypeCash.ReadOnly = True
        Me.TypeCash.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FrmStatementFlowCash
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.CmbBranch)
        Me.Controls.Add(Me.DGVINVOICE)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelCostCenter)
        Me.Controls.Add(Me.CmbCostCenter)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DUOrder)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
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
        Me.Name = "FrmStatementFlowCash"
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DUOrder As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChKStartBalance As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCostCenter As System.Windows.Forms.Label
    Friend WithEvents CmbCostCenter As System.Windows.Forms.ComboBox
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
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ChAddProfit As System.Windows.Forms.CheckBox
    Friend WithEvents Sr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitCurr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainFinalAccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevelAccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainAccountNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainOrSub As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeCash As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbBranch As Classes.UserBranches
End Class
