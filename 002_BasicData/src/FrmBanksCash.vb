' Maintains cash-box and bank records, which are MainData rows with MFrmValue 0 in the current
' branch, along with their per-type commission rows in ComissionBank and a linked TreeAccount
' entry. On load the form sets its layout, fills the LisBSearch list, reads the permission string
' and locks itself in browse mode. Choosing a list item loads the record through ShowBranches,
' which then refreshes the commission grid. New and Edit switch to edit mode and set the shared
' flag X (False for insert, True for update). Save runs Validations, then SAVERECORD or
' UPDATERECORD; each rewrites the commission rows through SAVERECORDCOMSS and returns to browse
' mode.
Imports Classes
Imports System.Data.SqlClient
Public Class FrmBanksCash
    Dim Clsmain As New Classes.ClsClasses
    Dim ClsPer As New Classes.ClsPermissions
    ''' <summary>
    ''' False only between BTNADDRECORD and a successful save, and True after BTNUPDATERECORD.
    ''' BTNSAVEANDUPDATERECORD and Validations branch on it. It starts True, so any save that is not
    ''' preceded by New is treated as an update.
    ''' </summary>
    Dim X As Boolean = True
    ''' <summary>
    ''' Shared grid table. FillComissionBank clears and refills this same instance on every refresh,
    ''' so DGVINVOICE stays bound to one object.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>
    ''' Adapter rebuilt on each grid refresh. It keeps the last fund and branch parameters used.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Set only in FillComissionBank. The local variables named cmd in the save, update and delete
    ''' methods shadow this field.
    ''' </summary>
    Dim cmd As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' The order of calls matters. FillCom fills LisBSearch before the final manual call loads its
    ''' selected record. SetThisFormPermissions runs after BTNENABLEDTRUE, so permission checks
    ''' override the buttons it just enabled. ArchiveFiles runs last, so it can disable editing
    ''' again when FYear is True.
    ''' </summary>
    Private Sub FrmBanksCash_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' For ar-Sa the designed layout is kept. For en-Us the controls inside each group box are
        ' mirrored by flipflop.
        If (currentLanguage = "ar-Sa") Then
        ElseIf (currentLanguage = "en-Us") Then
            flipflop()
        End If

        ' Index 1 makes TxtSearch_TextChanged and BTNPRINTED search by name; index 0 searches by
        ' MDCodeID.
        CmbSearch.SelectedIndex = 1
        FillCom()
        ' PermissionString is read once here. SetThisFormPermissions, BTNUPDATERECORD and
        ' DELETEDRECORD all use it later.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        SetThisFormPermissions()
        ArchiveFiles()
        LisBSearch_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Builds one grid row per MainDataDefault entry with MDDFrmValue 10, numbered by MDDValueNo.
    ''' Each row carries the commission and ToAmount stored for this fund and branch, or 0 when no
    ''' row exists. Any error is swallowed and leaves the grid as it was.
    ''' </summary>
    Function FillComissionBank()
        Try

            Dim D As String = ""

            ' D is the name column for the UI language. It is aliased to MDDName in the query, so
            ' the grid column name stays the same in both languages. For any other language D
            ' stays empty.
            If (currentLanguage = "ar-Sa") Then
                D = " MDDName"
            ElseIf (currentLanguage = "en-Us") Then
                D = " MDDNameEng"
            End If

            ' Each scalar subquery expects at most one ComissionBank row per type, fund and
            ' branch. SAVERECORDCOMSS keeps this by deleting the fund's rows before inserting one
            ' row per grid row.
            Ad = New SqlClient.SqlDataAdapter("Select ROW_NUMBER() OVER(ORDER BY MDDValueNo) as SR,MDDValueNo," & D & " as MDDName, isnull((Select Comiss from ComissionBank where TypeCash=MainDataDefault.MDDValueNo and FundID =@FundID and BranchID=@BranchID),0) as Comiss,isnull((Select ToAmount from ComissionBank where TypeCash=MainDataDefault.MDDValueNo and FundID =@FundID and BranchID=@BranchID),0) as ToAmount from MainDataDefault where MDDFrmValue=10", SqlConstring)
            ' The fund key is the record's MDCode shown in TxtCashID. On New that is the next
            ' unused code, so the grid normally shows zeros.
            Ad.SelectCommand.Parameters.AddWithValue("@FundID", TxtCashID.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
            cmd = New Data.SqlClient.SqlCommandBuilder(Ad)
            ' Clear removes the rows but keeps the columns, so each Fill reuses the schema already
            ' bound to DGVINVOICE.
            Tb.Clear()
            Ad.Fill(Tb)
            DGVINVOICE.DataSource = Tb


        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Mirrors each control that sits directly inside a top-level GroupBox, using new Left = group
    ''' width - (Left + Width). For example, a control 100 wide at Left 20 in a 400-wide group moves
    ''' to 400 - 120 = 280. Controls outside group boxes, or nested deeper, are not moved.
    ''' </summary>
    Sub flipflop()
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is GroupBox Then
                For Each grpctrl As Control In ctrl.Controls
                    With grpctrl
                        .Location = New Point(Val((ctrl.Width - (grpctrl.Left + grpctrl.Width))), grpctrl.Top)
                    End With
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' When FYear is True, every editing button is disabled whatever the permissions say. Only
    ''' browsing, printing and exit remain.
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
    ''' Each button is enabled only if ClsPer.HasPermission accepts its code against
    ''' PermissionString. Print is governed here as well as by mode.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 129)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 130)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 131)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 132)
    End Sub
    ''' <summary>
    ''' Refills LisBSearch with this branch's MFrmValue 0 rows. The list shows the name in the UI
    ''' language and keeps MDCode as the value, which ShowBranches later receives.
    ''' </summary>
    Sub FillCom()
        If (currentLanguage = "ar-Sa") Then
            Clsmain.FILLCOMBOBOX8("MainData", "MName", "MDCode", "MFrmValue", (0), "MBranchID", BranchID, LisBSearch)
        ElseIf (currentLanguage = "en-Us") Then
            Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MDCode", "MFrmValue", (0), "MBranchID", BranchID, LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Blanks TextBox and ComboBox controls directly on the form and one level inside each
    ''' container. Controls nested deeper are not reached.
    ''' </summary>
    Private Sub CLEARDATA()

        For Each txt As Object In Me.Controls

            If TypeOf txt Is TextBox Or TypeOf txt Is ComboBox Then
                txt.Text = ""
            End If

            For Each ctl As Control In txt.Controls
                If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                    With ctl
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Prepares an insert: X = False routes the later save to SAVERECORD. TxtCashID gets the next
    ''' MDCode across all of MainData. TxtCashNo gets the next MDCodeID within MFrmValue 0 and this
    ''' branch.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtCashNo.ReadOnly = False
        TxtCashID.Text = Clsmain.MaxRecord2("MainData", "MDCode")
        TxtCashNo.Text = Clsmain.MaxRecord6("MainData", "MDCodeID", "MFrmValue", 0, "MBranchID", BranchID)
        ' An account number is proposed only when the parent account of the first MFrmValue 0
        ' record returned is nonzero. The proposal is the highest AccID under that parent plus 1,
        ' so a maximum of 1205 gives 1206. Otherwise TxtAccountNo stays blank, and Validations
        ' will require one to be picked through BtnBrowse.
        If Clsmain.MaxAccount("Select MainAccountNo from TreeAccount where AccID=(select TOP 1 MAccID as Max from MainData where MFrmValue =0 )") = 0 Then
        Else
            TxtAccountNo.Text = Clsmain.MaxAccount("Select Max(AccID) As Max  from TreeAccount where MainAccountNo=(Select MainAccountNo from TreeAccount where AccID=(select TOP 1 MAccID as Max from MainData where MFrmValue =0))") + 1
        End If

        ' Index 1 is the only value that makes PaymentCard enable the grid and makes
        ' SAVERECORDCOMSS insert commission rows.
        CmbPayments.SelectedIndex = 0

        TxtCashArb.Focus()
        ' Reloads the grid for the new TxtCashID. It shows zero commissions unless rows already
        ' exist for that fund.
        FillComissionBank()
    End Sub
    ''' <summary>
    ''' Recursively disables every TextBox, ComboBox and Panel under root, children first. It then
    ''' re-enables the two search controls, so searching still works in browse mode.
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
            If TypeOf ctrl Is Panel Then
                CType(ctrl, Panel).Enabled = False
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Recursive counterpart of EnableFalseTextBox that enables the same control types. Disabled
    ''' panels would otherwise keep their children unusable.
    ''' </summary>
    Sub EnableTrueTextBox(ByVal root As Control)

        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                CType(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = True
            End If
            If TypeOf ctrl Is Panel Then
                CType(ctrl, Panel).Enabled = True
            End If
        Next
        TxtSearch.Enabled = True
        CmbSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo off, inputs disabled, and the record list usable. PaymentCard
    ''' runs last because it reads BtnSave.Enabled, which makes the commission columns read-only
    ''' once Save is off.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()

        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        EnableFalseTextBox(Me)
        LisBSearch.Enabled = True
        TxtSearch.Enabled = True
        BtnBrowse.Enabled = False
        PaymentCard()
    End Sub
    ''' <summary>
    ''' Edit mode: Save and Undo on, and New, Edit, Delete, Print and Exit off. LisBSearch is locked
    ''' so the selected record cannot change mid-edit. PaymentCard must follow the BtnSave change so
    ''' it unlocks the commission columns.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        EnableTrueTextBox(Me)
        LisBSearch.Enabled = False
        TxtSearch.Enabled = True
        BtnBrowse.Enabled = True
        PaymentCard()
    End Sub
    ''' <summary>
    ''' Nothing is written when Validations returns False. Otherwise X chooses between insert and
    ''' update.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then

            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' When the other language's name box is blank, this copies the name typed in the UI language
    ''' into it. That way both MName and MNameEng receive a value.
    ''' </summary>
    Sub TestLanguege()
        If currentLanguage = "ar-Sa" And TxtCashEng.Text.Trim = "" Then
            TxtCashEng.Text = TxtCashArb.Text
        ElseIf currentLanguage = "en-Us" And TxtCashArb.Text.Trim = "" Then
            TxtCashArb.Text = TxtCashEng.Text
        End If
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: number present, name in the UI language present, account set
    ''' and not 0, number unused (new records only), name unused by other records of this branch,
    ''' and account unused by other records. The first failure shows a message, focuses the field
    ''' and yields False. Exit Function returns the default False.
    ''' </summary>
    Function Validations() As Boolean
        TestLanguege()
        Dim Returned As Boolean = True
        If TxtCashNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtCashNo.Focus()
            Returned = False
        Else
            If currentLanguage = "ar-Sa" Then

                If TxtCashArb.Text = "" Then
                    MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtCashArb.Focus()
                    Returned = False
                    Exit Function
                End If
            ElseIf currentLanguage = "en-Us" Then
                If TxtCashEng.Text = "" Then
                    MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtCashEng.Focus()
                    Returned = False
                    Exit Function
                End If
            End If

            If TxtAccountNo.Text = "" Or TxtAccountNo.Text = "0" Then
                MessageBox.Show(Clsmain.GetMsg("TxtAccountNoN"), Clsmain.GetMsg("HeaderRepN"))
                TxtAccountNo.Focus()
                Returned = False
            Else

                If X = False Then
                    ' GetCount7 returns text, compared with "0". A new number is accepted only if
                    ' no MainData row with MFrmValue 0 in this branch already has it.
                    If Clsmain.GetCount7("MainData", "MDCodeID", TxtCashNo.Text, "MFrmValue", "0", "MBranchID", BranchID) = "0" Then

                    Else
                        MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                        TxtCashNo.Focus()
                        Returned = False
                        Exit Function
                    End If
                End If
                If currentLanguage = "ar-Sa" Then
                    ' GetCountNot9 counts matches while excluding the row with this MDCodeID. That
                    ' exclusion lets an edited record keep its own name without colliding with
                    ' itself.
                    If Clsmain.GetCountNot9("MainData", "MName", TxtCashArb.Text, "MBranchID", BranchID, "MFrmValue", "0", "MDCodeID", TxtCashNo.Text) = "0" Then
                    Else
                        MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                        TxtCashArb.Focus()
                        Returned = False
                        Exit Function
                    End If
                ElseIf currentLanguage = "en-Us" Then
                    If Clsmain.GetCountNot9("MainData", "MNameEng", TxtCashEng.Text, "MBranchID", BranchID, "MFrmValue", "0", "MDCodeID", TxtCashNo.Text) = "0" Then
                    Else
                        MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
                        TxtCashEng.Focus()
                        Returned = False
                        Exit Function
                    End If
                End If

                ' The same account-uniqueness query runs again in the next block, which also
                ' writes. A failure in either block stops the save.
                If TxtAccountNo.Text <> "" Then
                    If TxtAccountNo.Text <> "0" Then
                        If Clsmain.GetCountNot9("MainData", "MAccID", TxtAccountNo.Text, "MBranchID", BranchID, "MFrmValue", "0", "MDCodeID", TxtCashNo.Text) = "0" Then
                        Else
                            MessageBox.Show(Clsmain.GetMsg("ReAccNoN"), Clsmain.GetMsg("HeaderRepN"))
                            TxtCashArb.Focus()
                            Returned = False
                            Exit Function
                        End If
                    End If
                End If

                ' Validation also writes. When the account is not used by another row of this
                ' branch, an edited record renames its ledger account before UPDATERECORD runs.
                If TxtAccountNo.Text <> "0" Then

                    If TxtAccountNo.Text.ToString <> "" Then
                        If Clsmain.GetCountNot9("MainData", "MAccID", TxtAccountNo.Text, "MBranchID", BranchID, "MFrmValue", "0", "MDCodeID", TxtCashNo.Text) = "0" Then

                            ' A new record's account is created by SAVERECORD after the insert.
                            If X = True Then
                                Clsmain.UpdateAcc(TxtAccountNo.Text, TxtCashArb.Text, "",
                                                  TxtCashEng.Text)
                            End If
                        Else
                            MessageBox.Show(Clsmain.GetMsg("ReAccNoN"), Clsmain.GetMsg("HeaderRepN"))
                            TxtCashArb.Focus()
                            Returned = False
                            Exit Function
                        End If
                    Else
                    End If
                Else
                End If
            End If
        End If
        Return Returned
    End Function
    ''' <summary>
    ''' Replaces the fund's commission rows. It deletes every ComissionBank row with this FundID,
    ''' with no branch filter. Then, only when CmbPayments index is 1, it inserts one row per grid
    ''' row. The Type argument is not read.
    ''' </summary>
    Sub SAVERECORDCOMSS(ByVal Type As String)
        Dim Con As New SqlClient.SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Con
        cmd.CommandType = CommandType.Text
        Try
            Dim RFF As Integer
            ' When the index is not 1, only this delete runs, so moving a record off index 1
            ' removes all of its commissions.
            cmd.CommandText = "Delete from ComissionBank where FundID=@FundID"
            cmd.Parameters.AddWithValue("@FundID", TxtCashID.Text)
            cmd.ExecuteNonQuery()
            If CmbPayments.SelectedIndex = 1 Then
                cmd.Parameters.Clear()
                cmd.CommandText = "INSERT ComissionBank (Comiss,ToAmount,AccID,BranchID,FundID,TypeCash) VALUES (@Comiss,@ToAmount,@AccID,@BranchID,@FundID,@TypeCash)"
                cmd.Parameters.Add("@Comiss", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@ToAmount", SqlDbType.Float).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@FundID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@TypeCash", SqlDbType.Int).Direction = ParameterDirection.Input
                ' Parameters are added once and reassigned by position for each row, so the
                ' indexes must follow the order of the Add calls. The grid's new-row placeholder
                ' is skipped. Val turns a blank cell into 0 and "2.5" into 2.5.
                For Each Row As DataGridViewRow In DGVINVOICE.Rows
                    If Not Row.IsNewRow Then
                        cmd.Parameters(0).Value = Val(Row.Cells("Comiss").Value.ToString)
                        cmd.Parameters(1).Value = Val(Row.Cells("ToAmount").Value.ToString)
                        cmd.Parameters(2).Value = TxtAccountNo.Text
                        cmd.Parameters(3).Value = BranchID
                        cmd.Parameters(4).Value = TxtCashID.Text
                        cmd.Parameters(5).Value = Row.Cells("MDDValueNo").Value.ToString
                        RFF = cmd.ExecuteNonQuery
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Con.Close()
    End Sub
    ''' <summary>
    ''' Inserts the record through Insert_MainDataBasic. Only when a row is affected does it create
    ''' the TreeAccount entry, write the commission rows, return to browse mode and refill the list.
    ''' </summary>
    Sub SAVERECORD()
        Dim Con As New SqlClient.SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Con
        cmd.CommandType = CommandType.StoredProcedure
        Try
            Dim RF As Integer
            cmd.CommandText = "Insert_MainDataBasic"
            cmd.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = TxtCashID.Text
            cmd.Parameters(1).Value = TxtCashNo.Text
            cmd.Parameters(2).Value = BranchID
            cmd.Parameters(3).Value = TxtCashArb.Text
            ' MNotes stores the payment index. ShowBranches reads it back with Val to restore
            ' CmbPayments.
            cmd.Parameters(4).Value = CmbPayments.SelectedIndex
            ' MFrmValue is always 0 for this form's records, which matches the filter in every
            ' query here.
            cmd.Parameters(5).Value = (0)
            cmd.Parameters(6).Value = TxtAccountNo.Text
            cmd.Parameters(7).Value = TxtCashEng.Text

            ' The parent account is read before the insert, from the first MFrmValue 0 record
            ' returned. This is the same lookup BTNADDRECORD used to propose the account number.
            Dim MainAccNo As Object = Clsmain.MaxAccount("Select MainAccountNo from TreeAccount where AccID=(select TOP 1 MAccID as Max from MainData where MFrmValue =0 )")
            RF = cmd.ExecuteNonQuery
            ' The log entry is written even when no row was inserted. Its third argument is 0
            ' here, 1 in UPDATERECORD and 2 in DELETEDRECORD.
            Clsmain.SaveAllTransfer("إضافة صندوق - بنك", 8, 0, TxtCashNo.Text, BranchID)
            If RF > 0 Then
                ' SaveAcc creates the ledger account only for new records. For edits, Validations
                ' renames the existing account instead.
                Clsmain.SaveAcc(TxtAccountNo.Text, TxtCashArb.Text, MainAccNo, "True", "", TxtCashEng.Text, 0, 0)
                SAVERECORDCOMSS("S")

                TxtCashNo.ReadOnly = True
                BTNENABLEDTRUE()
                FillCom()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Con.Close()
    End Sub
    ''' <summary>
    ''' Uses the same positional parameter layout as SAVERECORD but calls Update_MainDataBasic. By
    ''' the time this runs, the ledger account name has already been changed in Validations.
    ''' </summary>
    Sub UPDATERECORD()
        Dim Con As New SqlClient.SqlConnection
        Con.ConnectionString = SqlConstring
        Con.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Con
        cmd.CommandType = CommandType.StoredProcedure

        Try
            Dim RPRE As Integer
            cmd.CommandText = "Update_MainDataBasic"

            cmd.Parameters.Add("@MDCode", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MDCodeID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MBranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MFrmValue", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MAccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@MNameEng", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = TxtCashID.Text
            cmd.Parameters(1).Value = TxtCashNo.Text
            cmd.Parameters(2).Value = BranchID
            cmd.Parameters(3).Value = TxtCashArb.Text
            cmd.Parameters(4).Value = CmbPayments.SelectedIndex
            cmd.Parameters(5).Value = (0)
            cmd.Parameters(6).Value = TxtAccountNo.Text
            cmd.Parameters(7).Value = TxtCashEng.Text

            RPRE = cmd.ExecuteNonQuery
            Clsmain.SaveAllTransfer("تعديل صندوق - بنك", 8, 1, TxtCashNo.Text, BranchID)
            If RPRE > 0 Then

                SAVERECORDCOMSS("S")

                TxtCashNo.ReadOnly = True
                BTNENABLEDTRUE()
                ' FillCom rebinds LisBSearch, so the index is saved and then restored to keep the
                ' edited record selected. Restoring it can fire SelectedIndexChanged, which
                ' reloads the record through ShowBranches.
                Dim SSINDEX As Integer = LisBSearch.SelectedIndex
                FillCom()
                LisBSearch.SelectedIndex = SSINDEX
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        Con.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' A loaded record is required. Unless PermissionString grants code 581, the PIN dialog must
    ''' leave P nonzero for editing to continue. Setting X = True then routes Save to UPDATERECORD.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtCashNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            If Not ClsPer.HasPermission(PermissionString, 581) Then
                Dim ConfirmPIN As New Classes.FrmConfimPasswordPIN()
                ConfirmPIN.ShowDialog()
                If ConfirmPIN.P = 0 Then
                    Exit Sub
                End If
            End If
            X = True
            BtnEnableFalse()
        End If

    End Sub
    Private Sub BtnUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Leaves edit mode and reloads the selected record from the database, discarding anything
    ''' typed.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtCashNo.ReadOnly = True
        ShowBranches(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Function keys mirror the buttons and act only when the matching button is enabled, so mode
    ''' and permissions govern the keys too. Enter is sent on as Tab to move focus. No path returns
    ''' True, so each key still reaches the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                Call DELETEDRECORD()
            Else : Exit Function
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                Call BTNPRINTED()
            Else : Exit Function
            End If
        End If

        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                Call BTNADDRECORD()
            Else : Exit Function
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                Call BTNUNDORECORD()
            Else : Exit Function
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                Call BTNUPDATERECORD()
            Else : Exit Function
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                Call BTNSAVEANDUPDATERECORD()
            Else : Exit Function
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Call Me.Close()
            Else : Exit Function
            End If
        End If

    End Function
    ''' <summary>
    ''' Deletes the MainData row by MDCodeID within MFrmValue 0 and this branch. It then deletes the
    ''' fund's commission rows by MDCode and logs the action. The TreeAccount entry is left in
    ''' place. Any error shows one generic message.
    ''' </summary>
    Sub DELETEDRECORD()

        If TxtCashNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            ' The default button is No, so pressing Enter cancels. The DialogResult is held as
            ' text and compared with vbYes.
            Dim AnswerDel As String = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If AnswerDel = vbYes Then

                If Not ClsPer.HasPermission(PermissionString, 581) Then
                    Dim ConfirmPIN As New Classes.FrmConfimPasswordPIN()
                    ConfirmPIN.ShowDialog()
                    If ConfirmPIN.P = 0 Then
                        Exit Sub
                    End If
                End If

                Dim Con As New SqlClient.SqlConnection
                Con.ConnectionString = SqlConstring
                Con.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Con
                cmd.CommandType = CommandType.Text
                Try
                    cmd.CommandText = "Delete from dbo.MainData   where  MDCodeID =@MDCodeID And MFrmValue=0 and MBranchID=@MBranchID"
                    cmd.Parameters.AddWithValue("@MDCodeID", TxtCashNo.Text)
                    cmd.Parameters.AddWithValue("@MBranchID", BranchID)
                    cmd.ExecuteNonQuery()

                    cmd.Parameters.Clear()
                    cmd.CommandText = "Delete from ComissionBank where FundID=@FundID"
                    cmd.Parameters.AddWithValue("@FundID", TxtCashID.Text)
                    cmd.ExecuteNonQuery()

                    Clsmain.SaveAllTransfer("حذف صندوق - بنك", 8, 2, TxtCashNo.Text, BranchID)

                    ' After deleting, the fields are cleared and the list is refilled. The form
                    ' stays in browse mode.
                    CLEARDATA()
                    FillCom()
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                cmd.Dispose()
                Con.Close()
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Errors are swallowed, so an empty or unbound list simply leaves the fields as they were.
    ''' </summary>
    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ShowBranches(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the record whose MDCode equals ValueID in this branch into the fields, then refreshes
    ''' the commission grid. When no row matches, the fields keep their previous values. Errors are
    ''' ignored.
    ''' </summary>
    Function ShowBranches(ByVal ValueID As String)
        Try
            Dim Con As New SqlClient.SqlConnection
            Con.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con
            Con.Open()
            cmd.CommandText = "select * from MainData where MDCode =@MDCode And MFrmValue=0 and MBranchID=@MBranchID"
            cmd.Parameters.AddWithValue("@MDCode", ValueID)
            cmd.Parameters.AddWithValue("@MBranchID", BranchID)
            Dim re As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If re.Read = True Then
                TxtCashID.Text = re.Item("MDCode").ToString
                TxtCashNo.Text = re.Item("MDCodeID").ToString
                TxtCashArb.Text = re.Item("MName").ToString
                TxtCashEng.Text = re.Item("MNameEng").ToString
                ' MNotes holds the payment index written by SAVERECORD. Val of empty text gives
                ' index 0.
                CmbPayments.SelectedIndex = Val(re.Item("MNotes").ToString)
                TxtAccountNo.Text = re.Item("MAccID").ToString
                FillComissionBank()
            End If
            re.Close()
            Con.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Re-queries on every keystroke. Index 0 searches MDCodeID and index 1 searches the name in
    ''' the UI language; the results replace LisBSearch's items.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtSearch.TextChanged
        If CmbSearch.SelectedIndex = 0 Then
            Clsmain.SearchTabNo10("MainData", "MName", "MDCode", "MDCodeID", TxtSearch.Text, "MFrmValue", (0), LisBSearch, "MBranchID", BranchID)
        ElseIf CmbSearch.SelectedIndex = 1 Then
            If currentLanguage = "ar-Sa" Then
                Clsmain.SearchTabNo10("MainData", "MName", "MDCode", "MName", TxtSearch.Text, "MFrmValue", (0), LisBSearch, "MBranchID", BranchID)
            ElseIf currentLanguage = "en-Us" Then
                Clsmain.SearchTabNo10("MainData", "MNameEng", "MDCode", "MNameEng", TxtSearch.Text, "MFrmValue", (0), LisBSearch, "MBranchID", BranchID)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Accepts only digits, Enter, Backspace and the null character; every other key is swallowed.
    ''' Keys.Enter (13) and Keys.Back (8) equal the character codes of those keys.
    ''' </summary>
    Private Sub TxtUnitNo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtCashNo.KeyPress
        If Not ((Asc(e.KeyChar) = Keys.Enter) OrElse (Asc(e.KeyChar) = Keys.None) OrElse (Asc(e.KeyChar) = Keys.Back) OrElse IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxtUnitNo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCashNo.TextChanged
    End Sub
    ''' <summary>
    ''' FrmTreeAccount reports the picked account through AccNoR, where "0" means nothing was
    ''' picked. A pick also overwrites both name boxes with the account's names. AccNoR is reset
    ''' afterwards so the next browse starts empty.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBrowse.Click
        Dim D As New FrmTreeAccount
        D.ShowDialog()

        If AccNoR <> "0" Then
            TxtAccountNo.Text = AccNoR
            ShowDataReady(TxtAccountNo.Text)
            TxtCashArb.Focus()
        End If
        AccNoR = 0
    End Sub
    ''' <summary>
    ''' Copies AccName and AccNameEng of the given AccID into the two name boxes. If the account is
    ''' not found, the boxes are left unchanged; errors are ignored.
    ''' </summary>
    Function ShowDataReady(ByVal AccIDR As String)
        Try
            Dim Con As New SqlClient.SqlConnection
            Con.ConnectionString = SqlConstring
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Con
            Con.Open()
            cmd.CommandText = "Select AccName,AccNameEng from TreeAccount where AccID =@AccID"
            cmd.Parameters.AddWithValue("@AccID", AccIDR)
            Dim re As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If re.Read = True Then
                TxtCashArb.Text = re.Item("AccName").ToString
                TxtCashEng.Text = re.Item("AccNameEng").ToString
            End If
            re.Close()
            Con.Close()
        Catch ex As Exception

        End Try
    End Function
    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Builds the report query from the current search. An empty search gives the whole branch;
    ''' otherwise it applies a prefix LIKE on number or name, matching TxtSearch_TextChanged. For
    ''' example, a name search for Ab gives MName like N'Ab%', and single quotes are doubled first.
    ''' The report file is chosen by language, and ClsReport fills Ds before FrmMainReport is shown.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim Text As String = ""
            Dim Ds As New Reports.DSReport
            If TxtSearch.Text = "" Then
                Text = "Select * from ViewMainData where MFrmValue=0 and MBranchID=" & BranchID & ""
            ElseIf CmbSearch.SelectedIndex = 0 Then
                Text = "Select * from ViewMainData where MFrmValue=0 and MDCodeID  like N'" & TxtSearch.Text.Replace("'", "''") & "%' and MBranchID=" & BranchID & ""
            ElseIf CmbSearch.SelectedIndex = 1 Then
                If currentLanguage = "ar-Sa" Then
                    Text = "Select * from ViewMainData where MFrmValue=0 and MName  like N'" & TxtSearch.Text.Replace("'", "''") & "%' and MBranchID=" & BranchID & ""
                ElseIf currentLanguage = "en-Us" Then
                    Text = "Select * from ViewMainData where MFrmValue=0 and MNameEng  like N'" & TxtSearch.Text.Replace("'", "''") & "%' and MBranchID=" & BranchID & ""
                End If
            End If

            Dim Path As String = ""
            If currentLanguage = "ar-Sa" Then
                Path = Application.StartupPath & "\CashBank.rpt"
            ElseIf currentLanguage = "en-Us" Then
                Path = Application.StartupPath & "\CashBankEng.rpt"
            End If

            Dim Clsrep As New Reports.ClsReport
            Clsrep.SetvaluesForReport(Text, Ds, Path, "ViewMainData")

            Dim myFrm As New Reports.FrmMainReport
            myFrm.Show()

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Blocks every key except Backspace. The account number can therefore only be cleared by
    ''' typing, or set through BtnBrowse and BTNADDRECORD.
    ''' </summary>
    Private Sub TxtAccountNo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtAccountNo.KeyPress
        If Not (Asc(e.KeyChar) = Keys.Back) Then
            e.Handled = True
        Else : e.Handled = False
        End If
    End Sub

    Private Sub TxtAccountNo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAccountNo.TextChanged
    End Sub
    ''' <summary>
    ''' The grid is enabled only for payment index 1. Its commission columns are editable only while
    ''' BtnSave is enabled, so callers must set BtnSave before calling this.
    ''' </summary>
    Sub PaymentCard()
        If CmbPayments.SelectedIndex = 1 Then
            DGVINVOICE.Enabled = True
        Else : DGVINVOICE.Enabled = False
        End If
        If Not BtnSave.Enabled Then
            DGVINVOICE.Columns("Comiss").ReadOnly = True
            DGVINVOICE.Columns("ToAmount").ReadOnly = True
        Else
            DGVINVOICE.Columns("Comiss").ReadOnly = False
            DGVINVOICE.Columns("ToAmount").ReadOnly = False
        End If
    End Sub

    Private Sub CmbPayments_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPayments.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Switches the input language when the name box gains focus. TxtCashEng does the same for
    ''' English.
    ''' </summary>
    Private Sub TxtCashArb_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCashArb.GotFocus
        SetKeyboardLanguage("ar-SA")
    End Sub

    Private Sub TxtCashEng_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCashArb.TextChanged

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user choices. The SelectedIndex changes made in code
    ''' by BTNADDRECORD and ShowBranches therefore do not rerun PaymentCard.
    ''' </summary>
    Private Sub CmbPayments_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPayments.SelectionChangeCommitted
        PaymentCard()
    End Sub

    Private Sub DGVINVOICE_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVINVOICE.CellContentClick

    End Sub
    ''' <summary>
    ''' Attaching any handler stops the grid's default error dialog for bad cell values. The body
    ''' does nothing else.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try
        Catch ex As Exception
            e.ToString()
        End Try
    End Sub

    Private Sub TxtCashEng_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCashEng.GotFocus
        SetKeyboardLanguage("en")
    End Sub

    Private Sub TxtCashEng_TextChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCashEng.TextChanged

    End Sub
End Class
