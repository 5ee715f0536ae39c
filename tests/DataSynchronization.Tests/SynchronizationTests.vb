Imports Data_Synchronization
Imports Xunit

''' <summary>
''' What 005 does: the synchronisation settings, a run that pulls the main server's log into this
''' database, and the reset, on two databases of the SQL Server stand-in.
''' </summary>
Public Class SynchronizationTests

    ''' <summary>
    ''' Closes the run's window (Synchroniz, opened with ShowDialog) once its run has ended.
    ''' </summary>
    Private Class RunCloser
        Implements IDisposable
        ''' <summary>
        ''' A 50 ms WinForms timer ticks on the UI thread, so it still fires inside the modal loop
        ''' of ShowDialog. Runs counts the run windows it has closed.
        ''' </summary>
        Private WithEvents Tick As New Timer With {.Interval = 50}
        Public Runs As Integer

        Public Sub New()
            Tick.Start()
        End Sub

        Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
            ' ToList takes a copy, because closing a window changes Application.OpenForms during
            ' the loop.
            For Each Frm In Application.OpenForms.OfType(Of Synchroniz).ToList()
                ' An enabled close button marks the end of a run, and clicking earlier would cut
                ' the run short.
                If Frm.Visible AndAlso Frm.BtnClose.Enabled Then
                    Runs += 1
                    Frm.BtnClose.PerformClick()
                End If
            Next
        End Sub

        ''' <summary>
        ''' Stopping the timer keeps it from closing run windows that later tests open.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Tick.Stop()
            Tick.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' NameValues holds parameter names and values in turn. The loop steps by two and stops at
    ''' Length - 2, so a trailing name without a value is skipped.
    ''' </summary>
    Private Shared Sub Execute(ByVal Con As String, ByVal Sql As String, ByVal ParamArray NameValues() As Object)
        Using cn As New SqlClient.SqlConnection(Con)
            cn.Open()
            Dim Cmd As New SqlClient.SqlCommand(Sql, cn)
            For I As Integer = 0 To NameValues.Length - 2 Step 2
                Cmd.Parameters.AddWithValue(CStr(NameValues(I)), NameValues(I + 1))
            Next
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub RunPullsTheServersAddedAndEditedRecordsThenResets()
        ' The main server: a user added, a city edited, and a country added for another branch.
        Dim SourceDB = "S" & Guid.NewGuid().ToString("N").Substring(0, 12)
        ' Each test gets its own source catalog named from a new GUID, so log rows from other
        ' tests cannot reach the run.
        Dim Source = TestSession.Server & ";Initial Catalog=" & SourceDB
        ' The AllTransUser rows log each change by form type, button, record number and branch.
        ' The assertions below show the BranchID 0 entry taken together with branch 1's entry,
        ' while the branch 2 entry is left behind.
        Execute(Source, "insert into UsersData (UserID, UserName, UserPassword, UserDocPassword, TypeUser) values (1001, N'clerk', @P, @D, 1); " &
                        "insert into UserDataPermission (UserID, BranchID, PermssisonString) values (1001, 1, N'0101'); " &
                        "update Cities set CityNameEng=N'Ar Riyadh' where CityID=1; " &
                        "insert into Country (CountryID, CConNameArb, CConNameEng) values (50, N'x', N'Oman'); " &
                        "insert into AllTransUser (TypeForm, NameButton, No, BranchID) values (6, 0, N'1001', 0), (21, 1, N'1', 1), (20, 0, N'50', 2)",
                "@P", Classes.Encr_Descr_Class.Encrypt("pw1"), "@D", Classes.Encr_Descr_Class.Encrypt("9"))

        Dim Con = TestSession.Login()
        ' The builder splits the source connection string into the server, user and password that
        ' are typed into the form.
        Dim Server As New SqlClient.SqlConnectionStringBuilder(Source)
        Using Boxes As New MessageBoxes(DialogResult.Yes), Closer As New RunCloser
            Dim F As New FrmSynchronization
            F.Show()
            Application.DoEvents()
            ' Synchronising is refused until settings have been saved.
            Assert.False(F.BtnSynchronization.Enabled)
            F.TxtID.Text = "1"
            F.RBManual.Checked = True
            F.TxtServerName.Text = Server.DataSource
            F.TxtPublication.Text = SourceDB
            F.txtwebuserurl.Text = Server.UserID
            F.txtwebpasswordurl.Text = Server.Password
            F.BtnSave.PerformClick()
            ' A save that succeeds still shows exactly one message.
            Assert.Equal(1, Boxes.Texts.Count)
            F.Close()

            ' A new form reads the saved settings back, and that is what enables the
            ' synchronisation button.
            F = New FrmSynchronization
            F.Show()
            Application.DoEvents()
            Assert.Equal(SourceDB, F.TxtPublication.Text)
            Assert.True(F.BtnSynchronization.Enabled)
            ' PerformClick returns only after RunCloser has closed the modal run window, so Runs
            ' is already 1 here.
            F.BtnSynchronization.PerformClick()
            Assert.Equal(1, Closer.Runs)

            ' The pulled user logs in with its password and keeps its document password and
            ' permission string, so encrypted values are copied exactly as stored.
            Assert.Equal("1001", SettingSystem.ModStart.CheckLogin(Con, "clerk", "pw1"))
            Assert.Equal("9", Classes.Encr_Descr_Class.Decrypt(TestSession.Scalar(Con, "select UserDocPassword from UsersData where UserID=1001").ToString))
            Assert.Equal("0101", TestSession.Scalar(Con, "select PermssisonString from UserDataPermission where UserID=1001"))
            Assert.Equal("Ar Riyadh", TestSession.Scalar(Con, "select CityNameEng from Cities where CityID=1"))
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from Country where CountryID=50")))
            ' One SynchronizationUpdate row is kept locally, and the server records in
            ' SynchronizationCount the two entries this branch took.
            Assert.Equal(1, CInt(TestSession.Scalar(Con, "select count(*) from SynchronizationUpdate")))
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from SynchronizationConflicts")))
            Assert.Equal(2, CInt(TestSession.Scalar(Source, "select count(*) from SynchronizationCount where BranchID=1")))

            ' A second run takes nothing that was taken already.
            Execute(Con, "update Cities set CityNameEng=N'Local' where CityID=1")
            ' The local edit survives and the server count stays 2, because entries already
            ' recorded as taken are not applied again.
            F.BtnSynchronization.PerformClick()
            Assert.Equal(2, Closer.Runs)
            Assert.Equal("Local", TestSession.Scalar(Con, "select CityNameEng from Cities where CityID=1"))
            Assert.Equal(2, CInt(TestSession.Scalar(Source, "select count(*) from SynchronizationCount")))

            ' The reset clears SynchronizationUpdate and leaves no AllTransUser row with
            ' InitializationDate 0, as the checks after the block show.
            F.BtnDeleteSynchronization.PerformClick()
            Assert.False(F.BtnDeleteSynchronization.Enabled)
            F.Close()
        End Using
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from SynchronizationUpdate")))
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from AllTransUser where InitializationDate=0")))
    End Sub

    <Fact>
    Public Sub SaveThatFailsIsShown()
        ' The settings saved with the ID box left empty: nothing is saved, and the user is told.
        Dim Con = TestSession.Login()
        ' With TxtID left empty the save fails, shows one message and writes no Synchronization
        ' row.
        Using Boxes As New MessageBoxes(DialogResult.OK)
            Dim F As New FrmSynchronization
            F.Show()
            Application.DoEvents()
            F.RBManual.Checked = True
            F.TxtServerName.Text = "127.0.0.1"
            F.TxtPublication.Text = "ERP"
            F.txtwebuserurl.Text = "sa"
            F.txtwebpasswordurl.Text = "sa"
            F.BtnSave.PerformClick()
            F.Close()
            Assert.Single(Boxes.Texts)
        End Using
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from Synchronization")))
    End Sub

    <Fact>
    Public Sub RunCopiesNamesNumbersAndFractionsWhole()
        ' On a machine whose culture writes decimals with a comma: a city name longer than ten
        ' characters, a customer's point balance and an invoice's tax with fractions, and a tax
        ' number with a leading zero.
        Dim SourceDB = "S" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim Source = TestSession.Server & ";Initial Catalog=" & SourceDB
        ' The data is chosen to catch lossy copying: a name over ten characters, the fractions
        ' 12.5 and 15.75, and a tax number whose leading zero a numeric conversion would drop.
        Execute(Source, "update Cities set CityNameEng=N'Riyadh Province' where CityID=1; " &
                        "insert into CustomersPoints (PoCustomerNo, PoCustomerName, PoBranchNo, PoOpenBalance) values (5, N'Sami', 1, 12.5); " &
                        "insert into AllInvoices (InvoiceCode, InvoiceID, BranchID, UserID, FinancialID, FrmValue, TaxAmount, PCTaxNo) values (1, 7, 1, 1, 1, 9, 15.75, N'0300123456'); " &
                        "insert into AllTransUser (TypeForm, NameButton, No, BranchID) values (21, 1, N'1', 1), (96, 0, N'5', 1), (16, 0, N'7', 1)")

        Dim Con = TestSession.Login()
        Dim Server As New SqlClient.SqlConnectionStringBuilder(Source)
        ' The culture is kept so it can be put back after the run.
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        Using Boxes As New MessageBoxes(DialogResult.Yes), Closer As New RunCloser
            Dim F As New FrmSynchronization
            F.Show()
            Application.DoEvents()
            F.TxtID.Text = "1"
            F.RBManual.Checked = True
            F.TxtServerName.Text = Server.DataSource
            F.TxtPublication.Text = SourceDB
            F.txtwebuserurl.Text = Server.UserID
            F.txtwebpasswordurl.Text = Server.Password
            F.BtnSave.PerformClick()
            ' de-DE writes 12.5 as "12,5". The culture is set after the save, so only the run
            ' happens under it.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Try
                F.BtnSynchronization.PerformClick()
            Finally
                ' Restoring in Finally means a failing run does not leave later tests on this
                ' thread in de-DE.
                Threading.Thread.CurrentThread.CurrentCulture = Culture
            End Try
            Assert.Equal(1, Closer.Runs)
            F.Close()
        End Using
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from SynchronizationConflicts")))
        ' Each value must arrive whole: the full city name, exactly 12.5 and 15.75, and
        ' "0300123456" with its leading zero.
        Assert.Equal("Riyadh Province", TestSession.Scalar(Con, "select CityNameEng from Cities where CityID=1"))
        Assert.Equal(12.5, CDbl(TestSession.Scalar(Con, "select PoOpenBalance from CustomersPoints where PoCustomerNo=5")))
        Assert.Equal(15.75D, CDec(TestSession.Scalar(Con, "select TaxAmount from AllInvoices where InvoiceID=7 and FrmValue=9")))
        Assert.Equal("0300123456", TestSession.Scalar(Con, "select PCTaxNo from AllInvoices where InvoiceID=7 and FrmValue=9"))
    End Sub
End Class
