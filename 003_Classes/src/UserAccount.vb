' Provides a search-as-you-type account picker. Each edit of the search box expands the control
' and lists the accounts of the current branch whose name contains the typed text. Choosing an
' entry by double-click or Enter puts its AccID in TxtValue and its name in the search box, then
' collapses the control to 25 pixels. The Text property and the re-raised TextChanged event let
' the host read and drive the search box.
Imports System.Data.SqlClient
Imports Classes.ModClasses
Imports System.Globalization


Public Class UserAccount

    Public Cl As New Classes.ClsClasses()
    Dim CalT As Integer = 0
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Reads and writes pass straight to the search box, so setting Text from outside also runs a
    ''' search.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Me.TxtSearchItem.Text
        End Get
        Set(ByVal Value As String)
            Me.TxtSearchItem.Text = Value
        End Set
    End Property
    Dim Cal As Calendar
    Private Const BorderThickness As Integer = 1

    Protected Class Calendar
        Public Cl As New Classes.ClsClasses()

    End Class

    Public Sub Account()
        Dim adp As SqlDataAdapter
        Dim ds As New DataSet()
        Dim sql As String = ""

        ' The comparison is exact. If currentLanguage matches neither value, sql stays empty and
        ' Fill throws; TextChanged shows that, leaving the list as it was.
        If currentLanguage = "ar-Sa" Then
            sql = "SELECT DISTINCT AccID,AccName FROM TreeAccount WHERE   (AccName LIKE @Search) and MainOrSub=1 and  AccID in (Select AccID from AccountBalance where BranchID=@BranchID) "
        Else
            If currentLanguage = "en-Us" Then
                ' The English name is aliased to AccName, so the DisplayMember set below works for
                ' both languages.
                sql = "SELECT DISTINCT AccID,AccNameEng as AccName FROM TreeAccount WHERE   (AccNameEng LIKE @Search) and MainOrSub=1 and  AccID in (Select AccID from AccountBalance where BranchID=@BranchID) "

            End If
        End If


        adp = New SqlDataAdapter(sql, ModClasses.SqlConstring)
        ' The typed text is wrapped in wildcards to match anywhere in the name; for example,
        ' "cash" becomes "%cash%".
        adp.SelectCommand.Parameters.AddWithValue("@Search", "%" & TxtSearchItem.Text & "%")
        adp.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        adp.Fill(ds, "TBL")
        Me.LisBSearch.DataSource = ds.Tables("TBL")
        Me.LisBSearch.DisplayMember = "AccName"
        ' With ValueMember set to AccID, SelectedValue in the pick handlers returns the account
        ' ID.
        Me.LisBSearch.ValueMember = "AccID"
        adp.Dispose()
    End Sub

    Private Sub TxtSearchItem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchItem.GotFocus
        If currentLanguage = "ar-Sa" Then
            Try
                SetKeyboardLanguage("ar-SA")
            Catch ex As Exception

            End Try
        Else
            If currentLanguage = "en-Us" Then
                SetKeyboardLanguage("en")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The keyboard switches to the installed input language matching the given culture name.
    ''' </summary>
    Sub SetKeyboardLanguage(ByVal culName As String)
        Dim ci As New System.Globalization.CultureInfo(culName)
        Dim lang As InputLanguage = InputLanguage.FromCulture(ci)
        InputLanguage.CurrentInputLanguage = lang
    End Sub

    Private Sub TxtSearchItem_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtSearchItem.KeyPress

    End Sub

    Private Sub TxtSearchItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearchItem.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.Down
                LisBSearch.Focus()

        End Select
    End Sub

    Private Sub TxtSearchItem_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtSearchItem.TextChanged
        Try
            ' The control is expanded before querying, so it stays open even when Account throws.
            Height = 313
            Account()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Hosts are notified whether or not the query succeeded.
        RaiseEvent TextChanged(Me, e)
    End Sub

    Private Sub UserControl1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TxtSearchItem.Focus()

    End Sub

    Private Sub LisBSearch_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles LisBSearch.DoubleClick
        TxtValue.Text = LisBSearch.SelectedValue
        TxtSearchItem.Text = LisBSearch.Text
        ' The collapse must come after the Text assignment: that assignment fires TextChanged
        ' synchronously, which sets Height to 313 again.
        Height = 25
    End Sub

    Private Sub LisBSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LisBSearch.KeyUp

        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.Enter
                TxtValue.Text = LisBSearch.SelectedValue
                TxtSearchItem.Text = LisBSearch.Text
                Height = 25
        End Select
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        ' Toggles between the collapsed and expanded heights; any other height collapses the
        ' control.
        If Height = 25 Then
            Height = 313
        Else
            Height = 25
        End If
    End Sub


End Class
