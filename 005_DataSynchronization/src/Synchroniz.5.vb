' Copies records held in the shared Tb1 data set onto the database reached by SqlConTo: one city
' by its number, the company account settings, and one invoice's payment details. Each method
' opens its own connection, sets typed or inferred parameters from Tb1 rows, and runs plain text
' commands. SAVERECORDCITY and SAVERECORDMAINACCOUNT call a fill helper before reading Tb1.
' InsertPaymentInvoice reads AllInvoicesDetailsPayment as Tb1 already holds it, so a caller must
' load that table first. Errors are written through Clsmain.writeDebug. City errors also go to
' SAVERECORDCONFLICT, and the other two methods clear the shared Conf flag.
Imports System.Net.Mail
Imports System.Data.SqlClient

Imports System.Drawing.Color
Partial Public Class Synchroniz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts, updates or deletes one city on the target, keyed by NoR, and records a conflict
    ''' through SAVERECORDCONFLICT when anything inside the Try fails.
    ''' </summary>
    Sub SAVERECORDCITY(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' The connection is opened before the Try, so a failure to connect is not caught here. It
        ' propagates to the caller with no conflict recorded and no debug line.
        Dim SqlCon As New SqlConnection
        SqlCon.ConnectionString = SqlConTo
        If SqlCon.State = ConnectionState.Closed Then
            SqlCon.Open()
        End If
        Dim I As Integer
        Dim SqlCom As New SqlCommand
        SqlCom.Connection = SqlCon
        Try
            ' Runs before any command is chosen, and even for deletes. The insert or update below
            ' takes its values from row 0 of Tb1.Tables("Cities"), which is read after this call.
            FillCities(NoR)

            SqlCom.CommandType = CommandType.Text
            ' TypeQu is a String compared with Integer literals, so VB converts it to a number:
            ' "0" and "1" both take the insert-or-update path and "2" deletes. A non-numeric
            ' string throws InvalidCastException, and the Catch turns it into a conflict record.
            If TypeQu = 0 Or TypeQu = 1 Then
                ' An empty result from GetEnter4 selects INSERT and any other result selects
                ' UPDATE by CityID, so a city that is sent again is written over its existing row.
                Dim Ds As String = GetEnter4("Cities", "CityID", "CityID", NoR)
                If Ds = "" Then
                    SqlCom.CommandText = "Insert into Cities  (CityID,CountryID,CityNameArb,CityNameEng,CityKey) values (@CityID,@CountryID,@CityNameArb,@CityNameEng,@CKey)"
                Else
                    SqlCom.CommandText = "Update   Cities  set CountryID=@CountryID,CityNameArb=@CityNameArb,CityNameEng=@CityNameEng,CityKey=@CKey  where CityID=@CityID"
                End If
            ElseIf TypeQu = 2 Then
                ' The delete uses NoR alone and ignores Tb1. It disposes, closes and returns
                ' early, so the parameter block below, which would add a second @CityID, is never
                ' reached.
                SqlCom.CommandText = "Delete from Cities  Where  CityID =@CityID"
                ' NoR is a string put into an Int parameter and converted at execution. A
                ' non-numeric NoR fails there and lands in the Catch as a conflict.
                SqlCom.Parameters.Add("@CityID", SqlDbType.Int).Value = NoR
                SqlCom.ExecuteNonQuery()
                SqlCom.Dispose()
                SqlCon.Close()
                Return
            End If

            ' These five parameters are added in the order that indexes 0 to 4 below rely on.
            ' Reordering the Adds would put values into the wrong columns.
            SqlCom.Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' No Size is declared for the name parameters, so it is taken from each value and
            ' names are sent whole.
            SqlCom.Parameters.Add("@CityNameArb", SqlDbType.NVarChar).Direction = ParameterDirection.Input
            SqlCom.Parameters.Add("@CityNameEng", SqlDbType.NVarChar).Direction = ParameterDirection.Input
            ' Because @CKey has a size of 50, a longer CityKey is cut to its first 50 characters
            ' before it is sent.
            SqlCom.Parameters.Add("@CKey", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' With no source row, nothing is written and no conflict is logged, so types 0 and 1
            ' silently skip a city that Tb1 lacks.
            If Tb1.Tables("Cities").Rows.Count > 0 Then
                ' Values are passed as strings and converted to the declared Int types at
                ' execution. An empty CountryID, which is what DBNull.ToString gives, fails that
                ' conversion and ends in the Catch.
                SqlCom.Parameters(0).Value = Tb1.Tables("Cities").Rows(0)("CityID").ToString
                SqlCom.Parameters(1).Value = Tb1.Tables("Cities").Rows(0)("CountryID").ToString
                SqlCom.Parameters(2).Value = Tb1.Tables("Cities").Rows(0)("CityNameArb").ToString

                SqlCom.Parameters(3).Value = Tb1.Tables("Cities").Rows(0)("CityNameEng").ToString
                SqlCom.Parameters(4).Value = Tb1.Tables("Cities").Rows(0)("CityKey").ToString
                I = SqlCom.ExecuteNonQuery()
            End If

        Catch ex As Exception
            ' NoR and TypeQu are passed in that order here, which is the reverse of this method's
            ' own parameter order.
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try

        ' Reached after success and after a caught error. The delete path has already closed its
        ' connection and returned above.
        SqlCom.Dispose()
        SqlCon.Close()


    End Sub
    ''' <summary>
    ''' Copies account settings: each MainAccCompany row is updated by its AccountValue, then
    ''' MainAccPurExp is replaced as a whole. Every exception here is logged and clears Conf, and
    ''' no conflict is recorded.
    ''' </summary>
    Sub SAVERECORDMAINACCOUNT(ByVal TypeQu As String, ByVal NoR As String)
        ' As in the city method, an open failure here escapes the Try, so Conf stays unchanged and
        ' nothing is logged.
        Dim SqlCon As New SqlConnection
        SqlCon.ConnectionString = SqlConTo
        If SqlCon.State = ConnectionState.Closed Then
            SqlCon.Open()
        End If
        Dim SqlCom As New SqlCommand
        SqlCom.Connection = SqlCon
        Try

            SqlCom.CommandType = CommandType.Text
            FillMainAccount(NoR)
            Dim I As Integer
            ' These are updates only. An AccountValue that is not on the target matches zero rows,
            ' so no row is added and no error arises.
            For R As Integer = 0 To Tb1.Tables("MainAccCompany").Rows.Count - 1
                ' Clearing is needed because AddWithValue appends. Without it, the second pass
                ' would hold duplicate parameter names and the command would fail.
                SqlCom.Parameters.Clear()
                SqlCom.CommandText = "Update MainAccCompany set AccountID =@AccountID where AccountValue=@AccountValue"
                SqlCom.Parameters.AddWithValue("@AccountID", Tb1.Tables("MainAccCompany").Rows(R)("AccountID").ToString)
                SqlCom.Parameters.AddWithValue("@AccountValue", Tb1.Tables("MainAccCompany").Rows(R)("AccountValue").ToString)
                I = SqlCom.ExecuteNonQuery()
            Next
            SqlCom.Parameters.Clear()
            ' The whole target table is emptied before the inserts, with no transaction. If Tb1
            ' holds no MainAccPurExp rows, the target ends empty. If an insert fails partway, the
            ' rows already inserted stay, the rest are missing, and Conf is cleared.
            SqlCom.CommandText = "Delete from MainAccPurExp"
            I = SqlCom.ExecuteNonQuery()
            For R As Integer = 0 To Tb1.Tables("MainAccPurExp").Rows.Count - 1
                SqlCom.Parameters.Clear()
                SqlCom.CommandText = "INSERT INTO  MainAccPurExp (AccPurchasesID) values (@AccPurchasesID)"
                SqlCom.Parameters.AddWithValue("@AccPurchasesID", Tb1.Tables("MainAccPurExp").Rows(R)("AccPurchasesID").ToString)
                I = SqlCom.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Conf = False
            Clsmain.writeDebug(ex.Message)
        End Try

        SqlCom.Dispose()
        SqlCon.Close()

    End Sub
    ''' <summary>
    ''' Replaces one invoice's payment row on the target. It deletes the row matching the branch,
    ''' InvoiceID = InvNo and FrmValue, then inserts row 0 of
    ''' Tb1.Tables("AllInvoicesDetailsPayment"). No fill call is made, so that table must already be
    ''' loaded.
    ''' </summary>
    Private Sub InsertPaymentInvoice(ByVal InvID As String, ByVal InvNo As String)
        ' Connection failures caught by the outer Try clear Conf, as do errors inside the inner
        ' Try, marking the copy as failed.
        Try


            Dim SqlCon As New SqlConnection
            SqlCon.ConnectionString = SqlConTo
            Dim I As Integer
            SqlCon.Open()
            Dim SqlCom As New SqlCommand
            SqlCom.Connection = SqlCon
            SqlCom.CommandType = CommandType.Text
            Try
                SqlCom.Parameters.Clear()
                SqlCom.CommandText = "Delete From  AllInvoicesDetailsPayment Where BranchID=@BranchID and InvoiceID=@InvoiceID and FrmValue=@FrmValue"
                ' The delete reads row 0 before the Rows.Count test further down. With an empty
                ' table, Rows(0) throws here, the inner Catch clears Conf, and no insert is tried.
                SqlCom.Parameters.Add("@BranchID", SqlDbType.Int).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("BranchID").ToString
                SqlCom.Parameters.AddWithValue("@InvoiceID", InvNo)
                SqlCom.Parameters.Add("@FrmValue", SqlDbType.Int).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("FrmValue").ToString
                SqlCom.ExecuteNonQuery()
                ' Without this Clear, the delete's three parameters would stay in front of the
                ' insert's, and every index below would point three places too early.
                SqlCom.Parameters.Clear()
                SqlCom.CommandText = "Insert Into AllInvoicesDetailsPayment ([BranchID],[FinancialID],[InvoiceCode] ,[InvoiceID],[NameSales] ,[MobileSales] ,[MobileCustomer],[AccCashID],[AccCheckID] ,[PaymentInv],[RemainInv] ,[AmountCash] ,[AmountVBank],[FrmValue],[CheckNo],[CheckDate],[AddressSales],[AddressCustomer],[CardNoCustomer],[PaymentAmount],[RemainAmount],[ChangeAmount],[AccChangeID],[PointAmount],[ComissCard],[NetInvFc],[Transfer],[CurrencyID],[AmountCashNote],[AmountVBankNote],[ChangeAmountNote],[AmountPointNote],[RetunChangeID],[RoundAmount],[BankCardTypeID],[BookingAmount],[BookNoID]) values (@BranchID,@FinancialID,@InvoiceCode,@InvoiceID,@NameSales,@MobileSales,@MobileCustomer,@AccCashID,@AccCheckID,@PaymentInv,@RemainInv ,@AmountCash,@AmountVBank,@FrmValue,@CheckNo,@CheckDate,@AddressSales,@AddressCustomer,@CardNoCustomer,@PaymentAmount,@RemainAmount,@ChangeAmount,@AccChangeID,@PointAmount,@ComissCard,@NetInvFc,@Transfer,@CurrencyID,@AmountCashNote,@AmountVBankNote,@ChangeAmountNote,@AmountPointNote,@RetunChangeID,@RoundAmount,@BankCardTypeID,@BookingAmount,@BookNoID)"
                ' Thirty-seven parameters are added in the INSERT's column order, and the values
                ' below are set by index 0 to 36 in that same order. Adding or removing one means
                ' renumbering every later index.
                SqlCom.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@InvoiceCode", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@InvoiceID", SqlDbType.Int).Direction = ParameterDirection.Input

                ' Sized text parameters cut longer values to their size. For example, a
                ' 250-character address is sent as its first 200 characters.
                SqlCom.Parameters.Add("@NameSales", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@MobileSales", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@MobileCustomer", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AccCashID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AccCheckID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                ' Money parameters receive ToString text that is converted at execution. An empty
                ' string from a DBNull column fails that conversion and clears Conf.
                SqlCom.Parameters.Add("@PaymentInv", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@RemainInv", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AmountCash", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AmountVBank", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@FrmValue", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@CheckNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@CheckDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AddressSales", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AddressCustomer", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@CardNoCustomer", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@PaymentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@RemainAmount", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@ChangeAmount", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AccChangeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@PointAmount", SqlDbType.Money).Direction = ParameterDirection.Input

                SqlCom.Parameters.Add("@ComissCard", SqlDbType.Float).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@NetInvFc", SqlDbType.Float).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@Transfer", SqlDbType.Float).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@CurrencyID", SqlDbType.Int).Direction = ParameterDirection.Input

                SqlCom.Parameters.Add("@AmountCashNote", SqlDbType.NVarChar, 255).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AmountVBankNote", SqlDbType.NVarChar, 255).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@ChangeAmountNote", SqlDbType.NVarChar, 255).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@AmountPointNote", SqlDbType.NVarChar, 255).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@RetunChangeID", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@RoundAmount", SqlDbType.Float).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@BankCardTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@BookingAmount", SqlDbType.Money).Direction = ParameterDirection.Input
                SqlCom.Parameters.Add("@BookNoID", SqlDbType.Int).Direction = ParameterDirection.Input


                If Tb1.Tables("AllInvoicesDetailsPayment").Rows.Count > 0 Then
                    SqlCom.Parameters(0).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("BranchID").ToString
                    SqlCom.Parameters(1).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("FinancialID").ToString
                    ' InvoiceCode takes InvID and InvoiceID takes InvNo from the caller's
                    ' arguments, not from the Tb1 row, so the inserted row carries the same InvNo
                    ' that the delete matched.
                    SqlCom.Parameters(2).Value = InvID
                    SqlCom.Parameters(3).Value = InvNo
                    SqlCom.Parameters(4).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("NameSales").ToString
                    SqlCom.Parameters(5).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("MobileSales").ToString
                    SqlCom.Parameters(6).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("MobileCustomer").ToString
                    SqlCom.Parameters(7).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AccCashID").ToString
                    SqlCom.Parameters(8).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AccCheckID").ToString


                    SqlCom.Parameters(9).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("PaymentInv").ToString
                    SqlCom.Parameters(10).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("RemainInv").ToString
                    SqlCom.Parameters(11).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AmountCash").ToString
                    SqlCom.Parameters(12).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AmountVBank").ToString
                    SqlCom.Parameters(13).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("FrmValue").ToString
                    SqlCom.Parameters(14).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("CheckNo").ToString
                    SqlCom.Parameters(15).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("CheckDate").ToString
                    SqlCom.Parameters(16).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AddressSales").ToString
                    SqlCom.Parameters(17).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AddressCustomer").ToString
                    SqlCom.Parameters(18).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("CardNoCustomer").ToString
                    SqlCom.Parameters(19).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("PaymentAmount").ToString
                    SqlCom.Parameters(20).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("RemainAmount").ToString
                    SqlCom.Parameters(21).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("ChangeAmount").ToString
                    SqlCom.Parameters(22).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AccChangeID").ToString
                    SqlCom.Parameters(23).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("PointAmount").ToString


                    ' For the three Float columns, the value is formatted with the invariant
                    ' culture and read back with Val, which expects a '.' decimal point. A DBNull
                    ' becomes "" and Val gives 0, so an empty value is stored as 0 instead of
                    ' failing. For example, 2.5 becomes "2.5", then 2.5.
                    SqlCom.Parameters(24).Value = Val(Convert.ToString(Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("ComissCard"), System.Globalization.CultureInfo.InvariantCulture))
                    SqlCom.Parameters(25).Value = Val(Convert.ToString(Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("NetInvFc"), System.Globalization.CultureInfo.InvariantCulture))
                    SqlCom.Parameters(26).Value = Val(Convert.ToString(Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("Transfer"), System.Globalization.CultureInfo.InvariantCulture))

                    ' A CurrencyID that is 0, empty or non-numeric (Val gives 0 for each) is
                    ' stored as NULL instead of 0. Otherwise its numeric value is stored, so "3"
                    ' becomes 3.
                    If Val(Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("CurrencyID").ToString) = 0 Then
                        SqlCom.Parameters(27).Value = DBNull.Value
                    Else
                        SqlCom.Parameters(27).Value = Val(Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("CurrencyID").ToString)
                    End If

                    SqlCom.Parameters(28).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AmountCashNote").ToString
                    SqlCom.Parameters(29).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AmountVBankNote").ToString
                    SqlCom.Parameters(30).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("ChangeAmountNote").ToString
                    SqlCom.Parameters(31).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("AmountPointNote").ToString
                    ' These last columns are sent as ToString text without the Val handling above.
                    ' An empty value from DBNull in RetunChangeID, RoundAmount, BankCardTypeID,
                    ' BookingAmount or BookNoID makes the insert fail and clears Conf.
                    SqlCom.Parameters(32).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("RetunChangeID").ToString
                    SqlCom.Parameters(33).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("RoundAmount").ToString
                    SqlCom.Parameters(34).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("BankCardTypeID").ToString
                    SqlCom.Parameters(35).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("BookingAmount").ToString
                    SqlCom.Parameters(36).Value = Tb1.Tables("AllInvoicesDetailsPayment").Rows(0)("BookNoID").ToString
                    ' The delete and insert run as separate commands with no transaction, so if
                    ' this insert fails, the previous payment row is already gone.
                    I = SqlCom.ExecuteNonQuery()
                End If
            Catch ex As Exception
                Conf = False
                Clsmain.writeDebug(ex.Message)
            End Try
            ' Reached after an inner error as well, so the connection is closed on both outcomes
            ' of the inner Try.
            SqlCom.Dispose()
            SqlCon.Close()
        Catch ex As Exception
            Conf = False
            Clsmain.writeDebug(ex.Message)
        End Try
    End Sub

End Class
