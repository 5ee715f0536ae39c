''' <summary>
''' The program's main window: one menu per part, each item opening its form as an MDI child.
''' </summary>
Public Class FrmMain
    Inherits Form
    Friend WithEvents MainMenu As New MenuStrip
    Private Clsmain As New Classes.ClsClasses
    Private LoggedIn As Boolean = False

    Public Sub New()
        Text = "ERP"
        IsMdiContainer = True
        WindowState = FormWindowState.Maximized
        MainMenuStrip = MainMenu
        Controls.Add(MainMenu)
        Dim Acc = AddMenu("Accounting")
        Dim Bas = AddMenu("Basic data")
        Dim Rep = AddMenu("Reports")
        Dim Syn = AddMenu("Data synchronization")
        Dim Fil = AddMenu("Files manager")
        Dim Set1 = AddMenu("Settings")
        AddItem(Set1, "Printers", Function() New FrmPrintes)
        Dim Logout = MainMenu.Items.Add("Logout")
        AddHandler Logout.Click, Sub() Close()
    End Sub

    Private Function AddMenu(ByVal Title As String) As ToolStripMenuItem
        Dim Mnu As New ToolStripMenuItem(Title)
        MainMenu.Items.Add(Mnu)
        Return Mnu
    End Function

    Private Sub AddItem(ByVal Mnu As ToolStripMenuItem, ByVal Title As String, ByVal Create As Func(Of Form))
        Dim Item = Mnu.DropDownItems.Add(Title)
        AddHandler Item.Click, Sub() OpenChild(Create())
    End Sub

    ''' <summary>
    ''' Shows a part's form inside the main window.
    ''' </summary>
    Public Sub OpenChild(ByVal Frm As Form)
        Frm.MdiParent = Me
        Frm.Show()
    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using Login As New FrmLogin
            If Login.ShowDialog() <> DialogResult.OK Then
                Close()
                Return
            End If
        End Using
        LoggedIn = True
        Clsmain.SaveAllTransfer("تسجيل دخول", -1, 0, UserLoginID, BranchID)
    End Sub

    Private Sub FrmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If LoggedIn Then Clsmain.SaveAllTransfer("تسجيل خروج", -1, 2, UserLoginID, BranchID)
    End Sub
End Class
