' Code for the promissory-note voucher form that checks its input, totals the note grid and builds
' and edits the note schedule. Typing a net amount or a note count rebuilds the schedule:
' FillGridInsta refills the shared table Tb, binds it to DGVINVOICE, and then CountInstallPayment
' runs. Editing a grid amount rebalances the rows after it through PromissoryAdd, and editing a
' date re-dates the later rows one month apart. BtnSave.Enabled serves as the edit-mode flag:
' these rebuilds and edits run only while it is enabled. While it is disabled, double-clicking a
' paid note opens its receipt voucher instead.
Imports BasicData

Partial Public Class FrmPromissoryVouchers
    Inherits System.Windows.Forms.Form

#Region "------------------------------------------------VALIDATE DATA----------------------------------------------------------"

    ''' <summary>
    ''' The checks run in order and the first failure shows its message, moves focus to the
    ''' offending box and returns False. Because Val turns non-numeric text into 0, a net such as
    ''' "abc" fails the second check.
    ''' </summary>
    Function ValidationsData() As Boolean
        '--------------------------------** التحقق من صحة البيانات******------------------

        ValidationsData = True
        '------------رقم الحساب-------------
        If TxtAccountNo.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Return False
        End If

        '-------------------- تحقق من إدخال المبلغ -----------------------------------
        If Val(TxtNet.Text) <= 0 Then
            MessageBox.Show(Clsmain.GetMsg("AddAmounDocN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNet.Focus()
            Return False
        End If
    End Function

#End Region

#Region "------------------------------------------------SUM DATA GRID ----------------------------------------------------"


    ''' <summary>
    ''' Each row's VoucherAmount goes through Val and the running total is rounded to 2 decimals at
    ''' the end. An empty grid therefore gives 0. The function has no declared type, so it returns
    ''' Object.
    ''' </summary>
    Function SUMTotal()
        SUMTotal = 0
        For Each rows As DataGridViewRow In DGVINVOICE.Rows
            SUMTotal = Val(rows.Cells("VoucherAmount").Value) + Val(SUMTotal)
        Next
        SUMTotal = Math.Round(Val(SUMTotal), 2)
    End Function
#End Region


