' A Windows Forms control that searches customer names as the user types and lets them pick one.
' Each edit of the search box expands the control to 313 pixels and runs two SQL queries scoped to
' the current branch. Their results are merged into one list that shows names and holds customer
' IDs as values. Picking an entry copies its ID into TxtValue and its name into the search box,
' then collapses the control to 25 pixels. A height of 25 stands for the collapsed state.
Imports Classes.ModClasses
Imports Classes.ModEnumMessages
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Globalization
Imports System.Windows.Forms

Public Class UserProvider
    Public Event TextChanged(sender As Object, e As EventArgs)
    Public Cl As New ClsClasses
    Dim CalT As Integer = 0
    Const BorderThickness As Integer = 1
    Dim Cal As Calendar

    Protected Class Calendar

        Public Cl As New ClsClasses

    End Class
    ''' <summary>
    ''' Setting Text writes to the search box, which raises its TextChanged and so runs a new
    ''' search.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return TxtSearchItem.Text
        End Get
        Set
            TxtSearchItem.Text = Value
        End Set
    End Property
    Public Sub Provider()
        Dim dsInvoice As New DataSet
        Dim dsInvoice2 As New DataSet
        Dim SqlSt As String
        Dim sqlSt2 As String
        Dim sdInvoice As SqlDataAdapter
        Dim sdInvoicen As SqlDataAdapter
        ' This query matches names anywhere in the text. An empty search matches every non-null
        ' name of the branch.
        SqlSt = "SELECT DISTINCT PCName as CustomerName,ProviderCustomerID as PrCuID FROM ProviderCustomers WHERE   (PCName LIKE N'%' + @Search + N'%') and FrmValueCust='1' and BranchID=@BranchID"
        ' This query adds names found only on invoice records whose PrCuID is 0, so these entries
        ' carry the value 0.
        sqlSt2 = "SELECT DISTINCT CustomerName,PrCuID  FROM AllInvoices WHERE   (CustomerName LIKE N'%' + @Search + N'%') and FrmValue=12 and BranchID=@BranchID and CustomerName<>'' and PrCuID=0"
        sdInvoice = New SqlDataAdapter(SqlSt, SqlConstring)
        sdInvoice.SelectCommand.Parameters.AddWithValue("@Search", TxtSearchItem.Text)
        sdInvoice.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        sdInvoicen = New SqlDataAdapter(sqlSt2, SqlConstring)
        sdInvoicen.SelectCommand.Parameters.AddWithValue("@Search", TxtSearchItem.Text)
        sdInvoicen.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
        sdInvoice.Fill(dsInvoice, "TBL")
        sdInvoicen.Fill(dsInvoice2, "TBL")
        ' Both tables have the same two columns, so the invoice rows are appended. DISTINCT works
        ' within each query only, so a name found by both can appear twice.
        dsInvoice.Tables("TBL").Merge(dsInvoice2.Tables("TBL"))
        LisBSearch.DataSource = dsInvoice.Tables("TBL")
        LisBSearch.DisplayMember = "CustomerName"
        LisBSearch.ValueMember = "PrCuID"
        sdInvoice.Dispose()
        sdInvoicen.Dispose()
    End Sub

    Private Sub TxtSearchItem_GotFocus(sender As Object, e As EventArgs) Handles TxtSearchItem.GotFocus

        ' The culture strings are compared exactly; any other value leaves the keyboard layout
        ' unchanged.
        If currentLanguage = "ar-Sa" Then
            Try
                SetKeyboardLanguage("ar-SA")
            Catch ex As Exception

            End Try
           
        ElseIf currentLanguage = "en-Us" Then
            SetKeyboardLanguage("en")
        End If


    End Sub
    Sub SetKeyboardLanguage(ByVal culName As String)
        Dim ci As New CultureInfo(culName)
        Dim llLanguage As Windows.Forms.InputLanguage = _
            Windows.Forms.InputLanguage.FromCulture(ci)
        Windows.Forms.InputLanguage.CurrentInputLanguage = llLanguage
    End Sub


    Private Sub TxtSearchItem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearchItem.KeyPress

    End Sub

    Private Sub TxtSearchItem_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSearchItem.KeyUp
        On Error Resume Next
        Select Case e.KeyCode


            ' The down arrow moves focus into the list so an entry can be picked with the
            ' keyboard.
            Case Keys.Down

                LisBSearch.Focus()

        End Select
    End Sub

    Private Sub TxtSearchItem_TextChanged(sender As Object, e As EventArgs) Handles TxtSearchItem.TextChanged

        ' Listeners are notified before the query runs, even when that query fails. A failed query
        ' is swallowed, and the list keeps its earlier rows.
        RaiseEvent TextChanged(Me, e)
        Try
            Height = 313

            Provider()
        Catch ex As Exception


        End Try
       
    End Sub

    Private Sub UserProvider_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TxtSearchItem.Focus()
      

    End Sub

    Private Sub LisBSearch_DoubleClick(sender As Object, e As EventArgs) Handles LisBSearch.DoubleClick


        TxtValue.Text = CStr(LisBSearch.SelectedValue)
        ' This assignment re-expands the control and reruns the search. Setting Height afterwards
        ' makes the collapse take effect.
        TxtSearchItem.Text = LisBSearch.Text
        Height = 25
    End Sub

    Private Sub LisBSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles LisBSearch.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.Enter


                TxtValue.Text = CStr(LisBSearch.SelectedValue)
                TxtSearchItem.Text = LisBSearch.Text
                Height = 25
        End Select
    End Sub

    ''' <summary>
    ''' The button toggles the state. For example, a height of 313 goes to 25, and 25 goes to 313.
    ''' </summary>
    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click
        If Height = 25 Then

            Height = 313
        Else
            Height = 25
        End If
        TxtSearchItem.Focus()
    End Sub
End Class
