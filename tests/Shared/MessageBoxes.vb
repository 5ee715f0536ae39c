''' <summary>
''' Answers the message boxes a form shows while a test drives it, and keeps their texts, so a
''' modal box never blocks the test.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable
    Private WithEvents Tick As New Timer With {.Interval = 30}
    Public Property Answer As DialogResult
    Public ReadOnly Texts As New List(Of String)

    Public Sub New(Optional ByVal Answer As DialogResult = DialogResult.Yes)
        Me.Answer = Answer
        Tick.Start()
    End Sub

    Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
        For Each Frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Frm.GetType().Name = "MessageBoxForm" AndAlso Frm.Visible AndAlso Frm.DialogResult = DialogResult.None Then
                Dim Field = Frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(If(Field Is Nothing, Frm.Text, CStr(Field.GetValue(Frm))))
                Frm.DialogResult = Answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Stop()
        Tick.Dispose()
    End Sub
End Class
