' Rebuilds the trial balance and account balance tables for the current branch and financial
' period from the posted movements in ViewMovementsEntry, then closes itself. On load the user
' confirms, a timer starts and a background worker runs three steps in order. FillGridSearch reads
' the movements into the shared DataSet Tb. UpdateAndDelete then clears TrialBal, zeroes
' AccountBalance and resets Done flags on source documents, and InsertTrans replays each movement
' row. UpdateTrail adds each replayed row to its account and to every ancestor in TreeAccount,
' using GetTrialBalance, GetBalance and GetPerentNo as lookups, while TyM chooses grouped totals
' or individual movements, and only the latter re-marks source documents through UpdateAndInsert.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.forms
Imports System.ComponentModel
Imports Classes.ClsClasses
Public Class FrmReportMentenChartAccount

    ''' <summary>
    ''' Used here only to fetch the message texts shown in the confirmation prompt.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses

    ''' <summary>
    ''' Holds the movement rows in table "M". FillGridSearch fills it and InsertTrans reads it, both
    ''' on the worker thread, so the two steps share this one instance.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Recreated on every FillGridSearch call with the query for the current mode.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder


    ''' <summary>
    ''' Selects the rebuild mode. "0" loads per-account totals grouped by date and cost center, and
    ''' "1" loads each movement row and also marks its source document Done. It must be set before
    ''' Load starts the worker, and any other value builds no query.
    ''' </summary>
    Public TyM As String = "0"

    ''' <summary>
    ''' Loads the posted movements (Done='True') of the current FinancialID and BranchID into Tb
    ''' table "M". Both queries alias their columns to DateGr, Debit and Credit, so InsertTrans can
    ''' read either shape with the same names. Errors are swallowed without a message.
    ''' </summary>
    Private Sub FillGridSearch()
        Try
            If TyM = "0" Then
                ' Grouped mode returns one row per account, date and cost center with summed local
                ' amounts. For example, debits of 30 and 20 on the same day and center become one
                ' row with Debit 50. The result has no DocNo or GaneralType columns.
                Ad = New SqlDataAdapter("Select AccID,DateGrD as DateGr,sum(DebitLocal) as Debit,sum(CreditLocal) as Credit,CostCenterID from dbo.ViewMovementsEntry where  FinancialID= @FinancialID And BranchID  =@BranchID and Done='True' Group By AccID,DateGrD,CostCenterID,BranchID Order By DateGrD", ModAccounting.SqlConstring)
                Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
                Ad.SelectCommand.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            ElseIf TyM = "1" Then
                ' Detail mode returns one row per movement in MoveID order, carrying DocNo and
                ' GaneralType so InsertTrans can re-mark the source document.
                Ad = New SqlDataAdapter("Select AccID,DocNo,MoveID,DateGrD as DateGr,Details,DebitLocal as Debit,CreditLocal as Credit,GaneralType,CostCenterID from dbo.ViewMovementsEntry where  FinancialID= @FinancialID And BranchID  =@BranchID and Done='True' Order By MoveID", ModAccounting.SqlConstring)
                Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
                Ad.SelectCommand.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            End If
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing first keeps a repeated fill from appending to rows already in table "M".
            Tb.Clear()
            Ad.Fill(Tb, "M")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The movements are read first, then UpdateAndDelete deletes TrialBal and
    ''' zeroes AccountBalance, and InsertTrans accumulates onto the emptied tables. Each run
    ''' therefore rebuilds totals from scratch instead of adding to the previous ones.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        FillGridSearch()
        UpdateAndDelete()
        InsertTrans()


    End Sub

    ''' <summary>
    ''' Closes the form on the first tick that finds the worker idle; while the worker is busy a
    ''' tick does nothing.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If BackgroundWorker1.IsBusy = True Then

        Else

            Timer1.Stop()

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Replays every row of table "M" in order through UpdateTrail. A null amount becomes an empty
    ''' string through ToString, and Val turns that into 0, so a row with a null Credit posts only
    ''' its debit. In detail mode each row also marks its document Done, so a document with several
    ''' movement rows is marked repeatedly with the same result.
    ''' </summary>
    Sub InsertTrans()

        For i As Integer = 0 To Tb.Tables("M").Rows.Count - 1

            If IsDBNull(Tb.Tables("M").Rows(i).Item("DateGr").ToString) Then
                Continue For
            End If

            UpdateTrail(Tb.Tables("M").Rows(i).Item("AccID").ToString, Tb.Tables("M").Rows(i).Item("DateGr").ToString, Val(Tb.Tables("M").Rows(i).Item("Debit").ToString), Val(Tb.Tables("M").Rows(i).Item("Credit").ToString), Tb.Tables("M").Rows(i).Item("CostCenterID").ToString)

            ' Grouped rows have no GaneralType or DocNo, so document marking happens only in
            ' detail mode.
            If TyM = "1" Then
                UpdateAndInsert(Tb.Tables("M").Rows(i).Item("GaneralType").ToString, Tb.Tables("M").Rows(i).Item("DocNo").ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one amount pair to an account, then walks up TreeAccount and repeats the same TrialBal
    ''' and AccountBalance update for each ancestor until the parent number is 0. For example, with
    ''' 1101 under 11 under 1, whose parent is 0, a debit of 50 is added to all three accounts for
    ''' the same date and cost center. The walk also stops when a write affects no row or any step
    ''' throws. Its return value is not set.
    ''' </summary>
    Function UpdateTrail(ByVal AccID As String, ByVal DateTrans As String, ByVal Debit As String, ByVal Credit As String, ByVal CostCenterIDR As String)
        Dim AccIDP As String = 0

        Dim MainAccountNo As String = AccID

        ' A non-zero s ends the walk. r holds the rows affected by the latest write and decides
        ' whether an insert or the next level follows.
        Dim s As Integer = 0
        Dim r As Integer = 0
        Do Until s <> 0

            ' A new connection is opened and closed for every level of the walk.
            Dim CnCom As New SqlConnection
            CnCom.ConnectionString = ModAccounting.SqlConstring
            If CnCom.State = ConnectionState.Closed Then CnCom.Open()
            Dim Com As New SqlCommand
            Com.Connection = CnCom
            Com.CommandType = CommandType.Text
            Try
                Com.Parameters.Clear()
                ' TrialBal keeps one row per account, branch, period, date and cost center. The
                ' update adds the new amounts to the stored ones, so a stored Debit of 100 plus 50
                ' gives 150.
                Com.CommandText = "Update  [dbo].[TrialBal] Set [Debit]=@Debit ,[Credit]=@Credit where  AccID=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID and DateGr=@DateGr and CostCenterID=@CostCenterID"
                ' Debit is a string, but with a number on the other side the + operator converts
                ' it and adds numerically instead of concatenating.
                Com.Parameters.AddWithValue("@Debit", Debit + GetTrialBalance(MainAccountNo, DateTrans, 0, CostCenterIDR))
                Com.Parameters.AddWithValue("@Credit", Credit + GetTrialBalance(MainAccountNo, DateTrans, 1, CostCenterIDR))
                Com.Parameters.AddWithValue("@AccID", MainAccountNo)
                Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
                Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
                Com.Parameters.AddWithValue("@DateGr", DateTrans)
                Com.Parameters.AddWithValue("@CostCenterID", CostCenterIDR)
                r = Com.ExecuteNonQuery
                If r > 0 Then
                Else
                    ' No row exists yet for this key, so the amounts are inserted as they are,
                    ' with nothing to add them to.
                    Com.CommandText = "Insert  [dbo].[TrialBal] ([BranchID],[FinancialID] ,[AccID] ,[DateGr]  ,[Debit] ,[Credit],[CostCenterID])values (" & _
                    "@BranchID,@FinancialID,@AccID,@DateGr,@Debit,@Credit,@CostCenterID)"
                    Com.Parameters.Clear()
                    Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
                    Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
                    Com.Parameters.AddWithValue("@AccID", MainAccountNo)
                    Com.Parameters.AddWithValue("@DateGr", DateTrans)
                    Com.Parameters.AddWithValue("@Debit", Debit)
                    Com.Parameters.AddWithValue("@Credit", Credit)
                    Com.Parameters.AddWithValue("@CostCenterID", CostCenterIDR)
                    r = Com.ExecuteNonQuery()
                End If


                Com.Parameters.Clear()
                ' AccountBalance keeps one running total per account, branch and period, and the
                ' new balance is the stored one plus this amount. GetBalance type 0 reads
                ' BalanceCredit and type 1 reads BalanceDebit, the reverse of GetTrialBalance,
                ' where 0 means Debit.
                Com.CommandText = " Update  [dbo].[AccountBalance] Set [BalanceCredit]=@BalanceCredit ,[BalanceDebit]=@BalanceDebit  where AccID=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
                Com.Parameters.AddWithValue("@BalanceCredit", Val(GetBalance(MainAccountNo, 0)) + Val(Credit))
                Com.Parameters.AddWithValue("@BalanceDebit", Val(GetBalance(MainAccountNo, 1)) + Val(Debit))
                Com.Parameters.AddWithValue("@AccID", MainAccountNo)
                Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
                Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
                r = Com.ExecuteNonQuery

                If r = 0 Then
                    ' This is the first posting to the account in the period. The row starts with
                    ' zero opening amounts and records the parent from TreeAccount. GetBalance
                    ' finds no row and returns 0, so the balances equal this amount.
                    Com.CommandText = " INSERT INTO [AccountBalance]" & _
                                 "([AccID],[FinancialID],[BranchID],[StartDebit],[StartCredit],[BalanceDebit],[BalanceCredit],[MainAccountNo])" & _
                                 " VALUES(@AccID,@FinancialID,@BranchID,0,0," & _
                                 "@BalanceDebit,@BalanceCredit,@MainAccountNo)"
                    Com.Parameters.Clear()
                    Com.Parameters.AddWithValue("@AccID", MainAccountNo)
                    Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
                    Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
                    Com.Parameters.AddWithValue("@BalanceDebit", Val(GetBalance(MainAccountNo, 1)) + Val(Debit))
                    Com.Parameters.AddWithValue("@BalanceCredit", Val(GetBalance(MainAccountNo, 0)) + Val(Credit))
                    Com.Parameters.AddWithValue("@MainAccountNo", GetPerentNo(MainAccountNo))
                    r = Com.ExecuteNonQuery
                End If


                ' A successful write moves the walk up one level, and a parent of 0 marks the top
                ' of the tree.
                If r > 0 Then
                    AccIDP = GetPerentNo(MainAccountNo)
                    MainAccountNo = AccIDP
                    If MainAccountNo = 0 Then
                        s = 1
                    Else :
                        s = 0
                    End If
                End If

                ' A write that affected nothing stops the walk, because MainAccountNo has not
                ' changed and the loop would otherwise repeat the same account.
                If r = 0 Then
                    s = 1
                End If

            Catch Ex As Exception
                ' Any failure ends the walk for this row without reporting the error. The
                ' connection is still closed below because the close sits outside the Try.
                Ex.ToString()
                s = 1
            End Try
            Com.Dispose()
            CnCom.Close()
        Loop
    End Function

    ''' <summary>
    ''' Returns the stored running balance of an account in the current branch and period. Type 1
    ''' gives BalanceDebit and any other value gives BalanceCredit. A missing row or an error yields
    ''' 0.
    ''' </summary>
    Function GetBalance(ByVal AccID As String, ByVal Type As String)
        Dim A As Object
        Try
            A = 0
            Dim r As SqlDataReader
            Dim CnCom As New SqlConnection
            CnCom.ConnectionString = ModAccounting.SqlConstring
            Dim Com As New SqlCommand
            Com.Connection = CnCom
            If CnCom.State = ConnectionState.Closed Then CnCom.Open()

            ' Type arrives as a string and is converted to a number for this comparison.
            If Type = 1 Then
                Com.CommandText = "SELECT BalanceDebit FROM AccountBalance Where AccID	=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
            Else : Com.CommandText = "SELECT BalanceCredit FROM AccountBalance Where AccID	=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID"
            End If
            Com.Parameters.AddWithValue("@AccID", AccID)
            Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
            r = Com.ExecuteReader
            If r.Read Then
                A = Val(r.Item(0).ToString)
            End If
            Com.Dispose()
            r.Close()
            CnCom.Close()
        Catch ex As Exception

        End Try
        Return A
    End Function

    ''' <summary>
    ''' Returns the parent account number from TreeAccount as a string. It returns 0 when the
    ''' account has no row or the lookup fails, and UpdateTrail treats 0 as the top of the tree. The
    ''' lookup uses AccID alone, not the branch or period.
    ''' </summary>
    Function GetPerentNo(ByVal AccID As String)
        Dim A As Object
        Try
            A = 0
            Dim r As SqlDataReader
            Dim CnCom As New SqlConnection
            CnCom.ConnectionString = ModAccounting.SqlConstring
            Dim Com As New SqlCommand
            Com.Connection = CnCom
            CnCom.Open()
            Com.CommandText = "SELECT Distinct(MainAccountNo) FROM TreeAccount Where AccID	=@AccID "
            Com.Parameters.AddWithValue("@AccID", AccID)
            r = Com.ExecuteReader
            ' Only the first row is read. Distinct collapses duplicate rows that carry the same
            ' parent.
            If r.Read Then
                A = r.Item("MainAccountNo").ToString
            End If
            Com.Dispose()
            r.Close()
            CnCom.Close()
        Catch ex As Exception

        End Try
        Return A
    End Function

    ''' <summary>
    ''' Returns the stored TrialBal amount for one account, date and cost center. Type 0 gives Debit
    ''' and any other value gives Credit. isnull turns a null column into 0, and a missing row or an
    ''' error also gives 0.
    ''' </summary>
    Function GetTrialBalance(ByVal AccID As String, ByVal DateT As String, ByVal Type As Integer, ByVal CostCID As String)
        Dim A As Object
        Try
            A = 0
            Dim r As SqlDataReader
            Dim CnCom As New SqlConnection
            CnCom.ConnectionString = ModAccounting.SqlConstring
            Dim Com As New SqlCommand
            Com.Connection = CnCom
            If CnCom.State = ConnectionState.Closed Then CnCom.Open()

            If Type = 0 Then
                Com.CommandText = "SELECT isnull(Debit,0) as Debit  from TrialBal Where AccID	=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID and DateGr=@DateGr and CostCenterID=@CostCenterID"
            Else : Com.CommandText = "SELECT isnull(Credit,0) as Credit  from TrialBal Where AccID	=@AccID  and BranchID=@BranchID and FinancialID=@FinancialID and DateGr=@DateGr and CostCenterID=@CostCenterID"
            End If
            Com.Parameters.AddWithValue("@AccID", AccID)
            Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
            Com.Parameters.AddWithValue("@DateGr", DateT)
            Com.Parameters.AddWithValue("@CostCenterID", CostCID)
            r = Com.ExecuteReader
            If r.Read Then
                A = Val(r.Item(0).ToString)
            End If
            Com.Dispose()
            r.Close()
            CnCom.Close()
        Catch ex As Exception

        End Try
        Return A
    End Function

    ''' <summary>
    ''' Prepares the rebuild by clearing what InsertTrans will recompute. It deletes the period's
    ''' TrialBal rows, zeroes balances while keeping the AccountBalance rows, and sets Done='False'
    ''' on documents with no movement in ViewMovementsEntry. All statements share one command, one
    ''' connection and the two parameters, so an exception in any statement skips the ones after it
    ''' without a message.
    ''' </summary>
    Sub UpdateAndDelete()
        Try


            Dim CnCom As New SqlConnection
            CnCom.ConnectionString = ModAccounting.SqlConstring
            Dim Com As New SqlCommand
            Com.Connection = CnCom
            ' These two parameters are added once and reused by every statement below.
            Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)

            CnCom.Open()
            Com.CommandText = "Delete from TrialBal where BranchID=@BranchID and FinancialID=@FinancialID "
            Com.ExecuteNonQuery()

            ' AccountBalance rows are kept rather than deleted, so UpdateTrail's update finds them
            ' and only accounts new to the period need an insert.
            Com.CommandText = "Update  AccountBalance set  BalanceDebit=0,BalanceCredit=0 where BranchID=@BranchID and FinancialID=@FinancialID"
            Com.ExecuteNonQuery()

            ' For each invoice type, FrmValue n is paired with GaneralType n in the view. An
            ' invoice whose number appears in no movement of that type loses its Done flag. The
            ' subquery filters by branch only, not by period.
            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=1 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=1 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=2 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=2 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=3 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=3 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=4 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=4 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=5 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=5 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=6 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=6 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=7 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=7 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=9 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=9 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=10 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=10 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=12 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=12 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=13 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=13 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=23 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=23 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=24 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=24 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=28 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=28 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=30 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=30 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllInvoices set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValue=31 and InvoiceID Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=31 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()


            ' Vouchers map FrmValueVoucher to GaneralType differently: 0 to 14, 1 to 15, 2 to 17
            ' and 4 to 37. These are the same codes UpdateAndInsert uses.
            Com.CommandText = "Update  AllVouchers set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=0 and VoucherCode Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=14 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllVouchers set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=1 and VoucherCode Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=15 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllVouchers set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=2 and VoucherCode Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=17 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            Com.CommandText = "Update  AllVouchers set  Done='False' where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=4 and VoucherCode Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=37 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()

            ' The fixed asset tables use GaneralType 21 for details and 22 for the asset itself,
            ' and both are filtered by branch only.
            Com.CommandText = "Update  FxiedAssetsDetails set  Done='False' where BranchID=@BranchID and AssetNo Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=21 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()
            Com.CommandText = "Update  FxiedAssets set  Done='False' where BranchID=@BranchID and  AssetNo Not IN (Select DocNo From ViewMovementsEntry Where GaneralType=22 and BranchID=@BranchID)"
            Com.ExecuteNonQuery()
            Com.Dispose()

            CnCom.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks the source document behind one movement as Done, choosing the table and form value
    ''' from the GaneralType code TyFrm after converting it to a number. Invoice codes map to the
    ''' same FrmValue, and voucher codes 14, 15, 17 and 37 map to FrmValueVoucher 0, 1, 2 and 4.
    ''' Codes 21 and 22 go to the fixed asset tables without a period filter. An unlisted code
    ''' leaves CommandText empty, so ExecuteNonQuery throws and the empty Catch marks nothing.
    ''' </summary>
    Sub UpdateAndInsert(ByVal TyFrm As String, ByVal DocNo As String)
        Try
            Dim CnCom As New SqlConnection
            CnCom.ConnectionString = ModAccounting.SqlConstring
            Dim Com As New SqlCommand
            Com.Connection = CnCom
            CnCom.Open()
            Com.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            Com.Parameters.AddWithValue("@FinancialID", ModAccounting.FinancialID)
            Com.Parameters.AddWithValue("@DocNo", DocNo)
            If TyFrm = 1 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=1"
            ElseIf TyFrm = 2 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=2"
            ElseIf TyFrm = 3 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=3"
            ElseIf TyFrm = 4 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=4"
            ElseIf TyFrm = 5 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=5"
            ElseIf TyFrm = 6 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=6"
            ElseIf TyFrm = 7 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=7"
            ElseIf TyFrm = 9 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=9"
            ElseIf TyFrm = 10 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=10"
            ElseIf TyFrm = 12 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=12"
            ElseIf TyFrm = 13 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=13"
            ElseIf TyFrm = 14 Then
                Com.CommandText = "Update  AllVouchers set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and VoucherCode=@DocNo and FrmValueVoucher=0"
            ElseIf TyFrm = 15 Then
                Com.CommandText = "Update  AllVouchers set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and VoucherCode=@DocNo and FrmValueVoucher=1"
            ElseIf TyFrm = 17 Then
                Com.CommandText = "Update  AllVouchers set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and VoucherCode=@DocNo and FrmValueVoucher=2"
            ElseIf TyFrm = 37 Then
                Com.CommandText = "Update  AllVouchers set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and VoucherCode=@DocNo and FrmValueVoucher=4"
            ElseIf TyFrm = 23 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=23"
            ElseIf TyFrm = 24 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=24"
            ElseIf TyFrm = 28 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=28"
            ElseIf TyFrm = 21 Then
                Com.CommandText = "Update  FxiedAssetsDetails set  Done='True' where BranchID=@BranchID  and AssetNo=@DocNo"
            ElseIf TyFrm = 22 Then
                Com.CommandText = "Update  FxiedAssets set  Done='True' where BranchID=@BranchID  and AssetCode=@DocNo"
            ElseIf TyFrm = 30 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=30"
            ElseIf TyFrm = 31 Then
                Com.CommandText = "Update  AllInvoices set  Done='True' where BranchID=@BranchID and FinancialID=@FinancialID and InvoiceID=@DocNo and FrmValue=31"
            End If

            ' One statement runs per call on its own connection, so a detail run opens a
            ' connection for every movement row.
            Com.ExecuteNonQuery()
            Com.Dispose()

            CnCom.Close()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Asks the user to confirm before any data changes. On Yes the timer and the worker both
    ''' start. The timer's ticks are handled on the UI thread only after Load returns, by which time
    ''' the worker is already busy. On No the form closes without touching the data.
    ''' </summary>
    Private Sub FrmReportMentenChartAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Result As String = MessageBox.Show(Clsmain.GetMsg("MantAccBalance") + vbCrLf + Clsmain.GetMsg("MantAccBalancePeriod") + vbCrLf + Clsmain.GetMsg("MantAccBalanceWait"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Result = System.Windows.Forms.DialogResult.Yes Then
            Timer1.Start()
            BackgroundWorker1.RunWorkerAsync()
        Else
            Me.Close()
        End If


    End Sub
End Class
