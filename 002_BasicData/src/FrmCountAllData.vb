' Builds a per-record-kind activity summary. For each kind it counts user transaction log entries
' in AllTransUser, split by NameButton 0, 1 and 2, next to the number of rows now in that kind's
' own table. FillGridSearch loads template rows from MainDataDefault into the CountsData table of
' Tb, binds it to D2, then ADDTotalSend appends one row per short code, calling GetCountSend three
' times and GetCount once for each. Both count functions pick their SQL by the same string codes,
' so a new code needs a branch in each. Tb is the shared state read by painting and printing.
Imports System.Data.SqlClient
Public Class FrmCountAllData
    ''' <summary>
    ''' Supplies the localized row captions through GetMsg and the DBOperation call made after each
    ''' refresh.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Holds the CountsData table for the form's lifetime; the grid binding, the cell painting and
    ''' the report all read this one DataSet, so it is cleared and refilled rather than replaced.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Rebuilt on every refresh; it only runs the template query that defines the CountsData
    ''' columns.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    Dim SqlConFrom As String = ""

    Private Sub FrmCountAllData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Rebuilds the whole summary: clears Tb, reloads the template rows, binds them, then appends
    ''' the computed rows. Every count query runs synchronously on the UI thread, so the wait form
    ''' is the only feedback while the roughly 140 queries of ADDTotalSend run.
    ''' </summary>
    Private Sub FillGridSearch()
        Dim Waite As New Classes.FrmPleaseWait
        Waite.Show()
        ' Lets the wait form paint before the blocking database work starts; without it the window
        ' would appear blank until the refresh ends.
        System.Windows.Forms.Application.DoEvents()
        Try

            Dim MsgLag As String = ""
            ' Picks the name column for the caption by UI language. If currentLanguage is neither
            ' value, MsgLag stays empty, the SELECT below has no column before "as TypeName1",
            ' Fill throws, and the Catch skips both binding and ADDTotalSend.
            If currentLanguage = "ar-Sa" Then
                MsgLag = "MDDName"
            ElseIf currentLanguage = "en-Us" Then
                MsgLag = "MDDNameEng"
            End If
            ' Clears the rows of every table in Tb but keeps the schema, so a repeated refresh
            ' replaces the rows instead of appending a second copy after the first.
            Tb.Clear()
            ' The CountsData schema comes entirely from this SELECT: TypeName1 from the chosen
            ' name column, four integer columns from the constant 0s and Frm from the empty
            ' literal. ADDTotalSend writes to these exact aliases, so renaming one here breaks
            ' every row assignment there.
            Ad = New SqlDataAdapter("Select " & MsgLag & " as TypeName1,0 AS AddRow1 ,0 AS EditRow1,0 AS DeleteRow1,0 as CountRow1,'' as Frm from MainDataDefault where MDDFrmValue=100 ", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            ' Fills the template rows from MainDataDefault with MDDFrmValue 100; their counts stay
            ' 0, and the computed rows are added after them.
            Ad.Fill(Tb, "CountsData")
            ' Binding before the computed rows are added means each later Rows.Add shows up in D2
            ' at once and raises D2_RowsAdded for it.
            D2.DataSource = Tb.Tables("CountsData")

            ' Runs only when the template load succeeded, since any exception above jumps past
            ' this call to the Catch.
            ADDTotalSend()

        Catch ex As Exception

        End Try
        ' Runs after the Try on success and failure alike, just before the wait form closes.
        Clsmain.DBOperation()
        Waite.Close()
    End Sub
    ''' <summary>
    ''' Counts AllTransUser entries for one record kind, given by its short code, and one NameButton
    ''' value. ADDTotalSend passes 0, 1 and 2 and stores the results as AddRow1, EditRow1 and
    ''' DeleteRow1. Each call opens and closes its own connection.
    ''' </summary>
    Function GetCountSend(ByVal Value As String, ByVal NoB As Integer) As Integer

        Dim Con As New SqlConnection
        Try
            ' Sets the default result; it is what the function returns if the code is unknown or
            ' any step throws.
            GetCountSend = 0
            Con.ConnectionString = SqlConstring
            Con.Open()
            Dim cmdS As New SqlCommand
            cmdS.Connection = Con
            ' The branch filter "BranchID in (0,@BranchID)" counts entries stored under branch 0
            ' as well as the current branch; with BranchID 3, rows with BranchID 0 or 3 are
            ' counted.
            cmdS.Parameters.AddWithValue("@BranchID", BranchID)
            Dim Y As Int16 = 0
            ' Each code maps to one TypeForm value, or to a pair for TR, EDI, OUT and COMS. A code
            ' not listed leaves CommandText empty, ExecuteReader then throws, and the Catch
            ' returns 0.
            If Value = "WR" Then
                ' NoB is written into the SQL text as a number, so the NameButton filter is an
                ' integer comparison; with NoB 1 the query ends in "NameButton=1".
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=1 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "GR" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=95 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "ClS" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=2 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "UN" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=3 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "CO" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=4 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "US" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=6 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "IT" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=5 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "AC" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=9 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "BR" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=0 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "BA" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=8 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "EM" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=7 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "PR" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=10 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "CU" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=12 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "SU" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=11 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "SAI" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=16 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "RSAI" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=17 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "PUI" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=18 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "RPUI" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=19 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "RIC" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=33 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "PAY" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=32 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "DIS" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=34 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "POR" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=217 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "GID" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=35 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "INS" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm=15 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "TR" Then
                ' The IN list counts two TypeForm values together, so this row's figures add up
                ' entries of both kinds.
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm IN (27,28) and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "EDI" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm IN (30,29) and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "OUT" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm IN (31,37) and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "COCE" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 50 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "GCU" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 62 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "CC" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 61 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "GAS" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 85 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "AS" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 86 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "QSAI" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 40 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "PPUI" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 41 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "PLNP" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 99 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "PRO" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 92 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "RPRO" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm = 93 and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            ElseIf Value = "COMS" Then
                cmdS.CommandText = "Select count(*) as D from AllTransUser where  TypeForm IN (97,98) and BranchID in (0,@BranchID) and NameButton=" & NoB & ""
            End If

            ' count(*) always gives exactly one row, so the Read below succeeds whenever the query
            ' itself ran.
            Dim dr As SqlDataReader = cmdS.ExecuteReader()
            If dr.Read() Then
                ' Goes through text and Val before CInt; a count of 57 becomes "57", then 57.0,
                ' then 57.
                GetCountSend = CInt(Val(dr(0).ToString()))
            End If
            dr.Close()
            Con.Close()

            ' The connection is closed on both the success path and the Catch path before the
            ' function returns.
            Return GetCountSend

        Catch ex As Exception
            ' Any failure, such as a missing table or an empty CommandText, yields 0, so a broken
            ' query shows as zero activity rather than an error.
            GetCountSend = 0
            Con.Close()
        End Try
        ' Reached only after the Catch; Exit Function returns the value held in GetCountSend,
        ' which is 0 here.
        Exit Function
    End Function
    ''' <summary>
    ''' Returns how many records of the given kind exist now, each kind counted from its own table
    ''' and filter rather than from the log. The codes match those of GetCountSend, and an unknown
    ''' code returns 0 the same way.
    ''' </summary>
    Function GetCount(ByVal Value As String) As Integer

        Dim Con As New SqlConnection
        Try
            GetCount = 0
            Con.ConnectionString = SqlConstring
            Con.Open()
            Dim cmdS As New SqlCommand
            cmdS.Connection = Con
            ' The parameter is attached on every call, though only the branch-filtered queries
            ' below refer to it; the others count across all branches.
            cmdS.Parameters.AddWithValue("@BranchID", BranchID)
            Dim Y As Int16 = 0
            ' Warehouses and branches share BranchsAndWarehouse and are told apart by BWType, 1
            ' for WR here and 0 for BR.
            If Value = "WR" Then
                cmdS.CommandText = "Select count(*) as D from BranchsAndWarehouse where BWType=1 "
            ElseIf Value = "GR" Then
                ' Several kinds live in MainData and differ only in MFrmValue, so each code must
                ' keep its own MFrmValue; two codes sharing one would show identical totals.
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=17"
            ElseIf Value = "ClS" Then
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=2"
            ElseIf Value = "UN" Then
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=1"
            ElseIf Value = "CO" Then
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=6"
            ElseIf Value = "US" Then
                cmdS.CommandText = "Select count(*) as D from UsersData"
            ElseIf Value = "IT" Then
                cmdS.CommandText = "Select count(*) as D from Items"
            ElseIf Value = "AC" Then
                cmdS.CommandText = "Select count(*) as D from TreeAccount"
            ElseIf Value = "BR" Then
                cmdS.CommandText = "Select count(*) as D from BranchsAndWarehouse where BWType=0 "
            ElseIf Value = "BA" Then
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=0"
            ElseIf Value = "EM" Then
                cmdS.CommandText = "Select count(*) as D from EmployeesDetails"
            ElseIf Value = "PR" Then
                ' Suppliers and customers share ProviderCustomers and are split by FrmValueCust, 1
                ' for PR and 0 for CU, each also limited to branch 0 plus the current branch.
                cmdS.CommandText = "Select count(*) as D from ProviderCustomers where  FrmValueCust=1 and BranchID in (0,@BranchID) "
            ElseIf Value = "CU" Then
                cmdS.CommandText = "Select count(*) as D from ProviderCustomers where  FrmValueCust=0 and BranchID in (0,@BranchID) "
            ElseIf Value = "SU" Then
                ' Rows with SalesManCode 0 are left out of the salesman total.
                cmdS.CommandText = "Select count(*) as D from SalesManInfo where SalesManCode<>0 and BranchID in (0,@BranchID) "
            ElseIf Value = "SAI" Then
                ' Invoice-like kinds all come from AllInvoices and are told apart by FrmValue.
                ' These numbers differ from the TypeForm values GetCountSend uses for the same
                ' code, so the two maps must be kept apart.
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue=9 and BranchID in (0,@BranchID) "
            ElseIf Value = "RSAI" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue=10 and BranchID in (0,@BranchID) "
            ElseIf Value = "PUI" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue=12 and BranchID in (0,@BranchID) "
            ElseIf Value = "RPUI" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue=13 and BranchID in (0,@BranchID) "
            ElseIf Value = "RIC" Then
                cmdS.CommandText = "Select count(*) as D from AllVouchers where FrmValueVoucher=1 and BranchID in (0,@BranchID) "
            ElseIf Value = "PAY" Then
                cmdS.CommandText = "Select count(*) as D from AllVouchers where FrmValueVoucher=0 and BranchID in (0,@BranchID) "
            ElseIf Value = "DIS" Then
                cmdS.CommandText = "Select count(*) as D from AllVouchers where FrmValueVoucher=2 and BranchID in (0,@BranchID) "
            ElseIf Value = "POR" Then
                cmdS.CommandText = "Select count(*) as D from AllVouchers where FrmValueVoucher=3 and BranchID in (0,@BranchID) "
            ElseIf Value = "GID" Then
                ' Counts every MoveGaid row of branch 0 and the current branch, with no type
                ' filter.
                cmdS.CommandText = "Select count(*) as D from MoveGaid where BranchID in (0,@BranchID) "
            ElseIf Value = "INS" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue=7 and BranchID in (0,@BranchID) "
            ElseIf Value = "TR" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (5,6) and BranchID in (0,@BranchID) "
            ElseIf Value = "EDI" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (1,2) and BranchID in (0,@BranchID) "
            ElseIf Value = "OUT" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (3,4) and BranchID in (0,@BranchID) "
            ElseIf Value = "COMS" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (25,26) and BranchID in (0,@BranchID) "
            ElseIf Value = "COCE" Then
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=5"
            ElseIf Value = "GCU" Then
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=7"
            ElseIf Value = "CC" Then
                cmdS.CommandText = "Select count(*) as D from Currency"
            ElseIf Value = "GAS" Then
                cmdS.CommandText = "Select count(*) as D from MainData where MFrmValue=11"
            ElseIf Value = "AS" Then
                ' Unlike the other branch-filtered counts, AS matches the current branch only, so
                ' assets stored under branch 0 are not counted.
                cmdS.CommandText = "Select count(*) as D from FxiedAssets where BranchID=@BranchID"
            ElseIf Value = "QSAI" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (8) and BranchID in (0,@BranchID) "
            ElseIf Value = "PPUI" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (11) and BranchID in (0,@BranchID) "
            ElseIf Value = "PLNP" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (27) and BranchID in (0,@BranchID) "
            ElseIf Value = "PRO" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (23) and BranchID in (0,@BranchID) "
            ElseIf Value = "RPRO" Then
                cmdS.CommandText = "Select count(*) as D from AllInvoices where FrmValue in (24) and BranchID in (0,@BranchID) "
            End If
            ' Reads the single count(*) value as in GetCountSend.
            Dim dr As SqlDataReader = cmdS.ExecuteReader()
            If dr.Read() Then
                GetCount = CInt(Val(dr(0).ToString()))
            End If
            dr.Close()
            Con.Close()

            Return GetCount


        Catch ex As Exception
            GetCount = 0
            Con.Close()
        End Try
        Exit Function
    End Function
    ''' <summary>
    ''' Appends one summary row per record kind to CountsData, 35 in all. Each row costs three
    ''' GetCountSend calls and one GetCount call, so one refresh runs 140 queries, each on a new
    ''' connection. The rows appear in D2 in the order they are added.
    ''' </summary>
    Private Sub ADDTotalSend()
        ' A single Try covers every row, so an exception while building one row stops the rest;
        ' rows added before it stay in the table and the grid.
        Try
            '======================================================Counts Branches======================================================
            Dim row4 As DataRow = Tb.Tables("CountsData").NewRow()
            row4("TypeName1") = Clsmain.GetMsg("BranchRecord")
            ' NameButton 0 feeds the add column, 1 the edit column and 2 the delete column, the
            ' same for every kind below.
            row4("AddRow1") = GetCountSend("BR", 0)
            row4("EditRow1") = GetCountSend("BR", 1)
            row4("DeleteRow1") = GetCountSend("BR", 2)
            ' The total comes from the kind's own table, not from the log, so it can differ from
            ' adds minus deletes.
            row4("CountRow1") = GetCount("BR")
            ' Stores the short code on the row so the printed data set carries it with each kind.
            row4("Frm") = "BR"
            ' Adding to the bound table shows the row in D2 at once and raises D2_RowsAdded, which
            ' renumbers column S.
            Tb.Tables("CountsData").Rows.Add(row4)
            '======================================================Counts Warehouse======================================================
            Dim row5 As DataRow = Tb.Tables("CountsData").NewRow()
            row5("TypeName1") = Clsmain.GetMsg("WarehouseRecord")
            row5("AddRow1") = GetCountSend("WR", 0)
            row5("EditRow1") = GetCountSend("WR", 1)
            row5("DeleteRow1") = GetCountSend("WR", 2)
            row5("CountRow1") = GetCount("WR")
            row5("Frm") = "WR"
            Tb.Tables("CountsData").Rows.Add(row5)
            '======================================================Counts Users======================================================
            Dim row6 As DataRow = Tb.Tables("CountsData").NewRow()
            row6("TypeName1") = Clsmain.GetMsg("UserRecord")
            row6("AddRow1") = GetCountSend("US", 0)
            row6("EditRow1") = GetCountSend("US", 1)
            row6("DeleteRow1") = GetCountSend("US", 2)
            row6("CountRow1") = GetCount("US")
            row6("Frm") = "US"
            Tb.Tables("CountsData").Rows.Add(row6)
            '======================================================Counts Salesman======================================================
            Dim row33 As DataRow = Tb.Tables("CountsData").NewRow()
            row33("TypeName1") = Clsmain.GetMsg("SalesmanRecord")
            row33("AddRow1") = GetCountSend("SU", 0)
            row33("EditRow1") = GetCountSend("SU", 1)
            row33("DeleteRow1") = GetCountSend("SU", 2)
            row33("CountRow1") = GetCount("SU")
            row33("Frm") = "SU"
            Tb.Tables("CountsData").Rows.Add(row33)
            '======================================================Counts Suppliers======================================================
            Dim row13 As DataRow = Tb.Tables("CountsData").NewRow()
            row13("TypeName1") = Clsmain.GetMsg("SupplierRecord")
            row13("AddRow1") = GetCountSend("PR", 0)
            row13("EditRow1") = GetCountSend("PR", 1)
            row13("DeleteRow1") = GetCountSend("PR", 2)
            row13("CountRow1") = GetCount("PR")
            row13("Frm") = "PR"
            Tb.Tables("CountsData").Rows.Add(row13)
            '======================================================Counts Clients======================================================
            Dim row14 As DataRow = Tb.Tables("CountsData").NewRow()
            row14("TypeName1") = Clsmain.GetMsg("CustomerRecord")
            row14("AddRow1") = GetCountSend("CU", 0)
            row14("EditRow1") = GetCountSend("CU", 1)
            row14("DeleteRow1") = GetCountSend("CU", 2)
            row14("CountRow1") = GetCount("CU")
            row14("Frm") = "CU"
            Tb.Tables("CountsData").Rows.Add(row14)
            '======================================================Counts Units======================================================
            Dim row7 As DataRow = Tb.Tables("CountsData").NewRow()
            row7("TypeName1") = Clsmain.GetMsg("UnitRecord")
            row7("AddRow1") = GetCountSend("UN", 0)
            row7("EditRow1") = GetCountSend("UN", 1)
            row7("DeleteRow1") = GetCountSend("UN", 2)
            row7("CountRow1") = GetCount("UN")
            row7("Frm") = "UN"
            Tb.Tables("CountsData").Rows.Add(row7)
            '======================================================Counts Categories======================================================
            Dim row8 As DataRow = Tb.Tables("CountsData").NewRow()
            row8("TypeName1") = Clsmain.GetMsg("ClassRecord")
            row8("AddRow1") = GetCountSend("ClS", 0)
            row8("EditRow1") = GetCountSend("ClS", 1)
            row8("DeleteRow1") = GetCountSend("ClS", 2)
            row8("CountRow1") = GetCount("ClS")
            row8("Frm") = "ClS"
            Tb.Tables("CountsData").Rows.Add(row8)
            '======================================================Counts Groups======================================================
            Dim row9 As DataRow = Tb.Tables("CountsData").NewRow()
            row9("TypeName1") = Clsmain.GetMsg("GroupsRecord")
            row9("AddRow1") = GetCountSend("GR", 0)
            row9("EditRow1") = GetCountSend("GR", 1)
            row9("DeleteRow1") = GetCountSend("GR", 2)
            row9("CountRow1") = GetCount("GR")
            row9("Frm") = "GR"
            Tb.Tables("CountsData").Rows.Add(row9)
            '======================================================Counts Company======================================================
            Dim row10 As DataRow = Tb.Tables("CountsData").NewRow()
            row10("TypeName1") = Clsmain.GetMsg("CompanyRecord")
            row10("AddRow1") = GetCountSend("CO", 0)
            row10("EditRow1") = GetCountSend("CO", 1)
            row10("DeleteRow1") = GetCountSend("CO", 2)
            row10("CountRow1") = GetCount("CO")
            row10("Frm") = "CO"
            Tb.Tables("CountsData").Rows.Add(row10)
            '======================================================Counts Cashier======================================================
            Dim row3 As DataRow = Tb.Tables("CountsData").NewRow()
            row3("TypeName1") = Clsmain.GetMsg("CashierRecord")
            row3("AddRow1") = GetCountSend("BA", 0)
            row3("EditRow1") = GetCountSend("BA", 1)
            row3("DeleteRow1") = GetCountSend("BA", 2)
            row3("CountRow1") = GetCount("BA")
            row3("Frm") = "BA"
            Tb.Tables("CountsData").Rows.Add(row3)
            '======================================================Counts Employees======================================================
            Dim row15 As DataRow = Tb.Tables("CountsData").NewRow()
            row15("TypeName1") = Clsmain.GetMsg("EmployeeRecord")
            row15("AddRow1") = GetCountSend("EM", 0)
            row15("EditRow1") = GetCountSend("EM", 1)
            row15("DeleteRow1") = GetCountSend("EM", 2)
            row15("CountRow1") = GetCount("EM")
            row15("Frm") = "EM"
            Tb.Tables("CountsData").Rows.Add(row15)
            '======================================================Counts CentersCost======================================================
            Dim row16 As DataRow = Tb.Tables("CountsData").NewRow()
            row16("TypeName1") = Clsmain.GetMsg("CostCenterRecord")
            row16("AddRow1") = GetCountSend("COCE", 0)
            row16("EditRow1") = GetCountSend("COCE", 1)
            row16("DeleteRow1") = GetCountSend("COCE", 2)
            row16("CountRow1") = GetCount("COCE")
            row16("Frm") = "COCE"
            Tb.Tables("CountsData").Rows.Add(row16)
            '======================================================Counts Items======================================================
            Dim row19 As DataRow = Tb.Tables("CountsData").NewRow()
            row19("TypeName1") = Clsmain.GetMsg("ItemsRecord")
            row19("AddRow1") = GetCountSend("IT", 0)
            row19("EditRow1") = GetCountSend("IT", 1)
            row19("DeleteRow1") = GetCountSend("IT", 2)
            row19("CountRow1") = GetCount("IT")
            row19("Frm") = "IT"
            Tb.Tables("CountsData").Rows.Add(row19)
            '======================================================Counts TreeAccount======================================================
            Dim row22 As DataRow = Tb.Tables("CountsData").NewRow()
            row22("TypeName1") = Clsmain.GetMsg("TreeAccRecord")
            row22("AddRow1") = GetCountSend("AC", 0)
            row22("EditRow1") = GetCountSend("AC", 1)
            row22("DeleteRow1") = GetCountSend("AC", 2)
            row22("CountRow1") = GetCount("AC")
            row22("Frm") = "AC"
            Tb.Tables("CountsData").Rows.Add(row22)
            '======================================================Counts Assets======================================================
            Dim row231 As DataRow = Tb.Tables("CountsData").NewRow()
            row231("TypeName1") = Clsmain.GetMsg("AssetsRecord")
            row231("AddRow1") = GetCountSend("AS", 0)
            row231("EditRow1") = GetCountSend("AS", 1)
            row231("DeleteRow1") = GetCountSend("AS", 2)
            row231("CountRow1") = GetCount("AS")
            row231("Frm") = "AS"
            Tb.Tables("CountsData").Rows.Add(row231)
            '=====================================================Counts PurchasesOrder========================================================================
            Dim row36 As DataRow = Tb.Tables("CountsData").NewRow()
            row36("TypeName1") = Clsmain.GetMsg("PurchasesOrderRecord")
            row36("AddRow1") = GetCountSend("PPUI", 0)
            row36("EditRow1") = GetCountSend("PPUI", 1)
            row36("DeleteRow1") = GetCountSend("PPUI", 2)
            row36("CountRow1") = GetCount("PPUI")
            row36("Frm") = "PPUI"
            Tb.Tables("CountsData").Rows.Add(row36)
            '=====================================================Counts PurchasesInvoice========================================================================
            Dim row35 As DataRow = Tb.Tables("CountsData").NewRow()
            row35("TypeName1") = Clsmain.GetMsg("PurchasesInvoiceRecord")
            row35("AddRow1") = GetCountSend("PUI", 0)
            row35("EditRow1") = GetCountSend("PUI", 1)
            row35("DeleteRow1") = GetCountSend("PUI", 2)
            row35("CountRow1") = GetCount("PUI")
            row35("Frm") = "PUI"
            Tb.Tables("CountsData").Rows.Add(row35)
            '=====================================================Counts PurchasesReturnInvoice========================================================================
            Dim row39 As DataRow = Tb.Tables("CountsData").NewRow()
            row39("TypeName1") = Clsmain.GetMsg("PurchasesReturnInvoiceRecord")
            row39("AddRow1") = GetCountSend("RPUI", 0)
            row39("EditRow1") = GetCountSend("RPUI", 1)
            row39("DeleteRow1") = GetCountSend("RPUI", 2)
            row39("CountRow1") = GetCount("RPUI")
            row39("Frm") = "RPUI"
            Tb.Tables("CountsData").Rows.Add(row39)
            '=====================================================Counts SellQuotationInvoice========================================================================
            Dim row34 As DataRow = Tb.Tables("CountsData").NewRow()
            row34("TypeName1") = Clsmain.GetMsg("QuotationInvoiceRecord")
            row34("AddRow1") = GetCountSend("QSAI", 0)
            row34("EditRow1") = GetCountSend("QSAI", 1)
            row34("DeleteRow1") = GetCountSend("QSAI", 2)
            row34("CountRow1") = GetCount("QSAI")
            row34("Frm") = "QSAI"
            Tb.Tables("CountsData").Rows.Add(row34)
            '=====================================================Counts SellInvoice========================================================================
            Dim row40 As DataRow = Tb.Tables("CountsData").NewRow()
            row40("TypeName1") = Clsmain.GetMsg("SalesInvoiceRecord")
            row40("AddRow1") = GetCountSend("SAI", 0)
            row40("EditRow1") = GetCountSend("SAI", 1)
            row40("DeleteRow1") = GetCountSend("SAI", 2)
            row40("CountRow1") = GetCount("SAI")
            row40("Frm") = "SAI"
            Tb.Tables("CountsData").Rows.Add(row40)
            '=====================================================Counts SellReturnInvoice========================================================================
            Dim row41 As DataRow = Tb.Tables("CountsData").NewRow()
            row41("TypeName1") = Clsmain.GetMsg("ReturnSalesInvoiceRecord")
            row41("AddRow1") = GetCountSend("RSAI", 0)
            row41("EditRow1") = GetCountSend("RSAI", 1)
            row41("DeleteRow1") = GetCountSend("RSAI", 2)
            row41("CountRow1") = GetCount("RSAI")
            row41("Frm") = "RSAI"
            Tb.Tables("CountsData").Rows.Add(row41)
            '=====================================================Counts Ric========================================================================
            Dim row26 As DataRow = Tb.Tables("CountsData").NewRow()
            row26("TypeName1") = Clsmain.GetMsg("ReceiptRecord")
            row26("AddRow1") = GetCountSend("RIC", 0)
            row26("EditRow1") = GetCountSend("RIC", 1)
            row26("DeleteRow1") = GetCountSend("RIC", 2)
            row26("CountRow1") = GetCount("RIC")
            row26("Frm") = "RIC"
            Tb.Tables("CountsData").Rows.Add(row26)
            '=====================================================Counts Pay3========================================================================
            Dim row25 As DataRow = Tb.Tables("CountsData").NewRow()
            row25("TypeName1") = Clsmain.GetMsg("PaymentRecord")
            row25("AddRow1") = GetCountSend("PAY", 0)
            row25("EditRow1") = GetCountSend("PAY", 1)
            row25("DeleteRow1") = GetCountSend("PAY", 2)
            row25("CountRow1") = GetCount("PAY")
            row25("Frm") = "PAY"
            Tb.Tables("CountsData").Rows.Add(row25)
            '=====================================================Counts Dio==========================================================================
            Dim row27 As DataRow = Tb.Tables("CountsData").NewRow()
            row27("TypeName1") = Clsmain.GetMsg("DiscountRecord")
            row27("AddRow1") = GetCountSend("DIS", 0)
            row27("EditRow1") = GetCountSend("DIS", 1)
            row27("DeleteRow1") = GetCountSend("DIS", 2)
            row27("CountRow1") = GetCount("DIS")
            row27("Frm") = "DIS"
            Tb.Tables("CountsData").Rows.Add(row27)
            '=====================================================Counts Por3==========================================================================
            Dim row30 As DataRow = Tb.Tables("CountsData").NewRow()
            row30("TypeName1") = Clsmain.GetMsg("PromissoryRecord")
            row30("AddRow1") = GetCountSend("POR", 0)
            row30("EditRow1") = GetCountSend("POR", 1)
            row30("DeleteRow1") = GetCountSend("POR", 2)
            row30("CountRow1") = GetCount("POR")
            row30("Frm") = "POR"
            Tb.Tables("CountsData").Rows.Add(row30)
            '=====================================================Counts Gid2==========================================================================
            Dim row29 As DataRow = Tb.Tables("CountsData").NewRow()
            row29("TypeName1") = Clsmain.GetMsg("GaidEntryRecord")
            row29("AddRow1") = GetCountSend("GID", 0)
            row29("EditRow1") = GetCountSend("GID", 1)
            row29("DeleteRow1") = GetCountSend("GID", 2)
            row29("CountRow1") = GetCount("GID")
            row29("Frm") = "GID"
            Tb.Tables("CountsData").Rows.Add(row29)
            '=====================================================Counts Ins==========================================================================
            Dim row176 As DataRow = Tb.Tables("CountsData").NewRow()
            row176("TypeName1") = Clsmain.GetMsg("InventoryStockRecord")
            row176("AddRow1") = GetCountSend("INS", 0)
            row176("EditRow1") = GetCountSend("INS", 1)
            row176("DeleteRow1") = GetCountSend("INS", 2)
            row176("CountRow1") = GetCount("INS")
            row176("Frm") = "INS"
            Tb.Tables("CountsData").Rows.Add(row176)
            '=====================================================Counts Tr==========================================================================
            Dim row43 As DataRow = Tb.Tables("CountsData").NewRow()
            row43("TypeName1") = Clsmain.GetMsg("TransferReceiveRecord")
            row43("AddRow1") = GetCountSend("TR", 0)
            row43("EditRow1") = GetCountSend("TR", 1)
            row43("DeleteRow1") = GetCountSend("TR", 2)
            row43("CountRow1") = GetCount("TR")
            row43("Frm") = "TR"
            Tb.Tables("CountsData").Rows.Add(row43)
            '=====================================================Counts Out==========================================================================
            Dim row28 As DataRow = Tb.Tables("CountsData").NewRow()
            row28("TypeName1") = Clsmain.GetMsg("IncomingOutComingRecord")
            row28("AddRow1") = GetCountSend("OUT", 0)
            row28("EditRow1") = GetCountSend("OUT", 1)
            row28("DeleteRow1") = GetCountSend("OUT", 2)
            row28("CountRow1") = GetCount("OUT")
            row28("Frm") = "OUT"
            Tb.Tables("CountsData").Rows.Add(row28)
            '=====================================================Counts Edi==========================================================================
            Dim row177 As DataRow = Tb.Tables("CountsData").NewRow()
            row177("TypeName1") = Clsmain.GetMsg("EditStockRecord")
            row177("AddRow1") = GetCountSend("EDI", 0)
            row177("EditRow1") = GetCountSend("EDI", 1)
            row177("DeleteRow1") = GetCountSend("EDI", 2)
            row177("CountRow1") = GetCount("EDI")
            row177("Frm") = "EDI"
            Tb.Tables("CountsData").Rows.Add(row177)
            '=====================================================Counts Coms==========================================================================
            Dim row48 As DataRow = Tb.Tables("CountsData").NewRow()
            row48("TypeName1") = Clsmain.GetMsg("ComplexStockRecord")
            row48("AddRow1") = GetCountSend("COMS", 0)
            row48("EditRow1") = GetCountSend("COMS", 1)
            row48("DeleteRow1") = GetCountSend("COMS", 2)
            row48("CountRow1") = GetCount("COMS")
            row48("Frm") = "COMS"
            Tb.Tables("CountsData").Rows.Add(row48)
            '=====================================================Counts PlanProduction==========================================================================
            Dim row202 As DataRow = Tb.Tables("CountsData").NewRow()
            row202("TypeName1") = Clsmain.GetMsg("PlanProductionRecord")
            row202("AddRow1") = GetCountSend("PLNP", 0)
            row202("EditRow1") = GetCountSend("PLNP", 1)
            row202("DeleteRow1") = GetCountSend("PLNP", 2)
            row202("CountRow1") = GetCount("PLNP")
            row202("Frm") = "PLNP"
            Tb.Tables("CountsData").Rows.Add(row202)
            '=====================================================Counts Production========================================================================
            Dim row203 As DataRow = Tb.Tables("CountsData").NewRow()
            row203("TypeName1") = Clsmain.GetMsg("ProductionRecord")
            row203("AddRow1") = GetCountSend("PRO", 0)
            row203("EditRow1") = GetCountSend("PRO", 1)
            row203("DeleteRow1") = GetCountSend("PRO", 2)
            row203("CountRow1") = GetCount("PRO")
            row203("Frm") = "PRO"
            Tb.Tables("CountsData").Rows.Add(row203)
            '=====================================================Counts ReceiveProduction========================================================================
            Dim row204 As DataRow = Tb.Tables("CountsData").NewRow()
            row204("TypeName1") = Clsmain.GetMsg("ReceiveProductionRecord")
            row204("AddRow1") = GetCountSend("RPRO", 0)
            row204("EditRow1") = GetCountSend("RPRO", 1)
            row204("DeleteRow1") = GetCountSend("RPRO", 2)
            row204("CountRow1") = GetCount("RPRO")
            row204("Frm") = "RPRO"
            Tb.Tables("CountsData").Rows.Add(row204)
            '================================================================================================================================================
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds keyboard shortcuts for the whole form, checked before child controls see the key.
    ''' keyData holds modifiers too, so an exact match is needed: Shift+F7 does not equal Keys.F7
    ''' and does nothing here.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As _
System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) _
As Boolean
        ' F7 refreshes only while BtnDetails is enabled, so disabling that button turns off the
        ' shortcut as well.
        If (keyData = (Keys.F7)) Then
            If BtnDetails.Enabled = True Then
                FillGridSearch()
            End If
        End If
        If (keyData = (Keys.F4)) Then
            ' F4 prints only while BtnPrint is enabled, matching the button's own state.
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        End If
        ' No value is assigned to the function, so it returns False and each key still goes on to
        ' normal processing after these actions.
        If (keyData = (Keys.Escape)) Then
            Me.Close()
        End If
    End Function

    ''' <summary>
    ''' Hands the current contents of Tb to the report class and opens the report window; it does
    ''' not refresh, so printing before any fill shows an empty or old table.
    ''' </summary>
    Function BTNPRINTED()

        Try
            Dim SearchString As String = ""
            Dim SearchHeader As String = ""

            Dim ReportName As String = ""
            ' Picks the report layout file from the application folder by UI language, one file
            ' for each of the two language values.
            If currentLanguage = "ar-Sa" Then
                ReportName = System.Windows.Forms.Application.StartupPath & "\RptCountsData.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportName = System.Windows.Forms.Application.StartupPath & "\RptCountsDataEng.rpt"
            End If
            Dim ObjRep As New Reports.ClsReport
            ' Passes Tb with "CountsData" as the table name, so the report reads the same table
            ' the grid shows; SearchHeader is passed empty.
            ObjRep.SetvaluesForReport(SearchHeader, Tb, ReportName, "CountsData")
            Dim frmR As New Reports.FrmMainReport
            ' The report form gets no argument here; it relies on the values set through
            ' SetvaluesForReport just before.
            frmR.Show()
        Catch ex As Exception

        End Try

    End Function
    Private Sub BtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetails.Click

        FillGridSearch()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Custom-paints only the caption column, coloring it from that row's CountRow1: green
    ''' normally, red when the total passes 100000. Cells of other columns get default painting.
    ''' </summary>
    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles D2.CellPainting

        Try

            Dim ColorR As System.Drawing.Color
            ColorR = Color.Green
            ' The target column index is read through CurrentRow; if D2 has no current row this
            ' throws, the Catch runs, and the cell keeps default painting.
            If (e.ColumnIndex = (Me.D2.CurrentRow.Cells("TypeName1").ColumnIndex)) Then
                ' For the column header, e.RowIndex is -1, so the row lookup throws before Handled
                ' is set and the header keeps its default look.
                If Val(Me.D2.Rows(e.RowIndex).Cells("CountRow1").Value) > 100000 Then
                    ColorR = Color.Red
                End If

                ' Setting Handled stops the default painting of this cell, so the call below draws
                ' all of it.
                e.Handled = True

                ' Scales the total down by 10000 before passing it, with 10000 as the second
                ' value. CInt rounds halves to even: 45000 gives 4.5 and then 4, 55000 gives 5.5
                ' and then 6, and 250000 gives 25 on red.
                Bar.PintaDegradado(ColorR, e, CInt(CInt(D2.Rows(e.RowIndex).Cells("CountRow1").Value) / 10000), 10000, Color.Orange)

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub D2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles D2.CellContentClick

    End Sub

    ''' <summary>
    ''' Renumbers column S from 1 each time rows are added. Since ADDTotalSend adds one row at a
    ''' time, the full loop runs once per added row.
    ''' </summary>
    Private Sub D2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles D2.RowsAdded
        Try

            Dim intSNo As Integer = 1
            For Each row As DataGridViewRow In D2.Rows
                ' Skips the grid's placeholder new row so the numbering counts data rows only;
                ' with three data rows they get 1, 2 and 3.
                If Not row.IsNewRow Then
                    row.Cells("S").Value = intSNo
                    intSNo = intSNo + 1
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills on Shown rather than Load, so the form is already visible behind the wait form while
    ''' the queries run.
    ''' </summary>
    Private Sub FrmCountAllData_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FillGridSearch()
    End Sub
End Class
