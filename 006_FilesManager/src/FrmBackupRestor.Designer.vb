<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBackupRestor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBackupRestor))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnbrowseBackup = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPathBackup = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnbrowseRestor = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtPathRestore = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnBackup = New System.Windows.Forms.Button()
        Me.BtnRestore = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.btnbrowseBackup)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtPathBackup)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'btnbrowseBackup
        '
        resources.ApplyResources(Me.btnbrowseBackup, "btnbrowseBackup")
        Me.btnbrowseBackup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnbrowseBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnbrowseBackup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnbrowseBackup.Image = My.Resources.Resources.lens_32x32
        Me.btnbrowseBackup.Name = "btnbrowseBackup"
        Me.btnbrowseBackup.UseVisualStyleBackColor = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'TxtPathBackup
        '
        resources.ApplyResources(Me.TxtPathBackup, "TxtPathBackup")
        Me.TxtPathBackup.BackColor = System.Drawing.Color.White
        Me.TxtPathBackup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPathBackup.ForeColor = System.Drawing.Color.Navy
        Me.TxtPathBackup.Name = "TxtPathBackup"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.btnbrowseRestor)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtPathRestore)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'btnbrowseRestor
        '
        resources.ApplyResources(Me.btnbrowseRestor, "btnbrowseRestor")
        Me.btnbrowseRestor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnbrowseRestor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnbrowseRestor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnbrowseRestor.Image = My.Resources.Resources.lens_32x32
        Me.btnbrowseRestor.Name = "btnbrowseRestor"
        Me.btnbrowseRestor.UseVisualStyleBackColor = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'TxtPathRestore
        '
        resources.ApplyResources(Me.TxtPathRestore, "TxtPathRestore")
        Me.TxtPathRestore.BackColor = System.Drawing.Color.White
        Me.TxtPathRestore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPathRestore.ForeColor = System.Drawing.Color.Navy
        Me.TxtPathRestore.Name = "TxtPathRestore"
        Me.TxtPathRestore.ReadOnly = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'BtnBackup
        '
        resources.ApplyResources(Me.BtnBackup, "BtnBackup")
        Me.BtnBackup.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackup.ForeColor = System.Drawing.Color.Maroon
        Me.BtnBackup.Image = My.Resources.Resources.Designbolts_Seo_Upload_Information
        Me.BtnBackup.Name = "BtnBackup"
        Me.BtnBackup.UseVisualStyleBackColor = False
        '
        'BtnRestore
        '
        resources.ApplyResources(Me.BtnRestore, "BtnRestore")
        Me.BtnRestore.BackColor = System.Drawing.Color.Transparent
        Me.BtnRestore.ForeColor = System.Drawing.Color.Maroon
        Me.BtnRestore.Image = My.Resources.Resources.Designbolts_Seo_Download_Information
        Me.BtnRestore.Name = "BtnRestore"
        Me.BtnRestore.UseVisualStyleBackColor = False
        '
        'FrmBackupRestor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.BtnBackup)
        Me.Controls.Add(Me.BtnRestore)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBackupRestor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnbrowseBackup As System.Windows.Forms.Button
    Friend WithEvents BtnBackup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPathBackup As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnbrowseRestor As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtPathRestore As System.Windows.Forms.TextBox
    Friend WithEvents BtnRestore As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
