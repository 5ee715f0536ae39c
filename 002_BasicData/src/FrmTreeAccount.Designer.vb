<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTreeAccount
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
        Me.TreeViewAccount = New System.Windows.Forms.TreeView()
        Me.SuspendLayout()
        '
        'TreeViewAccount
        '
        Me.TreeViewAccount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TreeViewAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAccount.ForeColor = System.Drawing.Color.Navy
        Me.TreeViewAccount.HideSelection = False
        Me.TreeViewAccount.Name = "TreeViewAccount"
        Me.TreeViewAccount.TabIndex = 0
        '
        'FrmTreeAccount
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(420, 480)
        Me.Controls.Add(Me.TreeViewAccount)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTreeAccount"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chart of accounts"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TreeViewAccount As System.Windows.Forms.TreeView
End Class
