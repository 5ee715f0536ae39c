<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSMS_Email_Task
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSMS_Email_Task))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSender = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DUCalendar = New System.Windows.Forms.DomainUpDown()
        Me.CmbType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TypeSMSAuto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UpdateSMSAuto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AddSMSAuto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MDDNameEng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MDDName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MDDCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MDDValueNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGVPOST = New System.Windows.Forms.DataGridView()
        CType(Me.DGVPOST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtPassword
        '
        resources.ApplyResources(Me.TxtPassword, "TxtPassword")
        Me.TxtPassword.BackColor = System.Drawing.Color.White
        Me.TxtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPassword.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPassword.Name = "TxtPassword"
        '
        'TxtUserName
        '
        resources.ApplyResources(Me.TxtUserName, "TxtUserName")
        Me.TxtUserName.BackColor = System.Drawing.Color.White
        Me.TxtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtUserName.Name = "TxtUserName"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'TxtSender
        '
        resources.ApplyResources(Me.TxtSender, "TxtSender")
        Me.TxtSender.BackColor = System.Drawing.Color.White
        Me.TxtSender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSender.ForeColor = System.Drawing.Color.Black
        Me.TxtSender.Name = "TxtSender"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Name = "Panel2"
        '
        'BtnOk
        '
        resources.ApplyResources(Me.BtnOk, "BtnOk")
        Me.BtnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnOk.ForeColor = System.Drawing.Color.Navy
        Me.BtnOk.Image = My.Resources.Resources.save_32x32
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Name = "Label4"
        '
        'DUCalendar
        '
        resources.ApplyResources(Me.DUCalendar, "DUCalendar")
        Me.DUCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.DUCalendar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DUCalendar.Items.Add(resources.GetString("DUCalendar.Items"))
        Me.DUCalendar.Items.Add(resources.GetString("DUCalendar.Items1"))
        Me.DUCalendar.Items.Add(resources.GetString("DUCalendar.Items2"))
        Me.DUCalendar.Items.Add(resources.GetString("DUCalendar.Items3"))
        Me.DUCalendar.Name = "DUCalendar"
        Me.DUCalendar.ReadOnly = True
        '
        'CmbType
        '
        Me.CmbType.DataPropertyName = "CmbType"
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        Me.CmbType.DefaultCellStyle = DataGridViewCellStyle1
        Me.CmbType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.CmbType, "CmbType")
        Me.CmbType.Name = "CmbType"
        '
        'TypeSMSAuto
        '
        Me.TypeSMSAuto.DataPropertyName = "TypeSMSAuto"
        resources.ApplyResources(Me.TypeSMSAuto, "TypeSMSAuto")
        Me.TypeSMSAuto.Name = "TypeSMSAuto"
        '
        'UpdateSMSAuto
        '
        Me.UpdateSMSAuto.DataPropertyName = "UpdateSMSAuto"
        resources.ApplyResources(Me.UpdateSMSAuto, "UpdateSMSAuto")
        Me.UpdateSMSAuto.Name = "UpdateSMSAuto"
        '
        'AddSMSAuto
        '
        Me.AddSMSAuto.DataPropertyName = "AddSMSAuto"
        resources.ApplyResources(Me.AddSMSAuto, "AddSMSAuto")
        Me.AddSMSAuto.Name = "AddSMSAuto"
        Me.AddSMSAuto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'MDDNameEng
        '
        Me.MDDNameEng.DataPropertyName = "MDDNameEng"
        resources.ApplyResources(Me.MDDNameEng, "MDDNameEng")
        Me.MDDNameEng.Name = "MDDNameEng"
        Me.MDDNameEng.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MDDName
        '
        Me.MDDName.DataPropertyName = "MDDName"
        resources.ApplyResources(Me.MDDName, "MDDName")
        Me.MDDName.Name = "MDDName"
        Me.MDDName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MDDCode
        '
        Me.MDDCode.DataPropertyName = "MDDCode"
        resources.ApplyResources(Me.MDDCode, "MDDCode")
        Me.MDDCode.Name = "MDDCode"
        '
        'MDDValueNo
        '
        Me.MDDValueNo.DataPropertyName = "MDDValueNo"
        resources.ApplyResources(Me.MDDValueNo, "MDDValueNo")
        Me.MDDValueNo.Name = "MDDValueNo"
        Me.MDDValueNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DGVPOST
        '
        resources.ApplyResources(Me.DGVPOST, "DGVPOST")
        Me.DGVPOST.AllowUserToAddRows = False
        Me.DGVPOST.AllowUserToDeleteRows = False
        Me.DGVPOST.AllowUserToResizeColumns = False
        Me.DGVPOST.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        Me.DGVPOST.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVPOST.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGVPOST.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGVPOST.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPOST.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVPOST.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVPOST.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MDDValueNo, Me.MDDCode, Me.MDDName, Me.MDDNameEng, Me.AddSMSAuto, Me.UpdateSMSAuto, Me.TypeSMSAuto, Me.CmbType})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPOST.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGVPOST.EnableHeadersVisualStyles = False
        Me.DGVPOST.GridColor = System.Drawing.Color.Gray
        Me.DGVPOST.Name = "DGVPOST"
        Me.DGVPOST.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPOST.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVPOST.RowTemplate.Height = 27
        '
        'FrmSMS_Email_Task
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.DGVPOST)
        Me.Controls.Add(Me.DUCalendar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.TxtSender)
        Me.Controls.Add(Me.TxtUserName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSMS_Email_Task"
        CType(Me.DGVPOST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtSender As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DUCalendar As System.Windows.Forms.DomainUpDown
    Friend WithEvents CmbType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TypeSMSAuto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateSMSAuto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AddSMSAuto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MDDNameEng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MDDName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MDDCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MDDValueNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVPOST As System.Windows.Forms.DataGridView
End Class
