Imports Xunit

''' <summary>
''' FrmMovementsEntry: journal entries saved, found again, edited, posted and unposted, printed, a document moved to
''' another entry, deleted; an entry whose debit and credit differ refused.
''' </summary>
Public Class JournalTests

    ''' <summary>
    ''' Adds an entry line as a user does: account, debit or credit, add. The form clears the account list with
    ''' Text = "", which leaves Mono's selection in place (.NET: none), so it is cleared first.
    ''' </summary>
    Private Shared Sub AddLine(ByVal F As Accounting.FrmMovementsEntry, ByVal AccID As String, ByVal Debit As String, ByVal Credit As String)
        ' The selection is cleared before SelectedValue is set, so the account chosen is the one
        ' matching AccID and not a leftover from the previous line.
        F.CmbAccountName.SelectedIndex = -1
        F.CmbAccountName.SelectedValue = AccID
        ' Every call here fills exactly one of the two boxes and passes an empty string for the
        ' other.
        F.TxtDebit.Text = Debit
        F.TxtCredit.Text = Credit
        ' PerformClick raises the button's Click, so the line is built by the form's own add
        ' handler, the same path a user's click takes.
        F.BtnAddItem.PerformClick()
    End Sub

    <Fact>
    Public Sub JournalEntry()
        ' Con is the connection string that every Scalar check below runs against.
        Dim Con = VoucherTests.LoginPosting()
        ' Message boxes inside this block get Boxes.Answer, which starts as Yes, and their texts
        ' pile up in Boxes.Texts so the refusal can be checked.
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmMovementsEntry
            F.Show()
            ' DoEvents lets the form finish its load and shown handling before any button is
            ' clicked.
            Application.DoEvents()
            F.BtnNew.PerformClick()
            VoucherTests.SelectNone(F.CmbCostCenter)
            ' With only this line the entry is 100 debit against 0 credit. The save is refused
            ' with DebitNotCreditN, and no MoveGaid row is written.
            AddLine(F, "5101", "100", "")
            F.BtnSave.PerformClick()
            Assert.Equal(VoucherTests.Msg("DebitNotCreditN"), Boxes.Texts.Last())
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from MoveGaid"))
            ' The credit of 100 balances the entry. The second save writes entry code 1 with 100
            ' on each side and Done=1.
            AddLine(F, "1101", "", "100")
            F.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from MoveGaid where MoveCode=1 and Done=1 and DebitGaid=100 and CreditGaid=100"))
            ' Lines of type 16 with document number "0", as account:debit:credit: cash box
            ' credited and expenses debited, 100 each.
            Assert.Equal("1101:0:100 5101:100:0", VoucherTests.Journal(Con, 16, "0"))
            Assert.Equal("Daily entry", TestSession.Scalar(Con, "select MDDNameEng from ViewGaidEntry"))
            F.Close()

            ' The post button turns the posted entry back to unposted (and saves it).
            F = New Accounting.FrmMovementsEntry
            ' Called before Show with "0" and "1". The row count below shows that the form opens
            ' with the saved entry's two lines loaded.
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            ' IsNewRow rows are left out because the grid's blank row for adding is part of Rows.
            Assert.Equal(2, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            ' Posted, it is neither edited nor deleted until it is unposted.
            Assert.False(F.BtnEdit.Enabled)
            Assert.False(F.BtnDelete.Enabled)
            F.BtnPost.PerformClick()
            Assert.Equal(False, TestSession.Scalar(Con, "select Done from MoveGaid"))
            ' Edit is allowed now that Done is 0. The two new lines of 20 balance each other, so
            ' the save is accepted.
            F.BtnEdit.PerformClick()
            AddLine(F, "1103", "20", "")
            AddLine(F, "4101", "", "20")
            F.BtnSave.PerformClick()
            Assert.Equal("1101:0:100 1103:20:0 4101:0:20 5101:100:0", VoucherTests.Journal(Con, 16, "0"))
            ' The header total follows its lines, 100 + 20 = 120. The row is found by the
            ' MoveGaidType it holds after this save.
            Assert.Equal(120D, CDec(TestSession.Scalar(Con, "select DebitGaid from MoveGaid where MoveGaidType=2")))

            ' No answers the report's print prompt so the preview stays open for inspection. Yes
            ' is put back for the delete confirmation that follows.
            Boxes.Answer = DialogResult.No
            F.BtnPrint.PerformClick()
            Boxes.Answer = DialogResult.Yes
            ' Last picks the FrmMainReport the print click has just opened.
            Dim Report = Application.OpenForms.Cast(Of Form).Last(Function(Fm) Fm.GetType().Name = "FrmMainReport")
            ' Cast to Object so that ReportSource, FileName and DataSource are read late-bound.
            Dim Document As Object = CType(Report.Controls.Find("CrystalReportViewer1", True)(0), Object).ReportSource
            Assert.EndsWith("MovementGaidEng.rpt", CStr(Document.FileName))
            ' Four rows, one for each line of the edited entry.
            Assert.Equal(4, CType(Document.DataSource, DataSet).Tables("ViewMovementsEntry").Rows.Count)
            Report.Close()

            ' The Yes answer confirms the delete. The two counts show that the header and all its
            ' detail lines are removed together.
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from MoveGaid"))
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from MoveGaidDetails"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DocumentLinesMoveToAnotherEntry()
        Dim Con = VoucherTests.LoginPosting()
        ' Formatted with the invariant culture so the text is yyyy/MM/dd with slashes whatever the
        ' machine's culture.
        Dim Today As String = Date.Today.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
        ' Entry 1 (60/60) and entry 2 (10/10), both posted, for branch 1 and FinancialID 1.
        TestSession.Scalar(Con, "insert into MoveGaid (MoveID, MoveCode, BranchID, DateGr, Done, UserID, DebitGaid, CreditGaid, FinancialID) values (1, 1, 1, '" & Today & "', 1, 1000, 60, 60, 1), (2, 2, 1, '" & Today & "', 1, 1000, 10, 10, 1)")
        ' Entry 1 holds document 7 as type 15 lines, and entry 2 holds document 0 as type 16
        ' lines.
        TestSession.Scalar(Con, "insert into MoveGaidDetails (MovementID, AccID, DocNo, DateGr, DebitLocal, CreditLocal, GaneralType) values " &
                           "(1, '1101', '7', '" & Today & "', 60, 0, 15), (1, '1103', '7', '" & Today & "', 0, 60, 15), (2, '5101', '0', '" & Today & "', 10, 0, 16), (2, '1101', '0', '" & Today & "', 0, 10, 16)")
        ' The test's code does not go on until the transfer click returns, so a 50 ms timer plays
        ' the user in the search dialog meanwhile.
        Using Boxes As New MessageBoxes(DialogResult.Yes), Pick As New Timer With {.Interval = 50}
            ' The search dialog of entries: the user shows every kind of entry up to today, picks entry 2 and clicks transfer.
            Dim Searched As Boolean = False
            AddHandler Pick.Tick, Sub()
                                      Dim S = Application.OpenForms.OfType(Of Accounting.FrmReportOfSearchGaid).FirstOrDefault()
                                      ' Mono runs this timer before the dialog's Shown (its first search) is raised.
                                      If S Is Nothing OrElse S.DGVINVOICE.DataSource Is Nothing Then Exit Sub
                                      ' On the first usable tick the type and document filters are
                                      ' cleared, the end date is set to today, and Show is
                                      ' clicked. Searched makes the next ticks pick instead.
                                      If Not Searched Then
                                          VoucherTests.SelectNone(S.CmbGaidType, S.CmbDoc)
                                          S.DTTo.Text = Today
                                          S.BtnShow.PerformClick()
                                          Searched = True
                                      ElseIf S.DGVINVOICE.Rows.Count > 1 Then
                                          Pick.Stop()
                                          ' MoveCode is compared as text, so the cell may hold a
                                          ' number or a string.
                                          Dim Row = S.DGVINVOICE.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("MoveCode").Value) = "2")
                                          S.DGVINVOICE.CurrentCell = Row.Cells("MoveCode")
                                          S.BtnTransfer.PerformClick()
                                      End If
                                  End Sub
            Pick.Start()
            Dim F As New Accounting.FrmMovementsEntry
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            ' The current cell is on the first line of the loaded entry, the line whose document
            ' is moved.
            F.DGVINVOICE.CurrentCell = F.DGVINVOICE.Rows(0).Cells("AccID")
            F.FrmTransferDocNo.PerformClick()
            ' Entry 1's two lines of 60 now belong to entry 2: 2 + 2 = 4 lines and 10 + 60 = 70
            ' debit. Entry 1 is left without lines and is gone.
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from MoveGaid where MoveID=1"))
            Assert.Equal(4L, TestSession.Scalar(Con, "select count(*) from MoveGaidDetails where MovementID=2"))
            Assert.Equal(70D, CDec(TestSession.Scalar(Con, "select DebitGaid from MoveGaid where MoveID=2")))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AccountAddedFromTheJournalEntry()
        Dim Con = VoucherTests.LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes), Drive As New Timer With {.Interval = 50}
            ' The chart dialog: a main account chosen, saved first without a name (refused), then with one.
            AddHandler Drive.Tick, Sub()
                                       Dim D = Application.OpenForms.OfType(Of Accounting.FrmChartAccount).FirstOrDefault()
                                       ' Nodes.Find with True searches every level by key. The
                                       ' tick waits until the dialog is visible and main account
                                       ' 11 is in the tree.
                                       If D Is Nothing OrElse Not D.Visible OrElse D.TreeViewAccount.Nodes.Find("11", True).Length = 0 Then Exit Sub
                                       Drive.Stop()
                                       D.TreeViewAccount.SelectedNode = D.TreeViewAccount.Nodes.Find("11", True)(0)
                                       ' This first save has no name yet. It is refused with
                                       ' TxtAccountNameN, the only message the test expects to
                                       ' see.
                                       D.BtnSave.PerformClick()
                                       D.TxtNameArb.Text = "Petty cash"
                                       ' The second save, now with a name, is accepted. Exit then
                                       ' closes the dialog so FrmAddAcc's click can return.
                                       D.BtnSave.PerformClick()
                                       D.BtnExit.PerformClick()
                                   End Sub
            Drive.Start()
            Dim F As New Accounting.FrmMovementsEntry
            F.Show()
            Application.DoEvents()
            F.FrmAddAcc.PerformClick()
            Assert.Equal({VoucherTests.Msg("TxtAccountNameN")}, Boxes.Texts.ToArray())
            ' The new account is 1104 under main account 11, marked MainOrSub=1, with an
            ' AccountBalance row for branch 1 and FinancialID 1.
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from TreeAccount where AccID='1104' and MainAccountNo='11' and MainOrSub=1 and AccNameEng='Petty cash'"))
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from AccountBalance where AccID='1104' and BranchID=1 and FinancialID=1"))
            ' The journal form's account list already holds 1104, so selecting it by value shows
            ' the new name.
            F.CmbAccountName.SelectedValue = "1104"
            Assert.Equal("Petty cash", F.CmbAccountName.Text)
            F.Close()
        End Using
    End Sub
End Class
