Partial Class FrmFxiedAsset
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFxiedAsset))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.TxtPer = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.TxtPrice = New System.Windows.Forms.TextBox
        Me.TxtNotes = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TxtAssetNo = New System.Windows.Forms.TextBox
        Me.TxtProvider = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtPlanNo = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtID = New System.Windows.Forms.TextBox
        Me.CmbType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbAssetGroup = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtLocation = New System.Windows.Forms.TextBox
        Me.BtnFind = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnUndo = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnFinised = New System.Windows.Forms.Button
        Me.CmbCostCenter = New System.Windows.Forms.ComboBox
        Me.LabelCostCenter = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnBrowseGaid = New System.Windows.Forms.Button
        Me.BtnBrowseAcc = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbTypeDep = New System.Windows.Forms.ComboBox
        Me.DGVINVOICE = New System.Windows.Forms.DataGridView
        Me.AssetNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.S = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FromDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RateM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PerAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NewAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SubAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Done = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TxtAccountNo = New Classes.UserControl2
        Me.TxtAccountExNo = New Classes.UserControl2
        Me.TxtAccountDeNo = New Classes.UserControl2
        Me.DTPurchase = New Classes.NullableDateTimePicker1
        Me.DtStart = New Classes.NullableDateTimePicker1
        Me.LblBrCode = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LBL3 = New System.Windows.Forms.Label
        Me.LBL2 = New System.Windows.Forms.Label
        Me.LBL1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.DateFixedAdd = New Classes.NullableDateTimePicker1
        Me.Label25 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Notes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceAdded = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateAddGr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeleteW = New System.Windows.Forms.DataGridViewImageColumn
        Me.BtnAddWare = New System.Windows.Forms.Button
        Me.TxtNoteAdded = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TxtAddAmount = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.RECORDSLABEL = New System.Windows.Forms.Label
        Me.BtnFirst = New System.Windows.Forms.Button
        Me.BtnLast = New System.Windows.Forms.Button
        Me.BtnPrevious = New System.Windows.Forms.Button
        Me.BtnNext = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LblCountAddNo = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.LblSecurityInNo = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.LblCopyNo = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.LblID = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.LblCountDepNo = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.LblUserNo = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LblGaidNo = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.LisNo = New System.Windows.Forms.ListBox
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Name = "Label35"
        Me.ToolTip1.SetToolTip(Me.Label35, resources.GetString("Label35.ToolTip"))
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Name = "Label37"
        Me.ToolTip1.SetToolTip(Me.Label37, resources.GetString("Label37.ToolTip"))
        '
        'TxtPer
        '
        resources.ApplyResources(Me.TxtPer, "TxtPer")
        Me.TxtPer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPer.Name = "TxtPer"
        Me.ToolTip1.SetToolTip(Me.TxtPer, resources.GetString("TxtPer.ToolTip"))
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label39.Name = "Label39"
        Me.ToolTip1.SetToolTip(Me.Label39, resources.GetString("Label39.ToolTip"))
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label40.Name = "Label40"
        Me.ToolTip1.SetToolTip(Me.Label40, resources.GetString("Label40.ToolTip"))
        '
        'TxtPrice
        '
        resources.ApplyResources(Me.TxtPrice, "TxtPrice")
        Me.TxtPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtPrice.Name = "TxtPrice"
        Me.ToolTip1.SetToolTip(Me.TxtPrice, resources.GetString("TxtPrice.ToolTip"))
        '
        'TxtNotes
        '
        resources.ApplyResources(Me.TxtNotes, "TxtNotes")
        Me.TxtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNotes.Name = "TxtNotes"
        Me.ToolTip1.SetToolTip(Me.TxtNotes, resources.GetString("TxtNotes.ToolTip"))
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label41.Name = "Label41"
        Me.ToolTip1.SetToolTip(Me.Label41, resources.GetString("Label41.ToolTip"))
        '
        'TxtAssetNo
        '
        resources.ApplyResources(Me.TxtAssetNo, "TxtAssetNo")
        Me.TxtAssetNo.BackColor = System.Drawing.Color.White
        Me.TxtAssetNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAssetNo.ForeColor = System.Drawing.Color.Navy
        Me.TxtAssetNo.Name = "TxtAssetNo"
        Me.TxtAssetNo.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TxtAssetNo, resources.GetString("TxtAssetNo.ToolTip"))
        '
        'TxtProvider
        '
        resources.ApplyResources(Me.TxtProvider, "TxtProvider")
        Me.TxtProvider.BackColor = System.Drawing.Color.White
        Me.TxtProvider.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtProvider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtProvider.Name = "TxtProvider"
        Me.ToolTip1.SetToolTip(Me.TxtProvider, resources.GetString("TxtProvider.ToolTip"))
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'TxtPlanNo
        '
        resources.ApplyResources(Me.TxtPlanNo, "TxtPlanNo")
        Me.TxtPlanNo.BackColor = System.Drawing.Color.White
        Me.TxtPlanNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPlanNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtPlanNo.Name = "TxtPlanNo"
        Me.ToolTip1.SetToolTip(Me.TxtPlanNo, resources.GetString("TxtPlanNo.ToolTip"))
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'TxtID
        '
        resources.ApplyResources(Me.TxtID, "TxtID")
        Me.TxtID.BackColor = System.Drawing.Color.White
        Me.TxtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtID.ForeColor = System.Drawing.Color.Navy
        Me.TxtID.Name = "TxtID"
        Me.TxtID.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TxtID, resources.GetString("TxtID.ToolTip"))
        '
        'CmbType
        '
        resources.ApplyResources(Me.CmbType, "CmbType")
        Me.CmbType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbType.BackColor = System.Drawing.SystemColors.Control
        Me.CmbType.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.ForeColor = System.Drawing.Color.Navy
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Items.AddRange(New Object() {resources.GetString("CmbType.Items"), resources.GetString("CmbType.Items1")})
        Me.CmbType.Name = "CmbType"
        Me.ToolTip1.SetToolTip(Me.CmbType, resources.GetString("CmbType.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'CmbAssetGroup
        '
        resources.ApplyResources(Me.CmbAssetGroup, "CmbAssetGroup")
        Me.CmbAssetGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbAssetGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAssetGroup.BackColor = System.Drawing.SystemColors.Control
        Me.CmbAssetGroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbAssetGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAssetGroup.ForeColor = System.Drawing.Color.Maroon
        Me.CmbAssetGroup.FormattingEnabled = True
        Me.CmbAssetGroup.Name = "CmbAssetGroup"
        Me.ToolTip1.SetToolTip(Me.CmbAssetGroup, resources.GetString("CmbAssetGroup.ToolTip"))
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'TxtLocation
        '
        resources.ApplyResources(Me.TxtLocation, "TxtLocation")
        Me.TxtLocation.BackColor = System.Drawing.Color.White
        Me.TxtLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLocation.ForeColor = System.Drawing.Color.Black
        Me.TxtLocation.Name = "TxtLocation"
        Me.ToolTip1.SetToolTip(Me.TxtLocation, resources.GetString("TxtLocation.ToolTip"))
        '
        'BtnFind
        '
        resources.ApplyResources(Me.BtnFind, "BtnFind")
        Me.BtnFind.BackColor = System.Drawing.Color.Transparent
        Me.BtnFind.ForeColor = System.Drawing.Color.Black
        Me.BtnFind.Image = My.Resources.Resources.lens_32x32
        Me.BtnFind.Name = "BtnFind"
        Me.ToolTip1.SetToolTip(Me.BtnFind, resources.GetString("BtnFind.ToolTip"))
        Me.BtnFind.UseVisualStyleBackColor = False
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Image = My.Resources.Resources.print_32x32
        Me.BtnPrint.Name = "BtnPrint"
        Me.ToolTip1.SetToolTip(Me.BtnPrint, resources.GetString("BtnPrint.ToolTip"))
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'BtnUndo
        '
        resources.ApplyResources(Me.BtnUndo, "BtnUndo")
        Me.BtnUndo.BackColor = System.Drawing.Color.Transparent
        Me.BtnUndo.ForeColor = System.Drawing.Color.Black
        Me.BtnUndo.Image = My.Resources.Resources.undo_32x32
        Me.BtnUndo.Name = "BtnUndo"
        Me.ToolTip1.SetToolTip(Me.BtnUndo, resources.GetString("BtnUndo.ToolTip"))
        Me.BtnUndo.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Exit_32x32
        Me.BtnExit.Name = "BtnExit"
        Me.ToolTip1.SetToolTip(Me.BtnExit, resources.GetString("BtnExit.ToolTip"))
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        resources.ApplyResources(Me.BtnNew, "BtnNew")
        Me.BtnNew.BackColor = System.Drawing.Color.Transparent
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = My.Resources.Resources.add_32x32
        Me.BtnNew.Name = "BtnNew"
        Me.ToolTip1.SetToolTip(Me.BtnNew, resources.GetString("BtnNew.ToolTip"))
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        Me.BtnDelete.ForeColor = System.Drawing.Color.Black
        Me.BtnDelete.Image = My.Resources.Resources.delete_32x32
        Me.BtnDelete.Name = "BtnDelete"
        Me.ToolTip1.SetToolTip(Me.BtnDelete, resources.GetString("BtnDelete.ToolTip"))
        Me.BtnDelete.UseVisualStyleBackColor = False
        '
        'BtnEdit
        '
        resources.ApplyResources(Me.BtnEdit, "BtnEdit")
        Me.BtnEdit.BackColor = System.Drawing.Color.Transparent
        Me.BtnEdit.ForeColor = System.Drawing.Color.Black
        Me.BtnEdit.Image = My.Resources.Resources.edit_32x32
        Me.BtnEdit.Name = "BtnEdit"
        Me.ToolTip1.SetToolTip(Me.BtnEdit, resources.GetString("BtnEdit.ToolTip"))
        Me.BtnEdit.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Image = My.Resources.Resources.save_32x32
        Me.BtnSave.Name = "BtnSave"
        Me.ToolTip1.SetToolTip(Me.BtnSave, resources.GetString("BtnSave.ToolTip"))
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnFinised
        '
        resources.ApplyResources(Me.BtnFinised, "BtnFinised")
        Me.BtnFinised.BackColor = System.Drawing.Color.Transparent
        Me.BtnFinised.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFinised.ForeColor = System.Drawing.Color.Black
        Me.BtnFinised.Image = My.Resources.Resources.trackback_32x32
        Me.BtnFinised.Name = "BtnFinised"
        Me.ToolTip1.SetToolTip(Me.BtnFinised, resources.GetString("BtnFinised.ToolTip"))
        Me.BtnFinised.UseVisualStyleBackColor = False
        '
        'CmbCostCenter
        '
        resources.ApplyResources(Me.CmbCostCenter, "CmbCostCenter")
        Me.CmbCostCenter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbCostCenter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCostCenter.BackColor = System.Drawing.SystemColors.Control
        Me.CmbCostCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCostCenter.FormattingEnabled = True
        Me.CmbCostCenter.Name = "CmbCostCenter"
        Me.ToolTip1.SetToolTip(Me.CmbCostCenter, resources.GetString("CmbCostCenter.ToolTip"))
        '
        'LabelCostCenter
        '
        resources.ApplyResources(Me.LabelCostCenter, "LabelCostCenter")
        Me.LabelCostCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCostCenter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LabelCostCenter.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelCostCenter.Name = "LabelCostCenter"
        Me.LabelCostCenter.Tag = ""
        Me.ToolTip1.SetToolTip(Me.LabelCostCenter, resources.GetString("LabelCostCenter.ToolTip"))
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'BtnBrowseGaid
        '
        resources.ApplyResources(Me.BtnBrowseGaid, "BtnBrowseGaid")
        Me.BtnBrowseGaid.BackColor = System.Drawing.Color.LightYellow
        Me.BtnBrowseGaid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBrowseGaid.ForeColor = System.Drawing.Color.White
        Me.BtnBrowseGaid.Image = My.Resources.Resources.props
        Me.BtnBrowseGaid.Name = "BtnBrowseGaid"
        Me.ToolTip1.SetToolTip(Me.BtnBrowseGaid, resources.GetString("BtnBrowseGaid.ToolTip"))
        Me.BtnBrowseGaid.UseVisualStyleBackColor = False
        '
        'BtnBrowseAcc
        '
        resources.ApplyResources(Me.BtnBrowseAcc, "BtnBrowseAcc")
        Me.BtnBrowseAcc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBrowseAcc.Image = My.Resources.Resources.prev_over
        Me.BtnBrowseAcc.Name = "BtnBrowseAcc"
        Me.ToolTip1.SetToolTip(Me.BtnBrowseAcc, resources.GetString("BtnBrowseAcc.ToolTip"))
        Me.BtnBrowseAcc.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'CmbTypeDep
        '
        resources.ApplyResources(Me.CmbTypeDep, "CmbTypeDep")
        Me.CmbTypeDep.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTypeDep.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTypeDep.BackColor = System.Drawing.SystemColors.Control
        Me.CmbTypeDep.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbTypeDep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeDep.ForeColor = System.Drawing.Color.Navy
        Me.CmbTypeDep.FormattingEnabled = True
        Me.CmbTypeDep.Items.AddRange(New Object() {resources.GetString("CmbTypeDep.Items"), resources.GetString("CmbTypeDep.Items1")})
        Me.CmbTypeDep.Name = "CmbTypeDep"
        Me.ToolTip1.SetToolTip(Me.CmbTypeDep, resources.GetString("CmbTypeDep.ToolTip"))
        '
        'DGVINVOICE
        '
        resources.ApplyResources(Me.DGVINVOICE, "DGVINVOICE")
        Me.DGVINVOICE.AllowUserToAddRows = False
        Me.DGVINVOICE.AllowUserToDeleteRows = False
        Me.DGVINVOICE.AllowUserToResizeColumns = False
        Me.DGVINVOICE.AllowUserToResizeRows = False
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
        Me.DGVINVOICE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AssetNo, Me.S, Me.FromDate, Me.ToDate, Me.RateM, Me.AccAmount, Me.PerAmount, Me.NewAmount, Me.BookAmount, Me.SubAmount, Me.Done})
        Me.DGVINVOICE.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVINVOICE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVINVOICE.EnableHeadersVisualStyles = False
        Me.DGVINVOICE.GridColor = System.Drawing.Color.Gray
        Me.DGVINVOICE.Name = "DGVINVOICE"
        Me.DGVINVOICE.ReadOnly = True
        Me.DGVINVOICE.RowHeadersVisible = False
        Me.DGVINVOICE.RowTemplate.Height = 28
        Me.DGVINVOICE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ToolTip1.SetToolTip(Me.DGVINVOICE, resources.GetString("DGVINVOICE.ToolTip"))
        '
        'AssetNo
        '
        Me.AssetNo.DataPropertyName = "AssetNo"
        resources.ApplyResources(Me.AssetNo, "AssetNo")
        Me.AssetNo.Name = "AssetNo"
        Me.AssetNo.ReadOnly = True
        Me.AssetNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'S
        '
        Me.S.DataPropertyName = "S"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.White
        Me.S.DefaultCellStyle = DataGridViewCellStyle51
        resources.ApplyResources(Me.S, "S")
        Me.S.Name = "S"
        Me.S.ReadOnly = True
        Me.S.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FromDate
        '
        Me.FromDate.DataPropertyName = "FromDate"
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.Color.Gray
        Me.FromDate.DefaultCellStyle = DataGridViewCellStyle52
        resources.ApplyResources(Me.FromDate, "FromDate")
        Me.FromDate.Name = "FromDate"
        Me.FromDate.ReadOnly = True
        Me.FromDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ToDate
        '
        Me.ToDate.DataPropertyName = "ToDate"
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle53.NullValue = Nothing
        Me.ToDate.DefaultCellStyle = DataGridViewCellStyle53
        resources.ApplyResources(Me.ToDate, "ToDate")
        Me.ToDate.Name = "ToDate"
        Me.ToDate.ReadOnly = True
        Me.ToDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RateM
        '
        Me.RateM.DataPropertyName = "RateM"
        DataGridViewCellStyle54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle54.Format = "N2"
        DataGridViewCellStyle54.NullValue = Nothing
        Me.RateM.DefaultCellStyle = DataGridViewCellStyle54
        resources.ApplyResources(Me.RateM, "RateM")
        Me.RateM.Name = "RateM"
        Me.RateM.ReadOnly = True
        Me.RateM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AccAmount
        '
        Me.AccAmount.DataPropertyName = "AccAmount"
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle55.Format = "N2"
        DataGridViewCellStyle55.NullValue = Nothing
        Me.AccAmount.DefaultCellStyle = DataGridViewCellStyle55
        resources.ApplyResources(Me.AccAmount, "AccAmount")
        Me.AccAmount.Name = "AccAmount"
        Me.AccAmount.ReadOnly = True
        Me.AccAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PerAmount
        '
        Me.PerAmount.DataPropertyName = "PerAmount"
        DataGridViewCellStyle56.Format = "N2"
        DataGridViewCellStyle56.NullValue = Nothing
        Me.PerAmount.DefaultCellStyle = DataGridViewCellStyle56
        resources.ApplyResources(Me.PerAmount, "PerAmount")
        Me.PerAmount.Name = "PerAmount"
        Me.PerAmount.ReadOnly = True
        Me.PerAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'NewAmount
        '
        Me.NewAmount.DataPropertyName = "NewAmount"
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle57.Format = "N2"
        DataGridViewCellStyle57.NullValue = Nothing
        Me.NewAmount.DefaultCellStyle = DataGridViewCellStyle57
        resources.ApplyResources(Me.NewAmount, "NewAmount")
        Me.NewAmount.Name = "NewAmount"
        Me.NewAmount.ReadOnly = True
        Me.NewAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BookAmount
        '
        Me.BookAmount.DataPropertyName = "BookAmount"
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.BookAmount.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.BookAmount, "BookAmount")
        Me.BookAmount.Name = "BookAmount"
        Me.BookAmount.ReadOnly = True
        Me.BookAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SubAmount
        '
        Me.SubAmount.DataPropertyName = "SubAmount"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.SubAmount.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.SubAmount, "SubAmount")
        Me.SubAmount.Name = "SubAmount"
        Me.SubAmount.ReadOnly = True
        Me.SubAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Done
        '
        Me.Done.DataPropertyName = "Done"
        resources.ApplyResources(Me.Done, "Done")
        Me.Done.Name = "Done"
        Me.Done.ReadOnly = True
        Me.Done.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ImageList = Me.ImageList2
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.ToolTip1.SetToolTip(Me.TabControl1, resources.GetString("TabControl1.ToolTip"))
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.BtnBrowseGaid)
        Me.TabPage1.Controls.Add(Me.TxtAccountNo)
        Me.TabPage1.Controls.Add(Me.TxtAccountExNo)
        Me.TabPage1.Controls.Add(Me.TxtAccountDeNo)
        Me.TabPage1.Controls.Add(Me.TxtPlanNo)
        Me.TabPage1.Controls.Add(Me.BtnFinised)
        Me.TabPage1.Controls.Add(Me.BtnBrowseAcc)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.DTPurchase)
        Me.TabPage1.Controls.Add(Me.CmbCostCenter)
        Me.TabPage1.Controls.Add(Me.DtStart)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.TxtLocation)
        Me.TabPage1.Controls.Add(Me.CmbTypeDep)
        Me.TabPage1.Controls.Add(Me.LabelCostCenter)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.CmbAssetGroup)
        Me.TabPage1.Controls.Add(Me.TxtProvider)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.CmbType)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.TxtAssetNo)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.TxtPrice)
        Me.TabPage1.Controls.Add(Me.TxtPer)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.TxtNotes)
        Me.TabPage1.Controls.Add(Me.LblBrCode)
        Me.TabPage1.Name = "TabPage1"
        Me.ToolTip1.SetToolTip(Me.TabPage1, resources.GetString("TabPage1.ToolTip"))
        '
        'TxtAccountNo
        '
        resources.ApplyResources(Me.TxtAccountNo, "TxtAccountNo")
        Me.TxtAccountNo.Name = "TxtAccountNo"
        Me.ToolTip1.SetToolTip(Me.TxtAccountNo, resources.GetString("TxtAccountNo.ToolTip"))
        '
        'TxtAccountExNo
        '
        resources.ApplyResources(Me.TxtAccountExNo, "TxtAccountExNo")
        Me.TxtAccountExNo.Name = "TxtAccountExNo"
        Me.ToolTip1.SetToolTip(Me.TxtAccountExNo, resources.GetString("TxtAccountExNo.ToolTip"))
        '
        'TxtAccountDeNo
        '
        resources.ApplyResources(Me.TxtAccountDeNo, "TxtAccountDeNo")
        Me.TxtAccountDeNo.Name = "TxtAccountDeNo"
        Me.ToolTip1.SetToolTip(Me.TxtAccountDeNo, resources.GetString("TxtAccountDeNo.ToolTip"))
        '
        'DTPurchase
        '
        resources.ApplyResources(Me.DTPurchase, "DTPurchase")
        Me.DTPurchase.BackColor = System.Drawing.Color.Transparent
        Me.DTPurchase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTPurchase.Name = "DTPurchase"
        Me.ToolTip1.SetToolTip(Me.DTPurchase, resources.GetString("DTPurchase.ToolTip"))
        Me.DTPurchase.Value = Nothing
        '
        'DtStart
        '
        resources.ApplyResources(Me.DtStart, "DtStart")
        Me.DtStart.BackColor = System.Drawing.Color.Transparent
        Me.DtStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DtStart.Name = "DtStart"
        Me.ToolTip1.SetToolTip(Me.DtStart, resources.GetString("DtStart.ToolTip"))
        Me.DtStart.Value = Nothing
        '
        'LblBrCode
        '
        resources.ApplyResources(Me.LblBrCode, "LblBrCode")
        Me.LblBrCode.BackColor = System.Drawing.Color.White
        Me.LblBrCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBrCode.ForeColor = System.Drawing.Color.Gray
        Me.LblBrCode.Name = "LblBrCode"
        Me.LblBrCode.Tag = ""
        Me.ToolTip1.SetToolTip(Me.LblBrCode, resources.GetString("LblBrCode.ToolTip"))
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.LBL3)
        Me.TabPage2.Controls.Add(Me.LBL2)
        Me.TabPage2.Controls.Add(Me.LBL1)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.DateFixedAdd)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Controls.Add(Me.BtnAddWare)
        Me.TabPage2.Controls.Add(Me.TxtNoteAdded)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TxtAddAmount)
        Me.TabPage2.Name = "TabPage2"
        Me.ToolTip1.SetToolTip(Me.TabPage2, resources.GetString("TabPage2.ToolTip"))
        '
        'LBL3
        '
        resources.ApplyResources(Me.LBL3, "LBL3")
        Me.LBL3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL3.ForeColor = System.Drawing.Color.Maroon
        Me.LBL3.Name = "LBL3"
        Me.ToolTip1.SetToolTip(Me.LBL3, resources.GetString("LBL3.ToolTip"))
        '
        'LBL2
        '
        resources.ApplyResources(Me.LBL2, "LBL2")
        Me.LBL2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL2.ForeColor = System.Drawing.Color.Maroon
        Me.LBL2.Name = "LBL2"
        Me.ToolTip1.SetToolTip(Me.LBL2, resources.GetString("LBL2.ToolTip"))
        '
        'LBL1
        '
        resources.ApplyResources(Me.LBL1, "LBL1")
        Me.LBL1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL1.ForeColor = System.Drawing.Color.Maroon
        Me.LBL1.Name = "LBL1"
        Me.ToolTip1.SetToolTip(Me.LBL1, resources.GetString("LBL1.ToolTip"))
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Khaki
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Khaki
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Name = "Label14"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Khaki
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'DateFixedAdd
        '
        resources.ApplyResources(Me.DateFixedAdd, "DateFixedAdd")
        Me.DateFixedAdd.BackColor = System.Drawing.Color.Transparent
        Me.DateFixedAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateFixedAdd.Name = "DateFixedAdd"
        Me.ToolTip1.SetToolTip(Me.DateFixedAdd, resources.GetString("DateFixedAdd.ToolTip"))
        Me.DateFixedAdd.Value = Nothing
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Name = "Label25"
        Me.ToolTip1.SetToolTip(Me.Label25, resources.GetString("Label25.ToolTip"))
        '
        'DataGridView1
        '
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Notes, Me.PriceAdded, Me.DateAddGr, Me.DeleteW})
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.Gray
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.Height = 35
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ToolTip1.SetToolTip(Me.DataGridView1, resources.GetString("DataGridView1.ToolTip"))
        '
        'Notes
        '
        Me.Notes.DataPropertyName = "Notes"
        resources.ApplyResources(Me.Notes, "Notes")
        Me.Notes.Name = "Notes"
        Me.Notes.ReadOnly = True
        Me.Notes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PriceAdded
        '
        Me.PriceAdded.DataPropertyName = "PriceAdded"
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle59.Format = "N2"
        DataGridViewCellStyle59.NullValue = Nothing
        Me.PriceAdded.DefaultCellStyle = DataGridViewCellStyle59
        resources.ApplyResources(Me.PriceAdded, "PriceAdded")
        Me.PriceAdded.Name = "PriceAdded"
        Me.PriceAdded.ReadOnly = True
        Me.PriceAdded.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DateAddGr
        '
        Me.DateAddGr.DataPropertyName = "DateAddGr"
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateAddGr.DefaultCellStyle = DataGridViewCellStyle58
        resources.ApplyResources(Me.DateAddGr, "DateAddGr")
        Me.DateAddGr.Name = "DateAddGr"
        Me.DateAddGr.ReadOnly = True
        Me.DateAddGr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DeleteW
        '
        Me.DeleteW.DataPropertyName = "DeleteW"
        resources.ApplyResources(Me.DeleteW, "DeleteW")
        Me.DeleteW.Image = My.Resources.Resources.error_32x32
        Me.DeleteW.Name = "DeleteW"
        Me.DeleteW.ReadOnly = True
        '
        'BtnAddWare
        '
        resources.ApplyResources(Me.BtnAddWare, "BtnAddWare")
        Me.BtnAddWare.BackColor = System.Drawing.Color.White
        Me.BtnAddWare.ForeColor = System.Drawing.Color.Black
        Me.BtnAddWare.Image = My.Resources.Resources.down_32
        Me.BtnAddWare.Name = "BtnAddWare"
        Me.ToolTip1.SetToolTip(Me.BtnAddWare, resources.GetString("BtnAddWare.ToolTip"))
        Me.BtnAddWare.UseVisualStyleBackColor = False
        '
        'TxtNoteAdded
        '
        resources.ApplyResources(Me.TxtNoteAdded, "TxtNoteAdded")
        Me.TxtNoteAdded.BackColor = System.Drawing.Color.White
        Me.TxtNoteAdded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNoteAdded.ForeColor = System.Drawing.Color.Black
        Me.TxtNoteAdded.Name = "TxtNoteAdded"
        Me.ToolTip1.SetToolTip(Me.TxtNoteAdded, resources.GetString("TxtNoteAdded.ToolTip"))
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'TxtAddAmount
        '
        resources.ApplyResources(Me.TxtAddAmount, "TxtAddAmount")
        Me.TxtAddAmount.BackColor = System.Drawing.Color.White
        Me.TxtAddAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAddAmount.ForeColor = System.Drawing.Color.Black
        Me.TxtAddAmount.Name = "TxtAddAmount"
        Me.ToolTip1.SetToolTip(Me.TxtAddAmount, resources.GetString("TxtAddAmount.ToolTip"))
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.DGVINVOICE)
        Me.TabPage3.Name = "TabPage3"
        Me.ToolTip1.SetToolTip(Me.TabPage3, resources.GetString("TabPage3.ToolTip"))
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Glyphish-Glyphish-10-medical.ico")
        Me.ImageList2.Images.SetKeyName(1, "Glyphish-Glyphish-104-index-cards.ico")
        Me.ImageList2.Images.SetKeyName(2, "Glyphish-Glyphish-12-eye.ico")
        '
        'RECORDSLABEL
        '
        resources.ApplyResources(Me.RECORDSLABEL, "RECORDSLABEL")
        Me.RECORDSLABEL.BackColor = System.Drawing.Color.White
        Me.RECORDSLABEL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RECORDSLABEL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RECORDSLABEL.Name = "RECORDSLABEL"
        Me.ToolTip1.SetToolTip(Me.RECORDSLABEL, resources.GetString("RECORDSLABEL.ToolTip"))
        '
        'BtnFirst
        '
        resources.ApplyResources(Me.BtnFirst, "BtnFirst")
        Me.BtnFirst.BackColor = System.Drawing.Color.Transparent
        Me.BtnFirst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFirst.Name = "BtnFirst"
        Me.ToolTip1.SetToolTip(Me.BtnFirst, resources.GetString("BtnFirst.ToolTip"))
        Me.BtnFirst.UseVisualStyleBackColor = False
        '
        'BtnLast
        '
        resources.ApplyResources(Me.BtnLast, "BtnLast")
        Me.BtnLast.BackColor = System.Drawing.Color.Transparent
        Me.BtnLast.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLast.Name = "BtnLast"
        Me.ToolTip1.SetToolTip(Me.BtnLast, resources.GetString("BtnLast.ToolTip"))
        Me.BtnLast.UseVisualStyleBackColor = False
        '
        'BtnPrevious
        '
        resources.ApplyResources(Me.BtnPrevious, "BtnPrevious")
        Me.BtnPrevious.BackColor = System.Drawing.Color.Transparent
        Me.BtnPrevious.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrevious.Name = "BtnPrevious"
        Me.ToolTip1.SetToolTip(Me.BtnPrevious, resources.GetString("BtnPrevious.ToolTip"))
        Me.BtnPrevious.UseVisualStyleBackColor = False
        '
        'BtnNext
        '
        resources.ApplyResources(Me.BtnNext, "BtnNext")
        Me.BtnNext.BackColor = System.Drawing.Color.Transparent
        Me.BtnNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNext.Name = "BtnNext"
        Me.ToolTip1.SetToolTip(Me.BtnNext, resources.GetString("BtnNext.ToolTip"))
        Me.BtnNext.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.LblCountAddNo)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.LblSecurityInNo)
        Me.Panel5.Controls.Add(Me.Label48)
        Me.Panel5.Controls.Add(Me.LblCopyNo)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.LblID)
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.LblCountDepNo)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.LblUserNo)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.LblGaidNo)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.LisNo)
        Me.Panel5.Name = "Panel5"
        Me.ToolTip1.SetToolTip(Me.Panel5, resources.GetString("Panel5.ToolTip"))
        '
        'LblCountAddNo
        '
        resources.ApplyResources(Me.LblCountAddNo, "LblCountAddNo")
        Me.LblCountAddNo.BackColor = System.Drawing.Color.White
        Me.LblCountAddNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCountAddNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblCountAddNo.Name = "LblCountAddNo"
        Me.ToolTip1.SetToolTip(Me.LblCountAddNo, resources.GetString("LblCountAddNo.ToolTip"))
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.BackColor = System.Drawing.Color.LightGray
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        '
        'LblSecurityInNo
        '
        resources.ApplyResources(Me.LblSecurityInNo, "LblSecurityInNo")
        Me.LblSecurityInNo.BackColor = System.Drawing.Color.White
        Me.LblSecurityInNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSecurityInNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSecurityInNo.ForeColor = System.Drawing.Color.Black
        Me.LblSecurityInNo.Name = "LblSecurityInNo"
        Me.ToolTip1.SetToolTip(Me.LblSecurityInNo, resources.GetString("LblSecurityInNo.ToolTip"))
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.BackColor = System.Drawing.Color.LightGray
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Name = "Label48"
        Me.ToolTip1.SetToolTip(Me.Label48, resources.GetString("Label48.ToolTip"))
        '
        'LblCopyNo
        '
        resources.ApplyResources(Me.LblCopyNo, "LblCopyNo")
        Me.LblCopyNo.BackColor = System.Drawing.Color.White
        Me.LblCopyNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCopyNo.ForeColor = System.Drawing.Color.Teal
        Me.LblCopyNo.Name = "LblCopyNo"
        Me.ToolTip1.SetToolTip(Me.LblCopyNo, resources.GetString("LblCopyNo.ToolTip"))
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.BackColor = System.Drawing.Color.LightGray
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Name = "Label46"
        Me.ToolTip1.SetToolTip(Me.Label46, resources.GetString("Label46.ToolTip"))
        '
        'LblID
        '
        resources.ApplyResources(Me.LblID, "LblID")
        Me.LblID.BackColor = System.Drawing.Color.White
        Me.LblID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblID.ForeColor = System.Drawing.Color.Black
        Me.LblID.Name = "LblID"
        Me.ToolTip1.SetToolTip(Me.LblID, resources.GetString("LblID.ToolTip"))
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.BackColor = System.Drawing.Color.LightGray
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Name = "Label44"
        Me.ToolTip1.SetToolTip(Me.Label44, resources.GetString("Label44.ToolTip"))
        '
        'LblCountDepNo
        '
        resources.ApplyResources(Me.LblCountDepNo, "LblCountDepNo")
        Me.LblCountDepNo.BackColor = System.Drawing.Color.White
        Me.LblCountDepNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCountDepNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCountDepNo.ForeColor = System.Drawing.Color.Navy
        Me.LblCountDepNo.Name = "LblCountDepNo"
        Me.ToolTip1.SetToolTip(Me.LblCountDepNo, resources.GetString("LblCountDepNo.ToolTip"))
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.BackColor = System.Drawing.Color.LightGray
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Name = "Label42"
        Me.ToolTip1.SetToolTip(Me.Label42, resources.GetString("Label42.ToolTip"))
        '
        'LblUserNo
        '
        resources.ApplyResources(Me.LblUserNo, "LblUserNo")
        Me.LblUserNo.BackColor = System.Drawing.Color.White
        Me.LblUserNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblUserNo.ForeColor = System.Drawing.Color.Olive
        Me.LblUserNo.Name = "LblUserNo"
        Me.ToolTip1.SetToolTip(Me.LblUserNo, resources.GetString("LblUserNo.ToolTip"))
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.LightGray
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Name = "Label38"
        Me.ToolTip1.SetToolTip(Me.Label38, resources.GetString("Label38.ToolTip"))
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.LightGray
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'LblGaidNo
        '
        resources.ApplyResources(Me.LblGaidNo, "LblGaidNo")
        Me.LblGaidNo.BackColor = System.Drawing.Color.White
        Me.LblGaidNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGaidNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblGaidNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblGaidNo.Name = "LblGaidNo"
        Me.ToolTip1.SetToolTip(Me.LblGaidNo, resources.GetString("LblGaidNo.ToolTip"))
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.LightGray
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Name = "Label27"
        Me.ToolTip1.SetToolTip(Me.Label27, resources.GetString("Label27.ToolTip"))
        '
        'LisNo
        '
        resources.ApplyResources(Me.LisNo, "LisNo")
        Me.LisNo.BackColor = System.Drawing.Color.White
        Me.LisNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LisNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LisNo.ForeColor = System.Drawing.Color.Navy
        Me.LisNo.FormattingEnabled = True
        Me.LisNo.Name = "LisNo"
        Me.ToolTip1.SetToolTip(Me.LisNo, resources.GetString("LisNo.ToolTip"))
        '
        'FrmFxiedAsset
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.RECORDSLABEL)
        Me.Controls.Add(Me.BtnFirst)
        Me.Controls.Add(Me.BtnLast)
        Me.Controls.Add(Me.BtnPrevious)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnFind)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnUndo)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TxtID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmFxiedAsset"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        CType(Me.DGVINVOICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
