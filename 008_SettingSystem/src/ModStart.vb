Imports System.Data.SqlClient
''' <summary>
''' The program's start: the session that every part's module holds, set once after the login.
''' </summary>
Module ModStart

    ''' <summary>
    ''' The connection string of the program's settings (App.config overrides it).
    ''' </summary>
    Public Function SettingsConnectionString() As String
        Return Global.Accounting.My.MySettings.Default.Bradalor_DBConnectionString
    End Function

    ''' <summary>
    ''' Returns the UserID of the user whose name and password match UsersData, or "" when none does.
    ''' </summary>
    Public Function CheckLogin(ByVal ConString As String, ByVal UserName As String, ByVal Password As String) As String
        If UserName.Trim = "" Then Return ""
        Using con As New SqlConnection(ConString)
            con.Open()
            ' Several UsersData rows can share a user name, so the loop decrypts each stored
            ' password in turn and returns the UserID of the first one that equals the given
            ' password.
            Dim cmd As New SqlCommand("Select UserID,UserPassword from UsersData where UserName=@UserName", con)
            cmd.Parameters.AddWithValue("@UserName", UserName.Trim)
            Using dr = cmd.ExecuteReader()
                While dr.Read()
                    If Classes.Encr_Descr_Class.Decrypt(dr("UserPassword").ToString) = Password Then Return dr("UserID").ToString
                End While
            End Using
        End Using
        ' The result is "" when no row has the name and also when no password matches, which is
        ' the same value as a blank name, so callers cannot tell these cases apart.
        Return ""
    End Function

    ''' <summary>
    ''' Sets the session globals of every part, as the forms of each part read them.
    ''' </summary>
    Public Sub SetSession(ByVal ConString As String, ByVal UserID As String, ByVal Branch As String, ByVal Financial As String, ByVal Language As String)
        Dim csb As New SqlConnectionStringBuilder(ConString)
        ' Typ is "0" for a Windows-authenticated connection string and "1" for one with SQL
        ' credentials; it becomes AppTyp in Accounting, FilesManager and ModSetting.
        Dim Typ As String = If(csb.IntegratedSecurity, "0", "1")
        Dim Per As String = "", UserName As String = ""
        ' Each position defaults to "0", and keeps that value when the user has no permission row
        ' for this branch.
        Dim Pos() As String = {"0", "0", "0", "0"}
        Using con As New SqlConnection(ConString)
            con.Open()
            ' Only the first matching row is read, so a user with two rows for one branch gets the
            ' permissions and positions of whichever row the server returns first.
            Dim cmd As New SqlCommand("Select PermssisonString,CostCenterID,SalesmanID,WareHouseID,CashierID from UserDataPermission where UserID=@UserID and BranchID=@BranchID", con)
            cmd.Parameters.AddWithValue("@UserID", UserID)
            cmd.Parameters.AddWithValue("@BranchID", Branch)
            Using dr = cmd.ExecuteReader()
                If dr.Read() Then
                    Per = dr(0).ToString
                    ' Reader columns 1 to 4 fill Pos(0) to Pos(3) as cost center, salesman,
                    ' warehouse and cashier. For example, a NULL SalesmanID gives Pos(1) = "0".
                    For i As Integer = 0 To 3
                        Pos(i) = If(IsDBNull(dr(i + 1)), "0", dr(i + 1).ToString)
                    Next
                End If
            End Using
            ' The same command is reused, and its @UserID and @BranchID parameters are still
            ' bound; the new query uses only @UserID.
            cmd.CommandText = "Select UserName from UsersData where UserID=@UserID"
            ' ExecuteScalar gives Nothing when no row matches, which becomes "" here.
            UserName = If(cmd.ExecuteScalar(), "").ToString
        End Using

        ' Every global is set only after both queries have finished and the connection is closed,
        ' so a failed query leaves all modules unchanged.
        Classes.ModClasses.SqlConstring = ConString : Classes.ModClasses.BranchID = Branch
        Classes.ModClasses.UserLoginID = UserID : Classes.ModClasses.FinancialID = Financial
        Classes.ModClasses.currentLanguage = Language

        ' Reports gets the user's display name, but not the login ID, language or permission
        ' string.
        Reports.ModReports.SqlConstring = ConString : Reports.ModReports.BranchID = Branch
        Reports.ModReports.FinancialID = Financial : Reports.ModReports.UserNameEnter = UserName

        BasicData.ModBaiscData.SqlConstring = ConString : BasicData.ModBaiscData.BranchID = Branch
        BasicData.ModBaiscData.UserLoginID = UserID : BasicData.ModBaiscData.FinancialID = Financial
        BasicData.ModBaiscData.currentLanguage = Language : BasicData.ModBaiscData.PermissionString = Per

        Accounting.ModAccounting.SqlConstring = ConString : Accounting.ModAccounting.BranchID = Branch
        Accounting.ModAccounting.UserLoginID = UserID : Accounting.ModAccounting.FinancialID = Financial
        Accounting.ModAccounting.currentLanguage = Language : Accounting.ModAccounting.PermissionString = Per
        ' The database name, server, user ID and password come from the parsed connection string;
        ' with integrated security the user ID and password are empty.
        Accounting.ModAccounting.DBName = csb.InitialCatalog : Accounting.ModAccounting.DbPath = csb.DataSource
        Accounting.ModAccounting.AppTyp = Typ : Accounting.ModAccounting.UserIdRemote = csb.UserID
        Accounting.ModAccounting.UserPasswordRemote = csb.Password : Accounting.ModAccounting.UserNameEnter = UserName
        Accounting.ModAccounting.CostCenterPosID = Pos(0) : Accounting.ModAccounting.SalesmanPosID = Pos(1)
        Accounting.ModAccounting.WarehousePosID = Pos(2) : Accounting.ModAccounting.CashierPosID = Pos(3)

        ' Data synchronization gets the database name but not the server path or the remote
        ' credentials.
        Data_Synchronization.ModData_Syn.SqlConstring = ConString : Data_Synchronization.ModData_Syn.BranchID = Branch
        Data_Synchronization.ModData_Syn.UserLoginID = UserID : Data_Synchronization.ModData_Syn.FinancialID = Financial
        Data_Synchronization.ModData_Syn.currentLanguage = Language : Data_Synchronization.ModData_Syn.DBName = csb.InitialCatalog

        FilesManager.ModFilesvb.SqlConstring = ConString : FilesManager.ModFilesvb.BranchID = Branch
        FilesManager.ModFilesvb.UserLoginID = UserID : FilesManager.ModFilesvb.FinancialID = Financial
        FilesManager.ModFilesvb.currentLanguage = Language : FilesManager.ModFilesvb.PermissionString = Per
        FilesManager.ModFilesvb.DBName = csb.InitialCatalog : FilesManager.ModFilesvb.DbPath = csb.DataSource
        FilesManager.ModFilesvb.AppTyp = Typ : FilesManager.ModFilesvb.UserIdRemote = csb.UserID
        FilesManager.ModFilesvb.UserPasswordRemote = csb.Password

        ' This part gets the same values as FilesManager, but not the user name.
        ModSetting.SqlConstring = ConString : ModSetting.BranchID = Branch
        ModSetting.UserLoginID = UserID : ModSetting.FinancialID = Financial
        ModSetting.currentLanguage = Language : ModSetting.PermissionString = Per
        ModSetting.DBName = csb.InitialCatalog : ModSetting.DbPath = csb.DataSource
        ModSetting.AppTyp = Typ : ModSetting.UserIdRemote = csb.UserID
        ModSetting.UserPasswordRemote = csb.Password
    End Sub
End Module
