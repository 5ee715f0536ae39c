' Data-entry form for accounting entries, covering keyboard navigation, grid display, row
' reordering by drag and drop, and moving a document's detail lines to another entry. KeyDown
' handlers stop Enter from acting as a keypress, and the matching KeyUp handlers move focus to the
' next field. The grid is bound to the DataTable Tb: drag handlers reorder Tb, and FillData
' redraws the grid from it. Transferring a document runs through FrmTransferDocNo_Click, which
' asks for confirmation and then calls UpdateTrnasferDoc to change the database and reload the
' last record.
Imports System.Data.SqlClient
Imports BasicData

Partial Public Class FrmMovementsEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Suppressing the key press keeps Enter from acting on the combo box; CmbGaidType_KeyUp then
    ''' moves focus to the account name.
    ''' </summary>
    Private Sub CmbGaidType_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CmbGaidType.KeyDown
        If e.KeyCode = Keys.Enter Then : e.SuppressKeyPress = True : End If
    End Sub
    Private Sub BtnBrowse_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnBrowse.KeyDown
        If e.KeyCode = Keys.Enter Then : e.SuppressKeyPress = True : End If
    End Sub

    Private Sub TxtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyDown
        If e.KeyCode = Keys.Enter Then : e.SuppressKeyPress = True : End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the add-item button. F5 opens a modal picker and copies its chosen text
    ''' into the note, but only when a non-empty value comes back, so cancelling keeps the current
    ''' note. On Error Resume Next skips any failing statement silently.
    ''' </summary>
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnAddItem.Focus()
                Exit Select

            Case Keys.F5
                Dim fr As New FrmDetailsDocments
                fr.Frm = "GD"
                fr.ShowDialog()
                If fr.Des <> "" Then
                    TxtNote.Text = fr.Des
                End If

                Exit Select
        End Select

    End Sub

    Private Sub TxtNote_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

    End Sub

    Private Sub DTDocNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTDocNo.KeyDown
        If e.KeyCode = Keys.Enter Then : e.SuppressKeyPress = True : End If
    End Sub


    ''' <summary>
    ''' Enter continues the focus chain TxtTime → CmbGaidType → CmbAccountName.
    ''' </summary>
    Private Sub CmbGaidType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbGaidType.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter


                CmbAccountName.Focus()

                Exit Select
        End Select
    End Sub

    Private Sub CmbGaidType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGaidType.SelectedIndexChanged

    End Sub


    Private Sub DTDocNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTDocNo.ValueChanged


    End Sub

    Private Sub TxtTime_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTime.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter


                CmbGaidType.Focus()

                Exit Select

        End Select
    End Sub

    Private Sub TxtTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTime.TextChanged

    End Sub


    Private Sub DGVINVOICE_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub TxtAccountNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAccountNo.TextChanged


    End Sub

    Private Sub FrmRepGaid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmRepGaid.Click
        ' NEWRECORD1 runs only when an entry number is present; a blank or whitespace-only number
        ' does nothing.
        If TxtEntryNo.Text.Trim <> "" Then NEWRECORD1()
    End Sub

    ''' <summary>
    ''' The menu item's Checked state is flipped by hand here. The horizontal scrollbar is offered
    ''' only while the cost center column is shown.
    ''' </summary>
    Private Sub FrmShowCost_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmShowCost.Click
        If FrmShowCost.Checked = True Then
            DGVINVOICE.ScrollBars = ScrollBars.Vertical

            DGVINVOICE.Columns("CostCenter").Visible = False
            FrmShowCost.Checked = False
        Else
            DGVINVOICE.ScrollBars = ScrollBars.Both
            DGVINVOICE.Columns("CostCenter").Visible = True
            FrmShowCost.Checked = True
        End If
    End Sub

    Private Sub FrmAddAcc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAddAcc.Click
        Dim F As New FrmChartAccount
        F.ShowDialog()
        ' Reloading the accounts after the chart-of-accounts dialog closes lets accounts added
        ' there appear on this form.
        FillAccount()
    End Sub

    ''' <summary>
    ''' This runs on every row repaint but always reads the current row, not the painted one. The
    ''' mask is cleared first, so it is applied only when GetBalanceAcc returns True for the current
    ''' account. With no current row, CurrentRow is Nothing, and the resulting exception just exits.
    ''' </summary>
    Private Sub DGVINVOICE_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DGVINVOICE.RowPostPaint
        Try
            TxtBalance.PasswordChar = ""
            If Clsmain.GetBalanceAcc(DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString, PermissionStringAcc) = True Then TxtBalance.PasswordChar = "*"
            TxtBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString)))
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub


    Private Sub BtnBrowseCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBrowseCenter.Click
        Dim fr As New FrmSearchData
        fr.Frm = "1"
        fr.ShowDialog()
        ' A search result of "0" is mapped to the numeric value 0 before it is assigned; any other
        ' result is used as returned.
        CmbCostCenter.SelectedValue = If(fr.NOR = "0", 0, fr.NOR)
        CmbCostCenter.Focus()
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged
        Try
            ' The center code is filled in only while saving is enabled. Changes to the selection
            ' at other times leave TxtCenterNo as it is.
            If BtnSave.Enabled = True Then
                TxtCenterNo.Text = Clsmain.GetEnter4("MainData", "MDCodeID", "MDCode", (CmbCostCenter.SelectedValue))
            End If
        Catch ex As Exception
            Exit Sub
        End Try


    End Sub

    Private Sub DGVINVOICE_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVINVOICE.MouseMove

        ' A drag starts only while the left button is held and the pointer has left
        ' dragBoxFromMouseDown. An empty rectangle means no drag is armed. DoDragDrop blocks until
        ' the drop finishes.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then

            ' If the mouse moves outside the rectangle, start the drag.

            If dragBoxFromMouseDown <> Rectangle.Empty AndAlso Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then

                ' Proceed with the drag and drop, passing in the row.
                Dim dropEffect As DragDropEffects = DGVINVOICE.DoDragDrop(DGVINVOICE.Rows(rowIndexFromMouseDown), DragDropEffects.Move)

            End If
        End If
    End Sub

    Private Sub DGVINVOICE_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DGVINVOICE.DragOver
        ' Always reporting Move is what lets the Move check in DragDrop pass.
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub DGVINVOICE_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DGVINVOICE.DragDrop
        Try
            Dim clientPoint As Point = DGVINVOICE.PointToClient(New Point(e.X, e.Y))
            ' The target is one past the row under the pointer. For rows A,B,C,D,E, dragging A (0)
            ' onto C (2) gives 3; after A is removed, inserting at 3 yields B,C,D,A,E. Dropping
            ' outside any row gives -1+1 = 0, the top.
            rowIndexOfItemUnderMouseToDrop = Me.DGVINVOICE.HitTest(clientPoint.X, clientPoint.Y).RowIndex + 1


            If (e.Effect = DragDropEffects.Move) Then
                Dim Dr As DataRow
                Dr = Tb.NewRow()
                ' The values are copied into a new row before RemoveAt, because the removed row
                ' cannot be reinserted.
                Dr.ItemArray = Tb.Rows(rowIndexFromMouseDown).ItemArray
                Tb.Rows.RemoveAt(rowIndexFromMouseDown)
                Tb.Rows.InsertAt(Dr, rowIndexOfItemUnderMouseToDrop)

                FillData()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Public Sub UpdateTrnasferDoc(ByVal GID As String, DocNo As String)
        Dim con = New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd = New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text
        Dim r As Integer
        Try

            r = 0
            cmd.CommandText = "Update MoveGaidDetails Set MovementID=@GID where MovementID=@ID and DocNo=@DocNo"
            cmd.Parameters.AddWithValue("@GID", GID)
            cmd.Parameters.AddWithValue("@ID", TxtID.Text)
            cmd.Parameters.AddWithValue("@DocNo", DocNo)
            r = cmd.ExecuteNonQuery
            If r > 0 Then
                r = 0
                Clsmain.SaveAllTransfer("تعديل سند قيد - نقل مستند إلية", 35, 1, GID, BranchID)
                Clsmain.UPDATERECORDGAIDDEBITORCREDIT(GID)

            End If
            ' The source header is deleted only if it belongs to this branch and no detail line
            ' references it any more.
            cmd.CommandText = "Delete from MoveGaid where MoveID=@ID and BranchID=@BranchID and MoveID not in (Select MovementID from MoveGaidDetails)"
            cmd.Parameters.AddWithValue("@BranchID", BranchID)
            r = cmd.ExecuteNonQuery
            ' When the source was deleted, the deletion is logged and the entry list is refilled.
            ' Otherwise the source stays, so its change is logged and its totals are recomputed.
            If r > 0 Then
                Clsmain.SaveAllTransfer("حذف سند قيد -نقل مستند منه", 35, 2, TxtID.Text, BranchID)
                Clsmain.FILLCOMBOBOXUSER6("MoveGaid", "MoveCode", "MoveID", "BranchID", BranchID, LisNo, "", PermissionString)


            Else : Clsmain.SaveAllTransfer("تعديل سند قيد - نقل مستند منه", 35, 1, TxtID.Text, BranchID)
                Clsmain.UPDATERECORDGAIDDEBITORCREDIT(TxtID.Text)

            End If
            BTNLASTRECORD()

            Beep()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The Catch reports every error without rethrowing, so these lines run whether or not a
        ' statement inside the Try failed.
        cmd.Dispose()
        con.Close()
    End Sub
    Private Sub FrmTransferDocNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmTransferDocNo.Click
        Try

            ' Lines whose GaneralType is "16" cannot be transferred; the menu item does nothing
            ' for them.
            If DGVINVOICE.CurrentRow.Cells("GaneralType").Value <> "16" Then
                Dim FR As New FrmReportOfSearchGaid
                FR.ShowDialog()
                ' The target entry is read from the search form's grid after it closes. Any
                ' failure, such as that grid having no current row, is swallowed by the empty
                ' Catch.
                Dim Gid = FR.DGVINVOICE.CurrentRow.Cells("MoveID").Value.ToString
                Dim No = FR.DGVINVOICE.CurrentRow.Cells("MoveCode").Value.ToString
                If Gid <> "" Then
                    ' Transferring into the entry already shown is refused with a message.
                    ' Otherwise the user confirms a message that names the document type, document
                    ' number, source and target entries.
                    If TxtEntryNo.Text <> No Then
                        Dim A As String = MessageBox.Show(Clsmain.GetMsg("TranDoc") & Clsmain.MaxAccount("SELECT MDDName FROM MainDataDefault where MDDFrmValue in(4,7) and MDDValueNo=" & DGVINVOICE.CurrentRow.Cells("GaneralType").Value & "") & Clsmain.GetMsg("DocNo") & DGVINVOICE.CurrentRow.Cells("DocNo").Value & vbNewLine & Clsmain.GetMsg("FromGaid") &
                            TxtEntryNo.Text & Clsmain.GetMsg("ToGaid") & No & vbNewLine & Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If A = vbYes Then
                            UpdateTrnasferDoc(Gid, DGVINVOICE.CurrentRow.Cells("DocNo").Value)
                        End If
                    Else
                        MessageBox.Show(Clsmain.GetMsg("DoNotTransfer"), Clsmain.GetMsg("HeaderRepN"))
                    End If

                End If

            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BtnArchive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnArchive.Click
        BTNARCHIVERECORED()
    End Sub
    Public Sub BTNARCHIVERECORED()
        ' The scanner form is opened only when an entry number exists, with FrmR fixed to 1.
        If TxtEntryNo.Text <> "" Then
            Dim F As New FrmScanerDoc
            F.DocNoR = TxtEntryNo.Text
            F.FrmR = 1
            F.ShowDialog()
        End If
    End Sub

    Private Sub BtnPost_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPost.Click
        UpdateDoneGaid()
    End Sub

    Public Function UpdateDoneGaid()
        Try
            ' Toggling ChPost and then saving persists the flipped posted state. X is set to True
            ' before the save runs.
            X = True
            If ChPost.Checked = True Then
                ChPost.Checked = False
            Else
                ChPost.Checked = True
            End If
            BTNSAVEANDUPDATERECORD()


        Catch ex As Exception
            Exit Function
        End Try

    End Function

    Private Sub TxtDebitNet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDebitNet.TextChanged

    End Sub
End Class
