<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPayrollSettingMontly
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPayrollSettingMontly))
        Me.TxtCountNo = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxtPostNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtNotRemain = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CmbDepartment = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.CmbBranchName = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.DTPPay = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnPost = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.Btnprint = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CmbEmpCategory = New System.Windows.Forms.ComboBox
        Me.CmbType = New System.Windows.Forms.ComboBox
        Me.CmbBanck = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TxtCountNo
        '
        resources.ApplyResources(Me.TxtCountNo, "TxtCountNo")
        Me.TxtCountNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCountNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCountNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCountNo.Name = "TxtCountNo"
        Me.TxtCountNo.ReadOnly = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Name = "Label17"
        '
        'TxtPostNo
        '
        resources.ApplyResources(Me.TxtPostNo, "TxtPostNo")
        Me.TxtPostNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPostNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPostNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPostNo.Name = "TxtPostNo"
        Me.TxtPostNo.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'TxtNotRemain
        '
        resources.ApplyResources(Me.TxtNotRemain, "TxtNotRemain")
        Me.TxtNotRemain.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNotRemain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNotRemain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNotRemain.Name = "TxtNotRemain"
        Me.TxtNotRemain.ReadOnly = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'CmbDepartment
        '
        resources.ApplyResources(Me.CmbDepartment, "CmbDepartment")
        Me.CmbDepartment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDepartment.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbDepartment.FormattingEnabled = True
        Me.CmbDepartment.Name = "CmbDepartment"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Name = "Label8"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.LightGray
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Name = "Label19"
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
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.BackColor = System.Drawing.Color.LightGray
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label58.Name = "Label58"
        '
        'DTPPay
        '
        resources.ApplyResources(Me.DTPPay, "DTPPay")
        Me.DTPPay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DTPPay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPPay.Name = "DTPPay"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'BtnPost
        '
        resources.ApplyResources(Me.BtnPost, "BtnPost")
        Me.BtnPost.BackColor = System.Drawing.Color.Transparent
        Me.BtnPost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPost.Image = My.Resources.Resources._15_Tick_icon
        Me.BtnPost.Name = "BtnPost"
        Me.BtnPost.UseVisualStyleBackColor = False
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.BackColor = System.Drawing.Color.Transparent
        Me.BtnDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDelete.Image = My.Resources.Resources.delete_32x32
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.UseVisualStyleBackColor = False
        '
        'Btnprint
        '
        resources.ApplyResources(Me.Btnprint, "Btnprint")
        Me.Btnprint.BackColor = System.Drawing.Color.Transparent
        Me.Btnprint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btnprint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnprint.Image = My.Resources.Resources.print_32x32
        Me.Btnprint.Name = "Btnprint"
        Me.Btnprint.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Name = "Panel4"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Name = "Panel1"
        '
        'CmbEmpCategory
        '
        resources.ApplyResources(Me.CmbEmpCategory, "CmbEmpCategory")
        Me.CmbEmpCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbEmpCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpCategory.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbEmpCategory.FormattingEnabled = True
        Me.CmbEmpCategory.Name = "CmbEmpCategory"
        '
        'CmbType
        '
        resources.ApplyResources(Me.CmbType, "CmbType")
        Me.CmbType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Name = "CmbType"
        '
        'CmbBanck
        '
        resources.ApplyResources(Me.CmbBanck, "CmbBanck")
        Me.CmbBanck.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbBanck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBanck.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CmbBanck.FormattingEnabled = True
        Me.CmbBanck.Name = "CmbBanck"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.LightGray
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Name = "Label15"
        Me.Label15.Tag = ""
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'FrmPayrollSettingMontly
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CmbBanck)
        Me.Controls.Add(Me.CmbType)
        Me.Controls.Add(Me.CmbEmpCategory)
        Me.Controls.Add(Me.DTPPay)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btnprint)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.CmbBranchName)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CmbDepartment)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.BtnPost)
        Me.Controls.Add(Me.TxtNotRemain)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtPostNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtCountNo)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPayrollSettingMontly"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtCountNo As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtPostNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtNotRemain As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnPost As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DTPPay As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents Btnprint As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmbEmpCategory As System.Windows.Forms.ComboBox
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents CmbBanck As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
