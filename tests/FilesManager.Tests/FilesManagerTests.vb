Imports Classes
Imports FilesManager
Imports Xunit

''' <summary>
''' The jobs of 006: each form driven as the main window opens it, on a fresh database.
''' </summary>
Public Class FilesManagerTests

    <Fact>
    Public Sub UserAddedWithPermissionsLogsInWithThem()
        Dim Con = TestSession.Login()
        Using Boxes As New MessageBoxes()
            Dim F As New FrmPermissionsUsers
            F.Show()
            Application.DoEvents()
            F.BtnNew.PerformClick()
            F.TxtUserArb.Text = "clerk"
            F.TxtPassword.Text = "pw1"
            F.TxtConfirmPassword.Text = "pw1"
            ' Fund balances (a main menu) and the users form with its four buttons.
            F.TreeView1.Nodes.Find("Node1", True)(0).Checked = True
            F.TreeView1.Nodes.Find("Node29", True)(0).Checked = True
            F.BtnSave.PerformClick()
            Application.DoEvents()
            F.Close()
            Assert.Empty(Boxes.Texts)
        End Using
        Dim UserID = SettingSystem.ModStart.CheckLogin(Con, "clerk", "pw1")
        Assert.Equal(TestSession.Scalar(Con, "select UserID from UsersData where UserName='clerk'").ToString, UserID)
        Assert.Equal("", SettingSystem.ModStart.CheckLogin(Con, "clerk", "wrong"))
        SettingSystem.ModStart.SetSession(Con, UserID, "1", "1", "en-Us")
        Dim Per As New ClsPermissions
        Assert.True(Per.HasPermission(ModFilesvb.PermissionString, 91))
        Assert.True(Per.HasPermission(ModFilesvb.PermissionString, 94))
        Assert.False(Per.HasPermission(ModFilesvb.PermissionString, 817))
    End Sub
End Class
