<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmployee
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
        Me.DGData = New System.Windows.Forms.DataGridView()
        Me.FieldName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PicEmp = New System.Windows.Forms.PictureBox()
        CType(Me.DGData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGData
        '
        Me.DGData.AllowUserToAddRows = False
        Me.DGData.AllowUserToDeleteRows = False
        Me.DGData.AllowUserToResizeRows = False
        Me.DGData.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FieldName, Me.FieldValue})
        Me.DGData.Location = New System.Drawing.Point(6, 6)
        Me.DGData.Name = "DGData"
        Me.DGData.ReadOnly = True
        Me.DGData.RowHeadersVisible = False
        Me.DGData.Size = New System.Drawing.Size(420, 420)
        Me.DGData.TabIndex = 0
        '
        'FieldName
        '
        Me.FieldName.HeaderText = "Field"
        Me.FieldName.Name = "FieldName"
        Me.FieldName.ReadOnly = True
        Me.FieldName.Width = 150
        '
        'FieldValue
        '
        Me.FieldValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FieldValue.HeaderText = "Value"
        Me.FieldValue.Name = "FieldValue"
        Me.FieldValue.ReadOnly = True
        '
        'PicEmp
        '
        Me.PicEmp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicEmp.Location = New System.Drawing.Point(432, 6)
        Me.PicEmp.Name = "PicEmp"
        Me.PicEmp.Size = New System.Drawing.Size(140, 160)
        Me.PicEmp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEmp.TabIndex = 1
        Me.PicEmp.TabStop = False
        '
        'FrmEmployee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 432)
        Me.Controls.Add(Me.PicEmp)
        Me.Controls.Add(Me.DGData)
        Me.MaximizeBox = False
        Me.Name = "FrmEmployee"
        Me.Text = "Employee"
        CType(Me.DGData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGData As System.Windows.Forms.DataGridView
    Friend WithEvents FieldName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FieldValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PicEmp As System.Windows.Forms.PictureBox
End Class
