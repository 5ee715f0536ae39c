<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStatusLeaveMonths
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStatusLeaveMonths))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGData = New System.Windows.Forms.DataGridView()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranchIDR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Day31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtOrder = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbBranchName = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnDetails = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.CmbJobDepartment = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.DGData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGData
        '
        resources.ApplyResources(Me.DGData, "DGData")
        Me.DGData.AllowUserToAddRows = False
        Me.DGData.AllowUserToResizeColumns = False
        Me.DGData.AllowUserToResizeRows = False
        Me.DGData.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGData.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeCode, Me.BranchIDR, Me.EmployeeNameA, Me.EmployeeNameE, Me.DepID, Me.Day1, Me.Day2, Me.Day3, Me.Day4, Me.Day5, Me.Day6, Me.Day7, Me.Day8, Me.Day9, Me.Day10, Me.Day11, Me.Day12, Me.Day13, Me.Day14, Me.Day15, Me.Day16, Me.Day17, Me.Day18, Me.Day19, Me.Day20, Me.Day21, Me.Day22, Me.Day23, Me.Day24, Me.Day25, Me.Day26, Me.Day27, Me.Day28, Me.Day29, Me.Day30, Me.Day31})
        Me.DGData.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGData.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGData.EnableHeadersVisualStyles = False
        Me.DGData.GridColor = System.Drawing.Color.Gray
        Me.DGData.Name = "DGData"
        Me.DGData.ReadOnly = True
        Me.DGData.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DGData.RowHeadersVisible = False
        Me.DGData.RowTemplate.Height = 30
        Me.DGData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        resources.ApplyResources(Me.EmployeeCode, "EmployeeCode")
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BranchIDR
        '
        Me.BranchIDR.DataPropertyName = "BranchIDR"
        resources.ApplyResources(Me.BranchIDR, "BranchIDR")
        Me.BranchIDR.Name = "BranchIDR"
        Me.BranchIDR.ReadOnly = True
        '
        'EmployeeNameA
        '
        Me.EmployeeNameA.DataPropertyName = "EmployeeNameA"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        Me.EmployeeNameA.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.EmployeeNameA, "EmployeeNameA")
        Me.EmployeeNameA.Name = "EmployeeNameA"
        Me.EmployeeNameA.ReadOnly = True
        Me.EmployeeNameA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EmployeeNameE
        '
        Me.EmployeeNameE.DataPropertyName = "EmployeeNameE"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.EmployeeNameE.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.EmployeeNameE, "EmployeeNameE")
        Me.EmployeeNameE.Name = "EmployeeNameE"
        Me.EmployeeNameE.ReadOnly = True
        '
        'DepID
        '
        Me.DepID.DataPropertyName = "DepID"
        resources.ApplyResources(Me.DepID, "DepID")
        Me.DepID.Name = "DepID"
        Me.DepID.ReadOnly = True
        '
        'Day1
        '
        Me.Day1.DataPropertyName = "Day1"
        resources.ApplyResources(Me.Day1, "Day1")
        Me.Day1.Name = "Day1"
        Me.Day1.ReadOnly = True
        Me.Day1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day2
        '
        Me.Day2.DataPropertyName = "Day2"
        resources.ApplyResources(Me.Day2, "Day2")
        Me.Day2.Name = "Day2"
        Me.Day2.ReadOnly = True
        Me.Day2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day3
        '
        Me.Day3.DataPropertyName = "Day3"
        resources.ApplyResources(Me.Day3, "Day3")
        Me.Day3.Name = "Day3"
        Me.Day3.ReadOnly = True
        Me.Day3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day4
        '
        Me.Day4.DataPropertyName = "Day4"
        resources.ApplyResources(Me.Day4, "Day4")
        Me.Day4.Name = "Day4"
        Me.Day4.ReadOnly = True
        Me.Day4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day5
        '
        Me.Day5.DataPropertyName = "Day5"
        resources.ApplyResources(Me.Day5, "Day5")
        Me.Day5.Name = "Day5"
        Me.Day5.ReadOnly = True
        Me.Day5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day6
        '
        Me.Day6.DataPropertyName = "Day6"
        resources.ApplyResources(Me.Day6, "Day6")
        Me.Day6.Name = "Day6"
        Me.Day6.ReadOnly = True
        Me.Day6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day7
        '
        Me.Day7.DataPropertyName = "Day7"
        resources.ApplyResources(Me.Day7, "Day7")
        Me.Day7.Name = "Day7"
        Me.Day7.ReadOnly = True
        Me.Day7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day8
        '
        Me.Day8.DataPropertyName = "Day8"
        resources.ApplyResources(Me.Day8, "Day8")
        Me.Day8.Name = "Day8"
        Me.Day8.ReadOnly = True
        Me.Day8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Day8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day9
        '
        Me.Day9.DataPropertyName = "Day9"
        resources.ApplyResources(Me.Day9, "Day9")
        Me.Day9.Name = "Day9"
        Me.Day9.ReadOnly = True
        Me.Day9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day10
        '
        Me.Day10.DataPropertyName = "Day10"
        resources.ApplyResources(Me.Day10, "Day10")
        Me.Day10.Name = "Day10"
        Me.Day10.ReadOnly = True
        Me.Day10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day11
        '
        Me.Day11.DataPropertyName = "Day11"
        resources.ApplyResources(Me.Day11, "Day11")
        Me.Day11.Name = "Day11"
        Me.Day11.ReadOnly = True
        Me.Day11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day12
        '
        Me.Day12.DataPropertyName = "Day12"
        resources.ApplyResources(Me.Day12, "Day12")
        Me.Day12.Name = "Day12"
        Me.Day12.ReadOnly = True
        Me.Day12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day13
        '
        Me.Day13.DataPropertyName = "Day13"
        resources.ApplyResources(Me.Day13, "Day13")
        Me.Day13.Name = "Day13"
        Me.Day13.ReadOnly = True
        Me.Day13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day14
        '
        Me.Day14.DataPropertyName = "Day14"
        resources.ApplyResources(Me.Day14, "Day14")
        Me.Day14.Name = "Day14"
        Me.Day14.ReadOnly = True
        Me.Day14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day15
        '
        Me.Day15.DataPropertyName = "Day15"
        resources.ApplyResources(Me.Day15, "Day15")
        Me.Day15.Name = "Day15"
        Me.Day15.ReadOnly = True
        Me.Day15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day16
        '
        Me.Day16.DataPropertyName = "Day16"
        resources.ApplyResources(Me.Day16, "Day16")
        Me.Day16.Name = "Day16"
        Me.Day16.ReadOnly = True
        Me.Day16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day17
        '
        Me.Day17.DataPropertyName = "Day17"
        resources.ApplyResources(Me.Day17, "Day17")
        Me.Day17.Name = "Day17"
        Me.Day17.ReadOnly = True
        Me.Day17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day18
        '
        Me.Day18.DataPropertyName = "Day18"
        resources.ApplyResources(Me.Day18, "Day18")
        Me.Day18.Name = "Day18"
        Me.Day18.ReadOnly = True
        Me.Day18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day19
        '
        Me.Day19.DataPropertyName = "Day19"
        resources.ApplyResources(Me.Day19, "Day19")
        Me.Day19.Name = "Day19"
        Me.Day19.ReadOnly = True
        Me.Day19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day20
        '
        Me.Day20.DataPropertyName = "Day20"
        resources.ApplyResources(Me.Day20, "Day20")
        Me.Day20.Name = "Day20"
        Me.Day20.ReadOnly = True
        Me.Day20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day21
        '
        Me.Day21.DataPropertyName = "Day21"
        resources.ApplyResources(Me.Day21, "Day21")
        Me.Day21.Name = "Day21"
        Me.Day21.ReadOnly = True
        Me.Day21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day22
        '
        Me.Day22.DataPropertyName = "Day22"
        resources.ApplyResources(Me.Day22, "Day22")
        Me.Day22.Name = "Day22"
        Me.Day22.ReadOnly = True
        Me.Day22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day23
        '
        Me.Day23.DataPropertyName = "Day23"
        resources.ApplyResources(Me.Day23, "Day23")
        Me.Day23.Name = "Day23"
        Me.Day23.ReadOnly = True
        Me.Day23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day24
        '
        Me.Day24.DataPropertyName = "Day24"
        resources.ApplyResources(Me.Day24, "Day24")
        Me.Day24.Name = "Day24"
        Me.Day24.ReadOnly = True
        Me.Day24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day25
        '
        Me.Day25.DataPropertyName = "Day25"
        resources.ApplyResources(Me.Day25, "Day25")
        Me.Day25.Name = "Day25"
        Me.Day25.ReadOnly = True
        Me.Day25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day26
        '
        Me.Day26.DataPropertyName = "Day26"
        resources.ApplyResources(Me.Day26, "Day26")
        Me.Day26.Name = "Day26"
        Me.Day26.ReadOnly = True
        Me.Day26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day27
        '
        Me.Day27.DataPropertyName = "Day27"
        resources.ApplyResources(Me.Day27, "Day27")
        Me.Day27.Name = "Day27"
        Me.Day27.ReadOnly = True
        Me.Day27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day28
        '
        Me.Day28.DataPropertyName = "Day28"
        resources.ApplyResources(Me.Day28, "Day28")
        Me.Day28.Name = "Day28"
        Me.Day28.ReadOnly = True
        Me.Day28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day29
        '
        Me.Day29.DataPropertyName = "Day29"
        resources.ApplyResources(Me.Day29, "Day29")
        Me.Day29.Name = "Day29"
        Me.Day29.ReadOnly = True
        Me.Day29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day30
        '
        Me.Day30.DataPropertyName = "Day30"
        resources.ApplyResources(Me.Day30, "Day30")
        Me.Day30.Name = "Day30"
        Me.Day30.ReadOnly = True
        Me.Day30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Day31
        '
        Me.Day31.DataPropertyName = "Day31"
        resources.ApplyResources(Me.Day31, "Day31")
        Me.Day31.Name = "Day31"
        Me.Day31.ReadOnly = True
        Me.Day31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "EmpName"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle7.Format = "yyyy-MM-dd"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Job"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nation"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Nation"
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ArrivalDate"
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "LeveDate"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NameStats"
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Owed"
        DataGridViewCellStyle3.Format = "C2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DtOrder
        '
        resources.ApplyResources(Me.DtOrder, "DtOrder")
        Me.DtOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DtOrder.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtOrder.Name = "DtOrder"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.IndianRed
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        Me.Label10.Tag = " "
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.LimeGreen
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        Me.Label8.Tag = " "
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Orange
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        Me.Label9.Tag = " "
        '
        'CmbBranchName
        '
        resources.ApplyResources(Me.CmbBranchName, "CmbBranchName")
        Me.CmbBranchName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbBranchName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBranchName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBranchName.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbBranchName.FormattingEnabled = True
        Me.CmbBranchName.Name = "CmbBranchName"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.PowderBlue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        Me.Label11.Tag = " "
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
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        Me.Label3.Tag = " "
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        Me.Label5.Tag = " "
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        Me.Label1.Tag = " "
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = " "
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = " "
        '
        'BtnDetails
        '
        resources.ApplyResources(Me.BtnDetails, "BtnDetails")
        Me.BtnDetails.BackColor = System.Drawing.Color.Transparent
        Me.BtnDetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDetails.ForeColor = System.Drawing.Color.Black
        Me.BtnDetails.Image = My.Resources.Resources.lens_32x32
        Me.BtnDetails.Name = "BtnDetails"
        Me.BtnDetails.UseVisualStyleBackColor = False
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
        'CmbJobDepartment
        '
        resources.ApplyResources(Me.CmbJobDepartment, "CmbJobDepartment")
        Me.CmbJobDepartment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbJobDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbJobDepartment.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbJobDepartment.FormattingEnabled = True
        Me.CmbJobDepartment.Name = "CmbJobDepartment"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.BackColor = System.Drawing.Color.LightGray
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label89.Name = "Label89"
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Name = "Panel3"
        '
        'FrmStatusLeaveMonths
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.DGData)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.CmbJobDepartment)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DtOrder)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BtnDetails)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbBranchName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmStatusLeaveMonths"
        CType(Me.DGData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGData As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnDetails As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DtOrder As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbJobDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchIDR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeNameE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Day31 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
