' Provides closing confirmation, Enter-key navigation and mouse-wheel stepping for the
' document-number picker, and cost-center list loading for the movements entry form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class FrmMovementsEntry
    Inherits System.Windows.Forms.Form

    Private WithEvents POST As System.Windows.Forms.PictureBox

    Private Sub FrmMovementsEntry_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim msgRes As String
        ' An enabled Save button is taken to mean unsaved changes, so answering No cancels the
        ' close and answering Yes lets it proceed.
        If BtnSave.Enabled = True Then
            msgRes = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If msgRes = vbYes Then Exit Sub
            e.Cancel = True
        End If
    End Sub
    Private Sub DTDocNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTDocNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' The disabled cost-center box is skipped so focus still reaches a usable field.
                If CmbCostCenter.Enabled Then CmbCostCenter.Focus() Else TxtDebit.Focus()
        End Select
    End Sub
    Public Sub FillComboBoxes()
        Dim Bankds As New DataSet
        ' Lists form-value 5 rows of the current branch, leaving out any code that appears as some
        ' row's PerNo in that same set.
        Dim BankSql As String = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & ModAccounting.BranchID & " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" & ModAccounting.BranchID & " )"
        Clsmain.filldataset(CmbCostCenter, Bankds, BankSql, "2")
        CmbCostCenter.SelectedValue = 0
    End Sub 'Fill Combo Boxes
    Private Sub DTFrom_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DTDocNo.MouseWheel
        ' A positive delta (wheel up) sends Up and any other delta sends Down, stepping the
        ' focused picker.
        If e.Delta > 0 Then
            SendKeys.Send("{up}")
        Else
            SendKeys.Send("{DOWN}")
        End If
    End Sub
End Class
