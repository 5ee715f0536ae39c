<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSendSMS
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSendSMS))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtWork = New System.Windows.Forms.TextBox
        Me.CmbCustomer = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.RBSendMobile = New System.Windows.Forms.RadioButton
        Me.RbSendCustomer = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtNotes = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblLetter = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblBalance = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.RbsensOwner = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbProvider = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.RbSendCustomerQutafi = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbCustomerQutfi = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RbSendEmployessData = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbEmployeeData = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.RbGroupCustomer = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.CmbGroupCustomer = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.RbGroupEmployee = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.CmbDepEmplyee = New System.Windows.Forms.ComboBox
        Me.BtnLoad = New System.Windows.Forms.Button
        Me.BtnBalance = New System.Windows.Forms.Button
        Me.BtnSend = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Name = "Label27"
        Me.ToolTip1.SetToolTip(Me.Label27, resources.GetString("Label27.ToolTip"))
        '
        'TxtWork
        '
        resources.ApplyResources(Me.TxtWork, "TxtWork")
        Me.TxtWork.BackColor = System.Drawing.Color.White
        Me.TxtWork.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWork.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtWork.Name = "TxtWork"
        Me.ToolTip1.SetToolTip(Me.TxtWork, resources.GetString("TxtWork.ToolTip"))
        '
        'CmbCustomer
        '
        resources.ApplyResources(Me.CmbCustomer, "CmbCustomer")
        Me.CmbCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCustomer.BackColor = System.Drawing.SystemColors.Control
        Me.CmbCustomer.ForeColor = System.Drawing.Color.Navy
        Me.CmbCustomer.FormattingEnabled = True
        Me.CmbCustomer.Name = "CmbCustomer"
        Me.ToolTip1.SetToolTip(Me.CmbCustomer, resources.GetString("CmbCustomer.ToolTip"))
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'RBSendMobile
        '
        resources.ApplyResources(Me.RBSendMobile, "RBSendMobile")
        Me.RBSendMobile.Checked = True
        Me.RBSendMobile.Name = "RBSendMobile"
        Me.RBSendMobile.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RBSendMobile, resources.GetString("RBSendMobile.ToolTip"))
        Me.RBSendMobile.UseVisualStyleBackColor = True
        '
        'RbSendCustomer
        '
        resources.ApplyResources(Me.RbSendCustomer, "RbSendCustomer")
        Me.RbSendCustomer.Name = "RbSendCustomer"
        Me.ToolTip1.SetToolTip(Me.RbSendCustomer, resources.GetString("RbSendCustomer.ToolTip"))
        Me.RbSendCustomer.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.DimGray
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.DimGray
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'TxtNotes
        '
        resources.ApplyResources(Me.TxtNotes, "TxtNotes")
        Me.TxtNotes.BackColor = System.Drawing.Color.White
        Me.TxtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNotes.Name = "TxtNotes"
        Me.ToolTip1.SetToolTip(Me.TxtNotes, resources.GetString("TxtNotes.ToolTip"))
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.TxtNotes)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'LblLetter
        '
        resources.ApplyResources(Me.LblLetter, "LblLetter")
        Me.LblLetter.BackColor = System.Drawing.Color.White
        Me.LblLetter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLetter.ForeColor = System.Drawing.Color.Navy
        Me.LblLetter.Name = "LblLetter"
        Me.ToolTip1.SetToolTip(Me.LblLetter, resources.GetString("LblLetter.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'LblBalance
        '
        resources.ApplyResources(Me.LblBalance, "LblBalance")
        Me.LblBalance.BackColor = System.Drawing.Color.White
        Me.LblBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBalance.ForeColor = System.Drawing.Color.Navy
        Me.LblBalance.Name = "LblBalance"
        Me.ToolTip1.SetToolTip(Me.LblBalance, resources.GetString("LblBalance.ToolTip"))
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.LblLetter)
        Me.GroupBox3.Controls.Add(Me.LblBalance)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, resources.GetString("GroupBox3.ToolTip"))
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'RbsensOwner
        '
        resources.ApplyResources(Me.RbsensOwner, "RbsensOwner")
        Me.RbsensOwner.Name = "RbsensOwner"
        Me.ToolTip1.SetToolTip(Me.RbsensOwner, resources.GetString("RbsensOwner.ToolTip"))
        Me.RbsensOwner.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'CmbProvider
        '
        resources.ApplyResources(Me.CmbProvider, "CmbProvider")
        Me.CmbProvider.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbProvider.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProvider.BackColor = System.Drawing.SystemColors.Control
        Me.CmbProvider.ForeColor = System.Drawing.Color.Navy
        Me.CmbProvider.FormattingEnabled = True
        Me.CmbProvider.Name = "CmbProvider"
        Me.ToolTip1.SetToolTip(Me.CmbProvider, resources.GetString("CmbProvider.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.DimGray
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'RbSendCustomerQutafi
        '
        resources.ApplyResources(Me.RbSendCustomerQutafi, "RbSendCustomerQutafi")
        Me.RbSendCustomerQutafi.Name = "RbSendCustomerQutafi"
        Me.ToolTip1.SetToolTip(Me.RbSendCustomerQutafi, resources.GetString("RbSendCustomerQutafi.ToolTip"))
        Me.RbSendCustomerQutafi.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'CmbCustomerQutfi
        '
        resources.ApplyResources(Me.CmbCustomerQutfi, "CmbCustomerQutfi")
        Me.CmbCustomerQutfi.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbCustomerQutfi.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCustomerQutfi.BackColor = System.Drawing.SystemColors.Control
        Me.CmbCustomerQutfi.ForeColor = System.Drawing.Color.Navy
        Me.CmbCustomerQutfi.FormattingEnabled = True
        Me.CmbCustomerQutfi.Name = "CmbCustomerQutfi"
        Me.ToolTip1.SetToolTip(Me.CmbCustomerQutfi, resources.GetString("CmbCustomerQutfi.ToolTip"))
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'RbSendEmployessData
        '
        resources.ApplyResources(Me.RbSendEmployessData, "RbSendEmployessData")
        Me.RbSendEmployessData.Name = "RbSendEmployessData"
        Me.ToolTip1.SetToolTip(Me.RbSendEmployessData, resources.GetString("RbSendEmployessData.ToolTip"))
        Me.RbSendEmployessData.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'CmbEmployeeData
        '
        resources.ApplyResources(Me.CmbEmployeeData, "CmbEmployeeData")
        Me.CmbEmployeeData.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbEmployeeData.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbEmployeeData.BackColor = System.Drawing.SystemColors.Control
        Me.CmbEmployeeData.ForeColor = System.Drawing.Color.Navy
        Me.CmbEmployeeData.FormattingEnabled = True
        Me.CmbEmployeeData.Name = "CmbEmployeeData"
        Me.ToolTip1.SetToolTip(Me.CmbEmployeeData, resources.GetString("CmbEmployeeData.ToolTip"))
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.DimGray
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.DimGray
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'RbGroupCustomer
        '
        resources.ApplyResources(Me.RbGroupCustomer, "RbGroupCustomer")
        Me.RbGroupCustomer.Name = "RbGroupCustomer"
        Me.ToolTip1.SetToolTip(Me.RbGroupCustomer, resources.GetString("RbGroupCustomer.ToolTip"))
        Me.RbGroupCustomer.UseVisualStyleBackColor = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'CmbGroupCustomer
        '
        resources.ApplyResources(Me.CmbGroupCustomer, "CmbGroupCustomer")
        Me.CmbGroupCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbGroupCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbGroupCustomer.BackColor = System.Drawing.SystemColors.Control
        Me.CmbGroupCustomer.ForeColor = System.Drawing.Color.Navy
        Me.CmbGroupCustomer.FormattingEnabled = True
        Me.CmbGroupCustomer.Name = "CmbGroupCustomer"
        Me.ToolTip1.SetToolTip(Me.CmbGroupCustomer, resources.GetString("CmbGroupCustomer.ToolTip"))
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.DimGray
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'RbGroupEmployee
        '
        resources.ApplyResources(Me.RbGroupEmployee, "RbGroupEmployee")
        Me.RbGroupEmployee.Name = "RbGroupEmployee"
        Me.ToolTip1.SetToolTip(Me.RbGroupEmployee, resources.GetString("RbGroupEmployee.ToolTip"))
        Me.RbGroupEmployee.UseVisualStyleBackColor = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Name = "Label14"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'CmbDepEmplyee
        '
        resources.ApplyResources(Me.CmbDepEmplyee, "CmbDepEmplyee")
        Me.CmbDepEmplyee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDepEmplyee.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDepEmplyee.BackColor = System.Drawing.SystemColors.Control
        Me.CmbDepEmplyee.ForeColor = System.Drawing.Color.Navy
        Me.CmbDepEmplyee.FormattingEnabled = True
        Me.CmbDepEmplyee.Name = "CmbDepEmplyee"
        Me.ToolTip1.SetToolTip(Me.CmbDepEmplyee, resources.GetString("CmbDepEmplyee.ToolTip"))
        '
        'BtnLoad
        '
        resources.ApplyResources(Me.BtnLoad, "BtnLoad")
        Me.BtnLoad.BackColor = System.Drawing.Color.Transparent
        Me.BtnLoad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLoad.ForeColor = System.Drawing.Color.Black
        Me.BtnLoad.Image = My.Resources.Resources.SMS_Message_icon
        Me.BtnLoad.Name = "BtnLoad"
        Me.ToolTip1.SetToolTip(Me.BtnLoad, resources.GetString("BtnLoad.ToolTip"))
        Me.BtnLoad.UseVisualStyleBackColor = False
        '
        'BtnBalance
        '
        resources.ApplyResources(Me.BtnBalance, "BtnBalance")
        Me.BtnBalance.BackColor = System.Drawing.Color.Transparent
        Me.BtnBalance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBalance.ForeColor = System.Drawing.Color.Black
        Me.BtnBalance.Image = My.Resources.Resources.lens_32x32
        Me.BtnBalance.Name = "BtnBalance"
        Me.ToolTip1.SetToolTip(Me.BtnBalance, resources.GetString("BtnBalance.ToolTip"))
        Me.BtnBalance.UseVisualStyleBackColor = False
        '
        'BtnSend
        '
        resources.ApplyResources(Me.BtnSend, "BtnSend")
        Me.BtnSend.BackColor = System.Drawing.Color.Transparent
        Me.BtnSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSend.ForeColor = System.Drawing.Color.Black
        Me.BtnSend.Image = My.Resources.Resources.sms_search_icon
        Me.BtnSend.Name = "BtnSend"
        Me.ToolTip1.SetToolTip(Me.BtnSend, resources.GetString("BtnSend.ToolTip"))
        Me.BtnSend.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = My.Resources.Resources.Exit_32x32
        Me.BtnExit.Name = "BtnExit"
        Me.ToolTip1.SetToolTip(Me.BtnExit, resources.GetString("BtnExit.ToolTip"))
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "EmpName"
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle21.Format = "yyyy-MM-dd"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle21
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Job"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nation"
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "fax"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Email"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Address"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Notes"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "ID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "CountryID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "CityID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'FrmSendSMS
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.RbGroupEmployee)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CmbDepEmplyee)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.RbGroupCustomer)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CmbGroupCustomer)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RbSendEmployessData)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CmbEmployeeData)
        Me.Controls.Add(Me.RbSendCustomerQutafi)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CmbCustomerQutfi)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbProvider)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.BtnBalance)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnSend)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RbsensOwner)
        Me.Controls.Add(Me.RbSendCustomer)
        Me.Controls.Add(Me.RBSendMobile)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CmbCustomer)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.TxtWork)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmSendSMS"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtWork As System.Windows.Forms.TextBox
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents CmbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RBSendMobile As System.Windows.Forms.RadioButton
    Friend WithEvents RbSendCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtNotes As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLetter As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnBalance As System.Windows.Forms.Button
    Friend WithEvents LblBalance As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RbsensOwner As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbProvider As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RbSendCustomerQutafi As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbCustomerQutfi As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RbSendEmployessData As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbEmployeeData As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RbGroupCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbGroupCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RbGroupEmployee As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CmbDepEmplyee As System.Windows.Forms.ComboBox
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
End Class
