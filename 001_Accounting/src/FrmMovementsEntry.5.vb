' Collects the lines of a journal entry. The user picks an account and an optional cost center,
' enters a debit or a credit amount with a note and a date, then adds the line. ValidationsData
' gates BtnAddItem_Click, which either overwrites the grid row named by DeleteROW through
' EditInvoice or appends a new row to the DataTable Tb bound to DGVINVOICE. After that it clears
' the inputs, recomputes totals, refreshes and jumps to the last row. Key handlers filter
' keystrokes and use Enter to move between fields, and the debit and credit boxes prefill the
' amount that would close the gap between the running totals. Double-clicking a grid row opens the
' source voucher or asset form chosen by its GaneralType code.
Partial Public Class FrmMovementsEntry
  Inherits Form

  ''' <summary>
  ''' Returns True only when every check passes. The first failing check shows its message, focuses
  ''' the offending control and returns False, so only one problem is reported per click.
  ''' </summary>
  Public Function ValidationsData() As Boolean
    Try
      ValidationsData = True
      If CmbAccountName.SelectedValue Is Nothing Then
        MessageBox.Show(Clsmain.GetMsg("NotAccNoN"), Clsmain.GetMsg("HeaderRepN"))
        CmbAccountName.Focus()
        ValidationsData = False
        Exit Function
      ElseIf currentLanguage = "ar-Sa" Then
        If Clsmain.GetEnter4("TreeAccount", "AccID", "AccName", CmbAccountName.Text) = "" Then
          MessageBox.Show(Clsmain.GetMsg("NotAccNoN"), Clsmain.GetMsg("HeaderRepN"))
          CmbAccountName.Focus()
          ValidationsData = False
          Exit Function
        End If
      ElseIf currentLanguage = "en-Us" Then
        If Clsmain.GetEnter4("TreeAccount", "AccID", "AccNameEng", CmbAccountName.Text) = "" Then
          MessageBox.Show(Clsmain.GetMsg("NotAccNoN"), Clsmain.GetMsg("HeaderRepN"))
          CmbAccountName.Focus()
          ValidationsData = False
          Exit Function
        End If
      End If
      If CmbAccountName.Text.Trim = "" Then
        MessageBox.Show(Clsmain.GetMsg("TxtAccountNameN"), Clsmain.GetMsg("HeaderRepN"))
        CmbAccountName.Focus()
        ValidationsData = False
        Exit Function
      End If
      ' Val turns non-numeric text into 0, so a line is rejected unless at least one side is
      ' nonzero; for example "abc" in both boxes fails here.
      If Val(TxtDebit.Text) = 0 And Val(TxtCredit.Text) = 0 Then
        MessageBox.Show(Clsmain.GetMsg("DebitCreditAmountN"), Clsmain.GetMsg("HeaderRepN"))
        TxtCredit.Focus()
        ValidationsData = False
        Exit Function
      End If
      ' Both bounds come from the FinancialYear row of the current FinancialID. A date before the
      ' beginning or after the end is rejected, while the two bound dates themselves pass.
      If DTDocNo.Text > Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID) _
        Or DTDocNo.Text < Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID) Then
        MessageBox.Show(Clsmain.GetMsg("DateNotInYearN"), Clsmain.GetMsg("HeaderRepN"))
        DTDocNo.Focus()
        ValidationsData = False
        Exit Function
      End If
    Catch ex As Exception
      ' Any exception raised during the checks counts as invalid input.
      ValidationsData = False
    End Try
  End Function
  ''' <summary>
  ''' Writes the current field values into the cells of grid row ROW, for use when an existing line
  ''' is being edited. An exception stops the remaining writes silently, leaving the cells already
  ''' written updated. The ID is copied as typed, with no default of 0 for empty text.
  ''' </summary>
  Function EditInvoice(ByVal ROW As Integer)
    Try
      DGVINVOICE.Rows(ROW).Cells("ID").Value = TxtIDDe.Text
      DGVINVOICE.Rows(ROW).Cells("AccID").Value = CmbAccountName.SelectedValue
      ' Val stores a non-numeric document number as 0.
      DGVINVOICE.Rows(ROW).Cells("DocNo").Value = Val(TxtDocNo.Text)
      DGVINVOICE.Rows(ROW).Cells("DateGr").Value = DTDocNo.Text

      DGVINVOICE.Rows(ROW).Cells("DebitLocal").Value = Val(TxtDebit.Text)
      DGVINVOICE.Rows(ROW).Cells("CreditLocal").Value = Val(TxtCredit.Text)
      DGVINVOICE.Rows(ROW).Cells("Details").Value = TxtNote.Text
      DGVINVOICE.Rows(ROW).Cells("CostCenterID").Value = CmbCostCenter.SelectedValue

      DGVINVOICE.Rows(ROW).Cells("GaneralType").Value = Val(TxtGT.Text)

    Catch ex As Exception
    End Try
  End Function
  ''' <summary>
  ''' Adds or updates one entry line. A non-empty DeleteROW holds the index of the row being edited
  ''' and is passed to EditInvoice as that index; otherwise a new row is built in Tb.
  ''' </summary>
  Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click

    Try
      Dim I As Integer
      If Not ValidationsData() Then
        Exit Sub
      End If
      If DeleteROW <> "" Then
        EditInvoice(DeleteROW)

      Else
        Dim NewROW As DataRow
        NewROW = Tb.NewRow
        ' An empty detail ID is stored as 0 so the ID column never receives empty text.
        If TxtIDDe.Text = "" Then
          NewROW!ID = 0
        Else
          NewROW!ID = TxtIDDe.Text
        End If

        NewROW!AccID = CmbAccountName.SelectedValue

        NewROW!DocNo = Val(TxtDocNo.Text)
        NewROW!DateGr = DTDocNo.Text

        NewROW!DebitLocal = Val(TxtDebit.Text)
        NewROW!CreditLocal = Val(TxtCredit.Text)
        NewROW!Details = TxtNote.Text
        NewROW!CostCenterID = CmbCostCenter.SelectedValue
        NewROW!GaneralType = Val(TxtGT.Text)
        Tb.Rows.Add(NewROW)
        ' Rebinding keeps the grid showing Tb after the new row is added.
        DGVINVOICE.DataSource = Tb
      End If
      ' Order matters: the inputs are cleared and totals recomputed before DeleteROW is reset, so
      ' the next click appends a new row again instead of editing.
      Call ClearText()
      Call SUMTotal()
      Call FillData()
      DeleteROW = ""
      CmbAccountName.Focus()
      ' The argument is ignored; MoveRow always selects the last row.
      Call MoveRow(1)


    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Makes the first cell of the last grid row current. An empty grid is left untouched.
  ''' </summary>
  Private Sub MoveRow(ByVal i As Integer)
    Try
      If DGVINVOICE.Rows.Count > 0 Then
        Dim currentRow As Integer
        currentRow = DGVINVOICE.Rows.Count - 1
        DGVINVOICE.CurrentCell = DGVINVOICE(0, currentRow)
      End If
    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Renumbers column S from 1 on every add, skipping the placeholder new row, so the numbering
  ''' stays contiguous. For example three data rows plus the placeholder get 1, 2 and 3.
  ''' </summary>
  Private Sub DGVINVOICE_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded

    Try
      Dim count As Integer = 1
      For Each row As DataGridViewRow In DGVINVOICE.Rows
        If Not row.IsNewRow Then
          row.Cells("S").Value = count
          count = count + 1

        End If
      Next
    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Opens the movement report form under the same MDI parent, then closes this form. MdiParent is
  ''' read before Close.
  ''' </summary>
  Sub BTNFINDRECORD()
    Dim FrmMovementsEntrysFind As New FrmReportOfMovementsGaid
    FrmMovementsEntrysFind.MdiParent = MdiParent
    Me.Close()
    FrmMovementsEntrysFind.Show()
  End Sub
  Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
    Call BTNFINDRECORD()
  End Sub
  Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
    Call BTNPRINTED()
  End Sub
  ''' <summary>
  ''' Prints the current entry. The report is chosen by UI language, and any other language leaves
  ''' the path empty.
  ''' </summary>
  Sub BTNPRINTED()
    Try
      Dim query As String = ""
      Dim DS As New Reports.DSReport
      ' Selects the view rows for MoveID. The DocNo column takes DocNo for type 16 and EntDocNo
      ' otherwise. CLng(Val(...)) makes the id text enter the SQL as a number, with non-numeric
      ' text becoming 0.
      query = "Select EntNo as MoveCode,Case When GaneralType=16 then DocNo  else  EntDocNo End as DocNo,* from ViewMovementsEntry where MoveID=" & CLng(Val(TxtID.Text)) & " Order By ID"
      Dim ReportPath As String = ""
      If currentLanguage = "ar-Sa" Then
        ReportPath = Application.StartupPath & "\MovementGaid.rpt"
      ElseIf currentLanguage = "en-Us" Then
        ReportPath = Application.StartupPath & "\MovementGaidEng.rpt"
      End If
      Dim setRep As New Reports.ClsReport
      setRep.SetvaluesForReport(query, DS, ReportPath, "ViewMovementsEntry")
      Dim Rform As New Reports.FrmMainReport
      Rform.Show()

    Catch ex As Exception
    End Try

  End Sub
  ''' <summary>
  ''' Enter is suppressed on KeyDown so it inserts nothing into the box; the matching KeyUp handler
  ''' does the move.
  ''' </summary>
  Private Sub TxtEntryNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyDown
    If e.KeyCode = Keys.Enter Then
      e.SuppressKeyPress = True
    End If
  End Sub
  Private Sub TxtDocNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDocNo.KeyDown
    If e.KeyCode = Keys.Enter Then
      e.SuppressKeyPress = True
    End If
  End Sub
  ''' <summary>
  ''' Lets through digits, Enter (13), NUL (0) and Backspace (8), and drops every other character.
  ''' </summary>
  Private Sub TxtAdjuNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEntryNo.KeyPress, TxtDocNo.KeyPress
    If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
      e.Handled = True
    End If
  End Sub

  ''' <summary>
  ''' Only while the form is editable and both amounts are zero: when total debit is below total
  ''' credit, the debit box is prefilled with the difference rounded to 2 places. For example debit
  ''' net 100 and credit net 150.5 give 50.5.
  ''' </summary>
  Private Sub TxtDebit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDebit.GotFocus
    If BtnSave.Enabled = True Then

      If Val(TxtCredit.Text) = 0 And Val(TxtDebit.Text) = 0 Then
        If Val(Clsmain.GetDisNo(TxtDebitNet.Text)) < Val(Clsmain.GetDisNo(TxtCreditNet.Text)) Then
          TxtDebit.Text = Math.Round(Val(Clsmain.GetDisNo(TxtCreditNet.Text)) - Clsmain.GetDisNo(TxtDebitNet.Text), 2)
        End If
      End If

    End If
  End Sub

  Private Sub TxtDebit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDebit.KeyDown
    If e.KeyCode = Keys.Enter Then
      e.SuppressKeyPress = True
    End If
  End Sub

  ''' <summary>
  ''' Mirror of the debit prefill, used when debit totals are at least the credit totals, rounded to
  ''' 3 places. For example debit net 200 and credit net 120 give 80; equal totals give 0.
  ''' </summary>
  Private Sub TxtCredit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCredit.GotFocus
    If BtnSave.Enabled = True Then

      If Val(TxtCredit.Text) = 0 And Val(TxtDebit.Text) = 0 Then
        If Val(Clsmain.GetDisNo(TxtDebitNet.Text)) >= Val(Clsmain.GetDisNo(TxtCreditNet.Text)) Then
          TxtCredit.Text = Math.Round(Val(Clsmain.GetDisNo(TxtDebitNet.Text)) - Val(Clsmain.GetDisNo(TxtCreditNet.Text)), 3)
        End If
      End If
    End If
  End Sub
  Private Sub TxtCredit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCredit.KeyDown
    If e.KeyCode = Keys.Enter Then
      e.SuppressKeyPress = True
    End If
  End Sub

  ''' <summary>
  ''' Accepts digits 48–57, the period (46) and Backspace (8) only. Enter is rejected as a
  ''' character, but KeyUp still sees it for navigation, and repeated periods are not blocked.
  ''' </summary>
  Private Sub TxtDebit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDebit.KeyPress, TxtCredit.KeyPress
    If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
      Exit Sub
    ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then
      Exit Sub
    Else
      e.Handled = True
    End If
  End Sub

  ''' <summary>
  ''' Enter moves from debit to credit.
  ''' </summary>
  Private Sub TxtDebit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDebit.KeyUp
    On Error Resume Next
    Select Case e.KeyCode
      Case Keys.Enter
        TxtCredit.Focus()
    End Select
  End Sub

  ''' <summary>
  ''' Leaving debit with a nonzero amount zeroes credit, so a line keeps only one side.
  ''' TxtCredit_Leave does the reverse.
  ''' </summary>
  Private Sub TxtDebit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDebit.Leave
    If Val(TxtDebit.Text) <> 0 Then TxtCredit.Text = 0
  End Sub

  Private Sub TxtDebit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDebit.TextChanged

  End Sub

  ''' <summary>
  ''' Enter keeps focus on credit while both amounts are zero, and otherwise moves on to the note.
  ''' </summary>
  Private Sub TxtCredit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCredit.KeyUp
    On Error Resume Next
    Select Case e.KeyCode
      Case Keys.Enter
        If Val(TxtDebit.Text) = 0 And Val(TxtCredit.Text) = 0 Then
          TxtCredit.Focus()
        Else
          TxtNote.Focus()
        End If
    End Select
  End Sub

  Private Sub TxtCredit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCredit.Leave
    If Val(TxtCredit.Text) <> 0 Then TxtDebit.Text = 0
  End Sub

  Private Sub TxtCredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCredit.TextChanged

  End Sub

  ''' <summary>
  ''' Opens the search dialog in mode "2" for accounts. A result of "0" means nothing was picked, so
  ''' the current selection stays.
  ''' </summary>
  Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
    Dim SearchData As New BasicData.FrmSearchData
    SearchData.Frm = "2"
    SearchData.ShowDialog()
    If SearchData.NOR <> "0" Then CmbAccountName.SelectedValue = SearchData.NOR
    CmbAccountName.Focus()
  End Sub
  ''' <summary>
  ''' Enter moves from the document number to the date.
  ''' </summary>
  Private Sub TxtDocNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDocNo.KeyUp
    On Error Resume Next
    Select Case e.KeyCode
      Case Keys.Enter
        DTDocNo.Focus()
    End Select
  End Sub
  ''' <summary>
  ''' Opens the document behind a grid line according to its GaneralType. Type 14 is a payment, 15 a
  ''' receipt, 17 a discount, 21 and 22 fixed assets and 37 a bank deposit; other types do nothing.
  ''' The document reference comes from the row's DocNo through GetInvoiceRef.
  ''' </summary>
  Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
    Try

      ' Comparing the text to a number relies on VB's implicit conversion. A non-numeric or
      ' missing value throws, and the Catch swallows it.
      If DGVINVOICE.CurrentRow.Cells("GaneralType").Value.ToString = 14 Then
        ' A count of exactly 1 opens the single-voucher form; any other count, including 0, opens
        ' the composite form. The stored width is applied only when it is not "0".
        If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode", Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString), "FrmValueVoucher", "0", _
                             "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then

          Dim FrmP As New FrmPaymentVouchers
          If Clsmain.GetSizeWForm("Vou") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Vou")
          FrmP.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString))
          FrmP.MdiParent = Me.MdiParent
          FrmP.Show()
        Else
          Dim FrmP As New FrmPaymentVouchersComposite
          If Clsmain.GetSizeWForm("Vou") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Vou")
          FrmP.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString))
          FrmP.MdiParent = Me.MdiParent
          FrmP.Show()
        End If
      ElseIf DGVINVOICE.CurrentRow.Cells("GaneralType").Value.ToString = 15 Then
        ' Same choice for receipts, with "1" in place of "0" as the voucher-kind filter value.
        If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode", Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString), "FrmValueVoucher", "1", _
                                  "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then
          Dim FrmP As New FrmReceiptVouchers
          If Clsmain.GetSizeWForm("Vou") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Vou")
          FrmP.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString))
          FrmP.MdiParent = Me.MdiParent
          FrmP.Show()
        Else
          Dim FrmP As New FrmReceiptVouchersComposite
          If Clsmain.GetSizeWForm("Vou") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Vou")
          FrmP.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString))
          FrmP.MdiParent = Me.MdiParent
          FrmP.Show()
        End If
      ElseIf DGVINVOICE.CurrentRow.Cells("GaneralType").Value.ToString = 17 Then
        Dim FrmP As New FrmDiscountVouchers
        If Clsmain.GetSizeWForm("Vou") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Vou")
        FrmP.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString))
        FrmP.MdiParent = Me.MdiParent
        FrmP.Show()
      ElseIf DGVINVOICE.CurrentRow.Cells("GaneralType").Value.ToString = 21 Then
        Dim FrmP As New FrmFxiedAsset
        If Clsmain.GetSizeWForm("Ass") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Ass")
        ' Type 21 finds the asset id by AssetNo in the details table, and type 22 finds it by
        ' AssetCode in the assets table. Both lookups are limited to the current BranchID.
        FrmP.GetTypeAddjR(Clsmain.GetEnter6("FxiedAssetsDetails", "AssetID", "AssetNo", Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString), "BranchID", BranchID))
        FrmP.MdiParent = Me.MdiParent
        FrmP.Show()
      ElseIf DGVINVOICE.CurrentRow.Cells("GaneralType").Value.ToString = 22 Then
        Dim FrmP As New FrmFxiedAsset
        If Clsmain.GetSizeWForm("Ass") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Ass")
        FrmP.GetTypeAddjR(Clsmain.GetEnter6("FxiedAssets", "AssetID", "AssetCode", Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString), "BranchID", BranchID))
        FrmP.MdiParent = Me.MdiParent
        FrmP.Show()

      ElseIf DGVINVOICE.CurrentRow.Cells("GaneralType").Value.ToString = 37 Then
        Dim FrmP As New FrmBankDeposits
        If Clsmain.GetSizeWForm("Vou") <> "0" Then FrmP.Width = Clsmain.GetSizeWForm("Vou")
        FrmP.GetTypeAddj(0, Clsmain.GetInvoiceRef(DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString))
        FrmP.MdiParent = Me.MdiParent
        FrmP.Show()
      End If

    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Switches the keyboard layout to match the UI language so account names can be typed directly.
  ''' </summary>
  Private Sub CmbAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAccountName.GotFocus
    If currentLanguage = "ar-Sa" Then
      SetKeyboardLanguage("ar-SA")
    ElseIf currentLanguage = "en-Us" Then
      SetKeyboardLanguage("en")
    End If

  End Sub
  Private Sub CmbAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyDown
    If e.KeyCode = Keys.Enter Then
      e.SuppressKeyPress = True
    End If
  End Sub

  ''' <summary>
  ''' Enter on an empty account stays put, and otherwise moves to the document number. The Ctrl key
  ''' opens the account search.
  ''' </summary>
  Private Sub CmbAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAccountName.KeyUp
    On Error Resume Next
    Select Case e.KeyCode
      Case Keys.Enter
        If CmbAccountName.Text.Trim = "" Then
          CmbAccountName.Focus()
          Exit Sub
        Else
          TxtDocNo.Focus()
          Exit Sub
        End If
      Case Keys.ControlKey
        Dim SearchData As New BasicData.FrmSearchData
        SearchData.Frm = "2"
        SearchData.ShowDialog()
        If SearchData.NOR <> "0" Then CmbAccountName.SelectedValue = SearchData.NOR
    End Select
  End Sub
  ''' <summary>
  ''' Enter moves to debit. Ctrl opens the search dialog in mode "1" for cost centers.
  ''' </summary>
  Private Sub CmbCostCenter_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
    On Error Resume Next
    Select Case e.KeyCode
      Case Keys.Enter
        TxtDebit.Focus()
      Case Keys.ControlKey
        Dim SearchData As New BasicData.FrmSearchData
        SearchData.Frm = "1"
        SearchData.ShowDialog()
        If SearchData.NOR <> "0" Then CmbCostCenter.SelectedValue = SearchData.NOR

    End Select

  End Sub
  ''' <summary>
  ''' Only while editable: shows the account number and its current balance. The mask is cleared
  ''' first, then set to "*" when GetBalanceAcc returns True for this account and
  ''' PermissionStringAcc. Clearing first stops a mask from an earlier account sticking.
  ''' </summary>
  Private Sub CmbAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAccountName.SelectedIndexChanged
    Try
      If BtnSave.Enabled = True Then

        TxtBalance.PasswordChar = ""
        TxtAccountNo.Text = CmbAccountName.SelectedValue
        If Clsmain.GetBalanceAcc(TxtAccountNo.Text, PermissionStringAcc) = True Then TxtBalance.PasswordChar = "*"
        TxtBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(TxtAccountNo.Text)))
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub TxtCreditNet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCreditNet.TextChanged

  End Sub
  ''' <summary>
  ''' Enter goes to DTInvoice when it is enabled, and otherwise to CmbGaidType.
  ''' </summary>
  Private Sub TxtEntryNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntryNo.KeyUp
    If DTInvoice.Enabled = False Then

      On Error Resume Next
      Select Case e.KeyCode
        Case Keys.Enter
          CmbGaidType.Focus()
      End Select
    Else
      On Error Resume Next
      Select Case e.KeyCode
        Case Keys.Enter
          DTInvoice.Focus()
      End Select
    End If
  End Sub
  Private Sub TxtEntryNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEntryNo.TextChanged
  End Sub

  Private Sub DTInvoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTInvoice.KeyDown
    If e.KeyCode = Keys.Enter Then
      e.SuppressKeyPress = True
    End If
  End Sub

End Class
