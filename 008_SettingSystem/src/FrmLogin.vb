Imports System.Data.SqlClient
''' <summary>
''' The login dialog of the program's start: user, password, branch, financial year and language.
''' </summary>
Public Class FrmLogin
    Inherits Form
    Friend WithEvents TxtUserName As New TextBox
    Friend WithEvents TxtPassword As New TextBox With {.UseSystemPasswordChar = True}
    Friend WithEvents CmbBranch As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents CmbFinancial As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents CmbLanguage As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents BtnLogin As New Button With {.Text = "Login"}
    Friend WithEvents BtnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
    ''' <summary>
    ''' The connection string is read once, when the form is built. The list fills, the login check
    ''' and the session setting all use it.
    ''' </summary>
    Public ConString As String = SettingsConnectionString()
    ''' <summary>
    ''' This stays "" until a login succeeds; the click handler treats an empty result from
    ''' CheckLogin as a failed login.
    ''' </summary>
    Public UserID As String = ""

    Public Sub New()
        Text = "Login"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(360, 240)
        AcceptButton = BtnLogin : CancelButton = BtnCancel
        Dim y As Integer = 12
        ' Each control gets a label at its left, one row every 32 pixels. Each label is added just
        ' before its control, so Controls holds label/control pairs.
        For Each c As Control In New Control() {TxtUserName, TxtPassword, CmbBranch, CmbFinancial, CmbLanguage}
            Controls.Add(New Label With {.Text = c.Name, .Location = New Point(12, y + 3), .Size = New Size(110, 20)})
            c.Location = New Point(130, y) : c.Size = New Size(210, 23)
            Controls.Add(c)
            y += 32
        Next
        ' This relies on that pairing: the labels sit at indexes 0, 2, 4, 6 and 8. Any control
        ' added before the loop would shift these indexes.
        Controls(0).Text = "User" : Controls(2).Text = "Password" : Controls(4).Text = "Branch"
        Controls(6).Text = "Financial year" : Controls(8).Text = "Language"
        BtnLogin.Location = New Point(130, y + 4) : BtnCancel.Location = New Point(240, y + 4)
        Controls.Add(BtnLogin) : Controls.Add(BtnCancel)
        ' The chosen code is passed to SetSession as text; index 0 preselects the first one.
        CmbLanguage.Items.AddRange(New Object() {"ar-Sa", "en-Us"})
        CmbLanguage.SelectedIndex = 0
    End Sub

    Private Sub FrmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Only the BranchsAndWarehouse rows with BWType=0 are listed as branches.
            Fill(CmbBranch, "Select BWCode,BWBrWaName from BranchsAndWarehouse where BWType=0 order by BWCode")
            Fill(CmbFinancial, "Select FinancialID,BeginingFYGr from FinancialYear order by FinancialID")
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        End Try
    End Sub

    ''' <summary>
    ''' The first column is bound as the value and the second as the displayed text, so
    ''' SelectedValue yields the code or ID.
    ''' </summary>
    Private Sub Fill(ByVal Cmb As ComboBox, ByVal Sql As String)
        Dim Tb As New DataTable
        Using Ad As New SqlDataAdapter(Sql, ConString)
            Ad.Fill(Tb)
        End Using
        Cmb.DataSource = Tb
        Cmb.ValueMember = Tb.Columns(0).ColumnName
        Cmb.DisplayMember = Tb.Columns(1).ColumnName
    End Sub

    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        Try
            UserID = CheckLogin(ConString, TxtUserName.Text, TxtPassword.Text)
            ' An empty branch or year list leaves SelectedValue as Nothing, which shows the same
            ' message as wrong credentials.
            If UserID = "" OrElse CmbBranch.SelectedValue Is Nothing OrElse CmbFinancial.SelectedValue Is Nothing Then
                MessageBox.Show("Wrong user name or password", Text)
                Return
            End If
            ' OK is set only after SetSession has run, and FrmMain continues only on OK.
            SetSession(ConString, UserID, CmbBranch.SelectedValue.ToString, CmbFinancial.SelectedValue.ToString, CmbLanguage.Text)
            DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        End Try
    End Sub
End Class
