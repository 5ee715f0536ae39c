' Searches accounting documents through the PostDocment stored procedure, lets the user tick rows
' in DGVINVOICE, posts the ticked rows on a background worker, and prints either the whole result
' or each ticked document on its own. Load fills the document-type list and the number format, and
' Shown loads permissions and runs the first search. FillGridSearch binds the procedure's result
' through the shared DataSet Tb, which BTNPRINTED later hands to the report. BtnPost starts
' backgroundWorker1, whose DoWork runs BtnPostDocument over the ticked rows and reports progress
' after each one; RunWorkerCompleted re-enables posting and searches again. Double-clicking a row
' opens that document's own form, chosen by the row's FrmValue, while BtnMultPrint picks a report
' function from the selected document type.
Imports System.Data
Imports System.Data.SqlClient
Public Class FrmPostDocumnets
    ''' <summary>
    ''' Shared helper instance. Every Clsmain call in the form goes through this one object,
    ''' including the calls made from the worker thread during posting.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Holds the last search result in table View_PostDocment. FillGridSearch clears it, refills it
    ''' and binds the grid to that table, and BTNPRINTED hands the same DataSet to the report, so
    ''' the printed list is the result of the latest search.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Recreated by each search in FillGridSearch and kept afterwards as a field.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder

    ''' <summary>
    ''' Runs before the form is shown. It sets the start date from Clsmain.GetSetting("D"), which is
    ''' a different method from this form's GetSetting, fills the document-type combo with the name
    ''' column for the current language, applies the number format and selects the defaults. No
    ''' search runs here; the first one waits for Shown, after the user's permissions are loaded.
    ''' </summary>
    Private Sub PostDocumnets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DTFrom.Text = Clsmain.GetSetting("D")
        If currentLanguage = "ar-Sa" Then
            ' Both languages use the same filter and change only the display column: MDDName for
            ' ar-Sa and MDDNameEng for en-Us. MDDValueNo is the value later sent as @Frm and
            ' tested in BtnMultPrint_Click. Any other language leaves the combo unfilled.
            Clsmain.FILLCOMBOBOX66("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue in (4,7) and MDDValueNo Not IN(8,11,20,25,26,27,29,35,36,38,104,105,107,103)", CmbDocmnetType)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX66("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue in (4,7) and MDDValueNo Not IN(8,11,20,25,26,27,29,35,36,38,104,105,107,103)", CmbDocmnetType)
        End If
        ' GetSetting formats the Net column here, before any data is bound, so Net has to exist as
        ' a designed column of DGVINVOICE by this point.
        GetSetting()
        ' These are the defaults for the first search. With CmbType at index 2, FillGridSearch
        ' sends @TypePost 0, and that index is the only case in which the post, select-all and
        ' unselect buttons can be enabled.
        CmbDocmnetType.SelectedValue = 0
        CmbType.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' Reads the first row of SettingSystem and derives the price format from its PriceDeci text.
    ''' Only the reader's first row is used. If the table is empty nothing changes, and any error,
    ''' including a missing Net column, is swallowed so the grid keeps its default format.
    ''' </summary>
    Sub GetSetting()
        Try
            Using con As New SqlClient.SqlConnection
            con.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = con
            con.Open()
            cmd.CommandText = "SELECT * FROM  SettingSystem"
            Dim reader As SqlClient.SqlDataReader
            reader = cmd.ExecuteReader()
            If reader.Read Then
                Price3 = reader("PriceDeci")
                ' Length minus two gives the number of decimal places. For a PriceDeci of "0.000"
                ' the length is 5, so Price3D is 3, Net is formatted "N3" and Price3T becomes
                ' "##,##0.000". A two-character pattern gives "N0".
                Price3D = Val(Len(Price3)) - 2
                Price3T = "##,##" & Price3
                DGVINVOICE.Columns("Net").DefaultCellStyle.Format = "N" & Price3D
            End If
            cmd.Dispose()
            reader.Close()
            con.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies permission numbers 219 and 220 from PermissionString to the show and post buttons.
    ''' It depends on Shown loading PermissionString first. FillGridSearch tests 220 again itself,
    ''' so the post button's final state is set there.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim objPermissions As New Classes.ClsPermissions
        BtnShow.Enabled = objPermissions.HasPermission(PermissionString, 219)
        BtnPost.Enabled = objPermissions.HasPermission(PermissionString, 220)
    End Sub

    ''' <summary>
    ''' Runs PostDocment with the current filters, binds the result to DGVINVOICE through Tb, then
    ''' sets the button states from the filter type, the selected document type and permission 220.
    ''' It is called from BtnShow, F5, Shown and after posting finishes. Errors appear in a message
    ''' box titled by GetMsg("HeaderRepN"). Clsmain.DBOperation and closing the wait form follow the
    ''' Try block, so they run on both the success and the error path.
    ''' </summary>
    Private Sub FillGridSearch()
        ' Returns at once while posting runs, so the grid is not rebound while BtnPostDocument is
        ' walking its rows on the worker thread.
        If backgroundWorker1.IsBusy Then Exit Sub
        Dim frmPleaseWait As New Classes.FrmPleaseWait
        frmPleaseWait.Show()
        ' DoEvents lets the wait form paint before the query blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()
        Try
            Dim Selectedfrm As Integer = 0
            Dim Posttype As Integer = 0
            ' Maps the combo index to @TypePost in reverse order: index 0 sends 2, index 1 sends 1
            ' and index 2 sends 0. Any other index, including -1 for no selection, leaves 0.
            If CmbType.SelectedIndex = 0 Then
                Posttype = 2
            ElseIf CmbType.SelectedIndex = 1 Then
                Posttype = 1
            ElseIf CmbType.SelectedIndex = 2 Then
                Posttype = 0
            Else
            End If

            ' With the first entry of the document-type list, @Frm stays 0; any other entry sends
            ' its MDDValueNo. The string "0" is converted to a number for this comparison.
            If CmbDocmnetType.SelectedIndex = "0" Then
            Else
                Selectedfrm = CmbDocmnetType.SelectedValue
            End If
            Using con As New SqlConnection
            Dim cmd = New SqlClient.SqlCommand
            con.ConnectionString = SqlConstring
            ' The connection was created just above, so it is still closed and this check always
            ' opens it.
            If con.State = ConnectionState.Closed Then con.Open()
            cmd = con.CreateCommand()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PostDocment"
            ' The filter texts are passed as typed. Empty boxes and blank pickers ("/  /") send
            ' empty strings, and the procedure decides what they mean.
            cmd.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
            cmd.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
            cmd.Parameters.AddWithValue("@FromDate", If(DTFrom.Text.Trim = "/  /", "", DTFrom.Text))
            cmd.Parameters.AddWithValue("@ToDate", If(DTTo.Text.Trim = "/  /", "", DTTo.Text))
            cmd.Parameters.AddWithValue("@BranchID", BranchID)
            cmd.Parameters.AddWithValue("@FileYear", FinancialID)
            cmd.Parameters.AddWithValue("@Frm", Selectedfrm)
            cmd.Parameters.AddWithValue("@TypePost", Posttype)
            cmd.Parameters.AddWithValue("@FromTime", FromTime.Text)
            cmd.Parameters.AddWithValue("@ToTime", ToTime.Text)
            ' @Ln is 0 for ar-Sa and 1 for en-Us. With any other language the parameter is not
            ' added at all.
            If currentLanguage = "ar-Sa" Then
                cmd.Parameters.AddWithValue("@Ln", 0)
            ElseIf currentLanguage = "en-Us" Then
                cmd.Parameters.AddWithValue("@Ln", 1)
            End If
            ' The adapter is built from the command text and then given cmd as its SelectCommand.
            ' As a result, Fill runs the stored-procedure command with all the parameters above,
            ' not a plain text command.
            Ad = New SqlDataAdapter(cmd.CommandText, con)
            Ad.SelectCommand = cmd
            ' Clearing first keeps rows from one search from being appended to the previous
            ' result, because Fill adds rows to an existing table of the same name.
            Tb.Clear()
            Ad.Fill(Tb, "View_PostDocment")
            ' Binding raises RowsAdded, which renumbers SR, and CellFormatting, which colours the
            ' TypePost, Net and SR cells.
            DGVINVOICE.DataSource = (Tb.Tables("View_PostDocment"))
            cmd.Dispose()
            con.Close()
            End Using
            If DGVINVOICE.Rows.Count > 0 Then
                BtnPost.Enabled = True
            Else
                BtnPost.Enabled = False
            End If
            ' This block sets the post button's final state whatever the row-count test above
            ' decided. It is enabled only at CmbType index 2 with permission 220, and the
            ' select-all and unselect buttons follow the same index.
            If CmbType.SelectedIndex = 2 Then
                BtnPost.Enabled = (New Classes.ClsPermissions).HasPermission(PermissionString, 220)
                BtnSelectAll.Enabled = True
                BtnUnselected.Enabled = True
            Else
                BtnPost.Enabled = False
                BtnSelectAll.Enabled = False
                BtnUnselected.Enabled = False
            End If
            ' BtnMultPrint_Click chooses its report function from CmbDocmnetType.SelectedValue, so
            ' printing each document needs one type selected. With the first entry, value 0, the
            ' button stays disabled.
            If CmbDocmnetType.SelectedValue <> 0 Then
                BtnMultPrint.Enabled = True
            Else
                BtnMultPrint.Enabled = False
            End If
            ' Leaves the last row current, which also scrolls the grid to its end.
            MoveRow()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Clsmain.DBOperation()
        frmPleaseWait.Close()
    End Sub

    ''' <summary>
    ''' Makes the DocNo cell of the last row the current cell. An empty grid is skipped, and any
    ''' failure, such as a hidden DocNo column, is swallowed.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE.Item("DocNo", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the entry form for the current row as a child of the same MDI parent, choosing the
    ''' form by the row's FrmValue. Values 14 and 15 open a simple or composite voucher form. Values
    ''' 16, 17 and 37 pass DocNo to GetTypeAddj with 0 first, and 21 and 22 pass InvoiceCode to
    ''' GetTypeAddjR. Any other FrmValue does nothing, and errors, such as a double-click with no
    ''' current row, are ignored.
    ''' </summary>
    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        Try
            ' ToString yields text, which VB converts to a number for the comparison with 14. A
            ' non-numeric value throws and lands in the empty Catch.
            If DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 14 Then
                ' GetCount9 receives the voucher code, voucher kind "0", the branch and the year.
                ' A result of exactly 1 opens FrmPaymentVouchers and any other result opens
                ' FrmPaymentVouchersComposite; the receipt branch below does the same with kind
                ' "1".
                If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode", DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString, "FrmValueVoucher", "0", "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then
                    Dim FRM As New FrmPaymentVouchers
                    ' A stored width other than "0" replaces the form's width; "0" keeps the
                    ' designed width.
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Vou")
                    FRM.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    FRM.MdiParent = Me.MdiParent
                    FRM.Show()
                Else
                    Dim FRM As New FrmPaymentVouchersComposite
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Vou")
                    FRM.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    FRM.MdiParent = Me.MdiParent
                    FRM.Show()
                End If
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 15 Then
                If Clsmain.GetCount9("ViewAllVouchers_VouchersDetails", "VoucherCode", DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString, "FrmValueVoucher", "1", "BranchID", BranchID, "FinancialID", FinancialID) = 1 Then
                    Dim FRM As New FrmReceiptVouchers
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Vou")
                    FRM.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    FRM.MdiParent = Me.MdiParent
                    FRM.Show()
                Else
                    Dim FRM As New FrmReceiptVouchersComposite
                    If Clsmain.GetSizeWForm("Vou") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Vou")
                    FRM.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                    FRM.MdiParent = Me.MdiParent
                    FRM.Show()
                End If
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 16 Then
                ' FrmMovementsEntry is the only form here that is opened without applying a stored
                ' width.
                Dim FRM As New FrmMovementsEntry
                FRM.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                FRM.MdiParent = Me.MdiParent
                FRM.Show()
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 17 Then
                Dim FRM As New FrmDiscountVouchers
                If Clsmain.GetSizeWForm("Vou") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Vou")
                FRM.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                FRM.MdiParent = Me.MdiParent
                FRM.Show()
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 21 Then
                Dim FRM As New FrmFxiedAsset
                ' The asset form reads its width from the "Ass" key instead of "Vou". Values 21
                ' and 22 open the same form in the same way.
                If Clsmain.GetSizeWForm("Ass") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Ass")
                FRM.GetTypeAddjR(DGVINVOICE.CurrentRow.Cells("InvoiceCode").Value.ToString)
                FRM.MdiParent = Me.MdiParent
                FRM.Show()
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 22 Then
                Dim FRM As New FrmFxiedAsset
                If Clsmain.GetSizeWForm("Ass") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Ass")
                FRM.GetTypeAddjR(DGVINVOICE.CurrentRow.Cells("InvoiceCode").Value.ToString)
                FRM.MdiParent = Me.MdiParent
                FRM.Show()
            ElseIf DGVINVOICE.CurrentRow.Cells("FrmValue").Value.ToString = 37 Then
                Dim FRM As New FrmBankDeposits
                If Clsmain.GetSizeWForm("Vou") <> "0" Then FRM.Width = Clsmain.GetSizeWForm("Vou")
                FRM.GetTypeAddj(0, DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString)
                FRM.MdiParent = Me.MdiParent
                FRM.Show()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so the filter fields can be walked with Enter. F5 and F4 only act
    ''' when their buttons are enabled. The base processing follows, so every key still goes through
    ''' normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then SendKeys.Send("{TAB}")
        If keyData = Keys.F5 Then
            If BtnShow.Enabled = True Then
                FillGridSearch()
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        End If
        ' Escape closes the form. keyData includes modifier flags, so Shift+Escape or Ctrl+F5
        ' matches none of these tests.
        If keyData = Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Because a handler exists, the grid does not show its default error dialog for formatting or
    ''' parsing failures. The Try body is empty, so nothing is reported.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            Dim errStr As String = _
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    Private Sub BtnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPost.Click
        SAVERECORD()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then starts backgroundWorker1 with a MyWorkerClass instance and
    ''' disables BtnPost until RunWorkerCompleted turns it back on. Cancel returns without any
    ''' change. If the worker is already busy, the bar is shown but no new run starts.
    ''' </summary>
    Sub SAVERECORD()
        Try
            ' Only OK continues. Cancel, or closing the box, returns without touching the worker.
            Dim resault As String = MessageBox.Show(Clsmain.GetMsg("PostDoc"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If resault = MsgBoxResult.Ok Then
                progressBar1.Visible = True
                Dim obj As New MyWorkerClass()
                If Not backgroundWorker1.IsBusy Then
                    ' The maximum is the number of ticked rows, while BtnPostDocument reports
                    ' zero-based indexes. With 4 ticked rows the maximum is 4 and the reported
                    ' values run from 0 to 3.
                    progressBar1.Maximum = CInt(Val(CountRecord))
                    backgroundWorker1.RunWorkerAsync(obj)
                    BtnPost.Enabled = False
                End If
            Else
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread from DoWork. It reads the GaidOnly setting and passes "0" or "1"
    ''' to GetDatePost, then calls ValdationPostDoc once per ticked row with its FrmValue, key and
    ''' Net, reporting progress after each, and finally calls ZeroGaid. Nothing happens when no row
    ''' is ticked. An exception ends the loop silently, so later rows are not processed and ZeroGaid
    ''' is not called.
    ''' </summary>
    Public Sub BtnPostDocument(ByVal obj As MyWorkerClass)
        Try
            Dim x1 As Long = 0
            Dim SGaid As String = Clsmain.GetEnter2("SettingSystem", "GaidOnly")
            If CHECKANYCOULMES() = True Then
                ' GaidOnly arrives as text and CBool turns it into a Boolean. False sends "0" to
                ' GetDatePost and True sends "1".
                If Not CBool(SGaid) Then
                    Clsmain.GetDatePost("0")
                Else
                    Clsmain.GetDatePost("1")
                End If
                For Each dr As DataGridViewRow In DGVINVOICE.Rows
                    If Not dr.IsNewRow Then
                        ' Only rows ticked in TypePost are posted; all other rows are skipped.
                        If Not IsDBNull(dr.Cells("TypePost").Value) And dr.Cells("TypePost").Value = True Then
                            ' FrmValue 21 is keyed by DocNo, and every other type by InvoiceCode.
                            If dr.Cells("FrmValue").Value.ToString = "21" Then
                                Clsmain.ValdationPostDoc(dr.Cells("FrmValue").Value, dr.Cells("DocNo").Value, dr.Cells("Net").Value)
                            Else
                                Clsmain.ValdationPostDoc(dr.Cells("FrmValue").Value, dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                            End If

                            ' x1 is the zero-based position among the ticked rows, so the first
                            ' report sends 0. ProgressChanged shows that value plus one as the
                            ' processed count.
                            backgroundWorker1.ReportProgress(x1, obj)
                            x1 += 1
                            ' Pauses the worker for one millisecond after each row.
                            System.Threading.Thread.Sleep(1)
                        End If
                    End If
                Next
                Clsmain.ZeroGaid()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Colours the TypePost and Net cells of the row being formatted: pink when TypePost reads as
    ''' "True", aquamarine otherwise. SR always gets the dark blue of RGB 11, 67, 123. This runs on
    ''' every repaint, so ticking or unticking a row changes its colour the next time it is drawn.
    ''' Any failure is ignored, leaving the cell's previous colour.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            ' The comparison with the string "True" is done through VB conversion, so both a
            ' Boolean True and the text "True" match.
            If DGVINVOICE.Rows(e.RowIndex).Cells("TypePost").Value = "True" Then
                Me.DGVINVOICE(Me.DGVINVOICE.Columns("TypePost").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
                Me.DGVINVOICE(Me.DGVINVOICE.Columns("Net").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
            Else
                Me.DGVINVOICE(Me.DGVINVOICE.Columns("TypePost").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Aquamarine
                Me.DGVINVOICE(Me.DGVINVOICE.Columns("Net").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Aquamarine
            End If
            Me.DGVINVOICE(Me.DGVINVOICE.Columns("SR").Index, Me.DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(123, Byte), Integer))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers SR from 1 over all real rows whenever rows are added, skipping the new-row
    ''' placeholder. After a search that returns 3 rows, SR reads 1, 2, 3. Each renumbering walks
    ''' the whole grid, not only the added rows.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim num As Integer = 1
            For Each dr As DataGridViewRow In DGVINVOICE.Rows
                If Not dr.IsNewRow Then
                    dr.Cells("SR").Value = num
                    num += 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub

    Private Sub FrmPostDocumnets_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' PermissionString is read from UserDataPermission for the logged-in user and the current
        ' branch. It must be loaded before SetThisFormPermissions and before the first
        ' FillGridSearch, because both test it.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        FillGridSearch()
    End Sub

    Private Sub BtnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectAll.Click
        SelectALLTrue()
    End Sub

    Private Sub BtnUnselected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnselected.Click
        SelectALLFalse()
    End Sub

    ''' <summary>
    ''' Ticks every row by writing True into TypePost. Only the grid changes; nothing is posted
    ''' until BtnPost is used.
    ''' </summary>
    Private Sub SelectALLTrue()
        For Each dr As DataGridViewRow In DGVINVOICE.Rows
            dr.Cells("TypePost").Value = True
        Next
    End Sub

    ''' <summary>
    ''' Clears TypePost on every row, the reverse of SelectALLTrue.
    ''' </summary>
    Private Sub SelectALLFalse()
        For Each dr As DataGridViewRow In DGVINVOICE.Rows
            dr.Cells("TypePost").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Returns True at the first row whose TypePost is True and stops scanning there. An empty
    ''' grid, or one with no ticked row, gives False, and BtnPostDocument then skips the whole
    ''' posting run.
    ''' </summary>
    Function CHECKANYCOULMES() As Boolean
        Dim FOUND As Boolean = False
        For Each dr As DataGridViewRow In DGVINVOICE.Rows
            If dr.Cells("TypePost").Value = True Then
                FOUND = True
                Exit For
            End If
        Next
        Return FOUND
    End Function
    ''' <summary>
    ''' Counts the rows whose TypePost is True, adding 1 through Val at each match, and returns the
    ''' count as an Object. With 3 ticked rows it returns 3, which SAVERECORD uses as the progress
    ''' bar's maximum.
    ''' </summary>
    Function CountRecord()
        Dim CR As Object = 0
        For Each dr As DataGridViewRow In DGVINVOICE.Rows
            If dr.Cells("TypePost").Value = True Then
                CR = Val(CR) + 1
            End If
        Next
        Return CR
    End Function


    ''' <summary>
    ''' Object given to RunWorkerAsync, passed by DoWork to BtnPostDocument and returned as the
    ''' UserState of each progress report.
    ''' </summary>
    Public Class MyWorkerClass
        Public EmployeeName As String
        Public EmployeeID As Integer
    End Class
    ''' <summary>
    ''' Runs off the UI thread. It unwraps the argument given to RunWorkerAsync and runs the posting
    ''' loop; when that loop returns, RunWorkerCompleted follows on the UI thread.
    ''' </summary>
    Private Sub backgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles backgroundWorker1.DoWork
        Try
            Dim input As MyWorkerClass = DirectCast(e.Argument, MyWorkerClass)
            BtnPostDocument(input)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Raised on the UI thread for each ReportProgress call. The bar takes the zero-based row index
    ''' and the label shows it plus one, so the third ticked row gives bar value 2 and "Rows
    ''' Processed : 3". The update is skipped while cancellation is pending.
    ''' </summary>
    Private Sub backgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles backgroundWorker1.ProgressChanged
        Try
            If Not backgroundWorker1.CancellationPending Then

                Dim input As MyWorkerClass = DirectCast(e.UserState, MyWorkerClass)
                progressBar1.Value = e.ProgressPercentage
                lblTotalRows.Text = "Rows Processed : " & (e.ProgressPercentage + 1).ToString()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables BtnPost, hides the bar and searches again so the grid shows the documents after
    ''' posting. FillGridSearch then resets BtnPost by its own rules.
    ''' </summary>
    Private Sub backgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backgroundWorker1.RunWorkerCompleted
        BtnPost.Enabled = True
        progressBar1.Visible = False
        FillGridSearch()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Prints the current search result as one report. The report file and heading text follow the
    ''' language, and Tb, as filled by the last FillGridSearch, is handed over with table name
    ''' View_PostDocment and no query text. The heading shows the dates as the pickers display them.
    ''' With a language other than ar-Sa or en-Us, the file name and heading stay empty. Errors are
    ''' swallowed, so a failed report shows nothing.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim DFROM As String
            Dim DTO As String
            DFROM = Format("yyyy/MM/dd HH:mm", DTFrom.Text & " " & FromTime.Text)
            DTO = Format("yyyy/MM/dd HH:mm", DTTo.Text & " " & ToTime.Text)
            Dim rptFileName As String = ""
            Dim HeadStr As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\ReportPostDoc.rpt"
                HeadStr = " تقرير ترحيلات المستندات  من تاريخ : " & DTFrom.Text & " إلى تاريخ : " & DTTo.Text & ""
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\ReportPostDocEng.rpt"
                HeadStr = " Report Of Post Douments   From Date : " & DTFrom.Text & " To Date : " & DTTo.Text & ""

            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport("", Tb, rptFileName, "View_PostDocment")
            Dim rptV As New Reports.FrmMainReport
            rptV.GetValue(2, HeadStr)
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Prints each ticked row as its own document, opening one report window per row. The report
    ''' function is chosen by the type selected in CmbDocmnetType, not by the row's own FrmValue,
    ''' and each call gets the row's InvoiceCode and Net. A selected type not listed here prints
    ''' nothing.
    ''' </summary>
    Private Sub BtnMultPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMultPrint.Click
        If DGVINVOICE.Rows.Count > 0 Then
            For Each dr As DataGridViewRow In DGVINVOICE.Rows
                If Not dr.IsNewRow Then
                    If Not IsDBNull(dr.Cells("TypePost").Value) And dr.Cells("TypePost").Value = True Then
                        ' Types 1 and 2 share the adjustment print; each other listed value maps
                        ' to exactly one print function.
                        If CmbDocmnetType.SelectedValue = 16 Then
                            BTNPRINTEDGIDDOC(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 1 Or CmbDocmnetType.SelectedValue = 2 Then
                            BTNPRINTEDAdJUST(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 3 Then
                            BTNPRINTEDINCOMING(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 4 Then
                            BTNPRINTEDOUTCOMING(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 5 Then
                            BTNPRINTEDTRNSFER(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 6 Then
                            BTNPRINTEDRECEIV(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 7 Then
                            BTNPRINTEDSTOCK(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 9 Then
                            BTNPRINTEDSALES(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 10 Then
                            BTNPRINTEDRETURNSALES(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 12 Then
                            BTNPRINTEDPURCHASE(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 13 Then
                            BTNPRINTEDRETURNPURCHASE(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 23 Then
                            BTNPRINTEDPRODCYION(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 24 Then
                            BTNPRINTEDRECEIVEPRODUCTION(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 28 Then
                            BTNPRINTEDPRODUCTIONSORT(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 30 Then
                            BTNPRINTEDJOBORDER(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 31 Then
                            BTNPRINTEDRETURNJOBORDER(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 14 Then
                            BTNPRINTEDPAYMENT(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 15 Then
                            BTNPRINTEDRECIPT(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 17 Then
                            BTNPRINTEDDISCOUNT(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        ElseIf CmbDocmnetType.SelectedValue = 37 Then
                            BTNPRINTEDDOPISTBANK(dr.Cells("InvoiceCode").Value, dr.Cells("Net").Value)
                        End If
                    End If
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Prints one voucher from ViewAllVouchers_VouchersDetails by VoucherID. The subquery looks up
    ''' the name for the row's StatsPay value among MainDataDefault entries with MDDFrmValue 12,
    ''' using the current language's column, and always aliases it MDDName so the report reads one
    ''' column name in either language. Val turns the key text into a number before it goes into the
    ''' SQL: "125" gives 125, and text without leading digits gives 0.
    ''' </summary>
    Function BTNPRINTEDDOPISTBANK(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            Dim CName = ""
            If currentLanguage = "ar-Sa" Then
                CName = "MDDName"
            ElseIf currentLanguage = "en-Us" Then
                CName = "MDDNameEng"
            End If
            sqlsstr = "Select (Select " & CName & " from MainDataDefault where MDDValueNo=ViewAllVouchers_VouchersDetails.StatsPay and MDDFrmValue=12) as MDDName, ViewAllVouchers_VouchersDetails.* from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\BankDeposits.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\BankDepositsEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllVouchers_VouchersDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                ' Each language branch passes the amount text in its own language.
                rptV.GetValue3(16, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), "0")
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValue3(16, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), "0")
            End If
            ' Every per-document print here sets Perview to 1 before Show; BTNPRINTED does not set
            ' it.
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Follows the same pattern as the other voucher prints, with one extra step. When the
    ''' PrintOptionDoc setting is True, FrmOptionsPrint is shown modally first, and an empty
    ''' TypePrint afterwards cancels the print. It is the only print function here that asks before
    ''' printing.
    ''' </summary>
    Function BTNPRINTEDPAYMENT(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim FQ As New FrmOptionsPrint
            If Clsmain.GetEnter2("SettingSystem", "PrintOptionDoc") = True Then
                FQ.ShowDialog()
                If FQ.TypePrint = "" Then Exit Function
            End If
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\PaymentVouchersCom.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\PaymentVouchersComEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllVouchers_VouchersDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValue3(16, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), "0")
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValue3(16, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), "0")
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Prints one receipt voucher by VoucherID with the current language's report file. It passes
    ''' the amount text, built from the row's Net and the current currency names, under code 16, as
    ''' the payment and deposit prints do.
    ''' </summary>
    Function BTNPRINTEDRECIPT(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\ReveiptVouchersCom.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\ReveiptVouchersComEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllVouchers_VouchersDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValue3(16, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), "0")
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValue3(16, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), "0")
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Uses the same query as the receipt print but with the discount report files. The amount text
    ''' goes through GetValue with code 13 instead of GetValue3.
    ''' </summary>
    Function BTNPRINTEDDISCOUNT(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllVouchers_VouchersDetails where VoucherID=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\DiscountVouchers.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\DiscountVouchersEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllVouchers_VouchersDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValue(13, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr))
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValue(13, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr))
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Prints a movement entry from ViewMovementsEntry for MoveID, ordered by ID so the lines come
    ''' out in ID order. Unlike the voucher prints, it passes no amount text to the report.
    ''' </summary>
    Function BTNPRINTEDGIDDOC(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewMovementsEntry where MoveID=" & Val(DocNo) & " Order By ID"
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\MovementGaid.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\MovementGaidEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewMovementsEntry")
            Dim rptV As New Reports.FrmMainReport
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Prints document types 1 and 2 from ViewAllInvoice_InvoiceDetails by InvoiceCode. GetValueHi
    ''' gets code 2, an empty text and True, so no amount text reaches the report.
    ''' </summary>
    Function BTNPRINTEDAdJUST(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\AdjustmentEdit.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\AdjustmentEditEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            rptV.GetValueHi(2, "", True)
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Same as BTNPRINTEDAdJUST but with the OutItemsOrIncomingStocks report files.
    ''' BTNPRINTEDOUTCOMING below uses the same files and the same call, so types 3 and 4 print
    ''' alike.
    ''' </summary>
    Function BTNPRINTEDINCOMING(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\OutItemsOrIncomingStocks.rpt"

            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\OutItemsOrIncomingStocksEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            rptV.GetValueHi(2, "", True)
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Identical to BTNPRINTEDINCOMING; only the document type that leads here differs.
    ''' </summary>
    Function BTNPRINTEDOUTCOMING(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\OutItemsOrIncomingStocks.rpt"

            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\OutItemsOrIncomingStocksEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            rptV.GetValueHi(2, "", True)
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 7: the InventroyStocks report files, with no amount text.
    ''' </summary>
    Function BTNPRINTEDSTOCK(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\InventroyStocks.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\InventroyStocksEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            rptV.GetValueHi(2, "", True)
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 5. GetRegValue reads ChprintTransfer for this application: the text "True" sends code 2
    ''' and any other value sends code 14, in both cases with the amount text in the current
    ''' language.
    ''' </summary>
    Function BTNPRINTEDTRNSFER(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\TransferStocks.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\TransferStocksEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintTransfer") = "True" Then
                If currentLanguage = "ar-Sa" Then
                    rptV.GetValueHi(2, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), True)
                ElseIf currentLanguage = "en-Us" Then
                    rptV.GetValueHi(2, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), True)
                End If
            Else
                If currentLanguage = "ar-Sa" Then
                    rptV.GetValueHi(14, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), True)
                ElseIf currentLanguage = "en-Us" Then
                    rptV.GetValueHi(14, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), True)
                End If
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Type 6: the ReceiveStocks report files, with the same empty-text call as the adjustment
    ''' print.
    ''' </summary>
    Function BTNPRINTEDRECEIV(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\ReceiveStocks.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\ReceiveStocksEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            rptV.GetValueHi(2, "", True)
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 12. Like the transfer print, but the switch is the ChprintPurchases value and the
    ''' amount text goes through GetValue rather than GetValueHi: "True" selects code 2 and anything
    ''' else code 14.
    ''' </summary>
    Function BTNPRINTEDPURCHASE(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\PurchasesInvoices.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\PurchasesInvoicesEng.rpt"
            End If

            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintPurchases") = "True" Then
                If currentLanguage = "ar-Sa" Then
                    rptV.GetValue(2, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr))
                ElseIf currentLanguage = "en-Us" Then
                    rptV.GetValue(2, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr))
                End If
            Else
                If currentLanguage = "ar-Sa" Then
                    rptV.GetValue(14, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr))
                ElseIf currentLanguage = "en-Us" Then
                    rptV.GetValue(14, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr))
                End If
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 13. It shares the ChprintPurchases switch with the purchase print, so both follow one
    ''' setting, but uses the PurchasesReturnInvoices report files.
    ''' </summary>
    Function BTNPRINTEDRETURNPURCHASE(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\PurchasesReturnInvoices.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\PurchasesReturnInvoicesEng.rpt"
            End If

            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "ChprintPurchases") = "True" Then
                If currentLanguage = "ar-Sa" Then
                    rptV.GetValue(2, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr))
                ElseIf currentLanguage = "en-Us" Then
                    rptV.GetValue(2, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr))
                End If
            Else
                If currentLanguage = "ar-Sa" Then
                    rptV.GetValue(14, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr))
                ElseIf currentLanguage = "en-Us" Then
                    rptV.GetValue(14, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr))
                End If
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 9: the SalesInvoices report files. The amount text goes through GetValueHi5 with code
    ''' 10 and the fixed extra arguments 0, 0, True, 0.
    ''' </summary>
    Function BTNPRINTEDSALES(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport


            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & " "
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\SalesInvoices.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\SalesInvoicesEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValueHi5(10, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), 0, 0, True, 0)
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValueHi5(10, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), 0, 0, True, 0)
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 10: the SalesReturnInvoices report files, with GetValueHi code 14 and the amount text.
    ''' </summary>
    Function BTNPRINTEDRETURNSALES(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport


            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\SalesReturnInvoices.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\SalesReturnInvoicesEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValueHi(14, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), True)
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValueHi(14, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), True)
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 23. It selects only lines whose ProductItem is '0' and adds a constant TypeProduction
    ''' column of dashes, so every row carries a TypeProduction value for the ProductionOrder
    ''' report.
    ''' </summary>
    Function BTNPRINTEDPRODCYION(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select ViewAllInvoice_InvoiceDetails.*,'--------' as TypeProduction from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & " and ProductItem='0'"
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\ProductionOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\ProductionOrderEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValueHi(2, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), True)
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValueHi(2, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), True)
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 24. One report file, ReceiveProduction.rpt, serves both languages; only the amount text
    ''' changes with the language.
    ''' </summary>
    Function BTNPRINTEDRECEIVEPRODUCTION(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport


            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & ""
            Dim rptFileName As String = ""
            rptFileName = Application.StartupPath & "\ReceiveProduction.rpt"

            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValueHi(2, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), True)
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValueHi(2, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), True)
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 28. It keeps the ProductItem '0' filter of the production print, without the added
    ''' TypeProduction column, and prints with the sorted production report files.
    ''' </summary>
    Function BTNPRINTEDPRODUCTIONSORT(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport
            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & " and ProductItem='0'"
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\ProductionOrderSorted.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\ProductionOrderSortedEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValueHi(2, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), True)
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValueHi(2, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), True)
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 30. It keeps only lines where both ProductItem and OfferItem are '0', and passes the
    ''' amount text through GetValue with code 2.
    ''' </summary>
    Function BTNPRINTEDJOBORDER(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport

            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & " and ProductItem='0' and OfferItem='0'"
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\BookingInvoice.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\BookingInvoiceEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                rptV.GetValue(2, (Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr)))
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValue(2, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr))
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Type 31. It prints every line of the document, with no ProductItem or OfferItem filter,
    ''' using the BookingInvoiceReturn report files.
    ''' </summary>
    Function BTNPRINTEDRETURNJOBORDER(ByVal DocNo As String, ByVal DocNet As String)
        Try
            Dim sqlsstr As String = ""
            Dim dsl As New Reports.DSReport


            sqlsstr = "Select * from ViewAllInvoice_InvoiceDetails where InvoiceCode=" & Val(DocNo) & " "
            Dim rptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                rptFileName = Application.StartupPath & "\BookingInvoiceReturn.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptFileName = Application.StartupPath & "\BookingInvoiceReturnEng.rpt"
            End If
            Dim rptduto As New Reports.ClsReport
            rptduto.SetvaluesForReport(sqlsstr, dsl, rptFileName, "ViewAllInvoice_InvoiceDetails")
            Dim rptV As New Reports.FrmMainReport
            If currentLanguage = "ar-Sa" Then
                ' Each language branch passes the amount text in its own language.
                rptV.GetValueHi(14, Clsmain.tafketArb(Val(DocNet), CurrName, PartCurr), True)
            ElseIf currentLanguage = "en-Us" Then
                rptV.GetValueHi(14, Clsmain.tafketEng(Val(DocNet), CurrName, PartCurr), True)
            End If
            rptV.Perview = 1
            rptV.Show()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Shared by both document-number boxes. It lets through Enter (13), the null character (0),
    ''' Backspace (8) and characters that IsNumeric accepts, such as digits. Every other key press
    ''' is discarded by setting Handled.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtToNo.KeyPress, TxtFromNo.KeyPress
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 0 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar)) = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtFromNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFromNo.TextChanged

    End Sub
End Class
