' Copies one invoice into the target database reached through SqlConTo, deleting, skipping or
' replacing it according to a mode flag. SAVERECORDINVOICE loads the source data with FillInvoice,
' looks up whether the invoice already exists for the branch, number and form value, then deletes
' or inserts it through stored procedures. The header comes from the AllInvoices row of the shared
' Tb1 dataset and the detail lines from TableInvDetail as a table-valued parameter. After a
' successful insert, the payment rows, the production expense rows and a customer-points transfer
' follow. InsertExpensesProduction replaces one invoice's expense rows inside its own transaction,
' and errors inside the main method's Try block are logged and recorded as a conflict rather than
' propagated.
Imports System.Data.SqlClient
Imports Classes

Partial Public Class Synchroniz
    Inherits Form

    Dim TableInvDetail As DataTable

    ''' <summary>
    ''' When an existing invoice is found, TypeQu chooses the action: 0 leaves it untouched, 1
    ''' deletes it and reinserts it under the same code, and 2 only deletes it, plus its production
    ''' expenses for form values 23 and 28. When no invoice is found, mode 2 does nothing and the
    ''' other modes insert under a new code. DisDoc and FrmR are only passed on to
    ''' SAVERECORDCONFLICT on failure.
    ''' </summary>
    Public Sub SAVERECORDINVOICE(ByVal TypeQu As String, ByVal NoR As String, ByVal BraID As String, ByVal Frm As String, ByVal DisDoc As String, ByVal FrmR As String)
        Dim cmd As SqlCommand
        Dim cnn As SqlConnection
        Dim n As Integer
        Dim InvCode As String = ""
        ' Mode 2 never reaches the insert, so FillInvoice is skipped for it. For the other modes
        ' it runs before the connection opens and before Tb1 is read.
        If (TypeQu <> 2) Then
            FillInvoice(NoR, BraID, Frm)
        End If
        cnn = New SqlConnection
        cnn.ConnectionString = SqlConTo
        ' The connection opens outside the Try, so a failure to open propagates to the caller
        ' without a conflict record.
        If cnn.State = ConnectionState.Closed Then
            cnn.Open()
        End If
        cmd = New SqlCommand()
        cmd.Connection = cnn
        cmd.CommandType = CommandType.StoredProcedure
        Try

            ' Looks up an existing invoice code by branch, invoice number NoR and form value Frm.
            ' An empty result is treated as the invoice not yet being in the target.
            InvCode = GetEnter8("AllInvoices", "InvoiceCode", "BranchID", BraID, "InvoiceID", NoR, "FrmValue", Frm)
            If InvCode <> "" Then
                If TypeQu = 0 Then
                    ' Exit Sub inside the Try still runs the Finally block, so the command is
                    ' disposed and the connection closed on every early return.
                    Exit Sub
                ElseIf TypeQu = 1 Then
                    ' The procedure takes the code as Int, so InvCode must be numeric text. After
                    ' the delete, execution falls through to the insert and reuses the same code.
                    ' The delete and the insert are separate statements with no transaction, so if
                    ' the insert throws, the deletion stays and the catch records a conflict.
                    cmd.CommandText = "Delete_AllInvioces"
                    cmd.Parameters.Add("@InvoiceCode", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(InvCode)
                    n = cmd.ExecuteNonQuery
                ElseIf TypeQu = 2 Then
                    cmd.CommandText = "Delete_AllInvioces"
                    cmd.Parameters.Add("@InvoiceCode", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(InvCode)
                    n = cmd.ExecuteNonQuery
                    If Frm = 23 Or Frm = 28 Then
                        ' The command switches to text only on this path, which exits right after,
                        ' so mode 1 keeps the StoredProcedure type that Insert_Invoices needs.
                        cmd.CommandType = CommandType.Text
                        cmd.Parameters.Clear()
                        cmd.CommandText = "Delete From ExpensesProduction where InvoiceCode=@InvoiceCode and BranchID=@BranchID"
                        cmd.Parameters.AddWithValue("@InvoiceCode", InvCode)
                        cmd.Parameters.AddWithValue("@BranchID", BraID)
                        n = cmd.ExecuteNonQuery
                    End If
                    Exit Sub
                End If
            Else
                If TypeQu = 2 Then
                    Exit Sub
                End If
                ' A missing invoice gets a fresh code from MaxRecord2 over
                ' AllInvoices.InvoiceCode.
                InvCode = MaxRecord2("AllInvoices", "InvoiceCode")
            End If
            ' With no header row nothing is inserted. n then keeps the delete's count in mode 1 or
            ' stays 0, and that value decides whether the follow-up steps run.
            If Tb1.Tables("AllInvoices").Rows.Count > 0 Then
                ' Clearing is required because mode 1 already added @InvoiceCode at index 0.
                ' Without it, every positional index below would shift by one.
                cmd.Parameters.Clear()
                cmd.CommandText = "Insert_Invoices"

                ' Parameters are filled by position, so each Add must stay directly before its
                ' index assignment. Most values are passed as strings, and SqlClient converts them
                ' to the declared SqlDbType when the command executes.
                cmd.Parameters.Add("@InvoiceCode", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = InvCode
                cmd.Parameters.Add("@InvoiceID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(1).Value = Tb1.Tables("AllInvoices").Rows(0).Item("InvoiceID").ToString
                cmd.Parameters.Add("@CashierID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(2).Value = Tb1.Tables("AllInvoices").Rows(0).Item("CashierID").ToString
                cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(3).Value = Tb1.Tables("AllInvoices").Rows(0).Item("BranchID").ToString
                cmd.Parameters.Add("@PrCuID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(4).Value = Tb1.Tables("AllInvoices").Rows(0).Item("PrCuID").ToString
                cmd.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(5).Value = Tb1.Tables("AllInvoices").Rows(0).Item("UserID").ToString
                cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(6).Value = Tb1.Tables("AllInvoices").Rows(0).Item("FinancialID").ToString
                cmd.Parameters.Add("@DueDate", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmd.Parameters(7).Value = Tb1.Tables("AllInvoices").Rows(0).Item("DueDate").ToString
                cmd.Parameters.Add("@ProvInvNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(8).Value = Tb1.Tables("AllInvoices").Rows(0).Item("ProvInvNo").ToString
                cmd.Parameters.Add("@ProvInvDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(9).Value = Tb1.Tables("AllInvoices").Rows(0).Item("ProvInvDate").ToString
                cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(10).Value = Tb1.Tables("AllInvoices").Rows(0).Item("DateGr").ToString
                cmd.Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(11).Value = Tb1.Tables("AllInvoices").Rows(0).Item("DateHi").ToString
                cmd.Parameters.Add("@TotalInv", SqlDbType.Money).Direction = ParameterDirection.Input
                cmd.Parameters(12).Value = Tb1.Tables("AllInvoices").Rows(0).Item("TotalInv").ToString
                cmd.Parameters.Add("@DiscountInv", SqlDbType.Money).Direction = ParameterDirection.Input
                cmd.Parameters(13).Value = Tb1.Tables("AllInvoices").Rows(0).Item("DiscountInv").ToString
                cmd.Parameters.Add("@NetInv", SqlDbType.Money).Direction = ParameterDirection.Input
                cmd.Parameters(14).Value = Tb1.Tables("AllInvoices").Rows(0).Item("NetInv").ToString
                cmd.Parameters.Add("@Note", SqlDbType.NText).Direction = ParameterDirection.Input
                cmd.Parameters(15).Value = Tb1.Tables("AllInvoices").Rows(0).Item("Note").ToString
                cmd.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
                cmd.Parameters(16).Value = Tb1.Tables("AllInvoices").Rows(0).Item("Done").ToString
                cmd.Parameters.Add("@UpdatePrice", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(17).Value = Tb1.Tables("AllInvoices").Rows(0).Item("UpdatePrice").ToString
                cmd.Parameters.Add("@PayType", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(18).Value = Tb1.Tables("AllInvoices").Rows(0).Item("PayType").ToString
                cmd.Parameters.Add("@OrderPurchase", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(19).Value = Tb1.Tables("AllInvoices").Rows(0).Item("OrderPurchase").ToString
                cmd.Parameters.Add("@FrmValue", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(20).Value = Tb1.Tables("AllInvoices").Rows(0).Item("FrmValue").ToString
                cmd.Parameters.Add("@CustomerName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmd.Parameters(21).Value = Tb1.Tables("AllInvoices").Rows(0).Item("CustomerName").ToString
                cmd.Parameters.Add("@PriceID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(22).Value = Tb1.Tables("AllInvoices").Rows(0).Item("PriceID").ToString
                cmd.Parameters.Add("@QutationID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(23).Value = Tb1.Tables("AllInvoices").Rows(0).Item("QutationID").ToString
                cmd.Parameters.Add("@ReturnInvoiceID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(24).Value = Tb1.Tables("AllInvoices").Rows(0).Item("ReturnInvoiceID").ToString
                cmd.Parameters.Add("@DateEnd", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(25).Value = Tb1.Tables("AllInvoices").Rows(0).Item("DateEnd").ToString
                cmd.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(26).Value = Tb1.Tables("AllInvoices").Rows(0).Item("SalesManCode").ToString
                cmd.Parameters.Add("@Bookmark", SqlDbType.Bit).Direction = ParameterDirection.Input
                ' Bookmark is always sent as false, whatever the source row holds.
                cmd.Parameters(27).Value = "False"
                cmd.Parameters.Add("@PofitInvoice", SqlDbType.Money).Direction = ParameterDirection.Input
                cmd.Parameters(28).Value = Tb1.Tables("AllInvoices").Rows(0).Item("PofitInvoice").ToString
                cmd.Parameters.Add("@BonusPercent", SqlDbType.Money).Direction = ParameterDirection.Input
                cmd.Parameters(29).Value = Tb1.Tables("AllInvoices").Rows(0).Item("BonusPercent").ToString
                cmd.Parameters.Add("@CopyNo", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(30).Value = Tb1.Tables("AllInvoices").Rows(0).Item("CopyNo").ToString
                cmd.Parameters.Add("@TimeIN", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(31).Value = Tb1.Tables("AllInvoices").Rows(0).Item("TimeIN").ToString
                cmd.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(32).Value = Tb1.Tables("AllInvoices").Rows(0).Item("CostCenterID").ToString
                cmd.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(33).Value = Tb1.Tables("AllInvoices").Rows(0).Item("AccID").ToString
                cmd.Parameters.Add("@CarID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(34).Value = Tb1.Tables("AllInvoices").Rows(0).Item("CarID").ToString
                cmd.Parameters.Add("@EmployeeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(35).Value = Tb1.Tables("AllInvoices").Rows(0).Item("EmployeeID").ToString
                cmd.Parameters.Add("@PostionID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(36).Value = Tb1.Tables("AllInvoices").Rows(0).Item("PostionID").ToString
                cmd.Parameters.Add("@DeliveryID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(37).Value = Tb1.Tables("AllInvoices").Rows(0).Item("DeliveryID").ToString
                cmd.Parameters.Add("@PointActive", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(38).Value = Tb1.Tables("AllInvoices").Rows(0).Item("PointActive").ToString
                cmd.Parameters.Add("@OrderPosNo", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(39).Value = Tb1.Tables("AllInvoices").Rows(0).Item("OrderPosNo").ToString
                cmd.Parameters.Add("@TablePosNo", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(40).Value = Tb1.Tables("AllInvoices").Rows(0).Item("TablePosNo").ToString
                cmd.Parameters.Add("@TypeOrderPos", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(41).Value = Tb1.Tables("AllInvoices").Rows(0).Item("TypeOrderPos").ToString
                cmd.Parameters.Add("@TypeReturn", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(42).Value = Tb1.Tables("AllInvoices").Rows(0).Item("TypeReturn").ToString
                cmd.Parameters.Add("@DateDelivery", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(43).Value = Tb1.Tables("AllInvoices").Rows(0).Item("DateDelivery").ToString
                cmd.Parameters.Add("@TimeDelivery", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(44).Value = Tb1.Tables("AllInvoices").Rows(0).Item("TimeDelivery").ToString
                cmd.Parameters.Add("@BookingID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(45).Value = Tb1.Tables("AllInvoices").Rows(0).Item("BookingID").ToString
                cmd.Parameters.Add("@TaxAmount", SqlDbType.Money).Direction = ParameterDirection.Input
                ' The value is formatted with the invariant culture before Val because Val only
                ' accepts a period as the decimal separator. For 12.5, a culture using a comma
                ' would give "12,5", and Val would return 12.
                cmd.Parameters(46).Value = Val(Convert.ToString(Tb1.Tables("AllInvoices").Rows(0).Item("TaxAmount"), System.Globalization.CultureInfo.InvariantCulture))


                cmd.Parameters.Add("@PerTaxAmount", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters(47).Value = Val(Convert.ToString(Tb1.Tables("AllInvoices").Rows(0).Item("PerTaxAmount"), System.Globalization.CultureInfo.InvariantCulture))
                cmd.Parameters.Add("@PCTaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(48).Value = Tb1.Tables("AllInvoices").Rows(0).Item("PCTaxNo").ToString
                cmd.Parameters.Add("@CustPoint", SqlDbType.Money).Direction = ParameterDirection.Input
                cmd.Parameters(49).Value = Val(Convert.ToString(Tb1.Tables("AllInvoices").Rows(0).Item("CustPoint"), System.Globalization.CultureInfo.InvariantCulture))
                cmd.Parameters.Add("@PreparationID", SqlDbType.Int).Direction = ParameterDirection.Input
                ' Val turns an empty or non-numeric value into 0, so a missing preparation id is
                ' stored as 0.
                cmd.Parameters(50).Value = Val(Tb1.Tables("AllInvoices").Rows(0).Item("PreparationID").ToString)
                cmd.Parameters.Add("@WaybillNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters(51).Value = Tb1.Tables("AllInvoices").Rows(0).Item("WaybillNo").ToString
                cmd.Parameters.Add("@QrCode", SqlDbType.Image).Direction = ParameterDirection.Input
                ' The QR image is passed as the raw column object, so a DBNull in the source row
                ' reaches the database as NULL.
                cmd.Parameters(52).Value = Tb1.Tables("AllInvoices").Rows(0).Item("QrCode")
                cmd.Parameters.Add("@InDetails", SqlDbType.Structured).Direction = ParameterDirection.Input
                ' Structured parameter: the DataTable's columns must line up in order and type
                ' with the table type the procedure declares.
                cmd.Parameters(53).Value = TableInvDetail
                n = cmd.ExecuteNonQuery
            End If
            ' n is the row count of the last command executed. A procedure that suppresses row
            ' counts returns -1 here, and the follow-up inserts are then skipped.
            If n > 0 Then
                If Tb1.Tables("AllInvoicesDetailsPayment").Rows.Count > 0 Then
                    ' Payment rows are written against the target InvoiceCode together with the
                    ' source invoice number NoR.
                    InsertPaymentInvoice(InvCode, NoR)
                End If
                If Tb1.Tables("ExpensesProduction").Rows.Count > 0 Then
                    ' The expense rows use their own connection and transaction and catch their
                    ' own errors, so a failure there never reaches this method's conflict
                    ' handling.
                    InsertExpensesProduction(InvCode, BraID)
                End If
                If Tb1.Tables("AllInvoicesDetailsPayment").Rows.Count > 0 Then
                    If Not Tb1.Tables("AllInvoicesDetailsPayment").Rows(0).Item("CardNoCustomer").ToString = "" Then
                        ' When the first payment row carries a customer card number, the matching
                        ' customer number is looked up in CustomersPoints and passed with a fixed
                        ' label and the fixed values 96 and 1. BranchID here is the form member,
                        ' not the BraID argument.
                        Clsmain.SaveAllTransfer("تعديل عميل jaltanor", 96, 1, GetEnter4("CustomersPoints", "PoCustomerNo", "PoCustomerCardNo", Tb1.Tables("AllInvoicesDetailsPayment").Rows(0).Item("CardNoCustomer").ToString), BranchID)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Conf is cleared to signal failure, and the record is handed to SAVERECORDCONFLICT
            ' with the original arguments before the message is logged.
            Conf = False
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        Finally
            cmd.Dispose()
            cnn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' NoR receives the target InvoiceCode from SAVERECORDINVOICE, not the source invoice number.
    ''' Existing expense rows for that code and branch are deleted, then rows from Tb1's
    ''' ExpensesProduction table are inserted, all in one transaction so either every change is kept
    ''' or none is.
    ''' </summary>
    Private Sub InsertExpensesProduction(ByVal NoR As String, ByVal BraID As String)
        Dim cnn As New SqlConnection
        cnn.ConnectionString = SqlConTo
        If cnn.State = ConnectionState.Closed Then
            cnn.Open()
        End If
        Dim Cmd As SqlCommand = New SqlCommand()
        Dim resulit As Integer
        Cmd.Connection = cnn
        ' The delete and every insert run on this transaction, and the commit comes only after the
        ' loop has finished.
        Dim tran As SqlTransaction = cnn.BeginTransaction()
        Cmd.Transaction = tran
        Cmd.CommandType = CommandType.Text
        Try
            Cmd.Parameters.Clear()
            Cmd.CommandText = "Delete From ExpensesProduction where InvoiceCode=@InvoiceCode and BranchID=@BranchID"
            Cmd.Parameters.AddWithValue("@InvoiceCode", NoR)
            Cmd.Parameters.AddWithValue("@BranchID", BraID)
            resulit = Cmd.ExecuteNonQuery

            Cmd.Parameters.Clear()
            Cmd.CommandText = "Insert Into ExpensesProduction ([CostNo],[CostPerValue],[CostAmount],[CostNotes],[InvoiceCode],[BranchID]) Values (@CostNo,@CostPerValue,@CostAmount,@CostNotes,@InvoiceCode,@BranchID)"
            ' Parameters are declared once and only their values change per row, so the same
            ' positional layout serves every insert.
            Cmd.Parameters.Add("@CostNo", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostPerValue", SqlDbType.Float).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@CostNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@InvoiceCode", SqlDbType.Int).Direction = ParameterDirection.Input
            Cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            For i As Integer = 0 To Tb1.Tables("ExpensesProduction").Rows.Count - 1
                ' Rows whose CostAmount is zero or negative are skipped. With amounts 0 and 150,
                ' only the 150 row is written.
                If Val(Tb1.Tables("ExpensesProduction").Rows(i).Item("CostAmount")) > 0 Then
                    Cmd.Parameters(0).Value = Tb1.Tables("ExpensesProduction").Rows(i).Item("CostNo").ToString
                    Cmd.Parameters(1).Value = Val(Convert.ToString(Tb1.Tables("ExpensesProduction").Rows(i).Item("CostPerValue"), System.Globalization.CultureInfo.InvariantCulture))
                    Cmd.Parameters(2).Value = Val(Convert.ToString(Tb1.Tables("ExpensesProduction").Rows(i).Item("CostAmount"), System.Globalization.CultureInfo.InvariantCulture))
                    Cmd.Parameters(3).Value = Tb1.Tables("ExpensesProduction").Rows(i).Item("CostNotes").ToString
                    Cmd.Parameters(4).Value = NoR
                    ' The inserted BranchID comes from each source row, while the delete above
                    ' used the BraID argument.
                    Cmd.Parameters(5).Value = Tb1.Tables("ExpensesProduction").Rows(i).Item("BranchID").ToString
                    resulit = Cmd.ExecuteNonQuery()
                End If
            Next
            tran.Commit()
            Cmd.Dispose()
            cnn.Close()
        Catch ex As Exception
            Clsmain.writeDebug(ex.Message)
            ' Rollback also undoes the delete, so the previous expense rows survive a failed
            ' insert. The error is only logged, and the caller is not told.
            tran.Rollback()
        Finally
            ' Finally runs on the rollback path too, so the command and connection are released
            ' whether or not the commit happened.
            Cmd.Dispose()
            cnn.Close()
        End Try
    End Sub

End Class
