Imports System.Data.SqlClient

''' <summary>
''' The run: the two connections, the replay of the source's AllTransUser log into the target, and
''' the members the other pieces call.
''' </summary>
Partial Public Class Synchroniz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' How the run was started. FrmSynchronization sets "1" (the user's button): the window stays
    ''' open on the result until closed. Any other value closes it when the run ends.
    ''' </summary>
    Public TypeSyn As String = ""

    ''' <summary>
    ''' The AllTransUser record types that have a saver here (TypeForm codes as the forms log
    ''' them). 27 (stock transfers) is read by LoadDataTransferBranches.
    ''' </summary>
    Private Const TypesReplayed As String = "0,1,6,7,8,10,11,12,16,17,18,19,20,21,36,96,100,102,105,1000"

    Private Sub Synchroniz_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Application.DoEvents()
        RunSynchronization()
        If TypeSyn <> "1" Then
            Me.Close()
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' SqlConFrom is the main server named in the Synchronization row, built as FrmTransferAllData
    ''' builds it; SqlConTo is this program's database.
    ''' </summary>
    Private Sub BuildConnections()
        SqlConTo = SqlConstring
        SqlConFrom = ""
        If Clsmain.GetEnter2("Synchronization", "NameServerM") <> "" Then
            SqlConFrom = "Data Source=" + Clsmain.GetEnter2("Synchronization", "NameServerM") + _
              ";Initial Catalog=" & Clsmain.GetEnter2("Synchronization", "NameServerPc") & _
              ";User ID=" + Clsmain.GetEnter2("Synchronization", "WebSyncUrl_Login") + _
              ";Password=" + Clsmain.GetEnter2("Synchronization", "WebSyncUrl_Password") + _
              ";connect Timeout=9000;"
        End If
    End Sub

    ''' <summary>
    ''' Replays the transfers addressed to this branch, then the rest of the source's log, and
    ''' records the run in SynchronizationUpdate.
    ''' </summary>
    Public Sub RunSynchronization()
        BtnClose.Enabled = False
        BuildConnections()
        If SqlConFrom = "" Then
            LblStatus.Text = "No synchronization server is set."
            BtnClose.Enabled = True
            Exit Sub
        End If
        Conf = True
        LblStatus.Text = "Synchronizing..."
        Application.DoEvents()
        LoadDataTransferBranches()
        LoadDataTransferAll()
        SAVESYNCHRONIZATIONUPDATE()
        If Conf Then
            LblStatus.Text = "Synchronization finished."
        Else
            LblStatus.Text = "Synchronization finished. Some records were not synchronized; see the conflicts list."
        End If
        BtnClose.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads this branch's (and the shared, branch 0) log records that are not initialization rows
    ''' and not yet counted for the branch, in the order they were made, and hands each to its
    ''' saver with its NameButton (0 add, 1 edit, 2 delete). Like LoadDataTransferBranches, a record
    ''' is counted once its saver returns; an exception ends the run and leaves the rest for the next.
    ''' </summary>
    Sub LoadDataTransferAll()
        Try
            Tb.Clear()
            Ad = New SqlDataAdapter("Select * from AllTransUser where TypeForm in (" & TypesReplayed & ") and BranchID in (0,@BranchID) and InitializationDate<>'true' and ID not in (Select LastID from SynchronizationCount where BranchID=@BranchID) Order By ID", SqlConFrom)
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            cmd = New SqlCommandBuilder(Ad)
            Ad.Fill(Tb, "AllData")
            ProgressBar1.Maximum = Math.Max(Tb.Tables("AllData").Rows.Count, 1)
            ProgressBar1.Value = 0
            For I As Integer = 0 To Tb.Tables("AllData").Rows.Count - 1
                Dim R As DataRow = Tb.Tables("AllData").Rows(I)
                SAVERECORDTYPE(R("TypeForm").ToString, R("NameButton").ToString, R("No").ToString, R("BranchID").ToString, R("DisForm").ToString)
                UPDATETRANSFER(R("ID").ToString)
                ProgressBar1.Value = I + 1
                Application.DoEvents()
            Next
        Catch ex As Exception
            Conf = False
            Clsmain.writeDebug(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the saver of one record type. T values: branches 0 and warehouses 1 (BWType); cash and
    ''' banks are MainData form value 0 with the branch's bank commissions; suppliers are
    ''' FrmValueCust 1 and customers 0; the invoice types are logged as 16 sales (FrmValue 9),
    ''' 17 sales return (10), 18 purchase (12), 19 purchase return (13).
    ''' </summary>
    Private Sub SAVERECORDTYPE(ByVal TypeForm As String, ByVal NameButton As String, ByVal NoR As String, ByVal BraID As String, ByVal DisDoc As String)
        Select Case TypeForm
            Case "0"
                SAVERECORDBRANCHESWAREHOUSE(NameButton, NoR, "0", DisDoc, TypeForm)
            Case "1"
                SAVERECORDBRANCHESWAREHOUSE(NameButton, NoR, "1", DisDoc, TypeForm)
            Case "6"
                SAVERECORDUSERS(NameButton, NoR, DisDoc, TypeForm)
            Case "7"
                SAVERECORDEMPLOYEES(NameButton, NoR, DisDoc, TypeForm)
            Case "8"
                SAVERECORDBASICDATA(NameButton, NoR, BraID, "0", DisDoc, TypeForm)
                SAVERECORDCOMISSIONBANK(NoR, BraID)
            Case "10"
                SAVERECORDCUSTOMERPROVIDER(NameButton, NoR, BraID, "1", DisDoc, TypeForm)
            Case "11"
                SAVERECORDSALESMAN(NameButton, NoR, BraID, DisDoc, TypeForm)
            Case "12"
                SAVERECORDCUSTOMERPROVIDER(NameButton, NoR, BraID, "0", DisDoc, TypeForm)
            Case "16"
                SAVERECORDINVOICE(NameButton, NoR, BraID, "9", DisDoc, TypeForm)
            Case "17"
                SAVERECORDINVOICE(NameButton, NoR, BraID, "10", DisDoc, TypeForm)
            Case "18"
                SAVERECORDINVOICE(NameButton, NoR, BraID, "12", DisDoc, TypeForm)
            Case "19"
                SAVERECORDINVOICE(NameButton, NoR, BraID, "13", DisDoc, TypeForm)
            Case "20"
                SAVERECORDCOUNTRY(NameButton, NoR, DisDoc, TypeForm)
            Case "21"
                SAVERECORDCITY(NameButton, NoR, DisDoc, TypeForm)
            Case "36"
                SAVERECORDMAINACCOUNT(NameButton, NoR)
            Case "96"
                SAVERECORDCUSTOMERPOINT(NameButton, NoR, BraID, DisDoc, TypeForm)
            Case "100"
                SAVERECORDJOBS(NameButton, NoR, DisDoc, TypeForm)
            Case "102"
                SAVERECORDQualification(NameButton, NoR, DisDoc, TypeForm)
            Case "105"
                SAVERECORDEMPPROFESSIONS(NameButton, NoR, DisDoc, TypeForm)
            Case "1000"
                SAVERECORDATTANDANCE(NoR, DisDoc, TypeForm)
        End Select
    End Sub

    ''' <summary>
    ''' Marks one log record of the source as handled for this branch, so the next run skips it.
    ''' </summary>
    Sub UPDATETRANSFER(ByVal ID As String)
        Dim D As New SqlConnection
        D.ConnectionString = SqlConFrom
        If D.State = ConnectionState.Closed Then D.Open()
        Dim ComD As New SqlCommand
        ComD.Connection = D
        ComD.CommandText = "Insert Into SynchronizationCount (BranchID,LastID) Values (@BranchID,@LastID)"
        ComD.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
        ComD.Parameters.AddWithValue("@LastID", ID)
        ComD.ExecuteNonQuery()
        ComD.Dispose()
        D.Close()
    End Sub

    ''' <summary>
    ''' Records a record that could not be written, for the conflicts list of FrmTransferAllData.
    ''' </summary>
    Sub SAVERECORDCONFLICT(ByVal NoR As String, ByVal TypeQu As String, ByVal DisDoc As String, ByVal FrmR As String)
        Dim D As New SqlConnection
        D.ConnectionString = SqlConTo
        If D.State = ConnectionState.Closed Then D.Open()
        Dim ComD As New SqlCommand
        ComD.Connection = D
        ComD.CommandText = "Insert Into SynchronizationConflicts (InvoiceNo,InvoiceDis,BranchID,DateSyn,TypeQu,FrmR) Values (@InvoiceNo,@InvoiceDis,@BranchID,@DateSyn,@TypeQu,@FrmR)"
        ComD.Parameters.AddWithValue("@InvoiceNo", If(NoR, ""))
        ComD.Parameters.AddWithValue("@InvoiceDis", If(DisDoc, ""))
        ComD.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
        ComD.Parameters.AddWithValue("@DateSyn", Format(Now, "yyyy/MM/dd"))
        ComD.Parameters.AddWithValue("@TypeQu", Val(TypeQu))
        ComD.Parameters.AddWithValue("@FrmR", If(FrmR, ""))
        ComD.ExecuteNonQuery()
        ComD.Dispose()
        D.Close()
    End Sub

    ''' <summary>
    ''' Records the run (date, time, computer) for the last-runs list of FrmTransferAllData.
    ''' </summary>
    Sub SAVESYNCHRONIZATIONUPDATE()
        Try
            Dim D As New SqlConnection
            D.ConnectionString = SqlConTo
            If D.State = ConnectionState.Closed Then D.Open()
            Dim ComD As New SqlCommand
            ComD.Connection = D
            ComD.CommandText = "Insert Into SynchronizationUpdate (BranchID,DateSyn,TimeSyn,ComputerName) Values (@BranchID,@DateSyn,@TimeSyn,@ComputerName)"
            ComD.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            ComD.Parameters.AddWithValue("@DateSyn", Format(Now, "yyyy/MM/dd"))
            ComD.Parameters.AddWithValue("@TimeSyn", Format(Now, "hh:mm:ss tt"))
            ComD.Parameters.AddWithValue("@ComputerName", My.Computer.Name)
            ComD.ExecuteNonQuery()
            ComD.Dispose()
            D.Close()
        Catch ex As Exception
            Clsmain.writeDebug(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one invoice of the source into Tb1 (AllInvoices, AllInvoicesDetailsPayment,
    ''' ExpensesProduction) and its lines into TableInvDetail, whose columns are those of
    ''' AllInvoicesDetails, as the InvoiceDetailsType table type of Insert_Invoices has them. With
    ''' no such invoice the tables are empty.
    ''' </summary>
    Private Sub FillInvoice(ByVal NoR As String, ByVal BraID As String, ByVal Frm As String)
        Ad1 = New SqlDataAdapter("Select * from AllInvoices where InvoiceID=@NoR and BranchID=@BraID and FrmValue=@Frm", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@Frm", If(Frm, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1, "AllInvoices")
        Dim InvoiceCode As String = ""
        If Tb1.Tables("AllInvoices").Rows.Count > 0 Then
            InvoiceCode = Tb1.Tables("AllInvoices").Rows(0)("InvoiceCode").ToString
        End If
        Ad1 = New SqlDataAdapter("Select * from AllInvoicesDetailsPayment where InvoiceID=@NoR and BranchID=@BraID and FrmValue=@Frm", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@NoR", If(NoR, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
        Ad1.SelectCommand.Parameters.AddWithValue("@Frm", If(Frm, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Ad1.Fill(Tb1, "AllInvoicesDetailsPayment")
        Ad1 = New SqlDataAdapter("Select * from ExpensesProduction where InvoiceCode=@InvoiceCode and BranchID=@BraID", SqlConFrom)
        Ad1.SelectCommand.Parameters.AddWithValue("@InvoiceCode", InvoiceCode)
        Ad1.SelectCommand.Parameters.AddWithValue("@BraID", If(BraID, ""))
        cmd1 = New SqlCommandBuilder(Ad1)
        Ad1.Fill(Tb1, "ExpensesProduction")
        Dim AdD As New SqlDataAdapter("Select * from AllInvoicesDetails where InvoiceCode=@InvoiceCode", SqlConFrom)
        AdD.SelectCommand.Parameters.AddWithValue("@InvoiceCode", InvoiceCode)
        TableInvDetail = New DataTable
        AdD.Fill(TableInvDetail)
    End Sub

    ''' <summary>
    ''' Replaces the target's UserDataPermission rows of user NoR (every branch) with the rows
    ''' FillUsers loaded, in one transaction.
    ''' </summary>
    Sub INSERTPERMISSIONUSERS(ByVal NoR As String)
        Dim cnC As New SqlConnection
        cnC.ConnectionString = SqlConTo
        cnC.Open()
        Dim cmdC As New SqlCommand
        cmdC.Connection = cnC
        Dim TR As SqlTransaction = cnC.BeginTransaction
        cmdC.Transaction = TR
        cmdC.CommandType = CommandType.Text
        Try
            cmdC.CommandText = "Delete from UserDataPermission where UserID=@UserID"
            cmdC.Parameters.AddWithValue("@UserID", NoR)
            cmdC.ExecuteNonQuery()
            cmdC.CommandText = "INSERT INTO [dbo].[UserDataPermission]([UserID],[BranchID],[PermssisonString]" & _
                               ",[SalesmanID],[PermssisonStringAcc],[CostCenterID],[WareHouseID],[CashierID],[BranchFromID]" & _
                               ",[WarehouseFromID],[UserGroupID])VALUES(@UserID,@BranchID,@PermssisonString" & _
                               ",@SalesmanID,@PermssisonStringAcc,@CostCenterID,@WareHouseID,@CashierID,@BranchFromID,@WarehouseFromID,@UserGroupID)"
            For Each R As DataRow In Tb1.Tables("PermissionUsers").Rows
                cmdC.Parameters.Clear()
                For Each Col As String In New String() {"UserID", "BranchID", "PermssisonString", "SalesmanID", "PermssisonStringAcc", "CostCenterID", "WareHouseID", "CashierID", "BranchFromID", "WarehouseFromID", "UserGroupID"}
                    cmdC.Parameters.AddWithValue("@" & Col, R(Col))
                Next
                cmdC.ExecuteNonQuery()
            Next
            TR.Commit()
        Catch ex As Exception
            TR.Rollback()
            Conf = False
            Clsmain.writeDebug(ex.Message)
        End Try
        cmdC.Dispose()
        cnC.Close()
    End Sub

    ''' <summary>
    ''' Replaces the target's UserDataPermissionHR rows of user NoR with the rows FillUsers loaded.
    ''' </summary>
    Sub INSERTPERMISSIONUSERSHR(ByVal NoR As String)
        Dim cnC As New SqlConnection
        cnC.ConnectionString = SqlConTo
        cnC.Open()
        Dim cmdC As New SqlCommand
        cmdC.Connection = cnC
        Dim TR As SqlTransaction = cnC.BeginTransaction
        cmdC.Transaction = TR
        Try
            cmdC.CommandType = CommandType.Text
            cmdC.CommandText = "Delete from UserDataPermissionHR where UserID=@UserID"
            cmdC.Parameters.AddWithValue("@UserID", NoR)
            cmdC.ExecuteNonQuery()
            cmdC.CommandType = CommandType.StoredProcedure
            cmdC.CommandText = "Insert_UsersDataPermissionHR"
            For Each R As DataRow In Tb1.Tables("UserDataPermissionHR").Rows
                cmdC.Parameters.Clear()
                cmdC.Parameters.AddWithValue("@UserID", R("UserID"))
                cmdC.Parameters.AddWithValue("@BranchID", R("BranchID"))
                cmdC.Parameters.AddWithValue("@PermssisonString", R("PermssisonString"))
                cmdC.ExecuteNonQuery()
            Next
            TR.Commit()
        Catch ex As Exception
            TR.Rollback()
            Conf = False
            Clsmain.writeDebug(ex.Message)
        End Try
        cmdC.Dispose()
        cnC.Close()
    End Sub

    ''' <summary>
    ''' FIELD of the target's first row where FIELD1 = FIELD2, or "" when none matches or the query
    ''' fails (ClsClasses.GetEnter4 on SqlConTo).
    ''' </summary>
    Private Function GetEnter4(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String) As String
        Return GetEnterTo("SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value ", If(FIELD2, ""))
    End Function

    ''' <summary>As GetEnter4, matching two columns.</summary>
    Private Function GetEnter6(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String) As String
        Return GetEnterTo("SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value and " & FIELD3 & "=@Value2", If(FIELD2, ""), If(FIELD4, ""))
    End Function

    ''' <summary>As GetEnter4, matching three columns.</summary>
    Private Function GetEnter8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal FIELD6 As String) As String
        Return GetEnterTo("SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value and " & FIELD3 & "=@Value2 and " & FIELD5 & "=@Value3 ", If(FIELD2, ""), If(FIELD4, ""), If(FIELD6, ""))
    End Function

    ''' <summary>
    ''' Runs Sql on the target with the values as @Value, @Value2, @Value3 and returns the first
    ''' column of the first row as text ("" for none, NULL or any error).
    ''' </summary>
    Private Function GetEnterTo(ByVal Sql As String, ByVal ParamArray Values() As String) As String
        Dim Result As String = ""
        Try
            Dim cn As New SqlConnection(SqlConTo)
            Dim cmdE As New SqlCommand(Sql, cn)
            For I As Integer = 0 To Values.Length - 1
                cmdE.Parameters.AddWithValue(If(I = 0, "@Value", "@Value" & (I + 1)), Values(I))
            Next
            cn.Open()
            Dim dr As SqlDataReader = cmdE.ExecuteReader()
            If dr.Read() Then
                Result = dr(0).ToString
            End If
            dr.Close()
            cmdE.Dispose()
            cn.Close()
        Catch ex As Exception
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' The target's next number for a column: its maximum plus one, 1 for an empty table or on
    ''' any error (ClsClasses.MaxRecord2 on SqlConTo).
    ''' </summary>
    Private Function MaxRecord2(ByVal Tab As String, ByVal Filed1 As String)
        Dim MaxRec = 1
        Try
            Dim cn As New SqlConnection(SqlConTo)
            Dim cmdM As New SqlCommand("select max(" & Filed1 & ") As Max from " & Tab & " ", cn)
            cn.Open()
            Dim dr As SqlDataReader = cmdM.ExecuteReader()
            If dr.Read Then
                MaxRec = Val(dr(0).ToString) + 1
            End If
            dr.Close()
            cmdM.Dispose()
            cn.Close()
        Catch ex As Exception
        End Try
        Return MaxRec
    End Function
End Class
