' Runs small parameterized lookups against the SQL Server database named by
' ModClasses.SqlConstring. They count rows that match column/value pairs, fill a list-style
' control from a filtered table, read stock quantities, compute an item's stock up to a given
' moment, and fetch a customer's last invoiced price. Each method opens its own connection in a
' Using block and splices the table and column names directly into the SELECT text. Compared
' values go in as parameters, with Nothing replaced by an empty string. The methods share no state
' beyond ModClasses.SqlConstring and ModClasses.FinancialID, so they can be called in any order.
' Exceptions are caught inside each method: count and quantity methods then return their preset
' default, while the search methods show the message in a box.
Imports System.Data.SqlClient


Partial Public Class ClsClasses

#Region " GetCount5 "

    Public Function GetCount5(ByVal TABLE As String, ByVal FIELD1 As String, ByVal FIELD2 As String _
, ByVal FIELD3 As String, ByVal FIELD4 As String) As Object
        Try
            ' The preset Integer 0 is what the caller gets if opening, querying or reading throws,
            ' because the empty Catch leaves it untouched.
            GetCount5 = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value1 And  " & _
            FIELD3 & "=@Value2 "
            ' If(x, "") turns a Nothing value into an empty string, so the parameter always has a
            ' value and the comparison becomes column = '' rather than failing.
            cmd.Parameters.AddWithValue("@Value1", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                ' On success the result is the count as text (for example "3"), not an Integer, so
                ' callers receive a String on success and an Integer 0 on failure.
                GetCount5 = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

#End Region

    Public Function GetCount7(ByVal TABLE As String, _
            ByVal FIELD1 As String, ByVal FIELD2 As String, _
            ByVal FIELD3 As String, ByVal FIELD4 As String, _
            ByVal FIELD5 As String, ByVal FIELD6 As String) As Object
        Try
            GetCount7 = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value1 And  " & FIELD3 & "=@Value2" & _
            "  And  " & _
            FIELD5 & "=@Value3"
            cmd.Parameters.AddWithValue("@Value1", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@Value3", If(FIELD6, ""))

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                GetCount7 = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Like GetCount7, but the third pair is an inequality: rows count when FIELD1=FIELD2 and
    ''' FIELD3=FIELD4 and FIELD5 differs from FIELD6. Rows whose FIELD5 column is NULL are not
    ''' counted, because NULL &lt;&gt; value is not true in SQL.
    ''' </summary>
    Public Function GetCountNot7(ByVal TABLE As String, _
            ByVal FIELD1 As String, ByVal FIELD2 As String, _
            ByVal FIELD3 As String, ByVal FIELD4 As String, _
            ByVal FIELD5 As String, ByVal FIELD6 As String) As Object
        Try
            GetCountNot7 = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value1 And  " & FIELD3 & "=@Value2" & _
            "  And  " & _
            FIELD5 & " <> @Value3"
            cmd.Parameters.AddWithValue("@Value1", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@Value3", If(FIELD6, ""))

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                GetCountNot7 = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Counts ViewMovementsEntry rows for a given MoveID, BranchID and FinancialID that differ from
    ''' the supplied document in DocNo or GaneralType; for DocNo 5 and type 2, a row with DocNo 5
    ''' and type 3 is counted while one with DocNo 5 and type 2 is not.
    ''' </summary>
    Public Function GetCountGaid(ByVal FIELD1 As String, ByVal FIELD2 As String, _
            ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String) As Object
        Try
            GetCountGaid = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            ' The OR is parenthesized so that the three equalities apply to both alternatives;
            ' without the brackets, AND would bind first and any row with a different GaneralType
            ' would count regardless of move, branch or year.
            cmd.CommandText = "SELECT Count(*) as C FROM ViewMovementsEntry WHERE  MoveID=@MoveID And  BranchID=@BranchID  And  FinancialID=@FinancialID And  (DocNo <> @DocNo Or GaneralType<>@GaneralType)"
            cmd.Parameters.AddWithValue("@MoveID", If(FIELD1, ""))
            cmd.Parameters.AddWithValue("@BranchID", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@FinancialID", If(FIELD3, ""))
            cmd.Parameters.AddWithValue("@DocNo", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@GaneralType", If(FIELD5, ""))

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                GetCountGaid = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Three equality pairs and one inequality, but the signature order is TABLE, (FIELD1, FIELD2),
    ''' (FIELD3, FIELD4), (FIELD15, FIELD16), (FIELD5, FIELD6): the seventh and eighth arguments
    ''' form the third equality, and the last two form the &lt;&gt; condition.
    ''' </summary>
    Public Function GetCountNot9(ByVal TABLE As String, _
            ByVal FIELD1 As String, ByVal FIELD2 As String, _
            ByVal FIELD3 As String, ByVal FIELD4 As String, _
            ByVal FIELD15 As String, ByVal FIELD16 As String, _
            ByVal FIELD5 As String, ByVal FIELD6 As String) As Object
        Try
            GetCountNot9 = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            ' Parameters are numbered by position in the WHERE text, not by field name, so @Value3
            ' carries FIELD16 and @Value4 carries FIELD6.
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value1 And  " & FIELD3 & "=@Value2" & _
            "  And  " & _
            FIELD15 & "=@Value3 And  " & _
            FIELD5 & " <> @Value4"
            cmd.Parameters.AddWithValue("@Value1", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@Value3", If(FIELD16, ""))
            cmd.Parameters.AddWithValue("@Value4", If(FIELD6, ""))

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                GetCountNot9 = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    Public Function GetCountNot11(ByVal TABLE As String, _
            ByVal FIELD1 As String, ByVal FIELD2 As String, _
            ByVal FIELD3 As String, ByVal FIELD4 As String, _
            ByVal FIELD15 As String, ByVal FIELD16 As String, _
            ByVal FIELD17 As String, ByVal FIELD18 As String, _
            ByVal FIELD5 As String, ByVal FIELD6 As String) As Object
        Try
            GetCountNot11 = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value1 And  " & FIELD3 & "=@Value2" & _
            "  And  " & FIELD15 & "=@Value3 And  " & FIELD17 & "=@Value4 And  " & _
            FIELD5 & " <> @Value5"
            cmd.Parameters.AddWithValue("@Value1", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@Value3", If(FIELD16, ""))
            cmd.Parameters.AddWithValue("@Value4", If(FIELD18, ""))
            cmd.Parameters.AddWithValue("@Value5", If(FIELD6, ""))

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                GetCountNot11 = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The smallest inequality variant: counts rows where FIELD1 equals FIELD2 and FIELD5 differs
    ''' from FIELD6; as in the other &lt;&gt; counts, rows with a NULL FIELD5 are left out.
    ''' </summary>
    Public Function GetCountNot5(ByVal TABLE As String, ByVal FIELD1 As String, ByVal FIELD2 As String, _
           ByVal FIELD5 As String, ByVal FIELD6 As String) As Object
        Try
            GetCountNot5 = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value1  And  " & _
            FIELD5 & " <> @Value2"
            cmd.Parameters.AddWithValue("@Value1", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD6, ""))

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                GetCountNot5 = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    Public Function GetCount9(ByVal TABLE As String, _
            ByVal FIELD1 As String, ByVal FIELD2 As String, _
            ByVal FIELD3 As String, ByVal FIELD4 As String, _
            ByVal FIELD5 As String, ByVal FIELD6 As String, _
            ByVal FIELD7 As String, ByVal FIELD8 As String) As Object
        Try
            GetCount9 = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            cmd.CommandText = "SELECT Count(*) as C FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value1 And  " & FIELD3 & "=@Value2" & _
            "  And  " & _
            FIELD5 & "=@Value3 And  " & _
            FIELD7 & "=@Value4"
            cmd.Parameters.AddWithValue("@Value1", If(FIELD2, ""))
            cmd.Parameters.AddWithValue("@Value2", If(FIELD4, ""))
            cmd.Parameters.AddWithValue("@Value3", If(FIELD6, ""))
            cmd.Parameters.AddWithValue("@Value4", If(FIELD8, ""))

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                GetCount9 = dr.Item("C").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Binds COMBO to the Filed1 and Filed2 columns of TableName for rows whose Filed3 starts with
    ''' the text Filed4. COMBO is late-bound and must expose DataSource, DisplayMember and
    ''' ValueMember; no return value is assigned, so callers get Nothing.
    ''' </summary>
    Public Function SearchTabNo6(ByVal TableName As String, ByVal Filed1 As String, ByVal Filed2 As String, _
                ByVal Filed3 As String, ByVal Filed4 As String, ByVal COMBO As Object)
        Try
            Dim TRSAdp As SqlDataAdapter
            Dim TRSstr As String
            Using TRSsql As New SqlConnection
            Dim TRSDS As New DataSet
            TRSsql.ConnectionString = ModClasses.SqlConstring
            ' Constraint checking is switched off while the adapter fills the fresh DataSet and
            ' switched back on after binding.
            TRSDS.EnforceConstraints = False
            If TRSsql.State = ConnectionState.Closed Then
                TRSsql.Open()
            End If
            TRSstr = ""
            ' The pattern is @Search followed by a wildcard, so this is a prefix match: searching
            ' "Ab" finds "Abc" but not "xAb"; an empty or Nothing Filed4 matches every non-NULL
            ' Filed3.
            TRSstr = "Select " & Filed1 & "," & Filed2 & " from " & TableName & " where  " & _
                Filed3 & " like @Search + N'%'"
            TRSAdp = New SqlDataAdapter(TRSstr, TRSsql)
            TRSAdp.SelectCommand.Parameters.AddWithValue("@Search", If(Filed4, ""))
            TRSDS.Clear()
            TRSAdp.Fill(TRSDS, "Tab")

            ' The first column selected (Filed1) becomes the displayed text and the second
            ' (Filed2) the selected value; the column names must match what the SELECT returned.
            COMBO.DataSource = TRSDS.Tables(0)
            COMBO.DisplayMember = Filed1
            COMBO.ValueMember = Filed2
            TRSDS.EnforceConstraints = True
            TRSAdp.Dispose()
            TRSsql.Close()
            End Using
        Catch ex As Exception
            ' Unlike the count methods, failures here are reported to the user in a message box,
            ' and COMBO keeps whatever binding it had before.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Like SearchTabNo6 but matches Filed4 anywhere in Filed3 (wildcards on both sides) and also
    ''' requires Filed5 to equal Filed6; searching "b" therefore finds "abc".
    ''' </summary>
    Public Function SearchTabNo8(ByVal TableName As String, ByVal Filed1 As String, ByVal Filed2 As String, _
                ByVal Filed3 As String, ByVal Filed4 As String, ByVal Filed5 As String, _
                ByVal Filed6 As String, ByVal COMBO As Object)
        Try
            Dim TRSAdp As SqlDataAdapter
            Dim TRSstr As String
            Using TRSsql As New SqlConnection
            Dim TRSDS As New DataSet
            TRSsql.ConnectionString = ModClasses.SqlConstring
            TRSDS.EnforceConstraints = False
            If TRSsql.State = ConnectionState.Closed Then
                TRSsql.Open()
            End If
            TRSstr = ""
            TRSstr = "Select " & Filed1 & "," & Filed2 & " from " & TableName & " where  " & _
                Filed3 & " like N'%' + @Search + N'%' and " & Filed5 & "=@Value1"
            TRSAdp = New SqlDataAdapter(TRSstr, TRSsql)
            TRSAdp.SelectCommand.Parameters.AddWithValue("@Search", If(Filed4, ""))
            TRSAdp.SelectCommand.Parameters.AddWithValue("@Value1", If(Filed6, ""))
            TRSDS.Clear()
            TRSAdp.Fill(TRSDS, "Tab")

            COMBO.DataSource = TRSDS.Tables(0)
            COMBO.DisplayMember = Filed1
            COMBO.ValueMember = Filed2
            TRSDS.EnforceConstraints = True
            TRSAdp.Dispose()
            TRSsql.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds a second equality to SearchTabNo8. The argument order is irregular: COMBO is the
    ''' seventh argument, and the extra pair Filed7 (column) and Filed8 (value) comes after it.
    ''' </summary>
    Public Function SearchTabNo10(ByVal TableName As String, ByVal Filed1 As String, ByVal Filed2 As String, _
            ByVal Filed3 As String, ByVal Filed4 As String, ByVal Filed5 As String, _
            ByVal Filed6 As String, ByVal COMBO As Object, ByVal Filed7 As String, _
            ByVal Filed8 As String)
        Try
            Dim TRSAdp As SqlDataAdapter
            Dim TRSstr As String
            Using TRSsql As New SqlConnection
            Dim TRSDS As New DataSet
            TRSsql.ConnectionString = ModClasses.SqlConstring
            TRSDS.EnforceConstraints = False
            If TRSsql.State = ConnectionState.Closed Then
                TRSsql.Open()
            End If
            TRSstr = ""
            ' Three conditions must all hold: Filed3 contains @Search, Filed5 equals @Value1 and
            ' Filed7 equals @Value2.
            TRSstr = "Select " & Filed1 & "," & Filed2 & " from " & TableName & " where  " & _
                Filed3 & " like N'%' + @Search + N'%' and " & Filed5 & "=@Value1  and " & Filed7 & "=@Value2 "

            TRSAdp = New SqlDataAdapter(TRSstr, TRSsql)
            TRSAdp.SelectCommand.Parameters.AddWithValue("@Search", If(Filed4, ""))
            TRSAdp.SelectCommand.Parameters.AddWithValue("@Value1", If(Filed6, ""))
            TRSAdp.SelectCommand.Parameters.AddWithValue("@Value2", If(Filed8, ""))
            TRSDS.Clear()
            TRSAdp.Fill(TRSDS, "Tab")

            COMBO.DataSource = TRSDS.Tables(0)
            COMBO.DisplayMember = Filed1
            COMBO.ValueMember = Filed2
            TRSDS.EnforceConstraints = True
            TRSAdp.Dispose()
            TRSsql.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the stock column or expression Qty for an item in a branch. An empty wareID selects
    ''' from QuantityStocks with no warehouse filter; otherwise QuantityStocks1 is filtered by
    ''' WareHouseID as well.
    ''' </summary>
    Public Function QuantityStocksBranch(ByVal ItemNo As String, ByVal BraNo As String, _
    ByVal Qty As String, ByVal wareID As String) As Object

        Try
            ' The failure default is the string "0", while a successful read yields a Double from
            ' Val, so the returned Object's type depends on the path taken.
            QuantityStocksBranch = "0"
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            ' In VB a Nothing string compares equal to "", so a Nothing wareID also takes the
            ' branch-only query; the @WareHouseID parameter is added only in the other branch,
            ' where the SQL refers to it.
            If wareID = "" Then
                cmd.CommandText = "SELECT " & Qty & " FROM QuantityStocks WHERE ItemID = @ItemID" & _
                   " And BranchID= @BranchID "
            Else
                cmd.CommandText = "SELECT " & Qty & " FROM QuantityStocks1 WHERE ItemID = @ItemID" & _
                   " And BranchID= @BranchID and WareHouseID=@WareHouseID "
                cmd.Parameters.AddWithValue("@WareHouseID", wareID)
            End If
            cmd.Parameters.AddWithValue("@ItemID", If(ItemNo, ""))
            cmd.Parameters.AddWithValue("@BranchID", If(BraNo, ""))
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                ' Only the first row is used. Val reads the leading number of the text, so a NULL
                ' quantity (empty text) gives 0 and "12.5" gives 12.5.
                QuantityStocksBranch = Val(dr.Item(0).ToString)
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reads Qty from QuantityStocks filtered only by ItemID; when several rows share that ItemID,
    ''' the first row the server returns is the one used.
    ''' </summary>
    Public Function QuantityStocks(ByVal ItemNo As String, ByVal Qty As String) As Object
        Try
            QuantityStocks = "0"
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            cmd.CommandText = "SELECT " & Qty & " FROM QuantityStocks WHERE ItemID = @ItemID  "
            cmd.Parameters.AddWithValue("@ItemID", If(ItemNo, ""))
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                QuantityStocks = Val(dr.Item(0).ToString)
            End If
            dr.Close()
            cmd.Dispose()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Computes an item's stock in one warehouse and branch as of the moment DT. It takes receipts
    ''' from the Quantity table, adds and subtracts invoice lines of the current
    ''' ModClasses.FinancialID dated at or before DT, and rounds the result to two decimals.
    ''' </summary>
    Public Function SumQuantity(ByVal ItemID As String, ByVal WareHouseID As String, _
    ByVal BranchID As String, ByVal DT As String) As Object
        Try
            Dim Quantity As String = "((isnull((Select sum(QuantityIn) from Quantity " & _
            "where Quantity.ItemID=ViewItems.ItemID and Quantity.BranchID=ViewItems.BranchID " & _
            "and Quantity.WareHouseID=ViewItems.WareHouseID),0))+(isnull((Select SUM" & _
            "((Quantity+QuantityBouns)*QuantityFull) from " & _
            " AllInvoicesDetails where AllInvoicesDetails.ItemID=ViewItems.ItemID and " & _
            " AllInvoicesDetails.WarehouseID=ViewItems.WarehouseID and " & _
            " AllInvoicesDetails.InvoiceCode in (Select " & _
            " InvoiceCode from AllInvoices where BranchID=ViewItems.BranchID And DateGr +' '+ TimeIN <=@DT and FinancialID=" & ModClasses.FinancialID & " and " & _
            " FrmValue in (1,3,6,10,12,24,25,26,28) and (FrmValue<>25 OR isnull(AllInvoicesDetails.ProductItem,0)='0') " & _
            " and (FrmValue<>26 OR isnull(AllInvoicesDetails.ProductItem,0)<>'0') " & _
            "and (FrmValue<>28 OR isnull(AllInvoicesDetails.ProductItem,0)<>'0'))),0)+isnull" & _
            "((Select SUM(-Quantity+QuantityBouns) from " & _
            " AllInvoicesDetails where (-Quantity+QuantityBouns)>=0 and AllInvoicesDetails.ItemID=ViewItems.ItemID and " & _
            " AllInvoicesDetails.WarehouseID=ViewItems.WarehouseID and " & _
            " AllInvoicesDetails.InvoiceCode in (Select " & _
            " InvoiceCode from AllInvoices where BranchID=ViewItems.BranchID " & _
            " And DateGr +' '+ TimeIN <=@DT and FinancialID=" & ModClasses.FinancialID & " and " & _
            " FrmValue =7)),0))-(isnull((Select SUM(" & _
            "(Quantity+QuantityBouns)*QuantityFull) from " & _
            " AllInvoicesDetails where AllInvoicesDetails.ItemID=ViewItems.ItemID and " & _
            " AllInvoicesDetails.WarehouseID=ViewItems.WarehouseID and " & _
            " AllInvoicesDetails.InvoiceCode in (Select " & _
            " InvoiceCode from AllInvoices where BranchID=ViewItems.BranchID " & _
            " And DateGr +' '+ TimeIN <=@DT and FinancialID=" & ModClasses.FinancialID & " and " & _
            " FrmValue in (2,4,5,9,13,23,25,26,28) and (FrmValue<>25 OR isnull(AllInvoicesDetails.ProductItem,0)<>'0') and " & _
            " (FrmValue<>26 OR isnull(AllInvoicesDetails.ProductItem,0)='0') and" & _
            " (FrmValue<>28 OR isnull(AllInvoicesDetails.ProductItem,0)='0') " & _
            " and (FrmValue<>23 OR isnull(AllInvoicesDetails.ProductItem,0)<>'0'))),0)+" & _
            "isnull((Select -SUM(-Quantity+QuantityBouns) from " & _
            " AllInvoicesDetails where (-Quantity+QuantityBouns)<0 and AllInvoicesDetails.ItemID=ViewItems.ItemID and " & _
            " AllInvoicesDetails.WarehouseID=ViewItems.WarehouseID and " & _
            " AllInvoicesDetails.InvoiceCode in (Select " & _
            " InvoiceCode from AllInvoices where BranchID=ViewItems.BranchID" & _
            " And DateGr +' '+ TimeIN <=@DT and FinancialID=" & ModClasses.FinancialID & " and " & _
            " FrmValue =7)),0)))"
            SumQuantity = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            Dim dr As SqlDataReader
            ' Quantity is written as correlated subqueries over ViewItems, so each ViewItems row
            ' matching the item, warehouse and branch gets its own computed total.
            cmd.CommandText = "Select Round(" & Quantity & ",2) as Quantity " & _
                " from dbo.ViewItems  WHERE  ItemID =@ItemID And WareHouseID=" & _
                "@WareHouseID And BranchID =@BranchID"
            ' @DT is used in four subqueries but is declared once; SQL Server binds every
            ' occurrence to the same value.
            cmd.Parameters.AddWithValue("@DT", If(DT, ""))
            cmd.Parameters.AddWithValue("@ItemID", If(ItemID, ""))
            cmd.Parameters.AddWithValue("@WareHouseID", If(WareHouseID, ""))
            cmd.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            dr = cmd.ExecuteReader()
            ' The loop keeps overwriting the result, so if several ViewItems rows match, the last
            ' one read is returned; with none, the preset 0 stays.
            While dr.Read
                SumQuantity = Val(dr.Item(0).ToString)
            End While
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Returns the Price of an item and unit on the customer's most recent FrmValue 9 invoice in
    ''' the branch, where "most recent" means the highest InvoiceID.
    ''' </summary>
    Public Function PricsCustomerItems(ByVal ItemID As String, ByVal UnID As String, _
        ByVal BraID As String, ByVal CustID As String) As Object
        Try
            PricsCustomerItems = 0
            Using TrsSql As New SqlConnection
            TrsSql.ConnectionString = ModClasses.SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = TrsSql
            If TrsSql.State = ConnectionState.Closed Then TrsSql.Open()
            ' Only the single latest invoice is examined: if that invoice has no line for this
            ' ItemID and UnitID, nothing is read and 0 is returned, even when an earlier invoice
            ' has the item.
            cmd.CommandText = "SELECT Price FROM ViewAllInvoice_InvoiceDetails " & _
                "WHERE  FrmValue =9 and ItemID = @ItemID and UnitID =@UnitID" & _
                " and BranchID =@BranchID and  PrCuID=@PrCuID and InvoiceID " & _
                "in (Select Max(InvoiceID) from AllInvoices Where FrmValue=9 and BranchID=" & _
                "@BranchID and PrCuID=@PrCuID)"
            cmd.Parameters.AddWithValue("@ItemID", If(ItemID, ""))
            cmd.Parameters.AddWithValue("@UnitID", If(UnID, ""))
            cmd.Parameters.AddWithValue("@BranchID", If(BraID, ""))
            cmd.Parameters.AddWithValue("@PrCuID", If(CustID, ""))
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                ' The price comes back as text from ToString, and a NULL price gives an empty
                ' string; if the latest invoice holds several matching lines, the first one read
                ' is used.
                PricsCustomerItems = dr.Item("Price").ToString
            End If
            cmd.Dispose()
            dr.Close()
            TrsSql.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

End Class
