Partial Class FrmDiscountVouchers
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtEntryNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTInvoice = New Classes.NullableDateTimePicker2()
        Me.TxtTime = New System.Windows.Forms.TextBox()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.TxtIDDe = New System.Windows.Forms.TextBox()
        Me.LblBrCode = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtAccountNo = New Classes.UserControl2()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtBalanceFrom = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtNet = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ChAddTax = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtPerTax = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtNetTax = New System.Windows.Forms.TextBox()
        Me.LblTaxNo = New System.Windows.Forms.Label()
        Me.TxtTaxNo = New System.Windows.Forms.TextBox()
        Me.LabelCostCenter = New System.Windows.Forms.Label()
        Me.CmbCostCenter = New System.Windows.Forms.ComboBox()
        Me.BtnBrowseAcc = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CmbNameSalesman = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtInvoceNo = New System.Windows.Forms.TextBox()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.TxtSalesmanNo = New System.Windows.Forms.TextBox()
        Me.DTSalesman = New Classes.NullableDateTimePicker1()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblLetterAmount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Sr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PCName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LblGaidNo = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LblUserNo = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LblID = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LblCopyNo = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LblSecurityInNo = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LblCountNo = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LisNo = New System.Windows.Forms.ListBox()
        Me.BtnFirst = New System.Windows.Forms.Button()
        Me.BtnPrevious = New System.Windows.Forms.Button()
        Me.RECORDSLABEL = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnLast = New System.Windows.Forms.Button()
        Me.BtnBrowseGaid = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnFind = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnArchive = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8.Text = "Discount Voucher"
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Size = New System.Drawing.Size(836, 28)
        Me.Label8.Name = "Label8"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Text = "Voucher No."
        Me.Label11.Location = New System.Drawing.Point(8, 44)
        Me.Label11.Size = New System.Drawing.Size(110, 23)
        Me.Label11.Name = "Label11"
        '
        'TxtEntryNo
        '
        Me.TxtEntryNo.BackColor = System.Drawing.Color.White
        Me.TxtEntryNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEntryNo.ReadOnly = True
        Me.TxtEntryNo.Location = New System.Drawing.Point(122, 44)
        Me.TxtEntryNo.Size = New System.Drawing.Size(120, 23)
        Me.TxtEntryNo.Name = "TxtEntryNo"
        Me.TxtEntryNo.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Text = "Date"
        Me.Label5.Location = New System.Drawing.Point(254, 44)
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.Name = "Label5"
        '
        'DTInvoice
        '
        Me.DTInvoice.BackColor = System.Drawing.Color.Transparent
        Me.DTInvoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTInvoice.Value = Nothing
        Me.DTInvoice.Location = New System.Drawing.Point(328, 44)
        Me.DTInvoice.Size = New System.Drawing.Size(140, 23)
        Me.DTInvoice.Name = "DTInvoice"
        Me.DTInvoice.TabIndex = 1
        '
        'TxtTime
        '
        Me.TxtTime.BackColor = System.Drawing.Color.White
        Me.TxtTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTime.ReadOnly = True
        Me.TxtTime.Location = New System.Drawing.Point(472, 44)
        Me.TxtTime.Size = New System.Drawing.Size(60, 23)
        Me.TxtTime.Name = "TxtTime"
        Me.TxtTime.TabIndex = 2
        '
        'TxtID
        '
        Me.TxtID.BackColor = System.Drawing.Color.White
        Me.TxtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtID.Visible = False
        Me.TxtID.Location = New System.Drawing.Point(540, 44)
        Me.TxtID.Size = New System.Drawing.Size(60, 23)
        Me.TxtID.Name = "TxtID"
        Me.TxtID.TabIndex = 3
        '
        'TxtIDDe
        '
        Me.TxtIDDe.BackColor = System.Drawing.Color.White
        Me.TxtIDDe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIDDe.ReadOnly = True
        Me.TxtIDDe.Visible = False
        Me.TxtIDDe.Location = New System.Drawing.Point(604, 44)
        Me.TxtIDDe.Size = New System.Drawing.Size(60, 23)
        Me.TxtIDDe.Name = "TxtIDDe"
        Me.TxtIDDe.TabIndex = 4
        '
        'LblBrCode
        '
        Me.LblBrCode.BackColor = System.Drawing.Color.White
        Me.LblBrCode.ForeColor = System.Drawing.Color.Gray
        Me.LblBrCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBrCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblBrCode.Location = New System.Drawing.Point(740, 44)
        Me.LblBrCode.Size = New System.Drawing.Size(104, 23)
        Me.LblBrCode.Name = "LblBrCode"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Text = "Account"
        Me.Label3.Location = New System.Drawing.Point(8, 76)
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.Name = "Label3"
        '
        'TxtAccountNo
        '
        Me.TxtAccountNo.Location = New System.Drawing.Point(122, 76)
        Me.TxtAccountNo.Size = New System.Drawing.Size(420, 25)
        Me.TxtAccountNo.Name = "TxtAccountNo"
        Me.TxtAccountNo.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Text = "Balance"
        Me.Label2.Location = New System.Drawing.Point(552, 76)
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.Name = "Label2"
        '
        'TxtBalanceFrom
        '
        Me.TxtBalanceFrom.BackColor = System.Drawing.Color.White
        Me.TxtBalanceFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBalanceFrom.ReadOnly = True
        Me.TxtBalanceFrom.Location = New System.Drawing.Point(636, 76)
        Me.TxtBalanceFrom.Size = New System.Drawing.Size(150, 23)
        Me.TxtBalanceFrom.Name = "TxtBalanceFrom"
        Me.TxtBalanceFrom.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.Text = "Amount"
        Me.Label9.Location = New System.Drawing.Point(8, 108)
        Me.Label9.Size = New System.Drawing.Size(110, 23)
        Me.Label9.Name = "Label9"
        '
        'TxtNet
        '
        Me.TxtNet.BackColor = System.Drawing.Color.White
        Me.TxtNet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNet.Location = New System.Drawing.Point(122, 108)
        Me.TxtNet.Size = New System.Drawing.Size(140, 23)
        Me.TxtNet.Name = "TxtNet"
        Me.TxtNet.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ChAddTax)
        Me.Panel2.Location = New System.Drawing.Point(270, 106)
        Me.Panel2.Size = New System.Drawing.Size(120, 27)
        Me.Panel2.Name = "Panel2"
        '
        'ChAddTax
        '
        Me.ChAddTax.BackColor = System.Drawing.Color.Transparent
        Me.ChAddTax.UseVisualStyleBackColor = False
        Me.ChAddTax.Text = "Add tax"
        Me.ChAddTax.Location = New System.Drawing.Point(4, 3)
        Me.ChAddTax.Size = New System.Drawing.Size(110, 20)
        Me.ChAddTax.Name = "ChAddTax"
        Me.ChAddTax.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Text = "Tax %"
        Me.Label6.Location = New System.Drawing.Point(396, 108)
        Me.Label6.Size = New System.Drawing.Size(60, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Visible = False
        '
        'TxtPerTax
        '
        Me.TxtPerTax.BackColor = System.Drawing.Color.White
        Me.TxtPerTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPerTax.Visible = False
        Me.TxtPerTax.Location = New System.Drawing.Point(460, 108)
        Me.TxtPerTax.Size = New System.Drawing.Size(60, 23)
        Me.TxtPerTax.Name = "TxtPerTax"
        Me.TxtPerTax.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Text = "Tax amount"
        Me.Label4.Location = New System.Drawing.Point(526, 108)
        Me.Label4.Size = New System.Drawing.Size(90, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Visible = False
        '
        'TxtNetTax
        '
        Me.TxtNetTax.BackColor = System.Drawing.Color.White
        Me.TxtNetTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNetTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNetTax.Visible = False
        Me.TxtNetTax.Location = New System.Drawing.Point(620, 108)
        Me.TxtNetTax.Size = New System.Drawing.Size(100, 23)
        Me.TxtNetTax.Name = "TxtNetTax"
        Me.TxtNetTax.TabIndex = 10
        '
        'LblTaxNo
        '
        Me.LblTaxNo.BackColor = System.Drawing.Color.Transparent
        Me.LblTaxNo.ForeColor = System.Drawing.Color.Navy
        Me.LblTaxNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTaxNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTaxNo.Text = "Tax No."
        Me.LblTaxNo.Location = New System.Drawing.Point(8, 140)
        Me.LblTaxNo.Size = New System.Drawing.Size(110, 23)
        Me.LblTaxNo.Name = "LblTaxNo"
        Me.LblTaxNo.Visible = False
        '
        'TxtTaxNo
        '
        Me.TxtTaxNo.BackColor = System.Drawing.Color.White
        Me.TxtTaxNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTaxNo.Visible = False
        Me.TxtTaxNo.Location = New System.Drawing.Point(122, 140)
        Me.TxtTaxNo.Size = New System.Drawing.Size(200, 23)
        Me.TxtTaxNo.Name = "TxtTaxNo"
        Me.TxtTaxNo.TabIndex = 11
        '
        'LabelCostCenter
        '
        Me.LabelCostCenter.BackColor = System.Drawing.Color.Transparent
        Me.LabelCostCenter.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelCostCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCostCenter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCostCenter.Text = "Cost center"
        Me.LabelCostCenter.Location = New System.Drawing.Point(330, 140)
        Me.LabelCostCenter.Size = New System.Drawing.Size(100, 23)
        Me.LabelCostCenter.Name = "LabelCostCenter"
        '
        'CmbCostCenter
        '
        Me.CmbCostCenter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbCostCenter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCostCenter.BackColor = System.Drawing.SystemColors.Control
        Me.CmbCostCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCostCenter.FormattingEnabled = True
        Me.CmbCostCenter.Location = New System.Drawing.Point(434, 140)
        Me.CmbCostCenter.Size = New System.Drawing.Size(250, 23)
        Me.CmbCostCenter.Name = "CmbCostCenter"
        Me.CmbCostCenter.TabIndex = 12
        '
        'BtnBrowseAcc
        '
        Me.BtnBrowseAcc.BackColor = System.Drawing.Color.Transparent
        Me.BtnBrowseAcc.Image = My.Resources.Resources.prev_over
        Me.BtnBrowseAcc.UseVisualStyleBackColor = False
        Me.BtnBrowseAcc.Location = New System.Drawing.Point(688, 139)
        Me.BtnBrowseAcc.Size = New System.Drawing.Size(30, 25)
        Me.BtnBrowseAcc.Name = "BtnBrowseAcc"
        Me.BtnBrowseAcc.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.Text = "Salesman"
        Me.Label16.Location = New System.Drawing.Point(8, 172)
        Me.Label16.Size = New System.Drawing.Size(110, 23)
        Me.Label16.Name = "Label16"
        '
        'CmbNameSalesman
        '
        Me.CmbNameSalesman.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNameSalesman.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNameSalesman.BackColor = System.Drawing.SystemColors.Control
        Me.CmbNameSalesman.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNameSalesman.FormattingEnabled = True
        Me.CmbNameSalesman.Location = New System.Drawing.Point(122, 172)
        Me.CmbNameSalesman.Size = New System.Drawing.Size(220, 23)
        Me.CmbNameSalesman.Name = "CmbNameSalesman"
        Me.CmbNameSalesman.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Text = "Invoice No."
        Me.Label17.Location = New System.Drawing.Point(350, 172)
        Me.Label17.Size = New System.Drawing.Size(100, 23)
        Me.Label17.Name = "Label17"
        '
        'TxtInvoceNo
        '
        Me.TxtInvoceNo.BackColor = System.Drawing.Color.White
        Me.TxtInvoceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInvoceNo.Location = New System.Drawing.Point(454, 172)
        Me.TxtInvoceNo.Size = New System.Drawing.Size(100, 23)
        Me.TxtInvoceNo.Name = "TxtInvoceNo"
        Me.TxtInvoceNo.TabIndex = 15
        '
        'BtnBrowse
        '
        Me.BtnBrowse.BackColor = System.Drawing.Color.Transparent
        Me.BtnBrowse.UseVisualStyleBackColor = False
        Me.BtnBrowse.Text = "..."
        Me.BtnBrowse.Location = New System.Drawing.Point(558, 171)
        Me.BtnBrowse.Size = New System.Drawing.Size(30, 25)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.TabIndex = 16
        '
        'TxtSalesmanNo
        '
        Me.TxtSalesmanNo.BackColor = System.Drawing.Color.White
        Me.TxtSalesmanNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSalesmanNo.Location = New System.Drawing.Point(592, 172)
        Me.TxtSalesmanNo.Size = New System.Drawing.Size(90, 23)
        Me.TxtSalesmanNo.Name = "TxtSalesmanNo"
        Me.TxtSalesmanNo.TabIndex = 17
        '
        'DTSalesman
        '
        Me.DTSalesman.BackColor = System.Drawing.Color.Transparent
        Me.DTSalesman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTSalesman.Value = Nothing
        Me.DTSalesman.Location = New System.Drawing.Point(686, 172)
        Me.DTSalesman.Size = New System.Drawing.Size(140, 23)
        Me.DTSalesman.Name = "DTSalesman"
        Me.DTSalesman.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Text = "In words"
        Me.Label7.Location = New System.Drawing.Point(8, 204)
        Me.Label7.Size = New System.Drawing.Size(110, 23)
        Me.Label7.Name = "Label7"
        '
        'LblLetterAmount
        '
        Me.LblLetterAmount.BackColor = System.Drawing.Color.White
        Me.LblLetterAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLetterAmount.ReadOnly = True
        Me.LblLetterAmount.ForeColor = System.Drawing.Color.Maroon
        Me.LblLetterAmount.Location = New System.Drawing.Point(122, 204)
        Me.LblLetterAmount.Size = New System.Drawing.Size(722, 23)
        Me.LblLetterAmount.Name = "LblLetterAmount"
        Me.LblLetterAmount.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Text = "Details"
        Me.Label1.Location = New System.Drawing.Point(8, 236)
        Me.Label1.Size = New System.Drawing.Size(110, 23)
        Me.Label1.Name = "Label1"
        '
        'TxtNote
        '
        Me.TxtNote.BackColor = System.Drawing.Color.White
        Me.TxtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNote.Location = New System.Drawing.Point(122, 236)
        Me.TxtNote.Size = New System.Drawing.Size(722, 23)
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.TabIndex = 20
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView2.AutoGenerateColumns = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sr, Me.InvoiceID, Me.PCName, Me.NetTotal})
        Me.DataGridView2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Visible = False
        Me.DataGridView2.Location = New System.Drawing.Point(122, 198)
        Me.DataGridView2.Size = New System.Drawing.Size(600, 200)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.TabIndex = 21
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.LblGaidNo)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.LblUserNo)
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.LblID)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.LblCopyNo)
        Me.Panel5.Controls.Add(Me.Label48)
        Me.Panel5.Controls.Add(Me.LblSecurityInNo)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.LblCountNo)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.LisNo)
        Me.Panel5.Location = New System.Drawing.Point(8, 268)
        Me.Panel5.Size = New System.Drawing.Size(836, 92)
        Me.Panel5.Name = "Panel5"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.LightGray
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label27.Text = "Journal No."
        Me.Label27.Location = New System.Drawing.Point(6, 6)
        Me.Label27.Size = New System.Drawing.Size(90, 23)
        Me.Label27.Name = "Label27"
        '
        'LblGaidNo
        '
        Me.LblGaidNo.BackColor = System.Drawing.Color.White
        Me.LblGaidNo.ForeColor = System.Drawing.Color.Blue
        Me.LblGaidNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblGaidNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGaidNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblGaidNo.Text = "0"
        Me.LblGaidNo.Location = New System.Drawing.Point(100, 6)
        Me.LblGaidNo.Size = New System.Drawing.Size(80, 23)
        Me.LblGaidNo.Name = "LblGaidNo"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.LightGray
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.Text = "User"
        Me.Label38.Location = New System.Drawing.Point(190, 6)
        Me.Label38.Size = New System.Drawing.Size(60, 23)
        Me.Label38.Name = "Label38"
        '
        'LblUserNo
        '
        Me.LblUserNo.BackColor = System.Drawing.Color.White
        Me.LblUserNo.ForeColor = System.Drawing.Color.Olive
        Me.LblUserNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblUserNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblUserNo.Text = "0"
        Me.LblUserNo.Location = New System.Drawing.Point(254, 6)
        Me.LblUserNo.Size = New System.Drawing.Size(60, 23)
        Me.LblUserNo.Name = "LblUserNo"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.LightGray
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label44.Text = "ID"
        Me.Label44.Location = New System.Drawing.Point(324, 6)
        Me.Label44.Size = New System.Drawing.Size(50, 23)
        Me.Label44.Name = "Label44"
        '
        'LblID
        '
        Me.LblID.BackColor = System.Drawing.Color.White
        Me.LblID.ForeColor = System.Drawing.Color.Black
        Me.LblID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblID.Text = "0"
        Me.LblID.Location = New System.Drawing.Point(378, 6)
        Me.LblID.Size = New System.Drawing.Size(60, 23)
        Me.LblID.Name = "LblID"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.LightGray
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label46.Text = "Copies"
        Me.Label46.Location = New System.Drawing.Point(448, 6)
        Me.Label46.Size = New System.Drawing.Size(70, 23)
        Me.Label46.Name = "Label46"
        '
        'LblCopyNo
        '
        Me.LblCopyNo.BackColor = System.Drawing.Color.White
        Me.LblCopyNo.ForeColor = System.Drawing.Color.Teal
        Me.LblCopyNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCopyNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCopyNo.Text = "0"
        Me.LblCopyNo.Location = New System.Drawing.Point(522, 6)
        Me.LblCopyNo.Size = New System.Drawing.Size(50, 23)
        Me.LblCopyNo.Name = "LblCopyNo"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.LightGray
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label48.Text = "Security"
        Me.Label48.Location = New System.Drawing.Point(6, 34)
        Me.Label48.Size = New System.Drawing.Size(90, 23)
        Me.Label48.Name = "Label48"
        '
        'LblSecurityInNo
        '
        Me.LblSecurityInNo.BackColor = System.Drawing.Color.White
        Me.LblSecurityInNo.ForeColor = System.Drawing.Color.Black
        Me.LblSecurityInNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSecurityInNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSecurityInNo.Location = New System.Drawing.Point(100, 34)
        Me.LblSecurityInNo.Size = New System.Drawing.Size(214, 23)
        Me.LblSecurityInNo.Name = "LblSecurityInNo"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.LightGray
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label34.Text = "Lines"
        Me.Label34.Location = New System.Drawing.Point(324, 34)
        Me.Label34.Size = New System.Drawing.Size(50, 23)
        Me.Label34.Name = "Label34"
        '
        'LblCountNo
        '
        Me.LblCountNo.BackColor = System.Drawing.Color.White
        Me.LblCountNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblCountNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCountNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCountNo.Text = "0"
        Me.LblCountNo.Location = New System.Drawing.Point(378, 34)
        Me.LblCountNo.Size = New System.Drawing.Size(60, 23)
        Me.LblCountNo.Name = "LblCountNo"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.LightGray
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label25.Text = "Vouchers"
        Me.Label25.Location = New System.Drawing.Point(580, 6)
        Me.Label25.Size = New System.Drawing.Size(246, 23)
        Me.Label25.Name = "Label25"
        '
        'LisNo
        '
        Me.LisNo.BackColor = System.Drawing.Color.White
        Me.LisNo.ForeColor = System.Drawing.Color.Navy
        Me.LisNo.FormattingEnabled = True
        Me.LisNo.Location = New System.Drawing.Point(580, 30)
        Me.LisNo.Size = New System.Drawing.Size(246, 56)
        Me.LisNo.Name = "LisNo"
        Me.LisNo.TabIndex = 22
        '
        'BtnFirst
        '
        Me.BtnFirst.BackColor = System.Drawing.Color.Transparent
        Me.BtnFirst.UseVisualStyleBackColor = False
        Me.BtnFirst.Text = "|<"
        Me.BtnFirst.Location = New System.Drawing.Point(8, 370)
        Me.BtnFirst.Size = New System.Drawing.Size(40, 30)
        Me.BtnFirst.Name = "BtnFirst"
        Me.BtnFirst.TabIndex = 23
        '
        'BtnPrevious
        '
        Me.BtnPrevious.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrevious.UseVisualStyleBackColor = False
        Me.BtnPrevious.Text = "<"
        Me.BtnPrevious.Location = New System.Drawing.Point(52, 370)
        Me.BtnPrevious.Size = New System.Drawing.Size(40, 30)
        Me.BtnPrevious.Name = "BtnPrevious"
        Me.BtnPrevious.TabIndex = 24
        '
        'RECORDSLABEL
        '
        Me.RECORDSLABEL.BackColor = System.Drawing.Color.White
        Me.RECORDSLABEL.ForeColor = System.Drawing.Color.Blue
        Me.RECORDSLABEL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RECORDSLABEL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RECORDSLABEL.Location = New System.Drawing.Point(96, 373)
        Me.RECORDSLABEL.Size = New System.Drawing.Size(150, 23)
        Me.RECORDSLABEL.Name = "RECORDSLABEL"
        '
        'BtnNext
        '
        Me.BtnNext.BackColor = System.Drawing.Color.Transparent
        Me.BtnNext.UseVisualStyleBackColor = False
        Me.BtnNext.Text = ">"
        Me.BtnNext.Location = New System.Drawing.Point(250, 370)
        Me.BtnNext.Size = New System.Drawing.Size(40, 30)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.TabIndex = 25
        '
        'BtnLast
        '
        Me.BtnLast.BackColor = System.Drawing.Color.Transparent
        Me.BtnLast.UseVisualStyleBackColor = False
        Me.BtnLast.Text = ">|"
        Me.BtnLast.Location = New System.Drawing.Point(294, 370)
        Me.BtnLast.Size = New System.Drawing.Size(40, 30)
        Me.BtnLast.Name = "BtnLast"
        Me.BtnLast.TabIndex = 26
        '
        'BtnBrowseGaid
        '
        Me.BtnBrowseGaid.BackColor = System.Drawing.Color.LightYellow
        Me.BtnBrowseGaid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBrowseGaid.UseVisualStyleBackColor = False
        Me.BtnBrowseGaid.Text = "Journal entry"
        Me.BtnBrowseGaid.Location = New System.Drawing.Point(350, 370)
        Me.BtnBrowseGaid.Size = New System.Drawing.Size(130, 30)
        Me.BtnBrowseGaid.Name = "BtnBrowseGaid"
        Me.BtnBrowseGaid.TabIndex = 27
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.Transparent
        Me.BtnNew.Image = My.Resources.Resources.add_32x32
        Me.BtnNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnNew.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnNew.UseVisualStyleBackColor = False
        Me.BtnNew.Text = "New"
        Me.BtnNew.Location = New System.Drawing.Point(8, 410)
        Me.BtnNew.Size = New System.Drawing.Size(88, 60)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.TabIndex = 28
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.Image = My.Resources.Resources.save_32x32
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Text = "Save"
        Me.BtnSave.Location = New System.Drawing.Point(100, 410)
        Me.BtnSave.Size = New System.Drawing.Size(88, 60)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.TabIndex = 29
        '
        'BtnEdit
        '
        Me.BtnEdit.BackColor = System.Drawing.Color.Transparent
        Me.BtnEdit.Image = My.Resources.Resources.edit_32x32
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnEdit.UseVisualStyleBackColor = False
        Me.BtnEdit.Text = "Edit"
        Me.BtnEdit.Location = New System.Drawing.Point(192, 410)
        Me.BtnEdit.Size = New System.Drawing.Size(88, 60)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.TabIndex = 30
        '
        'BtnUndo
        '
        Me.BtnUndo.BackColor = System.Drawing.Color.Transparent
        Me.BtnUndo.Image = My.Resources.Resources.undo_32x32
        Me.BtnUndo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnUndo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnUndo.UseVisualStyleBackColor = False
        Me.BtnUndo.Text = "Undo"
        Me.BtnUndo.Location = New System.Drawing.Point(284, 410)
        Me.BtnUndo.Size = New System.Drawing.Size(88, 60)
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.TabIndex = 31
        '
        'BtnDelete
        '
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        Me.BtnDelete.Image = My.Resources.Resources.delete_32x32
        Me.BtnDelete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDelete.UseVisualStyleBackColor = False
        Me.BtnDelete.Text = "Delete"
        Me.BtnDelete.Location = New System.Drawing.Point(376, 410)
        Me.BtnDelete.Size = New System.Drawing.Size(88, 60)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.TabIndex = 32
        '
        'BtnFind
        '
        Me.BtnFind.BackColor = System.Drawing.Color.Transparent
        Me.BtnFind.Image = My.Resources.Resources.lens_32x32
        Me.BtnFind.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnFind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnFind.UseVisualStyleBackColor = False
        Me.BtnFind.Text = "Find"
        Me.BtnFind.Location = New System.Drawing.Point(468, 410)
        Me.BtnFind.Size = New System.Drawing.Size(88, 60)
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.TabIndex = 33
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrint.Image = My.Resources.Resources.print_32x32
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPrint.UseVisualStyleBackColor = False
        Me.BtnPrint.Text = "Print"
        Me.BtnPrint.Location = New System.Drawing.Point(560, 410)
        Me.BtnPrint.Size = New System.Drawing.Size(88, 60)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.TabIndex = 34
        '
        'BtnArchive
        '
        Me.BtnArchive.BackColor = System.Drawing.Color.Transparent
        Me.BtnArchive.Image = My.Resources.Resources._17_Paste_icon
        Me.BtnArchive.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnArchive.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnArchive.UseVisualStyleBackColor = False
        Me.BtnArchive.Text = "Archive"
        Me.BtnArchive.Location = New System.Drawing.Point(652, 410)
        Me.BtnArchive.Size = New System.Drawing.Size(88, 60)
        Me.BtnArchive.Name = "BtnArchive"
        Me.BtnArchive.TabIndex = 35
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.Image = My.Resources.Resources.Exit_32x32
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExit.UseVisualStyleBackColor = False
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.Location = New System.Drawing.Point(744, 410)
        Me.BtnExit.Size = New System.Drawing.Size(88, 60)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.TabIndex = 36
        '
        'Sr
        '
        Me.Sr.DataPropertyName = "Sr"
        Me.Sr.HeaderText = "No."
        Me.Sr.Name = "Sr"
        Me.Sr.ReadOnly = True
        Me.Sr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sr.Width = 50
        '
        'InvoiceID
        '
        Me.InvoiceID.DataPropertyName = "InvoiceID"
        Me.InvoiceID.HeaderText = "Invoice"
        Me.InvoiceID.Name = "InvoiceID"
        Me.InvoiceID.ReadOnly = True
        Me.InvoiceID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.InvoiceID.Width = 100
        '
        'PCName
        '
        Me.PCName.DataPropertyName = "PCName"
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PCName.DefaultCellStyle = DataGridViewCellStyle3
        Me.PCName.HeaderText = "Name"
        Me.PCName.Name = "PCName"
        Me.PCName.ReadOnly = True
        Me.PCName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PCName.Width = 290
        '
        'NetTotal
        '
        Me.NetTotal.DataPropertyName = "NetTotal"
        DataGridViewCellStyle2.Format = "N2"
        Me.NetTotal.DefaultCellStyle = DataGridViewCellStyle2
        Me.NetTotal.HeaderText = "Open balance"
        Me.NetTotal.Name = "NetTotal"
        Me.NetTotal.ReadOnly = True
        Me.NetTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NetTotal.Width = 140
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.error_32x32
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.SetToolTip(Me.TxtSalesmanNo, "Reference No.")
        Me.ToolTip1.SetToolTip(Me.DTSalesman, "Reference date")
        Me.ToolTip1.SetToolTip(Me.BtnBrowse, "Open invoices of the account")
        Me.ToolTip1.SetToolTip(Me.BtnBrowseAcc, "Find a cost center")
        Me.ToolTip1.SetToolTip(Me.TxtNote, "F1: saved descriptions")
        '
        'FrmDiscountVouchers
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(852, 480)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtEntryNo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DTInvoice)
        Me.Controls.Add(Me.TxtTime)
        Me.Controls.Add(Me.TxtID)
        Me.Controls.Add(Me.TxtIDDe)
        Me.Controls.Add(Me.LblBrCode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtAccountNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtBalanceFrom)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtNet)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtPerTax)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtNetTax)
        Me.Controls.Add(Me.LblTaxNo)
        Me.Controls.Add(Me.TxtTaxNo)
        Me.Controls.Add(Me.LabelCostCenter)
        Me.Controls.Add(Me.CmbCostCenter)
        Me.Controls.Add(Me.BtnBrowseAcc)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CmbNameSalesman)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TxtInvoceNo)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.TxtSalesmanNo)
        Me.Controls.Add(Me.DTSalesman)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LblLetterAmount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNote)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.BtnFirst)
        Me.Controls.Add(Me.BtnPrevious)
        Me.Controls.Add(Me.RECORDSLABEL)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.BtnLast)
        Me.Controls.Add(Me.BtnBrowseGaid)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnFind)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnArchive)
        Me.Controls.Add(Me.BtnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmDiscountVouchers"
        Me.Text = "Discount Voucher"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
