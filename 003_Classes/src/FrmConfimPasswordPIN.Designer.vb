<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfimPasswordPIN
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblPIN = New System.Windows.Forms.Label()
        Me.TxtPIN = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblPIN
        '
        Me.LblPIN.Location = New System.Drawing.Point(12, 15)
        Me.LblPIN.Name = "LblPIN"
        Me.LblPIN.Size = New System.Drawing.Size(110, 23)
        Me.LblPIN.Text = "Supervisor PIN"
        '
        'TxtPIN
        '
        Me.TxtPIN.Location = New System.Drawing.Point(128, 12)
        Me.TxtPIN.Name = "TxtPIN"
        Me.TxtPIN.Size = New System.Drawing.Size(160, 23)
        Me.TxtPIN.UseSystemPasswordChar = True
        Me.TxtPIN.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(82, 50)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 32)
        Me.BtnOk.Text = "OK"
        Me.BtnOk.TabIndex = 1
        '
        'BtnExit
        '
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Location = New System.Drawing.Point(188, 50)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 32)
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.TabIndex = 2
        '
        'FrmConfimPasswordPIN
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(300, 94)
        Me.Controls.Add(Me.LblPIN)
        Me.Controls.Add(Me.TxtPIN)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConfimPasswordPIN"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirm PIN"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblPIN As System.Windows.Forms.Label
    Friend WithEvents TxtPIN As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