#Region "------------------------------الاحداث الترميزية ---------------------------------"

    ''' <summary>
    ''' Shared by the net and note-count boxes. Only digit keys (codes 48 to 57), the period (46)
    ''' and backspace (8) reach the box; any other key is marked handled and dropped.
    ''' </summary>
    Private Sub TxtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNet.KeyPress, TxtInstallNo.KeyPress
        '--------------------------------- التحقق من ترميز المبلغ-------------------------
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub BtnArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub
    ''' <summary>
    ''' Nothing is archived until the voucher has an entry number. The scanner form gets that number
    ''' and opens modally.
    ''' </summary>
    Sub BTNARCHIVERECORED()
        '*************************************************************************************************************************
        If TxtEntryNo.Text = "" Then
            Exit Sub
        End If
        Dim FrmArch As New FrmScanerDoc
        FrmArch.DocNoR = TxtEntryNo.Text
        FrmArch.FrmR = 7
        FrmArch.ShowDialog()
        '*************************************************************************************************************************
    End Sub

    Private Sub TxtEntryNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEntryNo.TextChanged
        '*************************************************************************************************************************
        '*************************************************************************************************************************
    End Sub

    ''' <summary>
    ''' Enter moves on to the note box; other keys are ignored.
    ''' </summary>
    Private Sub TxtInstallNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtInstallNo.KeyUp
        '*************************************************************************************************************************
        On Error Resume Next
        Select Case (e.KeyCode)
            Case Windows.Forms.Keys.Enter
                TxtNote.Focus()
        End Select
        '*************************************************************************************************************************
    End Sub


    ''' <summary>
    ''' Runs on every keystroke in either box, so the schedule is rebuilt as the user types. A note
    ''' count of 0 or non-numeric text leaves the grid as it is.
    ''' </summary>
    Private Sub TxtInstallNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInstallNo.TextChanged, TxtNet.TextChanged
        '*************************************************************************************************************************
        If BtnSave.Enabled = False Then Exit Sub
        If (Val(TxtInstallNo.Text) <> 0) Then
            FillGridInsta()
            CountInstallPayment()
        End If
        '*************************************************************************************************************************
    End Sub
    ''' <summary>
    ''' Errors are swallowed, so a bad start date or bad input simply leaves whatever rows were
    ''' added before the failure.
    ''' </summary>
    Private Sub FillGridInsta()
        '*************************************************************************************************************************
        Try
            Dim TRow As DataRow
            Dim CountInsta As Integer = 1
            Dim ValueInst As Double
            ' The share is rounded before it is used and the last row takes the remainder, so a net
            ' of 1000 over 3 notes gives 333.33, 333.33 and 333.34.
            ValueInst = Math.Round(Val(TxtNet.Text) / Val(TxtInstallNo.Text), 2)
            Dim DateInst As String
            DateInst = DtStartInstall.Text
            Tb.Clear()
            While Val(TxtInstallNo.Text) >= CountInsta
                TRow = Tb.NewRow
                TRow("ToAccID") = TxtAccountNo.Text
                TRow("CheckNo") = CountInsta
                ' Adding zero months only parses the date text and reformats it as yyyy/MM/dd.
                TRow("CheckDate") = Format(DateAdd("M", 0, DateInst), "yyyy/MM/dd")
                TRow("VoucherAmount") = Math.Round(Val(ValueInst), 2)
                If Val(TxtInstallNo.Text) < CountInsta + 1 Then
                    TRow("VoucherAmount") = Math.Round(Val(TxtNet.Text) - ValueInst * (CountInsta - 1), 2)
                End If
                TRow("VoucherDescriptions") = "سند أمر رقم : " & TRow("CheckNo") & " , تاريخ إستحقاق السند : " & TRow("CheckDate")
                TRow("PromissoryStats") = "False"
                TRow("BtnPayment") = Clsmain.GetMsg("VochNotPay")
                TRow("BtnPrintPay") = Clsmain.GetMsg("Print")
                Tb.Rows.Add(TRow)
                CountInsta = CountInsta + 1
                ' Each note falls due one month after the previous one. DateAdd clamps the day to
                ' the month's end, so a start of Jan 31 gives Feb 28 (or 29), and every later row
                ' then stays on that day.
                DateInst = Format(DateAdd("M", 1, DateInst), "yyyy/MM/dd")
            End While
            ' Rebinding makes the grid show the refilled table.
            DGVINVOICE.DataSource = Tb
        Catch ex As Exception

        End Try
        '*************************************************************************************************************************
    End Sub
    ''' <summary>
    ''' Enter jumps from the account number to the net amount.
    ''' </summary>
    Private Sub TxtAccountNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAccountNo.KeyUp
        On Error Resume Next
        Select Case (e.KeyCode)
            Case Windows.Forms.Keys.Enter
                TxtNet.Focus()
        End Select
        '*************************************************************************************************************************
    End Sub
    '****************************************************************************************************************************
    Function PromissoryAdd(ByVal RD As Int16)
        ' PromissoryAdd(RD) keeps rows up to and including RD as the user left them and sums them
        ' into Countsum. It then splits the rest of the net evenly over the later rows, and the
        ' last row takes the rounding remainder. Example: net 1000, 4 rows, row 0 set to 300 gives
        ' 700/3 = 233.33 for rows 1 and 2, and 1000 - 300 - 233.33*2 = 233.34 for row 3.
        Try
            Dim Countsum As Double
            Countsum = 0
            Dim CountDay As Double
            CountDay = 0
            For Each rows As DataGridViewRow In DGVINVOICE.Rows
                If rows.Index > RD Then
                    ' Rows arrive in index order, so by the first later row Countsum already holds
                    ' every kept amount. The share is worked out once there.
                    If Val(CountDay) = 0 Then
                        CountDay = Math.Round((Val(TxtNet.Text) - Val(Countsum)) / (DGVINVOICE.Rows.Count - RD - 1), 2)
                    End If
                    If rows.Index = DGVINVOICE.Rows.Count - 1 Then
                        rows.Cells("VoucherAmount").Value = Math.Round(Val(TxtNet.Text) - Val(Countsum) - Val(CountDay) * (rows.Index - RD - 1), 2)
                    Else
                        rows.Cells("VoucherAmount").Value = Val(CountDay)
                    End If
                Else
                    Countsum = Val(rows.Cells("VoucherAmount").Value) + Val(Countsum)

                End If
            Next
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Only the amount and date columns trigger changes, and only while saving is enabled.
    ''' </summary>
    Private Sub DGVINVOICE_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellValidated
        Try
            Dim DateInsta As String
            ' The edited row's date is read first so the later rows can be counted forward from
            ' it.
            DateInsta = DGVINVOICE.CurrentRow.Cells("CheckDate").Value.ToString
            Dim RowSelect As Integer = e.RowIndex
            If BtnSave.Enabled = True Then
                If e.ColumnIndex = DGVINVOICE.Columns("VoucherAmount").Index.ToString Then
                    PromissoryAdd(RowSelect)
                End If
                If e.ColumnIndex = DGVINVOICE.Columns("CheckDate").Index.ToString Then
                    For Each rows As DataGridViewRow In DGVINVOICE.Rows
                        If rows.Index > RowSelect Then
                            DateInsta = DateAdd("M", 1, DateInsta)
                            rows.Cells("CheckDate").Value = Format(DateAdd("M", 0, DateInsta), "yyyy/MM/dd")
                        End If
                    Next
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Locks the date and amount cells of rows whose PromissoryStats passes the check, so their
    ''' schedule cannot be edited.
    ''' </summary>
    Sub ReasOnlyDataGrid()
        For Each rows As DataGridViewRow In DGVINVOICE.Rows
            If Val(rows.Cells("PromissoryStats").Value) = True Then
                rows.Cells("CheckDate").ReadOnly = True
                rows.Cells("VoucherAmount").ReadOnly = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only in view mode, only on a note marked "True" and only with permission 46. The voucher
    ''' code is looked up by entry number, note number and branch. If a code is found, the receipt
    ''' voucher opens as a sibling MDI child, with its stored width applied unless that setting is
    ''' "0".
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        If BtnSave.Enabled = False Then
            If DGVINVOICE.CurrentRow.Cells("PromissoryStats").Value.ToString = "True" Then
                If ClsPer.HasPermission(PermissionString, 46) Then
                    Dim Vcode As String
                    Vcode = Clsmain.GetEnter10("ViewAllVouchers_VouchersDetails", "VoucherCode", "PromissoryID", TxtEntryNo.Text, "DocPromissoryID", DGVINVOICE.CurrentRow.Cells("CheckNo").Value.ToString, "FrmValueVoucher", "1", "BranchID", BranchID)
                    If Not Vcode = "" Then
                        Dim Fr As New FrmReceiptVouchers
                        If Clsmain.GetSizeWForm("Vou") <> "0" Then
                            Fr.Width = Clsmain.GetSizeWForm("Vou")
                        End If
                        Fr.GetTypeAddj(0, Vcode)
                        Fr.MdiParent = Me.MdiParent
                        Fr.Show()
                    End If
                End If
            End If
        End If
    End Sub
#End Region

    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub

End Class
