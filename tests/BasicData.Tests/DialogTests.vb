Imports System.Data.SqlClient
Imports BasicData
Imports Xunit

''' <summary>
''' Acts on the first dialog of type T that a form shows while a test drives it (a modal dialog
''' would otherwise block the test), the way MessageBoxes answers message boxes.
''' </summary>
Friend Class DialogAnswer(Of T As Form)
    Implements IDisposable
    ''' <summary>
    ''' A Windows Forms timer ticks through the UI thread's message loop, which a modal dialog keeps
    ''' pumping. So the check runs while the form's ShowDialog call is still blocking the test.
    ''' </summary>
    Private WithEvents Tick As New Timer With {.Interval = 30}
    Private ReadOnly Act As Action(Of T)

    Public Sub New(ByVal Act As Action(Of T))
        Me.Act = Act
        Tick.Start()
    End Sub

    Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
        ' Only a visible, not-disposed form of type T counts, so a closed dialog of the same type
        ' from earlier is not picked up again.
        Dim Dialog = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso Not f.IsDisposed)
        If Dialog Is Nothing Then Exit Sub
        ' The timer is stopped before Act runs, so Act runs only once even if it opens another
        ' message loop.
        Tick.Stop()
        Act(Dialog)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' If no dialog ever appeared, disposing the timer keeps it from firing during later tests.
        Tick.Dispose()
    End Sub
End Class

''' <summary>
''' The dialogs of 002 that the other parts open: each lists or picks what its opener asks for.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub TreeCostCenter()
        Dim Con = TestSession.Login()
        Dim F As New FrmTreeCostCenter : F.Show() : Application.DoEvents()
        ' Single also asserts that the root has exactly one child node.
        Dim Node = F.TreeViewAccount.Nodes(0).Nodes.Cast(Of TreeNode).Single()
        Assert.Equal("General cost center", Node.Text)
        F.TreeViewAccount.SelectedNode = Node
        ' Selecting the node is enough for CostNo to change; no button is clicked.
        Assert.Equal("3", F.CostNo)
        F.Close()
    End Sub

    <Fact>
    Public Sub TreeAccount()
        Dim Con = TestSession.Login()
        ' The banks and funds form opens the account tree from its Browse button while adding.
        Dim F As New FrmBanksCash : F.Show() : Application.DoEvents()
        F.BtnNew.PerformClick()
        ' The answerer must exist before Browse is clicked, because the click does not return
        ' until the dialog closes. Find searches node names through the whole tree, and Single
        ' requires exactly one match.
        Using New DialogAnswer(Of FrmTreeAccount)(Sub(D)
                                                      D.TreeViewAccount.SelectedNode = D.TreeViewAccount.Nodes.Find("1102", True).Single()
                                                      D.ShowAccount()
                                                  End Sub)
            F.BtnBrowse.PerformClick()
        End Using
        Assert.Equal("1102", F.TxtAccountNo.Text)
        ' The English name field is filled from the tree account's database row.
        Assert.Equal(Scalar(Con, "select AccNameEng from TreeAccount where AccID='1102'"), F.TxtCashEng.Text)
        ' Undo discards the add that New started before the form closes.
        F.BtnUndo.PerformClick() : F.Close()
    End Sub

    <Fact>
    Public Sub SearchData()
        Dim Con = TestSession.Login()
        Dim F As New FrmSearchData With {.Frm = "16"} : F.Show() : Application.DoEvents()
        ' Before any filter is typed, the search shows exactly one row.
        Assert.Equal(1, F.DGVINVOICE.Rows.Count)
        F.TxtName.Text = "Main"
        Assert.Equal("Main branch", F.DGVINVOICE.Rows(0).Cells("Na").Value)
        F.TxtName.Text = "North"
        ' Typing into TxtName refilters the grid; a name that matches nothing empties it.
        Assert.Equal(0, F.DGVINVOICE.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub DetailsDocments()
        Dim Con = TestSession.Login()
        ' A receipt voucher of branch 1, as the receipt form stores it.
        Using cn As New SqlConnection(Con)
            cn.Open()
            ' This row has only the columns the details dialog reads; its VoucherDetails text is
            ' what the grid's Na column shows.
            Dim cmd As New SqlCommand("Insert into AllVouchers (VoucherID,VoucherCode,BranchID,FrmValueVoucher,DateGr,VoucherDetails,FinancialID) Values (1,1,1,1,'2024/03/01',@Details,1)", cn)
            cmd.Parameters.AddWithValue("@Details", "Rent for March")
            cmd.ExecuteNonQuery()
        End Using
        Dim F As New FrmDetailsDocments With {.Frm = "VouR"} : F.Show() : Application.DoEvents()
        Assert.Equal("Rent for March", F.DGVINVOICE.Rows(0).Cells("Na").Value)
        F.TxtName.Text = "Salary"
        ' Like the search dialog, this list refilters on each change to TxtName.
        Assert.Equal(0, F.DGVINVOICE.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub ScanerDoc()
        Dim Con = TestSession.Login()
        ' A fresh GUID folder keeps runs from sharing an archive. GetTempFileName creates an empty
        ' file to stand as the scan.
        Dim Archive = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Dim Scan = IO.Path.GetTempFileName()
        ' The archive folder as the system options keep it.
        Using cn As New SqlConnection(Con)
            cn.Open()
            Dim cmd As New SqlCommand("Update SettingSystem set PathArchiveDoc=@Path", cn)
            cmd.Parameters.AddWithValue("@Path", Archive)
            cmd.ExecuteNonQuery()
        End Using
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New FrmScanerDoc With {.DocNoR = "5", .FrmR = "3"} : F.Show() : Application.DoEvents()
            F.AddDocument(Scan)
            ' The copied file's path ends in FrmR and DocNoR folders under the configured archive
            ' folder, and it keeps the scan's file name.
            Dim Stored = IO.Path.Combine(Archive, "1", "1", "3", "5", IO.Path.GetFileName(Scan))
            Assert.True(IO.File.Exists(Stored))
            Assert.Equal(IO.Path.GetFileName(Scan), F.LstDocuments.Items(0))
            F.LstDocuments.SelectedIndex = 0
            ' The delete confirmation is answered Yes. The archived file leaves the disk as well
            ' as the list.
            F.BtnDelete.PerformClick() : Application.DoEvents()
            Assert.False(IO.File.Exists(Stored))
            Assert.Equal(0, F.LstDocuments.Items.Count)
            F.Close()
        End Using
        ' Cleanup runs after the form is closed, and deletes the archive folder recursively.
        IO.Directory.Delete(Archive, True) : IO.File.Delete(Scan)
    End Sub
End Class
