''' <summary>
''' Stands in for the fingerprint enrolment dialog that FrmPermissionsUsers opens for a user
''' (BtnFinger). The fingerprint reader is a device that cannot be had here: this plain stand-in
''' finds no reader and says so; nothing is enrolled.
''' </summary>
Public Class FrmIdentificationIn
    Inherits System.Windows.Forms.Form

    ''' <summary>The user whose fingerprint would be enrolled.</summary>
    Public UserID As Integer

    Friend WithEvents LblMessage As New Label With {.Location = New Point(12, 12), .Size = New Size(300, 40),
        .Text = "No fingerprint reader was found."}
    Friend WithEvents BtnOk As New Button With {.Location = New Point(212, 60), .Size = New Size(100, 28),
        .Text = "OK", .DialogResult = DialogResult.OK}

    Public Sub New()
        Text = "Fingerprint"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(324, 100)
        Controls.Add(LblMessage)
        Controls.Add(BtnOk)
        AcceptButton = BtnOk
        CancelButton = BtnOk
    End Sub
End Class
