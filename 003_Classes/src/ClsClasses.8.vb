' Formats amounts for display, swaps day-first and year-first date strings, and writes an
' account's opening debit and credit to AccountBalance before carrying the change up through its
' parent accounts. The balance update runs one SQL pass per account level, each on its own
' connection.
Imports System.Data.SqlClient
Partial Public Class ClsClasses
    ''' <summary>
    ''' Decides on grouping by the length of the rounded amount as text; a minus sign counts, so
    ''' negatives need four characters. Example: "1234.5" rounds to 1234, giving "1,234.50", while
    ''' "45" comes back unchanged. Non-numeric input throws on the conversion to bal, and the empty
    ''' catch makes the result Nothing.
    ''' </summary>
    Public Function GetDis(ByVal Amount As String)
        Try
            Dim bal As Double = 0
            Dim num As String = Math.Round(Val(Amount))
            Dim numabs As Double = Math.Abs(Val(Amount))
            bal = Amount
            If bal > 0 Then
                If Len(num) > 2 Then
                    Return Format(bal, "#,000.00")
                Else
                    Return Amount
                End If

            Else

                If Len(num) > 3 Then
                    Return Format(bal, "#,000.00")
                Else
                    Return Amount
                End If
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Checks the length of the raw text, not of the number, so "1.5" goes through Format with no
    ''' style while "12" returns as given. An empty amount reaches no return and yields Nothing.
    ''' </summary>
    Public Function GetDisNo(ByVal Amount As String)
        Dim bal As Double = 0
        If Amount.ToString <> "" Then
            bal = Amount
            If Len(Amount) > 2 Then
                Return Format(bal)
            Else
                Return Amount
            End If

        Else

        End If
    End Function
    ''' <summary>
    ''' Reads fixed positions of a day-first date, so "07/03/2024" becomes "2024/03/07". Input whose
    ''' year part is below 1000, including text too short to hold one, is returned unchanged.
    ''' </summary>
    Public Function GetRtoLDate(ByVal MyDate As String) As String

        Dim d As String = Mid(MyDate, 1, 2)
        Dim m As String = Mid(MyDate, 4, 2)
        Dim y As String = Mid(MyDate, 7, 4)

        Dim Str As String
        If Val(y) < 1000 Then
            Return MyDate
        End If
        While Len(d) < 2
            d = "0" & d
        End While

        While Len(m) < 2
            m = "0" & m
        End While

        While Len(y) < 4
            y = "0" & y
        End While

        Str = y & "/" & m & "/" & d
        Return Str

    End Function

    ''' <summary>
    ''' Inverse of GetRtoLDate: "2024/03/07" becomes "07/03/2024".
    ''' </summary>
    Public Function GetLtoRDate(ByVal MyDate As String) As String
        Dim d As String = Mid(MyDate, 9, 2)
        Dim m As String = Mid(MyDate, 6, 2)
        Dim y As String = Mid(MyDate, 1, 4)

        Dim Str As String
        If Val(y) < 1000 Then
            Return MyDate
        End If
        While Len(d) < 2
            d = "0" & d
        End While

        While Len(m) < 2
            m = "0" & m
        End While

        While Len(y) < 4
            y = "0" & y
        End While

        Str = d & "/" & m & "/" & y
        Return Str
    End Function
    ''' <summary>
    ''' Writes the new opening figures to the account's row for the branch and FinancialID, then
    ''' climbs through GetMainNo, adding the same change to each parent.
    ''' </summary>
    Public Function UpdateBalance(ByVal SDebit As String, ByVal SCredit As String, ByVal AccID As String, ByVal BranID As String)
        Dim flag As Integer
        Dim AcIDFinal As String = 0
        Dim AcIDZ As Integer
        Dim StartCredit As String
        Dim StartDebit As String
        Dim AcIDOld As String
        StartDebit = 0
        StartCredit = 0
        AcIDOld = AccID
        AcIDZ = 0
        While flag = 0

            Dim com As SqlCommand
            Dim Conn As New SqlConnection
            Conn.ConnectionString = SqlConstring
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            com = New SqlCommand
            com.Connection = Conn
            com.CommandType = CommandType.Text
            Try

                com.Parameters.Clear()
                ' On the first pass the change is the new value minus the stored one, e.g. 500
                ' over a stored 300 gives 200; later passes add that 200 to the parent's stored
                ' figure, say 1000, writing 1200.
                If AcIDOld = AccID Then
                    StartDebit = Val(SDebit) - Val(GetBalance(AcIDOld, "StartDebit", BranID))
                    StartCredit = Val(SCredit) - Val(GetBalance(AcIDOld, "StartCredit", BranID))
                Else
                    SDebit = Val(StartDebit) + Val(GetBalance(AcIDOld, "StartDebit", BranID))
                    SCredit = Val(StartCredit) + Val(GetBalance(AcIDOld, "StartCredit", BranID))

                End If
                com.CommandText = "Update  AccountBalance  Set [StartDebit]=@StartDebit ,[StartCredit]=@StartCredit  where AccID= @AccID  and BranchID= @BranchID and FinancialID=@FinancialID"
                com.Parameters.AddWithValue("@StartDebit", Val(SDebit))
                com.Parameters.AddWithValue("@StartCredit", Val(SCredit))
                com.Parameters.AddWithValue("@AccID", AcIDOld)
                com.Parameters.AddWithValue("@BranchID", BranID)
                com.Parameters.AddWithValue("@FinancialID", FinancialID)
                ' A zero row count means no row exists yet for this account, branch and period.
                AcIDZ = com.ExecuteNonQuery
                ' Fetched before any insert because the new row stores it as MainAccountNo.
                AcIDFinal = GetMainNo(AcIDOld)

                If AcIDZ = 0 Then
                    Try
                        com.Parameters.Clear()
                        com.CommandText = "INSERT INTO AccountBalance " _
                & "([AccID] ,[FinancialID] ,[BranchID] ,[StartDebit] ,[StartCredit],[BalanceDebit] ,[BalanceCredit],[MainAccountNo],[VirualBalance]) " _
                & "  VALUES(@AccID,@FinancialID,@BranchID,@StartDebit,@StartCredit,0,0,@MainAccountNo,0)"
                        com.Parameters.AddWithValue("@AccID", AcIDOld)
                        com.Parameters.AddWithValue("@FinancialID", FinancialID)
                        com.Parameters.AddWithValue("@BranchID", BranID)
                        com.Parameters.AddWithValue("@StartDebit", Val(SDebit))
                        com.Parameters.AddWithValue("@StartCredit", Val(SCredit))
                        com.Parameters.AddWithValue("@MainAccountNo", AcIDFinal)
                        AcIDZ = com.ExecuteNonQuery
                    Catch ex As Exception
                        Throw
                    End Try

                End If
                If AcIDZ > 0 Then
                    AcIDOld = AcIDFinal
                    ' A parent number that converts to zero ends the climb. So does a pass that
                    ' neither updates nor inserts; any exception ends it and goes to the caller.
                    If CDbl(AcIDOld) = 0 Then
                        flag = 1
                    Else
                        flag = 0
                    End If
                End If
                If AcIDZ = 0 Then
                    flag = 1
                End If
            Catch ex As Exception
                ' Closes this pass's command and connection before rethrowing, since the close
                ' below is skipped.
                flag = 1
                com.Dispose()
                Conn.Close()
                Throw
            End Try

            com.Dispose()
            Conn.Close()
        End While


    End Function
End Class
