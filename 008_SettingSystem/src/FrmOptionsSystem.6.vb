' The designer's InitializeComponent of FrmOptionsSystem, whose fields FrmOptionsSystem.vb and
' FrmOptionsSystem.Designer.vb declare: five tab pages (general, sales and purchases, items and
' warehouses, accounts and posting, HR and attendance) laid out in code. The layout is the
' right-to-left one that flipflop mirrors for English.
Partial Public Class FrmOptionsSystem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label43 = New System.Windows.Forms.Label
        Me.ListBoxNameDataBase = New System.Windows.Forms.ComboBox
        Me.ChGaidSerialNo = New System.Windows.Forms.CheckBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TxtDayPostNo = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.ChDetialDocForms = New System.Windows.Forms.CheckBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label46 = New System.Windows.Forms.Label
        Me.TxtPayInstallNo = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.DUDay = New System.Windows.Forms.DomainUpDown
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.ListBoxLeave = New System.Windows.Forms.CheckedListBox
        Me.TxtCloTwo = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.TxtOpTwo = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.TxtCloOne = New System.Windows.Forms.TextBox
        Me.TxtOpOne = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.CmbAbsentTime = New System.Windows.Forms.ComboBox
        Me.CmbOverTime = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.CmbSettlemant = New System.Windows.Forms.ComboBox
        Me.TxtID = New System.Windows.Forms.TextBox
        Me.CmbTypeReport = New System.Windows.Forms.ComboBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.ChBatchNo = New System.Windows.Forms.CheckBox
        Me.ChEditUnit = New System.Windows.Forms.CheckBox
        Me.ChItemsPointQty = New System.Windows.Forms.CheckBox
        Me.ChPrintInvoice = New System.Windows.Forms.CheckBox
        Me.ChSerialBatchNo = New System.Windows.Forms.CheckBox
        Me.ChExpiredItem = New System.Windows.Forms.CheckBox
        Me.ChKPriceTax = New System.Windows.Forms.CheckBox
        Me.ChBarcodStock = New System.Windows.Forms.CheckBox
        Me.ChAddWare = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.MDDValueNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MDDCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MDDName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MDDNameEng = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PostAuto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ChUserOld = New System.Windows.Forms.CheckBox
        Me.CkCreateBEP = New System.Windows.Forms.CheckBox
        Me.TxtBackupPath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnPath = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DULanguege = New System.Windows.Forms.DomainUpDown
        Me.DUCalendar = New System.Windows.Forms.DomainUpDown
        Me.CKPrintNameC = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.CBBarcode = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ChkPrintInvoice = New System.Windows.Forms.CheckBox
        Me.TxtReturnInvoice = New System.Windows.Forms.TextBox
        Me.TxtDueInvoice = New System.Windows.Forms.TextBox
        Me.ChICons = New System.Windows.Forms.CheckBox
        Me.ChkPost = New System.Windows.Forms.CheckBox
        Me.ChExpress = New System.Windows.Forms.CheckBox
        Me.ChShowFormCashier = New System.Windows.Forms.CheckBox
        Me.TxtDayChange = New System.Windows.Forms.TextBox
        Me.CmbPrice = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ChSerialGroup = New System.Windows.Forms.CheckBox
        Me.ChSerialItems = New System.Windows.Forms.CheckBox
        Me.ChRepetDis = New System.Windows.Forms.CheckBox
        Me.ChAddUnit = New System.Windows.Forms.CheckBox
        Me.ChTableIn = New System.Windows.Forms.CheckBox
        Me.ChGaidOnly = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.CmbType = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.ChUpdatePrice = New System.Windows.Forms.CheckBox
        Me.DGVPOST = New System.Windows.Forms.DataGridView
        Me.ChOptionPrintDoc = New System.Windows.Forms.CheckBox
        Me.CmbPriceTransfer = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ChPaymentPos = New System.Windows.Forms.CheckBox
        Me.ChDep = New System.Windows.Forms.CheckBox
        Me.TxtBookDay = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TMClose = New System.Windows.Forms.DateTimePicker
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TxtExpirDate = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.CmbQtyDei = New System.Windows.Forms.ComboBox
        Me.CmbPriceDei = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.BtnArchive = New System.Windows.Forms.Button
        Me.TxtArchivePath = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.TxtSalesTax = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.ChRoundSales = New System.Windows.Forms.CheckBox
        Me.ChkTaxBounsPurchase = New System.Windows.Forms.CheckBox
        Me.ChkTaxBounsSales = New System.Windows.Forms.CheckBox
        Me.ChkNotesGaid = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.DGVPOST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(764, 510)
        Me.TabControl1.TabIndex = 0
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.DULanguege)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.DUCalendar)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.TxtBackupPath)
        Me.TabPage3.Controls.Add(Me.BtnPath)
        Me.TabPage3.Controls.Add(Me.CkCreateBEP)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.TxtArchivePath)
        Me.TabPage3.Controls.Add(Me.BtnArchive)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.ListBoxNameDataBase)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.CmbTypeReport)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.CmbQtyDei)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.CmbPriceDei)
        Me.TabPage3.Controls.Add(Me.CKPrintNameC)
        Me.TabPage3.Controls.Add(Me.ChICons)
        Me.TabPage3.Controls.Add(Me.ChOptionPrintDoc)
        Me.TabPage3.Controls.Add(Me.ChDetialDocForms)
        Me.TabPage3.Controls.Add(Me.ChUserOld)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(756, 484)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "General"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.CmbPrice)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.CmbType)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.CmbPriceTransfer)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.TMClose)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.TxtDueInvoice)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.TxtReturnInvoice)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.TxtDayChange)
        Me.TabPage5.Controls.Add(Me.Label33)
        Me.TabPage5.Controls.Add(Me.Label19)
        Me.TabPage5.Controls.Add(Me.TxtBookDay)
        Me.TabPage5.Controls.Add(Me.Label36)
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.Controls.Add(Me.TxtExpirDate)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.TxtSalesTax)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.Label44)
        Me.TabPage5.Controls.Add(Me.TxtDayPostNo)
        Me.TabPage5.Controls.Add(Me.Label45)
        Me.TabPage5.Controls.Add(Me.Label46)
        Me.TabPage5.Controls.Add(Me.TxtPayInstallNo)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.ChkPrintInvoice)
        Me.TabPage5.Controls.Add(Me.CBBarcode)
        Me.TabPage5.Controls.Add(Me.ChExpress)
        Me.TabPage5.Controls.Add(Me.ChShowFormCashier)
        Me.TabPage5.Controls.Add(Me.ChSerialItems)
        Me.TabPage5.Controls.Add(Me.ChSerialGroup)
        Me.TabPage5.Controls.Add(Me.ChTableIn)
        Me.TabPage5.Controls.Add(Me.ChUpdatePrice)
        Me.TabPage5.Controls.Add(Me.ChPaymentPos)
        Me.TabPage5.Controls.Add(Me.ChDep)
        Me.TabPage5.Controls.Add(Me.ChRoundSales)
        Me.TabPage5.Controls.Add(Me.ChkTaxBounsSales)
        Me.TabPage5.Controls.Add(Me.ChkTaxBounsPurchase)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(756, 484)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Sales and purchases"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TabPage7.Controls.Add(Me.Label3)
        Me.TabPage7.Controls.Add(Me.Label4)
        Me.TabPage7.Controls.Add(Me.ChExpiredItem)
        Me.TabPage7.Controls.Add(Me.ChBatchNo)
        Me.TabPage7.Controls.Add(Me.ChSerialBatchNo)
        Me.TabPage7.Controls.Add(Me.ChItemsPointQty)
        Me.TabPage7.Controls.Add(Me.ChAddUnit)
        Me.TabPage7.Controls.Add(Me.ChEditUnit)
        Me.TabPage7.Controls.Add(Me.ChAddWare)
        Me.TabPage7.Controls.Add(Me.ChBarcodStock)
        Me.TabPage7.Controls.Add(Me.Label7)
        Me.TabPage7.Controls.Add(Me.Label8)
        Me.TabPage7.Controls.Add(Me.ChPrintInvoice)
        Me.TabPage7.Controls.Add(Me.ChKPriceTax)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(756, 484)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "Items and warehouses"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TabPage2.Controls.Add(Me.ChkPost)
        Me.TabPage2.Controls.Add(Me.DGVPOST)
        Me.TabPage2.Controls.Add(Me.ChGaidOnly)
        Me.TabPage2.Controls.Add(Me.ChRepetDis)
        Me.TabPage2.Controls.Add(Me.ChGaidSerialNo)
        Me.TabPage2.Controls.Add(Me.ChkNotesGaid)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(756, 484)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Accounts and posting"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.DUDay)
        Me.TabPage6.Controls.Add(Me.Label50)
        Me.TabPage6.Controls.Add(Me.CmbOverTime)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.CmbAbsentTime)
        Me.TabPage6.Controls.Add(Me.Label52)
        Me.TabPage6.Controls.Add(Me.CmbSettlemant)
        Me.TabPage6.Controls.Add(Me.Label56)
        Me.TabPage6.Controls.Add(Me.Label57)
        Me.TabPage6.Controls.Add(Me.Label58)
        Me.TabPage6.Controls.Add(Me.TxtOpOne)
        Me.TabPage6.Controls.Add(Me.Label55)
        Me.TabPage6.Controls.Add(Me.TxtOpTwo)
        Me.TabPage6.Controls.Add(Me.Label59)
        Me.TabPage6.Controls.Add(Me.TxtCloOne)
        Me.TabPage6.Controls.Add(Me.Label54)
        Me.TabPage6.Controls.Add(Me.TxtCloTwo)
        Me.TabPage6.Controls.Add(Me.Label60)
        Me.TabPage6.Controls.Add(Me.Label49)
        Me.TabPage6.Controls.Add(Me.ListBoxLeave)
        Me.TabPage6.Controls.Add(Me.Label61)
        Me.TabPage6.Controls.Add(Me.Label62)
        Me.TabPage6.Controls.Add(Me.TxtID)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(756, 484)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "HR and attendance"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.Label2.Location = New System.Drawing.Point(600, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Language"
        Me.DULanguege.Items.Add("Arabic")
        Me.DULanguege.Items.Add("English")
        Me.DULanguege.Location = New System.Drawing.Point(430, 15)
        Me.DULanguege.Name = "DULanguege"
        Me.DULanguege.ReadOnly = True
        Me.DULanguege.Size = New System.Drawing.Size(160, 22)
        Me.DULanguege.TabIndex = 1
        Me.Label5.Location = New System.Drawing.Point(225, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 22)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Calendar"
        Me.DUCalendar.Items.Add("Gregorian")
        Me.DUCalendar.Items.Add("Hijri")
        Me.DUCalendar.Location = New System.Drawing.Point(55, 15)
        Me.DUCalendar.Name = "DUCalendar"
        Me.DUCalendar.ReadOnly = True
        Me.DUCalendar.Size = New System.Drawing.Size(160, 22)
        Me.DUCalendar.TabIndex = 3
        Me.Label1.Location = New System.Drawing.Point(600, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 22)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Backup path"
        Me.TxtBackupPath.Location = New System.Drawing.Point(100, 50)
        Me.TxtBackupPath.Name = "TxtBackupPath"
        Me.TxtBackupPath.Size = New System.Drawing.Size(490, 22)
        Me.TxtBackupPath.TabIndex = 5
        Me.BtnPath.Location = New System.Drawing.Point(55, 49)
        Me.BtnPath.Name = "BtnPath"
        Me.BtnPath.Size = New System.Drawing.Size(40, 24)
        Me.BtnPath.TabIndex = 6
        Me.BtnPath.Text = "..."
        Me.BtnPath.UseVisualStyleBackColor = True
        Me.CkCreateBEP.Location = New System.Drawing.Point(390, 85)
        Me.CkCreateBEP.Name = "CkCreateBEP"
        Me.CkCreateBEP.Size = New System.Drawing.Size(350, 22)
        Me.CkCreateBEP.TabIndex = 7
        Me.CkCreateBEP.Text = "Back up the database when the program closes"
        Me.Label39.Location = New System.Drawing.Point(600, 123)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(140, 22)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "Documents archive path"
        Me.TxtArchivePath.Location = New System.Drawing.Point(100, 120)
        Me.TxtArchivePath.Name = "TxtArchivePath"
        Me.TxtArchivePath.Size = New System.Drawing.Size(490, 22)
        Me.TxtArchivePath.TabIndex = 9
        Me.BtnArchive.Location = New System.Drawing.Point(55, 119)
        Me.BtnArchive.Name = "BtnArchive"
        Me.BtnArchive.Size = New System.Drawing.Size(40, 24)
        Me.BtnArchive.TabIndex = 10
        Me.BtnArchive.Text = "..."
        Me.BtnArchive.UseVisualStyleBackColor = True
        Me.Label43.Location = New System.Drawing.Point(600, 158)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(140, 22)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "Attendance database"
        Me.ListBoxNameDataBase.Location = New System.Drawing.Point(430, 155)
        Me.ListBoxNameDataBase.Name = "ListBoxNameDataBase"
        Me.ListBoxNameDataBase.Size = New System.Drawing.Size(160, 22)
        Me.ListBoxNameDataBase.TabIndex = 12
        Me.Label64.Location = New System.Drawing.Point(225, 158)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(140, 22)
        Me.Label64.TabIndex = 13
        Me.Label64.Text = "Reports start from"
        Me.CmbTypeReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTypeReport.Items.AddRange(New Object() {"Today", "First day of the month", "First day of the year", "One month back", "Twelve months back"})
        Me.CmbTypeReport.Location = New System.Drawing.Point(55, 155)
        Me.CmbTypeReport.Name = "CmbTypeReport"
        Me.CmbTypeReport.Size = New System.Drawing.Size(160, 22)
        Me.CmbTypeReport.TabIndex = 14
        Me.Label15.Location = New System.Drawing.Point(600, 193)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(140, 22)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Quantity decimals"
        Me.CmbQtyDei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbQtyDei.Items.AddRange(New Object() {"0.0", "0.00", "0.000", "0.0000"})
        Me.CmbQtyDei.Location = New System.Drawing.Point(430, 190)
        Me.CmbQtyDei.Name = "CmbQtyDei"
        Me.CmbQtyDei.Size = New System.Drawing.Size(160, 22)
        Me.CmbQtyDei.TabIndex = 16
        Me.Label38.Location = New System.Drawing.Point(225, 193)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(140, 22)
        Me.Label38.TabIndex = 17
        Me.Label38.Text = "Price decimals"
        Me.CmbPriceDei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPriceDei.Items.AddRange(New Object() {"0.0", "0.00", "0.000", "0.0000"})
        Me.CmbPriceDei.Location = New System.Drawing.Point(55, 190)
        Me.CmbPriceDei.Name = "CmbPriceDei"
        Me.CmbPriceDei.Size = New System.Drawing.Size(160, 22)
        Me.CmbPriceDei.TabIndex = 18
        Me.CKPrintNameC.Location = New System.Drawing.Point(390, 235)
        Me.CKPrintNameC.Name = "CKPrintNameC"
        Me.CKPrintNameC.Size = New System.Drawing.Size(350, 22)
        Me.CKPrintNameC.TabIndex = 19
        Me.CKPrintNameC.Text = "Print the company name on reports"
        Me.ChICons.Location = New System.Drawing.Point(15, 235)
        Me.ChICons.Name = "ChICons"
        Me.ChICons.Size = New System.Drawing.Size(350, 22)
        Me.ChICons.TabIndex = 20
        Me.ChICons.Text = "Show icons"
        Me.ChOptionPrintDoc.Location = New System.Drawing.Point(390, 261)
        Me.ChOptionPrintDoc.Name = "ChOptionPrintDoc"
        Me.ChOptionPrintDoc.Size = New System.Drawing.Size(350, 22)
        Me.ChOptionPrintDoc.TabIndex = 21
        Me.ChOptionPrintDoc.Text = "Ask for the print options of documents"
        Me.ChDetialDocForms.Location = New System.Drawing.Point(15, 261)
        Me.ChDetialDocForms.Name = "ChDetialDocForms"
        Me.ChDetialDocForms.Size = New System.Drawing.Size(350, 22)
        Me.ChDetialDocForms.TabIndex = 22
        Me.ChDetialDocForms.Text = "Show document details in the forms"
        Me.ChUserOld.Location = New System.Drawing.Point(390, 287)
        Me.ChUserOld.Name = "ChUserOld"
        Me.ChUserOld.Size = New System.Drawing.Size(350, 22)
        Me.ChUserOld.TabIndex = 23
        Me.ChUserOld.Text = "Change a document's user when it is edited"
        Me.Label6.Location = New System.Drawing.Point(600, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 22)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Salesman price"
        Me.CmbPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrice.Items.AddRange(New Object() {"Cost price", "Wholesale price", "Retail price"})
        Me.CmbPrice.Location = New System.Drawing.Point(430, 15)
        Me.CmbPrice.Name = "CmbPrice"
        Me.CmbPrice.Size = New System.Drawing.Size(160, 22)
        Me.CmbPrice.TabIndex = 1
        Me.Label13.Location = New System.Drawing.Point(225, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 22)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Invoice type"
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.CmbType.Location = New System.Drawing.Point(55, 15)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(160, 22)
        Me.CmbType.TabIndex = 3
        Me.Label14.Location = New System.Drawing.Point(600, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 22)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Transfer price"
        Me.CmbPriceTransfer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPriceTransfer.Items.AddRange(New Object() {"No price", "Cost price", "Last purchase price"})
        Me.CmbPriceTransfer.Location = New System.Drawing.Point(430, 50)
        Me.CmbPriceTransfer.Name = "CmbPriceTransfer"
        Me.CmbPriceTransfer.Size = New System.Drawing.Size(160, 22)
        Me.CmbPriceTransfer.TabIndex = 5
        Me.Label28.Location = New System.Drawing.Point(225, 53)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(140, 22)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "Orders close at"
        Me.TMClose.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TMClose.Location = New System.Drawing.Point(55, 50)
        Me.TMClose.Name = "TMClose"
        Me.TMClose.ShowUpDown = True
        Me.TMClose.Size = New System.Drawing.Size(160, 22)
        Me.TMClose.TabIndex = 7
        Me.Label27.Location = New System.Drawing.Point(600, 88)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 22)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Warn of due invoices"
        Me.TxtDueInvoice.Location = New System.Drawing.Point(510, 85)
        Me.TxtDueInvoice.Name = "TxtDueInvoice"
        Me.TxtDueInvoice.Size = New System.Drawing.Size(80, 22)
        Me.TxtDueInvoice.TabIndex = 9
        Me.Label29.Location = New System.Drawing.Point(430, 88)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 22)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "days before"
        Me.Label30.Location = New System.Drawing.Point(225, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 22)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "Returns allowed within"
        Me.TxtReturnInvoice.Location = New System.Drawing.Point(135, 85)
        Me.TxtReturnInvoice.Name = "TxtReturnInvoice"
        Me.TxtReturnInvoice.Size = New System.Drawing.Size(80, 22)
        Me.TxtReturnInvoice.TabIndex = 12
        Me.Label31.Location = New System.Drawing.Point(55, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(75, 22)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "days"
        Me.Label32.Location = New System.Drawing.Point(600, 123)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(140, 22)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "Exchanges allowed within"
        Me.TxtDayChange.Location = New System.Drawing.Point(510, 120)
        Me.TxtDayChange.Name = "TxtDayChange"
        Me.TxtDayChange.Size = New System.Drawing.Size(80, 22)
        Me.TxtDayChange.TabIndex = 15
        Me.Label33.Location = New System.Drawing.Point(430, 123)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 22)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "days"
        Me.Label19.Location = New System.Drawing.Point(225, 123)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 22)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Bookings kept for"
        Me.TxtBookDay.Location = New System.Drawing.Point(135, 120)
        Me.TxtBookDay.Name = "TxtBookDay"
        Me.TxtBookDay.Size = New System.Drawing.Size(80, 22)
        Me.TxtBookDay.TabIndex = 18
        Me.Label36.Location = New System.Drawing.Point(55, 123)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(75, 22)
        Me.Label36.TabIndex = 19
        Me.Label36.Text = "days"
        Me.Label34.Location = New System.Drawing.Point(600, 158)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(140, 22)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "Warn of expiry"
        Me.TxtExpirDate.Location = New System.Drawing.Point(510, 155)
        Me.TxtExpirDate.Name = "TxtExpirDate"
        Me.TxtExpirDate.Size = New System.Drawing.Size(80, 22)
        Me.TxtExpirDate.TabIndex = 21
        Me.Label35.Location = New System.Drawing.Point(430, 158)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(75, 22)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "days before"
        Me.Label40.Location = New System.Drawing.Point(225, 158)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(140, 22)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "Sales tax"
        Me.TxtSalesTax.Location = New System.Drawing.Point(135, 155)
        Me.TxtSalesTax.Name = "TxtSalesTax"
        Me.TxtSalesTax.Size = New System.Drawing.Size(80, 22)
        Me.TxtSalesTax.TabIndex = 24
        Me.Label41.Location = New System.Drawing.Point(55, 158)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(75, 22)
        Me.Label41.TabIndex = 25
        Me.Label41.Text = "%"
        Me.Label44.Location = New System.Drawing.Point(600, 193)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(140, 22)
        Me.Label44.TabIndex = 26
        Me.Label44.Text = "Invoices editable for"
        Me.TxtDayPostNo.Location = New System.Drawing.Point(510, 190)
        Me.TxtDayPostNo.Name = "TxtDayPostNo"
        Me.TxtDayPostNo.Size = New System.Drawing.Size(80, 22)
        Me.TxtDayPostNo.TabIndex = 27
        Me.Label45.Location = New System.Drawing.Point(430, 193)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 22)
        Me.Label45.TabIndex = 28
        Me.Label45.Text = "days"
        Me.Label46.Location = New System.Drawing.Point(225, 193)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(140, 22)
        Me.Label46.TabIndex = 29
        Me.Label46.Text = "Warn of instalments"
        Me.TxtPayInstallNo.Location = New System.Drawing.Point(135, 190)
        Me.TxtPayInstallNo.Name = "TxtPayInstallNo"
        Me.TxtPayInstallNo.Size = New System.Drawing.Size(80, 22)
        Me.TxtPayInstallNo.TabIndex = 30
        Me.Label47.Location = New System.Drawing.Point(55, 193)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(75, 22)
        Me.Label47.TabIndex = 31
        Me.Label47.Text = "days before"
        Me.Label37.Location = New System.Drawing.Point(390, 230)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(350, 22)
        Me.Label37.TabIndex = 32
        Me.Label37.Text = "Invoice options"
        Me.ChkPrintInvoice.Location = New System.Drawing.Point(390, 258)
        Me.ChkPrintInvoice.Name = "ChkPrintInvoice"
        Me.ChkPrintInvoice.Size = New System.Drawing.Size(350, 22)
        Me.ChkPrintInvoice.TabIndex = 33
        Me.ChkPrintInvoice.Text = "Choose the printer when printing invoices"
        Me.CBBarcode.Location = New System.Drawing.Point(15, 258)
        Me.CBBarcode.Name = "CBBarcode"
        Me.CBBarcode.Size = New System.Drawing.Size(350, 22)
        Me.CBBarcode.TabIndex = 34
        Me.CBBarcode.Text = "Print a barcode on invoices"
        Me.ChExpress.Location = New System.Drawing.Point(390, 284)
        Me.ChExpress.Name = "ChExpress"
        Me.ChExpress.Size = New System.Drawing.Size(350, 22)
        Me.ChExpress.TabIndex = 35
        Me.ChExpress.Text = "Print invoices without preview"
        Me.ChShowFormCashier.Location = New System.Drawing.Point(15, 284)
        Me.ChShowFormCashier.Name = "ChShowFormCashier"
        Me.ChShowFormCashier.Size = New System.Drawing.Size(350, 22)
        Me.ChShowFormCashier.TabIndex = 36
        Me.ChShowFormCashier.Text = "Show the salesman form at the cashier"
        Me.ChSerialItems.Location = New System.Drawing.Point(390, 310)
        Me.ChSerialItems.Name = "ChSerialItems"
        Me.ChSerialItems.Size = New System.Drawing.Size(350, 22)
        Me.ChSerialItems.TabIndex = 37
        Me.ChSerialItems.Text = "Number items in series"
        Me.ChSerialGroup.Location = New System.Drawing.Point(15, 310)
        Me.ChSerialGroup.Name = "ChSerialGroup"
        Me.ChSerialGroup.Size = New System.Drawing.Size(350, 22)
        Me.ChSerialGroup.TabIndex = 38
        Me.ChSerialGroup.Text = "Number items within their group"
        Me.ChTableIn.Location = New System.Drawing.Point(390, 336)
        Me.ChTableIn.Name = "ChTableIn"
        Me.ChTableIn.Size = New System.Drawing.Size(350, 22)
        Me.ChTableIn.TabIndex = 39
        Me.ChTableIn.Text = "Enter invoices in a table"
        Me.ChUpdatePrice.Location = New System.Drawing.Point(15, 336)
        Me.ChUpdatePrice.Name = "ChUpdatePrice"
        Me.ChUpdatePrice.Size = New System.Drawing.Size(350, 22)
        Me.ChUpdatePrice.TabIndex = 40
        Me.ChUpdatePrice.Text = "Update sales prices from purchases"
        Me.ChPaymentPos.Location = New System.Drawing.Point(390, 362)
        Me.ChPaymentPos.Name = "ChPaymentPos"
        Me.ChPaymentPos.Size = New System.Drawing.Size(350, 22)
        Me.ChPaymentPos.TabIndex = 41
        Me.ChPaymentPos.Text = "Show the payment form at the point of sale"
        Me.ChDep.Location = New System.Drawing.Point(15, 362)
        Me.ChDep.Name = "ChDep"
        Me.ChDep.Size = New System.Drawing.Size(350, 22)
        Me.ChDep.TabIndex = 42
        Me.ChDep.Text = "Choose the department at the point of sale"
        Me.ChRoundSales.Location = New System.Drawing.Point(390, 388)
        Me.ChRoundSales.Name = "ChRoundSales"
        Me.ChRoundSales.Size = New System.Drawing.Size(350, 22)
        Me.ChRoundSales.TabIndex = 43
        Me.ChRoundSales.Text = "Round sales totals"
        Me.ChkTaxBounsSales.Location = New System.Drawing.Point(15, 388)
        Me.ChkTaxBounsSales.Name = "ChkTaxBounsSales"
        Me.ChkTaxBounsSales.Size = New System.Drawing.Size(350, 22)
        Me.ChkTaxBounsSales.TabIndex = 44
        Me.ChkTaxBounsSales.Text = "Tax on bonus quantities in sales"
        Me.ChkTaxBounsPurchase.Location = New System.Drawing.Point(390, 414)
        Me.ChkTaxBounsPurchase.Name = "ChkTaxBounsPurchase"
        Me.ChkTaxBounsPurchase.Size = New System.Drawing.Size(350, 22)
        Me.ChkTaxBounsPurchase.TabIndex = 45
        Me.ChkTaxBounsPurchase.Text = "Tax on bonus quantities in purchases"
        Me.Label3.Location = New System.Drawing.Point(390, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(350, 22)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Items"
        Me.Label4.Location = New System.Drawing.Point(15, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(350, 22)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Warehouses"
        Me.ChExpiredItem.Location = New System.Drawing.Point(390, 45)
        Me.ChExpiredItem.Name = "ChExpiredItem"
        Me.ChExpiredItem.Size = New System.Drawing.Size(350, 22)
        Me.ChExpiredItem.TabIndex = 2
        Me.ChExpiredItem.Text = "Track expiry dates"
        Me.ChBatchNo.Location = New System.Drawing.Point(390, 71)
        Me.ChBatchNo.Name = "ChBatchNo"
        Me.ChBatchNo.Size = New System.Drawing.Size(350, 22)
        Me.ChBatchNo.TabIndex = 3
        Me.ChBatchNo.Text = "Track batch numbers"
        Me.ChSerialBatchNo.Location = New System.Drawing.Point(390, 97)
        Me.ChSerialBatchNo.Name = "ChSerialBatchNo"
        Me.ChSerialBatchNo.Size = New System.Drawing.Size(350, 22)
        Me.ChSerialBatchNo.TabIndex = 4
        Me.ChSerialBatchNo.Text = "Number batches in series"
        Me.ChItemsPointQty.Location = New System.Drawing.Point(390, 123)
        Me.ChItemsPointQty.Name = "ChItemsPointQty"
        Me.ChItemsPointQty.Size = New System.Drawing.Size(350, 22)
        Me.ChItemsPointQty.TabIndex = 5
        Me.ChItemsPointQty.Text = "Ask for the quantity of each item"
        Me.ChAddUnit.Location = New System.Drawing.Point(15, 45)
        Me.ChAddUnit.Name = "ChAddUnit"
        Me.ChAddUnit.Size = New System.Drawing.Size(350, 22)
        Me.ChAddUnit.TabIndex = 6
        Me.ChAddUnit.Text = "Add new items to the warehouses automatically"
        Me.ChEditUnit.Location = New System.Drawing.Point(15, 71)
        Me.ChEditUnit.Name = "ChEditUnit"
        Me.ChEditUnit.Size = New System.Drawing.Size(350, 22)
        Me.ChEditUnit.TabIndex = 7
        Me.ChEditUnit.Text = "Update the warehouses automatically"
        Me.ChAddWare.Location = New System.Drawing.Point(15, 97)
        Me.ChAddWare.Name = "ChAddWare"
        Me.ChAddWare.Size = New System.Drawing.Size(350, 22)
        Me.ChAddWare.TabIndex = 8
        Me.ChAddWare.Text = "Add items to every warehouse"
        Me.ChBarcodStock.Location = New System.Drawing.Point(15, 123)
        Me.ChBarcodStock.Name = "ChBarcodStock"
        Me.ChBarcodStock.Size = New System.Drawing.Size(350, 22)
        Me.ChBarcodStock.TabIndex = 9
        Me.ChBarcodStock.Text = "Use barcodes in stock documents"
        Me.Label7.Location = New System.Drawing.Point(390, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(350, 22)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Printing"
        Me.Label8.Location = New System.Drawing.Point(15, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(350, 22)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Prices"
        Me.ChPrintInvoice.Location = New System.Drawing.Point(390, 200)
        Me.ChPrintInvoice.Name = "ChPrintInvoice"
        Me.ChPrintInvoice.Size = New System.Drawing.Size(350, 22)
        Me.ChPrintInvoice.TabIndex = 12
        Me.ChPrintInvoice.Text = "Print the sales invoice after saving"
        Me.ChKPriceTax.Location = New System.Drawing.Point(15, 200)
        Me.ChKPriceTax.Name = "ChKPriceTax"
        Me.ChKPriceTax.Size = New System.Drawing.Size(350, 22)
        Me.ChKPriceTax.TabIndex = 13
        Me.ChKPriceTax.Text = "Add the tax to item prices"
        Me.ChkPost.Location = New System.Drawing.Point(390, 15)
        Me.ChkPost.Name = "ChkPost"
        Me.ChkPost.Size = New System.Drawing.Size(350, 22)
        Me.ChkPost.TabIndex = 0
        Me.ChkPost.Text = "Post every document automatically"
        Me.DGVPOST.AllowUserToAddRows = False
        Me.DGVPOST.AllowUserToDeleteRows = False
        Me.DGVPOST.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPOST.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MDDCode, Me.MDDValueNo, Me.MDDName, Me.MDDNameEng, Me.PostAuto})
        Me.DGVPOST.Location = New System.Drawing.Point(15, 45)
        Me.DGVPOST.Name = "DGVPOST"
        Me.DGVPOST.RowHeadersWidth = 400
        Me.DGVPOST.Size = New System.Drawing.Size(726, 300)
        Me.DGVPOST.TabIndex = 1
        Me.ChGaidOnly.Location = New System.Drawing.Point(390, 360)
        Me.ChGaidOnly.Name = "ChGaidOnly"
        Me.ChGaidOnly.Size = New System.Drawing.Size(350, 22)
        Me.ChGaidOnly.TabIndex = 2
        Me.ChGaidOnly.Text = "Post to the journal only"
        Me.ChRepetDis.Location = New System.Drawing.Point(15, 360)
        Me.ChRepetDis.Name = "ChRepetDis"
        Me.ChRepetDis.Size = New System.Drawing.Size(350, 22)
        Me.ChRepetDis.TabIndex = 3
        Me.ChRepetDis.Text = "Repeat the description on every journal line"
        Me.ChGaidSerialNo.Location = New System.Drawing.Point(390, 386)
        Me.ChGaidSerialNo.Name = "ChGaidSerialNo"
        Me.ChGaidSerialNo.Size = New System.Drawing.Size(350, 22)
        Me.ChGaidSerialNo.TabIndex = 4
        Me.ChGaidSerialNo.Text = "Number journal entries in series"
        Me.ChkNotesGaid.Location = New System.Drawing.Point(15, 386)
        Me.ChkNotesGaid.Name = "ChkNotesGaid"
        Me.ChkNotesGaid.Size = New System.Drawing.Size(350, 22)
        Me.ChkNotesGaid.TabIndex = 5
        Me.ChkNotesGaid.Text = "Number invoices in series"
        Me.Label48.Location = New System.Drawing.Point(600, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(140, 22)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Payroll month"
        Me.DUDay.Items.Add("30 days")
        Me.DUDay.Items.Add("Days of the calendar month")
        Me.DUDay.Location = New System.Drawing.Point(430, 15)
        Me.DUDay.Name = "DUDay"
        Me.DUDay.ReadOnly = True
        Me.DUDay.Size = New System.Drawing.Size(160, 22)
        Me.DUDay.TabIndex = 1
        Me.Label50.Location = New System.Drawing.Point(225, 18)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(140, 22)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "Overtime"
        Me.CmbOverTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOverTime.Items.AddRange(New Object() {"Not paid", "Paid by the hour", "Paid by the day"})
        Me.CmbOverTime.Location = New System.Drawing.Point(55, 15)
        Me.CmbOverTime.Name = "CmbOverTime"
        Me.CmbOverTime.Size = New System.Drawing.Size(160, 22)
        Me.CmbOverTime.TabIndex = 3
        Me.Label51.Location = New System.Drawing.Point(600, 53)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(140, 22)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "Absence"
        Me.CmbAbsentTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAbsentTime.Items.AddRange(New Object() {"Not deducted", "Deducted by the hour", "Deducted by the day"})
        Me.CmbAbsentTime.Location = New System.Drawing.Point(430, 50)
        Me.CmbAbsentTime.Name = "CmbAbsentTime"
        Me.CmbAbsentTime.Size = New System.Drawing.Size(160, 22)
        Me.CmbAbsentTime.TabIndex = 5
        Me.Label52.Location = New System.Drawing.Point(225, 53)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(140, 22)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "Bonuses"
        Me.CmbSettlemant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSettlemant.Items.AddRange(New Object() {"Not added", "Added to the payroll"})
        Me.CmbSettlemant.Location = New System.Drawing.Point(55, 50)
        Me.CmbSettlemant.Name = "CmbSettlemant"
        Me.CmbSettlemant.Size = New System.Drawing.Size(160, 22)
        Me.CmbSettlemant.TabIndex = 7
        Me.Label56.Location = New System.Drawing.Point(430, 95)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(310, 22)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "First attendance period"
        Me.Label57.Location = New System.Drawing.Point(55, 95)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(310, 22)
        Me.Label57.TabIndex = 9
        Me.Label57.Text = "Second attendance period"
        Me.Label58.Location = New System.Drawing.Point(600, 128)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(140, 22)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "Check-in margin"
        Me.TxtOpOne.Location = New System.Drawing.Point(430, 125)
        Me.TxtOpOne.Name = "TxtOpOne"
        Me.TxtOpOne.Size = New System.Drawing.Size(160, 22)
        Me.TxtOpOne.TabIndex = 11
        Me.Label55.Location = New System.Drawing.Point(225, 128)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(140, 22)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "Check-in margin"
        Me.TxtOpTwo.Location = New System.Drawing.Point(55, 125)
        Me.TxtOpTwo.Name = "TxtOpTwo"
        Me.TxtOpTwo.Size = New System.Drawing.Size(160, 22)
        Me.TxtOpTwo.TabIndex = 13
        Me.Label59.Location = New System.Drawing.Point(600, 163)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(140, 22)
        Me.Label59.TabIndex = 14
        Me.Label59.Text = "Check-out margin"
        Me.TxtCloOne.Location = New System.Drawing.Point(430, 160)
        Me.TxtCloOne.Name = "TxtCloOne"
        Me.TxtCloOne.Size = New System.Drawing.Size(160, 22)
        Me.TxtCloOne.TabIndex = 15
        Me.Label54.Location = New System.Drawing.Point(225, 163)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(140, 22)
        Me.Label54.TabIndex = 16
        Me.Label54.Text = "Check-out margin"
        Me.TxtCloTwo.Location = New System.Drawing.Point(55, 160)
        Me.TxtCloTwo.Name = "TxtCloTwo"
        Me.TxtCloTwo.Size = New System.Drawing.Size(160, 22)
        Me.TxtCloTwo.TabIndex = 17
        Me.Label60.Location = New System.Drawing.Point(430, 193)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(310, 22)
        Me.Label60.TabIndex = 18
        Me.Label60.Text = "Margins are in hours."
        Me.Label49.Location = New System.Drawing.Point(600, 233)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(140, 22)
        Me.Label49.TabIndex = 19
        Me.Label49.Text = "Weekly days off"
        Me.ListBoxLeave.CheckOnClick = True
        Me.ListBoxLeave.FormattingEnabled = True
        Me.ListBoxLeave.Location = New System.Drawing.Point(430, 230)
        Me.ListBoxLeave.Name = "ListBoxLeave"
        Me.ListBoxLeave.Size = New System.Drawing.Size(160, 140)
        Me.ListBoxLeave.TabIndex = 20
        Me.Label61.Location = New System.Drawing.Point(55, 233)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(360, 22)
        Me.Label61.TabIndex = 21
        Me.Label61.Text = "Tick the weekly days off."
        Me.Label62.Location = New System.Drawing.Point(55, 263)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(360, 22)
        Me.Label62.TabIndex = 22
        Me.Label62.Text = "Changes to the days off are saved at once."
        Me.TxtID.Location = New System.Drawing.Point(55, 400)
        Me.TxtID.Name = "TxtID"
        Me.TxtID.Size = New System.Drawing.Size(80, 22)
        Me.TxtID.TabIndex = 23
        Me.TxtID.Visible = False
        Me.BtnSave.Location = New System.Drawing.Point(572, 528)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(95, 30)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        Me.BtnExit.Location = New System.Drawing.Point(672, 528)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(95, 30)
        Me.BtnExit.TabIndex = 2
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.UseVisualStyleBackColor = True
        Me.MDDCode.DataPropertyName = "MDDCode"
        Me.MDDCode.HeaderText = "Code"
        Me.MDDCode.Name = "MDDCode"
        Me.MDDCode.ReadOnly = True
        Me.MDDCode.Visible = False
        Me.MDDValueNo.DataPropertyName = "MDDValueNo"
        Me.MDDValueNo.HeaderText = "Number"
        Me.MDDValueNo.Name = "MDDValueNo"
        Me.MDDValueNo.ReadOnly = True
        Me.MDDValueNo.Visible = False
        Me.MDDName.DataPropertyName = "MDDName"
        Me.MDDName.HeaderText = "Document"
        Me.MDDName.Name = "MDDName"
        Me.MDDName.ReadOnly = True
        Me.MDDName.Visible = False
        Me.MDDNameEng.DataPropertyName = "MDDNameEng"
        Me.MDDNameEng.HeaderText = "Document (English)"
        Me.MDDNameEng.Name = "MDDNameEng"
        Me.MDDNameEng.ReadOnly = True
        Me.MDDNameEng.Visible = False
        Me.PostAuto.DataPropertyName = "PostAuto"
        Me.PostAuto.HeaderText = "Post automatically"
        Me.PostAuto.Name = "PostAuto"
        Me.PostAuto.Width = 200
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Document"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Document (English)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.OpenFileDialog1.FileName = ""
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 566)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmOptionsSystem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.DGVPOST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
