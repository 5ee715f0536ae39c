' Handles navigation, mode switching, saving and deleting of vouchers stored with FrmValueVoucher
' = 3. LisNo holds the voucher codes for the branch, and its selected value is the voucher ID that
' GetInvoiceShow loads. BTNENABLEDTRUE and BtnEnableFalse switch between browse and edit states,
' and ProcessCmdKey and PostDone both read those button states. SaveRecord writes the header
' through Insert_AllVouchers and then one Insert_VouchersDetails row per grid line, all in one
' transaction. When X is True, the stored voucher is first removed with Delete_Vouchaers and then
' re-inserted under the same ID.
Imports Classes

Partial Public Class FrmPromissoryVouchers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Total rows come from the grid, paid rows come from a database count of details whose
    ''' PromissoryStats is 'True', and unpaid is the difference. For example, 12 rows with 5 paid
    ''' shows 7 unpaid. DELETERECORDmESSGE reads LblPayCountNo after calling this.
    ''' </summary>
    Public Sub CountInstallPayment()
        LblCountNo.Text = Val(DGVINVOICE.Rows.Count)
        LblPayCountNo.Text = Val(Clsmain.MaxAccount("Select Count(*) from" & vbTab & "AllVouchersDetails where VoucherID=" & Val(TxtID.Text) & " and PromissoryStats='True'"))
        LblNotPayCountNo.Text = Val(LblCountNo.Text) - Val(LblPayCountNo.Text)
    End Sub

    ''' <summary>
    ''' Uses LisNo's selected value as the voucher ID, loads it, then refreshes the position label
    ''' and navigation buttons. Any exception is swallowed, so a failed load shows no message.
    ''' </summary>
    Public Sub GetInvoiceShow()
        Try
            TxtID.Text = LisNo.SelectedValue
            LoadDispayInvoices()
            Call RecordCount()
            ArchiveFiles()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTNFIRSTRECORD()
        LisNo.SelectedIndex = 0
        Call GetInvoiceShow()
    End Sub

    Private Sub BTNPREVIETRECORD()
        ' At index 0 this would give -1 and clear the selection, but RecordCount disables Previous
        ' there.
        LisNo.SelectedIndex = LisNo.SelectedIndex - 1
        Call GetInvoiceShow()
    End Sub

    Private Sub BTNNEXTRECORD()
        ' RecordCount disables Next on the last item, because an index past the end would throw.
        LisNo.SelectedIndex = LisNo.SelectedIndex + 1
        Call GetInvoiceShow()
    End Sub

    Private Sub BTNLASTRECORD()
        ' With an empty list this sets -1, and RecordCount then clears the fields because the
        ' count is 0.
        LisNo.SelectedIndex = LisNo.Items.Count - 1
        Call GetInvoiceShow()
    End Sub

    Private Sub BtnPrevious_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrevious.Click
        Call BTNPREVIETRECORD()
    End Sub

    Private Sub BtnNext_Click(sender As System.Object, e As System.EventArgs) Handles BtnNext.Click
        Call BTNNEXTRECORD()
    End Sub

    Private Sub BtnLast_Click(sender As System.Object, e As System.EventArgs) Handles BtnLast.Click
        Call BTNLASTRECORD()
    End Sub

    ''' <summary>
    ''' Shows a 1-based position and enables the First/Previous or Next/Last pairs by where the
    ''' selection sits. For example, index 2 of 5 items shows 3 and 5, with both pairs enabled. At
    ''' index 4 only First and Previous stay on.
    ''' </summary>
    Private Sub RecordCount()
        Try
            ' Get the current position
            Dim Bac As Boolean = False
            Dim Fof As Boolean = False
            Dim I As Integer
            Dim B As Integer
            I = Me.LisNo.Items.Count
            ' With no selection, SelectedIndex is -1, so the label shows position 0.
            B = Me.LisNo.SelectedIndex + 1
            Me.RECORDSLABEL.Text = Clsmain.GetMsg("FromN") & B.ToString & Clsmain.GetMsg("ToN") & I.ToString
            If Me.LisNo.SelectedIndex > 0 Then
                Bac = True
            End If
            If Me.LisNo.SelectedIndex < LisNo.Items.Count - 1 Then
                Fof = True
            End If
            Me.BtnFirst.Enabled = Bac
            Me.BtnPrevious.Enabled = Bac
            Me.BtnNext.Enabled = Fof
            Me.BtnLast.Enabled = Fof
            If I = 0 Then
                Call CLEARDATA()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnFirst_Click(sender As System.Object, e As System.EventArgs) Handles BtnFirst.Click
        Call BTNFIRSTRECORD()
    End Sub

    ''' <summary>
    ''' Turns off all four navigation buttons at once. BtnEnableFalse uses this so the record cannot
    ''' change while it is being edited.
    ''' </summary>
    Private Sub BTNCONTRALFALSE()
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnPrevious.Enabled = False
        BtnFirst.Enabled = False
    End Sub

    ''' <summary>
    ''' Turns on all four regardless of position. RecordCount narrows them again on the next
    ''' GetInvoiceShow.
    ''' </summary>
    Private Sub BTNCONTRALTRUE()
        BtnNext.Enabled = True
        BtnLast.Enabled = True
        BtnPrevious.Enabled = True
        BtnFirst.Enabled = True
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Each shortcut acts only when its button is enabled, so mode and permission state set on
        ' the buttons also govern the keys. Keys then go on to the base processing.
        If keyData = Keys.F8 AndAlso Me.BtnDelete.Enabled = True Then
            Call DELETERECORDmESSGE()
        End If
        If keyData = Keys.F2 AndAlso Me.BtnNew.Enabled = True Then
            Call NEWRECORD()
        End If
        If keyData = Keys.F6 AndAlso Me.BtnUndo.Enabled = True Then
            Call BTNUNDORECORD()
        End If
        If keyData = Keys.F7 AndAlso Me.BtnFind.Enabled = True Then
            Call BTNFINDRECORD()
        End If
        If keyData = Keys.F3 AndAlso Me.BtnEdit.Enabled = True Then
            Call BTNEDITRECORD()
        End If
        If keyData = Keys.F4 AndAlso Me.BtnPrint.Enabled = True Then
            Call BTNPRINTED()
        End If
        If keyData = Keys.F5 AndAlso Me.BtnSave.Enabled = True Then
            Call BTNSAVEANDUPDATERECORD()
        End If
        ' BtnEnableFalse disables BtnExit, so Escape cannot close the form while it is in edit
        ' mode.
        If keyData = Keys.Escape AndAlso Me.BtnExit.Enabled = True Then
            Me.Close()
        End If
        If keyData = Keys.F11 AndAlso Me.BtnArchive.Enabled = True Then
            Call BTNARCHIVERECORED()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Puts the form in browse mode: Save and Undo off, the other commands on, fields disabled and
    ''' the editable grid columns locked.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnFind.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        BtnArchive.Enabled = True
        Call EnableFalseTextBox(Me)
        Call BTNCONTRALTRUE()
        g.GetValType("NS")
        ' Runs after the buttons are enabled, so any button state it sets is the one left in
        ' place.
        Call SetThisFormPermissions()
        TxtTime.Enabled = False
        TxtEntryNo.ReadOnly = True
        DGVINVOICE.Columns.Item("VoucherAmount").ReadOnly = True
        DGVINVOICE.Columns.Item("CheckDate").ReadOnly = True
        DGVINVOICE.Columns.Item("VoucherDescriptions").ReadOnly = True
    End Sub

    ''' <summary>
    ''' Puts the form in edit mode, the reverse of BTNENABLEDTRUE. Only Save and Undo stay usable,
    ''' and the navigation buttons are off.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnFind.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        BtnArchive.Enabled = False
        Call EnableTrueTextBox(Me)
        Call BTNCONTRALFALSE()
        g.GetValType("")
        ' The entry number stays typed-in only when permission 705 is granted. SaveRecord
        ' regenerates the number only while this box is read-only.
        If ClsPer.HasPermission(PermissionString, 705) = "False" Then
            TxtEntryNo.ReadOnly = True
        End If
        ' The invoice date picker follows the result of permission 706 directly.
        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 706)
        TxtTime.Enabled = False
        DGVINVOICE.Columns.Item("VoucherAmount").ReadOnly = False
        DGVINVOICE.Columns.Item("CheckDate").ReadOnly = False
        DGVINVOICE.Columns.Item("VoucherDescriptions").ReadOnly = False
    End Sub

    ''' <summary>
    ''' Recurses into each child before testing its type, so text boxes and combo boxes nested
    ''' inside panels or group boxes at any depth are covered. EnableTrueTextBox walks the tree the
    ''' same way.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            If TypeOf c Is TextBox Then
                CType(c, TextBox).Enabled = False
            End If
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).Enabled = False
            End If
        Next
    End Sub

    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            If TypeOf c Is TextBox Then
                CType(c, TextBox).Enabled = True
            End If
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).Enabled = True
            End If
        Next
    End Sub

    Private Sub BtnNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnNew.Click
        Call NEWRECORD()
    End Sub

    ''' <summary>
    ''' Pressing Enter on Save moves focus to New, ready for the next voucher.
    ''' </summary>
    Private Sub BtnSave_KeyUp(sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnSave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnNew.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Grades the security label by the enabled commands. Delete is checked first, so with both
    ''' Delete and Edit enabled the label shows the LewSe text in pink. Only when neither is enabled
    ''' does it show HiSe.
    ''' </summary>
    Public Sub PostDone()
        LblGaidNo.Text = "0"
        If BtnDelete.Enabled = True Then
            LblSecurityInNo.Text = Clsmain.GetMsg("LewSe")
            LblSecurityInNo.BackColor = Color.Pink
        ElseIf BtnEdit.Enabled = True Then
            LblSecurityInNo.Text = Clsmain.GetMsg("MidSe")
            LblSecurityInNo.BackColor = Color.Khaki
        Else
            LblSecurityInNo.Text = Clsmain.GetMsg("HiSe")
            LblSecurityInNo.BackColor = Color.GreenYellow
        End If
    End Sub

    Public Sub PostGaid(ByVal UserIDR As String)
        Try
            If TxtEntryNo.Text <> "" Then
                Me.Text = Clsmain.GetMsg("PromissoryVouchers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
            End If
            LblUserNo.Text = UserIDR
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares a new voucher. X is set to False, so SaveRecord takes the insert path. The ID and
    ''' entry number shown here are previews, because SaveRecord fetches them again at save time.
    ''' </summary>
    Private Sub NEWRECORD()
        Try
            X = False
            CLEARDATA()
            Tb.Clear()
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            ' The next entry number is scoped by branch, financial ID and form value 3.
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", CStr(3))
            TxtEntryNo.ReadOnly = False
            TxtTime.Text = Format(Now(), "HH:mm")
            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            BtnEnableFalse()
            TxtID.Focus()
            TxtEntryNo.SelectAll()
            DtStartInstall.Text = Format(Now, "yyyy/MM/dd")
            PostGaid(UserLoginID)
            Try
                ' Setting SelectedIndex to 0 on an empty combo box throws, so this has its own
                ' handler and the rest of the setup is kept.
                CmbAccountName.SelectedIndex = 0
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CLEARDATA()
        ' Only the form's direct children are reached here; controls inside containers are not.
        ' The named field and labels below are reset regardless of where they sit.
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
        Next
        TxtAccountNo.Text = ""
        LblBalance.Text = 0
        LblID.Text = 0
        LblCountNo.Text = 0
        LblCopyNo.Text = 0
        LblPayCountNo.Text = 0
        LblNotPayCountNo.Text = 0
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        Call BTNSAVEANDUPDATERECORD()
    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()
        ' Nothing is written unless Validations returns True.
        If Validations() = True Then
            SaveRecord()
        End If
    End Sub

    Private Sub DELETERECORDmESSGE()
        If TxtID.Text <> "" Then
            ' Reloads the grid and counts first, so the paid check uses current data rather than
            ' whatever was displayed.
            Call FillGridAdju()
            Call CountInstallPayment()
            ' Any paid installment blocks deletion entirely.
            If Val(LblPayCountNo.Text) <> 0 Then
                MessageBox.Show(Clsmain.GetMsg("DeletePromissTransfer"), Clsmain.GetMsg("HeaderRepN"))
                Exit Sub
            End If
            ' Defaults to No, so pressing Enter does not delete.
            Dim Msgr As String = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Msgr = vbYes Then
                ' Without permission 581, the PIN dialog must return a nonzero P or the delete
                ' stops.
                If ClsPer.HasPermission(PermissionString, 581) = "False" Then
                    Dim Frm As New FrmConfimPasswordPIN()
                    Frm.ShowDialog()
                    If Frm.P = 0 Then
                        Exit Sub
                    End If
                End If
                Call DeleteRecord()
            Else
                Exit Sub
            End If
        Else
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteDocN"), Clsmain.GetMsg("HeaderRepN"))
        End If
    End Sub

    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        Call DELETERECORDmESSGE()
    End Sub

    ''' <summary>
    ''' Deletes the voucher in its own transaction, then logs the deletion, refills LisNo and moves
    ''' to the last record. Failures are rolled back without any message.
    ''' </summary>
    Private Sub DeleteRecord()
        Dim Mycon As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Mycon.ConnectionString = SqlConstring
        Mycon.Open()
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        cmd.Connection = Mycon
        Dim tran As SqlClient.SqlTransaction = Mycon.BeginTransaction
        cmd.Transaction = tran
        cmd.CommandType = CommandType.StoredProcedure
        Dim Res As Integer

        Try
            cmd.Parameters.Clear()
            cmd.CommandText = "Delete_Vouchaers"

            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = CInt(TxtID.Text)
            Res = cmd.ExecuteNonQuery()
            tran.Commit()

            Clsmain.SaveAllTransferDoc("حذف سند أمر", 217, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtNet.Text), 0, DGVINVOICE.Rows.Count, 0, DTInvoice.Text, "")

            Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "3", LisNo, "", PermissionString)

            Call BTNLASTRECORD()
            Beep()
        Catch ex As Exception
            ' After Commit the transaction's Connection is Nothing. Errors raised by the logging
            ' or list refill therefore skip Rollback instead of failing on an already committed
            ' transaction.
            If tran.Connection IsNot Nothing Then tran.Rollback()
        End Try
        cmd.Dispose()
        Mycon.Close()
        Return
    End Sub

    Public Sub SaveRecord()
        Dim Mycon As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Mycon.ConnectionString = SqlConstring
        If Mycon.State = ConnectionState.Closed Then
            Mycon.Open()
        End If
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
        cmd.Connection = Mycon
        Dim tran As SqlClient.SqlTransaction = Mycon.BeginTransaction
        cmd.Transaction = tran
        cmd.CommandType = CommandType.StoredProcedure
        Dim Res As Integer
        Try

            ' The delete runs inside the same transaction as the inserts, so a later failure rolls
            ' back the removal too.
            If X = True Then
                cmd.Parameters.Clear()
                cmd.CommandText = "Delete_Vouchaers"

                cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = CInt(TxtID.Text)
                Res = cmd.ExecuteNonQuery()
            ElseIf X = False Then
