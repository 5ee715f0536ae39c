' Writes one item's stock and unit rows from the in-memory DataSet Tb1 into the Quantity and
' UnitsItems tables of a SQL Server database chosen through the SqlConTo or SqlConFrom connection
' strings. UPDATEITEMQUANTITY calls FillItemQuantity and then updates QuantityIn row by row from
' Tb1's ItemQuantity table, with no transaction. The four Insert methods share one pattern: open
' their own connection, begin a transaction, delete the item's existing rows, insert every row of
' a Tb1 table, then commit. The variants ending in 1 delete the rows of every branch except BraID
' and read the Quantity1 or UnitsItems1 tables, while the others delete only BraID's rows and read
' Quantity or UnitsItems. The Tb1 table each Insert method reads must be filled before it is
' called, since none of them loads it.
Imports System.Data.SqlClient
Imports System.Net.Sockets
Partial Public Class Synchroniz
    Inherits System.Windows.Forms.Form


#Region "Function"
#End Region
    ''' <summary>
    ''' Sets QuantityIn on the SqlConTo database for each row of Tb1's ItemQuantity table, matching
    ''' on ItemNo, BraID and the row's WareHouseID and BatchNo. A row that matches no record changes
    ''' nothing and raises no error.
    ''' </summary>
    Public Sub UPDATEITEMQUANTITY(ByVal ItemNo As String, ByVal BraID As String)
        ' FillItemQuantity is given the same item and branch and runs before the loop reads Tb1's
        ' ItemQuantity table.
        FillItemQuantity(ItemNo, BraID)
        Dim Com As SqlClient.SqlCommand
        Dim Consql As New SqlClient.SqlConnection
        Consql.ConnectionString = SqlConTo
        ' A new SqlConnection starts Closed, so Open always runs; it sits outside the Try, so a
        ' failed open leaves the method with nothing yet to release.
        If Consql.State = ConnectionState.Closed Then
            Consql.Open()
        End If
        Com = New SqlClient.SqlCommand
        Com.Connection = Consql

        Try
            For I As Integer = 0 To Tb1.Tables("ItemQuantity").Rows.Count - 1

                Com.CommandType = CommandType.Text
                ' AddWithValue appends, so without this Clear the second row would add a second
                ' set of parameters with the same names and the command would fail.
                Com.Parameters.Clear()
                Com.CommandText = "Update  Quantity " & _
                " Set QuantityIn=@QuantityIn" & _
                " where  ItemID =@ItemID and WareHouseID=@WareHouseID" & _
                " and BranchID=@BranchID and BatchNo=@BatchNo"
                Com.Parameters.AddWithValue("@QuantityIn", Tb1.Tables("ItemQuantity").Rows(I)("QuantityIn"))
                Com.Parameters.AddWithValue("@ItemID", ItemNo)
                Com.Parameters.AddWithValue("@WareHouseID", Tb1.Tables("ItemQuantity").Rows(I)("WareHouseID"))
                Com.Parameters.AddWithValue("@BranchID", BraID)
                ' The filter targets a single batch in one warehouse, so an item held in two
                ' batches needs two rows in ItemQuantity to update both.
                Com.Parameters.AddWithValue("@BatchNo", Tb1.Tables("ItemQuantity").Rows(I)("BatchNo").ToString)
                Com.ExecuteNonQuery()
            Next
        Catch ex As Exception
            ' Each update has already committed on its own, so if the third of five updates
            ' throws, the first two stay written while the command and connection are released
            ' before the rethrow.
            Com.Dispose()
            Consql.Close()
            Throw
        End Try
        Com.Dispose()
        Consql.Close()
    End Sub
    ''' <summary>
    ''' Replaces the Quantity rows of item NoR in every branch other than BraID with the rows of
    ''' Tb1's Quantity1 table, in one transaction. For item A1 and BraID 2, rows for branches 1 and
    ''' 3 are deleted, branch 2's rows stay, and each Quantity1 row is inserted under the BranchID
    ''' it carries, so a Quantity1 row carrying branch 2 lands beside the kept ones.
    ''' </summary>
    Private Sub InsertWareDefualet1(ByVal NoR As String, ByVal BraID As String, ByVal TypeQu As String)

        Dim Com As SqlClient.SqlCommand
        Dim Consql As New SqlClient.SqlConnection
        ' Only the exact string "3" selects SqlConFrom; "03" or " 3" fall to SqlConTo.
        If TypeQu = "3" Then
            Consql.ConnectionString = SqlConFrom
        Else
            Consql.ConnectionString = SqlConTo
        End If
        If Consql.State = ConnectionState.Closed Then
            Consql.Open()
        End If
        Com = New SqlClient.SqlCommand
        Com.Connection = Consql
        '' Begin transaction    
        Dim Tran As SqlClient.SqlTransaction
        Tran = Consql.BeginTransaction
        ' A command on a connection with an open local transaction must carry that transaction or
        ' ExecuteNonQuery throws; this one command is reused for the delete and every insert, so
        ' all of them join it.
        Com.Transaction = Tran
        Com.CommandType = CommandType.Text

        Dim RES As Integer
        Try
            Com.Parameters.Clear()
            ' The <> filter removes every other branch's rows for the item; BraID's own rows are
            ' untouched and remain after the commit.
            Com.CommandText = "DELETE FROM [Quantity]  " & _
            " WHERE ItemID=@ItemID and BranchID<>@BranchID "
            Com.Parameters.AddWithValue("@ItemID", NoR)
            Com.Parameters.AddWithValue("@BranchID", BraID)
            RES = Com.ExecuteNonQuery()

            Com.Parameters.Clear()
            For I As Integer = 0 To Tb1.Tables("Quantity1").Rows.Count - 1
                ' A failed insert ends the loop and the whole transaction is rolled back, the
                ' delete included.
                Try
                    ' Clearing inside the loop is what lets one command serve each row; the Clear
                    ' before the loop alone would leave the previous row's thirteen parameters in
                    ' place.
                    Com.Parameters.Clear()
                    Com.CommandText = "Insert into [Quantity]  ([WareHouseID] ,[ItemID],[BranchID],[QuantityAv],[QuantityIn],[Note],[ExpireDate],[RequestQuantity],[RequestPoint],[ExpireDayNo],[BatchNo],[ColorID],[SizeID]) VALUES (" & _
                  "@WareHouseID,@ItemID,@BranchID,@QuantityAv,@QuantityIn,@Note,@ExpireDate,@RequestQuantity,@RequestPoint,@ExpireDayNo,@BatchNo,@ColorID,@SizeID) "
                    Com.Parameters.AddWithValue("@WareHouseID", Tb1.Tables("Quantity1").Rows(I)("WareHouseID"))
                    Com.Parameters.AddWithValue("@ItemID", Tb1.Tables("Quantity1").Rows(I)("ItemID").ToString)
                    Com.Parameters.AddWithValue("@BranchID", Tb1.Tables("Quantity1").Rows(I)("BranchID"))
                    ' Val reads the leading number of the text and stops at the first character it
                    ' cannot use, so "12.5kg" gives 12.5 and "1,250" gives 1; it returns a Double,
                    ' so these values are sent as floating point.
                    Com.Parameters.AddWithValue("@QuantityAv", Val(Tb1.Tables("Quantity1").Rows(I)("QuantityAv").ToString))
                    Com.Parameters.AddWithValue("@QuantityIn", Val(Tb1.Tables("Quantity1").Rows(I)("QuantityIn").ToString))
                    Com.Parameters.AddWithValue("@Note", Tb1.Tables("Quantity1").Rows(I)("Note").ToString)
                    Com.Parameters.AddWithValue("@ExpireDate", Tb1.Tables("Quantity1").Rows(I)("ExpireDate").ToString)
                    Com.Parameters.AddWithValue("@RequestQuantity", Val(Tb1.Tables("Quantity1").Rows(I)("RequestQuantity").ToString))
                    Com.Parameters.AddWithValue("@RequestPoint", Val(Tb1.Tables("Quantity1").Rows(I)("RequestPoint").ToString))
                    Com.Parameters.AddWithValue("@ExpireDayNo", Val(Tb1.Tables("Quantity1").Rows(I)("ExpireDayNo").ToString))
                    Com.Parameters.AddWithValue("@BatchNo", Tb1.Tables("Quantity1").Rows(I)("BatchNo").ToString)
                    ' ColorID and SizeID, like WareHouseID and BranchID, are passed as the raw
                    ' cell value without ToString, so a DBNull cell is sent as SQL NULL.
                    Com.Parameters.AddWithValue("@ColorID", Tb1.Tables("Quantity1").Rows(I)("ColorID"))
                    Com.Parameters.AddWithValue("@SizeID", Tb1.Tables("Quantity1").Rows(I)("SizeID"))

                    RES = Com.ExecuteNonQuery()
                Catch ex2 As Exception
                    Throw
                End Try

            Next

            ' Commit runs only after the delete and every insert succeed; with an empty Quantity1
            ' table the delete alone is committed, leaving BraID's rows as the item's only
            ' Quantity rows.
            Tran.Commit()
            If RES > 0 Then
            End If
            Com.Dispose()
            Consql.Close()
        Catch ex As Exception
            ' Rollback is reached when the delete, an insert or the commit throws.
            Tran.Rollback()
            ' The exception is not rethrown here, unlike in InsertUnitDefualet1, so the caller
            ' returns normally with the database left as it was before the call.
            Com.Dispose()
            Consql.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same delete-then-insert pattern as InsertWareDefualet1 to UnitsItems, using
    ''' Tb1's UnitsItems1 table: item NoR's rows in every branch except BraID are replaced, and a
    ''' TypeQu of "3" picks SqlConFrom over SqlConTo. Each inserted row supplies its own ItemID and
    ''' BranchID, so NoR only limits the delete.
    ''' </summary>
    Private Sub InsertUnitDefualet1(ByVal NoR As String, ByVal BraID As String, ByVal TypeQu As String)

        Dim Com As SqlClient.SqlCommand
        Dim Consql As New SqlClient.SqlConnection
        If TypeQu = "3" Then
            Consql.ConnectionString = SqlConFrom
        Else
            Consql.ConnectionString = SqlConTo
        End If
        If Consql.State = ConnectionState.Closed Then
            Consql.Open()
        End If
        Com = New SqlClient.SqlCommand
        Com.Connection = Consql
        '' Begin transaction
        Dim Tran As SqlClient.SqlTransaction
        Tran = Consql.BeginTransaction
        Com.Transaction = Tran
        Com.CommandType = CommandType.Text

        Dim RES As Integer
        Try
            ' This inner Catch passes any error from the delete, the loop or the commit on to the
            ' outer Catch, which rolls back, closes the connection and rethrows.
            Try
                Com.Parameters.Clear()
                Com.CommandText = "DELETE FROM UnitsItems  " & _
                " WHERE ItemID=@ItemID and BranchID<>@BranchID"
                Com.Parameters.AddWithValue("@ItemID", NoR)
                Com.Parameters.AddWithValue("@BranchID", BraID)
                RES = Com.ExecuteNonQuery()

                Com.Parameters.Clear()
                For I As Integer = 0 To Tb1.Tables("UnitsItems1").Rows.Count - 1
                    ' Each insert is tried alone; a failing row ends the loop and nothing is
                    ' committed.
                    Try
                        Com.Parameters.Clear()
                        ' The twelve columns listed here pair by name with the twelve parameters
                        ' added below; UnitBarcode and UnitDefaut go as text, while Qty and the
                        ' prices pass through Val and go as Double.
                        Com.CommandText = "Insert into [UnitsItems]  ([ItemID] ,[UnitID],[BranchID],[Qty],[UnitSalesPrice],[UnitMinSalesPrice],[UnitWholePrice],[UnitBarcode],[UnitPriceCost],[UnitPriceAverage],[UnitPriceCostOpen],[UnitDefaut]) VALUES (" & _
                        "@ItemID,@UnitID,@BranchID,@Qty,@UnitSalesPrice,@UnitMinSalesPrice,@UnitWholePrice,@UnitBarcode,@UnitPriceCost,@UnitPriceAverage,@UnitPriceCostOpen,@UnitDefaut) "
                        Com.Parameters.AddWithValue("@ItemID", Tb1.Tables("UnitsItems1").Rows(I)("ItemID").ToString)
                        Com.Parameters.AddWithValue("@UnitID", Tb1.Tables("UnitsItems1").Rows(I)("UnitID"))
                        Com.Parameters.AddWithValue("@BranchID", Tb1.Tables("UnitsItems1").Rows(I)("BranchID"))
                        Com.Parameters.AddWithValue("@Qty", Val(Tb1.Tables("UnitsItems1").Rows(I)("Qty").ToString))
                        Com.Parameters.AddWithValue("@UnitSalesPrice", Val(Tb1.Tables("UnitsItems1").Rows(I)("UnitSalesPrice").ToString))
                        Com.Parameters.AddWithValue("@UnitMinSalesPrice", Val(Tb1.Tables("UnitsItems1").Rows(I)("UnitMinSalesPrice").ToString))
                        Com.Parameters.AddWithValue("@UnitWholePrice", Val(Tb1.Tables("UnitsItems1").Rows(I)("UnitWholePrice").ToString))
                        Com.Parameters.AddWithValue("@UnitBarcode", Tb1.Tables("UnitsItems1").Rows(I)("UnitBarcode").ToString)
                        Com.Parameters.AddWithValue("@UnitPriceCost", Val(Tb1.Tables("UnitsItems1").Rows(I)("UnitPriceCost").ToString))
                        Com.Parameters.AddWithValue("@UnitPriceAverage", Val(Tb1.Tables("UnitsItems1").Rows(I)("UnitPriceAverage").ToString))
                        Com.Parameters.AddWithValue("@UnitPriceCostOpen", Val(Tb1.Tables("UnitsItems1").Rows(I)("UnitPriceCostOpen").ToString))
                        Com.Parameters.AddWithValue("@UnitDefaut", Tb1.Tables("UnitsItems1").Rows(I)("UnitDefaut").ToString)

                        RES = Com.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Throw
                    End Try
                Next
                Tran.Commit()
                If RES > 0 Then
                End If
            Catch ex As Exception
                Throw
            End Try
            Com.Dispose()
            Consql.Close()
        Catch ex As Exception
            ' Rollback undoes the delete and any inserts, and the rethrow below hands the original
            ' error to the caller after the command and connection are released.
            Tran.Rollback()
            Com.Dispose()
            Consql.Close()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the UnitsItems rows of item NoR for branch BraID only, taking the new rows from
    ''' Tb1's UnitsItems table, always on the SqlConTo database. For item A1 and BraID 2, only
    ''' branch 2's unit rows are deleted, rows of other branches stay, and each UnitsItems row is
    ''' inserted under the BranchID it carries. Any failure rolls back and is rethrown.
    ''' </summary>
    Private Sub InsertUnitDefualet(ByVal NoR As String, ByVal BraID As String)

        Dim Com As SqlClient.SqlCommand
        Dim Consql As New SqlClient.SqlConnection
        Consql.ConnectionString = SqlConTo
        If Consql.State = ConnectionState.Closed Then
            Consql.Open()
        End If
        Com = New SqlClient.SqlCommand
        Com.Connection = Consql
        '' Begin transaction
        Dim Tran As SqlClient.SqlTransaction
        Tran = Consql.BeginTransaction
        Com.Transaction = Tran
        Com.CommandType = CommandType.Text

        Dim RES As Integer
        Try
            ' As in InsertUnitDefualet1, errors from the delete, the inserts or the commit pass on
            ' to the outer Catch, which rolls back.
            Try
                Com.Parameters.Clear()
                ' The filter here is BranchID=@BranchID, the reverse of the <> used in
                ' InsertUnitDefualet1, so this method touches only the given branch.
                Com.CommandText = "DELETE FROM UnitsItems  " & _
                " WHERE ItemID=@ItemID and BranchID=@BranchID"
                Com.Parameters.AddWithValue("@ItemID", NoR)
                Com.Parameters.AddWithValue("@BranchID", BraID)
                RES = Com.ExecuteNonQuery()

                Com.Parameters.Clear()
                For I As Integer = 0 To Tb1.Tables("UnitsItems").Rows.Count - 1
                    Try
                        Com.Parameters.Clear()
                        Com.CommandText = "Insert into [UnitsItems]  ([ItemID] ,[UnitID],[BranchID],[Qty],[UnitSalesPrice],[UnitMinSalesPrice],[UnitWholePrice],[UnitBarcode],[UnitPriceCost],[UnitPriceAverage],[UnitPriceCostOpen],[UnitDefaut]) VALUES (" & _
                        "@ItemID,@UnitID,@BranchID,@Qty,@UnitSalesPrice,@UnitMinSalesPrice,@UnitWholePrice,@UnitBarcode,@UnitPriceCost,@UnitPriceAverage,@UnitPriceCostOpen,@UnitDefaut) "
                        Com.Parameters.AddWithValue("@ItemID", Tb1.Tables("UnitsItems").Rows(I)("ItemID").ToString)
                        Com.Parameters.AddWithValue("@UnitID", Tb1.Tables("UnitsItems").Rows(I)("UnitID"))
                        Com.Parameters.AddWithValue("@BranchID", Tb1.Tables("UnitsItems").Rows(I)("BranchID"))
                        Com.Parameters.AddWithValue("@Qty", Val(Tb1.Tables("UnitsItems").Rows(I)("Qty").ToString))
                        Com.Parameters.AddWithValue("@UnitSalesPrice", Val(Tb1.Tables("UnitsItems").Rows(I)("UnitSalesPrice").ToString))
                        Com.Parameters.AddWithValue("@UnitMinSalesPrice", Val(Tb1.Tables("UnitsItems").Rows(I)("UnitMinSalesPrice").ToString))
                        Com.Parameters.AddWithValue("@UnitWholePrice", Val(Tb1.Tables("UnitsItems").Rows(I)("UnitWholePrice").ToString))
                        Com.Parameters.AddWithValue("@UnitBarcode", Tb1.Tables("UnitsItems").Rows(I)("UnitBarcode").ToString)
                        Com.Parameters.AddWithValue("@UnitPriceCost", Val(Tb1.Tables("UnitsItems").Rows(I)("UnitPriceCost").ToString))
                        Com.Parameters.AddWithValue("@UnitPriceAverage", Val(Tb1.Tables("UnitsItems").Rows(I)("UnitPriceAverage").ToString))
                        Com.Parameters.AddWithValue("@UnitPriceCostOpen", Val(Tb1.Tables("UnitsItems").Rows(I)("UnitPriceCostOpen").ToString))
                        Com.Parameters.AddWithValue("@UnitDefaut", Tb1.Tables("UnitsItems").Rows(I)("UnitDefaut").ToString)

                        ' RES keeps only the latest statement's row count, which is the last
                        ' insert's or, when the table is empty, the delete's.
                        RES = Com.ExecuteNonQuery()
                    Catch ex2 As Exception
                        Throw
                    End Try
                Next
                Tran.Commit()
                If RES > 0 Then
                End If
            Catch ex As Exception
                Throw
            End Try
            Com.Dispose()
            Consql.Close()
        Catch ex As Exception
            Tran.Rollback()
            Com.Dispose()
            Consql.Close()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Replaces item NoR's Quantity rows for branch BraID alone with the rows of Tb1's Quantity
    ''' table on the SqlConTo database. Any error rolls back both the delete and the inserts, and,
    ''' as in InsertWareDefualet1, the error is not rethrown, so the caller returns normally either
    ''' way.
    ''' </summary>
    Private Sub InsertWareDefualet(ByVal NoR As String, ByVal BraID As String)
        Dim Com As SqlClient.SqlCommand
        Dim Consql As New SqlClient.SqlConnection
        Consql.ConnectionString = SqlConTo
        If Consql.State = ConnectionState.Closed Then
            Consql.Open()
        End If
        Com = New SqlClient.SqlCommand
        Com.Connection = Consql

        '' Begin transaction
        Dim Tran As SqlClient.SqlTransaction
        Tran = Consql.BeginTransaction
        Com.Transaction = Tran
        Com.CommandType = CommandType.Text

        Dim RES As Integer
        Try
            Com.Parameters.Clear()
            ' Only BraID's rows for the item are removed, so stock held by other branches survives
            ' this method.
            Com.CommandText = "DELETE FROM [Quantity]  " & _
            " WHERE ItemID=@ItemID and BranchID=@BranchID "
            Com.Parameters.AddWithValue("@ItemID", NoR)
            Com.Parameters.AddWithValue("@BranchID", BraID)
            RES = Com.ExecuteNonQuery()

            Com.Parameters.Clear()
            For I As Integer = 0 To Tb1.Tables("Quantity").Rows.Count - 1
                ' A failed insert ends the loop; the delete and the inserts are rolled back
                ' together.
                Try
                    Com.Parameters.Clear()
                    Com.CommandText = "Insert into [Quantity]  ([WareHouseID] ,[ItemID],[BranchID],[QuantityAv],[QuantityIn],[Note],[ExpireDate],[RequestQuantity],[RequestPoint],[ExpireDayNo],[BatchNo],[ColorID],[SizeID]) VALUES (" & _
                  "@WareHouseID,@ItemID,@BranchID,@QuantityAv,@QuantityIn,@Note,@ExpireDate,@RequestQuantity,@RequestPoint,@ExpireDayNo,@BatchNo,@ColorID,@SizeID) "
                    Com.Parameters.AddWithValue("@WareHouseID", Tb1.Tables("Quantity").Rows(I)("WareHouseID"))
                    Com.Parameters.AddWithValue("@ItemID", Tb1.Tables("Quantity").Rows(I)("ItemID").ToString)
                    Com.Parameters.AddWithValue("@BranchID", Tb1.Tables("Quantity").Rows(I)("BranchID"))
                    Com.Parameters.AddWithValue("@QuantityAv", Val(Tb1.Tables("Quantity").Rows(I)("QuantityAv").ToString))
                    Com.Parameters.AddWithValue("@QuantityIn", Val(Tb1.Tables("Quantity").Rows(I)("QuantityIn").ToString))
                    Com.Parameters.AddWithValue("@Note", Tb1.Tables("Quantity").Rows(I)("Note").ToString)
                    Com.Parameters.AddWithValue("@ExpireDate", Tb1.Tables("Quantity").Rows(I)("ExpireDate").ToString)
                    Com.Parameters.AddWithValue("@RequestQuantity", Val(Tb1.Tables("Quantity").Rows(I)("RequestQuantity").ToString))
                    Com.Parameters.AddWithValue("@RequestPoint", Val(Tb1.Tables("Quantity").Rows(I)("RequestPoint").ToString))
                    Com.Parameters.AddWithValue("@ExpireDayNo", Val(Tb1.Tables("Quantity").Rows(I)("ExpireDayNo").ToString))
                    Com.Parameters.AddWithValue("@BatchNo", Tb1.Tables("Quantity").Rows(I)("BatchNo").ToString)
                    Com.Parameters.AddWithValue("@ColorID", Tb1.Tables("Quantity").Rows(I)("ColorID"))
                    Com.Parameters.AddWithValue("@SizeID", Tb1.Tables("Quantity").Rows(I)("SizeID"))

                    RES = Com.ExecuteNonQuery()
                Catch ex2 As Exception
                    Throw
                End Try

            Next
            ' Commit happens after the loop once every insert has succeeded; the outer Rollback
            ' covers a failing delete, insert or commit.
            Tran.Commit()
            If RES > 0 Then
            End If
            ' Release sits inside the Try after the commit, so the success path and the Catch each
            ' dispose the command and close the connection once.
            Com.Dispose()
            Consql.Close()
        Catch ex As Exception
            Tran.Rollback()
            Com.Dispose()
            Consql.Close()
        End Try
    End Sub
End Class
