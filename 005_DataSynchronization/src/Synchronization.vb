' Copies single master-data records (currencies, branches and warehouses, loyalty customers, jobs,
' qualifications, professions) from a source loaded into Tb1 to the database named by SqlConTo.
' Each method opens its own connection and calls its Fill routine before reading Tb1. It then
' picks a statement from TypeQu: an insert when the key lookup returns an empty string, an update
' otherwise, or a keyed delete when TypeQu is 2. Any exception inside the Try is handed to
' SAVERECORDCONFLICT with the record key, operation and caller values, and is also written to the
' debug log, so callers never see it.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Net.Sockets
Partial Public Class Synchroniz
    Inherits Form

    ''''''''''''''    To Sql    ''''''''''''''''
    '-------------------------------------------------------------------
    '   تنفيذ ا لاستعلام وترحيل ا لعملات
    '-------------------------------------------------------------------
    ''' <summary>
    ''' Writes one currency record to the target database. TypeQu 0 or 1 inserts or updates, and 2
    ''' deletes. Failures inside the Try are stored as conflicts and logged, and nothing is reported
    ''' back to the caller.
    ''' </summary>
    Sub SAVECURRENCY(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' The connection is opened before the Try, so a failure to open it reaches the caller
        ' directly and is not recorded as a conflict.
        Dim SqlConnectionSTo As New SqlClient.SqlConnection
        SqlConnectionSTo.ConnectionString = SqlConTo
        If SqlConnectionSTo.State = ConnectionState.Closed Then
            SqlConnectionSTo.Open()
        End If
        Dim SqlCommandTo As New SqlClient.SqlCommand
        Dim RETn As Integer
        Dim Str As String
        SqlCommandTo.Connection = SqlConnectionSTo
        Try
            ' This call runs before anything is read from Tb1, whose Currency table supplies the
            ' row written below, so the order must stay as it is.
            Call FillCurrency(NoR)
            SqlCommandTo.CommandType = CommandType.Text
            ' TypeQu is a String compared with numbers, so VB converts it; "0" and "1" both take
            ' the insert-or-update path. Any other value except "2" leaves CommandText unset, so a
            ' later ExecuteNonQuery on a filled table throws and is logged as a conflict.
            If TypeQu = 0 Or TypeQu = 1 Then
                ' An empty result from GetEnter4 selects the INSERT; any other result means a row
                ' with this CurrencyID exists, so the UPDATE is used.
                Str = GetEnter4("Currency", "CurrencyID", "CurrencyID", NoR)
                If Str = "" Then
                    SqlCommandTo.CommandText = "Insert into Currency ([CurrencyID],[CurrencyName],[CurrencyCode],[CurrencyPart],[TransferRateGeneral],[LocalOrForiegn],[CurrencyNameEng],[CurrencyPartEng],[CurrencyCodeEng]) VALUES (@CurrencyID,@CurrencyName,@CurrencyCode,@CurrencyPart,@TransferRateGeneral,@LocalOrForiegn,@CurrencyNameEng,@CurrencyPartEng,@CurrencyCodeEng)"
                Else
                    SqlCommandTo.CommandText = "Update  Currency  set  CurrencyName=@CurrencyName,CurrencyCode=@CurrencyCode,CurrencyPart=@CurrencyPart,TransferRateGeneral=@TransferRateGeneral,LocalOrForiegn=@LocalOrForiegn,CurrencyNameEng=@CurrencyNameEng,CurrencyPartEng=@CurrencyPartEng,CurrencyCodeEng=@CurrencyCodeEng where CurrencyID=@CurrencyID"
                End If
            ElseIf TypeQu = 2 Then
                ' The delete binds only @NoR and disposes and closes on its own before Exit Sub,
                ' skipping the parameter list below. If it throws, the Catch still records the
                ' conflict, and the cleanup after End Try runs.
                SqlCommandTo.CommandText = "Delete from dbo.Currency   where  CurrencyID =@NoR"
                SqlCommandTo.Parameters.AddWithValue("@NoR", If(NoR, ""))
                SqlCommandTo.ExecuteNonQuery()
                SqlCommandTo.Dispose()
                SqlConnectionSTo.Close()
                Exit Sub
            End If
            ' The parameters are filled by position below, so the order of these Add calls must
            ' match indexes 0 to 8. The SQL text binds them by name, so both the INSERT and the
            ' UPDATE can share one list.
            SqlCommandTo.Parameters.Add("@CurrencyID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@CurrencyName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@CurrencyCode", SqlDbType.NVarChar, 30).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@CurrencyPart", SqlDbType.NVarChar, 10).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@TransferRateGeneral", SqlDbType.Money).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@LocalOrForiegn", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@CurrencyNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@CurrencyPartEng", SqlDbType.NVarChar, 10).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@CurrencyCodeEng", SqlDbType.NVarChar, 30).Direction = ParameterDirection.Input
            ' If the Currency table is empty, nothing is executed and no conflict is recorded;
            ' RETn stays 0.
            If Tb1.Tables("Currency").Rows.Count > 0 Then
                ' Every value is passed as a string and converted to the declared SqlDbType only
                ' when the command runs. DBNull.ToString gives "", so a null numeric column such
                ' as TransferRateGeneral fails that conversion, and the record goes to the
                ' conflict path.
                SqlCommandTo.Parameters(0).Value = Tb1.Tables("Currency").Rows(0)("CurrencyID").ToString
                SqlCommandTo.Parameters(1).Value = Tb1.Tables("Currency").Rows(0)("CurrencyName").ToString
                SqlCommandTo.Parameters(2).Value = Tb1.Tables("Currency").Rows(0)("CurrencyCode").ToString
                SqlCommandTo.Parameters(3).Value = Tb1.Tables("Currency").Rows(0)("CurrencyPart").ToString
                SqlCommandTo.Parameters(4).Value = Tb1.Tables("Currency").Rows(0)("TransferRateGeneral").ToString
                SqlCommandTo.Parameters(5).Value = Tb1.Tables("Currency").Rows(0)("LocalOrForiegn").ToString
                SqlCommandTo.Parameters(6).Value = Tb1.Tables("Currency").Rows(0)("CurrencyNameEng").ToString
                SqlCommandTo.Parameters(7).Value = Tb1.Tables("Currency").Rows(0)("CurrencyPartEng").ToString
                SqlCommandTo.Parameters(8).Value = Tb1.Tables("Currency").Rows(0)("CurrencyCodeEng").ToString
                RETn = SqlCommandTo.ExecuteNonQuery
            End If
            If RETn > 0 Then
            End If
        Catch ex As Exception
            ' The conflict entry gets the same key, operation and caller values this method
            ' received, not the row read from Tb1.
            Call SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        ' This cleanup runs after both a successful write and a caught exception; the delete
        ' branch has already done its own and returned.
        SqlCommandTo.Dispose()
        SqlConnectionSTo.Close()
    End Sub

    '-------------------------------------------------------------------
    '   تنفيذ ا لاستعلام وترحيل ا لفروع والمخازن
    '-------------------------------------------------------------------
    Sub SAVERECORDBRANCHESWAREHOUSE(ByVal TypeQu As String, ByVal NoR As String, ByVal T As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' Branches and warehouses share one table and are told apart by the type value T, which is
        ' used in the lookup, the fill, the delete and the written row.
        Dim SqlConnectionSTo As New SqlClient.SqlConnection
        SqlConnectionSTo.ConnectionString = SqlConTo
        If SqlConnectionSTo.State = ConnectionState.Closed Then
            SqlConnectionSTo.Open()
        End If
        Dim SqlCommandTo As New SqlClient.SqlCommand
        Dim RETn As Integer
        Dim Str As String
        SqlCommandTo.Connection = SqlConnectionSTo
        Try
            ' T is passed with the key so the fill selects the row of the matching type.
            Call FillBranchWarehouse(NoR, T)
            SqlCommandTo.CommandType = CommandType.Text
            If TypeQu = 0 Or TypeQu = 1 Then
                ' The lookup matches BwCodeID and BWType together. Code "5" with type 1 and code
                ' "5" with type 2 are separate rows, so saving one never updates the other.
                Str = GetEnter6("BranchsAndWarehouse", "BwCodeID", "BwCodeID", NoR, "BWType", T)
                If Str = "" Then
                    SqlCommandTo.CommandText = "INSERT INTO BranchsAndWarehouse (BWCode,BwCodeID,BWAccID,BWBrWaName,BWPerson,BWPhone,BWFax,BWAddress,BWType,BWMobile,BWImage,BWVatNo,BWBrWaNameEng,BWImageStamp) VALUES (@BWCode,@BwCodeID,@BWAccID,@BWBrWaName,@BWPerson,@BWPhone,@BWFax,@BWAddress,@BWType,@BWMobile,@BWImage,@BWVatNo,@BWBrWaNameEng,@BWImageStamp)"
                Else
                    ' The WHERE clause also tests BWType, which is bound from T, so an update only
                    ' touches the row of the same type.
                    SqlCommandTo.CommandText = "UPDATE BranchsAndWarehouse Set BWCode=@BWCode,BWAccID=@BWAccID,BWBrWaName=@BWBrWaName,BWPerson=@BWPerson,BWPhone=@BWPhone,BWFax=@BWFax,BWAddress=@BWAddress,BWType=@BWType,BWMobile=@BWMobile,BWImage=@BWImage,BWVatNo=@BWVatNo,BWBrWaNameEng=@BWBrWaNameEng,BWImageStamp=@BWImageStamp Where  BwCodeID=@BwCodeID And BWType=@BWType"
                End If
            ElseIf TypeQu = 2 Then
                ' The delete also needs both key parts; only the row whose code and type both
                ' match is removed.
                SqlCommandTo.CommandText = "Delete from dbo.BranchsAndWarehouse Where  BwCodeID =@NoR And BWType=@T"
                SqlCommandTo.Parameters.AddWithValue("@NoR", If(NoR, ""))
                SqlCommandTo.Parameters.AddWithValue("@T", If(T, ""))
                SqlCommandTo.ExecuteNonQuery()
                SqlCommandTo.Dispose()
                SqlConnectionSTo.Close()
                Exit Sub
            End If
            ' The order must match indexes 0 to 13 below. BWCode is bound as Int, while the key
            ' BwCodeID is NVarChar.
            SqlCommandTo.Parameters.Add("@BWCode", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BwCodeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWBrWaName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWPerson", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWFax", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWAddress", SqlDbType.NVarChar, 250).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWType", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWMobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWImage", SqlDbType.Image).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWVatNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWBrWaNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@BWImageStamp", SqlDbType.Image).Direction = ParameterDirection.Input
            ' The values come from Tb1's "Branches" table, not from a table named like the target.
            If Tb1.Tables("Branches").Rows.Count > 0 Then
                SqlCommandTo.Parameters(0).Value = Tb1.Tables("Branches").Rows(0)("BWCode").ToString
                SqlCommandTo.Parameters(1).Value = Tb1.Tables("Branches").Rows(0)("BwCodeID").ToString
                SqlCommandTo.Parameters(2).Value = Tb1.Tables("Branches").Rows(0)("BWAccID").ToString
                SqlCommandTo.Parameters(3).Value = Tb1.Tables("Branches").Rows(0)("BWBrWaName").ToString
                SqlCommandTo.Parameters(4).Value = Tb1.Tables("Branches").Rows(0)("BWPerson").ToString
                SqlCommandTo.Parameters(5).Value = Tb1.Tables("Branches").Rows(0)("BWPhone").ToString
                SqlCommandTo.Parameters(6).Value = Tb1.Tables("Branches").Rows(0)("BWFax").ToString
                SqlCommandTo.Parameters(7).Value = Tb1.Tables("Branches").Rows(0)("BWAddress").ToString
                ' BWType is taken from the T argument, not from the source row, so the written
                ' type always matches the one used in the lookup.
                SqlCommandTo.Parameters(8).Value = T
                SqlCommandTo.Parameters(9).Value = Tb1.Tables("Branches").Rows(0)("BWMobile").ToString
                ' The image columns are passed as the raw column object without ToString, so
                ' binary data stays intact and a DBNull is written as NULL.
                SqlCommandTo.Parameters(10).Value = Tb1.Tables("Branches").Rows(0)("BWImage")
                SqlCommandTo.Parameters(11).Value = Tb1.Tables("Branches").Rows(0)("BWVatNo").ToString
                SqlCommandTo.Parameters(12).Value = Tb1.Tables("Branches").Rows(0)("BWBrWaNameEng").ToString
                SqlCommandTo.Parameters(13).Value = Tb1.Tables("Branches").Rows(0)("BWImageStamp")
                RETn = SqlCommandTo.ExecuteNonQuery
            End If
            If RETn > 0 Then
            End If
        Catch ex As Exception
            Call SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        SqlCommandTo.Dispose()
        SqlConnectionSTo.Close()
    End Sub

    '-------------------------------------------------------------------
    '   تنفيذ ا لاستعلام وترحيل ا لعملاء النقاط 
    '-------------------------------------------------------------------
    Sub SAVERECORDCUSTOMERPOINT(ByVal TypeQu As String, ByVal NoR As String, ByVal BraID As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' The customer save differs from the others: TypeQu 3 also writes, the fill receives
        ' TypeQu, and every row in the filled table is executed.
        Dim SqlConnectionSTo As New SqlClient.SqlConnection
        SqlConnectionSTo.ConnectionString = SqlConTo
        If SqlConnectionSTo.State = ConnectionState.Closed Then
            SqlConnectionSTo.Open()
        End If
        Dim SqlCommandTo As New SqlClient.SqlCommand
        Dim RETn As Integer
        Dim Str As String
        SqlCommandTo.Connection = SqlConnectionSTo
        Try
            ' TypeQu is passed to the fill as well as used below, so what ends up in Tb1 can
            ' depend on the operation.
            Call FillCustomerPoint(NoR, TypeQu)
            SqlCommandTo.CommandType = CommandType.Text
            ' TypeQu 3 is handled like 0 and 1 here, unlike in the other save methods.
            If TypeQu = 0 Or TypeQu = 1 Or TypeQu = 3 Then
                Str = GetEnter4("CustomersPoints", "PoCustomerNo", "PoCustomerNo", NoR)
                If Str = "" Then
                    SqlCommandTo.CommandText = "INSERT INTO [dbo].[CustomersPoints]([PoCustomerNo],[PoCustomerName],[PoCustomerAddress],[PoCustomerEmail],[PoCustomerType],[PoCustomerCardNo],[PoCustomerMobile],[PoCustomerNotes],[PoDateCreate],[PoBranchNo],[TaxNo],[PoOpenBalance],[PoMoveBalance],[PoCurrentBalance]) Values (@PoCustomerNo,@PoCustomerName,@PoCustomerAddress,@PoCustomerEmail,@PoCustomerType,@PoCustomerCardNo,@PoCustomerMobile,@PoCustomerNotes,@PoDateCreate,@PoBranchNo,@TaxNo,@PoOpenBalance,@PoMoveBalance,@PoCurrentBalance)"
                Else
                    ' The UPDATE leaves PoDateCreate unchanged, so a customer keeps the creation
                    ' date written by the first insert. @PoDateCreate is still bound below but is
                    ' not used by this statement.
                    SqlCommandTo.CommandText = "Update CustomersPoints set PoBranchNo=@PoBranchNo,PoCustomerName=@PoCustomerName,PoCustomerAddress=@PoCustomerAddress,PoCustomerEmail=@PoCustomerEmail,PoCustomerType=@PoCustomerType,PoCustomerCardNo=@PoCustomerCardNo,PoCustomerMobile=@PoCustomerMobile,PoCustomerNotes=@PoCustomerNotes,TaxNo=@TaxNo,PoOpenBalance=@PoOpenBalance,PoMoveBalance=@PoMoveBalance,PoCurrentBalance=@PoCurrentBalance Where PoCustomerNo=@PoCustomerNo"
                End If
            ElseIf TypeQu = 2 Then
                ' The delete matches PoCustomerNo only; PoBranchNo plays no part in it.
                SqlCommandTo.CommandText = "Delete from dbo.CustomersPoints  Where  PoCustomerNo =@NoR"
                SqlCommandTo.Parameters.AddWithValue("@NoR", If(NoR, ""))
                SqlCommandTo.ExecuteNonQuery()
                SqlCommandTo.Dispose()
                SqlConnectionSTo.Close()
                Exit Sub
            End If
            SqlCommandTo.Parameters.Add("@PoCustomerNo", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoBranchNo", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCustomerName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCustomerNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCustomerCardNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoDateCreate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCustomerMobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCustomerAddress", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCustomerEmail", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCustomerType", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoOpenBalance", SqlDbType.Float).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoMoveBalance", SqlDbType.Float).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@PoCurrentBalance", SqlDbType.Float).Direction = ParameterDirection.Input
            ' The INSERT or UPDATE was chosen once, from NoR, and is reused for every row in the
            ' table. RETn keeps only the count of the last row, and an empty table executes
            ' nothing.
            For i As Integer = 0 To Tb1.Tables("CustomersPoints").Rows.Count - 1
                SqlCommandTo.Parameters(0).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerNo").ToString
                SqlCommandTo.Parameters(1).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoBranchNo").ToString
                SqlCommandTo.Parameters(2).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerName").ToString
                SqlCommandTo.Parameters(3).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerNotes").ToString
                SqlCommandTo.Parameters(4).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerCardNo").ToString
                SqlCommandTo.Parameters(5).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoDateCreate").ToString
                SqlCommandTo.Parameters(6).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerMobile").ToString
                SqlCommandTo.Parameters(7).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerAddress").ToString
                SqlCommandTo.Parameters(8).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerEmail").ToString
                SqlCommandTo.Parameters(9).Value = Tb1.Tables("CustomersPoints").Rows(i)("PoCustomerType").ToString
                SqlCommandTo.Parameters(10).Value = Tb1.Tables("CustomersPoints").Rows(i)("TaxNo").ToString
                ' The balance is formatted with the invariant culture so the decimal separator is
                ' ".", which Val reads on any machine. For example, 12.5 becomes "12.5" and then
                ' 12.5, while DBNull becomes "" and Val returns 0. The Double result matches the
                ' Float parameter.
                SqlCommandTo.Parameters(11).Value = Val(Convert.ToString(Tb1.Tables("CustomersPoints").Rows(i)("PoOpenBalance"), System.Globalization.CultureInfo.InvariantCulture))
                SqlCommandTo.Parameters(12).Value = Val(Convert.ToString(Tb1.Tables("CustomersPoints").Rows(i)("PoMoveBalance"), System.Globalization.CultureInfo.InvariantCulture))
                SqlCommandTo.Parameters(13).Value = Val(Convert.ToString(Tb1.Tables("CustomersPoints").Rows(i)("PoCurrentBalance"), System.Globalization.CultureInfo.InvariantCulture))
                RETn = SqlCommandTo.ExecuteNonQuery
            Next
            If RETn > 0 Then
            End If
        Catch ex As Exception
            ' An exception on any row abandons the rest of the loop and records one conflict for
            ' NoR.
            Call SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        SqlCommandTo.Dispose()
        SqlConnectionSTo.Close()
    End Sub
    '-------------------------------------------------------------------
    '   تنفيذ ا لاستعلام وترحيل ا لوظائف
    '-------------------------------------------------------------------
    Sub SAVERECORDJOBS(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' Jobs follow the currency pattern: one row from Tb1's "Job" table, looked up by JobID.
        Dim SqlConnectionSTo As New SqlClient.SqlConnection
        SqlConnectionSTo.ConnectionString = SqlConTo
        If SqlConnectionSTo.State = ConnectionState.Closed Then
            SqlConnectionSTo.Open()
        End If
        Dim SqlCommandTo As New SqlClient.SqlCommand
        Dim RETn As Integer
        Dim Str As String
        SqlCommandTo.Connection = SqlConnectionSTo
        Try
            ' The fill runs first because the parameter values below are read from Tb1's Job
            ' table.
            Call FillJobs(NoR)
            SqlCommandTo.CommandType = CommandType.Text
            If TypeQu = 0 Or TypeQu = 1 Then
                Str = GetEnter4("Job", "JobID", "JobID", NoR)
                If Str = "" Then
                    ' This INSERT lists no columns, so it depends on the Job table having exactly
                    ' these four columns in this order. A table change breaks it, and the failure
                    ' is logged as a conflict.
                    SqlCommandTo.CommandText = "Insert into Job values (@JobID,@JobNameA,@JobNameE,@JobDescription)"
                Else
                    SqlCommandTo.CommandText = "UPDATE Job SET  JobNameA = @JobNameA,JobNameE=@JobNameE, JobDescription=@JobDescription where JobID=@JobID"
                End If
            ElseIf TypeQu = 2 Then
                SqlCommandTo.CommandText = "Delete from Job   Where  JobID =@NoR"
                SqlCommandTo.Parameters.AddWithValue("@NoR", If(NoR, ""))
                SqlCommandTo.ExecuteNonQuery()
                SqlCommandTo.Dispose()
                SqlConnectionSTo.Close()
                Exit Sub
            End If
            ' The order must match indexes 0 to 3 below; JobID goes out as a string and is
            ' converted to Int when the command runs.
            SqlCommandTo.Parameters.Add("@JobID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@JobNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@JobNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@JobDescription", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ' An empty Job table means no write and no conflict record.
            If Tb1.Tables("Job").Rows.Count > 0 Then
                SqlCommandTo.Parameters(0).Value = Tb1.Tables("Job").Rows(0)("JobID").ToString
                SqlCommandTo.Parameters(1).Value = Tb1.Tables("Job").Rows(0)("JobNameA").ToString
                SqlCommandTo.Parameters(2).Value = Tb1.Tables("Job").Rows(0)("JobNameE").ToString
                SqlCommandTo.Parameters(3).Value = Tb1.Tables("Job").Rows(0)("JobDescription").ToString
                RETn = SqlCommandTo.ExecuteNonQuery
            End If
        Catch ex As Exception
            ' Conflicts are recorded with the caller's key and operation, as in the other save
            ' methods.
            Call SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        SqlCommandTo.Dispose()
        SqlConnectionSTo.Close()
    End Sub
    '-------------------------------------------------------------------
    '   تنفيذ ا لاستعلام وترحيل ا لمؤهل
    '-------------------------------------------------------------------
    Sub SAVERECORDQualification(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' Qualifications follow the same pattern, with a text key rather than an integer one.
        Dim SqlConnectionSTo As New SqlClient.SqlConnection
        SqlConnectionSTo.ConnectionString = SqlConTo
        If SqlConnectionSTo.State = ConnectionState.Closed Then
            SqlConnectionSTo.Open()
        End If
        Dim SqlCommandTo As New SqlClient.SqlCommand
        Dim RETn As Integer
        Dim Str As String
        SqlCommandTo.Connection = SqlConnectionSTo
        Try
            ' The values below come from Tb1's Qualifications table, so this fill must run first.
            Call FillQualifications(NoR)
            SqlCommandTo.CommandType = CommandType.Text
            If TypeQu = 0 Or TypeQu = 1 Then
                Str = GetEnter4("Qualifications", "QualificationID", "QualificationID", NoR)
                If Str = "" Then
                    ' This is a positional INSERT, so it relies on Qualifications having exactly
                    ' three columns in this order.
                    SqlCommandTo.CommandText = "Insert into Qualifications Values (@QualificationID,@QualificationNameA,@QualificationNameE)"
                Else
                    SqlCommandTo.CommandText = "UPDATE Qualifications SET  QualificationNameA = @QualificationNameA,QualificationNameE=@QualificationNameE where QualificationID=@QualificationID"
                End If
            ElseIf TypeQu = 2 Then
                ' The delete binds NoR as a string, which matches the NVarChar key declared below.
                SqlCommandTo.CommandText = "Delete from Qualifications   where  QualificationID =@NoR"
                SqlCommandTo.Parameters.AddWithValue("@NoR", If(NoR, ""))
                SqlCommandTo.ExecuteNonQuery()
                SqlCommandTo.Dispose()
                SqlConnectionSTo.Close()
                Exit Sub
            End If
            ' QualificationID is NVarChar(50), unlike the Int keys of the other tables, so
            ' non-numeric keys are written unchanged.
            SqlCommandTo.Parameters.Add("@QualificationID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@QualificationNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@QualificationNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            ' The write is skipped, and no conflict is recorded, when the fill yields no row.
            If Tb1.Tables("Qualifications").Rows.Count > 0 Then
                SqlCommandTo.Parameters(0).Value = Tb1.Tables("Qualifications").Rows(0)("QualificationID").ToString
                SqlCommandTo.Parameters(1).Value = Tb1.Tables("Qualifications").Rows(0)("QualificationNameA").ToString
                SqlCommandTo.Parameters(2).Value = Tb1.Tables("Qualifications").Rows(0)("QualificationNameE").ToString
                RETn = SqlCommandTo.ExecuteNonQuery
            End If
        Catch ex As Exception
            ' The failure is logged with ex.Message only, and the conflict record carries the
            ' caller's key.
            Call SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        SqlCommandTo.Dispose()
        SqlConnectionSTo.Close()
    End Sub

    '-------------------------------------------------------------------
    '   تنفيذ ا لاستعلام وترحيل ا لمهن الوظيفية
    '-------------------------------------------------------------------
    Sub SAVERECORDEMPPROFESSIONS(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' Professions use the same pattern with the key IDProfessions.
        Dim SqlConnectionSTo As New SqlClient.SqlConnection
        SqlConnectionSTo.ConnectionString = SqlConTo
        If SqlConnectionSTo.State = ConnectionState.Closed Then
            SqlConnectionSTo.Open()
        End If
        Dim SqlCommandTo As New SqlClient.SqlCommand
        Dim RETn As Integer
        Dim Str As String
        SqlCommandTo.Connection = SqlConnectionSTo
        Try
            ' Tb1's Professions table must be filled before the values below are read.
            Call FillEmpProfessions(NoR)
            SqlCommandTo.CommandType = CommandType.Text
            If TypeQu = 0 Or TypeQu = 1 Then
                Str = GetEnter4("Professions", "IDProfessions", "IDProfessions", NoR)
                If Str = "" Then
                    ' This is a positional INSERT, so Professions must have exactly three columns
                    ' in this order.
                    SqlCommandTo.CommandText = "Insert into Professions values (@IDProfessions,@NameProfessionsA,@NameProfessionsE)"
                Else
                    SqlCommandTo.CommandText = "UPDATE dbo.Professions SET  NameProfessionsA = @NameProfessionsA,NameProfessionsE=@NameProfessionsE where IDProfessions=@IDProfessions"
                End If
            ElseIf TypeQu = 2 Then
                SqlCommandTo.CommandText = "Delete from Professions   where  IDProfessions =@NoR"
                SqlCommandTo.Parameters.AddWithValue("@NoR", If(NoR, ""))
                SqlCommandTo.ExecuteNonQuery()
                SqlCommandTo.Dispose()
                SqlConnectionSTo.Close()
                Exit Sub
            End If
            ' The order must match indexes 0 to 2 below. The 50-character limits are tighter than
            ' the 100-character name limits used for jobs.
            SqlCommandTo.Parameters.Add("@IDProfessions", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@NameProfessionsA", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCommandTo.Parameters.Add("@NameProfessionsE", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' Nothing is written when the table has no rows, and RETn stays 0.
            If Tb1.Tables("Professions").Rows.Count > 0 Then
                SqlCommandTo.Parameters(0).Value = Tb1.Tables("Professions").Rows(0)("IDProfessions").ToString
                SqlCommandTo.Parameters(1).Value = Tb1.Tables("Professions").Rows(0)("NameProfessionsA").ToString
                SqlCommandTo.Parameters(2).Value = Tb1.Tables("Professions").Rows(0)("NameProfessionsE").ToString
                RETn = SqlCommandTo.ExecuteNonQuery
            End If
        Catch ex As Exception
            ' The conflict gets TypeQu as received, so a failed delete and a failed update are
            ' recorded differently.
            Call SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        ' This cleanup runs after both a successful write and a caught exception; the delete
        ' branch has already closed its own connection.
        SqlCommandTo.Dispose()
        SqlConnectionSTo.Close()
    End Sub

End Class
