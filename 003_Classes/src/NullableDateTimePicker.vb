Imports System.ComponentModel
Imports System.Globalization
''' <summary>
''' A date (or time) box that may hold no value. Text is the value as the forms store it
''' ("yyyy/MM/dd", or "HH:mm" for the time boxes), "    /  /" when empty; Value is the same
''' value as a nullable Date. The button beside the box picks a value.
''' </summary>
<DefaultEvent("ValueChanged")>
Public Class NullableDateTimePicker
    Inherits UserControl

    Private WithEvents Box As New MaskedTextBox
    Private WithEvents Picker As New DateTimePicker
    Private ReadOnly TextFormat As String
    Private Setting As Boolean = False

    Public Event ValueChanged As EventHandler

    Protected Sub New(ByVal Mask As String, ByVal TextFormat As String, ByVal PickTime As Boolean)
        Me.TextFormat = TextFormat
        Box.Culture = CultureInfo.InvariantCulture
        Box.Mask = Mask
        Box.PromptChar = " "c
        Box.TextMaskFormat = MaskFormat.IncludePromptAndLiterals
        Box.CutCopyMaskFormat = MaskFormat.IncludeLiterals
        Box.BorderStyle = Windows.Forms.BorderStyle.None
        Box.Dock = DockStyle.Fill
        Picker.Format = DateTimePickerFormat.Custom
        Picker.CustomFormat = TextFormat
        Picker.ShowUpDown = PickTime
        Picker.Dock = DockStyle.Right
        Picker.Width = 18
        Picker.TabStop = False
        Controls.Add(Box)
        Controls.Add(Picker)
        Size = New Size(110, 22)
    End Sub

    ''' <summary>
    ''' The value as text in the box's format; setting a date in any usual form writes it in
    ''' that format, and "" (or text that is no date) empties it.
    ''' </summary>
    <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return Box.Text
        End Get
        Set(ByVal value As String)
            Dim D As Date
            If ParseText(value, D) Then
                Me.Value = D
            Else
                Me.Value = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' The value, or Nothing when the box is empty or incomplete.
    ''' </summary>
    <Bindable(True)>
    Public Property Value As Date?
        Get
            Dim D As Date
            If Box.MaskCompleted AndAlso ParseText(Box.Text, D) Then
                Return D
            End If
            Return Nothing
        End Get
        Set(ByVal value As Date?)
            Setting = True
            If value.HasValue Then
                Box.Text = value.Value.ToString(TextFormat, CultureInfo.InvariantCulture)
                If value.Value >= Picker.MinDate And value.Value <= Picker.MaxDate Then
                    Picker.Value = value.Value
                End If
            Else
                Box.Text = ""
            End If
            Setting = False
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Private Function ParseText(ByVal Text As String, ByRef D As Date) As Boolean
        If Text Is Nothing OrElse Text.Trim = "" Then Return False
        Dim Formats() As String = {TextFormat, "yyyy/M/d", "yyyy-MM-dd", "yyyy/MM/dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss", "yyyy/M/d H:mm:ss", "HH:mm", "H:mm", "HH:mm:ss", "H:mm:ss", "hh:mm tt", "h:mm tt"}
        If Date.TryParseExact(Text.Trim, Formats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, D) Then
            Return True
        End If
        Return Date.TryParse(Text.Trim, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, D)
    End Function

    Private Sub Picker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Picker.ValueChanged
        If Not Setting Then
            Me.Value = Picker.Value
        End If
    End Sub

    Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Box.TextChanged
        OnTextChanged(e)
    End Sub

    Private Sub Box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Box.KeyDown
        OnKeyDown(e)
    End Sub

    Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Box.KeyPress
        OnKeyPress(e)
    End Sub

    Private Sub Box_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Box.KeyUp
        OnKeyUp(e)
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        MyBase.OnGotFocus(e)
        Box.Focus()
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Box.Enabled = Enabled
        Picker.Enabled = Enabled
    End Sub
End Class

''' <summary>A date box (yyyy/MM/dd).</summary>
Public Class NullableDateTimePicker1
    Inherits NullableDateTimePicker
    Public Sub New()
        MyBase.New("0000/00/00", "yyyy/MM/dd", False)
    End Sub
End Class

''' <summary>A date box (yyyy/MM/dd), used for a document's own date.</summary>
Public Class NullableDateTimePicker2
    Inherits NullableDateTimePicker
    Public Sub New()
        MyBase.New("0000/00/00", "yyyy/MM/dd", False)
    End Sub
End Class

''' <summary>A time box (HH:mm), the start of a period.</summary>
Public Class NullableDateTimePicker3
    Inherits NullableDateTimePicker
    Public Sub New()
        MyBase.New("00:00", "HH:mm", True)
    End Sub
End Class

''' <summary>A time box (HH:mm), the end of a period.</summary>
Public Class NullableDateTimePicker4
    Inherits NullableDateTimePicker
    Public Sub New()
        MyBase.New("00:00", "HH:mm", True)
    End Sub
End Class

''' <summary>A time box (HH:mm) of an event.</summary>
Public Class NullableDateTimePicker5
    Inherits NullableDateTimePicker
    Public Sub New()
        MyBase.New("00:00", "HH:mm", True)
    End Sub
End Class
