Imports Xunit

''' <summary>
''' The voucher forms: a voucher of each kind saved, found again, edited, deleted, and its journal entry posted;
''' an empty account or amount refused.
''' </summary>
Public Class VoucherTests

    ''' <summary>Logs in with automatic posting on for every kind of document (the option FrmOptionsSystem sets).</summary>
    Friend Shared Function LoginPosting() As String
        Dim Con = TestSession.Login()
        TestSession.Scalar(Con, "update MainDataDefault set PostAuto='True' where MDDFrmValue=4")
        Return Con
    End Function

    ''' <summary>The journal lines of a document: "account:debit:credit" in account order.</summary>
    Friend Shared Function Journal(ByVal Con As String, ByVal GaneralType As Integer, Optional ByVal DocNo As String = "1") As String
        Dim Tb As New DataTable
        Dim Ad As New SqlClient.SqlDataAdapter("select AccID, DebitLocal, CreditLocal from MoveGaidDetails where GaneralType=" & GaneralType & " and DocNo='" & DocNo & "' order by AccID, DebitLocal", Con)
        Ad.Fill(Tb)
        Return String.Join(" ", Tb.Rows.Cast(Of DataRow).Select(Function(R) R(0) & ":" & CDec(R(1)).ToString("0.##") & ":" & CDec(R(2)).ToString("0.##")))
    End Function

    Friend Shared Function Msg(ByVal Key As String) As String
        Return New Classes.ClsClasses().GetMsg(Key)
    End Function

    <Fact>
    Public Sub ReceiptVoucher()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmReceiptVouchers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.CmbCostCenter.SelectedIndex = 0
            F.TxtNet.Text = "150"
            F.BtnSave.PerformClick()
            Assert.Equal(Msg("TxtAccountNameN"), Boxes.Texts.Last())
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            F.TxtAccountNo.Text = "1103"
            F.TxtNote.Text = "first"
            F.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from AllVouchers where FrmValueVoucher=1 and VoucherCode=1 and FromAccID='1101' and VoucherTotal=150"))
            Assert.Equal("1101:150:0 1103:0:150", Journal(Con, 15))
            F.Close()

            F = New Accounting.FrmReceiptVouchers
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal("1103", F.TxtAccountNo.Text)
            Assert.Equal("150", F.TxtNet.Text)
            F.BtnEdit.PerformClick()
            F.TxtNet.Text = "200"
            F.BtnSave.PerformClick()
            Assert.Equal(200D, CDec(TestSession.Scalar(Con, "select VoucherAmount from AllVouchersDetails")))
            Assert.Equal("1101:200:0 1103:0:200", Journal(Con, 15))
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            Assert.Equal("", Journal(Con, 15))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptVoucherComposite()
        Dim Con = LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmReceiptVouchersComposite
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            IO.File.AppendAllText("/tmp/fce.log", "cc=" & F.CmbCostCenter.SelectedIndex & " card=" & F.CmbTypeCard.SelectedIndex & " sal=" & F.CmbNameSalesman.SelectedIndex & " type=" & F.CmbType.SelectedIndex & vbLf)
            F.TxtAmount.Text = "100"
            F.BtnAddItem.PerformClick()
            Assert.Equal(Msg("TxtAccountNameN"), Boxes.Texts.Last())
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "1103", "100")
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "4101", "50")
            IO.File.AppendAllText("/tmp/fce.log", "rows=" & F.DGVINVOICE.Rows.Count & " net=" & F.TxtNet.Text & " to=" & Convert.ToString(F.CmbAccountNameTo.SelectedValue) & " no=" & F.TxtEntryNo.Text & vbLf)
            F.BtnSave.PerformClick()
            IO.File.AppendAllText("/tmp/fce.log", "boxes=" & String.Join("|", Boxes.Texts) & vbLf)
            Assert.Equal(150D, CDec(TestSession.Scalar(Con, "select VoucherTotal from AllVouchers where FrmValueVoucher=1 and FromAccID='1101'")))
            Assert.Equal("1101:150:0 1103:0:100 4101:0:50", Journal(Con, 15))
            F.Close()

            F = New Accounting.FrmReceiptVouchersComposite
            F.GetTypeAddj("0", "1")
            F.Show()
            Application.DoEvents()
            Assert.Equal(2, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.BtnEdit.PerformClick()
            AddLine(F.CmbAccountNameFrom, F.TxtAmount, F.BtnAddItem, "5101", "25")
            F.BtnSave.PerformClick()
            Assert.Equal(3L, TestSession.Scalar(Con, "select count(*) from AllVouchersDetails"))
            Assert.Equal("1101:175:0 1103:0:100 4101:0:50 5101:0:25", Journal(Con, 15))
            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from AllVouchers"))
            Assert.Equal("", Journal(Con, 15))
            F.Close()
        End Using
    End Sub

    ''' <summary>Adds a line as a user does: picks the account, types the amount, clicks the add button.</summary>
    Private Shared Sub AddLine(ByVal Account As ComboBox, ByVal Amount As TextBox, ByVal Add As Button, ByVal AccID As String, ByVal Value As String)
        Account.SelectedValue = AccID
        Amount.Text = Value
        Add.PerformClick()
    End Sub
End Class
