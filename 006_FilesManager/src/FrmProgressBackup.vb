Imports System.Data.SqlClient
''' <summary>
''' The progress window that does the database work of its two callers, then closes:
''' TR "_" (FrmBackupRestor) backs the database up into the folder PathBackup;
''' TR "C" (FrmStartCloseFinancialYearInformation) opens the new financial year's database named
''' PathBackup, from DFN to DTN, as a copy of this one without the year's documents, carrying the
''' opening balances (QS), the stock quantities (BS), the year's profit (PR) and the customers'
''' points (PO) when asked.
''' </summary>
Public Class FrmProgressBackup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TR picks the work the Shown handler does: "_" runs BackupDatabase, "C" runs
    ''' NewFinancialYear. Any other value does nothing and still closes with OK.
    ''' </summary>
    Public TR As String = ""
    ''' <summary>
    ''' For TR "_" this is a folder, with or without a trailing separator. For TR "C" it is the new
    ''' database's name, which is also the stem of its backup file and of its data and log file
    ''' names.
    ''' </summary>
    Public PathBackup As String = ""
    ''' <summary>
    ''' QS, BS, PR and PO are read only by NewFinancialYear. Each one chooses between carrying a
    ''' value into the new database and clearing it there.
    ''' </summary>
    Public QS As Boolean
    Public BS As Boolean
    Public PR As Boolean
    Public PO As Boolean

    ''' <summary>
    ''' Used here only to get the caption of the error box.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Friend WithEvents LblStatus As New Label With {.Location = New Point(12, 12), .Size = New Size(400, 40)}
    Friend WithEvents ProgressBar1 As New ProgressBar With {.Location = New Point(12, 58), .Size = New Size(400, 23)}

    ''' <summary>
    ''' The year's documents, which the new year's database starts without (details first).
    ''' </summary>
    Private ReadOnly YearDocuments As String() = {"AllInvoicesDetailsPayment", "AllInvoicesDetails", "ExpensesProduction", "AllInvoices",
        "AllVouchersDetails", "AllVouchers", "MoveGaidDetails", "MoveGaid", "TrialBal", "AllTransUser"}

    ''' <summary>
    ''' ControlBox is off so the user cannot close the window while the work runs; the window closes
    ''' itself when the Shown handler ends.
    ''' </summary>
    Public Sub New()
        Text = "Please wait"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ControlBox = False
        ClientSize = New Size(424, 96)
        Controls.Add(LblStatus)
        Controls.Add(ProgressBar1)
    End Sub

    Private Sub FrmProgressBackup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The work runs in Shown, on the UI thread, so the window is painted first; DoEvents lets
        ' that paint happen before the long blocking SQL calls start.
        Application.DoEvents()
        Try
            If TR = "_" Then
                BackupDatabase()
            ElseIf TR = "C" Then
                NewFinancialYear()
            End If
            ' The caller reads the outcome here: OK after success, or Abort after any exception,
            ' which is shown in a message box first.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            DialogResult = DialogResult.Abort
        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' The parameter Text shadows the form's Text property, so the step text goes to the label and
    ''' the title stays unchanged.
    ''' </summary>
    Private Sub ShowStep(ByVal Text As String, ByVal StepNo As Integer, ByVal Steps As Integer)
        LblStatus.Text = Text
        ' Maximum is set before Value so that Value never exceeds the range; for example, step 5
        ' of 5 fills the bar.
        ProgressBar1.Maximum = Steps
        ProgressBar1.Value = StepNo
        Application.DoEvents()
    End Sub

    Private Function Execute(ByVal Cn As SqlConnection, ByVal Tran As SqlTransaction, ByVal Sql As String, ByVal ParamArray NameValues() As Object) As Integer
        Dim Cmd As New SqlCommand(Sql, Cn, Tran)
        ' This allows 300 seconds instead of the default 30, because a backup or restore of a
        ' large database can take minutes.
        Cmd.CommandTimeout = 300
        For I As Integer = 0 To NameValues.Length - 2 Step 2
            Cmd.Parameters.AddWithValue(CStr(NameValues(I)), NameValues(I + 1))
        Next
        Execute = Cmd.ExecuteNonQuery()
        Cmd.Dispose()
    End Function

    ''' <summary>
    ''' BACKUP DATABASE to PathBackup\DBName_yyyy_MM_dd_HH_mm_ss.bak, as the restore of
    ''' FrmBackupRestor reads it back (RESTORE … FROM DISK).
    ''' </summary>
    Sub BackupDatabase()
        ShowStep("Backing up " & DBName & "...", 0, 1)
        Dim FileName As String = PathBackup
        ' A separator is added only when one is missing, so "D:\Bak" and "D:\Bak\" both produce
        ' "D:\Bak\<DBName>_….bak".
        If Not (FileName.EndsWith("\") OrElse FileName.EndsWith("/")) Then FileName &= IO.Path.DirectorySeparatorChar
        ' The timestamp down to the second gives each run its own file name, so WITH INIT, which
        ' overwrites a same-named file, does not replace earlier backups.
        FileName &= DBName & "_" & Format(Now, "yyyy_MM_dd_HH_mm_ss") & ".bak"
        Using Cn As New SqlConnection(SqlConstring)
            Cn.Open()
            ' The database name is concatenated because an identifier cannot be a parameter; the
            ' path goes as a parameter. STATS = 10 makes the server send messages every 10
            ' percent, which nothing here reads.
            Execute(Cn, Nothing, "BACKUP DATABASE " & DBName & " TO  DISK = @Path WITH  INIT,  STATS = 10", "@Path", FileName)
        End Using
        ShowStep("Backup saved: " & FileName, 1, 1)
    End Sub

    ''' <summary>
    ''' Copies this database into the new one (backup, then restore under the new name, its files
    ''' moved beside this one's), then, in the new database: carries or clears the opening balances,
    ''' adds the year's profit to the profit account (MainAccCompany 27), carries or clears the
    ''' stock and the points, removes the year's documents and sets the financial year's dates.
    ''' </summary>
    Sub NewFinancialYear()
        Const Steps As Integer = 5
        Dim NewDB As String = PathBackup
        ' This name has no folder, so SQL Server writes the file to its default backup directory
        ' and the restore below reads it from the same place. For example, DBName "Shop" with the
        ' new name "ShopNew" gives "Shop_ShopNew.bak".
        Dim FileName As String = DBName & "_" & NewDB & ".bak"
        ShowStep("Copying " & DBName & " to " & NewDB & "...", 0, Steps)
        Using Cn As New SqlConnection(SqlConstring)
            Cn.Open()
            Execute(Cn, Nothing, "BACKUP DATABASE " & DBName & " TO  DISK = @Path WITH  INIT", "@Path", FileName)
            Dim Files As New DataTable
            ' This reads, on the same connection and so from the current database, each file's
            ' logical name, physical path and type. If the query fails, Files stays empty and the
            ' RESTORE below carries no MOVE clauses.
            Try
                Using Ad As New SqlDataAdapter("Select name, physical_name, type from sys.database_files", Cn)
                    Ad.Fill(Files)
                End Using
            Catch ex As Exception
            End Try
            ' FILE = 1 picks the first backup set in the file, which is the one just written,
            ' because WITH INIT above replaced any earlier content.
            Dim Sql As String = "RESTORE DATABASE " & NewDB & " FROM  DISK = @Path WITH  FILE = 1"
            Dim Params As New List(Of Object) From {"@Path", FileName}
            ' Each file is moved to a new path, because a restore without MOVE would target the
            ' physical files of the live database. For example, "D:\Data\Shop.mdf" (type 0)
            ' becomes "D:\Data\ShopNew.mdf", and "D:\Data\Shop_log.ldf" (type 1) becomes
            ' "D:\Data\ShopNew_log.ldf".
            For I As Integer = 0 To Files.Rows.Count - 1
                Dim Physical As String = Files.Rows(I)("physical_name").ToString
                ' Folder keeps its trailing separator. A path with no separator gives index -1,
                ' plus 1 makes 0, so Folder is empty.
                Dim Folder As String = Physical.Substring(0, Physical.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
                Dim Ext As String = Physical.Substring(Math.Max(Physical.LastIndexOf("."), Folder.Length))
                Sql &= ", MOVE @L" & I & " TO @P" & I
                Params.AddRange(New Object() {"@L" & I, Files.Rows(I)("name").ToString,
                                              "@P" & I, Folder & NewDB & If(Val(Files.Rows(I)("type").ToString) = 1, "_log", "") & Ext})
            Next
            ' ToArray flattens the name/value pairs into the ParamArray that Execute expects.
            Execute(Cn, Nothing, Sql, Params.ToArray())
        End Using

        ' The builder changes only the catalog, so the server and credentials stay those of
        ' SqlConstring.
        Dim NewCon As New SqlConnectionStringBuilder(SqlConstring)
        NewCon.InitialCatalog = NewDB
        Using Cn As New SqlConnection(NewCon.ConnectionString)
            Cn.Open()
            ' All the changes to the new database run in one transaction. On any error they are
            ' rolled back and the exception is rethrown to the Shown handler; the restored copy
            ' itself stays in place.
            Dim Tran As SqlTransaction = Cn.BeginTransaction
            Try
                ShowStep("Opening balances...", 1, Steps)
                ' This is the net debit of the opening balance plus the year's movements, with
                ' nulls counted as 0. For example, StartDebit 100, BalanceDebit 50, StartCredit 0
                ' and BalanceCredit 30 give 120.
                Dim NetBalance As String = "(isnull(StartDebit,0)+isnull(BalanceDebit,0)-isnull(StartCredit,0)-isnull(BalanceCredit,0))"
                Dim ProfitAccount As String = ""
                Dim Profits As New DataTable
                ' The profit is read before the updates below, because they overwrite the balance
                ' columns that this sum uses.
                If PR Then
                    Using CmdP As New SqlCommand("Select AccountID from MainAccCompany where AccountValue=27", Cn, Tran)
                        ' ExecuteScalar gives Nothing when no row matches. This turns it into "",
                        ' which, like "0", skips the profit step.
                        ProfitAccount = If(CmdP.ExecuteScalar, "").ToString
                    End Using
                    ' Each branch's result: the net of its profit-and-loss accounts (a credit, so
                    ' negative, for a profit).
                    Using Ad As New SqlDataAdapter("Select BranchID, Sum" & NetBalance & " as Result from AccountBalance where FinancialID=@FinancialID and AccID in (Select AccID from TreeAccount where MainFinalAccount<>0) Group By BranchID", Cn)
                        ' An adapter's command must be enlisted explicitly; a command run on a
                        ' connection with a pending transaction fails without it.
                        Ad.SelectCommand.Transaction = Tran
                        Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", If(FinancialID, ""))
                        Ad.Fill(Profits)
                    End Using
                End If
                ' Each account with MainFinalAccount=0 gets its net as an opening balance on the
                ' side of its sign: a net of 120 gives StartDebit 120 and StartCredit 0, and a net
                ' of -40 gives StartDebit 0 and StartCredit 40. Both CASE expressions read the
                ' row's values from before the update, so their order within the SET does not
                ' matter.
                If QS Then
                    Execute(Cn, Tran, "Update AccountBalance set StartDebit=Case When " & NetBalance & ">0 Then " & NetBalance & " Else 0 End," &
                            "StartCredit=Case When " & NetBalance & "<0 Then -" & NetBalance & " Else 0 End where AccID in (Select AccID from TreeAccount where MainFinalAccount=0)")
                    Execute(Cn, Tran, "Update AccountBalance set StartDebit=0,StartCredit=0 where AccID not in (Select AccID from TreeAccount where MainFinalAccount=0)")
                Else
                    ' Without QS, every opening balance starts at zero.
                    Execute(Cn, Tran, "Update AccountBalance set StartDebit=0,StartCredit=0")
                End If
                ' The year's movements are cleared only after the opening balances have absorbed
                ' them; the other way round, the openings would lose the year's activity.
                Execute(Cn, Tran, "Update AccountBalance set BalanceDebit=0,BalanceCredit=0")
                ' Profits is empty when PR is off, and an empty or "0" account skips this step.
                If ProfitAccount <> "" AndAlso ProfitAccount <> "0" Then
                    ' This adds the branch's result to the profit account's existing opening
                    ' balance. For example, an opening credit of 500 (-500) plus a result of -200
                    ' gives -700, which is written as StartCredit 700.
                    Dim Net As String = "(isnull(StartDebit,0)-isnull(StartCredit,0)+@Result)"
                    For Each R As DataRow In Profits.Rows
                        Execute(Cn, Tran, "Update AccountBalance set StartDebit=Case When " & Net & ">0 Then " & Net & " Else 0 End," &
                                "StartCredit=Case When " & Net & "<0 Then -" & Net & " Else 0 End where AccID=@AccID and BranchID=@BranchID and FinancialID=@FinancialID",
                                "@Result", Val(R("Result").ToString), "@AccID", ProfitAccount, "@BranchID", R("BranchID"), "@FinancialID", If(FinancialID, ""))
                    Next
                End If

                ShowStep("Stock quantities and points...", 2, Steps)
                ' With BS, the opening quantity becomes the available quantity; without it, both
                ' are zeroed.
                If BS Then
                    Execute(Cn, Tran, "Update Quantity set QuantityIn=QuantityAv")
                Else
                    Execute(Cn, Tran, "Update Quantity set QuantityIn=0,QuantityAv=0")
                End If
                ' With PO, the current points become the opening balance and the movements restart
                ' at 0; without it, all three are zeroed.
                If PO Then
                    Execute(Cn, Tran, "Update CustomersPoints set PoOpenBalance=PoCurrentBalance,PoMoveBalance=0")
                Else
                    Execute(Cn, Tran, "Update CustomersPoints set PoOpenBalance=0,PoMoveBalance=0,PoCurrentBalance=0")
                End If

                ShowStep("Removing the year's documents...", 3, Steps)
                ' Each delete has no WHERE clause, so every row of each listed table is cleared,
                ' in the array's order.
                For Each Table As String In YearDocuments
                    Execute(Cn, Tran, "Delete from " & Table)
                Next

                ShowStep("Financial year...", 4, Steps)
                ' Only the current FinancialID's row gets the new dates DFN and DTN; all other
                ' FinancialYear rows are left unchanged.
                Execute(Cn, Tran, "Update FinancialYear set BeginingFYGr=@From,EndingFYGr=@To where FinancialID=@FinancialID",
                        "@From", DFN, "@To", DTN, "@FinancialID", If(FinancialID, ""))
                Tran.Commit()
            Catch ex As Exception
                Tran.Rollback()
                Throw
            End Try
        End Using
        ' Step 5 of 5 shows the bar full as a last message before the Shown handler closes the
        ' window.
        ShowStep("The financial year " & NewDB & " is ready.", Steps, Steps)
    End Sub
End Class
