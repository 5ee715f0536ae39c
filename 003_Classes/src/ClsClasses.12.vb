' Data-access helpers on ClsClasses: they fill list controls from SQL Server queries, read a
' single value, count matching rows, compute the next number for a key column and set the
' MainOrSub flag on TreeAccount rows. Each method opens its own connection from SqlConstring, or
' lets a SqlDataAdapter do so, and builds the SQL text by joining the caller's table and column
' names as they are given. Only the compared values go through parameters, and a Nothing value is
' sent as an empty string. The methods share no state beyond that connection string, so they can
' be called in any order; UpadteMainAccNo calls SelectPerent for each account it updates. On error
' the list fillers and MaxRecordC2 show the message, UpadteMainAccNo rethrows, and the rest
' quietly return their default result.
Imports System.Data.SqlClient
Partial Public Class ClsClasses
    ''' <summary>
    ''' If the query fails the error is shown, and the control keeps whatever list it had
    ''' before.
    ''' </summary>
    Public Sub GetBatchNo(ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object)
        Try

            Dim ds As New DataSet
            Dim SQLstring As String

            ' Lists each batch number once for one item in one branch and warehouse. DISTINCT
            ' collapses the many Quantity rows a batch can have into a single list entry.
            SQLstring = "SELECT DISTINCT BatchNo FROM Quantity WHERE  ItemID=@ItemID and BranchID=@BranchID and WareHouseID=@WareHouseID"
            Dim da As New SqlDataAdapter(SQLstring, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@ItemID", If(FIELD1, ""))
            da.SelectCommand.Parameters.AddWithValue("@BranchID", If(FIELD2, ""))
            da.SelectCommand.Parameters.AddWithValue("@WareHouseID", If(FIELD3, ""))
            ' Fill opens the adapter's closed connection and closes it again, so no explicit Open
            ' or Close is needed here.
            da.Fill(ds, "TBL")

            ' COMBO is late-bound, so any object with DataSource, DisplayMember and ValueMember
            ' works. Any other object raises an error at run time, which the Catch shows.
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = "BatchNo"
            COMBO.ValueMember = "BatchNo"

            ' Disposing the adapter leaves the filled table bound to the control.
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub GetBatchNo(ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal COMBO As Object)
        Try

            Dim ds As New DataSet
            Dim SQLstring As String

            ' Has no warehouse filter, so a batch held in several warehouses of the branch still
            ' appears only once.
            SQLstring = "SELECT DISTINCT BatchNo FROM Quantity WHERE  ItemID=@ItemID and BranchID=@BranchID"
            Dim da As New SqlDataAdapter(SQLstring, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@ItemID", If(FIELD1, ""))
            da.SelectCommand.Parameters.AddWithValue("@BranchID", If(FIELD2, ""))
            da.Fill(ds, "TBL")

            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = "BatchNo"
            COMBO.ValueMember = "BatchNo"

            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub FILLCOMBOBOX8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal Ord As String, ByVal COMBO As Object)
        Try

            Dim ds As New DataSet
            Dim SQLstring As String

            ' TABLE and the column names become raw SQL text. Ord is appended as is after the
            ' WHERE clause, so it must be empty or a complete clause such as an Order By. The
            ' values pair up as FIELD2 with FIELD3 and FIELD4 with FIELD5.
            SQLstring = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@Value and " & FIELD4 & "=@Value2 " & Ord & " "
            Dim da As New SqlDataAdapter(SQLstring, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@Value", If(FIELD3, ""))
            da.SelectCommand.Parameters.AddWithValue("@Value2", If(FIELD5, ""))
            da.Fill(ds, "TBL")

            COMBO.DataSource = ds.Tables("TBL")
            ' The list shows FIELD and returns FIELD1 as the selected value. Both must match the
            ' column names the query returns.
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1

            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub FILLCOMBOBOXUNIT8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal Ord As String, ByVal COMBO As Object)
        Try

            Dim ds As New DataSet
            Dim SQLstring As String = ""
            ' Ord only acts as a switch here, and its text never enters the query. Empty sorts by
            ' Qty; any other text also returns UnitDefaut and lists the highest UnitDefaut first,
            ' then by Qty.
            If Ord = "" Then
                ' Qty, and UnitDefaut in the other branch, is selected because SQL Server requires
                ' the ORDER BY columns of a SELECT DISTINCT to be in the select list. As a result,
                ' two rows that differ only in Qty both appear in the list.
                SQLstring = "SELECT DISTINCT " & FIELD & "," & FIELD1 & ",Qty FROM " & TABLE & " WHERE  " & FIELD2 & "=@Value and " & FIELD4 & "=@Value2 Order By Qty"
            Else
                SQLstring = "SELECT DISTINCT " & FIELD & "," & FIELD1 & ",Qty,UnitDefaut FROM " & TABLE & " WHERE  " & FIELD2 & "=@Value and " & FIELD4 & "=@Value2 Order By UnitDefaut DESC,Qty"

            End If

            Dim da As New SqlDataAdapter(SQLstring, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@Value", If(FIELD3, ""))
            da.SelectCommand.Parameters.AddWithValue("@Value2", If(FIELD5, ""))
            da.Fill(ds, "TBL")

            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1

            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub FILLCOMBOBOXCostCenter(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal COMBO As Object)
        Try

            Dim ds As New DataSet
            Dim SQLstring As String

            ' Rows whose FIELD2 is 0 come back together with those matching FIELD3. For FIELD3 =
            ' "4", the list holds rows with FIELD2 equal to 4 or 0, all further limited by FIELD4
            ' = FIELD5.
            SQLstring = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  (" & FIELD2 & "=@Value or " & FIELD2 & "= 0) and " & FIELD4 & "=@Value2"
            Dim da As New SqlDataAdapter(SQLstring, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@Value", If(FIELD3, ""))
            da.SelectCommand.Parameters.AddWithValue("@Value2", If(FIELD5, ""))
            da.Fill(ds, "TBL")

            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1

            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns FIELD from the first row where FIELD1 equals FIELD2 and FIELD3 equals FIELD4. It
    ''' returns an empty string when no row matches or anything fails, and DBNull.Value when the
    ''' stored value is NULL.
    ''' </summary>
    Public Function GetEnter6(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            ' Set first, so every failure path returns the empty string.
            Result = ""
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = "SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value and " & FIELD3 & "=@Value2"
            cmd.Parameters.AddWithValue("@Value", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                ' The column is looked up by the name FIELD, so FIELD must be a plain column name.
                ' An unaliased expression comes back under another name, the lookup throws, and
                ' the method returns "".
                Result = dr("" & FIELD & "")
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            ' The error is dropped without a message, so callers cannot tell a failure from a
            ' missing row.
            cn.Close()

        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Works like GetEnter6 but adds a third condition, FIELD5 = FIELD6.
    ''' </summary>
    Public Function GetEnter8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal FIELD6 As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            Result = ""
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = "SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value and " & FIELD3 & "=@Value2 and " & FIELD5 & "=@Value3 "
            cmd.Parameters.AddWithValue("@Value", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@Value3", If(FIELD6, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Result = dr("" & FIELD & "")
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Result
    End Function
    Public Function GetEnter10(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal FIELD6 As String, ByVal FIELD7 As String, ByVal FIELD8 As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            Result = ""
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' All four column/value pairs must match: FIELD1/FIELD2, FIELD3/FIELD4, FIELD5/FIELD6
            ' and FIELD7/FIELD8.
            cmd.CommandText = "SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value and " & FIELD3 & "=@Value2 and " & FIELD5 & "=@Value3 and " & FIELD7 & "=@Value4 "
            cmd.Parameters.AddWithValue("@Value", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@Value3", If(FIELD6, ""))
            cmd.Parameters.AddWithValue("@Value4", If(FIELD8, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                ' Reads the first column by position, not by name, so here FIELD may be an
                ' expression, unlike in GetEnter6 and GetEnter8.
                Result = dr(0)
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Result
    End Function
    Public Function MaxRecordC2(ByVal Tab As String, ByVal Filed1 As String)
        Dim MaxRec
        Dim cn As New SqlConnection
        Try
            MaxRec = 1
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            cn.Open()
            ' The cast to Int makes MAX compare text keys as numbers. For stored "9" and "10" the
            ' result is 11, where MaxRecord2 would give 10. A single non-numeric value makes the
            ' cast fail, and the method then shows the error and returns 1.
            cmd.CommandText = "select max(Cast(" & Filed1 & " as Int)) As Max from " & Tab & " "
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read = True Then
                ' Val reads only the leading number of the text. An empty table gives NULL, whose
                ' text is "", so the result is 1.
                MaxRec = Val(dr(0).ToString) + 1
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            cn.Close()
        End Try
        Return MaxRec
    End Function
    ''' <summary>
    ''' Returns one more than the largest Filed1 in Tab, using the column's own ordering, so text
    ''' columns are compared as text.
    ''' </summary>
    Public Function MaxRecord2(ByVal Tab As String, ByVal Filed1 As String)
        Dim MaxRec
        Dim cn As New SqlConnection
        Try
            MaxRec = 1
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = "select max(" & Filed1 & ") As Max from " & Tab & " "
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read = True Then
                ' NULL from an empty table becomes "", and Val gives 0, so the result is 1. A
                ' maximum of "12A" yields 13, and a maximum starting with a letter yields 1.
                MaxRec = Val(dr(0).ToString) + 1
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            ' Unlike MaxRecordC2, the error is not shown, and the caller just gets 1.
            cn.Close()
        End Try
        Return MaxRec
    End Function

    Public Function MaxRecord4(ByVal Tab As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Filed3 As String)
        Dim MaxRec
        Dim cn As New SqlConnection
        Try
            MaxRec = 1
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' The maximum covers only rows where Filed2 equals Filed3. If those rows hold 5, 7 and
            ' 41 the result is 42; with no such rows it is 1.
            cmd.CommandText = "select max(" & Filed1 & ") As Max from " & Tab & " where " & Filed2 & "=@Value1"
            cmd.Parameters.AddWithValue("@Value1", If(Filed3, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read = True Then
                MaxRec = Val(dr(0).ToString) + 1
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return MaxRec
    End Function

    Public Function MaxRecord6(ByVal Tab As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Filed3 As String, ByVal Filed4 As String, ByVal Filed5 As String)
        Dim MaxRec
        Dim cn As New SqlConnection

        Try
            MaxRec = 1
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Filters come in column/value pairs, Filed2 with Filed3 and Filed4 with Filed5, and
            ' both must hold.
            cmd.CommandText = "select max(" & Filed1 & ") As Max from " & Tab & " where " & Filed2 & "=@Value1 and " & Filed4 & "=@Value2"
            cmd.Parameters.AddWithValue("@Value1", If(Filed3, ""))
            cmd.Parameters.AddWithValue("@Value2", If(Filed5, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read = True Then
                MaxRec = Val(dr(0).ToString) + 1
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return MaxRec
    End Function

    Public Function MaxRecord8(ByVal Tab As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Filed3 As String, ByVal Filed4 As String, ByVal Filed5 As String, ByVal Filed6 As String, ByVal Filed7 As String)
        Dim MaxRec
        Dim cn As New SqlConnection

        Try
            MaxRec = 1
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Adds a third pair, Filed6 with Filed7, to the conditions of MaxRecord6.
            cmd.CommandText = "select max(" & Filed1 & ") As Max from " & Tab & " where " & Filed2 & "=@Value1 and " & Filed4 & "=@Value2 and " & Filed6 & "=@Value3 "
            cmd.Parameters.AddWithValue("@Value1", If(Filed3, ""))
            cmd.Parameters.AddWithValue("@Value2", If(Filed5, ""))
            cmd.Parameters.AddWithValue("@Value3", If(Filed7, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read = True Then
                MaxRec = Val(dr(0).ToString) + 1
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return MaxRec
    End Function

    Public Function MaxRecord10(ByVal Tab As String, ByVal Filed1 As String, ByVal Filed2 As String, ByVal Filed3 As String, ByVal Filed4 As String, ByVal Filed5 As String, ByVal Filed6 As String, ByVal Filed7 As String, ByVal Filed8 As String, ByVal Filed9 As String)

        Dim MaxRec
        Dim cn As New SqlConnection
        Try
            MaxRec = 1
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Adds a fourth pair, Filed8 with Filed9, and all four conditions must hold for a row
            ' to count toward the maximum.
            cmd.CommandText = "select max(" & Filed1 & ") As Max from " & Tab & " where " & Filed2 & "=@Value1 and " & Filed4 & "=@Value2 and " & Filed6 & "=@Value3 and " & Filed8 & "=@Value4"
            cmd.Parameters.AddWithValue("@Value1", If(Filed3, ""))
            cmd.Parameters.AddWithValue("@Value2", If(Filed5, ""))
            cmd.Parameters.AddWithValue("@Value3", If(Filed7, ""))
            cmd.Parameters.AddWithValue("@Value4", If(Filed9, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read = True Then
                MaxRec = Val(dr(0).ToString) + 1
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return MaxRec
    End Function
    Public Function GetItemJoin(ByVal ItemID As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            Result = 0

            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()

            End If
            ' Counts ItemsJoin rows whose JoinItem is ItemID, but only if that item is in items
            ' with TypeItems other than 5. Otherwise the count is 0.
            cmd.CommandText = "SELECT Count(*) as C FROM  ItemsJoin WHERE  JoinItem=@ItemID And JoinItem in (Select ItemID from items where TypeItems<>5)"
            cmd.Parameters.AddWithValue("@ItemID", If(ItemID, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                ' The count comes back as text such as "3", while the error fallback is the
                ' integer 0. Late-bound comparisons such as = 0 accept either form.
                Result = dr("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Result
    End Function
    Public Function GetCount3(ByVal TABLE As String, ByVal FIELD1 As String, ByVal FIELD2 As String)
        Dim Result
        Dim cn As New SqlConnection()

        Try
            Result = 0


            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()

            End If

            ' Counts rows of TABLE where FIELD1 equals FIELD2. No match gives "0" from the query,
            ' while an error gives the integer 0.
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value"
            cmd.Parameters.AddWithValue("@Value", If(FIELD2, ""))

            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Result = dr("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Result
    End Function
    Public Function SelectPerent(ByVal AccNo As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            Result = 0
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' Finds AccNo only if some TreeAccount row names it as MainAccountNo. The result is 1
            ' when the account has at least one child, and 0 when it has none, does not exist, or
            ' the query fails.
            cmd.CommandText = "Select AccID from TreeAccount where AccID =@AccNo AND AccID  in (select MainAccountNo from TreeAccount)"
            cmd.Parameters.AddWithValue("@AccNo", If(AccNo, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Result = 1
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Recomputes the MainOrSub flag of AccNo and then of MainAcco. The flag becomes 1 when an
    ''' account has no children and 0 when it has some.
    ''' </summary>
    Public Function UpadteMainAccNo(ByVal AccNo As String, ByVal MainAcco As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            cn.ConnectionString = SqlConstring
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@AccID", If(AccNo, ""))
            ' SelectPerent runs on its own second connection while this one stays open. The flag
            ' reflects the children present at that moment.
            If SelectPerent(AccNo) = 0 Then
                cmd.CommandText = "Update TreeAccount set MainOrSub=1 where AccID =@AccID "
            Else
                cmd.CommandText = "Update TreeAccount set MainOrSub=0 where AccID =@AccID "
            End If
            cmd.ExecuteNonQuery()

            ' Clearing is needed before @AccID is added again, because adding the same name twice
            ' would fail.
            cmd.Parameters.Clear()
            ' MainAcco is text compared with the number 0, so VB converts it to a number. Empty or
            ' non-numeric text throws here, after the first update has run; "0" takes the Else
            ' branch.
            If MainAcco <> 0 Then
                cmd.Parameters.AddWithValue("@AccID", If(MainAcco, ""))
                If SelectPerent(MainAcco) = 0 Then
                    cmd.CommandText = "Update TreeAccount set MainOrSub=1 where AccID =@AccID "
                Else
                    cmd.CommandText = "Update TreeAccount set MainOrSub=0 where AccID =@AccID "
                End If
            Else
                ' In this branch the command text still holds the first update, so the next
                ' ExecuteNonQuery repeats it on AccNo.
                cmd.Parameters.AddWithValue("@AccID", If(AccNo, ""))
            End If
            cmd.ExecuteNonQuery()


            cmd.Dispose()

            cn.Close()

        Catch ex As Exception
            cn.Close()
            ' Unlike the other helpers, errors are rethrown after the connection is closed. The
            ' first update may already be saved when the second one fails.
            Throw

        End Try
        Return Result
    End Function


End Class
