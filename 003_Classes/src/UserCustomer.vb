''' <summary>
''' A text box for picking a customer: each change to TxtSearchItem grows the control to 313 pixels
''' and fills LisBSearch with matching customer names. The names come from ProviderCustomers rows
''' with FrmValueCust '0' and from AllInvoices rows with FrmValue 9, in the current BranchID. Down
''' moves focus into the list. Enter or a double-click puts the chosen PrCuID into TxtValue and the
''' name into the box, then collapses the control to 25. Text and TextChanged pass through to the
''' inner box so host forms can treat the control as a plain text box.
''' </summary>
Public Class UserCustomer
    Public Cl As New ClsClasses
#Region "Code to enable user cintrol to look like a text box"
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim CalT As Integer = 0
    ''' <summary>
    ''' Reads and writes TxtSearchItem directly; an outside assignment fires the inner TextChanged,
    ''' which searches and opens the list.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return TxtSearchItem.Text
        End Get
        Set(ByVal value As String)
            TxtSearchItem.Text = value
        End Set
    End Property

#End Region
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Protected Const BorderThickness As Integer = 1
    Protected Class Calendar
        Public Cl As New ClsClasses
    End Class

    Dim Cal As Calendar
    ''' <summary>
    ''' Fills LisBSearch from two parameterised queries whose rows are merged into one table with
    ''' the columns CustomerName and PrCuID.
    ''' </summary>
    Public Sub Customer()
        Dim DsSSearch As New DataSet
        Dim DsSSearch0 As New DataSet

        Dim QryT1, QryT2 As String
        ' With % on both sides of @Search, an empty box returns every matching name in the branch.
        QryT1 = "SELECT DISTINCT PCName as CustomerName,ProviderCustomerID as PrCuID FROM ProviderCustomers" & _
" WHERE   (PCName LIKE N'%' + @Search + N'%') and FrmValueCust='0' and BranchID=@BranchID"

        ' Only invoice names with PrCuID 0 and some text are added, so these entries give 0 as
        ' their value.
        QryT2 = "SELECT DISTINCT CustomerName,PrCuID FROM AllInvoices" & _
" WHERE   (CustomerName LIKE N'%' + @Search + N'%') and FrmValue=9 and BranchID=@BranchID" & " and CustomerName<>''" & " and PrCuID=0"

        Dim cmdDsSSearch As New SqlClient.SqlDataAdapter(QryT1, SqlConstring)
        Dim cmdDsSSearch0 As New SqlClient.SqlDataAdapter(QryT2, SqlConstring)
        cmdDsSSearch.SelectCommand.Parameters.AddWithValue("@Search", TxtSearchItem.Text)
        cmdDsSSearch.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        cmdDsSSearch0.SelectCommand.Parameters.AddWithValue("@Search", TxtSearchItem.Text)
        cmdDsSSearch0.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        cmdDsSSearch.Fill(DsSSearch, "TBL")
        cmdDsSSearch0.Fill(DsSSearch0, "TBL")

        ' Rows are appended because the table has no key, so a name found in both sources appears
        ' twice, with different values.
        DsSSearch.Tables("TBL").Merge(DsSSearch0.Tables("TBL"))
        LisBSearch.DataSource = DsSSearch.Tables("TBL")
        LisBSearch.DisplayMember = "CustomerName"
        LisBSearch.ValueMember = "PrCuID"

        cmdDsSSearch.Dispose()
        cmdDsSSearch0.Dispose()
    End Sub

    Private Sub TxtSearchItem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchItem.GotFocus
        ' Other values of CurrentLanguage leave the keyboard layout unchanged.
        If CurrentLanguage = "ar-Sa" Then
            Try
                SetKeyboardLanguage("ar-SA")
            Catch ex As Exception
            End Try
        ElseIf CurrentLanguage = "en-Us" Then
            SetKeyboardLanguage("en")
        End If
    End Sub

    Sub SetKeyboardLanguage(ByVal culName As String)
        Dim ci As New Globalization.CultureInfo(culName)
        Dim lang As InputLanguage = InputLanguage.FromCulture(ci)
        InputLanguage.CurrentInputLanguage = lang
    End Sub


    Private Sub TxtSearchItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSearchItem.KeyPress
    End Sub

    Private Sub TxtSearchItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearchItem.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Down
                LisBSearch.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Each keystroke triggers a new query; TextChanged is re-raised even when the search throws.
    ''' </summary>
    Private Sub TxtSearchItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchItem.TextChanged
        Try
            Me.Height = 313
            Customer()
        Catch ex As Exception
        End Try
        RaiseEvent TextChanged(Me, e)
    End Sub

    Private Sub UserCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtSearchItem.Focus()
    End Sub

    ''' <summary>
    ''' The text assignment re-runs the search and sets the height to 313, so the height is set to
    ''' 25 afterwards to close the list.
    ''' </summary>
    Private Sub LisBSearch_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.DoubleClick
        TxtValue.Text = LisBSearch.SelectedValue
        TxtSearchItem.Text = LisBSearch.Text
        Me.Height = 25
    End Sub

    Private Sub LisBSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LisBSearch.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtValue.Text = LisBSearch.SelectedValue
                TxtSearchItem.Text = LisBSearch.Text
                Me.Height = 25
        End Select
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        ' Opens or closes the list; a height other than 25 always closes it.
        If Me.Height = 25 Then
            Me.Height = 313
        Else
            Me.Height = 25
        End If
        TxtSearchItem.Focus()
    End Sub
End Class
