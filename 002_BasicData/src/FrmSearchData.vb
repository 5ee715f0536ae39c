Imports System.Data.SqlClient

''' <summary>
''' Look-up dialog: the opener sets Frm to the kind of record to search before showing it, and reads
''' NOR, the picked record's number, after it closes. NOR stays "0" when nothing is picked.
''' </summary>
Public Class FrmSearchData
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    ''' <summary>
    ''' The kind of record, as the callers pass it: 0 banks and funds, 1 cost centres, 2 posting
    ''' accounts, 3 all accounts, 9 employees, 16 branches, 17 departments, 18 employee statuses,
    ''' 19 customer groups, 20 customers, 21 suppliers, 22 points customers, 24 users, 26 salesmen,
    ''' 28 fixed-asset accounts. Any other value leaves the grid empty.
    ''' </summary>
    Public Frm As String = ""
    Public NOR As String = "0"

    Private Sub FrmSearchData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NOR = "0"
        FillGridSearch()
    End Sub

    ''' <summary>
    ''' The table, number column, Arabic and English name columns and filter of the kind in Frm; each
    ''' is the list the callers' combo of that kind is filled from.
    ''' </summary>
    Private Function GetKind(ByRef Table As String, ByRef CodeCol As String, ByRef NameA As String, ByRef NameE As String, ByRef Where As String) As Boolean
        Select Case Frm
            Case "0"
                Table = "MainData" : CodeCol = "MAccID" : NameA = "MName" : NameE = "MNameEng" : Where = "MFrmValue=0 and MBranchID=@BranchID"
            Case "1"
                Table = "MainData" : CodeCol = "MDCode" : NameA = "MName" : NameE = "MNameEng" : Where = "MFrmValue=5 and MBranchID=@BranchID"
            Case "2"
                Table = "TreeAccount" : CodeCol = "AccID" : NameA = "AccName" : NameE = "AccNameEng" : Where = "MainOrSub=1 and AccID in (select AccID from AccountBalance where BranchID=@BranchID)"
            Case "3"
                Table = "TreeAccount" : CodeCol = "AccID" : NameA = "AccName" : NameE = "AccNameEng" : Where = "AccID<>'0' and AccID in (select AccID from AccountBalance where BranchID=@BranchID)"
            Case "9"
                Table = "EmployeesDetails" : CodeCol = "EmployeeCode" : NameA = "EmployeeNameA" : NameE = "EmployeeNameE" : Where = ""
            Case "16"
                Table = "BranchsAndWarehouse" : CodeCol = "BWCode" : NameA = "BWBrWaName" : NameE = "BWBrWaNameEng" : Where = "BWType=0"
            Case "17"
                Table = "Departments" : CodeCol = "DepartmentID" : NameA = "DepartmentNameA" : NameE = "DepartmentNameE" : Where = ""
            Case "18"
                Table = "EmpStatus" : CodeCol = "StTypeID" : NameA = "StTypeNameA" : NameE = "StTypeNameE" : Where = ""
            Case "19"
                Table = "MainData" : CodeCol = "MDCode" : NameA = "MName" : NameE = "MNameEng" : Where = "MFrmValue=7"
            Case "20"
                Table = "ProviderCustomers" : CodeCol = "ProviderCustomerID" : NameA = "PCName" : NameE = "PCNameEng" : Where = "FrmValueCust=0 and BranchID=@BranchID"
            Case "21"
                Table = "ProviderCustomers" : CodeCol = "ProviderCustomerID" : NameA = "PCName" : NameE = "PCNameEng" : Where = "FrmValueCust=1 and BranchID=@BranchID"
            Case "22"
                Table = "CustomersPoints" : CodeCol = "PoCustomerNo" : NameA = "PoCustomerName" : NameE = "PoCustomerName" : Where = "PoCustomerType=0"
            Case "24"
                Table = "UsersData" : CodeCol = "UserID" : NameA = "UserName" : NameE = "UserName" : Where = ""
            Case "26"
                Table = "SalesManInfo" : CodeCol = "SalesManCode" : NameA = "SalName" : NameE = "SalNameEng" : Where = "BranchID=@BranchID"
            Case "28"
                Table = "TreeAccount" : CodeCol = "AccID" : NameA = "AccName" : NameE = "AccNameEng" : Where = "MainOrSub=1 and AccID in (select AccID from FxiedAssets where BranchID=@BranchID)"
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Lists the records of the kind whose number starts with, or whose name contains, the typed
    ''' text.
    ''' </summary>
    Private Sub FillGridSearch()
        Try
            Dim Table As String = "", CodeCol As String = "", NameA As String = "", NameE As String = "", Where As String = ""
            Tb.Clear()
            If Not GetKind(Table, CodeCol, NameA, NameE, Where) Then Exit Sub
            ' Only the exact culture name "ar-Sa" shows Arabic names, as the callers' combos do.
            Dim NameCol As String = If(currentLanguage = "ar-Sa", NameA, NameE)
            Ad = New SqlDataAdapter("SELECT " & CodeCol & " as No," & NameCol & " as Na FROM " & Table & " Where " & If(Where = "", "", Where & " and ") &
                                    "(" & CodeCol & " like @Name + N'%' or " & NameCol & " like N'%' + @Name + N'%') Order By " & CodeCol, SqlConstring)
            ' Ad is rebuilt on every call, so these parameters never pile up across searches.
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            Ad.SelectCommand.Parameters.AddWithValue("@Name", TxtName.Text)
            Ad.Fill(Tb, "T")
            DGVINVOICE.DataSource = Tb.Tables("T")
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FrmSearchData_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TxtName.Focus()
    End Sub

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        GetDataSelected()
        Me.Close()
    End Sub

    Private Sub DGVINVOICE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGVINVOICE.KeyDown
        ' Enter picks the current row instead of moving to the next one.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            GetDataSelected()
            Me.Close()
        End If
    End Sub

    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
    End Sub

    Private Sub GetDataSelected()
        If DGVINVOICE.CurrentRow IsNot Nothing Then
            NOR = DGVINVOICE.CurrentRow.Cells("No").Value.ToString
        End If
    End Sub

    Private Sub TxtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtName.GotFocus
        Try
            If currentLanguage = "ar-Sa" Then
                SetKeyboardLanguage("ar-SA")
            ElseIf currentLanguage = "en-Us" Then
                SetKeyboardLanguage("en")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyDown
        ' Enter or Down moves to the results so a row can be picked.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = True
            DGVINVOICE.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every text change runs a new search.
    ''' </summary>
    Private Sub TxtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged
        FillGridSearch()
    End Sub
End Class
