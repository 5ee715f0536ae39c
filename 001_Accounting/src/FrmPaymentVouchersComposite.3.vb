' Manages the toolbar state and record lifecycle of a payment-voucher form. Function keys run the
' same routines as the toolbar buttons, but only while the matching button is enabled, so button
' enablement is the one switch for what the user may do. BTNENABLEDTRUE sets browse mode and
' BtnEnableFalse sets edit mode. NEWRECORD clears the form, fetches fresh numbers and enters edit
' mode. Delete confirms, may demand a PIN, then removes the voucher and its movement rows in one
' transaction. PostDone and PostGaid show whether DocmentPost reports the voucher (document type
' 14) as posted.
Imports System.Data.SqlClient
Imports Classes


Partial Public Class FrmPaymentVouchersComposite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returning True consumes the key so the focused control never sees it. A disabled button lets
    ''' the key fall through to the base handler, so F5 does nothing outside edit mode. Escape is
    ''' ignored while editing because BtnEnableFalse disables BtnExit.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETERECORDmESSGE()
                Return True
            End If
        End If

        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then

                NEWRECORD()
                Return True
            End If
        End If

        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
                Return True
            End If
        End If

        If keyData = Keys.F7 Then
            If BtnFind.Enabled = True Then
                BTNFINDRECORD()
                Return True
            End If
        End If

        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNEDITRECORD()
                Return True
            End If
        End If

        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
                Return True
            End If
        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
                Return True
            End If
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            End If
        End If

        If keyData = Keys.F11 Then
            If BtnArchive.Enabled = True Then
                BTNARCHIVERECORED()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Browse mode: inputs are locked and navigation, edit, delete, print and archive are offered.
    ''' SetThisFormPermissions runs after these defaults, so whatever it sets overrides them.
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
        BtnBrowse.Enabled = False
        BtnAddItem.Enabled = False
        BtnArchive.Enabled = True
        EnableFalseTextBox(Me)

        BTNCONTRALTRUE()
        g.GetValType("NS")
        Call SetThisFormPermissions()
        DataGridView2.Visible = False
        TxtTime.Enabled = False
        TxtEntryNo.ReadOnly = True
        BtnRepuet.Enabled = True

    End Sub
    ''' <summary>
    ''' Edit mode: only save and undo remain, and all text boxes and combo boxes are unlocked.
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
        BtnBrowse.Enabled = True
        BtnAddItem.Enabled = True
        BtnArchive.Enabled = False

        EnableTrueTextBox(Me)
        BTNCONTRALFALSE()
        g.GetValType("")

        ' NEWRECORD clears ReadOnly before calling here, so this check re-locks the voucher number
        ' for users lacking right 699.
        If ClsPer.HasPermission(PermissionString, 699) = "False" Then
            TxtEntryNo.ReadOnly = True
        End If
        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 700)
        TxtTime.Enabled = False
        BtnRepuet.Enabled = False
        ' A fixed cost center (any value but "0") is preselected only when X is False, then
        ' locked, and account browsing is turned off. Otherwise the combo resets to 0 under the
        ' same X condition.
        If CostCenterPosID <> "0" Then
            If X = False Then CmbCostCenter.SelectedValue = CostCenterPosID
            CmbCostCenter.Enabled = False
            BtnBrowseAcc.Enabled = False

        Else
            If X = False Then CmbCostCenter.SelectedValue = 0
        End If
    End Sub

    ''' <summary>
    ''' The recursion runs before the type check, so controls nested in panels and group boxes are
    ''' reached as well.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = False
            End If
        Next
        ' Runs after every call, including each recursive one, so Panel1 itself stays usable while
        ' its inputs are locked.
        Panel1.Enabled = True
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = True
            End If
        Next
        Panel1.Enabled = True

    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        NEWRECORD()
    End Sub

    ''' <summary>
    ''' On Error Resume Next ignores any failure to move focus.
    ''' </summary>
    Private Sub BtnSave_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnSave.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnNew.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Lock rule: once the posting window has passed, or the voucher is posted and the user lacks
    ''' right 342, edit and delete are disabled. The label then reports the remaining level.
    ''' </summary>
    Sub PostDone()
        Dim DTTAM As String
        Dim DTTA As String
        DTTAM = Format(Now, "yyyy/MM/dd")

        DTTA = Format(DateAdd(DateInterval.Day, CInt(PostDayNo), CType(DTInvoice.Text, Date)), "yyy/MM/dd")

        ' Both strings are zero-padded year/month/day, so a text comparison orders them by date.
        ' With PostDayNo 10, a voucher dated day D locks from day D+11 onward.
        If DTTAM > DTTA Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If

        If ClsPer.HasPermission(PermissionString, 342) = False Then
            If Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 14) <> 0 Then
                BtnEdit.Enabled = False
                BtnDelete.Enabled = False

            End If

        End If

        ' Delete still allowed gives the low level (pink), only edit allowed gives the middle
        ' level (khaki), and neither gives the high level (green-yellow).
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
    ''' Puts the posting status and the user name into the window title, and stores the number and
    ''' user in hidden labels. Nothing happens for an empty entry number. Errors are swallowed, so
    ''' the title keeps its previous text.
    ''' </summary>
    Sub PostGaid(ByVal UserIDR As String)
        Dim GaidNoz As String
        Try
            If TxtEntryNo.Text <> "" Then
                GaidNoz = Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 14)
                ' A non-zero result means DocmentPost reports the voucher as posted, and only then
                ' can the entry be browsed.
                If GaidNoz <> 0 Then
                    Me.Text = Clsmain.GetMsg("VochersPayment") & " | " & Clsmain.GetMsg("PostVochers") & " : " & GaidNoz & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = True
                Else
                    Me.Text = Clsmain.GetMsg("VochersPayment") & " | " & Clsmain.GetMsg("NotPostVochers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False

                End If
                LblGaidNo.Text = GaidNoz
                LblUserNo.Text = UserIDR
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CLEARDATA runs before the new numbers are fetched so they are not wiped. BtnEnableFalse runs
    ''' after ReadOnly is cleared so permission 699 can re-lock the number.
    ''' </summary>
    Private Sub NEWRECORD()
        Try
            X = False
            CLEARDATA()

            Tb.Clear()

            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            ' The entry number is scoped to the current branch, financial period and
            ' FrmValueVoucher 0, while TxtID is taken over all vouchers.
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 0)

            TxtEntryNo.ReadOnly = False
            TxtTime.Text = Format(Now, "HH:mm")

            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            DtCheck.Text = Format(Now, "yyyy/MM/dd")

            BtnEnableFalse()
            TxtID.Focus()

            TxtEntryNo.SelectAll()
            TxtInvoceNo.Text = ""

            ' Failures in choosing the type or reading the balance are ignored so the rest of the
            ' setup still completes.
            Try

                CmbType.SelectedValue = 1
                GetBalanceAcc()
            Catch ex As Exception

            End Try

            PaymentBank()
            PostGaid(UserLoginID)
            ChAddTax.Checked = False
            ' The default paying account is the first MAccID in MainData with MFrmValue 0 for this
            ' branch.
            CmbAccountNameTo.SelectedValue = Clsmain.MaxAccount("Select ToP 1 MAccID from MainData where MFrmValue=0 and MBranchID=" & BranchID & "")

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same numbering and edit-mode switch as NEWRECORD, but it leaves the current fields, grid,
    ''' type, bank and default account as they are. Any error is silently ignored.
    ''' </summary>
    Private Sub NEWRECORD1()
        Try
            X = False

            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode", "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 0)


            TxtTime.Text = Format(Now, "HH:mm")
            TxtEntryNo.ReadOnly = False
            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            DtCheck.Text = Format(Now, "yyyy/MM/dd")

            BtnEnableFalse()
            TxtID.Focus()

            TxtEntryNo.SelectAll()
            TxtInvoceNo.Text = ""

            PostGaid(UserLoginID)
            ChAddTax.Checked = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The loop blanks only the form's direct TextBox and ComboBox children. CmbAccountNameTo and
    ''' TxtAccountNo are cleared explicitly, and the counters are reset to 0.
    ''' </summary>
    Private Sub CLEARDATA()

        For Each c As Control In Me.Controls

            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
        Next
        CmbAccountNameTo.Text = ""
        TxtAccountNo.Text = ""

        ClearText()
        LblID.Text = 0
        LblCountNo.Text = 0
        LblCopyNo.Text = 0
        LblBalance.Text = 0
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Call BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Nothing is saved unless Validations returns True.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()

        If Validations() = True Then
            Call SaveRecord()
        End If
    End Sub


    Private Sub DELETERECORDmESSGE()
        ' This local X shadows the form-level X, so deleting never changes that flag.
        Dim X As String
        Dim CF As Classes.FrmConfimPasswordPIN
        If TxtID.Text <> "" Then
            X = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

            ' 6 is the numeric value of DialogResult.Yes, so anything else cancels.
            If X = 6 Then
                ' Users without right 581 must pass the PIN dialog, and a P of 0 abandons the
                ' delete.
                If ClsPer.HasPermission(PermissionString, 581) = False Then
                    CF = New Classes.FrmConfimPasswordPIN
                    CF.ShowDialog()

                    If CF.P = 0 Then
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
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETERECORDmESSGE()
    End Sub


    ''' <summary>
    ''' The voucher and its movement rows are deleted on one connection inside one transaction, so a
    ''' failure in any stored procedure rolls back all of them.
    ''' </summary>
    Private Sub DeleteRecord()
        Dim Value As Integer
        Dim CnDel As New SqlConnection
        CnDel.ConnectionString = SqlConstring
        CnDel.Open()

        Dim CmDel As New SqlCommand
        CmDel.Connection = CnDel

        Dim TrDelet As SqlTransaction
        Try
        TrDelet = CnDel.BeginTransaction
        CmDel.Transaction = TrDelet
        CmDel.CommandType = CommandType.StoredProcedure
        Try
            CmDel.Parameters.Clear()
            CmDel.CommandText = "Delete_Vouchaers"

            CmDel.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            CmDel.Parameters(0).Value = CInt(TxtID.Text)

            Value = CmDel.ExecuteNonQuery

            Dim MoveID As String
            MoveID = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 14).ToString
            If MoveID <> "" Then
                ' When GetCountGaid returns "0", the whole movement is deleted. Otherwise only the
                ' detail rows for this document number and type 14 are removed.
                If Clsmain.GetCountGaid(MoveID, BranchID, FinancialID, TxtEntryNo.Text, 14) = "0" Then

                    CmDel.Parameters.Clear()
                    CmDel.CommandText = "Delete_MoveGaid"

                    CmDel.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters(0).Value = CInt(MoveID)
                    Value = CmDel.ExecuteNonQuery

                Else
                    CmDel.Parameters.Clear()
                    CmDel.CommandText = "Delete_MoveGaidDetail"
                    CmDel.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmDel.Parameters(0).Value = CInt(MoveID)
                    CmDel.Parameters(1).Value = TxtEntryNo.Text
                    CmDel.Parameters(2).Value = 14
                    Value = CmDel.ExecuteNonQuery

                End If

            End If


            ' The steps after the commit run outside the transaction: recalculating the movement,
            ' logging the deletion, refilling the list and moving to the last record.
            TrDelet.Commit()

            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(MoveID)


            Clsmain.SaveAllTransferDoc("حذف سند صرف", 32, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtNet.Text), 0, DGVINVOICE.Rows.Count, 0, DTInvoice.Text, "")
            Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "0", LisNo, "", PermissionString)
            Call BTNLASTRECORD()

            Beep()
        Catch ex As Exception
            ' After a commit the transaction's Connection is Nothing, so a failure in the
            ' follow-up steps skips the rollback and only shows the message.
            If TrDelet.Connection IsNot Nothing Then TrDelet.Rollback()
            MessageBox.Show(ex.Message)
        End Try

        Finally
        ' Runs on success and failure alike, so the connection opened above is always closed.
        CmDel.Dispose()
        CnDel.Close()
        End Try

    End Sub


End Class