Back:
                TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
                If TxtEntryNo.ReadOnly = True Then
                    TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", CStr(3))
                End If
            End If
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert_AllVouchers"
            ' Values are assigned by position, so the index used on each value line must match the
            ' order of the Add calls.
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = TxtID.Text
            cmd.Parameters.Add("@VoucherCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(1).Value = TxtEntryNo.Text
            cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(2).Value = BranchID
            cmd.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' A new voucher records the logged-in user. When X is True it records UserOldNo only
            ' if ChangeUserNo is the string "True".
            If X = False Then
                cmd.Parameters(3).Value = UserLoginID
            Else
                If ChangeUserNo = "True" Then
                    cmd.Parameters(3).Value = UserOldNo
                Else
                    cmd.Parameters(3).Value = UserLoginID
                End If
            End If

            cmd.Parameters.Add("@FrmValueVoucher", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(4).Value = 3
            cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(5).Value = DTInvoice.Text
            cmd.Parameters.Add("@DateHi ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' The second date field is converted from DTInvoice.Text, with CalnderID choosing
            ' which conversion.
            If CalnderID = 0 Then
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarH(DTInvoice.Text)
            Else
                cmd.Parameters(6).Value = Clsmain.ConvertDateCalendarG(DTInvoice.Text)
            End If
            cmd.Parameters.Add("@DateVoucher ", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(7).Value = TxtTime.Text
            cmd.Parameters.Add("@FromAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters(8).Value = TxtAccountNo.Text
            cmd.Parameters.Add("@VoucherDetails", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters(9).Value = TxtNote.Text
            cmd.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters(10).Value = 0
            cmd.Parameters.Add("@VoucherTotal", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters(11).Value = Clsmain.GetDisNo(TxtNet.Text)
            cmd.Parameters.Add("@RefDocNo", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
            cmd.Parameters(12).Value = ""
            cmd.Parameters.Add("@RefDocDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' RefDocDate carries the installment start date.
            cmd.Parameters(13).Value = DtStartInstall.Text
            cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(14).Value = FinancialID
            cmd.Parameters.Add("@SalesManCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(15).Value = CInt(0)
            Res = cmd.ExecuteNonQuery()

            ' When the header insert reports no rows and X is False: a generated number jumps back
            ' to fetch fresh IDs and retries, while a typed number rolls back and leaves with no
            ' message.
            If Res <= 0 Then
                If X = False Then
                    If TxtEntryNo.ReadOnly = True Then
                        GoTo Back
                    End If
                    tran.Rollback()
                    cmd.Dispose()
                    Mycon.Close()
                    Exit Sub
                End If
            End If

            cmd.Parameters.Clear()
            cmd.CommandText = "Insert_VouchersDetails"

            ' Parameters are added once, and only their values change per row, so the same command
            ' is reused for every installment.
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ToAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@VoucherDescriptions", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@VoucherAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeDoc", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InvoiceNo", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BankID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CheckNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CheckDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PerTaxExp", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TaxAmountExp", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TaxNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PromissoryID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DocPromissoryID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PromissoryStats", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@BankCardTypeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ComissCard", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@StatsPay", SqlDbType.Int).Direction = ParameterDirection.Input

            For Each r As DataGridViewRow In DGVINVOICE.Rows
                ' Skips the grid's blank new-row placeholder.
                If r.IsNewRow = False Then
                    cmd.Parameters(0).Value = TxtID.Text
                    cmd.Parameters(1).Value = TxtAccountNo.Text
                    cmd.Parameters(2).Value = r.Cells("VoucherDescriptions").Value.ToString
                    cmd.Parameters(3).Value = Val(r.Cells("VoucherAmount").Value.ToString)
                    cmd.Parameters(4).Value = 1
                    cmd.Parameters(5).Value = 0
                    cmd.Parameters(6).Value = 0
                    cmd.Parameters(7).Value = 0
                    cmd.Parameters(8).Value = r.Cells("CheckNo").Value.ToString
                    cmd.Parameters(9).Value = r.Cells("CheckDate").Value.ToString
                    cmd.Parameters(10).Value = 0
                    cmd.Parameters(11).Value = 0
                    cmd.Parameters(12).Value = ""
                    ' PromissoryID gets the voucher's entry number, and DocPromissoryID gets the
                    ' row's check number.
                    cmd.Parameters(13).Value = TxtEntryNo.Text
                    cmd.Parameters(14).Value = r.Cells("CheckNo").Value.ToString
                    ' The row's paid flag is written back from the grid cell, so re-inserting
                    ' keeps the PromissoryStats values that CountInstallPayment counts.
                    cmd.Parameters(15).Value = r.Cells("PromissoryStats").Value.ToString
                    cmd.Parameters(16).Value = 0
                    cmd.Parameters(17).Value = 0
                    cmd.Parameters(18).Value = 0

                    Res = cmd.ExecuteNonQuery()
                End If
            Next
            ' Committed once after all rows. A failing row jumps to Catch and undoes the header
            ' and every row together.
            tran.Commit()

            ' Res holds the last detail insert's count, or the header's count when the grid has no
            ' rows.
            If Res > 0 Then
                TxtEntryNo.ReadOnly = True
                Call BTNENABLEDTRUE()

                ' A new voucher is logged, added to LisNo with its code selected, and shown as the
                ' last record. Otherwise the log records the before and after amount, row count
                ' and date, and the voucher is shown again by its code.
                If X = False Then
                    Clsmain.SaveAllTransfer("إضافة سند أمر", 217, 0, TxtEntryNo.Text, BranchID)
                    Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "3", LisNo, TxtEntryNo.Text, PermissionString)
                    Call BTNLASTRECORD()
                Else
                    Clsmain.SaveAllTransferDoc("تعديل سند أمر", 217, 1, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtNet.Text), RecordBefer, DGVINVOICE.Rows.Count, DateBefer, DTInvoice.Text)
                    LisNo.Text = TxtEntryNo.Text
                    Call ListNoShow()
                End If

                ' Notifications with code "69" go out only after a successful commit.
                Call SendMobile("69")
                Call SendEmails("69")
                BtnNew.Focus()
                Beep()
            End If
        Catch ex As Exception
            ' Uses the same Connection check as DeleteRecord, so a failure after Commit is
            ' reported without rolling back.
            If tran.Connection IsNot Nothing Then tran.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Mycon.Close()
        Return
    End Sub

End Class
