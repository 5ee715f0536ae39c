' A collapsible picker for choosing several branches. It loads rows with BWType 0 into a checked
' list and stores the chosen BWCode values as one comma-separated string in TxtValue, with a
' caption in TxtSearchItem. Height 25 means collapsed and 401 means open. Closing the list,
' choosing Select All or leaving the control passes the checks through BTNADD into TxtValue. Each
' change to TxtValue clears the checks, checks the listed codes again through ShowSelectBranch,
' ShowBranch and CheckValues, and raises this control's TextChanged.
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Data
Imports System.data.SqlClient

Public Class UserBranches
    Public Delegate Sub TextChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event TextChanged As TextChangedEventHandler
    Public Cl As New ClsClasses
 
    Protected Class Calendar

    End Class
    Private Cal As Calendar
    Public Overrides Property Text() As String
        Get
            ' Reading Text can check list items as a side effect.
            ' Not while the list closes: the stored codes would undo the user's new checks.
            If Not ReadingCreateParams Then ShowSelectBranch()
            Return TxtValue.Text
        End Get
        Set(ByVal value As String)
            ShowSelectBranch()
            TxtValue.Text = value
        End Set
    End Property
    Const BorderThickness As Integer = 1
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Parts are not trimmed, so with "3, 7" the part " 7" matches no item.
    ''' </summary>
    Public Sub ShowBranch()
        Dim Split As Array
        Split = TxtValue.Text.Split(",")
        For i As Integer = 0 To Split.Length - 1
            CheckValues(Split(i))
        Next
    End Sub
    Public Sub FillBranch()
        Try
            Dim Data As New DataSet
            Dim SQL As String = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse WHERE BWType=0"
            Dim Ad As New SqlDataAdapter(SQL, SqlConstring)
            Ad.Fill(Data, "TBL")
            CKBBranches.DataSource = Data.Tables("TBL")
            ' Any other language value leaves DisplayMember unset.
            If currentLanguage = "ar-Sa" Then
                CKBBranches.DisplayMember = "BWBrWaName"
            ElseIf currentLanguage = "en-Us" Then
                CKBBranches.DisplayMember = "BWBrWaNameEng"
            End If
            CKBBranches.ValueMember = "BWCode"
            Ad.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub UserControl2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillBranch()
        ' Runs after FillBranch so that the TextChanged handler can find the rows to check.
        TxtValue.Text = BranchID
        CKBBranches.Focus()
    End Sub

    ''' <summary>
    ''' Builds the codes in list order, not text order. After checks from "7,3" it returns "3,7".
    ''' </summary>
    Public Function Valdtion() As String
        Dim Branch As String = ""
        For i As Integer = 0 To CKBBranches.Items.Count - 1
            ' Selecting row i is how its SelectedValue is read. This moves the visible selection
            ' as a side effect.
            CKBBranches.SelectedIndex = i
            If CKBBranches.GetItemChecked(i) Then
                If Branch = "" Then
                    Branch = CKBBranches.SelectedValue
                Else
                    Branch = Branch & "," & CKBBranches.SelectedValue
                End If
            End If
        Next
        Return Branch
    End Function

    Public Sub CheckAll()
        For i As Integer = 0 To CKBBranches.Items.Count - 1
            CKBBranches.SetItemChecked(i, True)
        Next
    End Sub
    Public Sub UNCheckAll()
        For i As Integer = 0 To CKBBranches.Items.Count - 1
            CKBBranches.SetItemChecked(i, False)
        Next
    End Sub
    ''' <summary>
    ''' Only the first item whose value equals s is checked. Errors are swallowed, so an unmatched
    ''' or failing code leaves the checks unchanged.
    ''' </summary>
    Public Sub CheckValues(ByVal s As String)
        Try
            For i As Integer = 0 To CKBBranches.Items.Count - 1
                CKBBranches.SelectedIndex = i
                If s = CKBBranches.SelectedValue Then
                    CKBBranches.SetItemChecked(i, True)
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        ' Any height other than 25 counts as open, so the next click collapses the list.
        If Height = 25 Then
            Height = 401
            If CKBBranches.Items.Count > 0 Then CKBBranches.SelectedIndex = 0
            CKBBranches.Focus()
        Else
            Height = 25
            ' Collapsing saves the current checks into TxtValue.
            BTNADD()
            BtnShow.Focus()
        End If
    End Sub
    Private Sub TxtValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtValue.TextChanged
        ' A new value replaces the old checks.
        UNCheckAll()
        ShowSelectBranch()
        RaiseEvent TextChanged(Me, e)
    End Sub
    Public Sub ShowSelectBranch()
        ' Example: "3,7" has two parts, so the caption becomes the multi-branch message.
        ' UNCheckAll has just run, so Valdtion returns "" and ShowBranch checks 3 and 7.
        If TxtValue.Text = "" Then
            TxtSearchItem.Text = Cl.GetMsg("SelectBranch")
        Else
            Dim Split As Array = TxtValue.Text.Split(",")
            If Split.Length = 1 Then
                If currentLanguage = "ar-Sa" Then
                    TxtSearchItem.Text = Cl.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", Split(0), "BWType", "0")
                ElseIf currentLanguage = "en-Us" Then
                    TxtSearchItem.Text = Cl.GetEnter6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", Split(0), "BWType", "0")
                End If
            ElseIf Split.Length > 1 Then
                TxtSearchItem.Text = Cl.GetMsg("MultiBranch")
            End If
            ' This stops re-checking when the checks already give this exact string in list order.
            If Valdtion() <> TxtValue.Text Then
                ShowBranch()
            End If
        End If
    End Sub
    Public Function BTNADD() As String
        Dim Branch As String = ""
        For i As Integer = 0 To CKBBranches.Items.Count - 1
            CKBBranches.SelectedIndex = i
            If CKBBranches.GetItemChecked(i) Then
                If Branch = "" Then
                    Branch = CKBBranches.SelectedValue
                Else
                    Branch = Branch & "," & CKBBranches.SelectedValue
                End If
            End If
        Next
        ' With an empty list, TxtValue keeps its value. Writing it runs TxtValue_TextChanged,
        ' which clears all checks and then checks the written codes again.
        If CKBBranches.Items.Count > 0 Then TxtValue.Text = Branch
        Return Branch
    End Function

    Private Sub BtnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectAll.Click
        CheckAll()
        ' Select All closes the list before the value is saved.
        Height = 25
        BTNADD()
    End Sub
    Private Sub BtnUnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnSelect.Click
        UNCheckAll()
        BTNADD()
        ' Unlike Select All, this keeps the list open and focused so the user can check again.
        If CKBBranches.Items.Count > 0 Then CKBBranches.SelectedIndex = 0
        CKBBranches.Focus()
    End Sub
    Private Sub UserBranches_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        ' Losing focus closes the list and saves the checks, just as a second BtnShow click does.
        Height = 25
        BTNADD()
    End Sub
End Class
