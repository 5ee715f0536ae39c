Imports Data_Synchronization
Imports Xunit

''' <summary>
''' The job of 005: the synchronisation settings, a run that pulls the main server's log into this
''' database, and the reset, on two databases of the SQL Server stand-in.
''' </summary>
Public Class SynchronizationTests

    ''' <summary>
    ''' Closes the run's window (Synchroniz, opened with ShowDialog) once its run has ended.
    ''' </summary>
    Private Class RunCloser
        Implements IDisposable
        Private WithEvents Tick As New Timer With {.Interval = 50}
        Public Runs As Integer

        Public Sub New()
            Tick.Start()
        End Sub

        Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
            For Each Frm In Application.OpenForms.OfType(Of Synchroniz).ToList()
                If Frm.Visible AndAlso Frm.BtnClose.Enabled Then
                    Runs += 1
                    Frm.BtnClose.PerformClick()
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Tick.Stop()
            Tick.Dispose()
        End Sub
    End Class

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
        Dim Source = TestSession.Server & ";Initial Catalog=" & SourceDB
        Execute(Source, "insert into UsersData (UserID, UserName, UserPassword, UserDocPassword, TypeUser) values (1001, N'clerk', @P, @D, 1); " &
                        "insert into UserDataPermission (UserID, BranchID, PermssisonString) values (1001, 1, N'0101'); " &
                        "update Cities set CityNameEng=N'Ar Riyadh' where CityID=1; " &
                        "insert into Country (CountryID, CConNameArb, CConNameEng) values (50, N'x', N'Oman'); " &
                        "insert into AllTransUser (TypeForm, NameButton, No, BranchID) values (6, 0, N'1001', 0), (21, 1, N'1', 1), (20, 0, N'50', 2)",
                "@P", Classes.Encr_Descr_Class.Encrypt("pw1"), "@D", Classes.Encr_Descr_Class.Encrypt("9"))

        Dim Con = TestSession.Login()
        Dim Server As New SqlClient.SqlConnectionStringBuilder(Source)
        Using Boxes As New MessageBoxes(DialogResult.Yes), Closer As New RunCloser
            Dim F As New FrmSynchronization
            F.Show()
            Application.DoEvents()
            Assert.False(F.BtnSynchronization.Enabled)
            F.TxtID.Text = "1"
            F.RBManual.Checked = True
            F.TxtServerName.Text = Server.DataSource
            F.TxtPublication.Text = SourceDB
            F.txtwebuserurl.Text = Server.UserID
            F.txtwebpasswordurl.Text = Server.Password
            F.BtnSave.PerformClick()
            Assert.Equal(1, Boxes.Texts.Count)
            F.Close()

            F = New FrmSynchronization
            F.Show()
            Application.DoEvents()
            Assert.Equal(SourceDB, F.TxtPublication.Text)
            Assert.True(F.BtnSynchronization.Enabled)
            F.BtnSynchronization.PerformClick()
            Assert.Equal(1, Closer.Runs)

            Assert.Equal("1001", SettingSystem.ModStart.CheckLogin(Con, "clerk", "pw1"))
            Assert.Equal("9", Classes.Encr_Descr_Class.Decrypt(TestSession.Scalar(Con, "select UserDocPassword from UsersData where UserID=1001").ToString))
            Assert.Equal("0101", TestSession.Scalar(Con, "select PermssisonString from UserDataPermission where UserID=1001"))
            Assert.Equal("Ar Riyadh", TestSession.Scalar(Con, "select CityNameEng from Cities where CityID=1"))
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from Country where CountryID=50")))
            Assert.Equal(1, CInt(TestSession.Scalar(Con, "select count(*) from SynchronizationUpdate")))
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from SynchronizationConflicts")))
            Assert.Equal(2, CInt(TestSession.Scalar(Source, "select count(*) from SynchronizationCount where BranchID=1")))

            ' A second run takes nothing that was taken already.
            Execute(Con, "update Cities set CityNameEng=N'Local' where CityID=1")
            F.BtnSynchronization.PerformClick()
            Assert.Equal(2, Closer.Runs)
            Assert.Equal("Local", TestSession.Scalar(Con, "select CityNameEng from Cities where CityID=1"))
            Assert.Equal(2, CInt(TestSession.Scalar(Source, "select count(*) from SynchronizationCount")))

            F.BtnDeleteSynchronization.PerformClick()
            Assert.False(F.BtnDeleteSynchronization.Enabled)
            F.Close()
        End Using
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from SynchronizationUpdate")))
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from AllTransUser where InitializationDate=0")))
    End Sub
End Class
