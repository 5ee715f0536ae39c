<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSynchronization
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSynchronization))
        Me.RbExitRep = New System.Windows.Forms.RadioButton()
        Me.RBManual = New System.Windows.Forms.RadioButton()
        Me.TxtServerName = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnAddDataBase = New System.Windows.Forms.Button()
        Me.txtwebpasswordurl = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPublication = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtwebuserurl = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtID = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RbNotSy = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnDeleteSynchronization = New System.Windows.Forms.Button()
        Me.BtnSynchronization = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ChGaid = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'RbExitRep
        '
        resources.ApplyResources(Me.RbExitRep, "RbExitRep")
        Me.RbExitRep.ForeColor = System.Drawing.Color.Black
        Me.RbExitRep.Name = "RbExitRep"
        Me.RbExitRep.UseVisualStyleBackColor = True
        '
        'RBManual
        '
        resources.ApplyResources(Me.RBManual, "RBManual")
        Me.RBManual.ForeColor = System.Drawing.Color.Black
        Me.RBManual.Name = "RBManual"
        Me.RBManual.UseVisualStyleBackColor = True
        '
        'TxtServerName
        '
        resources.ApplyResources(Me.TxtServerName, "TxtServerName")
        Me.TxtServerName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtServerName.ForeColor = System.Drawing.Color.Maroon
        Me.TxtServerName.Name = "TxtServerName"
        Me.TxtServerName.Tag = ""
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.BtnAddDataBase)
        Me.GroupBox1.Controls.Add(Me.txtwebpasswordurl)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtPublication)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtwebuserurl)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtServerName)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'BtnAddDataBase
        '
        resources.ApplyResources(Me.BtnAddDataBase, "BtnAddDataBase")
        Me.BtnAddDataBase.BackColor = System.Drawing.Color.Cornsilk
        Me.BtnAddDataBase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddDataBase.ForeColor = System.Drawing.Color.Navy
        Me.BtnAddDataBase.Image = My.Resources.Resources.add_32x32
        Me.BtnAddDataBase.Name = "BtnAddDataBase"
        Me.BtnAddDataBase.UseVisualStyleBackColor = False
        '
        'txtwebpasswordurl
        '
        resources.ApplyResources(Me.txtwebpasswordurl, "txtwebpasswordurl")
        Me.txtwebpasswordurl.BackColor = System.Drawing.Color.White
        Me.txtwebpasswordurl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtwebpasswordurl.ForeColor = System.Drawing.Color.Maroon
        Me.txtwebpasswordurl.Name = "txtwebpasswordurl"
        Me.txtwebpasswordurl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtwebpasswordurl.Tag = ""
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'TxtPublication
        '
        resources.ApplyResources(Me.TxtPublication, "TxtPublication")
        Me.TxtPublication.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPublication.ForeColor = System.Drawing.Color.Maroon
        Me.TxtPublication.Name = "TxtPublication"
        Me.TxtPublication.Tag = ""
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'txtwebuserurl
        '
        resources.ApplyResources(Me.txtwebuserurl, "txtwebuserurl")
        Me.txtwebuserurl.BackColor = System.Drawing.Color.White
        Me.txtwebuserurl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtwebuserurl.ForeColor = System.Drawing.Color.Maroon
        Me.txtwebuserurl.Name = "txtwebuserurl"
        Me.txtwebuserurl.Tag = ""
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'TxtID
        '
        resources.ApplyResources(Me.TxtID, "TxtID")
        Me.TxtID.Name = "TxtID"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.RbNotSy)
        Me.GroupBox2.Controls.Add(Me.RBManual)
        Me.GroupBox2.Controls.Add(Me.RbExitRep)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'RbNotSy
        '
        resources.ApplyResources(Me.RbNotSy, "RbNotSy")
        Me.RbNotSy.Checked = True
        Me.RbNotSy.ForeColor = System.Drawing.Color.Black
        Me.RbNotSy.Name = "RbNotSy"
        Me.RbNotSy.TabStop = True
        Me.RbNotSy.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.BtnDeleteSynchronization)
        Me.GroupBox3.Controls.Add(Me.BtnSynchronization)
        Me.GroupBox3.Controls.Add(Me.BtnSave)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'BtnDeleteSynchronization
        '
        resources.ApplyResources(Me.BtnDeleteSynchronization, "BtnDeleteSynchronization")
        Me.BtnDeleteSynchronization.BackColor = System.Drawing.Color.Cornsilk
        Me.BtnDeleteSynchronization.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDeleteSynchronization.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDeleteSynchronization.Image = My.Resources.Resources.delete_32x32
        Me.BtnDeleteSynchronization.Name = "BtnDeleteSynchronization"
        Me.BtnDeleteSynchronization.UseVisualStyleBackColor = False
        '
        'BtnSynchronization
        '
        resources.ApplyResources(Me.BtnSynchronization, "BtnSynchronization")
        Me.BtnSynchronization.BackColor = System.Drawing.Color.Cornsilk
        Me.BtnSynchronization.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSynchronization.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSynchronization.Image = My.Resources.Resources.Backup_restore_icon
        Me.BtnSynchronization.Name = "BtnSynchronization"
        Me.BtnSynchronization.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.BackColor = System.Drawing.Color.Cornsilk
        Me.BtnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSave.ForeColor = System.Drawing.Color.Navy
        Me.BtnSave.Image = My.Resources.Resources.save_32x32
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.ChGaid)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'ChGaid
        '
        resources.ApplyResources(Me.ChGaid, "ChGaid")
        Me.ChGaid.BackColor = System.Drawing.Color.Transparent
        Me.ChGaid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChGaid.Name = "ChGaid"
        Me.ChGaid.UseVisualStyleBackColor = False
        '
        'FrmSynchronization
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TxtID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmSynchronization"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents RbExitRep As System.Windows.Forms.RadioButton
    Friend WithEvents RBManual As System.Windows.Forms.RadioButton
    Friend WithEvents TxtServerName As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
    Friend WithEvents BtnSynchronization As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPublication As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtwebuserurl As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtwebpasswordurl As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RbNotSy As System.Windows.Forms.RadioButton
    Friend WithEvents BtnAddDataBase As System.Windows.Forms.Button
    Friend WithEvents BtnDeleteSynchronization As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ChGaid As System.Windows.Forms.CheckBox

End Class
