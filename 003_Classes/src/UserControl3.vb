' Provides an account picker that pairs an account ID box (TxtValue) with a name search box
' (TxtSearchItem) and a list of matching TreeAccount rows. Typing in the name box requeries the
' list, and choosing a row with Enter or a click copies its name and ID back and collapses the
' control. The control's height doubles as its open state: 28 shows only the boxes and 318 reveals
' the list. Names come from the Arabic or English column according to the shared currentLanguage
' value, and GetValType can set FrmTypeR1 to "NS" to keep the list closed while typing.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Windows.Forms
Imports System.ComponentModel


Public Class UserControl3

#Region "Calendar Sub-Class"
    Public Delegate Sub TextChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Const BorderThickness As Integer = 1

    ' [Class] Calendar sub-type

    Protected Class Calendar
        Public Cl As New ClsClasses
    End Class

    Private Cal As Calendar

#End Region
    Dim CalT As Integer = 0
    Public Cl As New ClsClasses
#Region " Codes "


    Public Event TextChanged As TextChangedEventHandler


    ''' <summary>
    ''' Exposes the account ID. Both getter and setter refresh the name box from that ID through
    ''' GetEnter4, reading AccName for "ar-Sa" and AccNameEng for "en-Us"; any other language leaves
    ''' the name box unchanged.
    ''' </summary>
    Public Overrides Property Text() As String

        Get
            If ReadingCreateParams Then
                ' Read for the window's caption: the name box stays as typed.
            ElseIf currentLanguage = "ar-Sa" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccName", "AccID", TxtValue.Text)
            ElseIf currentLanguage = "en-Us" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccNameEng", "AccID", TxtValue.Text)
            End If
            Return TxtValue.Text
        End Get
        Set(ByVal value As String)
            TxtValue.Text = value
            If currentLanguage = "ar-Sa" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccName", "AccID", TxtValue.Text)
            ElseIf currentLanguage = "en-Us" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccNameEng", "AccID", TxtValue.Text)
            End If
        End Set

    End Property

#End Region
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub FILLcom()
        Account()

    End Sub

    Public Sub Account()
        Try
            Dim Ds As New DataSet
            Dim SearchArabic As String = ""
            If currentLanguage = "ar-Sa" Then
                ' Only rows with MainOrSub=1 are offered. The search text is passed as a parameter
                ' and wrapped in wildcards, so typing "cash" matches any name containing "cash".
                SearchArabic = "SELECT DISTINCT AccID,AccName  FROM TreeAccount WHERE  (AccName LIKE N'%' + @Search + N'%')   and MainOrSub=1"
            Else
                ' The English column is aliased to AccName so the DisplayMember set below works
                ' for both queries. This branch runs for every language other than "ar-Sa", not
                ' only "en-Us".
                SearchArabic = "SELECT DISTINCT AccID,AccNameEng as AccName FROM TreeAccount WHERE  (AccNameEng LIKE N'%' + @Search + N'%') and MainOrSub=1"
            End If

            Dim Da As New SqlDataAdapter(SearchArabic, SqlConstring)
            Da.SelectCommand.Parameters.AddWithValue("@Search", TxtSearchItem.Text)

            Da.Fill(Ds, "TBL")

            ' After a failed query the list keeps its previous rows.
            LisBSearch.DataSource = Ds.Tables("TBL")
            LisBSearch.DisplayMember = "AccName"
            LisBSearch.ValueMember = "AccID"
            Da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TxtSearchItem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchItem.GotFocus
        If currentLanguage = "ar-Sa" Then

            Try
                ' Only the Arabic switch is wrapped, so a failure to select the Arabic input
                ' language is ignored.
                SetKeyboardLanguage("ar-SA")
            Catch ex As Exception
            End Try
        ElseIf currentLanguage = "en-Us" Then
            SetKeyboardLanguage("en")
        End If
    End Sub
    Public Sub SetKeyboardLanguage(ByVal culName As String)
        Dim setCultureInfo As CultureInfo
        Dim newInputLanguage As InputLanguage

        ' Selects the installed input language that matches the culture name, such as "ar-SA" or
        ' "en".
        setCultureInfo = New CultureInfo(culName)
        newInputLanguage = InputLanguage.FromCulture(setCultureInfo)
        InputLanguage.CurrentInputLanguage = newInputLanguage
    End Sub
    Private Sub TxtSearchItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchItem.TextChanged
        Try
            ' Clearing the name also clears the ID, and TxtValue_TextChanged does the reverse, so
            ' emptying either box empties both.
            If TxtSearchItem.Text = "" Then TxtValue.Text = ""
            If FrmTypeR1 = "NS" Then
                Me.Height = 28
            Else
                Me.Height = 318
            End If
            ' When the name already equals the selected list item, as it does just after a pick,
            ' the list is not reloaded.
            If TxtSearchItem.Text = LisBSearch.Text Then
            Else
                FILLcom()
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub UserControl3_Load(sender As Object, e As EventArgs) Handles Me.Load

        TxtSearchItem.Focus()
    End Sub

    Private Sub LisBSearch_DoubleClick(sender As Object, e As EventArgs) Handles LisBSearch.DoubleClick

    End Sub

    Private Sub TxtSearchItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearchItem.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Down
                LisBSearch.Focus()

        End Select
    End Sub

    Private Sub LisBSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LisBSearch.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The name is set before the height. Its TextChanged handler reopens the control
                ' to 318, and the assignment to 28 afterwards closes it again.
                TxtSearchItem.Text = LisBSearch.Text
                TxtValue.Text = LisBSearch.SelectedValue
                Me.Height = 28
                TxtValue.Focus()
                ' Focus moves to the ID box first, so the Tab lands on the control that follows it
                ' in tab order.
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub BtnShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnShow.Click
        If Me.Height = 28 Then
            Me.Height = 318

            ' The list is queried only when it is empty. Later reloads come from typing in the
            ' name box.
            If LisBSearch.Items.Count = 0 Then
                FILLcom()
            End If
        Else
            Me.Height = 28
        End If
        TxtSearchItem.Focus()
    End Sub


    Public Function GetVal(ByVal Frm As String)
        ' Stores the value in the shared FrmR field.
        FrmR = Frm

    End Function

    Public Function GetValType(ByVal FrmType As String)
        ' Stores the value in the shared FrmTypeR1 field. "NS" keeps the control at 28 while the
        ' user types a name.
        FrmTypeR1 = FrmType

    End Function

    Private Sub TxtValue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtValue.KeyPress
        ' Lets through Enter (13), the null character (0), Backspace (8) and digits. A key such as
        ' "A" is marked handled, so it never reaches the box.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtValue.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter

                ' Enter on an empty ID sends the user back to the name search. Otherwise focus
                ' moves on.
                If TxtValue.Text.Trim = "" Then
                    TxtSearchItem.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If

        End Select
    End Sub
    Private Sub TxtValue_Leave(sender As Object, e As EventArgs) Handles TxtValue.Leave
        If TxtValue.Text <> "" Then
            If currentLanguage = "ar-Sa" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccName", "AccID", TxtValue.Text)
            ElseIf currentLanguage = "en-Us" Then
                TxtSearchItem.Text = Cl.GetEnter4("TreeAccount", "AccNameEng", "AccID", TxtValue.Text)
            End If
        End If
        ' If the ID did not give a name, the ID is cleared and focus returns to the name box.
        ' Either way, the control closes on leaving.
        If TxtSearchItem.Text.Trim = "" Then
            TxtValue.Text = ""
            TxtSearchItem.Focus()
        End If
        Me.Height = 28
    End Sub

    Private Sub TxtValue_TextChanged(sender As Object, e As EventArgs) Handles TxtValue.TextChanged
        If TxtValue.Text = "" Then
            TxtSearchItem.Text = ""
        End If
        ' Every change to the ID box is passed on to the host as this control's TextChanged event.
        RaiseEvent TextChanged(Me, e)
    End Sub


    Private Sub LisBSearch_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LisBSearch.MouseClick
        TxtSearchItem.Text = LisBSearch.Text
        TxtValue.Text = LisBSearch.SelectedValue
        Me.Height = 28
        ' Focus is still on the list here, so three Tabs move it three controls forward in tab
        ' order.
        SendKeys.Send("{Tab}")
        SendKeys.Send("{Tab}")
        SendKeys.Send("{Tab}")
    End Sub

    Private Sub LisBSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LisBSearch.SelectedIndexChanged

    End Sub
End Class
