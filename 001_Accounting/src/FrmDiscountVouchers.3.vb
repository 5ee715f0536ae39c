' Runs the discount voucher form's button modes, keyboard shortcuts, new-record setup, posting
' status and deletion. BTNENABLEDTRUE puts the form in browse mode, with actions on and fields
' locked. BtnEnableFalse puts it in edit mode, with Save and Undo on, the other actions off and
' fields unlocked. SetThisFormPermissions then narrows the buttons by the user's permission codes.
' Function keys call the same routines as the toolbar buttons, but only while that button is
' enabled. NEWRECORD fills in a fresh voucher and enters edit mode, and DeleteRecord removes a
' voucher and its journal lines inside one SQL transaction.
Imports System.Data
Imports System.Data.SqlClient
Imports BasicData.SqlProvider
Imports Classes
Imports system.ComponentModel
#Region "Imports"
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
#End Region
Partial Public Class FrmDiscountVouchers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each action button is gated by its own code checked against PermissionString. It only turns
    ''' buttons off after the mode routines have turned them on, so it must run after them.
    ''' </summary>
    Private Sub SetThisFormPermissions()

        Dim ClsPer As New ClsPermissions
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 314)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 315)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 316)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 317)
        BtnArchive.Enabled = ClsPer.HasPermission(PermissionString, 695)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 318)
        ' Without permission 791, printing stays available only while LblCopyNo is zero or blank.
        ' As soon as a copy count above zero is shown, Print is disabled.
        If ClsPer.HasPermission(PermissionString, 791) = False Then
            If Val(LblCopyNo.Text) > 0 Then
                BtnPrint.Enabled = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Only stores the two arguments in adjuR and DocNoR for other code of the form to read;
    ''' nothing is computed here.
    ''' </summary>
    Public Function GetTypeAddj(ByVal Addj As String, DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function
    ''' <summary>
    ''' Each shortcut is honoured only while its matching button is enabled. Keyboard use therefore
    ''' obeys the same mode and permission state as clicking: F2 New, F3 Edit, F4 Print, F5 Save, F6
    ''' Undo, F7 Find, F8 Delete, F11 Archive, Esc Close.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETERECORDmESSGE()
            Else

            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                NEWRECORD()
            Else

            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else

            End If
        End If

        If keyData = Keys.F7 Then
            If BtnFind.Enabled = True Then
                BTNFINDRECORD()
            Else

            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNEDITRECORD()
            Else

            End If
        End If

        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else

            End If
        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else

            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else

            End If
        End If
        If keyData = Keys.F11 Then
            If BtnArchive.Enabled = True Then
                BTNARCHIVERECORED()
            Else

            End If
        End If
    End Function

    ''' <summary>
    ''' Browse mode: fields are locked and every action button is enabled first.
    ''' SetThisFormPermissions is called near the end so it can switch off the buttons the user is
    ''' not allowed to use; calling it earlier would have its changes overwritten.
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
        EnableFalseTextBox(Me)
        BTNCONTRALTRUE()
        g.GetValType("NS")
        SetThisFormPermissions()
        TxtTime.Enabled = False
        TxtEntryNo.ReadOnly = True
        Panel2.Enabled = False
        BtnBrowseAcc.Enabled = False
    End Sub


    ''' <summary>
    ''' Edit mode: fields are unlocked and only Save, Undo and the account browser are active, so
    ''' the user must finish or cancel before navigating.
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
        ' The entry number can be typed only with permission 696, and the invoice date can be
        ' changed only with permission 697.
        If ClsPer.HasPermission(PermissionString, 696) = "False" Then
            TxtEntryNo.ReadOnly = True
        End If
        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 697)
        TxtTime.Enabled = False
        Panel2.Enabled = True
        If BtnSave.Enabled Then
            ' When a salesman is tied to this point of sale (SalesmanPosID other than "0"), that
            ' salesman is preselected and the choice is locked.
            If SalesmanPosID <> "0" Then
                CmbNameSalesman.SelectedValue = SalesmanPosID
                CmbNameSalesman.Enabled = False
            End If
        End If
        ' A fixed cost center locks both the combo and the account browser. The selected value is
        ' assigned only while X is False, as NEWRECORD sets it, so a value already on screen is
        ' kept otherwise.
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
    ''' Walks the control tree depth-first, so text boxes and combos inside panels and group boxes
    ''' are reached too. Containers themselves keep their state.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then DirectCast(ctrl, TextBox).Enabled = False
            If TypeOf ctrl Is ComboBox Then DirectCast(ctrl, ComboBox).Enabled = False
        Next
    End Sub
    Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then DirectCast(ctrl, TextBox).Enabled = True
            If TypeOf ctrl Is ComboBox Then DirectCast(ctrl, ComboBox).Enabled = True
        Next

    End Sub


    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        NEWRECORD()
    End Sub


    ''' <summary>
    ''' Decides how locked a loaded voucher is. Edit and Delete are turned off once the posting
    ''' grace period has passed. For example, with PostDayNo of 5, the limit is the invoice date
    ''' plus five days, and from the sixth day on both buttons are off.
    ''' </summary>
    Sub PostDone()

        LblCountNo.Text = 2
        Dim NowD As String
        Dim DateInvo As String
        NowD = Format(Now, "yyyy/MM/dd")
        DateInvo = Format(DateAdd(DateInterval.Day, CInt(PostDayNo), CDate(DTInvoice.Text)), "yyy/MM/dd")

        ' Both dates are formatted year first, so this string comparison follows calendar order.
        If NowD > DateInvo Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
        ' Users without permission 342 also lose Edit and Delete once the voucher has a journal
        ' posting (DocmentPost for document type 17 returns nonzero).
        If ClsPer.HasPermission(PermissionString, 342) = False Then
            If Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 17) <> 0 Then
                BtnEdit.Enabled = False
                BtnDelete.Enabled = False
            End If
        End If
        ' The label shows the resulting level: Delete still allowed gives the low level in pink,
        ' only Edit allowed gives the middle level in khaki, and neither gives the high level in
        ' green-yellow.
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
    ''' X is reset before the edit-mode switch so that BtnEnableFalse applies the default cost
    ''' center. Any failure while preparing the new voucher returns the form to browse mode and
    ''' shows the error.
    ''' </summary>
    Private Sub NEWRECORD()
        Try
            X = False
            CLEARDATA()
            Tb.Clear()
            TxtID.Text = Clsmain.MaxRecord2("AllVouchers", "VoucherID")
            ' The entry code is numbered separately per branch, financial year and voucher kind 2
            ' of FrmValueVoucher, while TxtID takes the next VoucherID across the whole table.
            TxtEntryNo.Text = Clsmain.MaxRecord8("AllVouchers", "VoucherCode",
                                                 "BranchID", BranchID, "FinancialID", FinancialID, "FrmValueVoucher", 2)
            TxtEntryNo.ReadOnly = False
            TxtTime.Text = Format(Now, "HH:mm")
            DTInvoice.Text = Format(Now, "yyyy/MM/dd")
            DTSalesman.Text = Format(Now, "yyyy/MM/dd")

            BtnEnableFalse()

            TxtID.Focus()
            TxtBalanceFrom.Text = 0

            TxtEntryNo.SelectAll()
            ChAddTax.Checked = False
            ' Runs after the new entry number is set, so the title bar reflects that number's
            ' posting state.
            PostGaid(UserLoginID)
        Catch ex As Exception
            BTNENABLEDTRUE()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub
    ''' <summary>
    ''' DocmentPost returns the journal number holding this document (type 17), or 0 when it is not
    ''' posted. The title, the journal browse button and the labels follow that result. Any
    ''' exception is swallowed and leaves them unchanged.
    ''' </summary>
    Sub PostGaid(ByVal UserIDR As String)
        Try
            Dim VarGaid As String
            If TxtEntryNo.Text <> "" Then
                VarGaid = Clsmain.DocmentPost(BranchID, FinancialID, TxtEntryNo.Text, 17)
                If VarGaid <> 0 Then
                    Me.Text = Clsmain.GetMsg("VochersDiscount") + " | " + Clsmain.GetMsg("PostVochers") + " : " + VarGaid + " | " + Clsmain.GetMsg("UserName") + " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = True
                Else
                    Me.Text = Clsmain.GetMsg("VochersDiscount") + " | " + Clsmain.GetMsg("NotPostVochers") + " | " + Clsmain.GetMsg("UserName") + " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False
                End If
                LblGaidNo.Text = VarGaid
                LblUserNo.Text = UserIDR
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only controls placed directly on the form are blanked; those inside panels keep their text.
    ''' The counter labels are reset to 0 so the permission and print checks treat the form as a
    ''' fresh voucher.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each Contro As Control In Me.Controls
            If (TypeOf Contro Is TextBox Or TypeOf Contro Is ComboBox) Then
                Contro.Text = ""
            End If
        Next

        TxtAccountNo.Text = ""
        LblID.Text = 0
        LblCountNo.Text = 0
        LblCopyNo.Text = 0


    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Nothing is written unless Validations returns True.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            SaveRecord()
        End If
    End Sub

    ''' <summary>
    ''' The confirmation defaults to No. Users without permission 581 must also pass the PIN dialog,
    ''' and a P of 0 cancels the delete.
    ''' </summary>
    Private Sub DELETERECORDmESSGE()
        If TxtID.Text <> "" Then
            Dim R As String

            R = MessageBox.Show(Clsmain.GetMsg("DeleteDocN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

            If R = vbYes Then
                If ClsPer.HasPermission(PermissionString, 581) = False Then
                    Dim A As New Classes.FrmConfimPasswordPIN
                    A.ShowDialog()
                    If A.P = 0 Then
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

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETERECORDmESSGE()


    End Sub
    ''' <summary>
    ''' The voucher row and its journal data are removed on one connection within one transaction,
    ''' so either all of the stored-procedure deletes apply or none do.
    ''' </summary>
    Private Sub DeleteRecord()
        Dim Cn As SqlConnection
        Cn = New SqlConnection
        Cn.ConnectionString = SqlConstring
        Cn.Open()
        Dim CmdTask As SqlCommand
        CmdTask = New SqlCommand
        CmdTask.Connection = Cn
        Dim CmdTransaction As SqlTransaction
        CmdTransaction = Cn.BeginTransaction
        CmdTask.Transaction = CmdTransaction
        CmdTask.CommandType = CommandType.StoredProcedure
        Dim RowAffectcted As Integer
        Try

            Dim MoveID As String
            CmdTask.Parameters.Clear()
            CmdTask.CommandText = "Delete_Vouchaers"
            CmdTask.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            CmdTask.Parameters(0).Value = CInt(TxtID.Text)
            RowAffectcted = CmdTask.ExecuteNonQuery
            ' Finds the journal movement that carries this document. An empty result means the
            ' voucher was never posted, and only the voucher row is deleted.
            MoveID = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", TxtEntryNo.Text,
                                       "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", 17).ToString
            If MoveID <> "" Then
                ' When GetCountGaid returns "0", the whole movement is deleted. Otherwise the
                ' movement is shared, so only the detail lines for this document number and type
                ' 17 are removed.
                If Clsmain.GetCountGaid(MoveID, BranchID, FinancialID, TxtEntryNo.Text, 17) = "0" Then
                    CmdTask.Parameters.Clear()
                    CmdTask.CommandText = "Delete_MoveGaid"
                    CmdTask.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdTask.Parameters(0).Value = CInt(MoveID)
                    RowAffectcted = CmdTask.ExecuteNonQuery
                Else
                    CmdTask.Parameters.Clear()
                    CmdTask.CommandText = "Delete_MoveGaidDetail"
                    CmdTask.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdTask.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdTask.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                    CmdTask.Parameters(0).Value = CInt(MoveID)
                    CmdTask.Parameters(1).Value = TxtEntryNo.Text
                    CmdTask.Parameters(2).Value = 17
                    RowAffectcted = CmdTask.ExecuteNonQuery
                End If
            End If
            CmdTransaction.Commit()
            ' After the commit, the movement's debit and credit totals are recalculated, the
            ' deletion is logged with the net amount, the voucher list is refilled and the form
            ' moves to the last remaining record.
            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(MoveID)


            Clsmain.SaveAllTransferDoc("حذف سند خصم", 34, 2, TxtEntryNo.Text, BranchID, Clsmain.GetDisNo(TxtNet.Text), 0, 2, 0, DTInvoice.Text, "")


            Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID",
                             "BranchID", BranchID, "FrmValueVoucher", "2", LisNo, "", PermissionString)
            BTNLASTRECORD()
            Beep()
        Catch ex As Exception
            ' Any exception before the commit rolls back every delete in this method, and the error
            ' is shown. The command and connection are still closed below.
            If CmdTransaction.Connection IsNot Nothing Then CmdTransaction.Rollback()
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ' Runs after both success and a handled failure, so the connection is closed either way.
        CmdTask.Dispose()
        Cn.Close()
    End Sub
End Class
