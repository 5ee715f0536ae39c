' Lets the user pick an account from the TreeAccount table, either by typing its number into
' TxtValue or by searching names in TxtSearchItem and choosing from the LisBSearch list. The
' control shows only its input row at a height of 28 and opens the list at 318. Typing a name
' refills the list, and choosing an entry copies the name and number back and collapses the
' control. The current language picks the Arabic or English name column, and the shared
' ModClasses.FrmTypeR, set through GetValType, decides whether typing opens the list.
Imports System.Globalization
Imports System.Data
Imports System.Data.SqlClient

Public Class UserControl2
    'Variable
    Public Cl As New ClsClasses
    Private CalT As Integer = 0
#Region "TextBox1"
#Region " Properties "
    Public Delegate Sub TextChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Event TextChanged As TextChangedEventHandler

    ''' <summary>
    ''' The control's value is the account number in TxtValue. The setter refreshes the displayed
    ''' name from it, and so does the getter unless ReadingCreateParams is true, so reading Text
    ''' also rewrites TxtSearchItem. With any language other than the two strings checked, the name
    ''' is left unchanged.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            If ReadingCreateParams Then
                ' Read for the window's caption: the name box stays as typed.
            ElseIf ModClasses.currentLanguage = "ar-Sa" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccName", "AccID", TxtValue.Text)
            ElseIf ModClasses.currentLanguage = "en-Us" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccNameEng", "AccID", TxtValue.Text)
            End If
            Return TxtValue.Text
        End Get
        Set(ByVal value As String)
            ' The new number is stored first, so the lookup below uses it.
            TxtValue.Text = value
            If ModClasses.currentLanguage = "ar-Sa" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccName", "AccID", TxtValue.Text)
            ElseIf ModClasses.currentLanguage = "en-Us" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccNameEng", "AccID", TxtValue.Text)
            End If

        End Set
    End Property
#End Region

#End Region
    Public Sub FILLcom()
        Account()
    End Sub

    Public Sub Account()
        Try
            Dim StrSql As String
            Dim SBA As SqlDataAdapter
            Dim SDS As New DataSet
            StrSql = ""
            If ModClasses.currentLanguage = "ar-Sa" Then
                ' Only rows with MainOrSub=1 are listed, and the search text may appear anywhere
                ' in the name, so "ban" finds "Urban" and "Bank". An empty box lists every such
                ' account. Any language other than "ar-Sa" takes the English query, which aliases
                ' AccNameEng to AccName so one DisplayMember serves both.
                StrSql = "SELECT DISTINCT AccID,AccName  FROM TreeAccount WHERE  (AccName LIKE N'%' + @Search + N'%')   and MainOrSub=1"
            Else
                StrSql = "SELECT DISTINCT AccID,AccNameEng as AccName FROM TreeAccount WHERE  (AccNameEng LIKE N'%' + @Search + N'%') and MainOrSub=1"
            End If

            SBA = New SqlDataAdapter(StrSql, SqlConstring)
            ' The typed text goes in as a parameter bound to @Search, so quotes in a name only
            ' affect matching, not the statement.
            SBA.SelectCommand.Parameters.AddWithValue("@Search", TxtSearchItem.Text)
            SBA.Fill(SDS, "TBL")
            Me.LisBSearch.DataSource = SDS.Tables("TBL")
            Me.LisBSearch.DisplayMember = "AccName"
            Me.LisBSearch.ValueMember = "AccID"
            SBA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TxtSearchItem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchItem.GotFocus
        If ModClasses.currentLanguage = "ar-Sa" Then
            Try
                SetKeyboardLanguage("ar-SA")
            Catch ex As Exception
            End Try
        ElseIf ModClasses.currentLanguage = "en-Us" Then
            SetKeyboardLanguage("en")
        End If
    End Sub

    Public Sub SetKeyboardLanguage(ByVal culName As String)
        Dim ci As CultureInfo = New CultureInfo(culName)
        Dim NewLang As InputLanguage = InputLanguage.FromCulture(ci)
        InputLanguage.CurrentInputLanguage = NewLang
    End Sub

    Private Sub TxtSearchItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchItem.TextChanged
        Try

            ' Emptying the name also clears the number, which through TxtValue_TextChanged raises
            ' this control's TextChanged event.
            If TxtSearchItem.Text = "" Then
                TxtValue.Text = ""
            End If
            If ModClasses.FrmTypeR = "NS" Then
                Me.Height = 28

            Else
                Me.Height = 318
            End If
            ' After a choice from the list, the box holds the chosen name, so both texts match and
            ' the list is not reloaded and narrowed to that single name.
            If TxtSearchItem.Text = LisBSearch.Text Then
            Else
                Me.FILLcom()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UserControl2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TxtSearchItem.Focus()
    End Sub

    Private Sub TxtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValue.KeyPress
        ' Accepts Enter (13), Backspace (8), the null character and digits. Every other key is
        ' swallowed, so the number box holds only digits.
        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 0 Or Asc(e.KeyChar) = 8 Or (IsNumeric(e.KeyChar)) Then
            'Allow this key to be accepted.
        Else
            'Reject the keypress event by setting e.Handled to True 
            'So the KeyChar property is not passed on
            e.Handled = True
        End If
    End Sub

    Private Sub LisBSearch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LisBSearch.DoubleClick

    End Sub

    Private Sub TxtSearchItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearchItem.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Down
                Me.LisBSearch.Focus()
        End Select
    End Sub

    Private Sub LisBSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LisBSearch.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Setting the name first fires TxtSearchItem_TextChanged, which may expand the
                ' control to 318. The height is set to 28 afterwards so the control ends up
                ' collapsed.
                Me.TxtSearchItem.Text = LisBSearch.Text
                Me.TxtValue.Text = LisBSearch.SelectedValue
                Me.Height = 28
                TxtValue.Focus()
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        ' The list is filled on opening only when it is empty, so an earlier search result is
        ' kept.
        If Me.Height = 28 Then
            Me.Height = 318
            If Me.LisBSearch.Items.Count = 0 Then
                Me.FILLcom()
            End If
        Else
            Me.Height = 28
        End If
        Me.TxtSearchItem.Focus()
    End Sub

    Public Function GetVal(ByVal Frm As String)
        ' The value is stored in the shared module field, not on this instance, so every reader
        ' sees the value from the most recent call.
        ModClasses.FrmR = Frm
    End Function
    Public Function GetValType(ByVal FrmType As String)
        ' The value "NS" keeps the control collapsed at 28 while names are typed. Any other value
        ' makes typing open the list.
        ModClasses.FrmTypeR = FrmType
    End Function
    Private Sub TxtValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtValue.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If TxtValue.Text.Trim = "" Then
                    Me.TxtSearchItem.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub TxtValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtValue.Leave
        If TxtValue.Text <> "" Then
            If ModClasses.currentLanguage = "ar-Sa" Then
                ' Unlike the Text property, this lookup also passes MainOrSub and "1". If it
                ' yields an empty name, the check below clears the number and sends focus back to
                ' the search box.
                TxtSearchItem.Text = Cl.GetEnter6("TreeAccount", "AccName", "AccID", TxtValue.Text, "MainOrSub", "1")
            ElseIf ModClasses.currentLanguage = "en-Us" Then
                TxtSearchItem.Text = Cl.GetEnter6("TreeAccount", "AccNameEng", "AccID", TxtValue.Text, "MainOrSub", "1")
            End If
        End If
        If TxtSearchItem.Text.Trim = "" Then
            TxtValue.Text = ""
            TxtSearchItem.Focus()
        End If
        Me.Height = 28

    End Sub

    Private Sub TxtValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtValue.TextChanged
        If TxtValue.Text = "" Then
            TxtSearchItem.Text = ""
        End If
        ' The event is re-raised with Me as the sender, so host forms see this control rather than
        ' the inner textbox whenever the number changes.
        RaiseEvent TextChanged(Me, e)
    End Sub
    Private Sub LisBSearch_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LisBSearch.MouseClick
        ' Works like Enter in the list, except that three Tabs are sent from the list to move
        ' focus onward, with no explicit focus on TxtValue.
        Me.TxtSearchItem.Text = LisBSearch.Text
        Me.TxtValue.Text = LisBSearch.SelectedValue
        Me.Height = 28
        SendKeys.Send("{Tab}")
        SendKeys.Send("{Tab}")
        SendKeys.Send("{Tab}")
    End Sub

    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged

    End Sub

    Private Const BorderThickness As Integer = 1

    Protected Class Calendar
        Public Cl As New ClsClasses
    End Class
    Private Cal As Calendar

End Class
