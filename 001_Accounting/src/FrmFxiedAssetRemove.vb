' Records the disposal of one fixed asset for the current branch. On Shown the form loads the
' asset row whose id is in TxtID, then derives accumulated depreciation, book value and gain from
' the price, the opening balance and the depreciation up to the removal date. Save writes the
' removal fields and reshapes the asset's detail schedule in one transaction, then hands posting
' to Clsmain. Delete clears those fields and removes or trims the linked movement entry. Load must
' run before Shown: it fills N and CalnderID, which the depreciation query and the save path read
' later.
Imports System.Resources
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class FrmFxiedAssetRemove
    Dim Clsmain As New Classes.ClsClasses
    Dim adjuR As String = ""
    Dim N As String = ""
    Dim g As New Classes.UserControl2
    Dim ClsPer As New Classes.ClsPermissions
    ''' <summary>
    ''' Closing with the window's close box still makes the same g call that CloseForm makes before
    ''' Me.Close.
    ''' </summary>
    Private Sub FrmFxiedAssetRemove_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        g.GetValType("NS")
    End Sub
    Private Sub FrmFxiedAssetRemove_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LblBrCode.Text = BranchCodeNo
        ' Only "en-Us" changes the layout. "ar-Sa" and any other value keep the designer layout as
        ' it is.
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            flipflop()

        End If
        ' CalnderID chooses which Clsmain date conversion fills DateRemoveHi when UPDATERECORD
        ' saves.
        CalnderID = Val(Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo"))
        ArchiveFiles()
        N = Clsmain.GetEnter2("FinancialYear", "BeginingFYGr")
    End Sub
    ''' <summary>
    ''' Mirrors each control horizontally inside its GroupBox using newLeft = groupWidth - (left +
    ''' width). In a 400-wide box, a control at left 10 with width 100 moves to left 290. Only
    ''' direct children of GroupBoxes that sit directly on the form move; nested containers keep
    ''' their own layout.
    ''' </summary>
    Sub flipflop()
        ' Reverse GroupBox
        For Each ctrl As Control In Me.Controls
            If TypeOf (ctrl) Is GroupBox Then
                For Each ctrl2 As Control In ctrl.Controls
                    ctrl2.Location = New Point(Val(ctrl.Width - (ctrl2.Left + ctrl2.Width)), ctrl2.Top)
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' When FYear is set, Save and Delete are disabled. Because ProcessCmdKey checks Enabled, F5
    ''' and F8 are blocked too.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnSave.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Clears text boxes and combo boxes only on the form and one level down. Controls nested
    ''' deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then ctrl.Text = ""
            For Each ctrl2 As Control In ctrl.Controls
                If TypeOf ctrl2 Is TextBox Or TypeOf ctrl2 Is ComboBox Then
                    ctrl2.Text = ""
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Recurses into children before testing the control itself, so every TextBox, ComboBox and
    ''' Panel at any depth under root is disabled.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = False
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = False
            If TypeOf ctrl Is Panel Then CType(ctrl, Panel).Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox. It re-enables the same three control types at any depth.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = True
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = True
            If TypeOf ctrl Is Panel Then CType(ctrl, Panel).Enabled = True
        Next
    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            Call UPDATERECORD()
        End If
    End Sub
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Checks run in order and the first failure wins: that field gets focus and False is returned.
    ''' Only an empty asset number shows a message. Price and removal amount pass through Val, so
    ''' non-numeric text such as "abc" counts as 0 and fails the "&gt; 0" checks.
    ''' </summary>
    Function Validations() As Boolean
        Dim Valid As Boolean = True
        If TxtAssetNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAssetNo.Focus()
            Valid = False
        ElseIf TxtAccountNo.Text = "" Then
            TxtAccountNo.Focus()
            Valid = False
        ElseIf TxtAccountProfitNo.Text = "" Then
            TxtAccountProfitNo.Focus()
            Valid = False
        ElseIf Val(TxtPrice.Text) <= 0 Then
            TxtPrice.Focus()
            Valid = False
        ElseIf Val(TxtAmountRemove.Text) <= 0 Then
            TxtAmountRemove.Focus()
            Valid = False
        Else

        End If
        Return Valid
    End Function
    ''' <summary>
    ''' Every database step runs inside one transaction on a single connection, and the commit comes
    ''' after the last detail update. The posting calls after the commit are outside that
    ''' transaction.
    ''' </summary>
    Sub UPDATERECORD()
        Dim SqlConnectionclass As New SqlClient.SqlConnection
        SqlConnectionclass.ConnectionString = SqlConstring
        SqlConnectionclass.Open()
        Dim Comm As New SqlClient.SqlCommand
        Comm.Connection = SqlConnectionclass
        Comm.CommandType = CommandType.Text
        Dim count As Integer
        Dim Tran As SqlClient.SqlTransaction = SqlConnectionclass.BeginTransaction()
        Comm.Transaction = Tran
        Try
            ' Marks the asset as removed: AssetStats becomes 1, and the cash and profit accounts,
            ' amount, dates and notes are stored. The row is matched on both AssetID and BranchID.
            Comm.CommandText = "Update FxiedAssets set  AccCashID=@AccCashID,AccProfitID=@AccProfitID,AmountRemove=@AmountRemove,AssetStats=@AssetStats,DateRemove=@DateRemove,NotesRemove=@NotesRemove,DateRemoveHi=@DateRemoveHi where AssetID=@AssetID and BranchID=@BranchID"
            Comm.Parameters.Add("@AssetID", SqlDbType.Int).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@AmountRemove", SqlDbType.Float).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@DateRemove", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@NotesRemove", SqlDbType.NText).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@AccCashID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@AccProfitID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@AssetStats", SqlDbType.Int).Direction = ParameterDirection.Input
            Comm.Parameters.Add("@DateRemoveHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            ' Values are set by position, so they must follow the Add order above. Index 0 is
            ' @AssetID and index 8 is @DateRemoveHi.
            Comm.Parameters(0).Value = TxtID.Text
            Comm.Parameters(1).Value = BranchID
            Comm.Parameters(2).Value = Val(TxtAmountRemove.Text)
            Comm.Parameters(3).Value = DTRemove.Text
            Comm.Parameters(4).Value = TxtNotes.Text
            Comm.Parameters(5).Value = TxtAccountNo.Text
            Comm.Parameters(6).Value = TxtAccountProfitNo.Text
            Comm.Parameters(7).Value = 1
            ' A CalnderID of 0 converts the picker text with ConvertDateCalendarH; any other value
            ' uses ConvertDateCalendarG. The result goes only to DateRemoveHi, while DateRemove
            ' keeps the picker text.
            If CalnderID = 0 Then
                Comm.Parameters(8).Value = Clsmain.ConvertDateCalendarH(DTRemove.Text)
            Else
                Comm.Parameters(8).Value = Clsmain.ConvertDateCalendarG(DTRemove.Text)
            End If

            count = Comm.ExecuteNonQuery
            Comm.Parameters.Clear()
            ' First resets every detail row of the asset (SubAmountValue=1, SubAmount=0). This
            ' clears marks left by an earlier save, so the next two updates start from a clean
            ' schedule.
            Comm.CommandText = "Update FxiedAssetsDetails set SubAmountValue=1 ,SubAmount=0 where AssetID=@AssetID "
            Comm.Parameters.Add("@AssetID", SqlDbType.Int).Value = TxtID.Text
            count = Comm.ExecuteNonQuery
            Comm.Parameters.Clear()
            ' Rows whose period ends after the removal date get SubAmountValue=0. The dates are
            ' passed and compared as NVarChar text, not as date values.
            Comm.CommandText = "Update FxiedAssetsDetails set SubAmountValue=0  where AssetID=@AssetID  and ToDate>@DateRemove"
            Comm.Parameters.Add("@AssetID", SqlDbType.Int).Value = TxtID.Text
            Comm.Parameters.Add("@DateRemove", SqlDbType.NVarChar, 50).Value = DTRemove.Text
            count = Comm.ExecuteNonQuery
            Comm.Parameters.Clear()
            ' Only the row whose FromDate..ToDate span contains the removal date takes the removal
            ' amount. If no span contains it, no row gets SubAmount.
            Comm.CommandText = "Update FxiedAssetsDetails set SubAmount=@SubAmount where AssetID=@AssetID  and FromDate<=@DateRemove and ToDate>=@DateRemove"
            Comm.Parameters.Add("@SubAmount", SqlDbType.Float).Value = Val(TxtAmountRemove.Text)
            Comm.Parameters.Add("@AssetID", SqlDbType.Int).Value = TxtID.Text
            Comm.Parameters.Add("@DateRemove", SqlDbType.NVarChar, 50).Value = DTRemove.Text
            count = Comm.ExecuteNonQuery
            Tran.Commit()

            ' Runs after the commit. If this or any later call throws, the catch below cannot undo
            ' the committed updates.
            Clsmain.SaveAllTransfer("استبعاد أصل ثابت", 87, 1, TxtAssetNo.Text, BranchID)
            ' When GetPostDoc("22") is true, posting always runs. Otherwise it runs only if a
            ' movement entry already exists for this asset number, branch and financial year.
            If Clsmain.GetPostDoc("22") = True Then
                Clsmain.ValdationPostDoc(22, TxtAssetNo.Text, Clsmain.GetDisNo(TxtAmountRemove.Text))
            Else
                If Not Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtAssetNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 22).ToString = "" Then
                    Clsmain.ValdationPostDoc(22, TxtAssetNo.Text, Clsmain.GetDisNo(TxtAmountRemove.Text))
                End If
            End If
            ' Refreshes the title and the journal button for the new posting state, then closes
            ' the form. The form therefore closes only on success.
            Call PostGaid(UserLoginID)
            Call CloseForm()
        Catch ex As Exception
            ' After Commit, or if the connection is gone, SqlTransaction.Connection is Nothing.
            ' The guard keeps Rollback from throwing a second time over a failure in the
            ' post-commit calls.
            If Tran.Connection IsNot Nothing Then Tran.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Comm.Dispose()
        SqlConnectionclass.Close()
    End Sub
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        CloseForm()
    End Sub

    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        Call DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' The report form is created before this form closes and is shown in the same MDI parent.
    ''' Close does not stop fm from opening, because it is a separate object.
    ''' </summary>
    Public Sub BTNFINDRECORD()
        Dim fm As New FrmReportOfFexidAssets
        fm.MdiParent = MdiParent
        Close()
        fm.Show()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Shortcuts respect each button's Enabled state, so the archive and posted locks also block
    ''' F5, F8 and Escape. A key acted on here goes no further; others keep their normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.F8) Then
            If BtnDelete.Enabled = True Then
                Call DELETEDRECORD()
                Return True

            Else

            End If
        End If
        If (keyData = Keys.F5) Then
            If BtnSave.Enabled = True Then
                Call BTNSAVEANDUPDATERECORD()
                Return True

            Else

            End If
        End If

        If (keyData = Keys.Escape) Then
            If BtnExit.Enabled = True Then
                Call CloseForm()
                Return True

            Else

            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Every exit path (button, Escape, after a successful save) goes through here, so the g call
    ''' comes before the form closes.
    ''' </summary>
    Public Sub CloseForm()
        g.GetValType("NS")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Unlike save, there is no transaction. Each update and the movement cleanup commit on their
    ''' own, so a failure part way leaves the earlier steps in place.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtAssetNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim ConfirmRecord As String
        ConfirmRecord = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If ConfirmRecord = vbYes Then
            Dim SqlConnectionclass As New SqlClient.SqlConnection
            SqlConnectionclass.ConnectionString = SqlConstring
            SqlConnectionclass.Open()
            Dim Comm As New SqlClient.SqlCommand
            Comm.Connection = SqlConnectionclass
            Comm.CommandType = CommandType.Text
            Dim count As Integer
            Dim MoveStore As String
            Try
                ' Resets the removal fields: AssetStats 0, amount and account ids 0, and empty
                ' text for dates and notes. ShowAsstes then reads AssetStats 0 and disables
                ' Delete.
                Comm.CommandText = "Update FxiedAssets set  AccCashID=@AccCashID,AccProfitID=@AccProfitID,AmountRemove=@AmountRemove,AssetStats=@AssetStats,DateRemove=@DateRemove,NotesRemove=@NotesRemove,DateRemoveHi=@DateRemoveHi where AssetID=@AssetID and BranchID=@BranchID"
                Comm.Parameters.Add("@AssetID", SqlDbType.Int).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@AmountRemove", SqlDbType.Float).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@DateRemove", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@NotesRemove", SqlDbType.NText).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@AccCashID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@AccProfitID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@AssetStats", SqlDbType.Int).Direction = ParameterDirection.Input
                Comm.Parameters.Add("@DateRemoveHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                Comm.Parameters(0).Value = TxtID.Text
                Comm.Parameters(1).Value = BranchID
                Comm.Parameters(2).Value = 0
                Comm.Parameters(3).Value = ""
                Comm.Parameters(4).Value = ""
                Comm.Parameters(5).Value = 0
                Comm.Parameters(6).Value = 0
                Comm.Parameters(7).Value = 0
                Comm.Parameters(8).Value = ""
                count = Comm.ExecuteNonQuery
                Comm.Parameters.Clear()
                ' Resets the detail schedule the same way save's first detail update does, without
                ' the date-based marking.
                Comm.CommandText = "Update FxiedAssetsDetails set SubAmountValue=1 ,SubAmount=0 where AssetID=@AssetID "
                Comm.Parameters.Add("@AssetID", SqlDbType.Int).Value = TxtID.Text
                count = Comm.ExecuteNonQuery


                ' MoveStore is the movement id for this asset document, or an empty string when
                ' none exists. The cleanup below is skipped in that case.
                MoveStore = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtAssetNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 22).ToString
                If Not MoveStore = "" Then
                    ' When GetCountGaid reports "0", the whole movement is deleted. Otherwise only
                    ' this document's lines are removed from it, so the shared movement keeps its
                    ' other lines.
                    If Clsmain.GetCountGaid(MoveStore, BranchID, FinancialID, TxtAssetNo.Text, 22) = "0" Then
                        Comm.CommandType = CommandType.StoredProcedure
                        Comm.Parameters.Clear()
                        Comm.CommandText = "Delete_MoveGaid"
                        Comm.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                        Comm.Parameters(0).Value = CInt(MoveStore)
                        count = Comm.ExecuteNonQuery
                    Else
                        Comm.CommandType = CommandType.StoredProcedure
                        Comm.Parameters.Clear()
                        Comm.CommandText = "Delete_MoveGaidDetail"
                        Comm.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                        Comm.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                        Comm.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                        Comm.Parameters(0).Value = CInt(MoveStore)
                        Comm.Parameters(1).Value = TxtAssetNo.Text
                        Comm.Parameters(2).Value = 22
                        count = Comm.ExecuteNonQuery
                    End If
                End If
                ' Runs whether or not MoveStore was found, and receives the empty string when no
                ' movement exists.
                Clsmain.UPDATERECORDGAIDDEBITORCREDIT(MoveStore)
                Clsmain.SaveAllTransferDoc("حذف استبعاد أصل ثابت", 86, 1, TxtAssetNo.Text, BranchID, Clsmain.GetDisNo(TxtAmountRemove.Text), 0, 2, 0, DTRemove.Text, "")
                ' count holds the result of the last ExecuteNonQuery that ran, either a detail
                ' update or a stored procedure. The form reloads only when that statement reported
                ' affected rows.
                If count > 0 Then ShowAsstes(TxtID.Text)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End Try
            Comm.Dispose()
            SqlConnectionclass.Close()
        Else
            Exit Sub

        End If
    End Sub
    ''' <summary>
    ''' DocmentPost returning a nonzero value means the document is posted. That value goes into the
    ''' title and into BtnBrowseGaid.Text, which BtnBrowseGaid_Click later passes to
    ''' FrmMovementsEntry. Any exception is swallowed and leaves the title unchanged.
    ''' </summary>
    Sub PostGaid(ByVal UserIDR As String)
        Try
            If TxtAssetNo.Text <> "" Then
                Dim postvalue As String = Clsmain.DocmentPost(BranchID, FinancialID, TxtAssetNo.Text, 22)
                If Not postvalue = 0 Then
                    Me.Text = Clsmain.GetMsg("AssetsFxiedRemove") & " | " & Clsmain.GetMsg("PostVochers") & " : " & postvalue & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = True
                Else
                    Me.Text = Clsmain.GetMsg("AssetsFxiedRemove") & " | " & Clsmain.GetMsg("NotPostVochers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False
                End If
                BtnBrowseGaid.Text = postvalue
                g.GetValType("")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Users with permission 342 keep editing rights even on a posted document. Everyone else loses
    ''' Save, Delete and the removal inputs once DocmentPost is nonzero. Shown reads
    ''' PermissionString before calling ShowAsstes, so this check has a value to test.
    ''' </summary>
    Sub PostDone()

        If ClsPer.HasPermission(PermissionString, 342) = True Then
            Exit Sub
        End If
        If Clsmain.DocmentPost(BranchID, FinancialID, TxtAssetNo.Text, 22) <> 0 Then
            BtnSave.Enabled = False
            BtnDelete.Enabled = False
            TxtAmountRemove.Enabled = False
            DTRemove.Enabled = False
            TxtAccountNo.Enabled = False
            TxtAccountProfitNo.Enabled = False
            TxtNotes.Enabled = False
            g.GetValType("NS")
        End If
    End Sub
    ''' <summary>
    ''' Fills the form from one FxiedAssets row, then adds the extra pieces from their own queries.
    ''' It ends by refreshing the posting state and locks. Any exception just closes the connection,
    ''' which leaves the fields as they were.
    ''' </summary>
    Function ShowAsstes(ByVal ValueID As String)
        Dim ConnectionClass As New SqlConnection
        Try
            ConnectionClass.ConnectionString = SqlConstring
            Dim CommandClass As New SqlCommand
            CommandClass.Connection = ConnectionClass
            ConnectionClass.Open()
            CommandClass.CommandText = "Select * from FxiedAssets where AssetID =@AssetID"
            CommandClass.Parameters.Add("@AssetID", SqlDbType.Int).Value = ValueID
            Dim DR As SqlDataReader
            DR = CommandClass.ExecuteReader

            If DR.Read Then
                TxtAssetNo.Text = DR.Item("AssetCode").ToString
                TxtAccountNo.Text = DR.Item("AccCashID").ToString
                TxtAccountProfitNo.Text = DR.Item("AccProfitID").ToString
                Try
                    TxtAccountNo.Text = DR.Item("AccCashID").ToString
                Catch ex As Exception

                End Try
                Try
                    TxtAccountProfitNo.Text = DR.Item("AccProfitID").ToString
                Catch ex As Exception

                End Try
                ' TxtAmountRemove is set from PerDep here and overwritten two lines below from
                ' AmountRemove, so the stored removal amount is what shows.
                TxtAmountRemove.Text = Math.Round(Val(DR.Item("PerDep").ToString), 2)
                TxtPrice.Text = Math.Round(Val(DR.Item("PurchasePrice").ToString), 2)
                TxtAmountRemove.Text = Math.Round(Val(DR.Item("AmountRemove").ToString), 2)

                TxtNotes.Text = DR.Item("NotesRemove").ToString
                DtStart.Text = DR.Item("DatestrartDep").ToString
                DTRemove.Text = DR.Item("DateRemove").ToString
                ' A saved removal stores AssetStats 1. Delete is offered only for assets that
                ' already have a removal recorded.
                If Val(DR.Item("AssetStats").ToString) = 0 Then
                    BtnDelete.Enabled = False
                Else
                    BtnDelete.Enabled = True
                End If

                ' Book price is the purchase price plus all additions for the asset and branch.
                ' For example, 8000 plus additions totalling 2000 gives 10000. With no additions,
                ' the sum is NULL, GetScalarText returns "", and Val adds 0.
                TxtPrice.Text = Math.Round(Val(TxtPrice.Text) + Val(GetScalarText("select Sum(PriceAdded) as D from FxiedAssetsAdded where AssetID=@AssetID and BranchID=@BranchID",
                    New SqlParameter("@AssetID", SqlDbType.Int) With {.Value = ValueID},
                    New SqlParameter("@BranchID", SqlDbType.Int) With {.Value = BranchID})), 2)
                ' The opening accumulated depreciation is credit minus debit on the asset's
                ' AccDeID account, for this branch and financial year.
                TxtAmountOpen.Text = Val(GetScalarText("select Sum(StartCredit-StartDebit) as D from AccountBalance where AccID=(Select AccDeID from FxiedAssets where AssetCode=@AssetCode and BranchID=@BranchID) and BranchID=@BranchID and FinancialID=@FinancialID",
                    New SqlParameter("@AssetCode", SqlDbType.NVarChar, 50) With {.Value = TxtAssetNo.Text},
                    New SqlParameter("@BranchID", SqlDbType.Int) With {.Value = BranchID},
                    New SqlParameter("@FinancialID", SqlDbType.Int) With {.Value = FinancialID}))
                ' Setting this text fires the recalculation in TxtAmountPeriod_TextChanged, so it must follow the price
                ' and opening lines above. If the text does not change, no recalculation happens.
                TxtAmountPeriod.Text = Val(GetPeriodDepreciation())
            Else

                ' When no asset row matches, only the journal button is hidden. The fields keep
                ' whatever they held.
                BtnBrowseGaid.Visible = False
            End If
            Call PostGaid(UserLoginID)
            PostDone()

            DR.Close()
            ConnectionClass.Close()
            Exit Function
        Catch ex As Exception
            ConnectionClass.Close()
        End Try
    End Function
    ''' <summary>
    ''' Allows digits, Enter (13), NUL (0) and Backspace (8). Anything else is rejected.
    ''' </summary>
    Private Sub TxtCustomerNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAssetNo.KeyPress, TxtPrice.KeyPress
        If Not Asc(e.KeyChar) = 13 AndAlso Not Asc(e.KeyChar) = 0 AndAlso Not Asc(e.KeyChar) = 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only Backspace gets through, so the account number can be cleared but not typed into.
    ''' </summary>
    Private Sub TxtAccountNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAccountNo.KeyPress
        If Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' PermissionString must be read before ShowAsstes, because ShowAsstes calls PostDone, which
    ''' tests it.
    ''' </summary>
    Private Sub FrmFxiedAssetRemove_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ShowAsstes(TxtID.Text)
    End Sub
    ''' <summary>
    ''' TxtAssetNo and TxtPrice are also handled by TxtCustomerNo_KeyPress. Neither handler sets Handled back to False,
    ''' so a key rejected by either stays rejected. Enter is rejected here, but KeyUp still fires,
    ''' so TxtAmountPeriod_KeyUp still moves focus.
    ''' </summary>
    Private Sub TxtPayment_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAssetNo.KeyPress, TxtPrice.KeyPress, TxtAmountRemove.KeyPress
        If (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            Exit Sub
        ElseIf (Asc(e.KeyChar) = Asc(".") Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in the removal amount moves focus to the cash account box. On Error Resume Next
    ''' ignores a failed Focus.
    ''' </summary>
    Private Sub TxtAmountPeriod_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtAmountRemove.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAccountNo.Focus()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Derives three values. Current = opening + period. Book value = price - opening - period.
    ''' Gain = removal amount - book value. With price 10000, opening 4000, period 1000 and removal
    ''' 6000, the result is current 5000, book 5000 and gain 1000; a removal of 4500 gives -500. The
    ''' handler also fires on every edit to the removal amount.
    ''' </summary>
    Private Sub TxtAmountPeriod_TextChanged(sender As Object, e As EventArgs) Handles TxtAmountRemove.TextChanged, TxtAmountPeriod.TextChanged
        TxtAmountCurrent.Text = Math.Round(Val(TxtAmountOpen.Text) + Val(TxtAmountPeriod.Text), 2)
        TxtBookingAmount.Text = Math.Round(Val(TxtPrice.Text) - Val(TxtAmountOpen.Text) - Val(TxtAmountPeriod.Text), 2)
        TxtProfit.Text = Math.Round(Val(TxtAmountRemove.Text) - Val(TxtBookingAmount.Text), 2)
    End Sub
    Private Sub DTRemove_Leave(sender As Object, e As EventArgs) Handles DTRemove.Leave
        ' Leaving the date picker refreshes period depreciation, and through TxtAmountPeriod_TextChanged the book value
        ' and gain.
        TxtAmountPeriod.Text = Val(GetPeriodDepreciation())
    End Sub
    ''' <summary>
    ''' Sums depreciation rows whose ToDate falls between N and the picker text, both compared as
    ''' NVarChar. No matching rows gives "", which the callers turn into 0 through Val.
    ''' </summary>
    Private Function GetPeriodDepreciation() As String
        Return GetScalarText("select Sum(AccAmount) as D from View_FexidAssetsDepration where AssetCode=@AssetCode and ToDate BETWEEN @FromDate AND @ToDate and BranchID=@BranchID",
            New SqlParameter("@AssetCode", SqlDbType.NVarChar, 50) With {.Value = TxtAssetNo.Text},
            New SqlParameter("@FromDate", SqlDbType.NVarChar, 50) With {.Value = N},
            New SqlParameter("@ToDate", SqlDbType.NVarChar, 50) With {.Value = DTRemove.Text},
            New SqlParameter("@BranchID", SqlDbType.Int) With {.Value = BranchID})
    End Function
    ''' <summary>
    ''' Returns "" for no row, a NULL result or any exception, so callers never have to deal with a
    ''' failure. The invariant culture keeps "." as the decimal point, which matches how Val reads
    ''' numbers regardless of the user's locale. Each call builds new SqlParameter objects, because
    ''' a parameter cannot belong to two commands.
    ''' </summary>
    Private Function GetScalarText(ByVal SqlText As String, ByVal ParamArray Params() As SqlParameter) As String
        Try
            Using Conn As New SqlConnection(SqlConstring)
                Using Cmd As New SqlCommand(SqlText, Conn)
                    Cmd.Parameters.AddRange(Params)
                    Conn.Open()
                    Dim Result As Object = Cmd.ExecuteScalar()
                    If Result Is Nothing OrElse IsDBNull(Result) Then Return ""
                    Return Convert.ToString(Result, Globalization.CultureInfo.InvariantCulture)
                End Using
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Private Sub TxtAmountCurrent_TextChanged(sender As Object, e As EventArgs) Handles TxtAmountCurrent.TextChanged

    End Sub
    Private Sub TxtAmountOpen_TextChanged(sender As Object, e As EventArgs) Handles TxtAmountOpen.TextChanged

    End Sub

    Private Sub DTRemove_Load(sender As Object, e As EventArgs) Handles DTRemove.Load

    End Sub
    ''' <summary>
    ''' Opens the journal entry whose number PostGaid stored in the button text, in the same MDI
    ''' parent, while this form stays open.
    ''' </summary>
    Private Sub BtnBrowseGaid_Click(sender As System.Object, e As System.EventArgs) Handles BtnBrowseGaid.Click
        Dim Fmr As New FrmMovementsEntry
        Fmr.GetTypeAddj(0, BtnBrowseGaid.Text)
        Fmr.MdiParent = MdiParent
        Fmr.Show()
    End Sub

    ''' <summary>
    ''' Enter in the notes box moves focus to Save, so keyboard entry can end with F5 or a click. On
    ''' Error Resume Next ignores a failed Focus.
    ''' </summary>
    Private Sub TxtNotes_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtNotes.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
            Case Else
        End Select
    End Sub

    Private Sub TxtNotes_TextChanged(sender As Object, e As EventArgs) Handles TxtNotes.TextChanged

    End Sub

End Class
