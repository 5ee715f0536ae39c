' Records user actions in the AllTransUser audit table and keeps each user's UsersLogin row in
' step. It also finds a record's position in a query result and converts dates between the
' Gregorian and Umm al-Qura calendars. The four save routines each open their own connection from
' SqlConstring and fill a positional parameter list. Each then inserts one audit row stamped with
' the current date, time, UserLoginID and machine name. The two routines without SpareNo also set
' or clear the user's login flag when the form type is -1. GetCount builds its SQL through
' QuoteSqlName, and GetDate reads the calendar setting through GetEnter2 unless the caller names a
' calendar.
Imports System
Imports System.Data
Imports System.Data.CommonPermission
Imports System.Data.Sql
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Object
Imports System.Data.OleDb
Imports System.Globalization
Partial Public Class ClsClasses
    ''' <summary>
    ''' Writes one audit row, and only when TypeFormR is -1 it also updates the user's UsersLogin
    ''' row: NameButtonR 0 sets StatsUser to 1 with branch, machine, date and time, and 2 sets it to
    ''' 0. Every database failure is swallowed by the nested Try blocks, so the caller gets no
    ''' signal whether anything was saved.
    ''' </summary>
    Public Function SaveAllTransfer(ByVal DisFormR As String, ByVal TypeFormR As Integer, ByVal NameButtonR As Integer, ByVal InvoiceNo As String, ByVal BrID As String)
        Try
            Dim sqlconn As New SqlClient.SqlConnection()
            sqlconn.ConnectionString = SqlConstring
            ' A newly created connection is always Closed, so Open always runs here; if it throws,
            ' the outer Catch skips everything that follows.
            If sqlconn.State = ConnectionState.Closed Then sqlconn.Open()
            Dim sqlcomm As New SqlClient.SqlCommand
            Dim Ir As Integer
            sqlcomm.Connection = sqlconn
            sqlcomm.CommandType = CommandType.Text
            Try
                sqlcomm.Parameters.Clear()
                sqlcomm.CommandText = "INSERT INTO [AllTransUser]([DateCreate],[TimeCreate],[UserID],[DisForm],[TypeForm],[NameButton],[BranchID],[Status],[No],[PcName]) VALUES (@DateCreate,@TimeCreate,@UserID,@DisForm,@TypeForm,@NameButton,@BranchID,@Status,@No,@PcName)"
                ' Values are assigned by index below, so this order must match them, from index 0
                ' for @DateCreate to index 9 for @PcName; inserting or moving a parameter shifts
                ' every later index.
                sqlcomm.Parameters.Add("@DateCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TimeCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@DisForm", SqlDbType.NText).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TypeForm", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@NameButton", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@Status", SqlDbType.Bit).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@No", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@PcName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters(0).Value = Format(Now, "yyyy/MM/dd")
                ' hh is the 12-hour clock and tt adds the AM/PM designator, so 14:05:09 is stored
                ' as "02:05:09 PM" under an English culture; Format follows the current culture's
                ' separators, and both values are stored as text.
                sqlcomm.Parameters(1).Value = Format(Now, "hh:mm:ss tt")
                sqlcomm.Parameters(2).Value = UserLoginID
                sqlcomm.Parameters(3).Value = DisFormR
                sqlcomm.Parameters(4).Value = TypeFormR
                sqlcomm.Parameters(5).Value = NameButtonR
                ' BrID is a string bound to an Int parameter; the provider converts it when the
                ' command runs, so a non-numeric value makes the insert fail and the failure is
                ' swallowed.
                sqlcomm.Parameters(6).Value = BrID
                ' TypeFormR is an Integer, so "-1" is converted to the number -1 for this
                ' comparison; only that type stores Status True and runs the UsersLogin step
                ' below.
                If TypeFormR = "-1" Then
                    sqlcomm.Parameters(7).Value = "True"
                Else
                    sqlcomm.Parameters(7).Value = "False"
                End If
                sqlcomm.Parameters(8).Value = InvoiceNo
                sqlcomm.Parameters(9).Value = My.Computer.Name
                Ir = sqlcomm.ExecuteNonQuery()
                If TypeFormR = "-1" Then
                    Try
                        ' The same command object is reused, so the insert's parameters must be
                        ' cleared first; otherwise the update would carry a second, conflicting
                        ' @UserID and the unused insert parameters.
                        sqlcomm.Parameters.Clear()
                        If NameButtonR = 0 Then
                            ' UsersLogin takes the class's BranchID, not the BrID argument written
                            ' to the audit row, so the two can differ.
                            sqlcomm.CommandText = "Update UsersLogin set StatsUser=1,BranchID=@BranchID,ServerName=@ServerName,DateLogin=@DateLogin,TimeLogin=@TimeLogin where UserID=@UserID"
                            sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)
                            sqlcomm.Parameters.AddWithValue("@ServerName", My.Computer.Name)
                            sqlcomm.Parameters.AddWithValue("@DateLogin", Format(Now, "yyyy/MM/dd"))
                            sqlcomm.Parameters.AddWithValue("@TimeLogin", Format(Now, "hh:mm:ss tt"))
                            sqlcomm.Parameters.AddWithValue("@UserID", UserLoginID)
                            Ir = sqlcomm.ExecuteNonQuery()
                        ElseIf NameButtonR = 2 Then
                            sqlcomm.CommandText = "Update UsersLogin set StatsUser=0 where UserID=@UserID"
                            sqlcomm.Parameters.AddWithValue("@UserID", UserLoginID)
                            Ir = sqlcomm.ExecuteNonQuery()
                        End If
                        ' Ir holds the count of the last statement run, which is zero after an
                        ' update that matched no row. When NameButtonR is neither 0 nor 2 no
                        ' update ran and Ir still holds the insert's count, so this block normally
                        ' does nothing. With NameButtonR 0 and no existing row, a row with
                        ' StatsUser 1 is inserted; NameButtonR 2 for a user with no row adds
                        ' nothing.
                        If Ir = 0 Then
                            sqlcomm.Parameters.Clear()
                            If NameButtonR = 0 Then
                                sqlcomm.CommandText = "Insert Into UsersLogin ([UserID],[BranchID],[ServerName],[StatsUser],[DateLogin],[TimeLogin]) VALUES (@UserID,@BranchID,@ServerName,1,@DateLogin,@TimeLogin)"
                                sqlcomm.Parameters.AddWithValue("@UserID", UserLoginID)
                                sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)
                                sqlcomm.Parameters.AddWithValue("@ServerName", My.Computer.Name)
                                sqlcomm.Parameters.AddWithValue("@DateLogin", Format(Now, "yyyy/MM/dd"))
                                sqlcomm.Parameters.AddWithValue("@TimeLogin", Format(Now, "hh:mm:ss tt"))
                                Ir = sqlcomm.ExecuteNonQuery()
                            Else

                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try
            ' Reached after the inner Catch, so the command and connection are released even when
            ' the insert or update failed; only a failure in Open skips them.
            sqlcomm.Dispose()
            sqlconn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same flow as SaveAllTransfer, including the UsersLogin step. The audit row also gets the
    ''' document's amount, count and date before and after the change.
    ''' </summary>
    Public Function SaveAllTransferDoc(ByVal DisFormR As String, ByVal TypeFormR As Integer, ByVal NameButtonR As Integer, ByVal InvoiceNo As String, ByVal BrID As String, ByVal AmountBefer As String, ByVal AmountAfter As String, _
                                    ByVal CountReBefer As String, ByVal CountReAfter As String, ByVal DateBefer As String, ByVal DateAfter As String)
        Try
            Dim sqlconn As New SqlClient.SqlConnection()
            sqlconn.ConnectionString = SqlConstring
            If sqlconn.State = ConnectionState.Closed Then sqlconn.Open()
            Dim sqlcomm As New SqlClient.SqlCommand
            Dim Ir As Integer
            sqlcomm.Connection = sqlconn
            sqlcomm.CommandType = CommandType.Text
            Try
                sqlcomm.Parameters.Clear()
                sqlcomm.CommandText = "INSERT INTO [AllTransUser]([DateCreate],[TimeCreate],[UserID],[DisForm],[TypeForm],[NameButton],[BranchID],[Status],[No],[PcName],[BeforAmountDoc],[BeforCountReDoc],[BeforDateDoc],[AfterAmountDoc],[AfterCountReDoc],[AfterDateDoc]) VALUES (@DateCreate,@TimeCreate,@UserID,@DisForm,@TypeForm,@NameButton,@BranchID,@Status,@No,@PcName,@BeforAmountDoc,@BeforCountReDoc,@BeforDateDoc,@AfterAmountDoc,@AfterCountReDoc,@AfterDateDoc)"
                sqlcomm.Parameters.Add("@DateCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TimeCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@DisForm", SqlDbType.NText).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TypeForm", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@NameButton", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@Status", SqlDbType.Bit).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@No", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@PcName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                ' Sixteen parameters, filled by index; indexes 10 to 15 hold the before and after
                ' values, each in the order amount, count, date.
                sqlcomm.Parameters.Add("@BeforAmountDoc", SqlDbType.Float).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BeforCountReDoc", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BeforDateDoc", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@AfterAmountDoc", SqlDbType.Float).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@AfterCountReDoc", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@AfterDateDoc", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters(0).Value = Format(Now, "yyyy/MM/dd")
                sqlcomm.Parameters(1).Value = Format(Now, "hh:mm:ss tt")
                sqlcomm.Parameters(2).Value = UserLoginID
                sqlcomm.Parameters(3).Value = DisFormR
                sqlcomm.Parameters(4).Value = TypeFormR
                sqlcomm.Parameters(5).Value = NameButtonR
                sqlcomm.Parameters(6).Value = BrID
                If TypeFormR = "-1" Then
                    sqlcomm.Parameters(7).Value = "True"
                Else
                    sqlcomm.Parameters(7).Value = "False"
                End If
                sqlcomm.Parameters(8).Value = InvoiceNo
                sqlcomm.Parameters(9).Value = My.Computer.Name
                ' The amount strings go to Float parameters and are converted by the provider at
                ' execution; text that cannot be read as a number makes the whole insert fail
                ' silently.
                sqlcomm.Parameters(10).Value = AmountBefer
                ' Val reads the leading number of the string and gives 0 for empty or non-numeric
                ' text, so "", "0" and "abc" all store NULL and a real count of zero does too.
                ' Only the test uses Val; the string itself is passed on, so "3" stores 3 but "3x"
                ' passes the test and then fails conversion.
                If Val(CountReBefer) = 0 Then
                    sqlcomm.Parameters(11).Value = DBNull.Value
                Else
                    sqlcomm.Parameters(11).Value = CountReBefer
                End If
                sqlcomm.Parameters(12).Value = DateBefer
                sqlcomm.Parameters(13).Value = AmountAfter
                If Val(CountReAfter) = 0 Then
                    sqlcomm.Parameters(14).Value = DBNull.Value
                Else
                    sqlcomm.Parameters(14).Value = CountReAfter
                End If
                sqlcomm.Parameters(15).Value = DateAfter
                Ir = sqlcomm.ExecuteNonQuery()
                ' This UsersLogin update and insert step is the same as in SaveAllTransfer, with
                ' the same zero-row rule.
                If TypeFormR = "-1" Then
                    Try
                        sqlcomm.Parameters.Clear()

                        If NameButtonR = 0 Then
                            sqlcomm.CommandText = "Update UsersLogin set StatsUser=1,BranchID=@BranchID,ServerName=@ServerName,DateLogin=@DateLogin,TimeLogin=@TimeLogin where UserID=@UserID"
                            sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)
                            sqlcomm.Parameters.AddWithValue("@ServerName", My.Computer.Name)
                            sqlcomm.Parameters.AddWithValue("@DateLogin", Format(Now, "yyyy/MM/dd"))
                            sqlcomm.Parameters.AddWithValue("@TimeLogin", Format(Now, "hh:mm:ss tt"))
                            sqlcomm.Parameters.AddWithValue("@UserID", UserLoginID)
                            Ir = sqlcomm.ExecuteNonQuery()
                        ElseIf NameButtonR = 2 Then
                            sqlcomm.CommandText = "Update UsersLogin set StatsUser=0 where UserID=@UserID"
                            sqlcomm.Parameters.AddWithValue("@UserID", UserLoginID)
                            Ir = sqlcomm.ExecuteNonQuery()
                        End If
                        If Ir = 0 Then
                            sqlcomm.Parameters.Clear()
                            If NameButtonR = 0 Then
                                sqlcomm.CommandText = "Insert Into UsersLogin ([UserID],[BranchID],[ServerName],[StatsUser],[DateLogin],[TimeLogin]) VALUES (@UserID,@BranchID,@ServerName,1,@DateLogin,@TimeLogin)"
                                sqlcomm.Parameters.AddWithValue("@UserID", UserLoginID)
                                sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)
                                sqlcomm.Parameters.AddWithValue("@ServerName", My.Computer.Name)
                                sqlcomm.Parameters.AddWithValue("@DateLogin", Format(Now, "yyyy/MM/dd"))
                                sqlcomm.Parameters.AddWithValue("@TimeLogin", Format(Now, "hh:mm:ss tt"))
                                Ir = sqlcomm.ExecuteNonQuery()
                            Else

                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try
            sqlcomm.Dispose()
            sqlconn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Writes one audit row that also records SpareNo in the AllBranch column. Status is always
    ''' False and UsersLogin is never touched, whatever TypeFormR is.
    ''' </summary>
    Public Function SaveAllTransferItems(ByVal DisFormR As String, ByVal TypeFormR As Integer, ByVal NameButtonR As Integer, ByVal InvoiceNo As String, ByVal BrID As String, ByVal SpareNo As String)
        Try
            Dim sqlconn As New SqlClient.SqlConnection()
            sqlconn.ConnectionString = SqlConstring
            If sqlconn.State = ConnectionState.Closed Then sqlconn.Open()
            Dim sqlcomm As New SqlClient.SqlCommand
            Dim Ir As Integer
            sqlcomm.Connection = sqlconn
            sqlcomm.CommandType = CommandType.Text
            Try
                sqlcomm.Parameters.Clear()
                sqlcomm.CommandText = "INSERT INTO [AllTransUser]([DateCreate],[TimeCreate],[UserID],[DisForm],[TypeForm],[NameButton],[BranchID],[Status],[No],[AllBranch],[PcName]) VALUES (@DateCreate,@TimeCreate,@UserID,@DisForm,@TypeForm,@NameButton,@BranchID,@Status,@No,@AllBranch,@PcName)"
                sqlcomm.Parameters.Add("@DateCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TimeCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@DisForm", SqlDbType.NText).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TypeForm", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@NameButton", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@Status", SqlDbType.Bit).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@No", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                ' @AllBranch sits at index 9, before @PcName, so SpareNo is assigned at 9 and the
                ' machine name at 10, one place later than in the routines without SpareNo.
                sqlcomm.Parameters.Add("@AllBranch", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@PcName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters(0).Value = Format(Now, "yyyy/MM/dd")
                sqlcomm.Parameters(1).Value = Format(Now, "hh:mm:ss tt")
                sqlcomm.Parameters(2).Value = UserLoginID
                sqlcomm.Parameters(3).Value = DisFormR
                sqlcomm.Parameters(4).Value = TypeFormR
                sqlcomm.Parameters(5).Value = NameButtonR
                sqlcomm.Parameters(6).Value = BrID
                sqlcomm.Parameters(7).Value = "False"
                sqlcomm.Parameters(8).Value = InvoiceNo
                sqlcomm.Parameters(9).Value = SpareNo
                sqlcomm.Parameters(10).Value = My.Computer.Name
                Ir = sqlcomm.ExecuteNonQuery()
                If Ir > 0 Then
                End If
            Catch ex As Exception

            End Try
            sqlcomm.Dispose()
            sqlconn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Combines the two item and document variants: the item row with SpareNo in AllBranch plus the
    ''' before and after document values at indexes 11 to 16. There is no UsersLogin step.
    ''' </summary>
    Public Function SaveAllTransferItemsDoc(ByVal DisFormR As String, ByVal TypeFormR As Integer, ByVal NameButtonR As Integer, ByVal InvoiceNo As String, ByVal BrID As String, ByVal SpareNo As String, ByVal AmountBefer As String, ByVal AmountAfter As String, _
                                    ByVal CountReBefer As String, ByVal CountReAfter As String, ByVal DateBefer As String, ByVal DateAfter As String)
        Try
            Dim sqlconn As New SqlClient.SqlConnection()
            sqlconn.ConnectionString = SqlConstring
            If sqlconn.State = ConnectionState.Closed Then sqlconn.Open()
            Dim sqlcomm As New SqlClient.SqlCommand
            Dim Ir As Integer
            sqlcomm.Connection = sqlconn
            sqlcomm.CommandType = CommandType.Text
            Try
                sqlcomm.Parameters.Clear()
                sqlcomm.CommandText = "INSERT INTO [AllTransUser]([DateCreate],[TimeCreate],[UserID],[DisForm],[TypeForm],[NameButton],[BranchID],[Status],[No],[AllBranch],[PcName],[BeforAmountDoc],[BeforCountReDoc],[BeforDateDoc],[AfterAmountDoc],[AfterCountReDoc],[AfterDateDoc]) VALUES (@DateCreate,@TimeCreate,@UserID,@DisForm,@TypeForm,@NameButton,@BranchID,@Status,@No,@AllBranch,@PcName,@BeforAmountDoc,@BeforCountReDoc,@BeforDateDoc,@AfterAmountDoc,@AfterCountReDoc,@AfterDateDoc)"
                sqlcomm.Parameters.Add("@DateCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TimeCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@DisForm", SqlDbType.NText).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@TypeForm", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@NameButton", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@Status", SqlDbType.Bit).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@No", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@AllBranch", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@PcName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BeforAmountDoc", SqlDbType.Float).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BeforCountReDoc", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@BeforDateDoc", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@AfterAmountDoc", SqlDbType.Float).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@AfterCountReDoc", SqlDbType.Int).Direction = ParameterDirection.Input
                sqlcomm.Parameters.Add("@AfterDateDoc", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                sqlcomm.Parameters(0).Value = Format(Now, "yyyy/MM/dd")
                sqlcomm.Parameters(1).Value = Format(Now, "hh:mm:ss tt")
                sqlcomm.Parameters(2).Value = UserLoginID
                sqlcomm.Parameters(3).Value = DisFormR
                sqlcomm.Parameters(4).Value = TypeFormR
                sqlcomm.Parameters(5).Value = NameButtonR
                sqlcomm.Parameters(6).Value = BrID
                sqlcomm.Parameters(7).Value = "False"
                sqlcomm.Parameters(8).Value = InvoiceNo
                sqlcomm.Parameters(9).Value = SpareNo
                sqlcomm.Parameters(10).Value = My.Computer.Name
                sqlcomm.Parameters(11).Value = AmountBefer
                ' Same zero-to-NULL rule as in SaveAllTransferDoc: Val decides, and the original
                ' string is what gets stored.
                If Val(CountReBefer) = 0 Then
                    sqlcomm.Parameters(12).Value = DBNull.Value
                Else
                    sqlcomm.Parameters(12).Value = CountReBefer
                End If
                sqlcomm.Parameters(13).Value = DateBefer
                sqlcomm.Parameters(14).Value = AmountAfter
                If Val(CountReAfter) = 0 Then
                    sqlcomm.Parameters(15).Value = DBNull.Value
                Else
                    sqlcomm.Parameters(15).Value = CountReAfter
                End If
                sqlcomm.Parameters(16).Value = DateAfter
                Ir = sqlcomm.ExecuteNonQuery()
                If Ir > 0 Then
                End If
            Catch ex As Exception

            End Try
            sqlcomm.Dispose()
            sqlconn.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns the zero-based position, among the selected rows, of the row whose Filed1 value
    ''' equals IdNo, found by reading the rows in order and counting. For rows with Filed1 values 5,
    ''' 7 and 9, IdNo 9 gives 2. If no row matches, the result equals the number of rows read, which
    ''' is 3 here. Value "0" selects all rows, "1" the current BranchID and FinancialID, and "2"
    ''' those rows where column Filed2 equals the value Filed3.
    ''' </summary>
    Public Function GetCount(ByVal IdNo As Integer, ByVal Tabl As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Filed3 As String, ByVal Value As String) As Integer
        Dim sqlconn As New SqlClient.SqlConnection()
        sqlconn.ConnectionString = SqlConstring
        If sqlconn.State = ConnectionState.Closed Then sqlconn.Open()
        Dim sqlcomm As New SqlClient.SqlCommand
        sqlcomm.Connection = sqlconn
        ' Pr counts the non-matching rows read before a match.
        Dim Pr As Integer = 0
        Dim sdr As SqlDataReader = Nothing
        ' Any other Value leaves CommandText empty, so ExecuteReader throws. The Finally still
        ' closes the connection, but the exception reaches the caller because this method has no
        ' Catch.
        If Value = "0" Then
            sqlcomm.CommandText = " select * from " & QuoteSqlName(Tabl) & " order By " & QuoteSqlName(Filed1) & ""
        ElseIf Value = "1" Then
            ' This query has no ORDER BY, so the row order, and with it the returned position, is
            ' whatever order the server returns.
            sqlcomm.CommandText = " select * from " & QuoteSqlName(Tabl) & " where BranchID=@BranchID and FinancialID=@FinancialID"
            sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)
            sqlcomm.Parameters.AddWithValue("@FinancialID", FinancialID)
        ElseIf Value = "2" Then
            ' Filed2 and Filed1 are column names and are bracket-quoted into the SQL, while Filed3
            ' is a value and is sent as a parameter.
            sqlcomm.CommandText = " select * from " & QuoteSqlName(Tabl) & " where BranchID=@BranchID and FinancialID=@FinancialID and  " & QuoteSqlName(Filed2) & "=@Filed3 order By " & QuoteSqlName(Filed1) & ""
            sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)
            sqlcomm.Parameters.AddWithValue("@FinancialID", FinancialID)
            sqlcomm.Parameters.AddWithValue("@Filed3", Filed3)
        End If
        Try
            sdr = sqlcomm.ExecuteReader
            While sdr.Read
                ' The match compares text: both sides become strings, so an int column holding 9
                ' matches IdNo 9, but a value read as "9.00" does not. The column is looked up by
                ' its plain name, not the bracketed form used in the SQL.
                If sdr("" & Filed1 & "").ToString = IdNo.ToString Then
                    Exit While
                Else
                    Pr = Pr + 1
                End If
            End While
        Finally
            ' Finally runs on success and on error, so the reader and connection are closed either
            ' way; sdr stays Nothing if ExecuteReader failed, hence the check.
            sqlcomm.Dispose()
            If sdr IsNot Nothing Then sdr.Close()
            sqlconn.Close()
        End Try
        Return Pr
    End Function
    ''' <summary>
    ''' Wraps a table or column name in square brackets and doubles any closing bracket inside it,
    ''' so "a]b" becomes "[a]]b]" and is read as one identifier. A dotted name such as "dbo.T"
    ''' becomes "[dbo.T]", a single name containing a dot rather than a schema and a table.
    ''' </summary>
    Private Function QuoteSqlName(ByVal Name As String) As String
        Return "[" & Name.Replace("]", "]]") & "]"
    End Function
    ''' <summary>
    ''' Returns the date as year/month/day in the target calendar: "G" is Gregorian and "H" is Umm
    ''' al-Qura. The target comes from the TypeCalendarNo setting, where 0 means G, unless TypeDateR
    ''' is given. The input's year tells which calendar it is already in: above 1700 it counts as
    ''' Gregorian, below 1700 as Hijri, and only a date not already in the target calendar is
    ''' converted.
    ''' </summary>
    Function GetDate(ByVal MyDate As Date, Optional ByVal TypeDateR As String = "") As String
        Dim Day, Year, Month As Integer
        Dim SDay, SYear, SMonth As String
        Dim TypeDate As String = ""
        If GetEnter2("SettingSystem", "TypeCalendarNo") = 0 Then
            TypeDate = "G"
        Else
            TypeDate = "H"
        End If
        If TypeDateR <> "" Then TypeDate = TypeDateR
        ' A year of exactly 1700 passes neither test, so it is converted in both modes. These
        ' early returns use Format, which follows the current culture's date separator and
        ' calendar, while the converted result below always joins with a literal slash.
        If TypeDate = "G" Then
            If MyDate.Year > 1700 Then
                Return Format(MyDate, "yyyy/MM/dd")
            End If
        ElseIf TypeDate = "H" Then
            If MyDate.Year < 1700 Then
                Return Format(MyDate, "yyyy/MM/dd")
            End If
        Else
            ' An unrecognised TypeDateR returns the date formatted without any conversion.
            Return Format(MyDate, "yyyy/MM/dd")
        End If
        Day = 0
        Month = 0
        Year = 0
        SDay = ""
        SMonth = ""
        SYear = ""
        Dim MyRet As String = ""
        If TypeDate = "G" Then
            Dim GregDate As GregorianCalendar = New GregorianCalendar
            ' The input's year, month and day are taken as Umm al-Qura components to build the
            ' actual day, which is then read back through the Gregorian calendar. The constructor
            ' throws for components that are not a valid date in that calendar, and nothing here
            ' catches it.
            Dim MyMiladiDate As DateTime = New DateTime(MyDate.Year, MyDate.Month, MyDate.Day, New UmAlQuraCalendar())
            Day = GregDate.GetDayOfMonth(MyMiladiDate)
            Month = GregDate.GetMonth(MyMiladiDate)
            Year = GregDate.GetYear(MyMiladiDate)
        Else
            Dim GregDate As UmAlQuraCalendar = New UmAlQuraCalendar()
            ' The reverse direction: the components are taken as Gregorian and read back as Umm
            ' al-Qura day, month and year.
            Dim MyMiladiDate As DateTime = New DateTime(MyDate.Year, MyDate.Month, MyDate.Day, New GregorianCalendar())
            Day = GregDate.GetDayOfMonth(MyMiladiDate)
            Month = GregDate.GetMonth(MyMiladiDate)
            Year = GregDate.GetYear(MyMiladiDate)
        End If
        SDay = Day.ToString
        SMonth = Month.ToString
        SYear = Year.ToString
        ' Pads day and month to two digits and year to four, giving the same shape as the Format
        ' results above: day 5, month 3, year 2024 give "2024/03/05", and a year of 999 becomes
        ' "0999".
        Do While Len(SDay) < 2
            SDay = "0" & SDay
        Loop
        Do While Len(SMonth) < 2
            SMonth = "0" & SMonth
        Loop
        Do While Len(SYear) < 4
            SYear = "0" & SYear
        Loop
        MyRet = SYear & "/" & SMonth & "/" & SDay
        Return MyRet
    End Function
End Class
