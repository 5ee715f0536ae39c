<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserBranches
    Inherits TextPickerControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserBranches))
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.TxtSearchItem = New System.Windows.Forms.TextBox()
        Me.TxtValue = New System.Windows.Forms.TextBox()
        Me.CKBBranches = New System.Windows.Forms.CheckedListBox()
        Me.BtnSelectAll = New System.Windows.Forms.Button()
        Me.BtnUnSelect = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnShow
        '
        Me.BtnShow.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.BtnShow, "BtnShow")
        Me.BtnShow.Image = Global.Classes.My.Resources.Resources.prev_over___Copy
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.UseVisualStyleBackColor = False
        '
        'TxtSearchItem
        '
        resources.ApplyResources(Me.TxtSearchItem, "TxtSearchItem")
        Me.TxtSearchItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtSearchItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSearchItem.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TxtSearchItem.Name = "TxtSearchItem"
        Me.TxtSearchItem.ReadOnly = True
        '
        'TxtValue
        '
        Me.TxtValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtValue, "TxtValue")
        Me.TxtValue.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TxtValue.Name = "TxtValue"
        '
        'CKBBranches
        '
        resources.ApplyResources(Me.CKBBranches, "CKBBranches")
        Me.CKBBranches.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CKBBranches.FormattingEnabled = True
        Me.CKBBranches.Name = "CKBBranches"
        '
        'BtnSelectAll
        '
        resources.ApplyResources(Me.BtnSelectAll, "BtnSelectAll")
        Me.BtnSelectAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSelectAll.Name = "BtnSelectAll"
        Me.BtnSelectAll.UseVisualStyleBackColor = False
        '
        'BtnUnSelect
        '
        Me.BtnUnSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.BtnUnSelect, "BtnUnSelect")
        Me.BtnUnSelect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnUnSelect.Name = "BtnUnSelect"
        Me.BtnUnSelect.UseVisualStyleBackColor = False
        '
        'UserBranches
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.BtnSelectAll)
        Me.Controls.Add(Me.BtnUnSelect)
        Me.Controls.Add(Me.CKBBranches)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.TxtSearchItem)
        Me.Controls.Add(Me.TxtValue)
        Me.Name = "UserBranches"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents TxtSearchItem As System.Windows.Forms.TextBox
    Friend WithEvents TxtValue As System.Windows.Forms.TextBox
    Friend WithEvents CKBBranches As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtnSelectAll As System.Windows.Forms.Button
    Friend WithEvents BtnUnSelect As System.Windows.Forms.Button
End Class
