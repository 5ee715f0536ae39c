' Copies records held in the in-memory DataSet Tb1 into the SQL Server database named by SqlConTo:
' salesmen, bank commission rows, basic MainData entries, attendance punches and MainData notes.
' Each method opens its own connection and calls a Fill routine before reading the matching Tb1
' table. It then picks a delete, insert or update and binds parameters by position from the first
' row or from every row. On an exception the methods, in differing combinations, clear the shared
' Conf flag, pass the record to SAVERECORDCONFLICT and log through Clsmain.writeDebug. The command
' is disposed and the connection closed after the Try in every case.
Imports System.Net.Mail
Imports System.Data.SqlClient

Partial Public Class Synchroniz
    Inherits Form

#Region "SAVE RECOURDS IN SQL SERVER"


    ''' <summary>
    ''' Writes one salesman, identified by code NoR and branch BraID, to SalesManInfo. TypeQu 0 or 1
    ''' means insert-or-update and 2 means delete. DisDoc and FrmR are only forwarded to
    ''' SAVERECORDCONFLICT when something fails.
    ''' </summary>
    Sub SAVERECORDSALESMAN(ByVal TypeQu As String, ByVal NoR As String, ByVal BraID As String, ByVal DisDoc As String, ByVal FrmR As String)

        Dim Sqlconnectio_2 As New SqlConnection
        Dim SqlcommandTo As SqlCommand
        Dim Affected As Integer
        Dim CodeID As String
        Sqlconnectio_2.ConnectionString = SqlConTo

        ' The connection is opened outside the Try, so a failed Open goes straight to the caller.
        ' In that case no conflict is recorded and Conf is left unchanged.
        If Sqlconnectio_2.State = ConnectionState.Closed Then Sqlconnectio_2.Open()

        SqlcommandTo = New SqlClient.SqlCommand
        SqlcommandTo.Connection = Sqlconnectio_2
        '....................FILL TABLES WITH DATA...............................
        Try
            ' The parameter binding below reads Tb1.Tables("Salesman"), so this fill has to run
            ' before it.
            FillSalesman(NoR, BraID)
            ' TypeQu is a String compared with numbers, so the comparison converts it to a number:
            ' "1" matches. Text that cannot convert, such as "x", throws, and the Catch handles
            ' it.
            If TypeQu = 0 Or TypeQu = 1 Then
                SqlcommandTo.CommandType = CommandType.StoredProcedure

                ' An empty result means no row exists for this code and branch, so the stored
                ' procedure inserts. Any found code switches it to the update procedure.
                CodeID = GetEnter6("SalesManInfo", "SalesManCode", "SalesManCode", NoR, "BranchID", BraID)
                If CodeID = "" Then
                    SqlcommandTo.CommandText = "Insert_SalesmanSData"
                Else

                    SqlcommandTo.CommandText = "Update_SalesmanSData"

                End If

            ElseIf TypeQu = 2 Then

                SqlcommandTo.CommandType = CommandType.Text
                ' The delete is plain parameterised SQL. It needs only the key, and a Nothing code
                ' or branch is sent as an empty string.
                SqlcommandTo.CommandText = "Delete from SalesManInfo  Where  SalesManCode=@SalesManCode and BranchID=@BranchID"
                SqlcommandTo.Parameters.AddWithValue("@SalesManCode", If(NoR, ""))
                SqlcommandTo.Parameters.AddWithValue("@BranchID", If(BraID, ""))
                SqlcommandTo.ExecuteNonQuery()
                ' Leaving the Try here skips the parameter binding below, while the Dispose and
                ' Close after the Try still run.
                Exit Try

            End If


            ' Values are assigned later by index 0 to 16. The order of these Adds must therefore
            ' stay in step with those indexes and with the stored procedures' parameter names.
            SqlcommandTo.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@SalName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@Phone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@Note", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@Fax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@TargetIncomeRequired", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@TargetSalesMonthly", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@CommissionType", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@CommissionValue", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@CommissionOthers", SqlDbType.Bit).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@CommissionOthersValue", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@HisWarhouse", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@SalNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@SalType", SqlDbType.Int).Direction = ParameterDirection.Input
            ' When the fill produced no row, nothing is executed and no error is raised. Affected
            ' stays 0.
            If Tb1.Tables("Salesman").Rows.Count > 0 Then
                SqlcommandTo.Parameters(0).Value = Tb1.Tables("Salesman").Rows(0).Item("SalesManCode").ToString
                SqlcommandTo.Parameters(1).Value = Tb1.Tables("Salesman").Rows(0).Item("BranchID").ToString
                SqlcommandTo.Parameters(2).Value = Tb1.Tables("Salesman").Rows(0).Item("SalName").ToString
                SqlcommandTo.Parameters(3).Value = Tb1.Tables("Salesman").Rows(0).Item("Phone").ToString
                SqlcommandTo.Parameters(4).Value = Tb1.Tables("Salesman").Rows(0).Item("Note").ToString
                SqlcommandTo.Parameters(5).Value = Tb1.Tables("Salesman").Rows(0).Item("Fax").ToString
                SqlcommandTo.Parameters(6).Value = Tb1.Tables("Salesman").Rows(0).Item("AccID").ToString
                ' The two targets and the commission type are always sent as 0, and
                ' CommissionOthers as True, whatever the source row holds.
                SqlcommandTo.Parameters(7).Value = 0
                SqlcommandTo.Parameters(8).Value = 0
                SqlcommandTo.Parameters(9).Value = 0
                ' Val turns empty or non-numeric text into 0 and reads only a leading number. For
                ' example, "" gives 0 and "15abc" gives 15.
                SqlcommandTo.Parameters(10).Value = Val(Tb1.Tables("Salesman").Rows(0).Item("CommissionValue").ToString)
                SqlcommandTo.Parameters(11).Value = "True"
                SqlcommandTo.Parameters(12).Value = Val(Tb1.Tables("Salesman").Rows(0).Item("CommissionOthersValue").ToString)
                SqlcommandTo.Parameters(13).Value = Tb1.Tables("Salesman").Rows(0).Item("HisWarhouse").ToString
                SqlcommandTo.Parameters(14).Value = Tb1.Tables("Salesman").Rows(0).Item("Mobile").ToString
                SqlcommandTo.Parameters(15).Value = Tb1.Tables("Salesman").Rows(0).Item("SalNameEng").ToString
                SqlcommandTo.Parameters(16).Value = Tb1.Tables("Salesman").Rows(0).Item("SalType").ToString
                Affected = SqlcommandTo.ExecuteNonQuery()
            End If

            If Affected > 0 Then
            End If
        Catch exp As Exception
            ' Clearing Conf tells the rest of the form that this record did not sync.
            ' SAVERECORDCONFLICT then receives the key and action so the record can be dealt with
            ' later.
            Conf = False
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(exp.Message)
        End Try
        SqlcommandTo.Dispose()
        Sqlconnectio_2.Close()

    End Sub

    ''' <summary>
    ''' Replaces every ComissionBank row of branch BraID with the rows loaded into
    ''' Tb1.Tables("ComissionBank").
    ''' </summary>
    Sub SAVERECORDCOMISSIONBANK(ByVal NoR As String, ByVal BraID As String)

        Dim Sqlconnectio_2 As New SqlConnection
        Dim SqlcommandTo As SqlCommand
        Dim Affected As Integer
        Sqlconnectio_2.ConnectionString = SqlConTo

        If Sqlconnectio_2.State = ConnectionState.Closed Then Sqlconnectio_2.Open()
        SqlcommandTo = New SqlClient.SqlCommand
        SqlcommandTo.Connection = Sqlconnectio_2
        '....................FILL TABLES WITH DATA...............................
        Try

            ' The loop below reads Tb1.Tables("ComissionBank"), so this fill must come first.
            FillComiisionBank(BraID)

            ' The branch's existing rows are deleted before the inserts, with no transaction. If
            ' the loop fails partway, the branch keeps only the rows inserted before the failure.
            ' An empty source table leaves the branch with no rows.
            SqlcommandTo.CommandText = "Delete from ComissionBank where BranchID=@BranchID"
            SqlcommandTo.Parameters.AddWithValue("@BranchID", If(BraID, ""))
            SqlcommandTo.ExecuteNonQuery()
            ' Clearing drops the delete's @BranchID. Otherwise it would stay at index 0 and shift
            ' every positional assignment in the loop by one.
            SqlcommandTo.Parameters.Clear()

            ' CommandType was never changed, so it keeps its default of Text, which this INSERT
            ' statement needs.
            SqlcommandTo.CommandText = "INSERT ComissionBank (Comiss,ToAmount,AccID,BranchID,FundID,TypeCash) VALUES (@Comiss,@ToAmount,@AccID,@BranchID,@FundID,@TypeCash)"

            SqlcommandTo.Parameters.Add("@Comiss", SqlDbType.Float).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@ToAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@FundID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@TypeCash", SqlDbType.Int).Direction = ParameterDirection.Input
            ' The same command and parameter objects are reused for each row, with only their
            ' values overwritten. Affected ends up holding the count from the last insert.
            For I As Integer = 0 To Tb1.Tables("ComissionBank").Rows.Count - 1
                SqlcommandTo.Parameters(0).Value = Tb1.Tables("ComissionBank").Rows(I).Item("Comiss").ToString
                SqlcommandTo.Parameters(1).Value = Tb1.Tables("ComissionBank").Rows(I).Item("ToAmount").ToString
                SqlcommandTo.Parameters(2).Value = Tb1.Tables("ComissionBank").Rows(I).Item("AccID").ToString
                SqlcommandTo.Parameters(3).Value = Tb1.Tables("ComissionBank").Rows(I).Item("BranchID").ToString
                SqlcommandTo.Parameters(4).Value = Tb1.Tables("ComissionBank").Rows(I).Item("FundID").ToString
                SqlcommandTo.Parameters(5).Value = Tb1.Tables("ComissionBank").Rows(I).Item("TypeCash").ToString
                Affected = SqlcommandTo.ExecuteNonQuery()
            Next
            If Affected > 0 Then
            End If
        Catch exp As Exception
            ' This method does not call SAVERECORDCONFLICT. A failure only clears Conf and logs
            ' the message.
            Conf = False
            Clsmain.writeDebug(exp.Message)
        End Try
        SqlcommandTo.Dispose()
        Sqlconnectio_2.Close()

    End Sub

    ''' <summary>
    ''' Writes one MainData entry with code NoR for form value T, scoped to branch BraID when it is
    ''' non-empty. TypeQu works as in SAVERECORDSALESMAN: 0 or 1 is insert-or-update and 2 is
    ''' delete.
    ''' </summary>
    Sub SAVERECORDBASICDATA(ByVal TypeQu As String, ByVal NoR As String, ByVal BraID As String, ByVal T As String, ByVal DisDoc As String, ByVal FrmR As String)

        Dim Sqlconnectio_2 As New SqlConnection
        Dim SqlcommandTo As SqlCommand
        Dim Affected As Integer
        Dim InserData As Boolean
        Dim CodeID As String
        Dim CodeUpID As String
        Sqlconnectio_2.ConnectionString = SqlConTo

        If Sqlconnectio_2.State = ConnectionState.Closed Then Sqlconnectio_2.Open()
        SqlcommandTo = New SqlClient.SqlCommand
        SqlcommandTo.Connection = Sqlconnectio_2
        '....................FILL TABLES WITH DATA...............................
        Try
            ' The binding below reads row 0 of Tb1.Tables("MainData"), so this fill must run
            ' first.
            FillDataBasic(NoR, BraID, T)

            If TypeQu = 0 Or TypeQu = 1 Then

                InserData = True
                ' In Visual Basic a Nothing string equals "", so a Nothing branch also takes this
                ' branch-less lookup and the branch-less delete below.
                If BraID = "" Then
                    CodeID = GetEnter6("MainData", "MDCodeID", "MDCodeID", NoR, "MFrmValue", T)
                    If CodeID = "" Then
                        InserData = True
                    Else
                        InserData = False
                    End If
                Else
                    ' With a branch, the lookup also matches MBranchID. The same code under
                    ' another branch therefore counts as new and is inserted.
                    CodeUpID = GetEnter8("MainData", "MDCodeID", "MDCodeID", NoR, "MFrmValue", T, "MBranchID", BraID)
                    If CodeUpID = "" Then
                        InserData = True
                    Else
                        InserData = False
                    End If
                End If
                ' T is compared numerically. Form values 5, 6 and 8 carry three extra columns
                ' (PerNo, TimeSite, LimitOrder), so they use inline SQL. All other form values go
                ' through the stored procedures.
                If T = 5 Or T = 8 Or T = 6 Then
                    SqlcommandTo.CommandType = CommandType.Text
                    If InserData = True Then
                        SqlcommandTo.CommandText = "INSERT INTO [dbo].[MainData]([MDCode],[MDCodeID],[MBranchID],[MName],[MNotes],[MFrmValue],[MAccID],[MNameEng],[PerNo],[TimeSite],[LimitOrder]) VALUES  (@MDCode, @MDCodeID,@MBranchID,@MName, @MNotes, @MFrmValue, @MAccID,@MNameEng,@PerNo,@TimeSite,@LimitOrder)"
                    Else
                        ' The update is keyed on MDCode taken from the source row, not on the
                        ' MDCodeID and form value used by the existence lookup.
                        SqlcommandTo.CommandText = "UPDATE [dbo].[MainData] SET [MDCode] = @MDCode,[MDCodeID] = @MDCodeID,[MBranchID] = @MBranchID,[MName] = @MName,[MNotes] = @MNotes,[MFrmValue] = @MFrmValue,[MAccID] = @MAccID,[MNameEng]=@MNameEng,[PerNo]=@PerNo,[TimeSite]=@TimeSite,[LimitOrder]=@LimitOrder WHERE MDCode= @MDCode"
                    End If
                Else
                    SqlcommandTo.CommandType = CommandType.StoredProcedure
                    If InserData = True Then
                        SqlcommandTo.CommandText = "Insert_MainDataBasic"
                    Else
                        SqlcommandTo.CommandText = "Update_MainDataBasic"
                    End If
                End If

            ElseIf TypeQu = 2 Then

                SqlcommandTo.CommandType = CommandType.Text
                If BraID = "" Then
                    SqlcommandTo.CommandText = "Delete from dbo.MainData   where  MDCodeID=@MDCodeID and MFrmValue=@MFrmValue"
                    SqlcommandTo.Parameters.AddWithValue("@MDCodeID", If(NoR, ""))
                    SqlcommandTo.Parameters.AddWithValue("@MFrmValue", If(T, ""))
                Else
                    ' Here BraID is passed as is. This path is reached only when BraID is
                    ' non-empty, so the null fallback used for the other values is not needed.
                    SqlcommandTo.CommandText = "Delete from dbo.MainData   where  MDCodeID=@MDCodeID and MBranchID=@MBranchID and MFrmValue=@MFrmValue"
                    SqlcommandTo.Parameters.AddWithValue("@MDCodeID", If(NoR, ""))
                    SqlcommandTo.Parameters.AddWithValue("@MBranchID", BraID)
                    SqlcommandTo.Parameters.AddWithValue("@MFrmValue", If(T, ""))
                End If
                SqlcommandTo.ExecuteNonQuery()
                ' Leaving the Try skips parameter binding, and the cleanup after the Try still
                ' runs.
                Exit Try

            End If
            ' The first eight parameters, indexes 0 to 7, are common to every form value. Their
            ' Add order must match the index assignments below.
            SqlcommandTo.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MAccID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ' Indexes 8 to 10 exist only for form values 5, 6 and 8. The matching assignments
            ' further down are guarded by the same test.
            If T = 5 Or T = 8 Or T = 6 Then
                SqlcommandTo.Parameters.Add("@PerNo", SqlDbType.Int).Direction = ParameterDirection.Input
                SqlcommandTo.Parameters.Add("@TimeSite", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                SqlcommandTo.Parameters.Add("@LimitOrder", SqlDbType.Float).Direction = ParameterDirection.Input
            End If
            If Tb1.Tables("MainData").Rows.Count > 0 Then
                SqlcommandTo.Parameters(0).Value = Tb1.Tables("MainData").Rows(0).Item("MDCode").ToString
                SqlcommandTo.Parameters(1).Value = Tb1.Tables("MainData").Rows(0).Item("MDCodeID").ToString
                SqlcommandTo.Parameters(2).Value = Tb1.Tables("MainData").Rows(0).Item("MBranchID").ToString
                SqlcommandTo.Parameters(3).Value = Tb1.Tables("MainData").Rows(0).Item("MName").ToString
                SqlcommandTo.Parameters(4).Value = Tb1.Tables("MainData").Rows(0).Item("MNotes").ToString
                ' MFrmValue is taken from the T argument rather than from the row, so the stored
                ' value always matches the form value used for the lookup.
                SqlcommandTo.Parameters(5).Value = T
                SqlcommandTo.Parameters(6).Value = Tb1.Tables("MainData").Rows(0).Item("MAccID").ToString
                SqlcommandTo.Parameters(7).Value = Tb1.Tables("MainData").Rows(0).Item("MNameEng").ToString
                If T = 5 Or T = 8 Or T = 6 Then
                    SqlcommandTo.Parameters(8).Value = Tb1.Tables("MainData").Rows(0).Item("PerNo").ToString
                    ' TimeSite is declared as text but is filled through Val, so only its leading
                    ' number is kept. For example, "08:30" becomes 8 and "" becomes 0.
                    SqlcommandTo.Parameters(9).Value = Val(Tb1.Tables("MainData").Rows(0).Item("TimeSite").ToString)
                    SqlcommandTo.Parameters(10).Value = Val(Tb1.Tables("MainData").Rows(0).Item("LimitOrder").ToString)
                End If
                Affected = SqlcommandTo.ExecuteNonQuery()
            End If

            If Affected > 0 Then
            End If

        Catch exp As Exception
            Conf = False
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(exp.Message)
        End Try
        SqlcommandTo.Dispose()
        Sqlconnectio_2.Close()

    End Sub


    ''' <summary>
    ''' Appends the attendance rows loaded for NoR into AttendanceEmployessAutomated.
    ''' </summary>
    Sub SAVERECORDATTANDANCE(ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)

        Dim Sqlconnectio_2 As New SqlConnection
        Dim SqlcommandTo As SqlCommand
        Dim Affected As Integer
        Sqlconnectio_2.ConnectionString = SqlConTo

        If Sqlconnectio_2.State = ConnectionState.Closed Then Sqlconnectio_2.Open()
        SqlcommandTo = New SqlClient.SqlCommand
        SqlcommandTo.Connection = Sqlconnectio_2
        '....................FILL TABLES WITH DATA...............................
        Try
            ' The loop reads Tb1.Tables("AttendanceEmployessAutomated"), so this fill must come
            ' first.
            FillAttandance(NoR)

            SqlcommandTo.CommandType = CommandType.Text
            ' The command was just created, so this Clear finds no parameters to remove.
            SqlcommandTo.Parameters.Clear()

            SqlcommandTo.CommandText = "INSERT INTO [dbo].[AttendanceEmployessAutomated] " & _
            "([EmployeeCode] ,[DateInsert],[TimeInsert],[Type],[Done],[DayID]) " & _
            "VALUES(@EmployeeCode,@DateInsert,@TimeInsert,@Type,@Done,@DayID)"

            SqlcommandTo.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@Type", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@DayID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' There is no delete or existence check, so calling this again for the same rows
            ' inserts them again unless the database rejects duplicates.
            For I As Integer = 0 To Tb1.Tables("AttendanceEmployessAutomated").Rows.Count - 1
                SqlcommandTo.Parameters(0).Value = Tb1.Tables("AttendanceEmployessAutomated").Rows(I).Item("EmployeeCode").ToString
                SqlcommandTo.Parameters(1).Value = Tb1.Tables("AttendanceEmployessAutomated").Rows(I).Item("DateInsert").ToString
                SqlcommandTo.Parameters(2).Value = Tb1.Tables("AttendanceEmployessAutomated").Rows(I).Item("TimeInsert").ToString
                SqlcommandTo.Parameters(3).Value = Tb1.Tables("AttendanceEmployessAutomated").Rows(I).Item("Type").ToString
                SqlcommandTo.Parameters(4).Value = Tb1.Tables("AttendanceEmployessAutomated").Rows(I).Item("Done").ToString
                SqlcommandTo.Parameters(5).Value = Tb1.Tables("AttendanceEmployessAutomated").Rows(I).Item("DayID").ToString
                Affected = SqlcommandTo.ExecuteNonQuery()
            Next
            If Affected > 0 Then
            End If
        Catch exp As Exception
            ' A failure here records a conflict with TypeQu 0. Unlike the other methods, it
            ' neither clears Conf nor logs the message.
            SAVERECORDCONFLICT(NoR, 0, DisDoc, FrmR)
        End Try
        SqlcommandTo.Dispose()
        Sqlconnectio_2.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds every MainData entry whose form value is 16 from the rows loaded into
    ''' Tb1.Tables("MainData"). NoR, DisDoc and FrmR are used only for conflict reporting.
    ''' </summary>
    Sub SAVERECORDBASICDATANOTES(ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)

        Dim Sqlconnectio_2 As New SqlConnection
        Dim SqlcommandTo As SqlCommand
        Dim Affected As Integer
        Sqlconnectio_2.ConnectionString = SqlConTo

        If Sqlconnectio_2.State = ConnectionState.Closed Then Sqlconnectio_2.Open()

        SqlcommandTo = New SqlClient.SqlCommand
        SqlcommandTo.Connection = Sqlconnectio_2
        '....................FILL TABLES WITH DATA...............................
        Try
            ' The fill takes no key, and the loop below copies every row it leaves in the table.
            FillDataBasicNotes()

            SqlcommandTo.CommandType = CommandType.Text
            ' All form-value-16 rows are deleted regardless of branch before reinserting, with no
            ' transaction. A failure mid-loop leaves only the rows inserted so far.
            SqlcommandTo.CommandText = "Delete from dbo.MainData   where   MFrmValue=16"
            SqlcommandTo.ExecuteNonQuery()
            ' The delete added no parameters. Clearing keeps the positional indexes 0 to 6 below
            ' correct even so.
            SqlcommandTo.Parameters.Clear()
            SqlcommandTo.CommandText = "INSERT INTO [dbo].[MainData]([MDCode],[MDCodeID],[MBranchID],[MName],[MNotes],[MFrmValue],[MAccID]) VALUES  (@MDCode, @MDCodeID,@MBranchID,@MName, @MNotes, @MFrmValue, @MAccID)"

            SqlcommandTo.CommandType = CommandType.Text

            SqlcommandTo.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlcommandTo.Parameters.Add("@MAccID", SqlDbType.Int).Direction = ParameterDirection.Input

            For I As Integer = 0 To Tb1.Tables("MainData").Rows.Count - 1
                SqlcommandTo.Parameters(0).Value = Tb1.Tables("MainData").Rows(I).Item("MDCode").ToString
                SqlcommandTo.Parameters(1).Value = Tb1.Tables("MainData").Rows(I).Item("MDCodeID").ToString
                SqlcommandTo.Parameters(2).Value = Tb1.Tables("MainData").Rows(I).Item("MBranchID").ToString
                SqlcommandTo.Parameters(3).Value = Tb1.Tables("MainData").Rows(I).Item("MName").ToString
                SqlcommandTo.Parameters(4).Value = Tb1.Tables("MainData").Rows(I).Item("MNotes").ToString
                ' Every inserted row is forced to form value 16, so each reinserted row matches
                ' the delete above on the next run.
                SqlcommandTo.Parameters(5).Value = 16
                SqlcommandTo.Parameters(6).Value = Tb1.Tables("MainData").Rows(I).Item("MAccID").ToString
                Affected = SqlcommandTo.ExecuteNonQuery()
            Next
            If Affected > 0 Then
            End If
        Catch exp As Exception
            Conf = False
            ' The conflict is recorded with TypeQu 0, the same code SAVERECORDATTANDANCE uses.
            SAVERECORDCONFLICT(NoR, 0, DisDoc, FrmR)
            Clsmain.writeDebug(exp.Message)
        End Try
        SqlcommandTo.Dispose()
        Sqlconnectio_2.Close()

    End Sub

#End Region

End Class
