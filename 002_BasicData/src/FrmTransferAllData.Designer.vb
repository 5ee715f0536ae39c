<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTransferAllData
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTransferAllData))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.D1 = New System.Windows.Forms.DataGridView()
        Me.TypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddRow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EditRow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeleteRow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D2 = New System.Windows.Forms.DataGridView()
        Me.TypeName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddRow1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EditRow1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeleteRow1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.D4 = New System.Windows.Forms.DataGridView()
        Me.DateSynC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceDis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranchIDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.D3 = New System.Windows.Forms.DataGridView()
        Me.DateSyn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeSyn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComputerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranchIDR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.D5 = New System.Windows.Forms.DataGridView()
        Me.InvoiceID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateGr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.CmbDocmnetType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTTo = New Classes.NullableDateTimePicker1()
        Me.TxtToNo = New System.Windows.Forms.TextBox()
        Me.TxtFromNo = New System.Windows.Forms.TextBox()
        Me.DTFrom = New Classes.NullableDateTimePicker1()
        Me.D6 = New System.Windows.Forms.DataGridView()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnFind = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.InvoiceIDNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateGrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDocNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountNo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountNo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.N1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.N2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrmValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.D4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.D3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.D5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.D6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D1
        '
        resources.ApplyResources(Me.D1, "D1")
        Me.D1.AllowUserToAddRows = False
        Me.D1.AllowUserToDeleteRows = False
        Me.D1.AllowUserToResizeColumns = False
        Me.D1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LemonChiffon
        Me.D1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.D1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.D1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.D1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.D1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TypeName, Me.AddRow, Me.EditRow, Me.DeleteRow})
        Me.D1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D1.DefaultCellStyle = DataGridViewCellStyle3
        Me.D1.EnableHeadersVisualStyles = False
        Me.D1.GridColor = System.Drawing.Color.Gray
        Me.D1.Name = "D1"
        Me.D1.ReadOnly = True
        Me.D1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D1.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.D1.RowTemplate.Height = 28
        Me.D1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TypeName
        '
        Me.TypeName.DataPropertyName = "TypeName"
        resources.ApplyResources(Me.TypeName, "TypeName")
        Me.TypeName.Name = "TypeName"
        Me.TypeName.ReadOnly = True
        Me.TypeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AddRow
        '
        Me.AddRow.DataPropertyName = "AddRow"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddRow.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.AddRow, "AddRow")
        Me.AddRow.Name = "AddRow"
        Me.AddRow.ReadOnly = True
        Me.AddRow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EditRow
        '
        Me.EditRow.DataPropertyName = "EditRow"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Green
        Me.EditRow.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.EditRow, "EditRow")
        Me.EditRow.Name = "EditRow"
        Me.EditRow.ReadOnly = True
        Me.EditRow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DeleteRow
        '
        Me.DeleteRow.DataPropertyName = "DeleteRow"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
        Me.DeleteRow.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DeleteRow, "DeleteRow")
        Me.DeleteRow.Name = "DeleteRow"
        Me.DeleteRow.ReadOnly = True
        Me.DeleteRow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'D2
        '
        resources.ApplyResources(Me.D2, "D2")
        Me.D2.AllowUserToAddRows = False
        Me.D2.AllowUserToDeleteRows = False
        Me.D2.AllowUserToResizeColumns = False
        Me.D2.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LemonChiffon
        Me.D2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.D2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.D2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.D2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.D2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TypeName1, Me.AddRow1, Me.EditRow1, Me.DeleteRow1})
        Me.D2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D2.DefaultCellStyle = DataGridViewCellStyle10
        Me.D2.EnableHeadersVisualStyles = False
        Me.D2.GridColor = System.Drawing.Color.Gray
        Me.D2.Name = "D2"
        Me.D2.ReadOnly = True
        Me.D2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D2.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.D2.RowTemplate.Height = 28
        Me.D2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TypeName1
        '
        Me.TypeName1.DataPropertyName = "TypeName1"
        resources.ApplyResources(Me.TypeName1, "TypeName1")
        Me.TypeName1.Name = "TypeName1"
        Me.TypeName1.ReadOnly = True
        Me.TypeName1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AddRow1
        '
        Me.AddRow1.DataPropertyName = "AddRow1"
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddRow1.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.AddRow1, "AddRow1")
        Me.AddRow1.Name = "AddRow1"
        Me.AddRow1.ReadOnly = True
        Me.AddRow1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EditRow1
        '
        Me.EditRow1.DataPropertyName = "EditRow1"
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Green
        Me.EditRow1.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.EditRow1, "EditRow1")
        Me.EditRow1.Name = "EditRow1"
        Me.EditRow1.ReadOnly = True
        Me.EditRow1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DeleteRow1
        '
        Me.DeleteRow1.DataPropertyName = "DeleteRow1"
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Navy
        Me.DeleteRow1.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.DeleteRow1, "DeleteRow1")
        Me.DeleteRow1.Name = "DeleteRow1"
        Me.DeleteRow1.ReadOnly = True
        Me.DeleteRow1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.ImageList = Me.ImageList2
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.D1)
        Me.TabPage1.Name = "TabPage1"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.D2)
        Me.TabPage2.Name = "TabPage2"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.D4)
        Me.TabPage3.Name = "TabPage3"
        '
        'D4
        '
        resources.ApplyResources(Me.D4, "D4")
        Me.D4.AllowUserToAddRows = False
        Me.D4.AllowUserToDeleteRows = False
        Me.D4.AllowUserToResizeColumns = False
        Me.D4.AllowUserToResizeRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LemonChiffon
        Me.D4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.D4.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.D4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.D4.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.D4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateSynC, Me.InvoiceNo, Me.InvoiceDis, Me.BranchIDT})
        Me.D4.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D4.DefaultCellStyle = DataGridViewCellStyle17
        Me.D4.EnableHeadersVisualStyles = False
        Me.D4.GridColor = System.Drawing.Color.Gray
        Me.D4.Name = "D4"
        Me.D4.ReadOnly = True
        Me.D4.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D4.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.D4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DateSynC
        '
        Me.DateSynC.DataPropertyName = "DateSynC"
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateSynC.DefaultCellStyle = DataGridViewCellStyle19
        resources.ApplyResources(Me.DateSynC, "DateSynC")
        Me.DateSynC.Name = "DateSynC"
        Me.DateSynC.ReadOnly = True
        Me.DateSynC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InvoiceNo
        '
        Me.InvoiceNo.DataPropertyName = "InvoiceNo"
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InvoiceNo.DefaultCellStyle = DataGridViewCellStyle20
        resources.ApplyResources(Me.InvoiceNo, "InvoiceNo")
        Me.InvoiceNo.Name = "InvoiceNo"
        Me.InvoiceNo.ReadOnly = True
        Me.InvoiceNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InvoiceDis
        '
        Me.InvoiceDis.DataPropertyName = "InvoiceDis"
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Green
        Me.InvoiceDis.DefaultCellStyle = DataGridViewCellStyle21
        resources.ApplyResources(Me.InvoiceDis, "InvoiceDis")
        Me.InvoiceDis.Name = "InvoiceDis"
        Me.InvoiceDis.ReadOnly = True
        Me.InvoiceDis.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BranchIDT
        '
        Me.BranchIDT.DataPropertyName = "BranchIDT"
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Navy
        Me.BranchIDT.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.BranchIDT, "BranchIDT")
        Me.BranchIDT.Name = "BranchIDT"
        Me.BranchIDT.ReadOnly = True
        Me.BranchIDT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.D3)
        Me.TabPage4.Name = "TabPage4"
        '
        'D3
        '
        resources.ApplyResources(Me.D3, "D3")
        Me.D3.AllowUserToAddRows = False
        Me.D3.AllowUserToDeleteRows = False
        Me.D3.AllowUserToResizeColumns = False
        Me.D3.AllowUserToResizeRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.LemonChiffon
        Me.D3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.D3.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.D3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.D3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.D3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateSyn, Me.TimeSyn, Me.ComputerName, Me.BranchIDR})
        Me.D3.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D3.DefaultCellStyle = DataGridViewCellStyle25
        Me.D3.EnableHeadersVisualStyles = False
        Me.D3.GridColor = System.Drawing.Color.Gray
        Me.D3.Name = "D3"
        Me.D3.ReadOnly = True
        Me.D3.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D3.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.D3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DateSyn
        '
        Me.DateSyn.DataPropertyName = "DateSyn"
        resources.ApplyResources(Me.DateSyn, "DateSyn")
        Me.DateSyn.Name = "DateSyn"
        Me.DateSyn.ReadOnly = True
        Me.DateSyn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TimeSyn
        '
        Me.TimeSyn.DataPropertyName = "TimeSyn"
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TimeSyn.DefaultCellStyle = DataGridViewCellStyle27
        resources.ApplyResources(Me.TimeSyn, "TimeSyn")
        Me.TimeSyn.Name = "TimeSyn"
        Me.TimeSyn.ReadOnly = True
        Me.TimeSyn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ComputerName
        '
        Me.ComputerName.DataPropertyName = "ComputerName"
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Green
        Me.ComputerName.DefaultCellStyle = DataGridViewCellStyle28
        resources.ApplyResources(Me.ComputerName, "ComputerName")
        Me.ComputerName.Name = "ComputerName"
        Me.ComputerName.ReadOnly = True
        Me.ComputerName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BranchIDR
        '
        Me.BranchIDR.DataPropertyName = "BranchIDR"
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Navy
        Me.BranchIDR.DefaultCellStyle = DataGridViewCellStyle29
        resources.ApplyResources(Me.BranchIDR, "BranchIDR")
        Me.BranchIDR.Name = "BranchIDR"
        Me.BranchIDR.ReadOnly = True
        Me.BranchIDR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.D5)
        Me.TabPage5.Name = "TabPage5"
        '
        'D5
        '
        resources.ApplyResources(Me.D5, "D5")
        Me.D5.AllowUserToAddRows = False
        Me.D5.AllowUserToDeleteRows = False
        Me.D5.AllowUserToResizeColumns = False
        Me.D5.AllowUserToResizeRows = False
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.LemonChiffon
        Me.D5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle30
        Me.D5.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.D5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.D5.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.D5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceID, Me.DateGr, Me.NameDoc, Me.CountNo})
        Me.D5.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D5.DefaultCellStyle = DataGridViewCellStyle32
        Me.D5.EnableHeadersVisualStyles = False
        Me.D5.GridColor = System.Drawing.Color.Gray
        Me.D5.Name = "D5"
        Me.D5.ReadOnly = True
        Me.D5.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D5.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.D5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'InvoiceID
        '
        Me.InvoiceID.DataPropertyName = "InvoiceID"
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InvoiceID.DefaultCellStyle = DataGridViewCellStyle34
        resources.ApplyResources(Me.InvoiceID, "InvoiceID")
        Me.InvoiceID.Name = "InvoiceID"
        Me.InvoiceID.ReadOnly = True
        Me.InvoiceID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DateGr
        '
        Me.DateGr.DataPropertyName = "DateGr"
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateGr.DefaultCellStyle = DataGridViewCellStyle35
        resources.ApplyResources(Me.DateGr, "DateGr")
        Me.DateGr.Name = "DateGr"
        Me.DateGr.ReadOnly = True
        Me.DateGr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'NameDoc
        '
        Me.NameDoc.DataPropertyName = "NameDoc"
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.Green
        Me.NameDoc.DefaultCellStyle = DataGridViewCellStyle36
        resources.ApplyResources(Me.NameDoc, "NameDoc")
        Me.NameDoc.Name = "NameDoc"
        Me.NameDoc.ReadOnly = True
        Me.NameDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CountNo
        '
        Me.CountNo.DataPropertyName = "CountNo"
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Navy
        Me.CountNo.DefaultCellStyle = DataGridViewCellStyle37
        resources.ApplyResources(Me.CountNo, "CountNo")
        Me.CountNo.Name = "CountNo"
        Me.CountNo.ReadOnly = True
        Me.CountNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.CmbDocmnetType)
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.Label4)
        Me.TabPage6.Controls.Add(Me.Label2)
        Me.TabPage6.Controls.Add(Me.Label3)
        Me.TabPage6.Controls.Add(Me.Label1)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.DTTo)
        Me.TabPage6.Controls.Add(Me.TxtToNo)
        Me.TabPage6.Controls.Add(Me.TxtFromNo)
        Me.TabPage6.Controls.Add(Me.DTFrom)
        Me.TabPage6.Controls.Add(Me.D6)
        Me.TabPage6.Name = "TabPage6"
        '
        'CmbDocmnetType
        '
        resources.ApplyResources(Me.CmbDocmnetType, "CmbDocmnetType")
        Me.CmbDocmnetType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbDocmnetType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDocmnetType.DropDownWidth = 149
        Me.CmbDocmnetType.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbDocmnetType.FormattingEnabled = True
        Me.CmbDocmnetType.Name = "CmbDocmnetType"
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
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = ""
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
        'DTTo
        '
        resources.ApplyResources(Me.DTTo, "DTTo")
        Me.DTTo.BackColor = System.Drawing.Color.Transparent
        Me.DTTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTTo.Name = "DTTo"
        Me.DTTo.Value = Nothing
        '
        'TxtToNo
        '
        resources.ApplyResources(Me.TxtToNo, "TxtToNo")
        Me.TxtToNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtToNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtToNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TxtToNo.Name = "TxtToNo"
        '
        'TxtFromNo
        '
        resources.ApplyResources(Me.TxtFromNo, "TxtFromNo")
        Me.TxtFromNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtFromNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFromNo.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TxtFromNo.Name = "TxtFromNo"
        '
        'DTFrom
        '
        resources.ApplyResources(Me.DTFrom, "DTFrom")
        Me.DTFrom.BackColor = System.Drawing.Color.Transparent
        Me.DTFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DTFrom.Name = "DTFrom"
        Me.DTFrom.Value = Nothing
        '
        'D6
        '
        resources.ApplyResources(Me.D6, "D6")
        Me.D6.AllowUserToAddRows = False
        Me.D6.AllowUserToDeleteRows = False
        Me.D6.AllowUserToResizeColumns = False
        Me.D6.AllowUserToResizeRows = False
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.LemonChiffon
        Me.D6.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle38
        Me.D6.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.D6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.D6.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.D6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.D6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceIDNo, Me.DateGrNo, Me.NameDocNo, Me.CountNo1, Me.CountNo2, Me.N1, Me.N2, Me.FrmValue})
        Me.D6.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D6.DefaultCellStyle = DataGridViewCellStyle40
        Me.D6.EnableHeadersVisualStyles = False
        Me.D6.GridColor = System.Drawing.Color.Gray
        Me.D6.Name = "D6"
        Me.D6.ReadOnly = True
        Me.D6.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D6.RowHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.D6.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Glyphish-Glyphish-57-download.ico")
        Me.ImageList2.Images.SetKeyName(1, "Glyphish-Glyphish-167-upload-photo.ico")
        Me.ImageList2.Images.SetKeyName(2, "Glyphish-Glyphish-05-shuffle.ico")
        Me.ImageList2.Images.SetKeyName(3, "Glyphish-Glyphish-02-redo.ico")
        Me.ImageList2.Images.SetKeyName(4, "Glyphish-Glyphish-104-index-cards.ico")
        Me.ImageList2.Images.SetKeyName(5, "Glyphish-Glyphish-138-scales.ico")
        '
        'BtnFind
        '
        resources.ApplyResources(Me.BtnFind, "BtnFind")
        Me.BtnFind.BackColor = System.Drawing.Color.Transparent
        Me.BtnFind.ForeColor = System.Drawing.Color.Black
        Me.BtnFind.Image = My.Resources.Resources.lens_32x32
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Image = My.Resources.Resources.refresh_icon
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'InvoiceIDNo
        '
        Me.InvoiceIDNo.DataPropertyName = "InvoiceIDNo"
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InvoiceIDNo.DefaultCellStyle = DataGridViewCellStyle42
        resources.ApplyResources(Me.InvoiceIDNo, "InvoiceIDNo")
        Me.InvoiceIDNo.Name = "InvoiceIDNo"
        Me.InvoiceIDNo.ReadOnly = True
        '
        'DateGrNo
        '
        Me.DateGrNo.DataPropertyName = "DateGrNo"
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateGrNo.DefaultCellStyle = DataGridViewCellStyle43
        resources.ApplyResources(Me.DateGrNo, "DateGrNo")
        Me.DateGrNo.Name = "DateGrNo"
        Me.DateGrNo.ReadOnly = True
        '
        'NameDocNo
        '
        Me.NameDocNo.DataPropertyName = "NameDocNo"
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Green
        Me.NameDocNo.DefaultCellStyle = DataGridViewCellStyle44
        resources.ApplyResources(Me.NameDocNo, "NameDocNo")
        Me.NameDocNo.Name = "NameDocNo"
        Me.NameDocNo.ReadOnly = True
        '
        'CountNo1
        '
        Me.CountNo1.DataPropertyName = "CountNo1"
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.Navy
        Me.CountNo1.DefaultCellStyle = DataGridViewCellStyle45
        resources.ApplyResources(Me.CountNo1, "CountNo1")
        Me.CountNo1.Name = "CountNo1"
        Me.CountNo1.ReadOnly = True
        '
        'CountNo2
        '
        Me.CountNo2.DataPropertyName = "CountNo2"
        resources.ApplyResources(Me.CountNo2, "CountNo2")
        Me.CountNo2.Name = "CountNo2"
        Me.CountNo2.ReadOnly = True
        '
        'N1
        '
        Me.N1.DataPropertyName = "N1"
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.N1.DefaultCellStyle = DataGridViewCellStyle46
        resources.ApplyResources(Me.N1, "N1")
        Me.N1.Name = "N1"
        Me.N1.ReadOnly = True
        '
        'N2
        '
        Me.N2.DataPropertyName = "N2"
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.N2.DefaultCellStyle = DataGridViewCellStyle47
        resources.ApplyResources(Me.N2, "N2")
        Me.N2.Name = "N2"
        Me.N2.ReadOnly = True
        '
        'FrmValue
        '
        Me.FrmValue.DataPropertyName = "FrmValue"
        resources.ApplyResources(Me.FrmValue, "FrmValue")
        Me.FrmValue.Name = "FrmValue"
        Me.FrmValue.ReadOnly = True
        '
        'FrmTransferAllData
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.BtnFind)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmTransferAllData"
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.D4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.D3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.D5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.D6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents D1 As System.Windows.Forms.DataGridView
    Friend WithEvents D2 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents D3 As System.Windows.Forms.DataGridView
    Friend WithEvents D4 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents D5 As System.Windows.Forms.DataGridView
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents D6 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnFind As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents TypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddRow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditRow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeleteRow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddRow1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditRow1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeleteRow1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateSynC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceDis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchIDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateSyn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeSyn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComputerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchIDR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateGr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DTFrom As Classes.NullableDateTimePicker1
    Friend WithEvents TxtFromNo As System.Windows.Forms.TextBox
    Friend WithEvents DTTo As Classes.NullableDateTimePicker1
    Friend WithEvents TxtToNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbDocmnetType As System.Windows.Forms.ComboBox
    Friend WithEvents InvoiceIDNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateGrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountNo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountNo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FrmValue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
