Imports SettingSystem
Imports Xunit

''' <summary>
''' The program's start: the login dialog, the session of every part, the main window's menus.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Pumps the message loop every 10 ms until Done returns True or 20 seconds pass; on timeout it
    ''' returns quietly, so the assertions that follow are what fail.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal Done As Func(Of Boolean))
        Dim Until As Date = Now.AddSeconds(20)
        While Not Done() AndAlso Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub LoginSetsEveryPartsSessionAndMenusOpenForms()
        Dim Con As String = TestSession.NewDatabase()
        Dim Main As New FrmMain
        Main.Login.ConString = Con
        ' Polls every 50 ms until the login dialog is visible and its branch list is filled, then
        ' answers it once; stopping first keeps later ticks from filling and clicking the form
        ' again.
        Dim Answer As New Timer With {.Interval = 50}
        AddHandler Answer.Tick, Sub()
                                    If Main.Login.Visible AndAlso Main.Login.CmbBranch.Items.Count > 0 Then
                                        Answer.Stop()
                                        Main.Login.TxtUserName.Text = "admin"
                                        Main.Login.TxtPassword.Text = "123"
                                        Main.Login.CmbLanguage.SelectedItem = "en-Us"
                                        Main.Login.BtnLogin.PerformClick()
                                    End If
                                End Sub
        Answer.Start()
        Main.Show()
        ' The main window only counts as shown after the login has been answered.
        WaitFor(Function() Main.Visible)
        Assert.Equal(DialogResult.OK, Main.Login.DialogResult)
        ' Each part keeps its own connection string, so every module must hold the one handed to
        ' the login form.
        Assert.Equal(Con, Classes.ModClasses.SqlConstring)
        Assert.Equal(Con, Accounting.ModAccounting.SqlConstring)
        Assert.Equal(Con, BasicData.ModBaiscData.SqlConstring)
        Assert.Equal(Con, Reports.ModReports.SqlConstring)
        Assert.Equal(Con, Data_Synchronization.ModData_Syn.SqlConstring)
        Assert.Equal(Con, FilesManager.ModFilesvb.SqlConstring)
        Assert.Equal(Con, ModSetting.SqlConstring)
        Assert.Equal("1000", FilesManager.ModFilesvb.UserLoginID)
        Assert.Equal("1", Accounting.ModAccounting.BranchID)
        Assert.Equal("en-Us", Classes.ModClasses.currentLanguage)
        Assert.Equal("1", ModSetting.AppTyp)
        Assert.Equal("0", Accounting.ModAccounting.CostCenterPosID)
        ' Logging in as admin must leave exactly one AllTransUser row with NameButton=0 for user
        ' 1000.
        Assert.Equal(1, CInt(TestSession.Scalar(Con, "select count(*) from AllTransUser where TypeForm=-1 and NameButton=0 and UserID=1000")))

        ' Looks menus up by their English text, which follows from the en-Us choice; First throws
        ' on a missing top menu, while a missing item gives Nothing.
        Dim Item = Function(Menu As String, Title As String) Main.MainMenu.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = Menu).DropDownItems.OfType(Of ToolStripItem).FirstOrDefault(Function(i) i.Text = Title)
        Item("Basic data", "Branches").PerformClick()
        Item("Basic data", "Cost centre tree").PerformClick()
        Item("Settings", "Cheque print list").PerformClick()
        ' MdiChildren keeps the order in which the three clicks opened the forms.
        Assert.Equal({GetType(BasicData.FrmBranches), GetType(BasicData.FrmTreeCostCenter), GetType(FrmReportPrintCheck)}, Main.MdiChildren.Select(Function(c) c.GetType()))
        ' The disposal opens from the asset card only.
        Assert.Null(Item("Accounting", "Fixed asset disposal"))

        Main.Close()
        ' Closing the main window adds one more row for the same user, this time with
        ' NameButton=2.
        Assert.Equal(1, CInt(TestSession.Scalar(Con, "select count(*) from AllTransUser where TypeForm=-1 and NameButton=2 and UserID=1000")))
    End Sub

    <Fact>
    Public Sub WrongPasswordOrEmptyUserIsRefused()
        Dim Con As String = TestSession.NewDatabase()
        ' Each refusal shows a message box; the OK answers keep it from blocking, and disposal
        ' stops the polling timer.
        Using Boxes As New MessageBoxes(DialogResult.OK), Login As New FrmLogin With {.ConString = Con}
            Login.Show()
            Login.TxtUserName.Text = "admin"
            Login.TxtPassword.Text = "124"
            Login.BtnLogin.PerformClick()
            ' A wrong password leaves UserID empty.
            Assert.Equal("", Login.UserID)
            Login.TxtUserName.Text = ""
            Login.TxtPassword.Text = "123"
            Login.BtnLogin.PerformClick()
            Assert.Equal("", Login.UserID)
            Assert.NotEqual(DialogResult.OK, Login.DialogResult)
            ' Two boxes means one for each refused attempt.
            Assert.Equal(2, Boxes.Texts.Count)
        End Using
    End Sub
End Class
