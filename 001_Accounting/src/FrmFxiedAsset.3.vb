' Runs the fixed-asset form's command bar, moving it between a browse mode and an edit mode, and
' saves new asset records to SQL Server. New starts the edit mode with fresh IDs and sets X to
' False; Save checks the inputs, then inserts or updates depending on X. After an insert, the
' depreciation grid is rebuilt and rows are posted through Clsmain, then the form returns to
' browse mode on the last record. The flag X is shared by every step, so it must be set before
' BtnEnableFalse and before Save runs.
Imports System.Data.SqlClient
Partial Public Class FrmFxiedAsset
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors the position of each control inside every tab page of a top-level container, leaving
    ''' its top unchanged; for example, a page 500 wide with a child at left 20 and width 100 moves
    ''' that child to left 380, and running it again moves it back if the page width is unchanged.
    ''' </summary>
    Sub flipflop()
        For Each top As Control In Me.Controls
            For Each tabpage As Control In top.Controls
                If TypeOf tabpage Is TabPage Then
                    For Each child As Control In tabpage.Controls
                        With child
                            .Location = New Point(Val(tabpage.Width - (child.Left + child.Width)), child.Top)
                        End With
                    Next child
                End If
            Next tabpage
        Next top
    End Sub
    ''' <summary>
    ''' When FYear is True, turns off every button that starts or commits a change; Print, Find,
    ''' Finished and Exit keep their current state.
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
    ''' Sets each button from its own permission code (390 to 395); later calls to BTNENABLEDTRUE or
    ''' BtnEnableFalse set these buttons again without checking permissions.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 390)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 391)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 392)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 393)
        BtnFinised.Enabled = ClsPer.HasPermission(PermissionString, 394)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 395)
    End Sub

    ''' <summary>
    ''' Empties text boxes and combo boxes placed directly on the form, but only text boxes inside
    ''' tab pages, so combo boxes on tab pages keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctl In Me.Controls
            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then
                ctl.Text = ""
            End If
            For Each top As Control In ctl.Controls
                If TypeOf top Is TabPage Then
                    For Each child As Control In top.Controls
                        If TypeOf child Is TextBox Then
                            With child
                                .Text = ""
                            End With
                        End If
                    Next child
                End If
            Next top
        Next
        ' The three account numbers are cleared by name as well, because controls nested more
        ' deeply than a tab page are not reached by the loop above.
        TxtAccountNo.Text = ""
        TxtAccountExNo.Text = ""
        TxtAccountDeNo.Text = ""
        ' The integer 0 is assigned to Text as the string "0", which resets the counters and the
        ' two totals.
        LblCountAddNo.Text = 0
        TbA.Clear()
        LblCountDepNo.Text = 0
        LBL1.Text = 0
        LBL2.Text = 0
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Order matters here: X must be False before BtnEnableFalse reads it to preset the cost
    ''' center, and CLEARDATA must run before the new ID and code are filled in, or it would wipe
    ''' them.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        Me.TxtAssetNo.ReadOnly = False
        ' The ID comes from the whole table, while the asset code is numbered within the current
        ' branch.
        TxtID.Text = Clsmain.MaxRecord2("FxiedAssets", "AssetID")
        TxtAssetNo.Text = Clsmain.MaxRecord4("FxiedAssets", "AssetCode", "BranchID", BranchID)
        ' Both dates are set as yyyy/MM/dd text, which is the same form SAVERECORD later sends as
        ' NVarChar.
        Me.DtStart.Text = Format(Now(), "yyyy/MM/dd")
        Me.DTPurchase.Text = Format(Now(), "yyyy/MM/dd")
        CmbType.SelectedIndex = 0
        CmbTypeDep.SelectedIndex = 0
        TabControl1.SelectedIndex = 0
        CmbAssetGroup.Focus()
        PostGaid(UserLoginID)
    End Sub
    ''' <summary>
    ''' Visits every descendant depth first, recursing before it tests each control, so text and
    ''' combo boxes at any nesting level are covered.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = False
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = False
        Next
    End Sub
    Public Sub EnableTrueTextBox(ByVal root As Control)

        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = True
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = True
        Next
    End Sub
    ''' <summary>
    ''' Puts the form in browse mode: Save and Undo are off, the other buttons are on, and all
    ''' inputs are locked.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        Me.BtnUndo.Enabled = False
        Me.BtnSave.Enabled = False
        Me.BtnFind.Enabled = True
        Me.BtnNew.Enabled = True
        Me.BtnEdit.Enabled = True
        Me.BtnExit.Enabled = True
        Me.BtnDelete.Enabled = True
        Me.BtnPrint.Enabled = True
        Me.BtnFinised.Enabled = True
        EnableFalseTextBox(Me)
        BTNCONTRALTRUE()
        g.GetValType("NS")
    End Sub
    ''' <summary>
    ''' Puts the form in edit mode, the reverse of BTNENABLEDTRUE, and unlocks every text and combo
    ''' box.
    ''' </summary>
    Private Sub BtnEnableFalse()
        Me.BtnSave.Enabled = True
        Me.BtnUndo.Enabled = True
        Me.BtnFind.Enabled = False
        Me.BtnNew.Enabled = False
        Me.BtnEdit.Enabled = False
        Me.BtnExit.Enabled = False
        Me.BtnDelete.Enabled = False
        Me.BtnPrint.Enabled = False
        Me.BtnFinised.Enabled = False
        EnableTrueTextBox(Me)
        BTNCONTRALFALSE()
        g.GetValType("")
        ' When a fixed cost center is set, a new record (X False) takes it, and in both new and
        ' edit modes the combo and the browse button are locked; otherwise a new record starts at
        ' cost center 0.
        If CostCenterPosID <> "0" Then
            If X = False Then
                CmbCostCenter.SelectedValue = CostCenterPosID
            End If

            Me.CmbCostCenter.Enabled = False
            Me.BtnBrowseAcc.Enabled = False
        Else
            If X = False Then
                CmbCostCenter.SelectedValue = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing is written unless every check in Validations passes; X picks an insert for a new
    ''' record or an update for an existing one.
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
    Private Sub BtnSave_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Stops at the first failed check, puts focus on the control at fault and returns False; only
    ''' some checks show a message.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If TxtAssetNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAssetNo.Focus()
            Validations = False
            Exit Function
        End If
        If TxtAccountNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtAccountNo.Focus()
            Validations = False
            Exit Function
        End If
        If TxtAccountNo.Text = "" Then
            TxtAccountNo.Focus()
            Validations = False
            Exit Function
        End If
        If TxtAccountExNo.Text = "" Then
            TxtAccountExNo.Focus()
            Validations = False
            Exit Function
        End If
        If TxtAccountDeNo.Text = "" Then
            TxtAccountDeNo.Focus()
            Validations = False
            Exit Function
        End If
        ' Val reads leading digits, so empty or non-numeric text gives 0 and is rejected, as is
        ' any negative price or rate.
        If Val(TxtPrice.Text) <= 0 Then
            TxtPrice.Focus()
            Validations = False
            Exit Function
        End If
        If Val(TxtPer.Text) <= 0 Then
            TxtPer.Focus()
            Validations = False
            Exit Function
        End If
        ' For a new record, the asset code must return a count of "0" within the branch, or the
        ' save is refused.
        If X = False Then
            If Clsmain.GetCount5("FxiedAssets", "AssetCode", TxtAssetNo.Text, "BranchID", BranchID) = "0" Then
            Else
                MessageBox.Show(Clsmain.GetMsg("NoFoundN"), Clsmain.GetMsg("HeaderRepN"))
                TxtAssetNo.Focus()
                Validations = False
                Exit Function
            End If
        End If
        ' An account number of "0" skips the duplicate-account check; any other account is
        ' rejected unless the count lookup, which is given the branch and this asset's code,
        ' returns "0".
        If Not TxtAccountNo.Text = "" Then
            If TxtAccountNo.Text <> "0" Then
                If Clsmain.GetCountNot7("FxiedAssets", "AccID", TxtAccountNo.Text, "BranchID", BranchID, "AssetCode", TxtAssetNo.Text) = "0" Then
                Else
                    MessageBox.Show(Clsmain.GetMsg("ReAccNoN"), Clsmain.GetMsg("HeaderRepN"))
                    TxtAccountNo.Focus()
                    Validations = False
                    Exit Function
                End If
            Else
            End If
        Else
        End If
    End Function
    ''' <summary>
    ''' The connection is opened before the Try block, so a failure to connect is not caught by the
    ''' handler below and passes to the caller.
    ''' </summary>
    Sub SAVERECORD()
        Dim CN As New SqlClient.SqlConnection
        CN.ConnectionString = SqlConstring
        CN.Open()
        Dim CMD As New SqlClient.SqlCommand
        CMD.Connection = CN
        CMD.CommandType = CommandType.Text
        Try
            Dim n As Integer
            Dim BeginingFinancialYear As String
            Dim EndingFinancialYear As String
            'Insert in table 
            CMD.CommandText = "INSERT INTO FxiedAssets " & _
                               "([AssetID] ,[AssetCode] " & _
                               " ,[BranchID] " & _
                                " ,[ProviderName]" & _
                               " ,[AssetNo]" & _
                               " ,[PurchasePrice]" & _
                               " ,[PurchaseDate]" & _
                                " ,[DatestrartDep]" & _
                               ",[Notes]" & _
                             ",[Location]" & _
                                " ,[PerDep]" & _
                                " ,[DepType]" & _
    " ,[GroupNo]" & _
    "    ,[AccID]  " & _
    " ,[AccExID] " & _
    " ,[AccDeID]   " & _
     " ,[UserID]   " & _
      " ,[Done]" & _
        ",[CostCenterID]" & _
        ",[DatestrartDepHi]" & _
         ",[DepTypeGaid]) " & _
                               "  VALUES(@AssetID " & _
                               ",@AssetCode " & _
                               ",@BranchID " & _
                               ",@ProviderName " & _
                               ",@AssetNo " & _
                               ",@PurchasePrice " & _
                               ",@PurchaseDate " & _
                                ",@DatestrartDep" & _
                               ",@Notes" & _
                             ",@Location" & _
                                            " ,@PerDep" & _
                              " ,@DepType" & _
  " ,@GroupNo" & _
  "   ,@AccID" & _
  "   ,@AccExID " & _
  " ,@AccDeID " & _
 " ,@UserID" & _
 "   ,@Done" & _
 ",@CostCenterID" & _
  ",@DatestrartDepHi" & _
  ",@DepTypeGaid)"
            ' Values are assigned below by position, so each index must match the order of these
            ' Add calls, not the column order in the INSERT; for example, index 9 is @DepType and
            ' index 10 is @PerDep.
            CMD.Parameters.Add("@AssetID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@AssetCode", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@ProviderName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@AssetNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PurchasePrice", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PurchaseDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DatestrartDep", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepType", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PerDep", SqlDbType.Float).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@AccDeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@AccExID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@GroupNo", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@Location", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DatestrartDepHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@DepTypeGaid", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters(0).Value = TxtID.Text
            CMD.Parameters(1).Value = TxtAssetNo.Text
            CMD.Parameters(2).Value = BranchID
            CMD.Parameters(3).Value = TxtProvider.Text
            CMD.Parameters(4).Value = TxtPlanNo.Text
            CMD.Parameters(5).Value = Val(TxtPrice.Text)
            CMD.Parameters(6).Value = DTPurchase.Text
            CMD.Parameters(7).Value = DtStart.Text
            CMD.Parameters(8).Value = TxtNotes.Text
            ' The depreciation type is stored as the combo's position in its list, so reordering
            ' the items changes the saved values.
            CMD.Parameters(9).Value = CmbTypeDep.SelectedIndex
            CMD.Parameters(10).Value = Val(TxtPer.Text)
            CMD.Parameters(11).Value = TxtAccountDeNo.Text
            CMD.Parameters(12).Value = TxtAccountExNo.Text
            CMD.Parameters(13).Value = TxtAccountNo.Text
            CMD.Parameters(14).Value = UserLoginID
            CMD.Parameters(15).Value = False
            CMD.Parameters(16).Value = CmbAssetGroup.SelectedValue
            CMD.Parameters(17).Value = TxtLocation.Text
            CMD.Parameters(18).Value = CmbCostCenter.SelectedValue
            ' The second start date is the same DtStart text converted with the H routine when
            ' CalnderID is 0 and with the G routine otherwise.
            If ModAccounting.CalnderID = 0 Then
                CMD.Parameters(19).Value = Clsmain.ConvertDateCalendarH(DtStart.Text)
            Else
                CMD.Parameters(19).Value = Clsmain.ConvertDateCalendarG(DtStart.Text)
            End If
            CMD.Parameters(20).Value = CmbType.SelectedIndex
            n = CMD.ExecuteNonQuery

            ' The transfer log is written whenever the insert does not throw, even if it affected
            ' no rows.
            Clsmain.SaveAllTransfer("إضافة أصل ثابت", 86, 0, TxtAssetNo.Text, BranchID)
            ' The asset's follow-up data and postings are built only when a row was actually
            ' inserted.
            If n > 0 Then
                InsertAddedFixed()
                FillGridAccount()
                FillDateDetails()
                ' Each of these financial-year bounds is read as text, so the ToDate checks below
                ' compare strings; the range holds only when both sides use one fixed-width date
                ' format.
                BeginingFinancialYear = Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID)
                EndingFinancialYear = Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID)
                Clsmain.GetDatePost("1")
                ' If this document type posts automatically, every grid row whose ToDate falls
                ' inside the current financial year is posted; otherwise only rows that already
                ' have a movement entry for this branch, year and type 21 are posted again.
                If Clsmain.GetPostDoc("21") = True Then
                    For Each row As DataGridViewRow In DGVINVOICE.Rows
                        If Not row.IsNewRow Then
                            If row.Cells("ToDate").Value.ToString <= EndingFinancialYear And row.Cells("ToDate").Value.ToString >= BeginingFinancialYear Then
                                Clsmain.ValdationPostDoc(21, row.Cells("AssetNo").Value.ToString, Val(row.Cells("AccAmount").Value.ToString))
                            End If
                        End If
                    Next
                Else
                    For Each row As DataGridViewRow In DGVINVOICE.Rows
                        If Not row.IsNewRow Then
                            If Not Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", row.Cells("AssetNo").Value.ToString, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", CStr(21)).ToString = "" Then
                                Clsmain.ValdationPostDoc(21, row.Cells("AssetNo").Value.ToString, Val(row.Cells("AccAmount").Value.ToString))
                            End If
                        End If
                    Next
                End If
                Clsmain.ZeroGaid()
                Me.TxtAssetNo.ReadOnly = True
                ' Returns to browse mode, refreshes the asset list for the branch, and then moves
                ' to the last record so the new asset is shown.
                BTNENABLEDTRUE()
                Clsmain.FILLCOMBOBOX6("FxiedAssets", "AssetCode", "AssetID", "BranchID", BranchID, LisNo)
                BTNLASTRECORD()
            End If
        Catch ex As Exception
            ' Any failure after the connection opens, including one in the posting steps, is shown
            ' by its message only; rows already written are not rolled back here.
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ' Also reached after any exception, which is reported above; the form then stays
        ' in edit mode.
        CMD.Dispose()
        CN.Close()
    End Sub

End Class
