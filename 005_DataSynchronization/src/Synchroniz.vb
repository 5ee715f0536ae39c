' Pulls pending branch-transfer records from AllTransUser and hands each one to SAVERECORDINVOICE,
' then to UPDATETRANSFER. Beside that, it has helpers of three kinds. Rename helpers carry a new
' item or account code through every table that refers to it, inside one transaction. Lookup
' functions return invoice totals. Fill helpers load rows chosen by a code into the shared Tb1
' dataset under fixed table names. Every query runs against SqlConFrom except UpdateItemNo, which
' writes through SqlConTo. The Fill helpers share one dataset and one adapter field, so only the
' most recent call's rows and adapter are kept.
Imports System.Data.SqlClient

Partial Public Class Synchroniz
    Inherits Form

    ''' <summary>
    ''' SqlConFrom is the connection string for almost every query in this class. SqlConTo is read
    ''' only by UpdateItemNo.
    ''' </summary>
    Private SqlConFrom As String
    Private SqlConTo As String

    ''' <summary>
    ''' Tb holds the pending transfer rows in its "AllDataRec" table. LoadDataTransferBranches calls
    ''' Tb.Clear first, so Tb must already hold a DataSet before that method runs.
    ''' </summary>
    Private Tb As DataSet
    ''' <summary>
    ''' The command builder attaches to the adapter and derives insert, update and delete commands
    ''' from its single-table select. The same pairing is repeated for Ad1/cmd1 and AdU/cmdU.
    ''' </summary>
    Private Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder

    ''' <summary>
    ''' Tb1, Ad1 and cmd1 are shared by every Fill helper. Each call replaces Ad1 and cmd1 and calls
    ''' Tb1.Clear, which empties the rows of every table in the dataset, not just the one being
    ''' filled. For example, FillAccount followed by FillCountry leaves "Accounts" with no rows.
    ''' </summary>
    Private Tb1 As DataSet
    Private Ad1 As SqlDataAdapter
    Private cmd1 As SqlCommandBuilder
    ''' <summary>
    ''' TbU is a DataTable, not a DataSet, and only FillGridUnit fills it. It must exist before that
    ''' call because FillGridUnit clears it.
    ''' </summary>
    Private TbU As DataTable
    Private AdU As SqlDataAdapter
    Private cmdU As SqlCommandBuilder


    ''' <summary>
    ''' The query keeps TypeForm 27 rows for this branch that are not initialization rows and whose
    ''' ID is not yet listed as a LastID in SynchronizationCount for the same branch. That exclusion
    ''' is how rows handled on an earlier run are skipped.
    ''' </summary>
    Sub LoadDataTransferBranches()
        Try
            Tb.Clear()
            Ad = New SqlDataAdapter("Select * from AllTransUser where TypeForm=27 and AllBranch=@BranchID and InitializationDate<>'true' and ID not in (Select LastID from SynchronizationCount where BranchID=@BranchID)", SqlConFrom)
            ' One named parameter serves both @BranchID references in the query text. A Nothing
            ' BranchID is sent as an empty string.
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            cmd = New SqlCommandBuilder(Ad)
            ' The earlier Clear means "AllDataRec" holds only this run's rows. Without it, each
            ' Fill would append to the previous run's rows.
            Ad.Fill(Tb, "AllDataRec")
            For I As Integer = 0 To Tb.Tables("AllDataRec").Rows.Count - 1
                ' The column text is compared with the number 27, so VB converts it to a number
                ' first. "27" matches, and a non-numeric value would throw into the Catch below.
                If Tb.Tables("AllDataRec").Rows(I)("TypeForm").ToString = 27 Then
                    ' Arguments are passed by position: NameButton, No, BranchID, the literal 5,
                    ' DisForm and TypeForm, all as text except the literal.
                    SAVERECORDINVOICE(Tb.Tables("AllDataRec").Rows(I)("NameButton").ToString, Tb.Tables("AllDataRec").Rows(I)("No").ToString, Tb.Tables("AllDataRec").Rows(I)("BranchID").ToString, 5, Tb.Tables("AllDataRec").Rows(I)("DisForm").ToString, Tb.Tables("AllDataRec").Rows(I)("TypeForm").ToString)
                    ' Runs only after SAVERECORDINVOICE returns without throwing. Any exception
                    ' leaves the loop through the outer Catch, which logs it and marks the run
                    ' as failed; the remaining rows are skipped. Rows handled before it stay
                    ' handled.
                    UPDATETRANSFER(Tb.Tables("AllDataRec").Rows(I)("ID").ToString)
                End If
            Next
        Catch ex As Exception
            ' This Catch is also reached when Tb is Nothing or the select fails. In that case no
            ' row has been processed.
            Conf = False
            Clsmain.writeDebug(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when ItemID is empty or already equal to ItemNo. A Nothing ItemID counts as
    ''' empty, because VB compares Nothing strings as "". Example: ItemID "A1" and ItemNo "B7"
    ''' change every A1 in the six columns below to B7.
    ''' </summary>
    Sub UpdateItemNo(ItemID As String, ItemNo As String)
        Try
            If ItemID <> "" Then
                If ItemID <> ItemNo Then
                    Dim D As New SqlConnection
                    ' Unlike the other methods in this class, this rename runs against SqlConTo.
                    D.ConnectionString = SqlConTo
                    If D.State = ConnectionState.Closed Then D.Open()
                    Dim ComD1 As New SqlCommand
                    ComD1.Connection = D
                    ComD1.CommandType = CommandType.Text
                    ' The updates run in one transaction. If one throws, the transaction is
                    ' rolled back and the error is passed on to the caller. Items
                    ' is renamed first, then the tables that reference it.
                    Dim Tr As SqlTransaction = Nothing
                    Try
                        Tr = D.BeginTransaction()
                        ComD1.Transaction = Tr
                        ComD1.Parameters.Clear()
                        ' The two parameters are added once and reused by all six statements,
                        ' since every statement text names only @ItemNo and @ItemID.
                        ComD1.Parameters.AddWithValue("@ItemNo", If(ItemNo, ""))
                        ComD1.Parameters.AddWithValue("@ItemID", ItemID)
                        ComD1.CommandText = "Update Items set ItemID=@ItemNo where ItemID=@ItemID"
                        ComD1.ExecuteNonQuery()
                        ComD1.CommandText = "Update ItemsJoin set JoinItem=@ItemNo where JoinItem=@ItemID"
                        ComD1.ExecuteNonQuery()
                        ComD1.CommandText = "Update ItemsProduction set ProductItem=@ItemNo where ProductItem=@ItemID"
                        ComD1.ExecuteNonQuery()
                        ComD1.CommandText = "Update ItemsAlternative set AlterItem=@ItemNo where AlterItem=@ItemID"
                        ComD1.ExecuteNonQuery()
                        ComD1.CommandText = "Update AllInvoicesDetails set ProductItem=@ItemNo where ProductItem=@ItemID"
                        ComD1.ExecuteNonQuery()
                        ComD1.CommandText = "Update AllInvoicesDetails set OfferItem=@ItemNo where OfferItem=@ItemID"
                        ComD1.ExecuteNonQuery()
                        Tr.Commit()
                    Catch ex As Exception
                        ' Tr is still Nothing only if BeginTransaction itself threw, and then
                        ' there is nothing to roll back.
                        If Tr IsNot Nothing Then Tr.Rollback()
                        Throw
                    Finally
                        ComD1.Dispose()
                        D.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Rethrowing here means every failure, including a failure to open the connection,
            ' reaches the caller unchanged.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Cascades an account code through three updates: the account's own AccID, then TreeAccount
    ''' rows whose MainAccountNo pointed at it, then AccountBalance rows. It runs against
    ''' SqlConFrom. The same empty and equal checks as UpdateItemNo apply. If any step fails, all
    ''' three are rolled back.
    ''' </summary>
    Sub UpdateAccNo(AccID As String, AccNo As String)
        Try
            If AccID <> "" Then
                If AccID <> AccNo Then
                    Dim D As New SqlConnection
                    D.ConnectionString = SqlConFrom
                    If D.State = ConnectionState.Closed Then D.Open()
                    Dim ComD1 As New SqlCommand
                    ComD1.Connection = D
                    ComD1.CommandType = CommandType.Text
                    Dim Tr As SqlTransaction = Nothing
                    Try
                        Tr = D.BeginTransaction()
                        ComD1.Transaction = Tr
                        ' The parameter list is cleared before each statement because the name of
                        ' the new-value parameter changes between statements.
                        ComD1.Parameters.Clear()
                        ComD1.CommandText = "Update TreeAccount set AccID=@AccID where AccID=@OldAccID"
                        ' The new value is sent as NVarChar with size 50. It lands at index 0
                        ' because it is the first parameter added after Clear, which is why
                        ' Parameters(0) sets it.
                        ComD1.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        ComD1.Parameters(0).Value = AccNo
                        ComD1.Parameters.AddWithValue("@OldAccID", AccID)
                        ComD1.ExecuteNonQuery()
                        ComD1.Parameters.Clear()
                        ' Runs after the AccID rename, so the TreeAccount rows that pointed at the
                        ' old code as their MainAccountNo get the new code too.
                        ComD1.CommandText = "Update TreeAccount set MainAccountNo=@MainAccountNo where MainAccountNo=@OldAccID"
                        ComD1.Parameters.Add("@MainAccountNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        ComD1.Parameters(0).Value = AccNo
                        ComD1.Parameters.AddWithValue("@OldAccID", AccID)
                        ComD1.ExecuteNonQuery()
                        ComD1.Parameters.Clear()
                        ComD1.CommandText = "Update AccountBalance set MainAccountNo=@MainAccountNo where MainAccountNo=@OldAccID"
                        ComD1.Parameters.Add("@MainAccountNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                        ComD1.Parameters(0).Value = AccNo
                        ComD1.Parameters.AddWithValue("@OldAccID", AccID)
                        ComD1.ExecuteNonQuery()
                        Tr.Commit()
                    Catch ex As Exception
                        If Tr IsNot Nothing Then Tr.Rollback()
                        Throw
                    Finally
                        ComD1.Dispose()
                        D.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets the UpdatePrice flag on the invoice matching the number, form value and branch. When no
    ''' row matches, nothing changes and no error is raised. There is no Catch, so a failure reaches
    ''' the caller after Finally closes the connection.
    ''' </summary>
    Sub UpdatePriceInvoice(NoR As String, BraID As String, Frm As String)
        Dim D As New SqlConnection
        Dim ComD As New SqlCommand
        Try
            D.ConnectionString = SqlConFrom
            If D.State = ConnectionState.Closed Then D.Open()
            ComD.Connection = D
            ComD.CommandType = CommandType.Text
            ComD.Parameters.Clear()
            ComD.CommandText = "Update AllInvoices set UpdatePrice=1 where InvoiceID=@NoR and FrmValue=@Frm and BranchID=@BraID"
            ComD.Parameters.AddWithValue("@NoR", If(NoR, ""))
            ComD.Parameters.AddWithValue("@Frm", If(Frm, ""))
            ComD.Parameters.AddWithValue("@BraID", If(BraID, ""))
            ComD.ExecuteNonQuery()
        Finally
            ComD.Dispose()
            D.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Totals expense Amount for one invoice. The view filters on TypeFrm, while AllInvoices uses
    ''' FrmValue. The result is 0 when no rows match (SUM gives NULL, and Val("") is 0). If the
    ''' connection or query fails, the error is passed on to the caller.
    ''' </summary>
    Function SumExpress(NoR As String, BraID As String, Frm As String)
        Dim D As New SqlConnection
        Dim ComD As New SqlCommand
        Dim Dr As SqlDataReader = Nothing
        Try
            ' The function has no As clause, so it returns Object. The result is the boxed Integer
            ' 0 when nothing is read, and a Double from Val otherwise.
            SumExpress = 0
            D.ConnectionString = SqlConFrom
            ComD.Connection = D
            If D.State = ConnectionState.Closed Then D.Open()
            ComD.CommandText = "Select sum(Amount) As D from View_ExpenssInvoice where InvoiceID=@NoR and BranchID=@BraID and TypeFrm=@Frm"
            ComD.Parameters.AddWithValue("@NoR", If(NoR, ""))
            ComD.Parameters.AddWithValue("@BraID", If(BraID, ""))
            ComD.Parameters.AddWithValue("@Frm", If(Frm, ""))
            Dr = ComD.ExecuteReader
            ' An aggregate query always returns one row, so Read succeeds even when no expense
            ' rows match. The NULL sum becomes "" and Val turns it into 0.
            If Dr.Read Then SumExpress = Val(Dr("D").ToString)
        Finally
            If Dr IsNot Nothing Then Dr.Close()
            ComD.Dispose()
            D.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns NetInv of the first matching invoice, or 0 when there is no match or when NetInv is
    ''' NULL. Any failure is passed on to the caller.
    ''' </summary>
    Function GetNetInvoice(NoR As String, BraID As String, Frm As String)
        Dim D As New SqlConnection
        Dim ComD As New SqlCommand
        Dim Dr As SqlDataReader = Nothing
        Try
            ' Like SumExpress, this returns Object: Integer 0 when nothing is read, otherwise the
            ' Double from Val.
            GetNetInvoice = 0
            D.ConnectionString = SqlConFrom
            ComD.Connection = D
            If D.State = ConnectionState.Closed Then D.Open()
            ComD.CommandText = "Select NetInv from AllInvoices where InvoiceID=@NoR and BranchID=@BraID and FrmValue=@Frm"
            ComD.Parameters.AddWithValue("@NoR", If(NoR, ""))
            ComD.Parameters.AddWithValue("@BraID", If(BraID, ""))
            ComD.Parameters.AddWithValue("@Frm", If(Frm, ""))
            Dr = ComD.ExecuteReader
            ' Only the first row is read. If several invoices share the number, branch and form
            ' value, which one is returned depends on the order SQL Server sends them in.
            If Dr.Read Then GetNetInvoice = Val(Dr("NetInv").ToString)
        Finally
            If Dr IsNot Nothing Then Dr.Close()
            ComD.Dispose()
            D.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs the same UnitsItems query as FillItemPrice, but into TbU rather than Tb1, so it leaves
    ''' Tb1 untouched. The old rows are cleared before Fill, so TbU holds only this item's units for
    ''' the branch.
    ''' </summary>
    Function FillGridUnit(ItemID As String, BraID As String)
        AdU = New SqlDataAdapter("Select * from UnitsItems where ItemID =@ItemID and BranchID=@BraID", SqlConFrom)
        AdU.SelectCommand.Parameters.AddWithValue("@ItemID", If(ItemID, ""))
        AdU.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
        cmdU = New SqlCommandBuilder(AdU)
        TbU.Clear()
        AdU.Fill(TbU)
    End Function
    ''' <summary>
    ''' Loads the BranchsAndWarehouse rows whose code and type both match into "Branches".
    ''' </summary>
    Private Sub FillBranchWarehouse(ByVal NoR As String, ByVal T As String)
        Ad1 = New SqlDataAdapter("Select * from BranchsAndWarehouse where BwCodeID=@NoR and BWType=@T", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@T", If(T, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Branches")
    End Sub
    ''' <summary>
    ''' Loads the TreeAccount row whose AccID equals the argument into "Accounts".
    ''' </summary>
    Private Sub FillAccount(ByVal NoR As String)
        Ad1 = New SqlDataAdapter("Select * from TreeAccount where AccID=@NoR ", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Accounts")
    End Sub
    ''' <summary>
    ''' Loads the group with the given GroupUserNo into "UsersGroups".
    ''' </summary>
    Private Sub FillUsersGroups(ByVal NoR As String)
        Ad1 = New SqlDataAdapter("Select * from UsersGroups where GroupUserNo=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "UsersGroups")
    End Sub
    ''' <summary>
    ''' Clears Tb1 only once and then fills three tables, so "Users", "PermissionUsers" and
    ''' "UserDataPermissionHR" all describe the same UserID. Afterwards, Ad1 and cmd1 point at the
    ''' last adapter, the one for UserDataPermissionHR.
    ''' </summary>
    Private Sub FillUsers(ByVal NoR As String)
        Ad1 = New SqlDataAdapter("Select * from UsersData where UserID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Users")
        Ad1 = New SqlDataAdapter("Select * from UserDataPermission where UserID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Ad1.Fill(Tb1, "PermissionUsers")
        Ad1 = New SqlDataAdapter("Select * from UserDataPermissionHR where UserID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Ad1.Fill(Tb1, "UserDataPermissionHR")
    End Sub
    ''' <summary>
    ''' Loads the CostProduction rows with the given CostNo into "CostProduction".
    ''' </summary>
    Private Sub FillCost(ByVal NoR As String)
        Ad1 = New SqlDataAdapter("Select * from CostProduction where CostNo=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "CostProduction")
    End Sub
    Private Sub FillItemProduction(ByVal NoR As String)
        ' Matches two kinds of rows: those whose ItemID is the argument and whose ProductItem is
        ' '0', and those whose ProductItem is the argument. Example: "P5" loads P5's own '0' rows
        ' plus every row naming P5 as ProductItem.
        Ad1 = New SqlDataAdapter("Select * from ItemsProduction where  ((ItemID=@NoR and ProductItem='0') or (ProductItem=@NoR))", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "ItemsProduction")
    End Sub
    ''' <summary>
    ''' Any error is discarded, so the caller finds "DistributionExpenses" empty, or missing if it
    ''' was never created, with no sign that the load failed.
    ''' </summary>
    Private Sub FillProdctionExpress(ByVal NoR As String, ByVal BraID As String)
        Try
            Ad1 = New SqlDataAdapter("Select * from DistributionExpenses where InvoiceCode=@NoR and BranchID=@BraID", SqlConFrom)
            Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
            Ad1.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1, "DistributionExpenses")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The child tables are loaded only when a header row exists, and they are keyed by the first
    ''' header row's AssetID. When no asset matches, any "FxiedAssetsAdded" and "FxiedAssetsDetails"
    ''' tables left by earlier calls stay in Tb1 with their rows cleared.
    ''' </summary>
    Private Sub FillAssets(ByVal NoR As String, ByVal BraID As String)
        Ad1 = New SqlDataAdapter("Select * from FxiedAssets where AssetCode=@NoR and BranchID=@BraID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "FxiedAssets")
        If Tb1.Tables("FxiedAssets").Rows.Count > 0 Then
            Ad1 = New SqlDataAdapter("Select * from FxiedAssetsAdded where AssetID=@AssetID", SqlConFrom)
            Ad1.SelectCommand.Parameters.AddWithValue("@AssetID", Tb1.Tables("FxiedAssets").Rows(0)("AssetID").ToString)
            cmd1 = New SqlCommandBuilder(Ad1)
            Ad1.Fill(Tb1, "FxiedAssetsAdded")
            Ad1 = New SqlDataAdapter("Select * from FxiedAssetsDetails where AssetID=@AssetID", SqlConFrom)
            Ad1.SelectCommand.Parameters.AddWithValue("@AssetID", Tb1.Tables("FxiedAssets").Rows(0)("AssetID").ToString)
            cmd1 = New SqlCommandBuilder(Ad1)
            Ad1.Fill(Tb1, "FxiedAssetsDetails")
        End If
    End Sub
    ''' <summary>
    ''' Loads the UnitsItems rows for the item and branch into "ItemPrice".
    ''' </summary>
    Private Sub FillItemPrice(ByVal NoR As String, ByVal BraID As String)
        Ad1 = New SqlDataAdapter("Select * from UnitsItems where ItemID=@NoR and BranchID=@BraID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "ItemPrice")
    End Sub
    ''' <summary>
    ''' Loads the Quantity rows for the item and branch into "ItemQuantity".
    ''' </summary>
    Private Sub FillItemQuantity(ByVal NoR As String, ByVal BraID As String)
        Ad1 = New SqlDataAdapter("Select * from Quantity where ItemID=@NoR and BranchID=@BraID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "ItemQuantity")
    End Sub
    Private Sub FillRelted(ByVal NoR As String)
        ' Loads every row of BaracnhAndWarehouseReleted, with no filter, into "Releted".
        Ad1 = New SqlDataAdapter("Select * from BaracnhAndWarehouseReleted ", SqlConFrom)
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Releted")
    End Sub
    ''' <summary>
    ''' Loads the ProviderCustomers rows matching code, form value and branch into "Customers".
    ''' </summary>
    Private Sub FillCustomerProvider(ByVal NoR As String, ByVal BrID As String, ByVal T As String)
        Ad1 = New SqlDataAdapter("Select * from ProviderCustomers where ProviderCustomerCode=@NoR and FrmValueCust=@T and BranchID=@BrID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@T", If(T, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BrID", If(BrID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Customers")
    End Sub
    ''' <summary>
    ''' Loads the CustomersBranch row matching ID and branch into "CustomersBranch".
    ''' </summary>
    Private Sub FillCustomerBranch(ByVal NoR As String, ByVal BrID As String)
        Ad1 = New SqlDataAdapter("Select * from CustomersBranch where ID=@NoR and BranchID=@BrID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BrID", If(BrID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "CustomersBranch")
    End Sub
    ''' <summary>
    ''' Loads the SalesManInfo rows for the code and branch into "Salesman".
    ''' </summary>
    Private Sub FillSalesman(ByVal NoR As String, ByVal BrID As String)
        Ad1 = New SqlDataAdapter("Select * from SalesManInfo where SalesManCode=@NoR and BranchID=@BrID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BrID", If(BrID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Salesman")
    End Sub
    Private Sub FillCustomerPoint(ByVal NoR As String, ByVal T As String)
        ' T is text compared with a number, so VB converts it first: "3" loads the whole
        ' CustomersPoints table, and a non-numeric T throws. Any other number filters on
        ' PoCustomerNo.
        If T = 3 Then
            Ad1 = New SqlDataAdapter("Select * from CustomersPoints", SqlConFrom)
        Else
            Ad1 = New SqlDataAdapter("Select * from CustomersPoints where PoCustomerNo=@NoR", SqlConFrom)
            Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        End If
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "CustomersPoints")
    End Sub

    Private Sub FillJobs(ByVal NoR As String)
        ' Loads the Job row with the given JobID into "Job".
        Ad1 = New SqlDataAdapter("Select * from Job where JobID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Job")
    End Sub
    Private Sub FillQualifications(ByVal NoR As String)
        ' Loads the Qualifications row with the given ID into "Qualifications".
        Ad1 = New SqlDataAdapter("Select * from Qualifications where QualificationID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Qualifications")
    End Sub
    Private Sub FillEmpStatus(ByVal NoR As String)
        ' Loads the EmpStatus rows with the given StTypeID into "EmpStatus".
        Ad1 = New SqlDataAdapter("Select * from EmpStatus where StTypeID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "EmpStatus")
    End Sub
    Private Sub FillEmpProfessions(ByVal NoR As String)
        ' Loads the Professions row with the given IDProfessions into "Professions".
        Ad1 = New SqlDataAdapter("Select * from Professions where IDProfessions=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Professions")
    End Sub
    Private Sub FillDepartment(ByVal NoR As String)
        ' Loads the Departments row with the given DepartmentID into "Departments".
        Ad1 = New SqlDataAdapter("Select * from Departments where DepartmentID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Departments")
    End Sub
    Private Sub FillCarData(ByVal NoR As String)
        ' Loads the CarsData row with the given NoID into "CarsData".
        Ad1 = New SqlDataAdapter("Select * from CarsData where NoID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "CarsData")
    End Sub
    Private Sub FillDataBasic(ByVal NoR As String, ByVal BrID As String, ByVal T As String)
        ' An empty BrID, or a Nothing one (VB compares it as ""), drops the branch filter. Then
        ' matching rows from every branch are loaded. Example: code "M1" with BrID "" loads M1 for
        ' all branches, and BrID "2" loads only branch 2.
        If BrID = "" Then
            Ad1 = New SqlDataAdapter("Select * from MainData where MDCodeID=@NoR and MFrmValue=@T", SqlConFrom)
        Else
            Ad1 = New SqlDataAdapter("Select * from MainData where MDCodeID=@NoR and MFrmValue=@T and MBranchID=@BrID", SqlConFrom)
            Ad1.SelectCommand.Parameters.AddWithValue("@BrID", BrID)
        End If
        ' These parameters are added after the query text is chosen. Both texts use @NoR and @T,
        ' and named parameters do not depend on the order they are added.
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@T", If(T, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "MainData")
    End Sub
    Private Sub FillAttandance(ByVal NoR As String)
        ' Loads the AttendanceEmployessAutomated row with the given ID into the table of the same
        ' name.
        Ad1 = New SqlDataAdapter("Select * from AttendanceEmployessAutomated where ID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "AttendanceEmployessAutomated")

    End Sub
    Private Sub FillDataBasicNotes()
        ' Writes into the same "MainData" table as FillDataBasic, so each of the two methods
        ' replaces the other's rows.
        Ad1 = New SqlDataAdapter("Select * from MainData where MFrmValue=16", SqlConFrom)
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "MainData")

    End Sub
    Private Sub FillComiisionBank(ByVal BrID As String)
        ' Loads every ComissionBank row for the branch into "ComissionBank".
        Ad1 = New SqlDataAdapter("Select * from ComissionBank where BranchID=@BrID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@BrID", If(BrID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "ComissionBank")
    End Sub

#Region "Employees"

    ''' <summary>
    ''' As in FillProdctionExpress, any error is discarded, and "EmployeesDetails" is left cleared
    ''' or missing.
    ''' </summary>
    Private Sub FillEmployees(ByVal NoR As String)
        Try

            Ad1 = New SqlDataAdapter("Select * from EmployeesDetails where EmployeeCode=@NoR", SqlConFrom)
            Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1, "EmployeesDetails")
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Errors are discarded here as well, so a failed load looks the same as a contract that does
    ''' not exist.
    ''' </summary>
    Private Sub FillEmployeesContract(ByVal NoR As String)
        Try
            Ad1 = New SqlDataAdapter("Select * from Contracts where ContractID=@NoR", SqlConFrom)
            Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
            cmd1 = New SqlCommandBuilder(Ad1)
            Tb1.Clear()
            Ad1.Fill(Tb1, "Contracts")
        Catch ex As Exception
        End Try

    End Sub
#End Region
    Private Sub FillMainAccount(ByVal NoR As String)
        ' Loads both tables in full under one Clear, so "MainAccCompany" and "MainAccPurExp" end
        ' up side by side in Tb1.
        Ad1 = New SqlDataAdapter("Select * from MainAccCompany", SqlConFrom)
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "MainAccCompany")
        Ad1 = New SqlDataAdapter("Select * from MainAccPurExp", SqlConFrom)
        cmd1 = New SqlCommandBuilder(Ad1)
        Ad1.Fill(Tb1, "MainAccPurExp")
    End Sub
    Private Sub FillCountry(ByVal NoR As String)
        ' Loads the Country row with the given CountryID into "Country".
        Ad1 = New SqlDataAdapter("Select * from Country where CountryID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Country")
    End Sub
    Private Sub FillCities(ByVal NoR As String)
        ' Loads the Cities row with the given CityID into "Cities".
        Ad1 = New SqlDataAdapter("Select * from Cities where CityID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Cities")
    End Sub
    Private Sub FillCurrency(ByVal NoR As String)
        ' Loads the Currency row with the given CurrencyID into "Currency".
        Ad1 = New SqlDataAdapter("Select * from Currency where CurrencyID=@NoR", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "Currency")
    End Sub
End Class
