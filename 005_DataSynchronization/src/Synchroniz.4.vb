' Copies single employee, employment-contract and country records into the target SQL Server
' database named by SqlConTo, one record per call, with NoR as the key. Each routine loads the
' source row into the shared Tb1 dataset through its Fill helper, opens its own connection and
' picks an action from TypeQu. A value of 0 or 1 inserts or updates, choosing INSERT when
' GetEnter4 returns an empty string and UPDATE otherwise, and 2 deletes by key. On the insert or
' update path, parameter values are read from row 0 of the matching Tb1 table, so the Fill call
' must finish before the command runs. An exception raised inside the Try block is passed to
' SAVERECORDCONFLICT with the same four arguments and logged through Clsmain.writeDebug.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Drawing.SystemIcons
Imports System.Drawing
Partial Public Class Synchroniz
    Inherits System.Windows.Forms.Form

#Region "Sync Employees"

    ''' <summary>
    ''' Writes the EmployeesDetails row whose EmployeeCode equals NoR. TypeQu chooses the statement.
    ''' DisDoc and FrmR are not used here and are only passed on to SAVERECORDCONFLICT when a
    ''' failure is caught.
    ''' </summary>
    Public Sub SAVERECORDEMPLOYEES(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' Runs before the connection is opened and outside the Try, so an exception here goes
        ' straight to the caller and no conflict is recorded. It also runs for deletes, even
        ' though the delete branch uses only NoR.
        FillEmployees(NoR)

        Dim ConnTo As New SqlConnection
        Dim cmdTo As SqlCommand
        ConnTo.ConnectionString = SqlConTo
        ' The Open sits outside the Try, so a connection failure goes to the caller rather than to
        ' the conflict path.
        If ConnTo.State = ConnectionState.Closed Then ConnTo.Open()

        cmdTo = New SqlCommand
        cmdTo.Connection = ConnTo

        Dim flag As Integer
        Dim SavUpd As String

        Try

            cmdTo.CommandType = CommandType.Text

            ' TypeQu is a String compared with numbers, so Visual Basic converts it to a number
            ' first, and "1" and "1.0" both match. Non-numeric text throws inside the Try and ends
            ' in SAVERECORDCONFLICT. Any other number, such as 3, leaves CommandText empty, so the
            ' later ExecuteNonQuery throws and the conflict path runs.
            If TypeQu = 0 Or TypeQu = 1 Then
                ' Looks up the target EmployeesDetails table by EmployeeCode = NoR. An empty
                ' result means the record is treated as new and inserted, and any other result
                ' means the existing row is overwritten.
                SavUpd = GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeCode", NoR)
                If SavUpd = "" Then
                    cmdTo.CommandText = "INSERT INTO EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeenameE," &
                   "GenderID,DOBHI,DOBGR,ReligionID,BloodType, " &
                   "Qualification,Major,Nationality, " &
                   "MaritalStatus,Dependents, " &
                   "AddressA,AddressE," & vbTab & " Phone," & vbTab & " Mobile,Email, " &
                   "SponsorName," & vbTab & " SponsorPhone, SponsorAddress," &
                   "ProfessionsID,BranchID,ResidenceNo,PassportNo,ChType,DepartmentID,Manager,HireDate,CategoryID,JObID,Status, " &
                   "BankName ,BankAccountNo,AccID,AccIDDe,AccIDE,AccIDO,AccIDL,CostCenterID,Passwords,EmpImage) " &
                   "VALUES (@EmployeeCode,@EmployeeNameA,@EmployeenameE," &
                   "@GenderID,@DOBHI,@DOBGR,@ReligionID,@BloodType, " &
                   "@Qualification,@Major,@Nationality, " &
                   "@MaritalStatus,@Dependents, " &
                   "@AddressA,@AddressE," & vbTab & " @Phone," & vbTab & " @Mobile,@Email, " &
                   "@SponsorName," & vbTab & " @SponsorPhone, @SponsorAddress," &
                   "@ProfessionsID,@BranchID,@ResidenceNo,@PassportNo,@ChType,@DepartmentID,@Manager,@HireDate,@CategoryID,@JObID,@Status, " &
                   "@BankName ,@BankAccountNo,@AccID,@AccIDDe,@AccIDE,@AccIDO,@AccIDL,@CostCenterID,@Passwords,@EmpImage) "
                Else
                    ' Every column except EmployeeCode is overwritten. The key appears only in the
                    ' WHERE clause, so the same set of parameters serves both the INSERT and the
                    ' UPDATE text.
                    cmdTo.CommandText = "UPDATE EmployeesDetails SET " &
                "EmployeeNameA=@EmployeeNameA,EmployeenameE=@EmployeenameE," &
                "GenderID=@GenderID,DOBHI=@DOBHI,DOBGR=@DOBGR,ReligionID=@ReligionID,BloodType=@BloodType, " &
                "Qualification=@Qualification,Major=@Major,Nationality=@Nationality, " &
                "MaritalStatus=@MaritalStatus,Dependents=@Dependents, " &
                "AddressA=@AddressA,AddressE=@AddressE,Phone=@Phone,Mobile=@Mobile,Email=@Email, " &
                "SponsorName=@SponsorName," & vbTab & " SponsorPhone=@SponsorPhone, SponsorAddress=@SponsorAddress,ProfessionsID=@ProfessionsID,BranchID=@BranchID,ResidenceNo=@ResidenceNo,PassportNo=@PassportNo,ChType=@ChType,DepartmentID=@DepartmentID,Manager=@Manager,HireDate=@HireDate,CategoryID=@CategoryID,JObID=@JObID,Status=@Status, " &
                "BankName=@BankName ,BankAccountNo=@BankAccountNo,AccID=@AccID,AccIDDe=@AccIDDe,AccIDE=@AccIDE,AccIDO=@AccIDO,AccIDL=@AccIDL,CostCenterID=@CostCenterID,Passwords=@Passwords,EmpImage=@EmpImage  where EmployeeCode = @EmployeeCode"
                End If
            ElseIf TypeQu = 2 Then
                ' The delete needs none of the loaded row data and binds NoR directly as the key.
                cmdTo.CommandText = "Delete from EmployeesDetails  Where  EmployeeCode =@EmployeeCode"
                cmdTo.Parameters.AddWithValue("@EmployeeCode", NoR)
                flag = cmdTo.ExecuteNonQuery()
                ' The delete branch releases the command and connection itself and leaves early,
                ' skipping the parameter building and the shared cleanup at the end of the method.
                cmdTo.Dispose()
                ConnTo.Close()
                Exit Sub

            End If

            ' With no source row nothing is executed and no conflict is recorded, so the target
            ' row stays as it was.
            If Tb1.Tables("EmployeesDetails").Rows.Count > 0 Then
                ' The order of these Add calls fixes the indices 0 to 41 used by the value
                ' assignments below. Adding or removing a parameter in the middle means
                ' renumbering every later index, and each name must also match a placeholder in
                ' both SQL strings.
                cmdTo.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@EmployeeNameA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@EmployeeNameE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@GenderID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@DOBHI", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@DOBGR", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@ReligionID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@BloodType", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Qualification", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Major", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Nationality", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@MaritalStatus", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Dependents", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@AddressA", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@AddressE", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Phone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Email", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@SponsorName", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@SponsorPhone", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@SponsorAddress", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@ProfessionsID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@BranchID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@ResidenceNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@PassportNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@ChType", SqlDbType.Bit).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Manager", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@HireDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@CategoryID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@JObID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Status", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@BankName", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@BankAccountNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@AccIDDe", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@AccIDE", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@AccIDO", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@AccIDL", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@Passwords", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmdTo.Parameters.Add("@EmpImage", SqlDbType.Image).Direction = ParameterDirection.Input
                ' Each value is the column's ToString text, so a DBNull column becomes an empty
                ' string. SqlClient converts the text to the declared SqlDbType when the command
                ' executes, turning "5" into Int 5 and "True" into Bit 1. An empty string cannot
                ' be converted for an Int or Bit parameter, so the execute throws and the record
                ' goes to SAVERECORDCONFLICT.
                cmdTo.Parameters(0).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("EmployeeCode").ToString
                cmdTo.Parameters(1).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("EmployeeNameA").ToString
                cmdTo.Parameters(2).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("EmployeeNameE").ToString
                cmdTo.Parameters(3).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("GenderID").ToString
                cmdTo.Parameters(4).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("DOBHI").ToString
                cmdTo.Parameters(5).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("DOBGR").ToString
                cmdTo.Parameters(6).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("ReligionID").ToString
                cmdTo.Parameters(7).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("BloodType").ToString
                cmdTo.Parameters(8).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Qualification").ToString
                cmdTo.Parameters(9).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Major").ToString
                cmdTo.Parameters(10).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Nationality").ToString
                cmdTo.Parameters(11).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("MaritalStatus").ToString
                cmdTo.Parameters(12).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Dependents").ToString
                cmdTo.Parameters(13).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("AddressA").ToString
                cmdTo.Parameters(14).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("AddressE").ToString
                cmdTo.Parameters(15).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Phone").ToString
                cmdTo.Parameters(16).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Mobile").ToString
                cmdTo.Parameters(17).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Email").ToString
                cmdTo.Parameters(18).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("SponsorName").ToString
                cmdTo.Parameters(19).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("SponsorPhone").ToString
                cmdTo.Parameters(20).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("SponsorAddress").ToString
                cmdTo.Parameters(21).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("ProfessionsID").ToString
                cmdTo.Parameters(22).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("BranchID").ToString
                cmdTo.Parameters(23).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("ResidenceNo").ToString
                cmdTo.Parameters(24).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("PassportNo").ToString
                cmdTo.Parameters(25).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("ChType").ToString
                cmdTo.Parameters(26).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("DepartmentID").ToString
                cmdTo.Parameters(27).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Manager").ToString
                cmdTo.Parameters(28).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("HireDate").ToString
                cmdTo.Parameters(29).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("CategoryID").ToString
                cmdTo.Parameters(30).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("JObID").ToString
                cmdTo.Parameters(31).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Status").ToString
                cmdTo.Parameters(32).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("BankName").ToString
                cmdTo.Parameters(33).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("BankAccountNo").ToString
                cmdTo.Parameters(34).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("AccID").ToString
                cmdTo.Parameters(35).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("AccIDDe").ToString
                cmdTo.Parameters(36).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("AccIDE").ToString
                cmdTo.Parameters(37).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("AccIDO").ToString
                cmdTo.Parameters(38).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("AccIDL").ToString
                cmdTo.Parameters(39).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("CostCenterID").ToString
                cmdTo.Parameters(40).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("Passwords").ToString
                If IsDBNull(Tb1.Tables("EmployeesDetails").Rows(0).Item("EmpImage").ToString) Then
                    cmdTo.Parameters(41).Value = DBNull.Value
                Else
                    ' The raw column object is passed here instead of its text, because the Image
                    ' parameter needs the binary value itself.
                    cmdTo.Parameters(41).Value = Tb1.Tables("EmployeesDetails").Rows(0).Item("EmpImage")
                End If
                flag = cmdTo.ExecuteNonQuery()

            End If
        Catch ex As Exception

            ' Conf is shared form state that is cleared whenever an employee write fails. In this
            ' file only the employee routine touches it.
            Conf = False
            ' The conflict record receives the original key, action and the two extra arguments
            ' unchanged.
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        ' Runs after a success and after a caught failure, but not after the delete branch, which
        ' has already closed everything and exited.
        cmdTo.Dispose()
        ConnTo.Close()
    End Sub
    ''' <summary>
    ''' Writes the Contracts row whose ContractID equals NoR, using the same TypeQu rules,
    ''' lookup-then-insert-or-update choice and conflict handling as the employee routine.
    ''' </summary>
    Public Sub SAVERECORDEMPLOYEESCON(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)
        ' Loads the source contract into Tb1's Contracts table before the connection opens. Like
        ' the employee loader, it runs outside the Try.
        FillEmployeesContract(NoR)
        Dim ConnTo As New SqlConnection
        Dim cmdTo As SqlCommand
        ConnTo.ConnectionString = SqlConTo
        If ConnTo.State = ConnectionState.Closed Then ConnTo.Open()

        cmdTo = New SqlCommand
        cmdTo.Connection = ConnTo

        Dim flag As Integer
        Dim SavUpd As String

        Try

            cmdTo.CommandType = CommandType.Text

            If TypeQu = 0 Or TypeQu = 1 Then
                ' An empty result from the lookup on Contracts by ContractID selects the INSERT
                ' below, and any other result selects the UPDATE.
                SavUpd = GetEnter4("Contracts", "ContractID", "ContractID", NoR)
                If SavUpd = "" Then
                    cmdTo.CommandText = "Insert into Contracts " &
                       "(ContractID,EmployeeCode,ContractType,ContractStatusID,ContractStart,ContractEnd," &
                       "WorkingDays,WorkingHours,NoOfVacationDay,NoOfTicket,PayType,BasicSalary," &
                       "HousingAllow,TransAllow,HealthInsurance,OtherAllow,TicketAmount,Net,SocialnsuranceAmount) " &
                       "Values (@ContractID,@EmployeeCode,@ContractType,@ContractStatusID,@ContractStart," & vbTab & "@ContractEnd," &
                       "@WorkingDays,@WorkingHours,@NoOfVacationDay,@NoOfTicket,@PayType,@BasicSalary," & vbTab &
                       "@HousingAllow,@TransAllow,@HealthInsurance,@OtherAllow,@TicketAmount,@Net,@SocialnsuranceAmount)"
                Else
                    ' EmployeeCode is among the updated columns, so re-sending a contract can move
                    ' it to a different employee code. ContractID appears only in the WHERE
                    ' clause.
                    cmdTo.CommandText = "UPDATE Contracts SET EmployeeCode=@EmployeeCode,ContractType=@ContractType,ContractStatusID=@ContractStatusID,ContractStart=@ContractStart,ContractEnd=@ContractEnd,WorkingDays=@WorkingDays,WorkingHours=@WorkingHours,NoOfVacationDay=@NoOfVacationDay,NoOfTicket=@NoOfTicket,PayType=@PayType,BasicSalary=@BasicSalary,HousingAllow=@HousingAllow,TransAllow=@TransAllow,HealthInsurance=@HealthInsurance,OtherAllow=@OtherAllow,TicketAmount=@TicketAmount,Net=@Net,SocialnsuranceAmount=@SocialnsuranceAmount   Where ContractID = @ContractID"
                End If
            ElseIf TypeQu = 2 Then
                ' Deletes by ContractID using NoR directly, then closes and exits early, as the
                ' employee delete branch does.
                cmdTo.CommandText = "Delete from Contracts  where  ContractID =@ContractID"
                cmdTo.Parameters.AddWithValue("@ContractID", NoR)
                flag = cmdTo.ExecuteNonQuery()
                cmdTo.Dispose()
                ConnTo.Close()
                Exit Sub

            End If


            ' The parameters are built and filled without a row-count check. If Tb1's Contracts
            ' table is empty, Rows(0) throws inside the Try and a conflict is recorded. The Add
            ' order fixes the indices 0 to 18 used below.
            cmdTo.Parameters.Add("@ContractID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@ContractType", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@ContractStatusID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@ContractStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@ContractEnd", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@WorkingDays", SqlDbType.Int).Direction = ParameterDirection.Input
            ' WorkingHours and the money columns are sent as Float. Their values arrive as text
            ' and SqlClient converts them back when the command executes.
            cmdTo.Parameters.Add("@WorkingHours", SqlDbType.Float).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@NoOfVacationDay", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@NoOfTicket", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@PayType", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@BasicSalary", SqlDbType.Float).Direction = ParameterDirection.Input

            cmdTo.Parameters.Add("@HousingAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@TransAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@HealthInsurance", SqlDbType.Float).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@OtherAllow", SqlDbType.Float).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@TicketAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@Net", SqlDbType.Float).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@SocialnsuranceAmount", SqlDbType.Float).Direction = ParameterDirection.Input
            ' ContractID is declared Int, so its text, for example "17", is converted to 17 at
            ' execute time. Non-numeric text makes the statement fail and routes the record to the
            ' conflict path.
            cmdTo.Parameters(0).Value = Tb1.Tables("Contracts").Rows(0).Item("ContractID").ToString
            cmdTo.Parameters(1).Value = Tb1.Tables("Contracts").Rows(0).Item("EmployeeCode").ToString
            cmdTo.Parameters(2).Value = Tb1.Tables("Contracts").Rows(0).Item("ContractType").ToString
            cmdTo.Parameters(3).Value = Tb1.Tables("Contracts").Rows(0).Item("ContractStatusID").ToString
            cmdTo.Parameters(4).Value = Tb1.Tables("Contracts").Rows(0).Item("ContractStart").ToString
            cmdTo.Parameters(5).Value = Tb1.Tables("Contracts").Rows(0).Item("ContractEnd").ToString
            cmdTo.Parameters(6).Value = Tb1.Tables("Contracts").Rows(0).Item("WorkingDays").ToString
            cmdTo.Parameters(7).Value = Tb1.Tables("Contracts").Rows(0).Item("WorkingHours").ToString
            cmdTo.Parameters(8).Value = Tb1.Tables("Contracts").Rows(0).Item("NoOfVacationDay").ToString
            cmdTo.Parameters(9).Value = Tb1.Tables("Contracts").Rows(0).Item("NoOfTicket").ToString
            cmdTo.Parameters(10).Value = Tb1.Tables("Contracts").Rows(0).Item("PayType").ToString
            cmdTo.Parameters(11).Value = Tb1.Tables("Contracts").Rows(0).Item("BasicSalary").ToString
            cmdTo.Parameters(12).Value = Tb1.Tables("Contracts").Rows(0).Item("HousingAllow").ToString
            cmdTo.Parameters(13).Value = Tb1.Tables("Contracts").Rows(0).Item("TransAllow").ToString
            cmdTo.Parameters(14).Value = Tb1.Tables("Contracts").Rows(0).Item("HealthInsurance").ToString
            cmdTo.Parameters(15).Value = Tb1.Tables("Contracts").Rows(0).Item("OtherAllow").ToString
            cmdTo.Parameters(16).Value = Tb1.Tables("Contracts").Rows(0).Item("TicketAmount").ToString
            cmdTo.Parameters(17).Value = Tb1.Tables("Contracts").Rows(0).Item("Net").ToString
            cmdTo.Parameters(18).Value = Tb1.Tables("Contracts").Rows(0).Item("SocialnsuranceAmount").ToString
            ' A single ExecuteNonQuery applies the INSERT or UPDATE chosen above.
            flag = cmdTo.ExecuteNonQuery()

        Catch ex As Exception
            ' Unlike the employee routine, a failure here does not clear Conf. It only records the
            ' conflict and logs the message.
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        cmdTo.Dispose()
        ConnTo.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Writes the Country row whose CountryID equals NoR, following the same TypeQu, lookup and
    ''' conflict rules as the two routines above.
    ''' </summary>
    Public Sub SAVERECORDCOUNTRY(ByVal TypeQu As String, ByVal NoR As String, ByVal DisDoc As String, ByVal FrmR As String)

        Dim ConnTo As New SqlConnection
        Dim cmdTo As SqlCommand
        ConnTo.ConnectionString = SqlConTo
        If ConnTo.State = ConnectionState.Closed Then ConnTo.Open()

        cmdTo = New SqlCommand
        cmdTo.Connection = ConnTo
        Dim Qty As Integer
        Dim SavUpd As String
        Try
            ' FillCountry is called inside the Try, unlike the other two loaders, so a failure
            ' while loading the source row is recorded through SAVERECORDCONFLICT instead of
            ' reaching the caller.
            FillCountry(NoR)

            cmdTo.CommandType = CommandType.Text
            If TypeQu = 0 Or TypeQu = 1 Then
                ' An empty result from the lookup by CountryID selects the INSERT below, and any
                ' other result selects the UPDATE.
                SavUpd = GetEnter4("Country", "CountryID", "CountryID", NoR)
                If SavUpd = "" Then
                    cmdTo.CommandText = "Insert into Country  " &
                      "(CountryID,CConNameArb,CConNameEng,CKey) " &
                       "values (@CountryID,@CConNameArb,@CConNameEng,@CKey)"
                Else
                    ' Only the two names and CKey are rewritten. CountryID is used only to locate
                    ' the row.
                    cmdTo.CommandText = "Update Country set  CConNameArb=@CConNameArb,CConNameEng=@CConNameEng,CKey=@CKey where CountryID=@CountryID "
                End If
            ElseIf TypeQu = 2 Then
                ' The delete binds NoR as the key and returns before any parameters are added or
                ' any source data is read.
                cmdTo.CommandText = "Delete from Country  Where  CountryID =@CountryID"
                cmdTo.Parameters.AddWithValue("@CountryID", NoR)
                cmdTo.ExecuteNonQuery()
                cmdTo.Dispose()
                ConnTo.Close()
                Exit Sub
            End If

            ' The parameters are added before the row check, so they exist even when nothing is
            ' executed. Indices 0 to 3 below follow this Add order.
            cmdTo.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@CConNameArb", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@CConNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTo.Parameters.Add("@CKey", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' With no loaded country row the command never runs, Qty stays 0, and no conflict is
            ' recorded.
            If Tb1.Tables("Country").Rows.Count > 0 Then
                cmdTo.Parameters(0).Value = Tb1.Tables("Country").Rows(0).Item("CountryID").ToString
                cmdTo.Parameters(1).Value = Tb1.Tables("Country").Rows(0).Item("CConNameArb").ToString
                cmdTo.Parameters(2).Value = Tb1.Tables("Country").Rows(0).Item("CConNameEng").ToString
                cmdTo.Parameters(3).Value = Tb1.Tables("Country").Rows(0).Item("CKey").ToString
                ' Qty receives the number of rows affected by the INSERT or UPDATE.
                Qty = cmdTo.ExecuteNonQuery()
            End If

            If Qty > 0 Then
            End If
        Catch ex As Exception
            SAVERECORDCONFLICT(NoR, TypeQu, DisDoc, FrmR)
            Clsmain.writeDebug(ex.Message)
        End Try
        ' Shared cleanup for the insert or update path, reached after a success or a caught
        ' failure. The delete branch has already done its own cleanup and exited.
        cmdTo.Dispose()
        ConnTo.Close()
    End Sub
End Class
