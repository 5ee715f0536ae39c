' Drives one fixed-asset screen: Enter moves focus from field to field, the Ctrl key opens lookup
' dialogs, and a grid of value additions backed by TbA is loaded for the current asset and branch,
' edited in memory, totalled and written back. Depreciation rows are loaded into DGVINVOICE with
' their amounts scaled by SubAmountValue. Record navigation moves LisNo's selection, copies its
' value into TxtID, reloads the asset, and then RecordCount sets the paging buttons. Most editing
' handlers act only while BtnSave is enabled, so the grids and derived fields change only in edit
' mode.
Imports BasicData
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class FrmFxiedAsset
    Inherits System.Windows.Forms.Form

#Region " Declar "

#End Region

    ''' <summary>
    ''' Adds PriceAdded over every row of DataGridView1 and skips DBNull cells. Val turns
    ''' non-numeric text into 0. The return type is Object, so the sum and Math.Round are resolved
    ''' at run time. For example, rows of 100.25 and 50.5 give 150.75.
    ''' </summary>
    Public Function SUMTotal()
        Dim SumAmount As Object = 0
        For Each Rows As DataGridViewRow In DataGridView1.Rows
            If IsDBNull(Rows.Cells("PriceAdded").Value) Then
            Else
                SumAmount = Val(Rows.Cells("PriceAdded").Value) + Val(SumAmount)
            End If
        Next
        ' Keeps the total to two decimals, so an accumulated 150.754 becomes 150.75.
        SumAmount = Math.Round(SumAmount, 2)
        Return SumAmount
    End Function

    ''' <summary>
    ''' Acts only when an asset is loaded. The removal form shares this form's MDI parent, so it
    ''' opens in the same main window, and it gets the asset through its own TxtID.
    ''' </summary>
    Private Sub BtnFinised_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFinised.Click
        If TxtID.Text.Trim <> "" Then
            Dim Frm As New FrmFxiedAssetRemove
            Frm.MdiParent = Me.MdiParent
            Frm.TxtID.Text = TxtID.Text
            Frm.Show()
        End If
    End Sub

    Private Sub BtnBrowseAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseAcc.Click
        Dim Frm As New BasicData.FrmSearchData
        Frm.Frm = "1"
        Frm.ShowDialog()
        ' The search dialog reports its pick through NOR. A result of "0" sets the integer 0, and
        ' any other value selects that cost center code.
        CmbCostCenter.SelectedValue = If(Frm.NOR = "0", 0, Frm.NOR)
        CmbCostCenter.Focus()
    End Sub

    ''' <summary>
    ''' Enter (key code 13) jumps to the notes. Ctrl opens the same search as the browse button, but
    ''' here a "0" result leaves the current selection untouched. On Error Resume Next hides any
    ''' failure in either branch.
    ''' </summary>
    Private Sub CmbCostCenter_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                TxtNotes.Focus()
            Case Keys.ControlKey
                Dim Frm As New BasicData.FrmSearchData
                Frm.Frm = "1"
                Frm.ShowDialog()
                If Frm.NOR <> "0" Then CmbCostCenter.SelectedValue = Frm.NOR
        End Select
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Enter chains focus through the entry fields: asset number, then asset group, then account
    ''' number. The other KeyUp handlers continue the chain the same way.
    ''' </summary>
    Private Sub TxtAssetNo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAssetNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbAssetGroup.Focus()
        End Select
    End Sub

    Private Sub CmbAssetGroup_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAssetGroup.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case 13
                TxtAccountNo.Focus()
            Case Keys.ControlKey
                ' Keeps the current group, reloads the groups whose MFrmValue is 11 into the
                ' combo, and then restores that selection. If nothing was selected, the value
                ' converts to 0 and 0 is assigned instead of a code string.
                Dim NumberBanck As Integer = CmbAssetGroup.SelectedValue
                Dim Tb As New DataSet
                Clsmain.filldataset(CmbAssetGroup, Tb, "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=11", "2")
                CmbAssetGroup.SelectedValue = If(NumberBanck = 0, 0, CStr(NumberBanck))
        End Select
    End Sub

    Private Sub CmbAssetGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAssetGroup.SelectedIndexChanged

    End Sub

    Private Sub TxtPlanNo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPlanNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtProvider.Focus()
        End Select
    End Sub

    Private Sub TxtPlanNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPlanNo.TextChanged
    End Sub

    Private Sub TxtProvider_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtProvider.KeyPress

    End Sub

    Private Sub TxtProvider_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtProvider.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPrice.Focus()
        End Select
    End Sub

    Private Sub TxtProvider_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtProvider.TextChanged

    End Sub

    Private Sub CmbTypeDep_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeDep.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPer.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Applies only in edit mode. With the first depreciation type, CmbType stays free. Any other
    ''' type forces CmbType to index 1 and locks it.
    ''' </summary>
    Private Sub CmbTypeDep_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTypeDep.SelectedIndexChanged
        If BtnSave.Enabled = True Then
            If CmbTypeDep.SelectedIndex = 0 Then
                CmbType.Enabled = True
            Else
                CmbType.Enabled = False
                CmbType.SelectedIndex = 1
            End If
        End If
    End Sub

    Private Sub TxtLocation_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLocation.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbType.Focus()
        End Select
    End Sub

    Private Sub TxtLocation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLocation.TextChanged
    End Sub

    ''' <summary>
    ''' Skips the cost center and goes straight to the notes when that combo is disabled.
    ''' </summary>
    Private Sub CmbType_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If CmbCostCenter.Enabled = False Then
                    TxtNotes.Focus()
                Else
                    CmbCostCenter.Focus()
                End If
        End Select
    End Sub

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Ctrl opens the document-details picker in "Fx" mode. Only a non-empty description it returns
    ''' replaces the notes.
    ''' </summary>
    Private Sub TxtNotes_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNotes.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
            Case Keys.ControlKey
                Dim Frm As New FrmDetailsDocments
                Frm.Frm = "Fx"
                Frm.ShowDialog()
                If Frm.Des <> "" Then TxtNotes.Text = Frm.Des
        End Select
    End Sub

    Private Sub TxtNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotes.TextChanged
    End Sub

    Private Sub TxtAccountNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAccountNo.Load

    End Sub

    ''' <summary>
    ''' Renumbers the S column from 1 on every add and skips the placeholder new row. Three data
    ''' rows get 1, 2 and 3, even after a middle row was removed earlier.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim I As Integer = 1
            For Each rows As DataGridViewRow In DGVINVOICE.Rows
                If rows.IsNewRow = False Then
                    rows.Cells("S").Value = I
                    I += 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the additions grid first, then fills DGVINVOICE with the depreciation periods of the
    ''' asset in TxtID. Any error is swallowed, and the grids keep what they showed before.
    ''' </summary>
    Sub FillDateDetails()
        Try
            FillGridFixedAdd()
            ' Each amount column is multiplied by SubAmountValue when read. With SubAmountValue
            ' 0.5 and a stored BookAmount of 1000, the grid shows 500.
            Ad = New SqlDataAdapter("SELECT AssetNo,FromDate,ToDate,(SubAmountValue*RateM) as RateM ,(SubAmountValue*AccAmount)  as AccAmount,(SubAmountValue*PerAmount) as PerAmount ,(SubAmountValue*NewAmount) as NewAmount ,(SubAmountValue*BookAmount) as BookAmount,SubAmount,Done " & _
            " FROM FxiedAssetsDetails  where   AssetID=@AssetID", ModAccounting.SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@AssetID", TxtID.Text)
            ' The command builder lets Ad write edits made in Tb back to the table.
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing before Fill stops rows of the previously shown asset from piling up in the
            ' same table.
            Tb.Clear()
            Ad.Fill(Tb, "View_AssetsDetials")
            DGVINVOICE.DataSource = Tb.Tables("View_AssetsDetials")
            LblCountDepNo.Text = DGVINVOICE.Rows.Count
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the asset's additions for this branch from DataGridView1: it deletes every stored
    ''' row, then inserts one row per grid line. Both steps share one transaction, so a failed
    ''' insert rolls back the delete too, and its error goes on to the caller, which shows it. An
    ''' empty grid leaves the asset with no additions.
    ''' </summary>
    Private Sub InsertAddedFixed()
        Dim cn As New SqlConnection
        cn.ConnectionString = ModAccounting.SqlConstring
        cn.Open()
        Dim INV As Integer
        Dim cmd As New SqlCommand
        cmd.Connection = cn
        Dim trans As SqlClient.SqlTransaction
        trans = cn.BeginTransaction
        cmd.Transaction = trans
        cmd.CommandType = CommandType.Text
        Try
            cmd.Parameters.Clear()
            cmd.CommandText = "DELETE FROM [FxiedAssetsAdded]   WHERE [AssetID]=@AssetID and BranchID=@BranchID "
            cmd.Parameters.AddWithValue("@AssetID", TxtID.Text)
            cmd.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            INV = cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            ' Parameters are cleared for each row because AddWithValue would otherwise add a
            ' second set of the same names to the reused command.
            For Each RowPurchases As DataGridViewRow In DataGridView1.Rows
                If RowPurchases.IsNewRow = False Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Insert into [FxiedAssetsAdded]  ([AssetID] ,[BranchID],[PriceAdded],[Notes],[DateAddGr],[DateAddHr]) VALUES (@AssetID,@BranchID,@PriceAdded,@Notes,@DateAddGr,@DateAddHr) "
                    cmd.Parameters.AddWithValue("@AssetID", TxtID.Text)
                    cmd.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
                    ' Val stores non-numeric amount text as 0, while the text columns are saved as
                    ' the grid shows them.
                    cmd.Parameters.AddWithValue("@PriceAdded", Val(RowPurchases.Cells("PriceAdded").Value.ToString))
                    cmd.Parameters.AddWithValue("@Notes", RowPurchases.Cells("Notes").Value.ToString)
                    cmd.Parameters.AddWithValue("@DateAddGr", RowPurchases.Cells("DateAddGr").Value.ToString)
                    cmd.Parameters.AddWithValue("@DateAddHr", RowPurchases.Cells("DateAddHr").Value.ToString)
                    INV = cmd.ExecuteNonQuery()
                End If
            Next
            trans.Commit()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            ' Rolling back undoes the delete together with any inserts already made. Rethrowing
            ' lets the caller see the failure.
            trans.Rollback()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reports whether some row already has the same amount, Gregorian date and notes, so identical
    ''' additions are not entered twice. The comparisons are late-bound Object-to-String checks. If
    ''' an exception occurs, the function falls through and returns False.
    ''' </summary>
    Function IsValisWa(ByVal i As String, ByVal i1 As String, ByVal i2 As String) As Boolean
        Try
            Dim Ret As Boolean = False
            For Each rows As DataGridViewRow In DataGridView1.Rows
                If rows.Cells("PriceAdded").Value = i And rows.Cells("DateAddGr").Value = i1 And rows.Cells("Notes").Value = i2 Then
                    Ret = True
                    Exit For
                End If
            Next
            Return Ret
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Acts only in edit mode. A valid, non-duplicate entry becomes a new TbA row. The grid is then
    ''' rebound, the inputs are reset and the total is recomputed. Nothing reaches the database
    ''' until InsertAddedFixed runs.
    ''' </summary>
    Private Sub BtnAddWare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddWare.Click
        If BtnSave.Enabled = True Then
            Dim I As Integer
            Try
                If ValidationsDataAdd() = True Then
                    If IsValisWa(Val(TxtAddAmount.Text), DateFixedAdd.Text, TxtNoteAdded.Text) = False Then
                        Dim ROW As DataRow
                        ROW = TbA.NewRow
                        ROW("PriceAdded") = Val(TxtAddAmount.Text)
                        ROW("Notes") = TxtNoteAdded.Text
                        ROW("DateAddGr") = DateFixedAdd.Text
                        ' The second date column is derived from the entered date. CalnderID 0
                        ' uses ConvertDateCalendarH, and any other value uses
                        ' ConvertDateCalendarG.
                        If ModAccounting.CalnderID = 0 Then
                            ROW("DateAddHr") = Clsmain.ConvertDateCalendarH(DateFixedAdd.Text)
                        Else
                            ROW("DateAddHr") = Clsmain.ConvertDateCalendarG(DateFixedAdd.Text)
                        End If
                        TbA.Rows.Add(ROW)
                        DataGridView1.DataSource = TbA
                        TxtAddAmount.Text = 0
                        TxtNoteAdded.Text = ""
                        GetTotal()
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Loads the additions stored for this asset and branch into TbA, after clearing it, then
    ''' refreshes the count label and the total. Errors are swallowed.
    ''' </summary>
    Private Sub FillGridFixedAdd()
        Try
            AdA = New SqlClient.SqlDataAdapter("Select Notes,PriceAdded,DateAddGr,DateAddHr from FxiedAssetsAdded where AssetID=@AssetID and BranchID=@BranchID", ModAccounting.SqlConstring)
            AdA.SelectCommand.Parameters.AddWithValue("@AssetID", TxtID.Text)
            AdA.SelectCommand.Parameters.AddWithValue("@BranchID", ModAccounting.BranchID)
            cmdA = New SqlCommandBuilder(AdA)
            TbA.Clear()
            AdA.Fill(TbA)
            DataGridView1.DataSource = TbA
            LblCountAddNo.Text = DataGridView1.Rows.Count
            GetTotal()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs three checks in order, and the first one that fails puts focus on its field and stops.
    ''' Only a failed date check shows a message.
    ''' </summary>
    Function ValidationsDataAdd() As Boolean
        Dim i As Boolean = True
        If TxtNoteAdded.Text.Trim = "" Then
            TxtNoteAdded.Focus()
            Return False
        End If

        ' The dates are compared as text, so the result follows the string order of their
        ' displayed format.
        If DateFixedAdd.Text < DtStart.Text Then
            MessageBox.Show(Clsmain.GetMsg("DateFixedAdd"), Clsmain.GetMsg("HeaderRepN"))
            DateFixedAdd.Focus()
            Return False
        End If

        ' The amount must be above zero, so blank or non-numeric text (Val gives 0) and negative
        ' values are refused.
        If Val(TxtAddAmount.Text) <= 0 Then
            TxtAddAmount.Focus()
            Return False
        Else
        End If
        Return i
    End Function
    Private Sub TxtNoteAdded_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNoteAdded.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddAmount.Focus()
        End Select
    End Sub

    Private Sub TxtNoteAdded_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNoteAdded.TextChanged
    End Sub

    Private Sub TxtAddAmount_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAddAmount.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DateFixedAdd.Focus()
        End Select
    End Sub

    Private Sub TxtAddAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAddAmount.TextChanged
    End Sub

    ''' <summary>
    ''' In edit mode, a click in the DeleteW column removes that row and recomputes the total. A
    ''' click in any other cell copies the row's amount, notes and date into the entry fields.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If BtnSave.Enabled = True Then
            Dim SQL As String
            SQL = ""
            Try

                If e.ColumnIndex() = DataGridView1.CurrentRow.Cells("DeleteW").ColumnIndex() Then
                    Dim INDEX As Integer
                    INDEX = e.RowIndex()
                    SQL = INDEX.ToString
                    ' The row index reaches RemoveAt through a string and is converted back to an
                    ' integer. A header click (index -1) throws, and the Catch swallows it.
                    DataGridView1.Rows.RemoveAt(SQL)
                    SQL = ""
                    GetTotal()
                Else
                    TxtAddAmount.Text = DataGridView1.CurrentRow.Cells("PriceAdded").Value
                    TxtNoteAdded.Text = DataGridView1.CurrentRow.Cells("Notes").Value
                    DateFixedAdd.Text = DataGridView1.CurrentRow.Cells("DateAddGr").Value
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Disables all four paging buttons together.
    ''' </summary>
    Private Sub BTNCONTRALFALSE()
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnPrevious.Enabled = False
        BtnFirst.Enabled = False
    End Sub
    ''' <summary>
    ''' Enables all four paging buttons together.
    ''' </summary>
    Private Sub BTNCONTRALTRUE()
        BtnNext.Enabled = True
        BtnLast.Enabled = True
        BtnPrevious.Enabled = True
        BtnFirst.Enabled = True
    End Sub
    ''' <summary>
    ''' Shared by every paging action: takes the selected list value as the asset ID, loads that
    ''' asset, and then updates the position label and buttons. The order matters, because
    ''' ShowAsstes reads TxtID.
    ''' </summary>
    Sub GetAccShow()
        Try
            TxtID.Text = LisNo.SelectedValue
            ShowAsstes()
            RecordCount()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTNFIRSTRECORD()
        ' Moves to the first list entry.
        LisNo.SelectedIndex = 0
        GetAccShow()

    End Sub
    Private Sub BTNPREVIETRECORD()
        ' Steps back one entry. RecordCount disables Previous at the first entry, which keeps this
        ' from going below zero through the buttons.
        LisNo.SelectedIndex = LisNo.SelectedIndex - 1
        GetAccShow()

    End Sub

    ''' <summary>
    ''' Steps forward one entry. Next is disabled at the last entry.
    ''' </summary>
    Private Sub BTNNEXTRECORD()
        LisNo.SelectedIndex = LisNo.SelectedIndex + 1
        GetAccShow()


    End Sub
    Private Sub BTNLASTRECORD()
        ' Moves to the last entry by using the item count.
        LisNo.SelectedIndex = LisNo.Items.Count - 1
        GetAccShow()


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
    ''' Shows the position as "FromN" text + position + "ToN" text + total. For example, index 2 of
    ''' 5 items shows position 3 and enables all buttons, and index 4 disables Next and Last. An
    ''' empty list clears the form.
    ''' </summary>
    Private Sub RecordCount()
        Try
            Dim b1, b2 As Boolean
            Dim rownum As Integer
            b1 = False
            b2 = False
            Dim TOTALROWS As Integer = LisNo.Items.Count
            rownum = LisNo.SelectedIndex + 1
            RECORDSLABEL.Text = Clsmain.GetMsg("FromN") & rownum.ToString & Clsmain.GetMsg("ToN") & TOTALROWS.ToString

            If LisNo.SelectedIndex > 0 Then b1 = True
            If LisNo.SelectedIndex < LisNo.Items.Count - 1 Then b2 = True

            BtnFirst.Enabled = b1
            BtnPrevious.Enabled = b1

            BtnNext.Enabled = b2
            BtnLast.Enabled = b2

            If TOTALROWS = 0 Then
                CLEARDATA()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFirst.Click
        BTNFIRSTRECORD()
    End Sub

    ''' <summary>
    ''' Reuses the click handler of the LblGaidNo label.
    ''' </summary>
    Private Sub BtnBrowseGaid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseGaid.Click
        LblGaidNo_Click(sender, e)
    End Sub
End Class
