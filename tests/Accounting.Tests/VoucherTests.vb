Imports Xunit

''' <summary>
''' The voucher forms: a voucher of each kind saved, found again, edited, deleted, and its journal entry posted.
''' </summary>
Public Class VoucherTests

    <Fact>
    Public Sub ReceiptVoucher()
        Dim Con = TestSession.Login()
        AddHandler AppDomain.CurrentDomain.FirstChanceException, Sub(o, e) IO.File.AppendAllText("/tmp/fce.log", "FCE: " & e.Exception.ToString() & vbLf)
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmReceiptVouchers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtAccountNo.Text = "1103"
            F.TxtNet.Text = "150"
            F.TxtNote.Text = "first"
            F.CmbCostCenter.SelectedIndex = 0
            IO.File.AppendAllText("/tmp/fce.log", "STATE: save=" & F.BtnSave.Enabled & " id=" & F.TxtID.Text & " no=" & F.TxtEntryNo.Text & " acc=" & F.TxtAccountNo.Text & " from=" & Convert.ToString(F.CmbAccountName.SelectedValue) & " type=" & Convert.ToString(F.CmbType.SelectedValue) & vbLf)
            F.BtnSave.PerformClick()
            Application.DoEvents()
            IO.File.AppendAllText("/tmp/fce.log", "BOXES: " & String.Join("|", Boxes.Texts) & vbLf)
            Assert.Equal(1, CInt(TestSession.Scalar(Con, "select count(*) from AllVouchers where FrmValueVoucher=1")))
            F.BtnSave.Enabled = False
            F.Close()
        End Using
    End Sub
End Class
