Partial Class FrmReceiptVouchersComposite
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReceiptVouchersComposite))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.TxtNet = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblLetterAmount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtNoteDescriptions = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CmbAccountNameTo = New System.Windows.Forms.ComboBox()
        Me.TxtTime = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtEntryNo = New System.Windows.Forms.TextBox()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtCheckNo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbBank = New System.Windows.Forms.ComboBox()
        Me.RECORDSLABEL = New System.Windows.Forms.Label()
        Me.BtnFirst = New System.Windows.Forms.Button()
        Me.BtnLast = New System.Windows.Forms.Button()
        Me.BtnPrevious = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.LabelCostCenter = New System.Windows.Forms.Label()
        Me.CmbCostCenter = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnBrowseGaid = New System.Windows.Forms.Button()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TxtCommAmount = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CmbTypeCard = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtPerTax = New System.Windows.Forms.TextBox()
        Me.TxtNetTax = New System.Windows.Forms.TextBox()
        Me.TxtAccountNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.CmbAccountNameFrom = New System.Windows.Forms.ComboBox()
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView()
        Me.S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VoucherID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToAccID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.VoucherDescriptions = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VoucherAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostCenter = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Delete = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TypeDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostCenterID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PromissoryID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocPromissoryID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankCardTypeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComissCard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtAmount = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DtCheck = New Classes.NullableDateTimePicker1()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.BtnBrowseAcc = New System.Windows.Forms.Button()
        Me.BtnAddItem = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ChAddTax = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtIDDe = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtBalanceFrom = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DTInvoice = New Classes.NullableDateTimePicker2()
        Me.BtnRepuet = New System.Windows.Forms.Button()
        Me.BtnFind = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnUndo = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.TxtInvoceNo = New System.Windows.Forms.TextBox()
        Me.CmbNameSalesman = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DTSalesman = New Classes.NullableDateTimePicker1()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtSalesmanNo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Sr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PCName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnArchive = New System.Windows.Forms.Button()
        Me.BtnBrowseInvoice = New System.Windows.Forms.Button()
        Me.TxtDocPromissoryID = New System.Windows.Forms.TextBox()
        Me.TxtPromissoryID = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LblDocPorNo = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LblPorNo = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LblCountNo = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LblSecurityInNo = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LblCopyNo = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LblID = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LblBalance = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.LblUserNo = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblGaidNo = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LisNo = New System.Windows.Forms.ListBox()
        Me.LblBrCode = New System.Windows.Forms.Label()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        Me.Label3.Tag = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = ""
        '
        'CmbType
        '
        Me.CmbType.BackColor = System.Drawing.SystemColors.Control
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbType, "CmbType")
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Name = "CmbType"
        '
        'TxtNet
        '
        Me.TxtNet.BackColor = System.Drawing.Color.White
        Me.TxtNet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtNet, "TxtNet")
        Me.TxtNet.ForeColor = System.Drawing.Color.Black
        Me.TxtNet.Name = "TxtNet"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Name = "Label9"
        '
        'LblLetterAmount
        '
        Me.LblLetterAmount.BackColor = System.Drawing.Color.White
        Me.LblLetterAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblLetterAmount, "LblLetterAmount")
        Me.LblLetterAmount.ForeColor = System.Drawing.Color.Maroon
        Me.LblLetterAmount.Name = "LblLetterAmount"
        Me.LblLetterAmount.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'TxtNoteDescriptions
        '
        Me.TxtNoteDescriptions.BackColor = System.Drawing.Color.White
        Me.TxtNoteDescriptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtNoteDescriptions, "TxtNoteDescriptions")
        Me.TxtNoteDescriptions.ForeColor = System.Drawing.Color.Black
        Me.TxtNoteDescriptions.Name = "TxtNoteDescriptions"
        Me.ToolTip1.SetToolTip(Me.TxtNoteDescriptions, resources.GetString("TxtNoteDescriptions.ToolTip"))
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        '
        'CmbAccountNameTo
        '
        Me.CmbAccountNameTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbAccountNameTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAccountNameTo.BackColor = System.Drawing.SystemColors.Control
        Me.CmbAccountNameTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbAccountNameTo, "CmbAccountNameTo")
        Me.CmbAccountNameTo.ForeColor = System.Drawing.Color.Maroon
        Me.CmbAccountNameTo.FormattingEnabled = True
        Me.CmbAccountNameTo.Name = "CmbAccountNameTo"
        Me.ToolTip1.SetToolTip(Me.CmbAccountNameTo, resources.GetString("CmbAccountNameTo.ToolTip"))
        '
        'TxtTime
        '
        Me.TxtTime.BackColor = System.Drawing.Color.White
        Me.TxtTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTime.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.TxtTime, "TxtTime")
        Me.TxtTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTime.Name = "TxtTime"
        Me.TxtTime.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Name = "Label5"
        Me.Label5.Tag = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        Me.Label11.Tag = ""
        '
        'TxtEntryNo
        '
        Me.TxtEntryNo.BackColor = System.Drawing.Color.White
        Me.TxtEntryNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtEntryNo, "TxtEntryNo")
        Me.TxtEntryNo.ForeColor = System.Drawing.Color.Navy
        Me.TxtEntryNo.Name = "TxtEntryNo"
        Me.TxtEntryNo.ReadOnly = True
        '
        'TxtID
        '
        Me.TxtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtID, "TxtID")
        Me.TxtID.Name = "TxtID"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        Me.Label12.Tag = ""
        '
        'TxtCheckNo
        '
        Me.TxtCheckNo.BackColor = System.Drawing.Color.White
        Me.TxtCheckNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtCheckNo, "TxtCheckNo")
        Me.TxtCheckNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCheckNo.Name = "TxtCheckNo"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        Me.Label10.Tag = ""
        '
        'CmbBank
        '
        Me.CmbBank.BackColor = System.Drawing.SystemColors.Control
        Me.CmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbBank, "CmbBank")
        Me.CmbBank.FormattingEnabled = True
        Me.CmbBank.Items.AddRange(New Object() {resources.GetString("CmbBank.Items"), resources.GetString("CmbBank.Items1"), resources.GetString("CmbBank.Items2"), resources.GetString("CmbBank.Items3"), resources.GetString("CmbBank.Items4"), resources.GetString("CmbBank.Items5"), resources.GetString("CmbBank.Items6"), resources.GetString("CmbBank.Items7"), resources.GetString("CmbBank.Items8"), resources.GetString("CmbBank.Items9"), resources.GetString("CmbBank.Items10"), resources.GetString("CmbBank.Items11")})
        Me.CmbBank.Name = "CmbBank"
        '
        'RECORDSLABEL
        '
        Me.RECORDSLABEL.BackColor = System.Drawing.Color.White
        Me.RECORDSLABEL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.RECORDSLABEL, "RECORDSLABEL")
        Me.RECORDSLABEL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RECORDSLABEL.Name = "RECORDSLABEL"
        '
        'BtnFirst
        '
        Me.BtnFirst.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnFirst, "BtnFirst")
        Me.BtnFirst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFirst.Name = "BtnFirst"
        Me.BtnFirst.UseVisualStyleBackColor = False
        '
        'BtnLast
        '
        Me.BtnLast.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnLast, "BtnLast")
        Me.BtnLast.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLast.Name = "BtnLast"
        Me.BtnLast.UseVisualStyleBackColor = False
        '
        'BtnPrevious
        '
        Me.BtnPrevious.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnPrevious, "BtnPrevious")
        Me.BtnPrevious.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrevious.Name = "BtnPrevious"
        Me.BtnPrevious.UseVisualStyleBackColor = False
        '
        'BtnNext
        '
        Me.BtnNext.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnNext, "BtnNext")
        Me.BtnNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.UseVisualStyleBackColor = False
        '
        'LabelCostCenter
        '
        Me.LabelCostCenter.BackColor = System.Drawing.Color.Transparent
        Me.LabelCostCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCostCenter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.LabelCostCenter, "LabelCostCenter")
        Me.LabelCostCenter.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelCostCenter.Name = "LabelCostCenter"
        Me.LabelCostCenter.Tag = ""
        '
        'CmbCostCenter
        '
        Me.CmbCostCenter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbCostCenter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCostCenter.BackColor = System.Drawing.SystemColors.Control
        Me.CmbCostCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbCostCenter, "CmbCostCenter")
        Me.CmbCostCenter.FormattingEnabled = True
        Me.CmbCostCenter.Name = "CmbCostCenter"
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'BtnBrowseGaid
        '
        Me.BtnBrowseGaid.BackColor = System.Drawing.Color.LightYellow
        Me.BtnBrowseGaid.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BtnBrowseGaid, "BtnBrowseGaid")
        Me.BtnBrowseGaid.ForeColor = System.Drawing.Color.White
        Me.BtnBrowseGaid.Name = "BtnBrowseGaid"
        Me.ToolTip1.SetToolTip(Me.BtnBrowseGaid, resources.GetString("BtnBrowseGaid.ToolTip"))
        Me.BtnBrowseGaid.UseVisualStyleBackColor = False
        '
        'TxtNote
        '
        Me.TxtNote.BackColor = System.Drawing.Color.White
        Me.TxtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtNote, "TxtNote")
        Me.TxtNote.ForeColor = System.Drawing.Color.Black
        Me.TxtNote.Name = "TxtNote"
        Me.ToolTip1.SetToolTip(Me.TxtNote, resources.GetString("TxtNote.ToolTip"))
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.TxtPerTax)
        Me.Panel1.Controls.Add(Me.TxtNetTax)
        Me.Panel1.Controls.Add(Me.TxtAccountNo)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.BtnBrowse)
        Me.Panel1.Controls.Add(Me.CmbAccountNameFrom)
        Me.Panel1.Controls.Add(Me.DGVINVOICE)
        Me.Panel1.Controls.Add(Me.CmbBank)
        Me.Panel1.Controls.Add(Me.TxtAmount)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TxtCheckNo)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.DtCheck)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.LabelCostCenter)
        Me.Panel1.Controls.Add(Me.CmbCostCenter)
        Me.Panel1.Controls.Add(Me.BtnBrowseAcc)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BtnAddItem)
        Me.Panel1.Controls.Add(Me.TxtNoteDescriptions)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CmbType)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TxtCommAmount)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.CmbTypeCard)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'TxtCommAmount
        '
        Me.TxtCommAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCommAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtCommAmount, "TxtCommAmount")
        Me.TxtCommAmount.ForeColor = System.Drawing.Color.Navy
        Me.TxtCommAmount.Name = "TxtCommAmount"
        Me.TxtCommAmount.ReadOnly = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Name = "Label17"
        Me.Label17.Tag = ""
        '
        'CmbTypeCard
        '
        Me.CmbTypeCard.BackColor = System.Drawing.SystemColors.Control
        Me.CmbTypeCard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbTypeCard, "CmbTypeCard")
        Me.CmbTypeCard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbTypeCard.FormattingEnabled = True
        Me.CmbTypeCard.Name = "CmbTypeCard"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Name = "Label19"
        Me.Label19.Tag = ""
        '
        'TxtPerTax
        '
        Me.TxtPerTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPerTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtPerTax, "TxtPerTax")
        Me.TxtPerTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPerTax.Name = "TxtPerTax"
        '
        'TxtNetTax
        '
        Me.TxtNetTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNetTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtNetTax, "TxtNetTax")
        Me.TxtNetTax.ForeColor = System.Drawing.Color.Black
        Me.TxtNetTax.Name = "TxtNetTax"
        '
        'TxtAccountNo
        '
        Me.TxtAccountNo.BackColor = System.Drawing.Color.White
        Me.TxtAccountNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtAccountNo, "TxtAccountNo")
        Me.TxtAccountNo.ForeColor = System.Drawing.Color.Navy
        Me.TxtAccountNo.Name = "TxtAccountNo"
        Me.TxtAccountNo.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        Me.Label6.Tag = ""
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BtnBrowse, "BtnBrowse")
        Me.BtnBrowse.Image = My.Resources.Resources.prev_over
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'CmbAccountNameFrom
        '
        Me.CmbAccountNameFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbAccountNameFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAccountNameFrom.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.CmbAccountNameFrom, "CmbAccountNameFrom")
        Me.CmbAccountNameFrom.FormattingEnabled = True
        Me.CmbAccountNameFrom.Name = "CmbAccountNameFrom"
        '
        'DGVINVOICE
        '
        Me.DGVINVOICE.AllowDrop = True
        Me.DGVINVOICE.AllowUserToAddRows = False
        Me.DGVINVOICE.AllowUserToDeleteRows = False
        Me.DGVINVOICE.AllowUserToResizeRows = False
        Me.DGVINVOICE.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGVINVOICE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGVINVOICE.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DGVINVOICE, "DGVINVOICE")
        Me.DGVINVOICE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S, Me.ID, Me.VoucherID, Me.ToAccID, Me.AccountName, Me.VoucherDescriptions, Me.CheckNo, Me.CheckDate, Me.VoucherAmount, Me.CostCenter, Me.Delete, Me.TypeDoc, Me.InvoiceNo, Me.CostCenterID, Me.BankID, Me.PromissoryID, Me.DocPromissoryID, Me.BankCardTypeID, Me.ComissCard})
        Me.DGVINVOICE.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVINVOICE.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVINVOICE.EnableHeadersVisualStyles = False
        Me.DGVINVOICE.GridColor = System.Drawing.Color.Gray
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.ReadOnly = True
        Me.DGVINVOICE.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVINVOICE.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVINVOICE.RowHeadersVisible = False
        Me.DGVINVOICE.RowTemplate.Height = 28
        Me.DGVINVOICE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'S
        '
        Me.S.DataPropertyName = "S"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        Me.S.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.S, "S")
        Me.S.Name = "S"
        Me.S.ReadOnly = True
        Me.S.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        resources.ApplyResources(Me.ID, "ID")
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        '
        'VoucherID
        '
        Me.VoucherID.DataPropertyName = "VoucherID"
        resources.ApplyResources(Me.VoucherID, "VoucherID")
        Me.VoucherID.Name = "VoucherID"
        Me.VoucherID.ReadOnly = True
        '
        'ToAccID
        '
        Me.ToAccID.DataPropertyName = "ToAccID"
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Navy
        Me.ToAccID.DefaultCellStyle = DataGridViewCellStyle19
        resources.ApplyResources(Me.ToAccID, "ToAccID")
        Me.ToAccID.Name = "ToAccID"
        Me.ToAccID.ReadOnly = True
        Me.ToAccID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccountName
        '
        Me.AccountName.DataPropertyName = "AccountName"
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Navy
        Me.AccountName.DefaultCellStyle = DataGridViewCellStyle20
        Me.AccountName.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        resources.ApplyResources(Me.AccountName, "AccountName")
        Me.AccountName.Name = "AccountName"
        Me.AccountName.ReadOnly = True
        '
        'VoucherDescriptions
        '
        Me.VoucherDescriptions.DataPropertyName = "VoucherDescriptions"
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        Me.VoucherDescriptions.DefaultCellStyle = DataGridViewCellStyle21
        resources.ApplyResources(Me.VoucherDescriptions, "VoucherDescriptions")
        Me.VoucherDescriptions.Name = "VoucherDescriptions"
        Me.VoucherDescriptions.ReadOnly = True
        Me.VoucherDescriptions.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CheckNo
        '
        Me.CheckNo.DataPropertyName = "CheckNo"
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Maroon
        Me.CheckNo.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.CheckNo, "CheckNo")
        Me.CheckNo.Name = "CheckNo"
        Me.CheckNo.ReadOnly = True
        Me.CheckNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CheckDate
        '
        Me.CheckDate.DataPropertyName = "CheckDate"
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Maroon
        Me.CheckDate.DefaultCellStyle = DataGridViewCellStyle23
        resources.ApplyResources(Me.CheckDate, "CheckDate")
        Me.CheckDate.Name = "CheckDate"
        Me.CheckDate.ReadOnly = True
        Me.CheckDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'VoucherAmount
        '
        Me.VoucherAmount.DataPropertyName = "VoucherAmount"
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = "0"
        Me.VoucherAmount.DefaultCellStyle = DataGridViewCellStyle24
        resources.ApplyResources(Me.VoucherAmount, "VoucherAmount")
        Me.VoucherAmount.Name = "VoucherAmount"
        Me.VoucherAmount.ReadOnly = True
        Me.VoucherAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CostCenter
        '
        Me.CostCenter.DataPropertyName = "CostCenter"
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.DarkGreen
        Me.CostCenter.DefaultCellStyle = DataGridViewCellStyle25
        Me.CostCenter.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        resources.ApplyResources(Me.CostCenter, "CostCenter")
        Me.CostCenter.Name = "CostCenter"
        Me.CostCenter.ReadOnly = True
        Me.CostCenter.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Delete
        '
        Me.Delete.DataPropertyName = "Delete"
        resources.ApplyResources(Me.Delete, "Delete")
        Me.Delete.Image = My.Resources.Resources.error_32x32
        Me.Delete.Name = "Delete"
        Me.Delete.ReadOnly = True
        '
        'TypeDoc
        '
        Me.TypeDoc.DataPropertyName = "TypeDoc"
        resources.ApplyResources(Me.TypeDoc, "TypeDoc")
        Me.TypeDoc.Name = "TypeDoc"
        Me.TypeDoc.ReadOnly = True
        '
        'InvoiceNo
        '
        Me.InvoiceNo.DataPropertyName = "InvoiceNo"
        resources.ApplyResources(Me.InvoiceNo, "InvoiceNo")
        Me.InvoiceNo.Name = "InvoiceNo"
        Me.InvoiceNo.ReadOnly = True
        '
        'CostCenterID
        '
        Me.CostCenterID.DataPropertyName = "CostCenterID"
        resources.ApplyResources(Me.CostCenterID, "CostCenterID")
        Me.CostCenterID.Name = "CostCenterID"
        Me.CostCenterID.ReadOnly = True
        Me.CostCenterID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BankID
        '
        Me.BankID.DataPropertyName = "BankID"
        resources.ApplyResources(Me.BankID, "BankID")
        Me.BankID.Name = "BankID"
        Me.BankID.ReadOnly = True
        '
        'PromissoryID
        '
        Me.PromissoryID.DataPropertyName = "PromissoryID"
        resources.ApplyResources(Me.PromissoryID, "PromissoryID")
        Me.PromissoryID.Name = "PromissoryID"
        Me.PromissoryID.ReadOnly = True
        '
        'DocPromissoryID
        '
        Me.DocPromissoryID.DataPropertyName = "DocPromissoryID"
        resources.ApplyResources(Me.DocPromissoryID, "DocPromissoryID")
        Me.DocPromissoryID.Name = "DocPromissoryID"
        Me.DocPromissoryID.ReadOnly = True
        '
        'BankCardTypeID
        '
        Me.BankCardTypeID.DataPropertyName = "BankCardTypeID"
        resources.ApplyResources(Me.BankCardTypeID, "BankCardTypeID")
        Me.BankCardTypeID.Name = "BankCardTypeID"
        Me.BankCardTypeID.ReadOnly = True
        '
        'ComissCard
        '
        Me.ComissCard.DataPropertyName = "ComissCard"
        resources.ApplyResources(Me.ComissCard, "ComissCard")
        Me.ComissCard.Name = "ComissCard"
        Me.ComissCard.ReadOnly = True
        '
        'TxtAmount
        '
        Me.TxtAmount.BackColor = System.Drawing.Color.White
        Me.TxtAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtAmount, "TxtAmount")
        Me.TxtAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtAmount.Name = "TxtAmount"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'DtCheck
        '
        Me.DtCheck.BackColor = System.Drawing.Color.Transparent
        Me.DtCheck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.DtCheck, "DtCheck")
        Me.DtCheck.Name = "DtCheck"
        Me.DtCheck.Value = Nothing
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.ForeColor = System.Drawing.Color.Maroon
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        '
        'BtnBrowseAcc
        '
        Me.BtnBrowseAcc.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BtnBrowseAcc, "BtnBrowseAcc")
        Me.BtnBrowseAcc.Image = My.Resources.Resources.prev_over
        Me.BtnBrowseAcc.Name = "BtnBrowseAcc"
        Me.BtnBrowseAcc.UseVisualStyleBackColor = True
        '
        'BtnAddItem
        '
        Me.BtnAddItem.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.BtnAddItem, "BtnAddItem")
        Me.BtnAddItem.ForeColor = System.Drawing.Color.Black
        Me.BtnAddItem.Image = My.Resources.Resources.down_32
        Me.BtnAddItem.Name = "BtnAddItem"
        Me.BtnAddItem.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ChAddTax)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'ChAddTax
        '
        resources.ApplyResources(Me.ChAddTax, "ChAddTax")
        Me.ChAddTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChAddTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChAddTax.Name = "ChAddTax"
        Me.ChAddTax.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Name = "Label21"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Name = "Label22"
        '
        'TxtIDDe
        '
        Me.TxtIDDe.BackColor = System.Drawing.Color.White
        Me.TxtIDDe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtIDDe, "TxtIDDe")
        Me.TxtIDDe.ForeColor = System.Drawing.Color.Maroon
        Me.TxtIDDe.Name = "TxtIDDe"
        Me.TxtIDDe.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = ""
        '
        'TxtBalanceFrom
        '
        Me.TxtBalanceFrom.BackColor = System.Drawing.Color.White
        Me.TxtBalanceFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtBalanceFrom, "TxtBalanceFrom")
        Me.TxtBalanceFrom.ForeColor = System.Drawing.Color.Black
        Me.TxtBalanceFrom.Name = "TxtBalanceFrom"
        Me.TxtBalanceFrom.ReadOnly = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Name = "Label14"
        '
        'DTInvoice
        '
        Me.DTInvoice.BackColor = System.Drawing.Color.Transparent
        Me.DTInvoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.DTInvoice, "DTInvoice")
        Me.DTInvoice.Name = "DTInvoice"
        Me.DTInvoice.Value = Nothing
        '
        'BtnRepuet
        '
        Me.BtnRepuet.BackColor = System.Drawing.Color.Transparent
        Me.BtnRepuet.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BtnRepuet, "BtnRepuet")
        Me.BtnRepuet.ForeColor = System.Drawing.Color.Black
        Me.BtnRepuet.Image = My.Resources.Resources.notebook_32x32
        Me.BtnRepuet.Name = "BtnRepuet"
        Me.BtnRepuet.UseVisualStyleBackColor = False
        '
        'BtnFind
        '
        Me.BtnFind.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnFind, "BtnFind")
        Me.BtnFind.ForeColor = System.Drawing.Color.Black
        Me.BtnFind.Image = My.Resources.Resources.lens_32x32
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.UseVisualStyleBackColor = False
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.print_32x32
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'BtnUndo
        '
        Me.BtnUndo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnUndo, "BtnUndo")
        Me.BtnUndo.ForeColor = System.Drawing.Color.Black
        Me.BtnUndo.Image = My.Resources.Resources.undo_32x32
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Exit_32x32
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = My.Resources.Resources.add_32x32
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnDelete
        '
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.ForeColor = System.Drawing.Color.Black
        Me.BtnDelete.Image = My.Resources.Resources.delete_32x32
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.UseVisualStyleBackColor = False
        '
        'BtnEdit
        '
        Me.BtnEdit.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnEdit, "BtnEdit")
        Me.BtnEdit.ForeColor = System.Drawing.Color.Black
        Me.BtnEdit.Image = My.Resources.Resources.edit_32x32
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Image = My.Resources.Resources.save_32x32
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'TxtInvoceNo
        '
        Me.TxtInvoceNo.BackColor = System.Drawing.Color.White
        Me.TxtInvoceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtInvoceNo, "TxtInvoceNo")
        Me.TxtInvoceNo.ForeColor = System.Drawing.Color.Black
        Me.TxtInvoceNo.Name = "TxtInvoceNo"
        '
        'CmbNameSalesman
        '
        Me.CmbNameSalesman.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNameSalesman.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNameSalesman.BackColor = System.Drawing.SystemColors.Control
        Me.CmbNameSalesman.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbNameSalesman.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbNameSalesman, "CmbNameSalesman")
        Me.CmbNameSalesman.ForeColor = System.Drawing.Color.Navy
        Me.CmbNameSalesman.FormattingEnabled = True
        Me.CmbNameSalesman.Name = "CmbNameSalesman"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        Me.Label16.Tag = ""
        '
        'DTSalesman
        '
        Me.DTSalesman.BackColor = System.Drawing.Color.Transparent
        Me.DTSalesman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.DTSalesman, "DTSalesman")
        Me.DTSalesman.Name = "DTSalesman"
        Me.DTSalesman.Value = Nothing
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Name = "Label15"
        Me.Label15.Tag = ""
        '
        'TxtSalesmanNo
        '
        Me.TxtSalesmanNo.BackColor = System.Drawing.Color.White
        Me.TxtSalesmanNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtSalesmanNo, "TxtSalesmanNo")
        Me.TxtSalesmanNo.ForeColor = System.Drawing.Color.Navy
        Me.TxtSalesmanNo.Name = "TxtSalesmanNo"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Name = "Label18"
        Me.Label18.Tag = ""
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sr, Me.InvoiceID, Me.PCName, Me.NetTotal})
        Me.DataGridView2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.GridColor = System.Drawing.Color.Gray
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 28
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Sr
        '
        Me.Sr.DataPropertyName = "Sr"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        Me.Sr.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.Sr, "Sr")
        Me.Sr.Name = "Sr"
        Me.Sr.ReadOnly = True
        Me.Sr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InvoiceID
        '
        Me.InvoiceID.DataPropertyName = "InvoiceID"
        resources.ApplyResources(Me.InvoiceID, "InvoiceID")
        Me.InvoiceID.Name = "InvoiceID"
        Me.InvoiceID.ReadOnly = True
        Me.InvoiceID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PCName
        '
        Me.PCName.DataPropertyName = "PCName"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
        Me.PCName.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.PCName, "PCName")
        Me.PCName.Name = "PCName"
        Me.PCName.ReadOnly = True
        Me.PCName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'NetTotal
        '
        Me.NetTotal.DataPropertyName = "NetTotal"
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.NetTotal.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.NetTotal, "NetTotal")
        Me.NetTotal.Name = "NetTotal"
        Me.NetTotal.ReadOnly = True
        Me.NetTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BtnArchive
        '
        Me.BtnArchive.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnArchive, "BtnArchive")
        Me.BtnArchive.ForeColor = System.Drawing.Color.Black
        Me.BtnArchive.Image = My.Resources.Resources._17_Paste_icon
        Me.BtnArchive.Name = "BtnArchive"
        Me.BtnArchive.UseVisualStyleBackColor = False
        '
        'BtnBrowseInvoice
        '
        Me.BtnBrowseInvoice.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBrowseInvoice.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BtnBrowseInvoice, "BtnBrowseInvoice")
        Me.BtnBrowseInvoice.Image = My.Resources.Resources.props
        Me.BtnBrowseInvoice.Name = "BtnBrowseInvoice"
        Me.BtnBrowseInvoice.UseVisualStyleBackColor = False
        '
        'TxtDocPromissoryID
        '
        Me.TxtDocPromissoryID.BackColor = System.Drawing.Color.White
        Me.TxtDocPromissoryID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtDocPromissoryID, "TxtDocPromissoryID")
        Me.TxtDocPromissoryID.ForeColor = System.Drawing.Color.Navy
        Me.TxtDocPromissoryID.Name = "TxtDocPromissoryID"
        Me.TxtDocPromissoryID.ReadOnly = True
        '
        'TxtPromissoryID
        '
        Me.TxtPromissoryID.BackColor = System.Drawing.Color.White
        Me.TxtPromissoryID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtPromissoryID, "TxtPromissoryID")
        Me.TxtPromissoryID.ForeColor = System.Drawing.Color.Navy
        Me.TxtPromissoryID.Name = "TxtPromissoryID"
        Me.TxtPromissoryID.ReadOnly = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LblDocPorNo)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.LblPorNo)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.LblCountNo)
        Me.Panel6.Controls.Add(Me.Label34)
        Me.Panel6.Controls.Add(Me.LblSecurityInNo)
        Me.Panel6.Controls.Add(Me.Label48)
        Me.Panel6.Controls.Add(Me.LblCopyNo)
        Me.Panel6.Controls.Add(Me.Label46)
        Me.Panel6.Controls.Add(Me.LblID)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.LblBalance)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.LblUserNo)
        Me.Panel6.Controls.Add(Me.Label38)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.LblGaidNo)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.LisNo)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'LblDocPorNo
        '
        Me.LblDocPorNo.BackColor = System.Drawing.Color.White
        Me.LblDocPorNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocPorNo.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.LblDocPorNo, "LblDocPorNo")
        Me.LblDocPorNo.ForeColor = System.Drawing.Color.Black
        Me.LblDocPorNo.Name = "LblDocPorNo"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Name = "Label24"
        '
        'LblPorNo
        '
        Me.LblPorNo.BackColor = System.Drawing.Color.White
        Me.LblPorNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPorNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.LblPorNo, "LblPorNo")
        Me.LblPorNo.ForeColor = System.Drawing.Color.Black
        Me.LblPorNo.Name = "LblPorNo"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Name = "Label23"
        '
        'LblCountNo
        '
        Me.LblCountNo.BackColor = System.Drawing.Color.White
        Me.LblCountNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCountNo, "LblCountNo")
        Me.LblCountNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblCountNo.Name = "LblCountNo"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Name = "Label34"
        '
        'LblSecurityInNo
        '
        Me.LblSecurityInNo.BackColor = System.Drawing.Color.White
        Me.LblSecurityInNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSecurityInNo.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.LblSecurityInNo, "LblSecurityInNo")
        Me.LblSecurityInNo.ForeColor = System.Drawing.Color.Black
        Me.LblSecurityInNo.Name = "LblSecurityInNo"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Name = "Label48"
        '
        'LblCopyNo
        '
        Me.LblCopyNo.BackColor = System.Drawing.Color.White
        Me.LblCopyNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCopyNo, "LblCopyNo")
        Me.LblCopyNo.ForeColor = System.Drawing.Color.Teal
        Me.LblCopyNo.Name = "LblCopyNo"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Name = "Label46"
        '
        'LblID
        '
        Me.LblID.BackColor = System.Drawing.Color.White
        Me.LblID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblID, "LblID")
        Me.LblID.ForeColor = System.Drawing.Color.Black
        Me.LblID.Name = "LblID"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Name = "Label44"
        '
        'LblBalance
        '
        Me.LblBalance.BackColor = System.Drawing.Color.White
        Me.LblBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBalance.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.LblBalance, "LblBalance")
        Me.LblBalance.ForeColor = System.Drawing.Color.Navy
        Me.LblBalance.Name = "LblBalance"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Name = "Label42"
        '
        'LblUserNo
        '
        Me.LblUserNo.BackColor = System.Drawing.Color.White
        Me.LblUserNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.LblUserNo, "LblUserNo")
        Me.LblUserNo.ForeColor = System.Drawing.Color.Olive
        Me.LblUserNo.Name = "LblUserNo"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Name = "Label38"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.LightGray
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Name = "Label25"
        '
        'LblGaidNo
        '
        Me.LblGaidNo.BackColor = System.Drawing.Color.White
        Me.LblGaidNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGaidNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.LblGaidNo, "LblGaidNo")
        Me.LblGaidNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblGaidNo.Name = "LblGaidNo"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Name = "Label27"
        '
        'LisNo
        '
        Me.LisNo.BackColor = System.Drawing.Color.White
        Me.LisNo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.LisNo, "LisNo")
        Me.LisNo.ForeColor = System.Drawing.Color.Navy
        Me.LisNo.FormattingEnabled = True
        Me.LisNo.Name = "LisNo"
        '
        'LblBrCode
        '
        Me.LblBrCode.BackColor = System.Drawing.Color.White
        Me.LblBrCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblBrCode, "LblBrCode")
        Me.LblBrCode.ForeColor = System.Drawing.Color.Gray
        Me.LblBrCode.Name = "LblBrCode"
        Me.LblBrCode.Tag = ""
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.DataPropertyName = "Delete"
        resources.ApplyResources(Me.DataGridViewImageColumn1, "DataGridViewImageColumn1")
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.error_32x32
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "S"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "VoucherID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ToAccID"
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "VoucherDescriptions"
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CheckNo"
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CheckDate"
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "VoucherAmount"
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TypeDoc"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "InvoiceNo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "CostCenterID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "BankID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Sr"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "InvoiceID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "PCName"
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "NetTotal"
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle18
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FrmReceiptVouchersComposite
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Controls.Add(Me.LblBrCode)
        Me.Controls.Add(Me.BtnBrowseGaid)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.TxtPromissoryID)
        Me.Controls.Add(Me.TxtDocPromissoryID)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BtnArchive)
        Me.Controls.Add(Me.BtnBrowseInvoice)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TxtNote)
        Me.Controls.Add(Me.DTSalesman)
        Me.Controls.Add(Me.CmbNameSalesman)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.BtnRepuet)
        Me.Controls.Add(Me.TxtSalesmanNo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtBalanceFrom)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.DTInvoice)
        Me.Controls.Add(Me.RECORDSLABEL)
        Me.Controls.Add(Me.BtnFirst)
        Me.Controls.Add(Me.BtnLast)
        Me.Controls.Add(Me.BtnPrevious)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtNet)
        Me.Controls.Add(Me.LblLetterAmount)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CmbAccountNameTo)
        Me.Controls.Add(Me.TxtTime)
        Me.Controls.Add(Me.BtnFind)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtEntryNo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TxtIDDe)
        Me.Controls.Add(Me.TxtID)
        Me.Controls.Add(Me.TxtInvoceNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmReceiptVouchersComposite"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
