' Lets the user edit, delete, print and browse fixed-asset records for the current branch, loading
' them from FxiedAssets and writing them back with parameterised SQL. BTNUPDATERECORD only checks
' the guards and unlocks the form; it also stores the pre-edit purchase date and price in
' DateBefer and AmountBefer. UPDATERECORD later writes the row, logs the change with those stored
' values, and revalidates the depreciation postings of the refreshed detail grid. ShowAsstes fills
' the controls and UserOldNo from the row whose AssetID is in TxtID. ProcessCmdKey maps function
' keys to the same actions as the toolbar buttons.
Partial Public Class FrmFxiedAsset
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the connection before the Try, so a failure to connect is not caught here and goes
    ''' back to the caller.
    ''' </summary>
    Sub UPDATERECORD()
        Dim sqlConn As New SqlClient.SqlConnection
        sqlConn.ConnectionString = SqlConstring
        sqlConn.Open()
        Dim MySqlCommand As New SqlClient.SqlCommand()
        MySqlCommand.Connection = sqlConn
        MySqlCommand.CommandType = CommandType.Text 'To Update Values 
        Dim rowCount As Integer
        Try

            MySqlCommand.CommandText = "Update FxiedAssets set AssetCode=@AssetCode  ,BranchID=@BranchID ,ProviderName=@ProviderName ,AssetNo=@AssetNo,PurchasePrice=@PurchasePrice,PurchaseDate=@PurchaseDate,DatestrartDep=@DatestrartDep,Notes=@Notes,Location=@Location,PerDep=@PerDep,DepType=@DepType,GroupNo=@GroupNo,AccID=@AccID,AccExID=@AccExID,AccDeID=@AccDeID,UserID=@UserID,Done=@Done,CostCenterID=@CostCenterID,DatestrartDepHi=@DatestrartDepHi,DepTypeGaid=@DepTypeGaid where AssetID=@AssetID"

            ' Parameters are added in one order and then filled by index below, so each index must
            ' follow this Add order, not the order in the SQL text. For example, index 9 is
            ' @DepType and index 10 is @PerDep.
            MySqlCommand.Parameters.Add("@AssetID", SqlDbType.Int).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@AssetCode", SqlDbType.Int).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@ProviderName", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@AssetNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@PurchasePrice", SqlDbType.Float).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@PurchaseDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@DatestrartDep", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@DepType", SqlDbType.Int).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@PerDep", SqlDbType.Float).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@AccDeID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@AccExID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@UserID", SqlDbType.Int).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@GroupNo", SqlDbType.Int).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@Location", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@DatestrartDepHi", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            MySqlCommand.Parameters.Add("@DepTypeGaid", SqlDbType.Int).Direction = ParameterDirection.Input

            ' The numbers are passed as text and are converted to Int or Float when the command
            ' runs. Both dates are sent as display text to NVarChar columns.
            MySqlCommand.Parameters(0).Value = TxtID.Text
            MySqlCommand.Parameters(1).Value = TxtAssetNo.Text
            MySqlCommand.Parameters(2).Value = BranchID
            MySqlCommand.Parameters(3).Value = TxtProvider.Text
            MySqlCommand.Parameters(4).Value = TxtPlanNo.Text
            MySqlCommand.Parameters(5).Value = Val(TxtPrice.Text)
            MySqlCommand.Parameters(6).Value = DTPurchase.Text
            MySqlCommand.Parameters(7).Value = DtStart.Text
            MySqlCommand.Parameters(8).Value = TxtNotes.Text
            ' DepType and DepTypeGaid store the combo boxes' SelectedIndex, so the order of the
            ' combo items must match the stored codes.
            MySqlCommand.Parameters(9).Value = CmbTypeDep.SelectedIndex
            MySqlCommand.Parameters(10).Value = Val(TxtPer.Text)
            MySqlCommand.Parameters(11).Value = TxtAccountDeNo.Text
            MySqlCommand.Parameters(12).Value = TxtAccountExNo.Text
            MySqlCommand.Parameters(13).Value = TxtAccountNo.Text
            ' When X is False the current login is stored as the owner. When X is True and
            ' ChangeUserNo is "True", the owner loaded by ShowAsstes (UserOldNo) is kept. In every
            ' other case the login is stored.
            If X = False Then
                MySqlCommand.Parameters(14).Value = UserLoginID
            Else
                If ChangeUserNo = "True" Then
                    MySqlCommand.Parameters(14).Value = UserOldNo
                Else
                    MySqlCommand.Parameters(14).Value = UserLoginID
                End If
            End If
            ' The update always resets Done to False.
            MySqlCommand.Parameters(15).Value = False
            MySqlCommand.Parameters(16).Value = CmbAssetGroup.SelectedValue
            MySqlCommand.Parameters(17).Value = TxtLocation.Text
            MySqlCommand.Parameters(18).Value = CmbCostCenter.SelectedValue
            ' The second start-date column gets DtStart converted with ConvertDateCalendarH when
            ' CalnderID is 0, and with ConvertDateCalendarG otherwise. CDate throws if DtStart
            ' holds text that is not a date.
            If CalnderID = 0 Then
                MySqlCommand.Parameters(19).Value = Clsmain.ConvertDateCalendarH(CDate(DtStart.Text))
            Else
                MySqlCommand.Parameters(19).Value = Clsmain.ConvertDateCalendarG(CDate(DtStart.Text))
            End If
            MySqlCommand.Parameters(20).Value = CmbType.SelectedIndex
            ' The change is logged whatever rowCount is. AmountBefer and DateBefer are the values
            ' captured when editing began, so the log records before and after.
            rowCount = MySqlCommand.ExecuteNonQuery()
            '*********SaveoperationType
            Clsmain.SaveAllTransferDoc("تعديل أصل ثابت", 86, 1, TxtAssetNo.Text, BranchID, Clsmain.GetDisNo(AmountBefer), Clsmain.GetDisNo(TxtPrice.Text), 2, 2, DateBefer, DTPurchase.Text)
            ' All follow-up work runs only when the UPDATE matched a row, that is when TxtID held
            ' an existing AssetID.
            If rowCount > 0 Then
                ' These calls rebuild the detail rows and the grid, so the loop below sees the
                ' detail rows after the update.
                InsertAddedFixed()
                FillGridAccount()
                FillDateDetails()
                ' The bounds of the financial year are read as strings from the Gr columns of
                ' FinancialYear.
                Dim FinancialFROM As String = Clsmain.GetEnter4("FinancialYear", "BeginingFYGr", "FinancialID", FinancialID)
                Dim FinancialTo As String = Clsmain.GetEnter4("FinancialYear", "EndingFYGr", "FinancialID", FinancialID)
                Clsmain.GetDatePost("1")
                ' When GetPostDoc("21") is true, each grid row whose ToDate lies within the year
                ' bounds is revalidated. Otherwise only rows that already have a type-21 movement
                ' in this branch and year are revalidated.
                If Clsmain.GetPostDoc("21") Then
                    For Each row As DataGridViewRow In DGVINVOICE.Rows
                        If row.IsNewRow = False Then

                            ' ToDate and the bounds are compared as strings. The range test
                            ' follows date order only when all three use the same sortable format.
                            If row.Cells("ToDate").Value.ToString <= FinancialTo And row.Cells("ToDate").Value.ToString >= FinancialFROM Then
                                Clsmain.ValdationPostDoc(21, row.Cells("AssetNo").Value.ToString, Val(row.Cells("AccAmount").Value.ToString))
                            End If
                        End If
                    Next
                Else
                    For Each row As DataGridViewRow In DGVINVOICE.Rows
                        If row.IsNewRow = False Then
                            ' GetEnter10 returns an empty string when no MoveID matches. Rows in
                            ' that case have no posting and are skipped.
                            If Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", row.Cells("AssetNo").Value.ToString, "BranchID", BranchID,
                                           "FinancialID", FinancialID, "GaneralType", 21).ToString <> "" Then
                                Clsmain.ValdationPostDoc(21, row.Cells("AssetNo").Value.ToString, Val(row.Cells("AccAmount").Value.ToString))
                            End If
                        End If
                    Next
                End If
                ' After a successful save the form returns to browse mode: the asset number is
                ' locked, the buttons are re-enabled and the account display is refreshed.
                Clsmain.ZeroGaid()
                TxtAssetNo.ReadOnly = True
                BTNENABLEDTRUE()
                Call GetAccShow()

            End If
        Catch ex As Exception
            ' Any error from the update, the log or the revalidation is shown as a message. The
            ' command and connection are still released below.
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        MySqlCommand.Dispose()
        sqlConn.Close()
    End Sub

    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Checks the guards and switches the form into edit mode. It writes nothing itself. It sets X
    ''' to True and saves the current date and price that UPDATERECORD will log as the old values.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If TxtAssetNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If

        ' MaxAccount returns the highest MoveCode of any type-21 movement, in this branch and
        ' financial year, whose DocNo is one of this asset's detail AssetNo values. A non-zero
        ' result means depreciation has already been posted, and editing is refused.
        Dim A As String = Clsmain.MaxAccount("SELECT MoveCode FROM ViewMovementsEntry where FinancialID=" & FinancialID &
                                                           " and BranchID=" & BranchID & " and DocNo in (Select AssetNo from  FxiedAssetsDetails where AssetID=" & Val(TxtID.Text) & " and BranchID=" & BranchID & ") And GaneralType=21 ")

        If A <> 0 Then
            MessageBox.Show(Clsmain.GetMsg("NotDeletPost"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If
        ' A row with AssetStats = 1 for this AssetID also blocks editing.
        If Val(Clsmain.GetCount5("FxiedAssets", "AssetID", TxtID.Text, "AssetStats", "1")) = "1" Then
            MessageBox.Show(Clsmain.GetMsg("NotDeletAssets"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If
        ' Users without permission 581 must pass the PIN dialog. When frm.P is 0 afterwards, the
        ' edit is abandoned.
        If ClsPer.HasPermission(ModAccounting.PermissionString, 581) = False Then
            Dim frm As New Classes.FrmConfimPasswordPIN()
            frm.ShowDialog()
            If frm.P = 0 Then
                Return
            End If
        End If

        X = True
        BtnEnableFalse()
        DateBefer = DTPurchase.Text
        AmountBefer = TxtPrice.Text
    End Sub

    Private Sub BtnUndo_Click(sender As System.Object, e As System.EventArgs) Handles BtnUndo.Click

        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Drops any unsaved edits: it re-enables the buttons, locks the asset number and reloads the
    ''' last record.
    ''' </summary>
    Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        TxtAssetNo.ReadOnly = True
        BTNLASTRECORD()

    End Sub

    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub


    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' The report form takes this form's MdiParent before this form is closed, so it opens inside
    ''' the same MDI container.
    ''' </summary>
    Sub BTNFINDRECORD()
        Dim Frm As New FrmReportOfFexidAssets
        Frm.MdiParent = Me.MdiParent

        Me.Close()


        Frm.Show()
    End Sub
    ''' <summary>
    ''' Maps the shortcut keys: F8 delete, F4 print, F7 find, F2 new, F6 undo, F3 edit, F5 save and
    ''' Esc close. Each key acts only when its button is enabled. Returning True consumes the key,
    ''' and any other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If keyData = Keys.F8 Then
            If BtnDelete.Enabled Then
                DELETEDRECORD()
                Return True
            End If
        End If

        If keyData = Keys.F4 Then
            If BtnPrint.Enabled Then
                BTNPRINTED()
                Return True
            End If
        End If

        If keyData = Keys.F7 Then
            If BtnFind.Enabled Then
                BTNFINDRECORD()
                Return True
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled Then
                BTNADDRECORD()
                Return True
            End If
        End If

        If keyData = Keys.F6 Then
            If BtnUndo.Enabled Then
                BTNUNDORECORD()
                Return True
            End If
        End If

        If keyData = Keys.F3 Then
            If BtnEdit.Enabled Then
                BTNUPDATERECORD()
                Return True
            End If
        End If

        If keyData = Keys.F5 Then
            If BtnSave.Enabled Then
                BTNSAVEANDUPDATERECORD()
                Return True
            End If
        End If


        If keyData = Keys.Escape Then
            If BtnExit.Enabled Then
                Me.Close()
                Return True
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Uses the same posted-movement and AssetStats guards as editing. It asks for confirmation
    ''' before checking permission, so a user who cancels is never asked for a PIN.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtAssetNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If

        Dim A1 As String = Clsmain.MaxAccount("SELECT MoveCode FROM ViewMovementsEntry where FinancialID=" & FinancialID &
                                                           " and BranchID=" & BranchID & " and DocNo in (Select AssetNo from  FxiedAssetsDetails where AssetID=" & Val(TxtID.Text) & " and BranchID=" & BranchID & ") And GaneralType=21 ")

        If A1 <> 0 Then
            MessageBox.Show(Clsmain.GetMsg("NotDeletPost"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If
        If Val(Clsmain.GetCount5("FxiedAssets", "AssetID", TxtID.Text, "AssetStats", "1")) = "1" Then
            MessageBox.Show(Clsmain.GetMsg("NotDeletAssets"), Clsmain.GetMsg("HeaderRepN"))
            Return
        End If

        Dim S As String
        Dim rowCount As Integer
        ' The dialog defaults to No (Button2). A return value of 6 is DialogResult.Yes.
        S = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If S = 6 Then
            If ClsPer.HasPermission(ModAccounting.PermissionString, 581) = False Then
                Dim frm As New Classes.FrmConfimPasswordPIN()
                frm.ShowDialog()
                If frm.P = 0 Then
                    Return
                End If
            End If

            Dim sqlConn As New SqlClient.SqlConnection
            sqlConn.ConnectionString = SqlConstring
            sqlConn.Open()
            Dim MySqlCommand As New SqlClient.SqlCommand()
            MySqlCommand.Connection = sqlConn
            MySqlCommand.CommandType = CommandType.Text
            Try

                ' Rows in FxiedAssetsAdded are deleted before the FxiedAssets row. Parameters are
                ' cleared in between because both statements reuse the name @AssetID.
                MySqlCommand.CommandText = "Delete from dbo.FxiedAssetsAdded   where  AssetID =@AssetID"
                MySqlCommand.Parameters.AddWithValue("@AssetID", TxtID.Text)
                rowCount = MySqlCommand.ExecuteNonQuery()
                MySqlCommand.Parameters.Clear()
                MySqlCommand.CommandText = "Delete from dbo.FxiedAssets   where  AssetID =@AssetID"
                MySqlCommand.Parameters.AddWithValue("@AssetID", TxtID.Text)
                ' rowCount now reflects only the delete from FxiedAssets. The deletion is logged
                ' even when that count is zero.
                rowCount = MySqlCommand.ExecuteNonQuery()

                Clsmain.SaveAllTransferDoc("حذف أصل ثابت", 86, 2, TxtAssetNo.Text, BranchID, Clsmain.GetDisNo(TxtPrice.Text), 0, 2, 0, DTPurchase.Text, "")
                If rowCount > 0 Then
                    ' On success the asset list is rebuilt for this branch and the form moves to
                    ' the last remaining record.
                    Clsmain.FILLCOMBOBOX6("FxiedAssets", "AssetCode", "AssetID", "BranchID", BranchID, LisNo)
                    BTNLASTRECORD()
                End If
            Catch ex As Exception
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try

            MySqlCommand.Dispose()
            sqlConn.Close()
        Else
            Return

        End If
    End Sub
    ''' <summary>
    ''' Reads the FxiedAssets row whose AssetID equals TxtID into the controls. An empty or zero
    ''' GroupNo or CostCenterID selects value 0. UserOldNo keeps the stored owner for UPDATERECORD.
    ''' FillDateDetails runs even when no row matches.
    ''' </summary>
    Function ShowAsstes()
        Try

            Dim sqlConn As New SqlClient.SqlConnection
            sqlConn.ConnectionString = SqlConstring
            Dim MySqlCommand As New SqlClient.SqlCommand
            MySqlCommand.Connection = sqlConn
            sqlConn.Open()

            MySqlCommand.CommandText = "Select * from FxiedAssets where AssetID =@AssetID"
            MySqlCommand.Parameters.AddWithValue("@AssetID", TxtID.Text)
            ' The inner Finally closes the reader and the connection once the reader exists. The
            ' outer Catch discards any error, so a failure leaves the controls partly filled with
            ' no message.
            Dim Dr As SqlClient.SqlDataReader = MySqlCommand.ExecuteReader
            Try

            If Dr.Read Then
                LblID.Text = Dr("AssetID").ToString
                TxtAssetNo.Text = Dr("AssetCode").ToString
                TxtProvider.Text = Dr("ProviderName").ToString
                TxtPlanNo.Text = Dr("AssetNo").ToString
                TxtAccountNo.Text = Dr("AccID").ToString
                TxtAccountExNo.Text = Dr("AccExID").ToString
                TxtAccountDeNo.Text = Dr("AccDeID").ToString
                TxtAccountNo.Text = Dr("AccID").ToString
                TxtAccountExNo.Text = Dr("AccExID").ToString
                TxtAccountDeNo.Text = Dr("AccDeID").ToString
                ' Percent and price are rounded to two places. For example, a stored value of
                ' 12.3456 shows as 12.35.
                TxtPer.Text = Math.Round(Val(Dr("PerDep").ToString), 2)
                TxtPrice.Text = Math.Round(Val(Dr("PurchasePrice").ToString), 2)
                CmbTypeDep.SelectedIndex = Val(Dr("DepType").ToString)
                CmbType.SelectedIndex = Val(Dr("DepTypeGaid").ToString)
                CmbAssetGroup.SelectedValue = If(Val(Dr("GroupNo").ToString) = 0, 0, Dr("GroupNo").ToString)
                CmbCostCenter.SelectedValue = If(Val(Dr("CostCenterID").ToString) = 0, 0, Dr("CostCenterID").ToString)
                DtStart.Text = Dr("DatestrartDep").ToString
                DTPurchase.Text = Dr("PurchaseDate").ToString
                TxtNotes.Text = Dr("Notes").ToString
                TxtLocation.Text = Dr("Location").ToString
                LblCopyNo.Text = Val(Dr("PrintCopyNo").ToString)
                UserOldNo = Dr("UserID").ToString
                PostGaid(Dr("UserID").ToString)
            End If
            FillDateDetails()
            Finally
                Dr.Close()
                sqlConn.Close()
            End Try

        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Lets through digits (codes 48 to 57), '.' (46) and backspace (8). Any other key is swallowed
    ''' by setting Handled.
    ''' </summary>
    Private Sub TxtDisPM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)


        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
            Exit Sub
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then Exit Sub

        e.Handled = True
    End Sub
    ''' <summary>
    ''' Passes Enter (13), code 0, backspace and single characters that IsNumeric accepts. Any other
    ''' key is blocked. TxtAssetNo and TxtPrice also run TxtPayment_KeyPress, and a key is kept out
    ''' if either handler sets Handled.
    ''' </summary>
    Private Sub TxtCustomerNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAssetNo.KeyPress, TxtPrice.KeyPress, TxtAddAmount.KeyPress
        Dim NumberCheck As Integer
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso _
            Not IsNumeric(e.KeyChar) Then
            NumberCheck = 1
        Else
            NumberCheck = 0
        End If

        If NumberCheck <> 0 Then e.Handled = True
    End Sub
    Private Sub TxtCustomerNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAssetNo.TextChanged

    End Sub
    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' The copy counter on screen is raised before the report is built. The button stays disabled
    ''' until the report is shown and the stored copy number is updated, and the Catch re-enables it
    ''' on any failure.
    ''' </summary>
    Function BTNPRINTED()
        Try


            If TxtAssetNo.Text.Trim <> "" Then
                Dim Squery As String = ""

                Dim ds As New Reports.DSReport
                LblCopyNo.Text = Val(LblCopyNo.Text) + 1

                BtnPrint.Enabled = False

                ' Val strips the asset code to a number, so "0012" queries AssetCode = 12.
                Squery = "Select FxiNo as AssetCode,* from View_FexidAsstes where BranchID=" & BranchID & " and AssetCode  =" & Val(TxtAssetNo.Text) & ""


                Dim RPTName As String = ""

                ' Only "ar-Sa" and "en-Us" choose a report file. For any other language RPTName
                ' stays empty.
                If currentLanguage = "ar-Sa" Then
                    RPTName = Application.StartupPath & "\RptFxiedAsset.rpt"
                ElseIf currentLanguage = "en-Us" Then
                    RPTName = Application.StartupPath & "\RptFxiedAssetEng.rpt"
                End If

                Dim clsReport As New Reports.ClsReport
                clsReport.SetvaluesForReport(Squery, ds, RPTName, "View_FexidAsstes")
                Dim Frm As Reports.FrmMainReport = New Reports.FrmMainReport
                Frm.Show()
                Clsmain.UpdateCopayFiexedNo(TxtAssetNo.Text, BranchID)
                BtnPrint.Enabled = True

            End If
        Catch ex As Exception
            BtnPrint.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' The permission string is loaded first because the HasPermission checks in this form read
    ''' ModAccounting.PermissionString.
    ''' </summary>
    Private Sub FrmFxiedAsset_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ModAccounting.PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        SetThisFormPermissions()
        Clsmain.FILLCOMBOBOX6("FxiedAssets", "AssetCode", "AssetID", "BranchID", BranchID, LisNo)
        BTNLASTRECORD()
        ' When adjuR holds an asset ID, that asset is selected and shown. adjuR is then cleared so
        ' the next time the form opens it starts at the last record.
        If adjuR <> "" Then
            LisNo.SelectedValue = CInt(adjuR)
            GetAccShow()
            adjuR = ""
        End If
        ArchiveFiles()

    End Sub
    ''' <summary>
    ''' Allows digits, '.' and backspace only. For TxtPer this is the only key filter.
    ''' </summary>
    Private Sub TxtPayment_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAssetNo.KeyPress, TxtPer.KeyPress, TxtPrice.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
            Exit Sub
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then Exit Sub

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Enter in the percentage box moves focus to the depreciation start date.
    ''' </summary>
    Private Sub TxtPer_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPer.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DtStart.Focus()

        End Select
    End Sub

    Private Sub TxtPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPer.TextChanged
        ' Values above 100 are capped, so typing "150" leaves "100". The reset fires TextChanged
        ' again, but Val("100") is not above 100, so it stops.
        If Val(TxtPer.Text) > 100 Then TxtPer.Text = 100
    End Sub
    ''' <summary>
    ''' Enter in the price box moves focus to the purchase date.
    ''' </summary>
    Private Sub TxtPrice_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtPrice.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTPurchase.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Shows the price, the result of SUMTotal, and their rounded sum. The sum is computed before
    ''' LBL1 and LBL2 are formatted, because Val stops at a thousands separator and would read
    ''' "1,500.00" as 1.
    ''' </summary>
    Sub GetTotal()
        LBL1.Text = Val(TxtPrice.Text)
        LBL2.Text = SUMTotal()
        ' Example: a price of 1500 and a SUMTotal of 250.5 give 1750.5. The "N" format then shows
        ' 1,500.00, 250.50 and 1,750.50 under a culture that uses commas.
        LBL3.Text = Math.Round(Val(LBL1.Text) + Val(LBL2.Text), 2)
        If IsNumeric(LBL1.Text) Then
            Dim p As Double
            p = CDbl(LBL1.Text)
            LBL1.Text = Format(p, "N")
        End If

        If IsNumeric(LBL2.Text) Then
            Dim p As Double
            p = CDbl(LBL2.Text)
            LBL2.Text = Format(p, "N")
        End If


        If IsNumeric(LBL3.Text) Then
            Dim p As Double
            p = CDbl(LBL3.Text)
            LBL3.Text = Format(p, "N")
        End If

    End Sub

    Private Sub BtnFind_Click(sender As System.Object, e As System.EventArgs) Handles BtnFind.Click
        BTNFINDRECORD()
    End Sub
End Class
