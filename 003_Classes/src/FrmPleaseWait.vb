''' <summary>
''' Shown (not modal) while a long piece of work runs on the caller's thread, then closed by the
''' caller.
''' </summary>
Public Class FrmPleaseWait
    Private Sub FrmPleaseWait_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The caller blocks its thread right after Show, so the form paints itself at once.
        Me.Refresh()
    End Sub
End Class
