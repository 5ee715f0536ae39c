<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPayrollStatments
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblMonth = New System.Windows.Forms.Label()
        Me.DTPPay = New System.Windows.Forms.DateTimePicker()
        Me.LblBranch = New System.Windows.Forms.Label()
        Me.CmbBranchName = New System.Windows.Forms.ComboBox()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DGData = New System.Windows.Forms.DataGridView()
        CType(Me.DGData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblMonth
        '
        Me.LblMonth.Location = New System.Drawing.Point(8, 12)
        Me.LblMonth.Name = "LblMonth"
        Me.LblMonth.Size = New System.Drawing.Size(60, 22)
        Me.LblMonth.Text = "Month"
        '
        'DTPPay
        '
        Me.DTPPay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPPay.CustomFormat = "yyyy/MM"
        Me.DTPPay.Location = New System.Drawing.Point(70, 10)
        Me.DTPPay.Name = "DTPPay"
        Me.DTPPay.ShowUpDown = True
        Me.DTPPay.Size = New System.Drawing.Size(110, 22)
        Me.DTPPay.TabIndex = 0
        '
        'LblBranch
        '
        Me.LblBranch.Location = New System.Drawing.Point(192, 12)
        Me.LblBranch.Name = "LblBranch"
        Me.LblBranch.Size = New System.Drawing.Size(60, 22)
        Me.LblBranch.Text = "Branch"
        '
        'CmbBranchName
        '
        Me.CmbBranchName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBranchName.Location = New System.Drawing.Point(254, 10)
        Me.CmbBranchName.Name = "CmbBranchName"
        Me.CmbBranchName.Size = New System.Drawing.Size(200, 22)
        Me.CmbBranchName.TabIndex = 1
        '
        'BtnShow
        '
        Me.BtnShow.Location = New System.Drawing.Point(466, 8)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(80, 26)
        Me.BtnShow.TabIndex = 2
        Me.BtnShow.Text = "Show"
        '
        'BtnPrint
        '
        Me.BtnPrint.Location = New System.Drawing.Point(552, 8)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(80, 26)
        Me.BtnPrint.TabIndex = 3
        Me.BtnPrint.Text = "Print"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(638, 8)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(80, 26)
        Me.BtnExit.TabIndex = 4
        Me.BtnExit.Text = "Exit"
        '
        'DGData
        '
        Me.DGData.AllowUserToAddRows = False
        Me.DGData.AllowUserToDeleteRows = False
        Me.DGData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGData.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGData.Location = New System.Drawing.Point(8, 42)
        Me.DGData.Name = "DGData"
        Me.DGData.ReadOnly = True
        Me.DGData.RowHeadersVisible = False
        Me.DGData.Size = New System.Drawing.Size(710, 400)
        Me.DGData.TabIndex = 5
        '
        'FrmPayrollStatments
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 450)
        Me.Controls.Add(Me.DGData)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.CmbBranchName)
        Me.Controls.Add(Me.LblBranch)
        Me.Controls.Add(Me.DTPPay)
        Me.Controls.Add(Me.LblMonth)
        Me.Name = "FrmPayrollStatments"
        Me.Text = "Payroll statements"
        CType(Me.DGData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblMonth As System.Windows.Forms.Label
    Friend WithEvents DTPPay As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblBranch As System.Windows.Forms.Label
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DGData As System.Windows.Forms.DataGridView
End Class
