Imports Xunit

''' <summary>
''' FrmFxiedAsset (asset card, depreciation schedule, additions) and FrmFxiedAssetRemove (disposal or sale).
''' </summary>
Public Class AssetTests

    ''' <summary>A new asset card as a user fills it: price 1200, 50 % a year, straight line, by month, from today.</summary>
    Private Shared Sub NewAsset(ByVal F As Accounting.FrmFxiedAsset, ByVal AccID As String)
        F.BtnNew.PerformClick()
        VoucherTests.SelectNone(F.CmbCostCenter, F.CmbAssetGroup)
        F.TxtPrice.Text = "1200"
        F.TxtPer.Text = "50"
        F.TxtAccountNo.Text = AccID
        F.TxtAccountExNo.Text = "5101"
        F.TxtAccountDeNo.Text = "2101"
    End Sub

    <Fact>
    Public Sub AssetCardWithAnAddition()
        Dim Con = VoucherTests.LoginPosting()
        TestSession.Scalar(Con, "update MainDataDefault set PostAuto='False' where MDDFrmValue=4 and MDDValueNo=21")
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmFxiedAsset
            F.Show()
            Application.DoEvents()
            NewAsset(F, "")
            F.BtnSave.PerformClick()
            Assert.Equal(VoucherTests.Msg("SelectNameN"), Boxes.Texts.Last())
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from FxiedAssets"))
            F.TxtAccountNo.Text = "1103"
            F.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssets where AssetCode=1 and AccID='1103' and PurchasePrice=1200"))
            Assert.Equal("24 1200", Schedule(Con))
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from MoveGaidDetails"))
            F.Close()

            ' Opened again it shows the last asset.
            F = New Accounting.FrmFxiedAsset
            F.Show()
            Application.DoEvents()
            Assert.Equal("1103", F.TxtAccountNo.Text)
            Assert.Equal(24, F.DGVINVOICE.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            F.BtnEdit.PerformClick()
            F.TabControl1.SelectedTab = F.TabPage2
            F.TxtNoteAdded.Text = "Extension"
            F.TxtAddAmount.Text = "600"
            F.DateFixedAdd.Text = F.DtStart.Text
            F.BtnAddWare.PerformClick()
            F.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssetsAdded where PriceAdded=600"))
            Assert.Equal("24 1800", Schedule(Con))

            ' Sold today for 1000, the disposal posted: the asset account is credited with the price and the addition,
            ' the loss is the form's, and Post documents lists none of the depreciation after the sale.
            F.TabControl1.SelectedTab = F.TabPage1
            Dim Sale = Sell(F)
            Assert.Equal("-800", Sale.TxtProfit.Text)
            Sale.BtnSave.PerformClick()
            Assert.Equal("1101:1000:0 1103:0:1800 4101:800:0", VoucherTests.Journal(Con, 22))
            Dim P = Books.Show(Of Accounting.FrmPostDocumnets)(False)
            Assert.Empty(Books.Rows(P.DGVINVOICE, "DocNo"))
            P.Close()
            Sale = OpenRemove(F)
            Sale.BtnDelete.PerformClick()
            Sale.Close()

            ' New after the asset with additions starts with none: the second asset's schedule is its price.
            NewAsset(F, "1102")
            F.BtnSave.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from FxiedAssetsAdded where AssetID=2"))
            Assert.Equal(1200D, CDec(TestSession.Scalar(Con, "select sum(AccAmount) from FxiedAssetsDetails where AssetID=2")))

            F.BtnDelete.PerformClick()
            Assert.Equal(0L, TestSession.Scalar(Con, "select count(*) from FxiedAssets where AssetID=2"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PostedAssetIsSoldNotDeleted()
        Dim Con = VoucherTests.LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmFxiedAsset
            F.Show()
            Application.DoEvents()
            NewAsset(F, "1103")
            F.BtnSave.PerformClick()
            ' Every period of the year is posted to one entry: expense debited, accumulated depreciation credited.
            Assert.Equal(1200D, CDec(TestSession.Scalar(Con, "select sum(DebitLocal) from MoveGaidDetails where GaneralType=21 and AccID='5101'")))
            Assert.Equal(1200D, CDec(TestSession.Scalar(Con, "select sum(CreditLocal) from MoveGaidDetails where GaneralType=21 and AccID='2101'")))
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(distinct MovementID) from MoveGaidDetails where GaneralType=21"))
            F.BtnDelete.PerformClick()
            Assert.Equal(VoucherTests.Msg("NotDeletPost"), Boxes.Texts.Last())
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssets"))

            ' Sold today for 1000 (no period has ended yet): cash 1000 and a loss of 200 against the cost of 1200.
            Dim R = Sell(F)
            R.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssets where AssetStats=1 and AmountRemove=1000"))
            Assert.Equal("1101:1000:0 1103:0:1200 4101:200:0", VoucherTests.Journal(Con, 22))

            ' The disposal is reversed from the same form.
            R = OpenRemove(F)
            R.BtnDelete.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssets where AssetStats=0"))
            Assert.Equal("", VoucherTests.Journal(Con, 22))
            R.Close()
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AssetNumberTypedByTheUser()
        Dim Con = VoucherTests.LoginPosting()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmFxiedAsset
            F.Show()
            Application.DoEvents()
            ' Asset 1 saved as number 5, its depreciation posted: it is neither edited nor deleted.
            NewAsset(F, "1103")
            F.TxtAssetNo.Text = "5"
            F.BtnSave.PerformClick()
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssets where AssetID=1 and AssetCode=5"))
            F.BtnEdit.PerformClick()
            Assert.Equal(VoucherTests.Msg("NotDeletPost"), Boxes.Texts.Last())
            Assert.False(F.BtnSave.Enabled)
            F.BtnDelete.PerformClick()
            Assert.Equal(VoucherTests.Msg("NotDeletPost"), Boxes.Texts.Last())
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssets"))

            ' A second asset under the same number is refused.
            NewAsset(F, "1102")
            F.TxtAssetNo.Text = "5"
            F.BtnSave.PerformClick()
            Assert.Equal(VoucherTests.Msg("NoFoundN"), Boxes.Texts.Last())
            Assert.Equal(1L, TestSession.Scalar(Con, "select count(*) from FxiedAssets"))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DecliningBalanceWithTwoAdditionsInAYear()
        Dim Con = TestSession.Login()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmFxiedAsset
            F.Show()
            Application.DoEvents()
            ' 1200 at 50 % declining balance from 2024/01/01, with 600 and 300 added on 2024/03/01.
            NewAsset(F, "1103")
            F.CmbTypeDep.SelectedIndex = 1
            F.DtStart.Text = "2024/01/01"
            F.TabControl1.SelectedTab = F.TabPage2
            For Each Amount In {"600", "300"}
                F.TxtNoteAdded.Text = "Extension " & Amount
                F.TxtAddAmount.Text = Amount
                F.DateFixedAdd.Text = "2024/03/01"
                F.BtnAddWare.PerformClick()
            Next
            F.BtnSave.PerformClick()
            ' 2024: 600 on the price, and 10 months at 50 % on each addition: 250 and 125.
            Assert.Equal(975D, CDec(TestSession.Scalar(Con, "select AccAmount from FxiedAssetsDetails where AssetID=1 and FromDate='2024/01/01'")))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ScheduleOrAdditionsRefusedByTheDatabaseAreShown()
        Dim Con = TestSession.Login()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New Accounting.FrmFxiedAsset
            F.Show()
            Application.DoEvents()
            ' The schedule's rows are refused: the save says so.
            TestSession.Scalar(Con, "create trigger NoSchedule on FxiedAssetsDetails after insert as raiserror('Schedule refused', 16, 1)")
            NewAsset(F, "1103")
            F.BtnSave.PerformClick()
            Assert.Contains("Schedule refused", String.Join(" ", Boxes.Texts))

            ' An addition is refused while the asset is edited: the save says so.
            TestSession.Scalar(Con, "create trigger NoAddition on FxiedAssetsAdded after insert as raiserror('Addition refused', 16, 1)")
            F.BtnEdit.PerformClick()
            F.TabControl1.SelectedTab = F.TabPage2
            F.TxtNoteAdded.Text = "Extension"
            F.TxtAddAmount.Text = "600"
            F.DateFixedAdd.Text = F.DtStart.Text
            F.BtnAddWare.PerformClick()
            F.BtnSave.PerformClick()
            Assert.Contains("Addition refused", String.Join(" ", Boxes.Texts))
            F.Close()
        End Using
    End Sub

    ''' <summary>The disposal form of the open asset, from its Finish button.</summary>
    Private Shared Function OpenRemove(ByVal F As Accounting.FrmFxiedAsset) As Accounting.FrmFxiedAssetRemove
        F.BtnFinised.PerformClick()
        Dim R = Application.OpenForms.OfType(Of Accounting.FrmFxiedAssetRemove).Single()
        Application.DoEvents()
        Return R
    End Function

    ''' <summary>The disposal form filled for a sale today for 1000: cash 1101, gain or loss 4101; not yet saved.</summary>
    Private Shared Function Sell(ByVal F As Accounting.FrmFxiedAsset) As Accounting.FrmFxiedAssetRemove
        Dim R = OpenRemove(F)
        R.DTRemove.Text = F.DtStart.Text
        R.TxtAccountNo.Text = "1101"
        R.TxtAccountProfitNo.Text = "4101"
        R.TxtAmountRemove.Text = "1000"
        Return R
    End Function

    ''' <summary>The depreciation schedule of the asset: "periods total".</summary>
    Private Shared Function Schedule(ByVal Con As String) As String
        Return TestSession.Scalar(Con, "select count(*) from FxiedAssetsDetails where AssetID=1").ToString & " " &
            CDec(TestSession.Scalar(Con, "select sum(AccAmount) from FxiedAssetsDetails where AssetID=1")).ToString("0.##")
    End Function
End Class
