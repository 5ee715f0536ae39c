' Drives the browse and edit screen for accounting journal entries: it loads settings and lookup
' lists, fills a navigation list of entry numbers, and shows one entry's header and detail lines.
' The work starts in the Load handler, which fills the combo boxes and reads the system settings.
' The Shown handler then loads permissions, fills the entry list and opens either the entry passed
' in through GetTypeAddj or the last one. Each display runs GetInvoiceShow, which loads the data,
' updates the navigation buttons and then narrows edit and delete rights. Shared fields such as
' PermissionString, FYear, DocNoR and the adapter trio Ad/cmd/Tb carry state between these steps.
Imports System.IO.File
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports Classes.ClsMain
Imports Classes.clsMain.Ordering
Imports BasicData
Imports CrystalDecisions.CrystalReports.Engine
Imports Reports
Imports CrystalDecisions.Shared

Partial Public Class FrmMovementsEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors the layout horizontally for left-to-right languages: each child of a top-level panel
    ''' gets Left = panel width - (Left + Width). For example, in a 500-wide panel, a control at
    ''' Left 20 with Width 100 moves to Left 380. Only direct children of panels placed directly on
    ''' the form are moved.
    ''' </summary>
    Sub flipflop()
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is Panel Then
                For Each c As Control In ctrl.Controls
                    With c
                        .Location = New Point(Val(ctrl.Width - (c.Left + c.Width)), c.Top)
                    End With
                Next
            End If
        Next

        DGVINVOICE.RightToLeft = False
    End Sub

    ''' <summary>
    ''' An exception in any step skips every step after it, so the order matters: combo boxes and
    ''' settings must be ready before the account lists are filled.
    ''' </summary>
    Private Sub FrmMovementsEntry_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            LblBrCode.Text = BranchCodeNo

            BGCOLOR()

            ' Only the two exact culture strings are handled; any other value leaves both combo
            ' boxes empty and keeps the right-to-left layout.
            If currentLanguage = "ar-Sa" Then
                Call Clsmain.FILLCOMBOBOXORDER6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "5", CmbGaidType)
                Call Clsmain.FILLCOMBOBOX6("MainData", "MName", "MDCode", "MFrmValue", "5", CostCenter)
            ElseIf currentLanguage = "en-Us" Then
                Call Clsmain.FILLCOMBOBOXORDER6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "5", CmbGaidType)
                Call Clsmain.FILLCOMBOBOX6("MainData", "MNameEng", "MDCode", "MFrmValue", "5", CostCenter)
                Call flipflop()
            End If

            GetSetting()
            ' Selecting index 0 assumes the entry-type list returned at least one row; on an empty
            ' list the exception ends the Load handler here.
            CmbGaidType.SelectedIndex = 0
            '===================================================================================================================
            FillComboBoxes()
            FillAccount()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills both account controls with the same table, filter pairs and branch/financial-year
    ''' values, so their lists match; only the display column changes with the language.
    ''' </summary>
    Sub FillAccount()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName) ' Ar
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountName)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountName)
        End If
    End Sub

    ''' <summary>
    ''' Reads the first row of SettingSystem into shared fields and sets the decimal format of the
    ''' grid's amount columns. If the query fails, the exception is swallowed and the fields keep
    ''' their earlier values; Finally closes the connection either way.
    ''' </summary>
    Sub GetSetting()
        Dim Mastercn As New SqlConnection
        Try
            Mastercn.ConnectionString = SqlConstring
            Dim MasterCmd As New SqlCommand
            MasterCmd.Connection = Mastercn
            Mastercn.Open()
            MasterCmd.CommandText = ("SELECT * FROM  SettingSystem")
            Dim dr As SqlDataReader
            dr = MasterCmd.ExecuteReader
            If dr.Read Then
                CalnderID = Val(dr.Item("TypeCalendarNo"))
                RepDis = dr.Item("RepDescGaid")
                GaidSerialNo = dr.Item("GaidNoSerial")
                ChangeUserNo = dr.Item("ChangeUserDoc")

                'Decimal
                Price3 = dr.Item("PriceDeci")
                ' The decimal count is the length of the PriceDeci text minus two. For example,
                ' "0.000" has length 5, which gives 3 decimals, the grid format "N3" and Price3T
                ' "##,##0.000".
                Price3D = (Val(Len(Price3)) - 2)
                Price3T = "##,##" & Price3

                DGVINVOICE.Columns("DebitLocal").DefaultCellStyle.Format = "N" & Price3D
                DGVINVOICE.Columns("CreditLocal").DefaultCellStyle.Format = "N" & Price3D

            End If
            MasterCmd.Dispose()
            dr.Close()
            Mastercn.Close()
        Catch ex As Exception
        Finally
            Mastercn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Converts the color name stored in the SettingColor row with ID "14" into the form's
    ''' background; a name the converter rejects leaves the color unchanged.
    ''' </summary>
    Sub BGCOLOR()
        Try
            Dim clscolor As New ColorConverter
            BackColor = clscolor.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "14"))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Permissions must load before BTNENABLEDTRUE, because that method applies them through
    ''' SetThisFormPermissions, and before the list fill, which filters entries with
    ''' PermissionString.
    ''' </summary>
    Private Sub FrmMovementsEntry_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        Clsmain.FILLCOMBOBOXUSER6("MoveGaid", "MoveCode", "MoveID", "BranchID", BranchID, LisNo, DocNoR, PermissionString)

        ' DocNoR is set by GetTypeAddj before the form opens. If setting LisNo.Text does not
        ' select a matching item, the text check or the empty TxtID sends the user to the last
        ' entry with a message.
        If Not DocNoR.ToString = "" Then
            LisNo.Text = DocNoR
            TxtID.Text = LisNo.SelectedValue
            If LisNo.Text = DocNoR.ToString And Not TxtID.Text = "" Then
                GetInvoiceShow()
            Else
                MessageBox.Show(Clsmain.GetMsg("NotShowInvoie"), Clsmain.GetMsg("HeaderRepN"))
                BTNLASTRECORD()
            End If
        Else
            BTNLASTRECORD()
        End If

        ' Cleared so that a later opening of the form without GetTypeAddj does not jump to the
        ' same entry again.
        DocNoR = ""
        PostDone()
    End Sub
    ''' <summary>
    ''' FYear is set by RecordCount when more than 100 entries exist outside demo mode; it then
    ''' locks every button that changes data.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Each button is enabled only when its numeric code is present in PermissionString. FrmRepGaid
    ''' uses the same code, 203, as BtnNew.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 203)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 204)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 205)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 206)
        BtnPost.Enabled = ClsPer.HasPermission(PermissionString, 687)
        BtnArchive.Enabled = ClsPer.HasPermission(PermissionString, 707)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 78)
        FrmRepGaid.Enabled = ClsPer.HasPermission(PermissionString, 203)
        FrmAddAcc.Enabled = ClsPer.HasPermission(PermissionString, 199)
        FrmTransferDocNo.Enabled = ClsPer.HasPermission(PermissionString, 546)
    End Sub

    ''' <summary>
    ''' Steps only ever disable buttons after SetThisFormPermissions re-enables the permitted ones,
    ''' so they must run in this order. A posted entry loses edit and delete rights.
    ''' </summary>
    Private Sub GetDeleteOREdit()
        SetThisFormPermissions()
        ArchiveFiles()
        PostDone()
        If ChPost.Checked = True Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
        Dim row As DataGridViewRow
        For Each row In Me.DGVINVOICE.Rows
            If Not row.IsNewRow = True Then
                ' Edit is allowed only when every saved line has GaneralType 16. Val turns an
                ' empty or null cell into 0, so a blank type also blocks editing.
                If Not Val(row.Cells("GaneralType").Value) = 16 Then
                    BtnEdit.Enabled = False
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stores the adjustment type and the document number in shared fields that the Shown handler
    ''' reads, so it must be called before the form is shown.
    ''' </summary>
    Public Function GetTypeAddj(ByVal Addj As String, ByVal DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function
    ''' <summary>
    ''' Loads the header row of the entry whose MoveID is in TxtID, then always reloads the detail
    ''' grid and FillData, even when no row is found and the fields are cleared.
    ''' </summary>
    Private Sub LoadDispayInvoices()
        Dim Mastercn As New SqlConnection
        Try
            Mastercn.ConnectionString = SqlConstring
            Dim MasterCmd As New SqlCommand
            MasterCmd.Connection = Mastercn
            Mastercn.Open()
            MasterCmd.CommandText = ("Select * from MoveGaid where MoveID=@MoveID")
            MasterCmd.Parameters.AddWithValue("@MoveID", TxtID.Text)
            Dim dr As SqlDataReader
            dr = MasterCmd.ExecuteReader

            If dr.Read Then
                TxtEntryNo.Text = dr.Item("MoveCode").ToString
                DTInvoice.Text = dr.Item("DateGr").ToString

                TxtTime.Text = dr.Item("TimeGa").ToString

                ' Raises an exception when MoveGaidType is empty, because CInt cannot convert
                ' empty text; the catch then skips the grid reload below.
                CmbGaidType.SelectedValue = CInt(dr.Item("MoveGaidType").ToString)
                TxtDebitNet.Text = Clsmain.GetDis(Val(dr.Item("DebitGaid").ToString))
                TxtCreditNet.Text = Clsmain.GetDis(Val(dr.Item("CreditGaid").ToString))
                ' The difference is rounded to 3 decimals before formatting. For example, debit
                ' 150.5 and credit 100.25 give 50.25, and a balanced entry gives 0.
                TxtDifBalance.Text = Clsmain.GetDis(Math.Round(Val(dr.Item("DebitGaid").ToString) - Val(dr.Item("CreditGaid").ToString), 3))
                ' "Done" is converted from its text form, such as "True" or "False", into the
                ' check state that PostGaid and the button rules read.
                ChPost.Checked = dr.Item("Done").ToString
                UserOldNo = dr.Item("UserID").ToString
                PostGaid(dr.Item("UserID").ToString)
                If ChPost.Checked = True Then
                    BtnSave.Enabled = False
                    BtnDelete.Enabled = False
                    BtnEdit.Enabled = False
                End If
            Else
                CLEARDATA()
            End If
            FillGridAdju()
            FillData()
            dr.Close()
            Mastercn.Close()
        Catch ex As Exception
        Finally
            Mastercn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Takes the selected list value as the entry id, loads it, refreshes the position label and
    ''' the navigation buttons, and then applies the edit and delete limits last so they override
    ''' the earlier settings.
    ''' </summary>
    Public Sub GetInvoiceShow()
        Try

            TxtID.Text = LisNo.SelectedValue
            LoadDispayInvoices()
            RecordCount()
            GetDeleteOREdit()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTNFIRSTRECORD()
        LisNo.SelectedIndex = 0
        GetInvoiceShow()
    End Sub

    ''' <summary>
    ''' Index -1 would clear the selection; RecordCount disables this button on the first entry, so
    ''' it is normally not reached there.
    ''' </summary>
    Private Sub BTNPREVIETRECORD()
        LisNo.SelectedIndex = LisNo.SelectedIndex - 1
        GetInvoiceShow()
    End Sub


    ''' <summary>
    ''' Setting an index past the last item raises an exception before GetInvoiceShow runs;
    ''' RecordCount disables Next and Last on the last entry to prevent this.
    ''' </summary>
    Private Sub BTNNEXTRECORD()
        LisNo.SelectedIndex = LisNo.SelectedIndex + 1
        GetInvoiceShow()
    End Sub


    ''' <summary>
    ''' On an empty list Count - 1 is -1, which clears the selection; RecordCount then calls
    ''' CLEARDATA because the count is 0.
    ''' </summary>
    Private Sub BTNLASTRECORD()
        LisNo.SelectedIndex = LisNo.Items.Count - 1
        GetInvoiceShow()
    End Sub

    Private Sub BtnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrevious.Click
        BTNPREVIETRECORD()
    End Sub

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        BTNNEXTRECORD()
    End Sub

    Private Sub BtnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLast.Click
        BTNLASTRECORD()
    End Sub
    ''' <summary>
    ''' Shows the position as "from Position to count" using the 1-based selected index. For
    ''' example, index 4 of 10 items shows 5 and 10 and enables all four navigation buttons, while
    ''' index 0 disables First and Previous.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim FirstCount As Boolean = False
            Dim NextCount As Boolean = False
            Dim count As Integer = LisNo.Items.Count
            Dim Position As Integer = LisNo.SelectedIndex + 1
            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") & Position.ToString & Clsmain.GetMsg("ToN") & count.ToString
            If LisNo.SelectedIndex > 0 Then
                FirstCount = True
            End If
            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then
                NextCount = True
            End If
            BtnFirst.Enabled = FirstCount
            BtnPrevious.Enabled = FirstCount
            BtnNext.Enabled = NextCount
            BtnLast.Enabled = NextCount
            If count = 0 Then

                CLEARDATA()
            End If

            ' Outside demo mode ("1"), more than 100 entries set FYear, which ArchiveFiles, called
            ' later from GetDeleteOREdit, uses to lock data-changing buttons.
            If Demo <> "1" Then
                If Val(count) > 100 Then
                    FYear = True

                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BtnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFirst.Click
        BTNFIRSTRECORD()
    End Sub
    ''' <summary>
    ''' Without code 342, edit and delete stay disabled whatever the earlier steps set; it runs both
    ''' after Shown and inside GetDeleteOREdit.
    ''' </summary>
    Sub PostDone()

        If Not ClsPer.HasPermission(PermissionString, 342) Then
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False

        End If


    End Sub
    ''' <summary>
    ''' Keeps the adapter, command builder and table in shared fields so that grid changes can later
    ''' be written back through the same adapter, whose update commands the builder generates from
    ''' this SELECT.
    ''' </summary>
    Private Sub FillGridAdju()
        Ad = New SqlDataAdapter("Select ID,MovementID,AccID,DocNo,DateGr,Details,DebitLocal,CreditLocal,GaneralType,DateHi,CostCenterID from MoveGaidDetails where MovementID =@MovementID", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@MovementID", TxtID.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' Clearing first stops lines of the previously shown entry from staying in the table,
        ' because Fill appends rows.
        Tb.Clear()
        Ad.Fill(Tb)

        DGVINVOICE.DataSource = Tb
        ' Counts the grid rows, which includes the blank new-row line when the grid allows adding
        ' rows.
        TxtNo.Text = DGVINVOICE.Rows.Count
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
    ''' Acts only in edit mode (Save enabled). A click in the Delete column removes the row after
    ''' confirmation and recomputes the totals; a click anywhere else copies that row into the
    ''' line-entry fields for changing.
    ''' </summary>
    Private Sub DGVINVOICE_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellClick
        Try

            If BtnSave.Enabled = True Then
                DeleteROW = ""


                DeleteROW = e.RowIndex.ToString

                If e.ColumnIndex = DGVINVOICE.CurrentRow.Cells("Delete").ColumnIndex Then

                    Dim v As String

                    ' The DialogResult is stored as its numeric text and compared with vbYes
                    ' through VB's numeric conversion.
                    v = MessageBox.Show(Clsmain.GetMsg("DeleteAccN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

                    If v = vbYes Then

                        DGVINVOICE.Rows.RemoveAt(DeleteROW)
                        DeleteROW = ""
                        ClearText()
                        CmbAccountName.Focus()
                        SUMTotal()
                    End If
                Else
                    TxtIDDe.Text = DGVINVOICE.CurrentRow.Cells("ID").Value.ToString

                    If currentLanguage = "ar-Sa" Then
                        CmbAccountName.Text = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString)
                    ElseIf currentLanguage = "en-Us" Then
                        CmbAccountName.Text = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", DGVINVOICE.CurrentRow.Cells("AccID").Value.ToString)
                    End If


                    TxtDebit.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("DebitLocal").Value.ToString), 3)
                    TxtCredit.Text = Math.Round(Val(DGVINVOICE.CurrentRow.Cells("CreditLocal").Value.ToString), 3)
                    TxtDocNo.Text = DGVINVOICE.CurrentRow.Cells("DocNo").Value.ToString
                    TxtNote.Text = DGVINVOICE.CurrentRow.Cells("Details").Value.ToString
                    DTDocNo.Text = DGVINVOICE.CurrentRow.Cells("DateGr").Value.ToString
                    TxtGT.Text = DGVINVOICE.CurrentRow.Cells("GaneralType").Value.ToString
                    ' Cost center "0" becomes the integer 0 so it matches the combo's value type
                    ' for "no cost center"; other ids are passed as text.
                    CmbCostCenter.SelectedValue = If(DGVINVOICE.CurrentRow.Cells("CostCenterID").Value.ToString = "0", 0, DGVINVOICE.CurrentRow.Cells("CostCenterID").Value.ToString)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog when a cell value
    ''' fails to convert or format.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts run their action only while the matching button is enabled, so
    ''' permissions and edit mode also apply to keys: F2 new, F3 edit, F4 print, F5 save, F6 undo,
    ''' F7 find, F8 delete, F11 archive, F12 post, Esc close. Keys that are not consumed go to the
    ''' base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETERECORDmESSGE()
                Return True
            End If
        End If
        If keyData = Keys.F12 Then
            If BtnPost.Enabled = True Then
                UpdateDoneGaid()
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
    ''' Browse mode: every action button is enabled first and SetThisFormPermissions then narrows
    ''' them, so that call must stay after the assignments. All text and combo boxes are disabled,
    ''' and the grid fills the form.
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
        BtnPost.Enabled = True
        EnableFalseTextBox(Me)

        BTNCONTRALTRUE()
        SetThisFormPermissions()
        DGVINVOICE.Dock = DockStyle.Fill
        TxtTime.Enabled = False
        DeleteROW = ""
        TxtEntryNo.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Edit mode is the reverse of browse mode: only Save and Undo stay active, and the inputs are
    ''' enabled. The grid docks to the bottom to make room for the entry fields. The date stays
    ''' editable only with code 709, and the time field is always locked.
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
        BtnPost.Enabled = False
        EnableTrueTextBox(Me)

        BTNCONTRALFALSE()
        DGVINVOICE.Dock = DockStyle.Bottom

        If ClsPer.HasPermission(PermissionString, 708) = "False" Then
            TxtEntryNo.ReadOnly = True
        End If
        DTInvoice.Enabled = ClsPer.HasPermission(PermissionString, 709)
        TxtTime.Enabled = False

        FrmTransferDocNo.Enabled = False
        FrmRepGaid.Enabled = False
    End Sub
    ''' <summary>
    ''' Recurses depth-first, so text and combo boxes inside nested panels and containers are
    ''' reached too; EnableTrueTextBox mirrors it.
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
    ''' <summary>
    ''' Sets the window title, post button, status label and lock images from ChPost. When an entry
    ''' is posted, the button offers the reverse action (unpost, unlock image). Nothing changes when
    ''' no entry number is loaded.
    ''' </summary>
    Public Sub PostGaid(ByVal UserIDR As String)
        Try
            If Not TxtEntryNo.Text = "" Then
                If ChPost.Checked = True Then
                    Me.Text = Clsmain.GetMsg("VochersGaid") & " | " & Clsmain.GetMsg("PostGaid") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BTNPOST.Text = Clsmain.GetMsg("NoPost")
                    BTNPOST.Image = My.Resources.unlock_32x32
                    LblPost.BackColor = Color.Green
                    LblPost.Text = Clsmain.GetMsg("Done")
                    POST.Image = My.Resources.lock_32x32
                Else
                    Me.Text = Clsmain.GetMsg("VochersGaid") & " | " & Clsmain.GetMsg("NoPostGaid") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BTNPOST.Text = Clsmain.GetMsg("Post")
                    BTNPOST.Image = My.Resources.lock_32x32
                    LblPost.BackColor = Color.Red
                    LblPost.Text = Clsmain.GetMsg("NotDone")
                    POST.Image = My.Resources.unlock_32x32
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same action as the F2 shortcut, but without its enabled check, because a disabled button
    ''' raises no click.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        NEWRECORD()
    End Sub
End Class
