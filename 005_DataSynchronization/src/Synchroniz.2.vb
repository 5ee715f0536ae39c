' Each method copies one record, or one set of rows, of a given kind into the database whose
' connection string is SqlConTo, as part of a synchronization form. Each method opens its own
' connection and calls a Fill routine with the record key. It then reads the source rows from the
' matching Tb1 table and lets TypeQu choose the action. For the single-record kinds, 0 or 1 writes
' the row: an insert when a GetEnter lookup returns an empty string, otherwise an update. 2
' deletes by key. Parameters are added in a fixed order and then filled by index, so the Add order
' and the index assignments must stay aligned. Any exception is passed to SAVERECORDCONFLICT with
' the same arguments and its message is logged through Clsmain.writeDebug, after which the command
' is disposed and the connection closed.
Imports System.Data.SqlClient
Imports Classes


Partial Public Class Synchroniz
    Inherits System.Windows.Forms.Form
#Region " Definitions "

    '___________________________________________Synchrozition
    Private Clsmain As ClsClasses
    ''' <summary>
    ''' Set to False in the Catch blocks of the production, user and customer-provider saves;
    ''' nothing in these methods sets it to True.
    ''' </summary>
    Dim Conf As Boolean
#End Region

#Region " Functions "

    ''' <summary>
    ''' Rebuilds the component rows of production item NoR. With TypeQu 0 it deletes the rows whose
    ''' ProductItem is NoR and the row whose ItemID is NoR with ProductItem '0', then inserts every
    ''' row of Tb1's ItemsProduction table. With 2 it only deletes. Example: NoR "15" with three
    ''' source rows removes the old rows for 15 and runs the INSERT three times.
    ''' </summary>
    Sub SAVERECORDITEMPRODCTION(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        Dim SqlConSave As New SqlConnection
        SqlConSave.ConnectionString = SqlConTo
        Dim Cmd As SqlCommand
        Dim Row As Integer
        Dim I As Integer
        ' The connection is opened before the Try, so only errors raised after this point reach
        ' the conflict handling in the Catch.
        If SqlConSave.State = ConnectionState.Closed Then SqlConSave.Open()
        Cmd = New SqlCommand
        Cmd.Connection = SqlConSave
        Cmd.CommandType = CommandType.Text
        Try
            'delete
            FillItemProduction(NoR)
            ' TypeQu is a String compared with a number, so VB converts it: "0" selects this
            ' branch and "2" the delete-only branch. A non-numeric value throws inside the Try and
            ' is recorded as a conflict.
            If TypeQu = 0 Then
                Cmd.CommandText = "Delete ItemsProduction where ProductItem=@NoR"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.ExecuteNonQuery()
                ' The list is cleared between statements because both deletes declare @NoR and the
                ' insert needs its own fresh parameter list.
                Cmd.Parameters.Clear()
                Cmd.CommandText = "Delete ItemsProduction where ItemID=@NoR and ProductItem='0'"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.ExecuteNonQuery()
                Cmd.Parameters.Clear()
                Cmd.CommandText = "INSERT INTO ItemsProduction ([ProductItem],[ItemID],[UnitID],[Quantity],[Price],[Notes],[BatchNo]) VALUES (@ProductItem,@ItemID,@UnitID,@Quantity,@Price,@Notes,@BatchNo)"
            ElseIf TypeQu = 2 Then
                Cmd.CommandText = "Delete ItemsProduction where ProductItem=@NoR"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.ExecuteNonQuery()
                Cmd.Parameters.Clear()
                Cmd.CommandText = "Delete ItemsProduction where ItemID=@NoR and ProductItem='0'"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.ExecuteNonQuery()
                ' Exit Try skips the insert loop but still reaches Dispose and Close after End
                ' Try.
                Exit Try
            End If
            ' The seven parameters are created once and refilled for each row. The indexes used in
            ' the loop are the Add positions, so reordering these lines would send values to the
            ' wrong columns.
            Cmd.Parameters.Add("@ProductItem", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@ItemID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@UnitID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Quantity", SqlDbType.Float).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Price", SqlDbType.Money).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@BatchNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            For I = 0 To Tb1.Tables("ItemsProduction").Rows.Count - 1
                Cmd.Parameters(0).Value = Tb1.Tables("ItemsProduction").Rows(I).Item("ProductItem").ToString
                Cmd.Parameters(1).Value = Tb1.Tables("ItemsProduction").Rows(I).Item("ItemID").ToString
                ' UnitID is passed as text to an Int parameter. SqlClient converts it when the
                ' command runs, and text that is not an integer throws into the Catch.
                Cmd.Parameters(2).Value = Tb1.Tables("ItemsProduction").Rows(I).Item("UnitID").ToString
                ' Val reads leading numeric text as a Double: "12.5" gives 12.5, and an empty
                ' string (which is also what a DBNull cell yields through ToString) gives 0.
                Cmd.Parameters(3).Value = Val(Tb1.Tables("ItemsProduction").Rows(I).Item("Quantity").ToString)
                Cmd.Parameters(4).Value = Val(Tb1.Tables("ItemsProduction").Rows(I).Item("Price").ToString)
                Cmd.Parameters(5).Value = Tb1.Tables("ItemsProduction").Rows(I).Item("Notes").ToString
                Cmd.Parameters(6).Value = Tb1.Tables("ItemsProduction").Rows(I).Item("BatchNo").ToString
                ' One INSERT runs per source row; an empty table means nothing is inserted after
                ' the deletes.
                Row = Cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Conf = False
            ' The record key, the action and the DisDoc and FrmR values go to SAVERECORDCONFLICT
            ' before the message is logged. Statements that already ran are not rolled back,
            ' because no transaction wraps them.
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        Cmd.Dispose()
        SqlConSave.Close()
    End Sub
    ''' <summary>
    ''' Syncs one CostProduction row keyed by CostNo. TypeQu 0 or 1 inserts or updates it. 2 deletes
    ''' the row whose CostNo is NoR. 3 deletes every row whose CostValue equals NoR, which can
    ''' remove several rows at once.
    ''' </summary>
    Sub SAVERECORDCOST(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        Dim SqlConSave As New SqlConnection
        SqlConSave.ConnectionString = SqlConTo
        Dim Cmd As SqlCommand
        Dim Row As Integer
        Dim Enter As String
        If SqlConSave.State = ConnectionState.Closed Then SqlConSave.Open()
        Cmd = New SqlCommand
        Cmd.Connection = SqlConSave
        Try
            'delete
            FillCost(NoR)
            Cmd.CommandType = CommandType.Text
            If TypeQu = 0 Or TypeQu = 1 Then

                ' GetEnter4 is given the table, two column names and NoR. An empty result counts
                ' as "this CostNo does not exist yet" and selects the INSERT; any other result
                ' selects the UPDATE.
                Enter = GetEnter4("CostProduction", "CostNo", "CostNo", NoR)
                If Enter = "" Then
                    Cmd.CommandText = "INSERT INTO [CostProduction] ([CostNo],[CostName],[CostStats],[CostPercent],[AccID],[CostValue],[CostType],[CostNameEng]) " & _
                                             "VALUES (@CostNo,@CostName,@CostStats,@CostPercent,@AccID,@CostValue,@CostType,@CostNameEng) "
                Else
                    ' The UPDATE uses the same parameter names as the INSERT, with @CostNo in the
                    ' WHERE clause, so the one parameter list built below serves both statements.
                    Cmd.CommandText = "Update  CostProduction set CostName=@CostName,CostStats=@CostStats,CostPercent=@CostPercent,AccID=@AccID," & _
                        "CostValue=@CostValue,CostType=@CostType,CostNameEng=@CostNameEng Where  CostNo=@CostNo"
                End If

            ElseIf TypeQu = 2 Then
                Cmd.CommandText = "Delete from dbo.CostProduction  where  CostNo =@NoR"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.ExecuteNonQuery()
                Exit Try
            ElseIf TypeQu = 3 Then
                ' In this branch NoR is matched against CostValue rather than CostNo.
                Cmd.CommandText = "Delete from dbo.CostProduction   where  CostValue =@NoR"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.ExecuteNonQuery()
                Exit Try
            End If
            ' Only the first row of Tb1's CostProduction table is written and any further rows are
            ' ignored. With no rows, nothing executes and Row keeps its default of 0.
            Cmd.Parameters.Add("@CostNo", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostStats", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostPercent", SqlDbType.Float).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostValue", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostType", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            'add
            If Tb1.Tables("CostProduction").Rows.Count > 0 Then
                ' CostNo, CostStats, CostValue and CostType are passed as text to Int parameters
                ' and converted at execution; only CostPercent goes through Val, so a blank
                ' percent becomes 0.
                Cmd.Parameters(0).Value = Tb1.Tables("CostProduction").Rows(0).Item("CostNo").ToString
                Cmd.Parameters(1).Value = Tb1.Tables("CostProduction").Rows(0).Item("CostName").ToString
                Cmd.Parameters(2).Value = Tb1.Tables("CostProduction").Rows(0).Item("CostStats").ToString
                Cmd.Parameters(3).Value = Val(Tb1.Tables("CostProduction").Rows(0).Item("CostPercent").ToString)
                Cmd.Parameters(4).Value = Tb1.Tables("CostProduction").Rows(0).Item("AccID").ToString
                Cmd.Parameters(5).Value = Tb1.Tables("CostProduction").Rows(0).Item("CostValue").ToString
                Cmd.Parameters(6).Value = Tb1.Tables("CostProduction").Rows(0).Item("CostType").ToString
                Cmd.Parameters(7).Value = Tb1.Tables("CostProduction").Rows(0).Item("CostNameEng").ToString
                Row = Cmd.ExecuteNonQuery()
            End If
            If Row > 0 Then
            End If
        Catch ex As Exception
            ' This Catch logs and records the conflict but leaves Conf unchanged.
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        Cmd.Dispose()
        SqlConSave.Close()
    End Sub
    ''' <summary>
    ''' Syncs one UsersData row keyed by UserID. TypeQu 0 or 1 calls the Insert_UsersData or
    ''' Update_UsersData stored procedure, chosen by whether GetEnter4 finds the UserID. TypeQu 2
    ''' deletes the user with a text command, and a successful write then triggers the permission
    ''' inserts for that user.
    ''' </summary>
    Sub SAVERECORDUSERS(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        Dim SqlConSave As New SqlConnection
        SqlConSave.ConnectionString = SqlConTo
        Dim Cmd As SqlCommand
        Dim Row As Integer
        Dim Enter As String
        If SqlConSave.State = ConnectionState.Closed Then SqlConSave.Open()
        Cmd = New SqlCommand
        Cmd.Connection = SqlConSave
        Try
            'delete
            FillUsers(NoR)
            If TypeQu = 0 Or TypeQu = 1 Then
                ' CommandType is set inside each branch because the write path calls a stored
                ' procedure while the delete path runs plain SQL text.
                Cmd.CommandType = CommandType.StoredProcedure
                Enter = GetEnter4("UsersData", "UserID", "UserID", NoR)
                If Enter = "" Then
                    Cmd.CommandText = "Insert_UsersData"
                Else
                    Cmd.CommandText = "Update_UsersData"
                End If
            ElseIf TypeQu = 2 Then
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "Delete from UsersData  where  UserID =@NoR"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.ExecuteNonQuery()
                Exit Try
            End If
            ' For a stored procedure, SqlClient matches these by name, so the names must match the
            ' procedure's parameters; the index assignments below still rely on this Add order.
            Cmd.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@UserName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@UserPassword", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@DiscountCash", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@DiscountCredit", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@NoActive", SqlDbType.Bit).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@TypeUser", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@MinuteWait", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@UserDocPassword", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            'add
            If Tb1.Tables("Users").Rows.Count > 0 Then
                Cmd.Parameters(0).Value = Tb1.Tables("Users").Rows(0).Item("UserID").ToString
                Cmd.Parameters(1).Value = Tb1.Tables("Users").Rows(0).Item("UserName").ToString
                Cmd.Parameters(2).Value = Tb1.Tables("Users").Rows(0).Item("UserPassword").ToString
                ' Val makes the numeric fields tolerant: "5" gives 5, and a blank or DBNull cell
                ' gives 0. TypeUser and MinuteWait are handled the same way.
                Cmd.Parameters(3).Value = Val(Tb1.Tables("Users").Rows(0).Item("DiscountCash").ToString)
                Cmd.Parameters(4).Value = Val(Tb1.Tables("Users").Rows(0).Item("DiscountCredit").ToString)
                ' NoActive is passed as text to a Bit parameter and converted when the procedure
                ' runs; text that does not convert throws into the Catch.
                Cmd.Parameters(5).Value = Tb1.Tables("Users").Rows(0).Item("NoActive").ToString
                Cmd.Parameters(6).Value = Tb1.Tables("Users").Rows(0).Item("Notes").ToString
                Cmd.Parameters(7).Value = Val(Tb1.Tables("Users").Rows(0).Item("TypeUser").ToString)
                Cmd.Parameters(8).Value = Val(Tb1.Tables("Users").Rows(0).Item("MinuteWait").ToString)
                Cmd.Parameters(9).Value = Tb1.Tables("Users").Rows(0).Item("UserDocPassword").ToString
                Row = Cmd.ExecuteNonQuery()
            End If
            ' The two permission routines receive NoR only after the procedure reports at least
            ' one affected row. With no Users row, or with a result of 0 or -1 (what
            ' ExecuteNonQuery returns when row counts are not reported), they are skipped.
            If Row > 0 Then
                INSERTPERMISSIONUSERS(NoR)
                INSERTPERMISSIONUSERSHR(NoR)
            End If
        Catch ex As Exception
            Conf = False
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        Cmd.Dispose()
        SqlConSave.Close()
    End Sub
    ''' <summary>
    ''' Syncs one ProviderCustomers row identified by a three-part key: code NoR, kind T (stored in
    ''' FrmValueCust) and branch BraID. All three parts are used for the existence check and for the
    ''' delete, and TypeQu chooses the stored-procedure insert or update, or the text delete.
    ''' </summary>
    Sub SAVERECORDCUSTOMERPROVIDER(ByVal TypeQu As String, ByVal NoR As String, ByVal BraID As String, ByVal T As String, ByVal DisDoc As String, ByVal FrmR As String)
        Dim SqlConSave As New SqlConnection
        SqlConSave.ConnectionString = SqlConTo
        Dim Cmd As SqlCommand
        Dim Row As Integer
        Dim Enter As String
        If SqlConSave.State = ConnectionState.Closed Then SqlConSave.Open()
        Cmd = New SqlCommand
        Cmd.Connection = SqlConSave
        Try
            'delete
            FillCustomerProvider(NoR, BraID, T)
            If TypeQu = 0 Or TypeQu = 1 Then
                Cmd.CommandType = CommandType.StoredProcedure
                ' GetEnter8 takes three column and value pairs. Example: NoR "7", T "1", BraID "2"
                ' looks for code 7 of kind 1 in branch 2. A code 7 that exists only in another
                ' branch or under another kind counts as absent, so Insert_Customers is chosen.
                Enter = GetEnter8("ProviderCustomers", "ProviderCustomerCode", "ProviderCustomerCode", NoR, "FrmValueCust", T, "BranchID", BraID)
                If Enter = "" Then
                    Cmd.CommandText = "Insert_Customers"
                Else
                    Cmd.CommandText = "Update_Customers"
                End If
            ElseIf TypeQu = 2 Then
                Cmd.CommandType = CommandType.Text
                ' The delete matches all three key parts, so the same code under another kind or
                ' branch is left in place.
                Cmd.CommandText = "Delete from dbo.ProviderCustomers   where  ProviderCustomerCode=@NoR and FrmValueCust=@T and BranchID=@BraID"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.Parameters.AddWithValue("@T", T)
                Cmd.Parameters.AddWithValue("@BraID", BraID)
                Cmd.ExecuteNonQuery()
                Exit Try
            End If
            ' These 28 parameters are filled by index below in the same order, from
            ' ProviderCustomerID at 0 to IdnitityNo at 27.
            Cmd.Parameters.Add("@ProviderCustomerID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@ProviderCustomerCode", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCPerson", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Phone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Fax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCAddress", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PBox", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Zip", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@EMail", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@DiscountPriceType", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@DiscountPriceValue", SqlDbType.Float).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@FrmValueCust", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@SalemanID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@GroupNo", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Notes1", SqlDbType.NText).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Notes2", SqlDbType.NText).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@BarcodeNo", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCType", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Taxable", SqlDbType.Bit).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@IdnitityNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            'add
            If Tb1.Tables("Customers").Rows.Count > 0 Then
                ' Every field is passed as text, including the Int, Float and Bit ones, and
                ' SqlClient converts each when the procedure runs. A blank cell given to a numeric
                ' parameter throws and is recorded as a conflict.
                Cmd.Parameters(0).Value = Tb1.Tables("Customers").Rows(0).Item("ProviderCustomerID").ToString
                Cmd.Parameters(1).Value = Tb1.Tables("Customers").Rows(0).Item("ProviderCustomerCode").ToString
                Cmd.Parameters(2).Value = Tb1.Tables("Customers").Rows(0).Item("BranchID").ToString
                Cmd.Parameters(3).Value = Tb1.Tables("Customers").Rows(0).Item("PCName").ToString
                Cmd.Parameters(4).Value = Tb1.Tables("Customers").Rows(0).Item("PCPerson").ToString
                Cmd.Parameters(5).Value = Tb1.Tables("Customers").Rows(0).Item("Phone").ToString
                Cmd.Parameters(6).Value = Tb1.Tables("Customers").Rows(0).Item("Fax").ToString
                Cmd.Parameters(7).Value = Tb1.Tables("Customers").Rows(0).Item("Mobile").ToString
                Cmd.Parameters(8).Value = Tb1.Tables("Customers").Rows(0).Item("PCAddress").ToString
                Cmd.Parameters(9).Value = Tb1.Tables("Customers").Rows(0).Item("CityID").ToString
                Cmd.Parameters(10).Value = Tb1.Tables("Customers").Rows(0).Item("PBox").ToString
                Cmd.Parameters(11).Value = Tb1.Tables("Customers").Rows(0).Item("Zip").ToString
                Cmd.Parameters(12).Value = Tb1.Tables("Customers").Rows(0).Item("EMail").ToString
                Cmd.Parameters(13).Value = Tb1.Tables("Customers").Rows(0).Item("AccID").ToString
                Cmd.Parameters(14).Value = Tb1.Tables("Customers").Rows(0).Item("DiscountPriceType").ToString
                Cmd.Parameters(15).Value = Tb1.Tables("Customers").Rows(0).Item("DiscountPriceValue").ToString
                ' FrmValueCust is taken from the T argument rather than from the source row, so
                ' the stored row carries the same kind value that the existence check used.
                Cmd.Parameters(16).Value = T
                Cmd.Parameters(17).Value = Tb1.Tables("Customers").Rows(0).Item("CountryID").ToString
                Cmd.Parameters(18).Value = Tb1.Tables("Customers").Rows(0).Item("SalemanID").ToString
                Cmd.Parameters(19).Value = Tb1.Tables("Customers").Rows(0).Item("GroupNo").ToString
                Cmd.Parameters(20).Value = Tb1.Tables("Customers").Rows(0).Item("Notes1").ToString
                Cmd.Parameters(21).Value = Tb1.Tables("Customers").Rows(0).Item("Notes2").ToString
                Cmd.Parameters(22).Value = Tb1.Tables("Customers").Rows(0).Item("BarcodeNo").ToString
                Cmd.Parameters(23).Value = Tb1.Tables("Customers").Rows(0).Item("TaxNo").ToString
                Cmd.Parameters(24).Value = Tb1.Tables("Customers").Rows(0).Item("PCType").ToString
                Cmd.Parameters(25).Value = Tb1.Tables("Customers").Rows(0).Item("Taxable").ToString
                Cmd.Parameters(26).Value = Tb1.Tables("Customers").Rows(0).Item("PCNameEng").ToString
                Cmd.Parameters(27).Value = Tb1.Tables("Customers").Rows(0).Item("IdnitityNo").ToString
                Row = Cmd.ExecuteNonQuery()
            End If
            If Row > 0 Then
            End If
        Catch ex As Exception
            Conf = False
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        Cmd.Dispose()
        SqlConSave.Close()
    End Sub
    ''' <summary>
    ''' Syncs one CustomersBranch row identified by ID = NoR and BranchID = BraID. It writes through
    ''' Insert_CustomersBranch or Update_CustomersBranch, or deletes the row for TypeQu 2.
    ''' </summary>
    Sub SAVERECORDCUSTOMERBRANCH(ByVal TypeQu As String, ByVal NoR As String, ByVal BraID As String, ByVal DisDoc As String, ByVal FrmR As String)
        Dim SqlConSave As New SqlConnection
        SqlConSave.ConnectionString = SqlConTo
        Dim Cmd As SqlCommand
        Dim Row As Integer
        Dim Enter As String
        If SqlConSave.State = ConnectionState.Closed Then SqlConSave.Open()
        Cmd = New SqlCommand
        Cmd.Connection = SqlConSave
        Try
            'delete
            FillCustomerBranch(NoR, BraID)
            If TypeQu = 0 Or TypeQu = 1 Then
                Cmd.CommandType = CommandType.StoredProcedure
                ' The existence check looks at the ID column, while the procedures receive the
                ' row's CustomerID value as @CustomerID.
                Enter = GetEnter6("CustomersBranch", "ID", "ID", NoR, "BranchID", BraID)
                If Enter = "" Then
                    Cmd.CommandText = "Insert_CustomersBranch"
                Else
                    Cmd.CommandText = "Update_CustomersBranch"
                End If
            ElseIf TypeQu = 2 Then
                Cmd.CommandType = CommandType.Text
                ' The delete needs both NoR and BraID, so a row with the same ID in another branch
                ' is kept.
                Cmd.CommandText = "Delete from dbo.CustomersBranch   where  ID=@NoR and BranchID=@BraID"
                Cmd.Parameters.AddWithValue("@NoR", NoR)
                Cmd.Parameters.AddWithValue("@BraID", BraID)
                Cmd.ExecuteNonQuery()
                Exit Try
            End If
            Cmd.Parameters.Add("@CustomerID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCPerson", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Phone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Fax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PCAddress", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@PBox", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@Zip", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@EMail", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@SalemanID", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            'add
            If Tb1.Tables("CustomersBranch").Rows.Count > 0 Then
                Cmd.Parameters(0).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("CustomerID").ToString
                Cmd.Parameters(1).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("BranchID").ToString
                Cmd.Parameters(2).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("PCName").ToString
                Cmd.Parameters(3).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("PCPerson").ToString
                Cmd.Parameters(4).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("Phone").ToString
                Cmd.Parameters(5).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("Fax").ToString
                Cmd.Parameters(6).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("Mobile").ToString
                Cmd.Parameters(7).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("PCAddress").ToString
                Cmd.Parameters(8).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("CityID").ToString
                Cmd.Parameters(9).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("PBox").ToString
                Cmd.Parameters(10).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("Zip").ToString
                Cmd.Parameters(11).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("EMail").ToString
                ' AccID is always sent as 0 rather than read from the source row.
                Cmd.Parameters(12).Value = 0
                Cmd.Parameters(13).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("CountryID").ToString
                Cmd.Parameters(14).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("SalemanID").ToString
                Cmd.Parameters(15).Value = Tb1.Tables("CustomersBranch").Rows(0).Item("TaxNo").ToString
            End If
            ' This execute sits outside the row-count check, so the procedure is called even when
            ' Tb1's CustomersBranch table has no rows and the parameter values were never set.
            Row = Cmd.ExecuteNonQuery()
            If Row > 0 Then
            End If
        Catch ex As Exception
            ' As in the cost save, this Catch records the conflict and logs the message without
            ' touching Conf.
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        ' Dispose and Close run after the Try on every path, including Exit Try and the Catch.
        Cmd.Dispose()
        SqlConSave.Close()
    End Sub

#End Region

End Class
