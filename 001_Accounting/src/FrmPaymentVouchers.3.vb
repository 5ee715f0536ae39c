' Shows stored payment vouchers one at a time and runs their browse, new-record and delete flows.
' LisNo holds the voucher list and TxtID holds the selected voucher id. On each move,
' GetInvoiceShow copies the selection into TxtID, then LoadDispayInvoices reads the header and
' FillGridAdju reads the first detail row. After that, permission, posting and archive checks
' narrow which buttons stay enabled. BTNENABLEDTRUE and BtnEnableFalse switch the form between
' browsing and editing. ProcessCmdKey routes function keys to the same actions only while the
' matching button is enabled.
#Region "Imports"

Imports System.Data.SqlClient

#End Region

Partial Public Class FrmPaymentVouchers
    Inherits Form

    Private Sub FrmPaymentVouchers_Shown(sender As Object, e As EventArgs) Handles Me.Shown


        ' Both permission strings are loaded before any button logic runs, because
        ' SetThisFormPermissions, PostDone and GetBalanceAcc all read them.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)

        BTNENABLEDTRUE()
        ' Fills LisNo with this branch's voucher codes where FrmValueVoucher is 0. DocNoR is
        ' passed along as well, so a voucher that a caller asked for can be included.
        Clsmain.FILLCOMBOBOXVOUVHAERSUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "0", LisNo,
                                   DocNoR, PermissionString)




        ' DocNoR is set through GetTypeAddj before the form is shown. When it is present, the form
        ' opens on that voucher instead of the last one.
        If DocNoR.ToString() <> "" Then
            LisNo.Text = DocNoR
            TxtID.Text = LisNo.SelectedValue
            ' Re-reading LisNo.Text checks that the requested code really matched an item. If
            ' nothing matched, the text or the selected value differs, and the form falls back to
            ' the last record with a message.
            If LisNo.Text = DocNoR.ToString() And TxtID.Text <> "" Then
                GetInvoiceShow()
            Else
                MessageBox.Show(Clsmain.GetMsg("NotShowInvoie"), Clsmain.GetMsg("HeaderRepN"))
                BTNLASTRECORD()
            End If

        Else
            BTNLASTRECORD()


        End If
        ' DocNoR is cleared once it has been used, so it cannot steer a later fill of the list.
        DocNoR = ""


    End Sub

    Public Sub ArchiveFiles()
        ' When FYear is True, every button that can change data is disabled. This is applied after
        ' permissions, so it overrides them.
        If FYear = True Then

            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False

        End If
    End Sub


    ''' <summary>
    ''' Each button follows its own permission code in PermissionString. BtnFind uses code 77 rather
    ''' than a number in the 200 range.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 207)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 208)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 209)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 210)
        BtnArchive.Enabled = ClsPer.HasPermission(PermissionString, 698)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 77)

        ' Without permission 789, a voucher can be printed only while its stored print count
        ' (LblCopyNo, from PrintCopyNo) is still 0.
        If ClsPer.HasPermission(PermissionString, 789) = False Then
            If Val(LblCopyNo.Text) > 0 Then

                BtnPrint.Enabled = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only stores the requested adjustment type and document number; the Shown handler consumes
    ''' DocNoR later.
    ''' </summary>
    Public Function GetTypeAddj(ByVal Addj As String, ByVal DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function

    Private Sub LoadDispayInvoices()

        Dim cnn As SqlConnection = Nothing
        Try



            Dim str As String = ""


            Dim cmd As SqlCommand
            Dim RowCount As Short
            Dim sdr As SqlDataReader

            cnn = New SqlConnection
            cnn.ConnectionString = SqlConstring
            cnn.Open()


            ' Get VOUVHAERS


            cmd = New SqlCommand
            cmd.Connection = cnn
            RowCount = 0
            ' The query also filters on BranchID, FinancialID and FrmValueVoucher=0, so an id
            ' outside the current branch or financial year returns no row and leaves the fields as
            ' they were.
            cmd.CommandText = "Select * from AllVouchers where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=0 and VoucherID=@VoucherID"
            cmd.Parameters.AddWithValue("@BranchID", BranchID)
            cmd.Parameters.AddWithValue("@FinancialID", FinancialID)
            cmd.Parameters.AddWithValue("@VoucherID", TxtID.Text)

            sdr = cmd.ExecuteReader()


            If sdr.Read() = True Then

                LblID.Text = sdr("VoucherID").ToString
                TxtID.Text = sdr("VoucherID").ToString
                TxtEntryNo.Text = sdr("VoucherCode").ToString

                TxtTime.Text = sdr("DateVoucher").ToString
                ' Both account combos take FromAccID.
                CmbAccountName.SelectedValue = sdr("FromAccID").ToString
                CmbAccountNameD.SelectedValue = sdr("FromAccID").ToString

                FromAccountBalance()
                TxtNote.Text = sdr("VoucherDetails").ToString
                ' This total is rounded to a whole number, but FillGridAdju runs later and
                ' overwrites TxtNet with the detail amount rounded to 2 decimals.
                TxtNet.Text = Math.Round(Val(sdr("VoucherTotal").ToString))

                DTInvoice.Text = sdr("DateGr").ToString
                DTSalesman.Text = sdr("RefDocDate").ToString

                ' This copy count is what SetThisFormPermissions checks against permission 789.
                LblCopyNo.Text = Val(sdr("PrintCopyNo").ToString)
                UserOldNo = sdr("UserID").ToString
                PostGaid(sdr("UserID").ToString)

            End If

            ' The reader is closed before FillGridAdju, which opens its own connection through the
            ' data adapter.
            sdr.Close()


            FillGridAdju()

            ' Permissions are applied before PostDone. PostDone can only disable Edit and Delete
            ' further, so running the two in the other order would let permissions re-enable a
            ' locked voucher.
            SetThisFormPermissions()


            PostDone()

            FromAccountBalance()


        Catch ex As Exception
            ' Any failure while loading leaves a blank form, with Edit, Delete and Print off, so a
            ' half-loaded voucher cannot be acted on.
            CLEARDATA()
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
            BtnPrint.Enabled = False

        Finally
            If cnn IsNot Nothing Then
                cnn.Dispose()
            End If
        End Try


    End Sub


    ''' <summary>
    ''' Loads the voucher's detail rows into a table, but only row 0 is copied into the form fields.
    ''' </summary>
    Private Sub FillGridAdju()

        Dim DT As New DataTable
        Ad = New SqlDataAdapter("Select [ID], [ToAccID], [TypeDoc], [VoucherAmount],BankID,CheckNo,CheckDate,CostCenterID,PerTaxExp,TaxAmountExp,InvoiceNo,TaxNo from AllVouchersDetails where VoucherID =@VoucherID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@VoucherID", TxtID.Text)


        ' A SqlCommandBuilder attached to Ad generates insert, update and delete commands from the
        ' select statement.
        cmd = New SqlCommandBuilder(Ad)
        DT.Clear()
        Ad.Fill(DT)
        If DT.Rows.Count > 0 Then

            TxtIDDe.Text = DT.Rows(0).Item("ID").ToString
            TxtAccountNo.Text = DT.Rows(0).Item("ToAccID").ToString
            TxtNet.Text = Math.Round(Val(DT.Rows(0).Item("VoucherAmount").ToString), 2)
            TxtNetTax.Text = Math.Round(Val(DT.Rows(0).Item("TaxAmountExp").ToString), 2)
            TxtPerTax.Text = Math.Round(Val(DT.Rows(0).Item("PerTaxExp").ToString), 2)
            ' CInt fails on an empty TypeDoc; that exception propagates to LoadDispayInvoices,
            ' whose catch clears the form.
            CmbType.SelectedValue = CInt(DT.Rows(0).Item("TypeDoc").ToString)

            If DT.Rows(0).Item("BankID").ToString <> "" Then
                CmbBank.SelectedIndex = DT.Rows(0).Item("BankID").ToString
            End If
            TxtCheckNo.Text = DT.Rows(0).Item("CheckNo").ToString
            DtCheck.Text = DT.Rows(0).Item("CheckDate").ToString
            TxtInvoceNo.Text = DT.Rows(0).Item("InvoiceNo").ToString

            ' A stored cost center of "0" is selected as numeric 0; any other id is passed as its
            ' text.
            CmbCostCenter.SelectedValue = If(DT.Rows(0).Item("CostCenterID").ToString = "0", 0, DT.Rows(0).Item("CostCenterID").ToString)

            ' The tax checkbox is derived from the stored tax amount, not stored itself. For
            ' example, a TaxAmountExp of 0 leaves it unchecked.
            If Val(TxtNetTax.Text) > 0 Then
                ChAddTax.Checked = True
            Else
                ChAddTax.Checked = False
            End If

            TxtTaxNo.Text = DT.Rows(0).Item("TaxNo").ToString

            ' Runs only when a detail row exists, so the balance box is not refreshed for a
            ' voucher with no detail rows.
            GetBalanceAcc()

        End If


    End Sub


    ''' <summary>
    ''' Shows the current balance of the account in TxtAccountNo. When Clsmain.GetBalanceAcc returns
    ''' True for PermissionStringAcc, the value is masked with '*'. Errors are swallowed, so the
    ''' previous text can remain.
    ''' </summary>
    Public Sub GetBalanceAcc()

        Try

            TxtBalanceFrom.PasswordChar = ""
            TxtBalanceFrom.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(TxtAccountNo.Text)))
            If Clsmain.GetBalanceAcc(TxtAccountNo.Text, PermissionStringAcc) = True Then
                TxtBalanceFrom.PasswordChar = "*"

            End If


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' This is the single path every navigation step takes: sync TxtID, load, recount, then apply
    ''' the archive lock. Errors are swallowed, so a failed move leaves the form as the load left
    ''' it.
    ''' </summary>
    Public Sub GetInvoiceShow()


        Try
            TxtID.Text = LisNo.SelectedValue
            LoadDispayInvoices()


            RecordCount()
            ArchiveFiles()

        Catch ex As Exception


        End Try


    End Sub

    Private Sub BTNFIRSTRECORD()

        ' With an empty list this index assignment fails; the exception is not caught in this
        ' method.
        LisNo.SelectedIndex = 0

        GetInvoiceShow()

    End Sub

    Private Sub BTNPREVIETRECORD()
        ' RecordCount disables Previous at index 0, so the button only reaches this from index 1
        ' or higher. The F-key map has no shortcut for it.
        LisNo.SelectedIndex -= 1

        GetInvoiceShow()

    End Sub

    Private Sub BTNNEXTRECORD()
        LisNo.SelectedIndex += 1

        GetInvoiceShow()
    End Sub

    Private Sub BTNLASTRECORD()
        ' With no items this sets SelectedIndex to -1. RecordCount then sees 0 rows and clears the
        ' form.
        LisNo.SelectedIndex = LisNo.Items.Count - 1

        GetInvoiceShow()

    End Sub

    Private Sub BtnPrevious_Click(sender As Object, e As EventArgs) Handles BtnPrevious.Click
        BTNPREVIETRECORD()
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        BTNNEXTRECORD()
    End Sub

    Private Sub BtnLast_Click(sender As Object, e As EventArgs) Handles BtnLast.Click
        BTNLASTRECORD()
    End Sub

    ''' <summary>
    ''' Updates the position label and the four navigation buttons from LisNo. For example, index 2
    ''' of 5 items gives "3" and "5", with every navigation button enabled. Index 0 of 5 disables
    ''' First and Previous. An empty list gives index -1, so all four are disabled and the data is
    ''' cleared.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim startbool As Boolean = False
            Dim endbool As Boolean = False

            Dim Rnum As Integer
            Dim row As Integer

            row = LisNo.Items.Count
            Rnum = LisNo.SelectedIndex + 1
            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") + Rnum.ToString + Clsmain.GetMsg("ToN") + row.ToString

            If LisNo.SelectedIndex > 0 Then
                startbool = True
            End If

            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then
                endbool = True
            End If

            BtnFirst.Enabled = startbool
            BtnPrevious.Enabled = startbool

            BtnNext.Enabled = endbool
            BtnLast.Enabled = endbool


            If row = 0 Then
                CLEARDATA()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnFirst_Click(sender As Object, e As EventArgs) Handles BtnFirst.Click
        BTNFIRSTRECORD()
    End Sub

    Private Sub BTNCONTRALFALSE()
        BtnNext.Enabled = False
        BtnLast.Enabled = False

        BtnPrevious.Enabled = False
        BtnFirst.Enabled = False


    End Sub

    Private Sub BTNCONTRALTRUE()
        BtnNext.Enabled = True
        BtnLast.Enabled = True

        BtnPrevious.Enabled = True
        BtnFirst.Enabled = True


    End Sub


    ''' <summary>
    ''' Each key acts only when its button is enabled, so shortcuts follow the same permission and
    ''' edit-state rules as clicks. F2 is new, F3 edit, F4 print, F5 save, F6 undo, F7 find, F8
    ''' delete, F11 archive, and Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETERECORDmESSGE()

            End If

        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                NEWRECORD()

            End If

        End If


        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()

            End If

        End If
        If keyData = Keys.F7 Then
            If BtnFind.Enabled = True Then
                BTNFINDRECORD()

            End If

        End If

        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNEDITRECORD()

            End If

        End If

        If keyData = Keys.F4 Then


            If BtnPrint.Enabled = True Then
                BTNPRINTED()

            End If
        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()

            End If

        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Close()

            End If

        End If

        If keyData = Keys.F11 Then
            If BtnArchive.Enabled = True Then
                BTNARCHIVERECORED()

            End If
        End If

    End Function


    ''' <summary>
    ''' Puts the form into browse mode. Buttons are set wholesale first, then SetThisFormPermissions
    ''' narrows them, so it must stay after the blanket assignments.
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
        BtnBrowseAcc.Enabled = False
        BtnArchive.Enabled = True

        EnableFalseTextBox(Me)
        BTNCONTRALTRUE()
        g.GetValType("NS")
        SetThisFormPermissions()

        DataGridView2.Visible = False
        TxtTime.Enabled = False
        TxtEntryNo.ReadOnly = True
        Panel1.Enabled = False


    End Sub
    ''' <summary>
    ''' Puts the form into edit mode. Inputs are unlocked, navigation and the other commands are
    ''' locked, and only Save and Undo stay active.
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
        BtnBrowseAcc.Enabled = True
        BtnArchive.Enabled = False

        EnableTrueTextBox(Me)
        BTNCONTRALFALSE()
        g.GetValType("")

        If ClsPer.HasPermission(PermissionString, 699) = True = "False" Then
            TxtEntryNo.ReadOnly = True
        End If

        ' The voucher date is editable only with permission 700.
        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 700)

        TxtTime.Enabled = False
        Panel1.Enabled = True

        ' When CostCenterPosID is not "0", the cost center is fixed to that value and cannot be
        ' browsed. When X is False, the combo is also reset to that value, or to 0 when no fixed
        ' cost center applies.
        If CostCenterPosID <> "0" Then
            If X = False Then
                CmbCostCenter.SelectedValue = CostCenterPosID
            End If
            CmbCostCenter.Enabled = False
            BtnBrowseAcc.Enabled = False
        Else
            If X = False Then
                CmbCostCenter.SelectedValue = 0
            End If
        End If

    End Sub


    ''' <summary>
    ''' Recurses before testing each child, so TextBoxes and ComboBoxes inside nested containers at
    ''' any depth are disabled too. EnableTrueTextBox below is the mirror image.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrlForChild As Control In root.Controls
            EnableFalseTextBox(ctrlForChild)

            If TypeOf ctrlForChild Is TextBox Then
                DirectCast(ctrlForChild, TextBox).Enabled = False
            End If

            If TypeOf ctrlForChild Is ComboBox Then
                DirectCast(ctrlForChild, ComboBox).Enabled = False
            End If
        Next
    End Sub

    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrlForChild As Control In root.Controls
            EnableTrueTextBox(ctrlForChild)

            If TypeOf ctrlForChild Is TextBox Then
                DirectCast(ctrlForChild, TextBox).Enabled = True
            End If

            If TypeOf ctrlForChild Is ComboBox Then
                DirectCast(ctrlForChild, ComboBox).Enabled = True

            End If
        Next
    End Sub


    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        NEWRECORD()
    End Sub

    Private Sub BtnSave_KeyUp(sender As Object, e As KeyEventArgs) Handles BtnSave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Pressing Enter on Save moves focus to New, ready for the next voucher.
                BtnNew.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Sets the edit-risk label after two independent locks. Edit and Delete are disabled once
    ''' today's date passes the voucher date plus PostDayNo days, compared as year/month/day text.
    ''' For example, a voucher dated 10 days ago with PostDayNo 7 is locked. Without permission 342,
    ''' a nonzero posting number from DocmentPost also locks them.
    ''' </summary>
    Public Sub PostDone()
        LblCountNo.Text = 2
        'POST Do Or NoT
        Dim Date1 As String = Format(Now, "yyyy/MM/dd")
        Dim Date2 As String = Format(DateAdd(DateInterval.Day, CInt(PostDayNo), CDate(DTInvoice.Text)), "yyy/MM/dd")
        If Date1 > Date2 Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False

        End If

        If ClsPer.HasPermission(PermissionString, 342) = False Then
            If Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 14) <> 0 Then
                BtnEdit.Enabled = False
                BtnDelete.Enabled = False
            End If
        End If

        ' The label reports the most permissive action left: Delete enabled shows pink, Edit only
        ' shows khaki, and neither shows green-yellow.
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

    ''' <summary>
    ''' Puts the posting number and the voucher's user name into the window title. BtnBrowseGaid is
    ''' enabled only when a nonzero posting number exists. Nothing happens while TxtEntryNo is
    ''' empty.
    ''' </summary>
    Public Sub PostGaid(ByVal UserIDR As String)
        Try
            Dim GPost As String
            If TxtEntryNo.Text <> "" Then


                GPost = Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 14)
                If GPost <> 0 Then
                    Me.Text = Clsmain.GetMsg("VochersPayment") & " | " & Clsmain.GetMsg("PostVochers") & " : " & GPost & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = True
                Else

                    Me.Text = Clsmain.GetMsg("VochersPayment") & " | " & Clsmain.GetMsg("NotPostVochers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False

                End If
                LblGaidNo.Text = GPost
                LblUserNo.Text = UserIDR

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub NEWRECORD()

        Try
            ' X is set to False before BtnEnableFalse runs, so the cost center default is applied
            ' to the new voucher.
            X = False

            CLEARDATA()
            Tb.Clear()

            ' The new id is the table-wide maximum from MaxRecord2. The entry number comes from
            ' MaxRecord8, scoped to branch, financial year and FrmValueVoucher 0, so the two
            ' numbers can differ.
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 0)
            TxtEntryNo.ReadOnly = False

            TxtTime.Text = Format(Now, "HH:mm")
            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            DtCheck.Text = Format(Now, "yyyy/MM/dd")

            BtnEnableFalse()

            CmbType.SelectedValue = 1
            TxtBalanceFrom.Text = 0

            TxtID.Focus()
            TxtEntryNo.SelectAll()

            ' Selecting index 0 throws when the account list is empty. The inner catch keeps the
            ' rest of the new-record setup running.
            Try
                CmbAccountName.SelectedIndex = 0

                CmbAccountNameD.SelectedValue = CmbAccountName.SelectedValue
            Catch ex As Exception

            End Try
            TxtInvoceNo.Text = ""

            ChAddTax.Checked = False

            ' Refreshes the title for the current user, since the entry number is now filled.
            PostGaid(UserLoginID)

        Catch ex As Exception

        End Try
    End Sub


    Private Sub CLEARDATA()


        Dim c As Control

        ' This loop clears only the form's direct children. The named fields after it are cleared
        ' explicitly, and the labels are reset to 0, which SetThisFormPermissions and PostDone
        ' read.
        For Each c In Me.Controls

            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then

                c.Text = ""

            End If

        Next

        CmbAccountName.Text = ""
        TxtAccountNo.Text = ""
        TxtCheckNo.Text = ""
        LblID.Text = 0
        LblCountNo.Text = 0
        LblCopyNo.Text = 0
        LblBalance.Text = 0

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    Private Sub BTNSAVEANDUPDATERECORD()

        ' Saving happens only when Validations returns True.
        If Validations() = True Then
            SaveRecord()

        End If

    End Sub

    Private Sub DELETERECORDmESSGE()
        If TxtID.Text <> "" Then
            ' The confirmation defaults to No (Button2), so pressing Enter does not delete.
            Dim Mass As String = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Mass = vbYes Then
                ' Users without permission 581 must also pass the PIN dialog. A P value of 0 from
                ' that dialog cancels the delete.
                If ClsPer.HasPermission(PermissionString, 581) = False Then
                    Dim FrmConfimPasswordPIN As New Classes.FrmConfimPasswordPIN
                    FrmConfimPasswordPIN.ShowDialog()
                    If FrmConfimPasswordPIN.P = 0 Then
                        Exit Sub
                    End If
                End If
                DeleteRecord()


            Else
                Exit Sub
            End If

        Else
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteDocN"), Clsmain.GetMsg("HeaderRepN"))

        End If
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click

        DELETERECORDmESSGE()

    End Sub

    ''' <summary>
    ''' Deletes the voucher and its ledger movement in one transaction, then refreshes the list. The
    ''' constant 14 is passed in the same position here as in PostDone and PostGaid.
    ''' </summary>
    Private Sub DeleteRecord()

        Dim cnn As SqlConnection
        cnn = New SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()


        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand
        cmd1.Connection = cnn

        Dim rows As Integer
        Dim tran1 As SqlTransaction = cnn.BeginTransaction
        cmd1.Transaction = tran1

        cmd1.CommandType = CommandType.StoredProcedure
        Try


            cmd1.Parameters.Clear()

            cmd1.CommandText = "Delete_Vouchaers"
            cmd1.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd1.Parameters(0).Value = CInt(TxtID.Text)
            rows = cmd1.ExecuteNonQuery()

            ' Finds the movement that holds this entry number for the current branch and financial
            ' year. If none is found, only the voucher itself is deleted.
            Dim GetM As String = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 14).ToString

            If GetM <> "" Then


                ' When GetCountGaid returns "0", the whole movement is removed. Otherwise only
                ' this document's lines are removed from the movement.
                If Clsmain.GetCountGaid(GetM, BranchID, FinancialID, TxtEntryNo.Text, 14) = "0" Then

                    cmd1.Parameters.Clear()

                    cmd1.CommandText = "Delete_MoveGaid"
                    cmd1.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd1.Parameters(0).Value = CInt(GetM)
                    rows = cmd1.ExecuteNonQuery()
                Else


                    cmd1.Parameters.Clear()

                    cmd1.CommandText = "Delete_MoveGaidDetail"
                    cmd1.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd1.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd1.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input

                    cmd1.Parameters(0).Value = CInt(GetM)
                    cmd1.Parameters(1).Value = TxtEntryNo.Text
                    cmd1.Parameters(2).Value = 14

                    rows = cmd1.ExecuteNonQuery()

                End If





            End If

            ' The steps from here on run after Commit. After a commit, SqlTransaction.Connection
            ' is Nothing, so a later failure skips Rollback and only shows the message.
            tran1.Commit()
            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(GetM)

            Clsmain.SaveAllTransferDoc("حذف سند صرف", 32, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtNet.Text), 0, 2, 0, DTInvoice.Text, "")


            ' The list is rebuilt without a requested code, and the form then moves to the last
            ' remaining voucher.
            Clsmain.FILLCOMBOBOXVOUVHAERSUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "0", LisNo, "", PermissionString)

            BTNLASTRECORD()
            Beep()


        Catch ex As Exception
            If tran1.Connection IsNot Nothing Then
                tran1.Rollback()
            End If
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))

        End Try

        ' These run only when no exception escapes the Try block.
        cmd1.Dispose()
        cnn.Close()

    End Sub

End Class
