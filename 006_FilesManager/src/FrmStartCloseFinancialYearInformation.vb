' Collects a name and a twelve-month date range for a new financial year, then hands them with
' four option checkboxes to FrmProgressBackup in mode "C". On load it proposes a name and enables
' the profit option from an account lookup. Validation rejects an empty name, a purely numeric
' name, or a name matching a database this login can access on the server. The end date picker
' always follows the start date.
Imports System.Data.SqlClient
Imports System.Math
Public Class FrmStartCloseFinancialYearInformation
    Dim clsMain As New Classes.ClsClasses
    Dim AccNo As String = ""
    Private Sub FrmStartCloseFinancialYearInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        End If
        TxtFinicialName.Focus()
        ' A result of "0" disables and clears the profit option; any other value enables and
        ' checks it.
        AccNo = clsMain.GetEnter4("MainAccCompany", "AccountID", "AccountValue", 27)
        If AccNo = "0" Then
            ChProfit.Enabled = False
            ChProfit.Checked = False
        Else
            ChProfit.Enabled = True
            ChProfit.Checked = True
        End If

        Dim FullDBName As String = DBName
        Dim DBNameParts As String() = FullDBName.Split("_")
        ' Only a DBName with exactly one underscore gets a proposed name. For example, "Shop_2023"
        ' becomes "Shop_" plus the current year. The explicit change-handler call then fills the
        ' end date from the current start date.
        If DBNameParts.Length = 2 Then
            Dim dteSysDate As Date = CDate(Format(Now, "yyyy/MM/dd"))
            Me.TxtFinicialName.Text = DBNameParts(0) & "_" & dteSysDate.Year
            DTFrom_yValueChanged(sender, e)
        End If
    End Sub
    'Handles function keys
    Protected Overrides Function ProcessCmdKey(ByRef Msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter acts as Tab, F11 runs the same save path as OK, and Escape closes the form.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf keyData = Keys.F11 Then
            BTNSAVEANDUPDATERECORD()
        ElseIf keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function
    Sub flipflop()
        Dim ctl As Control
        Dim ctl2 As Control
        For Each ctl In Me.Controls
            If TypeOf ctl Is GroupBox Then
                For Each ctl2 In ctl.Controls
                    ' Mirrors each group box child horizontally: the new left edge is the box
                    ' width minus the old right edge. For example, width 300 with a child at left
                    ' 20 and width 80 gives a new left of 200.
                    ctl2.Location = New Point(Val(ctl.Width - (ctl2.Left + ctl2.Width)), ctl2.Top)
                Next ctl2
            End If
        Next
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            ' DFN and DTN are set and every option is copied into frm before this form closes, so
            ' the dialog no longer depends on these controls.
            DFN = Me.DTFrom.Text
            DTN = Me.DTTo.Text
            Dim frm As New FrmProgressBackup
            frm.TR = "C"
            frm.PathBackup = TxtFinicialName.Text
            frm.QS = Me.ChKStartBalance.Checked
            frm.BS = Me.ChStartQty.Checked
            frm.PR = Me.ChProfit.Checked
            frm.PO = Me.ChPointQitaf.Checked
            Me.Close()
            frm.ShowDialog()
        End If
    End Sub
    Private Sub DTFrom_yValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTFrom.ValueChanged
        Try
            ' Adds twelve months, then subtracts one day. A year starting on the 1st of a month
            ' ends on the last day of the previous month a year later. A failure leaves DTTo
            ' unchanged.
            DTTo.Value = DateAdd("m", 12, Me.DTFrom.Text)
            DTTo.Value = DateAdd("D", -1, Me.DTTo.Text)
        Catch ex As Exception
        End Try
    End Sub
    Function Validations() As Boolean
        Dim Ok As Boolean = True

        If TxtFinicialName.Text = "" Then
            MessageBox.Show(clsMain.GetMsg("EnterYearN"), clsMain.GetMsg("HeaderRepN"))
            Me.TxtFinicialName.Focus()
            Ok = False
        Else

        End If
        ' Every check runs even after an earlier one fails, so the server lookup happens for any
        ' name. A numeric name is refused without a message.
        If IsNumeric(TxtFinicialName.Text) = True Then
            Me.TxtFinicialName.Focus()
            Ok = False
        End If
        If CreateDatabase() = True Then
            MessageBox.Show(clsMain.GetMsg("DataBaseN"), clsMain.GetMsg("HeaderRepN"))
            Me.TxtFinicialName.Focus()
            Ok = False
        End If
        Return Ok
    End Function
    '=============================================================================================================
    'This function checks if the (fin. yr.) database exists in database server or not, If the database found then the function return true
    '=============================================================================================================
    Function CreateDatabase() As Boolean
        Dim dataFound As Boolean = False

        'Create Connection
        Dim conTmp As New SqlConnection
        ' AppTyp 0 uses Windows authentication against tempdb. AppTyp 1 uses the stored remote
        ' login and its default database.
        If AppTyp = 0 Then
            conTmp = New SqlConnection("Data Source=" & DbPath.Trim & ";Initial Catalog=tempdb;Integrated Security=SSPI;")
        ElseIf AppTyp = 1 Then
            conTmp = New SqlConnection("Data Source=" & DbPath.Trim & ";User ID=" & UserIdRemote & ";Password=" & UserPasswordRemote & ";connect Timeout=2000;")
        End If

        Dim cmd As New SqlClient.SqlCommand()
        cmd.Connection = conTmp

        conTmp.Open()

        ' The typed name is compared exactly, and the name box accepts underscores. Only
        ' databases this login can access are counted.
        cmd.CommandText = "Select DISTINCT name from master.dbo.sysdatabases where name = @name and has_dbaccess(Name) = 1 "
        cmd.Parameters.AddWithValue("@name", Me.TxtFinicialName.Text)

        Dim rd As SqlDataReader = cmd.ExecuteReader()

        ' Any returned row means the name is already taken.
        If rd.Read Then
            dataFound = True
        End If
        cmd.Dispose()
        rd.Close()
        conTmp.Close()
        Return dataFound
    End Function
    'Just enter numbers and letters (A-Z a-z),There is no symbols enter, There is no Arabic Chars enter  
    Private Sub TxtFinicialName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFinicialName.KeyPress
        ' Lets through only Enter (13), NUL (0), Backspace (8), digits, underscore (95), a-z
        ' (97-122) and A-Z (65-90). Every other key is swallowed.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso IsNumeric(e.KeyChar) = False AndAlso
            Asc(e.KeyChar) <> 95 AndAlso (Asc(e.KeyChar) < 97 Or Asc(e.KeyChar) > 122) And (Asc(e.KeyChar) < 65 Or Asc(e.KeyChar) > 90) Then
            e.Handled = True
        End If
    End Sub

    Private Sub FrmStartCloseFinancialYearInformation_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is requested again here because the call in Load runs before the form is visible.
        TxtFinicialName.Focus()
    End Sub

    Private Sub TxtFinicialName_TextChanged(sender As Object, e As EventArgs) Handles TxtFinicialName.TextChanged

    End Sub
End Class
