''' <summary>
''' Makes Enter act like Tab, moving to the next cell. Enter is caught both when the grid handles a
''' key itself and when it arrives as a dialog key; either path calls ProcessTabKey and reports the
''' key handled.
''' </summary>
Public Class MyDataGridView
    Inherits DataGridView

    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)


    End Sub

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean
        ' KeyCode ignores modifiers, so Shift+Enter and Ctrl+Enter are caught here too.
        If e.KeyCode = Keys.Enter Then
            ProcessTabKey(e.KeyData)
            Return True
        Else
            Return MyBase.ProcessDataGridViewKey(e)
        End If
    End Function

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Exact comparison, so Enter with any modifier falls through to the base handling.
        If keyData = Keys.Return Then
            ProcessTabKey(keyData)
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function
End Class
