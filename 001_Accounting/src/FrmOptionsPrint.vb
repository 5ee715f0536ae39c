''' <summary>
''' Modal dialog that lets the user choose whether a voucher prints as an original or a copy. After
''' the dialog closes, the caller reads TypePrint, which is empty when the user cancels with Undo or
''' Escape.
''' </summary>
Public Class FrmOptionsPrint
    Public TypePrint As String = ""
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        TypePrint = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter becomes Tab, and F4 acts like Print. The function returns the default False, so keys
    ''' are still processed normally afterwards.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            TypePrint = ""
            Me.Close()
        End If
        If keyData = Keys.F4 Then
            PrintOption()
            Me.Close()
        End If
    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        PrintOption()
        Me.Close()

    End Sub
    Public Sub PrintOption()
        ' A selection other than index 0 or 1 leaves TypePrint unchanged.
        If CmbType.SelectedIndex = 0 Then
            TypePrint = "( سند أصل )"
        ElseIf CmbType.SelectedIndex = 1 Then
            TypePrint = "( سند نسخة )"
        End If
    End Sub

    Private Sub FrmOptionsPrint_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        CmbType.SelectedIndex = 0
        CmbType.Focus()
    End Sub
End Class
