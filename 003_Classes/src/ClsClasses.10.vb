Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Management
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math
Partial Public Class ClsClasses

    ''' <summary>
    ''' Recomputes the stored debit and credit totals of one MoveGaid header row from its
    ''' MoveGaidDetails rows, summing DebitLocal and CreditLocal over every detail row whose
    ''' MovementID equals the header's MoveID. An empty GID returns before any connection is opened.
    ''' The header must also carry the class-level BranchID, so a matching MoveID in another branch
    ''' is left untouched. A header with no detail rows gets NULL in both totals, because SUM over
    ''' no rows yields NULL rather than zero.
    ''' </summary>
    Public Sub UPDATERECORDGAIDDEBITORCREDIT(ByVal GID As String)
        If GID = "" Then Exit Sub
        Dim CURCOM As SqlCommand
        Dim Sqlcu1 As New SqlConnection
        Dim CONTUP As Integer
        Sqlcu1.ConnectionString = SqlConstring
        If Sqlcu1.State = ConnectionState.Closed Then Sqlcu1.Open()
        CURCOM = New SqlCommand
        CURCOM.Connection = Sqlcu1
        CURCOM.CommandType = CommandType.Text
        Try

            CURCOM.CommandText = "Update MoveGaid set  DebitGaid=(SELECT SUM(DebitLocal) FROM MoveGaidDetails WHERE MoveGaidDetails.MovementID=MoveGaid.MoveID),CreditGaid=(SELECT SUM(CreditLocal) FROM MoveGaidDetails WHERE MoveGaidDetails.MovementID=MoveGaid.MoveID) where MoveID=@GID and BranchID=@BranchID"
            CURCOM.Parameters.AddWithValue("@GID", GID)
            CURCOM.Parameters.AddWithValue("@BranchID", BranchID)
            ' There is no Catch, so an error raised by the update reaches the caller, while the
            ' Finally still disposes the command and closes the connection.
            CONTUP = CURCOM.ExecuteNonQuery()

        Finally
            CURCOM.Dispose()
            Sqlcu1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the chart-of-accounts tree by adding one root node, named "Node0" with text from
    ''' GetMsg, and handing it to BuildNodes. BuildNodes strips the "Node" prefix to get the parent
    ''' account number, so the root's children are the TreeAccount rows whose MainAccountNo is "0".
    ''' </summary>
    Public Sub BuildTheTree(ByRef TrVw As TreeView)
        Dim ParentNode As New TreeNode
        ParentNode.Name = "Node0"
        ParentNode.Text = GetMsg("ChartAccountsN")
        ParentNode.Checked = False
        ParentNode.ForeColor = Color.Maroon
        TrVw.Nodes.Add(ParentNode)
        BuildNodes(ParentNode)
    End Sub
    ''' <summary>
    ''' Returns the AccountID mapped to a key in MainAccCompany, or 0 when no row matches or any
    ''' step fails. The function returns Object, so a caller gets the Integer 0 on the default path
    ''' and a String on success. When several rows share the same AccountValue, only the first one
    ''' read is used.
    ''' </summary>
    Public Function GetAccountPost(ByVal Filed1 As String)
        Dim Sqlcon As New SqlConnection
        Try
            GetAccountPost = 0
            Sqlcon.ConnectionString = SqlConstring
            Dim CURCOM As New SqlCommand
            CURCOM.Connection = Sqlcon
            If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()

            CURCOM.CommandText = "SELECT AccountID FROM MainAccCompany where AccountValue=@Filed1 "
            CURCOM.Parameters.AddWithValue("@Filed1", Filed1)
            Dim DRow As SqlDataReader = CURCOM.ExecuteReader()
            If DRow.Read Then

                GetAccountPost = DRow.Item("AccountID").ToString
            End If
            ' On the normal path the command, reader and connection are released here. On failure
            ' the Catch closes the connection, swallows the exception and leaves the default 0 as
            ' the result.
            CURCOM.Dispose()
            DRow.Close()

            Sqlcon.Close()

        Catch ex As Exception
            Sqlcon.Close()

        End Try
    End Function
    ''' <summary>
    ''' Performs the same lookup as GetAccountPost, but against MainAccCompanyHR, with the same 0
    ''' default and the same error handling.
    ''' </summary>
    Public Function GetAccountPostHR(ByVal Filed1 As String)
        Dim Sqlcon As New SqlConnection
        Try
            GetAccountPostHR = 0
            Sqlcon.ConnectionString = SqlConstring
            Dim CURCOM As New SqlCommand
            CURCOM.Connection = Sqlcon
            If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()

            CURCOM.CommandText = "SELECT AccountID FROM MainAccCompanyHR where AccountValue=@Filed1 "
            CURCOM.Parameters.AddWithValue("@Filed1", Filed1)
            Dim DRow As SqlDataReader = CURCOM.ExecuteReader()
            If DRow.Read Then

                GetAccountPostHR = DRow.Item("AccountID").ToString
            End If
            CURCOM.Dispose()
            DRow.Close()

            Sqlcon.Close()

        Catch ex As Exception
            Sqlcon.Close()

        End Try
    End Function
    ''' <summary>
    ''' Returns one column of ViewSalesPriceItems for the row that matches item, unit, branch,
    ''' financial ID, form value and customer. TypeFiled is written into the SELECT list as raw
    ''' text, so it must name a column of that view, while the other values travel as parameters.
    ''' Val turns the value into a number: "12.5" gives 12.5, and NULL or non-numeric text gives 0.
    ''' No matching row, or any error, also returns 0.
    ''' </summary>
    Public Function GetLastPriceCustomer(ByVal TypeFiled As String, ByVal ItemNo As String, ByVal unitID As String, ByVal BraNo As String, ByVal custID As String, ByVal fy As String, ByVal Frm As String)
        Dim Sqlcon As New SqlConnection
        Try
            GetLastPriceCustomer = 0
            Sqlcon.ConnectionString = SqlConstring

            Dim CURCOM As New SqlCommand
            CURCOM.Connection = Sqlcon
            If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()

            CURCOM.CommandText = "Select " & TypeFiled & "  FROM ViewSalesPriceItems WHERE  ItemID = @ItemNo AND UnitID = @unitID AND BranchID =@BraNo  And  FinancialID= @fy And FrmValue=@Frm AND PrCuID=@custID"
            ' Appending "" turns a Nothing argument into an empty string, so the parameter always
            ' carries a String value.
            CURCOM.Parameters.AddWithValue("@ItemNo", ItemNo & "")
            CURCOM.Parameters.AddWithValue("@unitID", unitID & "")
            CURCOM.Parameters.AddWithValue("@BraNo", BraNo)
            CURCOM.Parameters.AddWithValue("@fy", fy)
            CURCOM.Parameters.AddWithValue("@Frm", Frm)
            CURCOM.Parameters.AddWithValue("@custID", custID)
            Dim DRow As SqlDataReader = CURCOM.ExecuteReader()
            If DRow.Read Then
                GetLastPriceCustomer = Val(DRow.Item(0).ToString)
            End If
            CURCOM.Dispose()
            DRow.Close()

            Sqlcon.Close()
        Catch ex As Exception
            Sqlcon.Close()

        End Try
    End Function
    ''' <summary>
    ''' Reads the customer's DiscountPriceValue only when the stored DiscountPriceType equals Type.
    ''' A customer with another type, an unknown customer or any error yields 0. The Type to pass
    ''' can come from DiscountCustomerType.
    ''' </summary>
    Public Function DiscountCustomerPer(ByVal CustID As String, ByVal Type As String)
        Dim Sqlcon As New SqlConnection
        Try
            DiscountCustomerPer = 0
            Sqlcon.ConnectionString = SqlConstring
            Dim CURCOM As New SqlCommand
            CURCOM.Connection = Sqlcon
            If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()
            CURCOM.CommandText = "Select DiscountPriceValue from ProviderCustomers where ProviderCustomerID= @CustID And DiscountPriceType=@Type"
            CURCOM.Parameters.AddWithValue("@CustID", CustID & "")
            CURCOM.Parameters.AddWithValue("@Type", Type)
            Dim DRow As SqlDataReader = CURCOM.ExecuteReader()
            If DRow.Read Then
                DiscountCustomerPer = Val(DRow.Item("DiscountPriceValue").ToString)
            End If
            CURCOM.Dispose()
            DRow.Close()
            Sqlcon.Close()
        Catch ex As Exception
            Sqlcon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the customer's DiscountPriceType through Val, with a default of 1 when the customer
    ''' is not found or the query fails. A row whose column is NULL gives Val("") = 0, not the
    ''' default 1.
    ''' </summary>
    Public Function DiscountCustomerType(ByVal CustID As String)
        Dim Sqlcon As New SqlConnection
        Try
            DiscountCustomerType = 1
            Sqlcon.ConnectionString = SqlConstring
            Dim CURCOM As New SqlCommand
            CURCOM.Connection = Sqlcon
            If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()
            CURCOM.CommandText = "SELECT DiscountPriceType FROM ProviderCustomers WHERE ProviderCustomerID= @CustID "
            CURCOM.Parameters.AddWithValue("@CustID", CustID & "")
            Dim DRow As SqlDataReader = CURCOM.ExecuteReader()
            If DRow.Read Then
                DiscountCustomerType = Val(DRow.Item("DiscountPriceType").ToString)
            End If
            CURCOM.Dispose()
            DRow.Close()
            Sqlcon.Close()
        Catch ex As Exception
            Sqlcon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns a user's discount limit: DiscountCash when type is 0, DiscountCredit when type is 1.
    ''' The default is the String "0", while a found row yields a Double from Val, so the result's
    ''' type depends on the path taken. For any other type no command text is set, ExecuteReader
    ''' throws, and the Catch leaves "0".
    ''' </summary>
    Public Function DiscountUser(ByVal UserID As String, ByVal BranID As String, ByVal type As String)
        Dim Sqlcon As New SqlConnection
        Try
            DiscountUser = "0"
            Sqlcon.ConnectionString = SqlConstring
            Dim CURCOM As New SqlCommand
            CURCOM.Connection = Sqlcon
            If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()
            ' Comparing the String type with 0 relies on VB converting it to a number. Non-numeric
            ' text throws here, inside the Try, so the result is again "0".
            If type = 0 Then
                CURCOM.CommandText = "SELECT DiscountCash FROM UsersData WHERE UserID= @UserID "
            ElseIf type = 1 Then
                CURCOM.CommandText = "SELECT DiscountCredit  FROM UsersData WHERE UserID= @UserID "
            End If
            CURCOM.Parameters.AddWithValue("@UserID", UserID & "")
            Dim DRow As SqlDataReader = CURCOM.ExecuteReader()
            If DRow.Read Then
                If type = 0 Then
                    DiscountUser = Val(DRow.Item("DiscountCash").ToString)
                ElseIf type = 1 Then
                    DiscountUser = Val(DRow.Item("DiscountCredit").ToString)
                End If
            End If
            CURCOM.Dispose()
            DRow.Close()
            Sqlcon.Close()
        Catch ex As Exception
            Sqlcon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the stored LevelAccount plus one, because the result starts at 1 and the read value
    ''' is added to it. For example, LevelAccount 2 gives 3. An unknown account or an error returns
    ''' 1.
    ''' </summary>
    Public Function ShowLevelAccount(ByVal AccountNo As String)
        Dim Sqlcon As New SqlConnection
        Try
            ShowLevelAccount = 1
            Sqlcon.ConnectionString = SqlConstring
            Dim CURCOM As New SqlCommand
            CURCOM.Connection = Sqlcon
            If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()
            CURCOM.CommandText = "Select LevelAccount from TreeAccount where  AccID=@AccountNo"
            CURCOM.Parameters.AddWithValue("@AccountNo", AccountNo & "")
            Dim DRow As SqlDataReader = CURCOM.ExecuteReader()
            If DRow.Read Then
                ShowLevelAccount = Val(DRow.Item("LevelAccount").ToString) + ShowLevelAccount
            End If
            CURCOM.Dispose()
            DRow.Close()
            Sqlcon.Close()
        Catch ex As Exception
            Sqlcon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fills a DataSet with the TreeAccount rows selected by where_clause, which is raw SQL text
    ''' followed by an appended single quote. The caller's text must therefore end inside an open
    ''' string literal: "AccID='12" becomes "AccID='12'". The adapter opens and closes its own
    ''' connection during Fill, and errors are not caught here.
    ''' </summary>
    Public Function AllPermissionsList(ByVal where_clause As String) As DataSet
        If where_clause.Length > 0 Then
            where_clause = where_clause
        End If
        Dim sql As String
        sql = "select * from  TreeAccount where " _
    & where_clause & "'"
        Dim daUserPermissions As _
            New SqlClient.SqlDataAdapter(sql, SqlConstring)
        Dim dsUserPermissions As New DataSet
        daUserPermissions.Fill(dsUserPermissions)

        Return dsUserPermissions
    End Function
    ''' <summary>
    ''' Recursively adds one child per TreeAccount row whose MainAccountNo equals the parent node's
    ''' name minus its first four characters; Mid("Node101", 5) gives "101". Each child is named
    ''' "Node" plus its AccID and is recursed into at once, so the whole subtree loads depth-first
    ''' with one query per node, leaves included. An error is shown in a message box and ends only
    ''' the current call; the caller's loop goes on with its next row, and nodes already added
    ''' remain.
    ''' </summary>
    Public Sub BuildNodes(ByVal ParentNode As TreeNode)
        Try
            Dim UserPermissions As New DataSet

            Dim ChildNode As TreeNode
            'I used current ParentNode to filter the data. The parent node value is passed
            'to the where clause as a parameter.
            Dim daChildren As New SqlClient.SqlDataAdapter("select * from  TreeAccount where MainAccountNo=@MainAccountNo", SqlConstring)
            daChildren.SelectCommand.Parameters.AddWithValue("@MainAccountNo", Mid(ParentNode.Name, 5))
            daChildren.Fill(UserPermissions)
            daChildren.Dispose()

            For Each rowPermission As DataRow In UserPermissions.Tables(0).Rows
                ChildNode = New TreeNode
                ChildNode.Name = "Node" & rowPermission("AccID").ToString
                ' The visible text shows the account number and name separated by " || ", with a
                ' leading space.
                ChildNode.Text = " " & rowPermission("AccID").ToString & " || " & rowPermission("AccName").ToString
                ' MainFinalAccount 0 gives black, 1 gives blue and 2 gives maroon, the root's
                ' colour. Any other value leaves the TreeView's default colour.
                If Val(rowPermission("MainFinalAccount").ToString) = 0 Then
                    ChildNode.ForeColor = Color.Black
                ElseIf Val(rowPermission("MainFinalAccount").ToString) = 1 Then
                    ChildNode.ForeColor = Color.Blue
                ElseIf Val(rowPermission("MainFinalAccount").ToString) = 2 Then
                    ChildNode.ForeColor = Color.Maroon
                End If
                ChildNode.Checked = False
                ParentNode.Nodes.Add(ChildNode)
                BuildNodes(ChildNode)
            Next
            UserPermissions = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Binds COMBO to MainData rows with MFrmValue 2 whose MDCode occurs in the Items column named
    ''' by FIELD, showing MName and storing MDCode. COMBO is a late-bound Object, so it must expose
    ''' DataSource, DisplayMember and ValueMember, as a WinForms ComboBox does. Any error is shown
    ''' in a message box.
    ''' </summary>
    Public Sub FILLCOMBOBOXITEMSGROUP(ByVal FIELD As String, ByVal COMBO As Object)
        Try

            Dim DT As DataSet
            Dim FROMTABLE As String
            Dim DA As SqlClient.SqlDataAdapter
            DT = New DataSet
            FROMTABLE = "SELECT MName ,MDCode from MainData where MFrmValue=2 and MDCode in (select " & FIELD & " from Items)"
            DA = New SqlClient.SqlDataAdapter(FROMTABLE, SqlConstring)
            DA.Fill(DT, "TBL")
            COMBO.DataSource = DT.Tables("TBL")
            COMBO.DisplayMember = "MName"
            COMBO.ValueMember = "MDCode"
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds every TreeAccount row except the one with AccID '0' to COMBO, displaying AccID and
    ''' keeping ID as the value.
    ''' </summary>
    Public Sub FILLCOMBOBOXACC4(ByVal TABLE As String, ByVal COMBO As Object)
        Try
            Dim DT As DataSet
            Dim FROMTABLE As String
            Dim DA As SqlClient.SqlDataAdapter
            DT = New DataSet
            FROMTABLE = "SELECT AccID,ID FROM TreeAccount Where AccID <>'0'"
            DA = New SqlClient.SqlDataAdapter(FROMTABLE, SqlConstring)
            DA.Fill(DT, "TBL")
            COMBO.DataSource = DT.Tables("TBL")
            COMBO.DisplayMember = "AccID"
            COMBO.ValueMember = "ID"
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills two combos from one table of distinct FIELD and FIELD1 pairs from Items that have a
    ''' Quantity row in branch FIELD2. COMBO shows FIELD and COMBO1 shows FIELD1, and both keep
    ''' FIELD1 as the value. Here the members are set before DataSource, so each combo binds once
    ''' with its final columns.
    ''' </summary>
    Public Sub FILLCOMBOBOXNEW6(ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal COMBO As Object, ByVal COMBO1 As Object)
        Try
            Dim DT As DataSet
            Dim FROMTABLE As String
            Dim DA As SqlClient.SqlDataAdapter
            DT = New DataSet
            FROMTABLE = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM Items " _
                       & " where ItemID in (Select ItemID from Quantity where BranchID=@FIELD2) "
            DA = New SqlClient.SqlDataAdapter(FROMTABLE, SqlConstring)
            DA.SelectCommand.Parameters.AddWithValue("@FIELD2", FIELD2)
            DA.Fill(DT, "TBL")
            COMBO.DisplayMember = "" & FIELD & ""
            COMBO.ValueMember = "" & FIELD1 & ""
            COMBO.DataSource = DT.Tables("TBL")
            COMBO1.DisplayMember = "" & FIELD1 & ""
            COMBO1.ValueMember = "" & FIELD1 & ""
            COMBO1.DataSource = DT.Tables("TBL")
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds distinct FIELD and FIELD1 pairs from any TABLE, with the names inserted as text.
    ''' DISTINCT applies to the pair, so one display text appears more than once if it occurs with
    ''' different values.
    ''' </summary>
    Public Sub FILLCOMBOBOX4(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal COMBO As Object)
        Try
            Dim DT As DataSet
            Dim FROMTABLE As String
            Dim DA As SqlClient.SqlDataAdapter
            DT = New DataSet
            FROMTABLE = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE
            DA = New SqlClient.SqlDataAdapter(FROMTABLE, SqlConstring)
            DA.Fill(DT, "TBL")
            COMBO.DataSource = DT.Tables("TBL")
            COMBO.DisplayMember = "" & FIELD & ""
            COMBO.ValueMember = "" & FIELD1 & ""
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds each display text from FIELD and FIELD1 joined by one space, under FIELD's name so
    ''' DisplayMember finds it. For example, "A1" and "Pen" become "A1 Pen". Under SQL Server's
    ''' default settings a NULL in either column makes the joined text NULL. Only rows where the
    ''' column FIELD2 equals FIELD3 are kept.
    ''' </summary>
    Public Sub FILLCOMBOBOXITEMS(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object)
        Try
            Dim DT As DataSet
            Dim FROMTABLE As String
            Dim DA As SqlClient.SqlDataAdapter
            DT = New DataSet
            FROMTABLE = "SELECT DISTINCT " & FIELD & " + ' '  + " & FIELD1 & " AS " & FIELD & " FROM " _
                        & TABLE & " WHERE  " & FIELD2 & "=@FIELD3  "
            DA = New SqlClient.SqlDataAdapter(FROMTABLE, SqlConstring)
            DA.SelectCommand.Parameters.AddWithValue("@FIELD3", FIELD3 & "")
            DA.Fill(DT, "TBL")
            COMBO.DataSource = DT.Tables("TBL")
            COMBO.DisplayMember = "" & FIELD & ""
            COMBO.ValueMember = "" & FIELD1 & ""
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like FILLCOMBOBOX4, but keeps only the rows where the column FIELD2 equals the
    ''' parameter FIELD3.
    ''' </summary>
    Public Sub FILLCOMBOBOX6(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object)
        Try
            Dim DT As DataSet
            Dim FROMTABLE As String
            Dim DA As SqlClient.SqlDataAdapter
            DT = New DataSet
            FROMTABLE = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " _
                        & TABLE & " WHERE  " & FIELD2 & "=@FIELD3  "
            DA = New SqlClient.SqlDataAdapter(FROMTABLE, SqlConstring)
            DA.SelectCommand.Parameters.AddWithValue("@FIELD3", FIELD3 & "")
            DA.Fill(DT, "TBL")
            COMBO.DataSource = DT.Tables("TBL")
            COMBO.DisplayMember = "" & FIELD & ""
            COMBO.ValueMember = "" & FIELD1 & ""
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like FILLCOMBOBOX6 but sorts by FIELD1, the value column, so the list follows value
    ''' order rather than display text. ORDER BY with DISTINCT is accepted because FIELD1 is in the
    ''' select list.
    ''' </summary>
    Public Sub FILLCOMBOBOXORDERBY6(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object)
        Try
            Dim DT As DataSet
            Dim FROMTABLE As String
            Dim DA As SqlClient.SqlDataAdapter
            DT = New DataSet
            FROMTABLE = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " _
                        & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 Order By " & FIELD1 & " "
            DA = New SqlClient.SqlDataAdapter(FROMTABLE, SqlConstring)
            DA.SelectCommand.Parameters.AddWithValue("@FIELD3", FIELD3 & "")
            DA.Fill(DT, "TBL")
            COMBO.DataSource = DT.Tables("TBL")
            COMBO.DisplayMember = "" & FIELD & ""
            COMBO.ValueMember = "" & FIELD1 & ""
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
