<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegisteration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegisteration))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtPlace = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtInvoiceNo = New System.Windows.Forms.TextBox
        Me.BtnFax = New System.Windows.Forms.Button
        Me.BtnReOnline = New System.Windows.Forms.Button
        Me.Btnlater = New System.Windows.Forms.Button
        Me.LblPActive = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.MaskProductNo = New System.Windows.Forms.MaskedTextBox
        Me.TxtVersion = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TxtProgramName = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DateInvoice = New System.Windows.Forms.MaskedTextBox
        Me.BtnDemo = New System.Windows.Forms.Button
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'TxtPlace
        '
        resources.ApplyResources(Me.TxtPlace, "TxtPlace")
        Me.TxtPlace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPlace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtPlace.Name = "TxtPlace"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'TxtInvoiceNo
        '
        resources.ApplyResources(Me.TxtInvoiceNo, "TxtInvoiceNo")
        Me.TxtInvoiceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInvoiceNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtInvoiceNo.Name = "TxtInvoiceNo"
        '
        'BtnFax
        '
        resources.ApplyResources(Me.BtnFax, "BtnFax")
        Me.BtnFax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFax.Name = "BtnFax"
        Me.BtnFax.UseVisualStyleBackColor = False
        '
        'BtnReOnline
        '
        resources.ApplyResources(Me.BtnReOnline, "BtnReOnline")
        Me.BtnReOnline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnReOnline.ForeColor = System.Drawing.Color.Navy
        Me.BtnReOnline.Name = "BtnReOnline"
        Me.BtnReOnline.UseVisualStyleBackColor = False
        '
        'Btnlater
        '
        resources.ApplyResources(Me.Btnlater, "Btnlater")
        Me.Btnlater.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnlater.Name = "Btnlater"
        Me.Btnlater.UseVisualStyleBackColor = False
        '
        'LblPActive
        '
        resources.ApplyResources(Me.LblPActive, "LblPActive")
        Me.LblPActive.BackColor = System.Drawing.SystemColors.Control
        Me.LblPActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPActive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPActive.Name = "LblPActive"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Name = "Label25"
        '
        'MaskProductNo
        '
        resources.ApplyResources(Me.MaskProductNo, "MaskProductNo")
        Me.MaskProductNo.BackColor = System.Drawing.Color.White
        Me.MaskProductNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MaskProductNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaskProductNo.Name = "MaskProductNo"
        '
        'TxtVersion
        '
        resources.ApplyResources(Me.TxtVersion, "TxtVersion")
        Me.TxtVersion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVersion.ForeColor = System.Drawing.Color.Black
        Me.TxtVersion.Name = "TxtVersion"
        Me.TxtVersion.ReadOnly = True
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Name = "Label23"
        '
        'TxtProgramName
        '
        resources.ApplyResources(Me.TxtProgramName, "TxtProgramName")
        Me.TxtProgramName.BackColor = System.Drawing.SystemColors.Control
        Me.TxtProgramName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtProgramName.ForeColor = System.Drawing.Color.Navy
        Me.TxtProgramName.Name = "TxtProgramName"
        Me.TxtProgramName.ReadOnly = True
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Name = "Label22"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'DateInvoice
        '
        resources.ApplyResources(Me.DateInvoice, "DateInvoice")
        Me.DateInvoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateInvoice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateInvoice.Name = "DateInvoice"
        '
        'BtnDemo
        '
        resources.ApplyResources(Me.BtnDemo, "BtnDemo")
        Me.BtnDemo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDemo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDemo.ForeColor = System.Drawing.Color.Navy
        Me.BtnDemo.Name = "BtnDemo"
        Me.BtnDemo.UseVisualStyleBackColor = False
        '
        'BtnBrowse
        '
        resources.ApplyResources(Me.BtnBrowse, "BtnBrowse")
        Me.BtnBrowse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBrowse.Image = My.Resources.Web_Site_icon__1_
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.UseVisualStyleBackColor = False
        '
        'FrmRegisteration
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnDemo)
        Me.Controls.Add(Me.DateInvoice)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblPActive)
        Me.Controls.Add(Me.BtnFax)
        Me.Controls.Add(Me.BtnReOnline)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.MaskProductNo)
        Me.Controls.Add(Me.Btnlater)
        Me.Controls.Add(Me.TxtVersion)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TxtProgramName)
        Me.Controls.Add(Me.TxtInvoiceNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtPlace)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmRegisteration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPlace As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnFax As System.Windows.Forms.Button
    Friend WithEvents BtnReOnline As System.Windows.Forms.Button
    Friend WithEvents Btnlater As System.Windows.Forms.Button
    Friend WithEvents LblPActive As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MaskProductNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtProgramName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DateInvoice As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtnDemo As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
End Class
