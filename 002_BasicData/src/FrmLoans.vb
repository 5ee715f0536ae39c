' Maintains employee loans as a header row in the Loans table and a monthly instalment schedule in
' LoansDetails. Picking an employee loads that employee's loans into DataGridView1 (LoadLeave),
' shows the current one (ShowConData) and loads its schedule into DataGridView2
' (FillGridInsta(1)). New and Edit put the form into an editing state and set X. While editing,
' changing the amount, count or start month rebuilds an even schedule (FillGridInsta(0)), and cell
' edits rebalance it. Save runs Validations, then SAVERECORD or UPDATERECORD according to X. Each
' writes the header, calls SAVERECORDLoan for the rows, reloads both grids and reapplies the
' PostGaid locks.
Imports System.Data.SqlClient
Imports Classes.ClsMain.Data
Imports Classes.ClsMain
Public Class FrmLoans
    ''' <summary>
    ''' Mode flag for saving. False makes BTNSAVEANDUPDATERECORD insert through SAVERECORD. True
    ''' makes it update through UPDATERECORD and makes SAVERECORDLoan delete the loan's stored rows
    ''' first. BTNADDRECORD sets it False and BTNUPDATERECORD sets it True. It starts True.
    ''' </summary>
    Dim X As Boolean = True
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Backs DataGridView1 with the selected employee's loans. LoadLeave clears and refills this
    ''' same table rather than replacing it, so the grid binding set there stays valid.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Holds the "Loans" table that FillGridInsta fills and binds to DataGridView2. SUMTotal,
    ''' CheckLoansMonthly, SAVERECORDLoan and the cell handlers all work on the rows of that grid.
    ''' </summary>
    Dim TbL As New DataSet
    ''' <summary>
    ''' When a caller sets this before the form loads, FrmLoans_Load selects that employee after the
    ''' combos are filled.
    ''' </summary>
    Public EmpID As String = ""

    ''' <summary>
    ''' Sets the four action buttons straight from the permission string, so it can re-enable
    ''' buttons as well as disable them. Callers that need a later lock, such as ArchiveFiles or
    ''' PostGaid, must run after it.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim csp As New Classes.ClsPermissions
        BtnNew.Enabled = csp.HasPermission(PermissionString, 232)
        BtnEdit.Enabled = csp.HasPermission(PermissionString, 234)
        BtnDelete.Enabled = csp.HasPermission(PermissionString, 233)
        BtnPrint.Enabled = csp.HasPermission(PermissionString, 235)
    End Sub
    ''' <summary>
    ''' Blanks text and combo boxes placed on the form and one container level below it. Deeper
    ''' nesting is not walked, unlike the recursive enable helpers.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctl As Object In Controls
            If TypeOf (ctl) Is System.Windows.Forms.TextBox Or TypeOf (ctl) Is System.Windows.Forms.ComboBox Then
                ctl.Text = ""
            End If
            For Each c As System.Windows.Forms.Control In ctl.Controls
                If TypeOf (c) Is System.Windows.Forms.TextBox Or TypeOf (c) Is System.Windows.Forms.ComboBox Then
                    Dim ctls As System.Windows.Forms.Control = c
                    ctls.Text = ""
                    ctls = Nothing
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Recurses depth first through the whole control tree, so inputs inside nested containers are
    ''' reached too. Only text boxes, combo boxes and date pickers are changed. Buttons, grids and
    ''' check boxes keep their state.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableFalseTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                CType(ctl, TextBox).Enabled = False
            End If
            If TypeOf ctl Is ComboBox Then
                CType(ctl, ComboBox).Enabled = False
            End If
            If TypeOf ctl Is DateTimePicker Then
                CType(ctl, DateTimePicker).Enabled = False
            End If
        Next ctl
    End Sub
    ''' <summary>
    ''' Mirror of EnableFalseTextBox. It walks the same tree and re-enables the same three control
    ''' types.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctl As Control In root.Controls
            EnableTrueTextBox(ctl)
            If TypeOf ctl Is TextBox Then
                CType(ctl, TextBox).Enabled = True
            End If
            If TypeOf ctl Is ComboBox Then
                CType(ctl, ComboBox).Enabled = True
            End If
            If TypeOf ctl Is DateTimePicker Then
                CType(ctl, DateTimePicker).Enabled = True
            End If
        Next ctl
    End Sub
    ''' <summary>
    ''' Browse state: action buttons on, Save and Undo off, and every input disabled. The employee
    ''' combos and Browse are then re-enabled, so the user can still switch employee.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = True
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        BtnPrint.Enabled = True
        EnableFalseTextBox(Me)
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        ' Must follow the blanket True assignments above, or the permission checks would be
        ' overwritten.
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True

        BtnBrowse.Enabled = True
        DataGridView2.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Editing state: only Save and Undo are active and every input is enabled. The employee combos
    ''' and Browse end up disabled, so the employee cannot change while a record is being edited.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        BtnPrint.Enabled = False
        EnableTrueTextBox(Me)

        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False

    End Sub
    ''' <summary>
    ''' Nothing is written unless every check in Validations passes. X then chooses between
    ''' inserting a new loan and updating the shown one.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Public Function Validations() As Boolean
        ' Preset to True, so a run that passes every check below returns True without an explicit
        ' Return.
        Validations = True
        ' Checks run in a fixed order, and only the first failure is reported and focused. Val
        ' turns non-numeric text into 0, so such text fails the amount and count checks.
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        ElseIf CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Return False
        ElseIf CmbAccountName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("CashFundN"), Clsmain.GetMsg("HeaderRepN"))
            CmbAccountName.Focus()
            Return False
        ElseIf TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtOrderNo.Focus()
            Return False
        ElseIf Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("Amount"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Return False
        ElseIf Val(TxtInsNo.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("InstaAmount"), Clsmain.GetMsg("HeaderRepN"))
            TxtInsNo.Focus()
            Return False
        ElseIf Val(SUMTotal) <> Val(TxtAmount.Text) Then
            MessageBox.Show(Clsmain.GetMsg("NoeEqelLoans"), Clsmain.GetMsg("HeaderRepN"))
            Return False
        ElseIf ChkLeave.Checked = True Then
            If X = False Then
                Dim Values As String = Clsmain.GetAnyDays(CDate(DTADDMonth.Text))
                If QueryValue("Select count(*) from PayRoll where EmployeeCode=@EmployeeCode and PayRollDate=@PayRollDate", New SqlParameter("@EmployeeCode", CmbEmpNo.Text), New SqlParameter("@PayRollDate", DTADDMonth.Text & "/" & Values)) > 0 Then
                    MessageBox.Show(Clsmain.GetMsg("DonePay"), Clsmain.GetMsg("HeaderRepN"))
                    DTADDMonth.Focus()
                    Return False
                End If
            End If
        End If
        ' "0" means no other loan of this employee has an instalment in any month of the grid. Any
        ' other result is the clashing month, which is added to the message.
        If CheckLoansMonthly() = "0" Then
        Else
            MessageBox.Show(Clsmain.GetMsg("NoeSaveLoans") + vbNewLine + CheckLoansMonthly(), Clsmain.GetMsg("HeaderRepN"))
            Return False
        End If

    End Function
    ''' <summary>
    ''' For each grid row in order, looks for a LoansDetails row of the same employee, under a
    ''' different order number, whose FromMonth starts with the row's MonthDate. It stops at the
    ''' first hit. An empty grid cannot reach here from Validations, because a zero schedule total
    ''' fails the amount check first.
    ''' </summary>
    Public Function CheckLoansMonthly() As String
        CheckLoansMonthly = ""

        For Each R As DataGridViewRow In DataGridView2.Rows
            ' QueryValue maps "no row" and any query error to "0". The current loan's own rows are
            ' excluded by LoanOrderNo<>, so editing a loan does not clash with itself.
            CheckLoansMonthly = QueryValue("Select FromMonth from  LoansDetails where LEFT(FromMonth,7)=@FromMonth and EmployeeCode=@EmployeeCode and LoanOrderNo<>@LoanOrderNo", New SqlParameter("@FromMonth", Convert.ToString(R.Cells("MonthDate").Value)), New SqlParameter("@EmployeeCode", CmbEmpNo.Text), New SqlParameter("@LoanOrderNo", TxtOrderNo.Text))
            If CheckLoansMonthly = "0" Then
            Else
                ' Keeps the first seven characters, the year and month part in the yyyy/MM layout
                ' the grid uses. This requires the stored value to be at least that long.
                CheckLoansMonthly = CheckLoansMonthly.Substring(0, 7)

                Exit For
            End If
        Next

        Return CheckLoansMonthly
    End Function
    ''' <summary>
    ''' Runs a parameterised scalar query on its own connection, which the Using blocks close and
    ''' dispose. A missing row, a DBNull and any exception all come back as "0", so callers cannot
    ''' tell a zero count from a failed query.
    ''' </summary>
    Private Function QueryValue(ByVal sql As String, ByVal ParamArray prms() As SqlParameter) As String
        Try
            Using con As New SqlConnection(SqlConstring)
                Using c As New SqlCommand(sql, con)
                    ' An SqlParameter can belong to only one parameter collection at a time, which
                    ' is why every call site builds new parameters for each call.
                    c.Parameters.AddRange(prms)
                    con.Open()
                    Dim r As Object = c.ExecuteScalar()
                    If r Is Nothing OrElse IsDBNull(r) Then Return "0"
                    Return r.ToString()
                End Using
            End Using
        Catch ex As Exception
            Return "0"
        End Try
    End Function
    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, for example ab'c
    ''' becomes ab''c. Nothing becomes an empty string. BTNPRINTED uses it for the values it puts
    ''' into its report queries.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Adds InstallAmount over every grid row, with Val treating empty cells as 0, then rounds to
    ''' whole units. The result is untyped, so Validations compares it through Val.
    ''' </summary>
    Public Function SUMTotal()
        SUMTotal = 0
        For Each rowG As DataGridViewRow In DataGridView2.Rows
            SUMTotal = Val(rowG.Cells("InstallAmount").Value) + Val(SUMTotal)
        Next
        SUMTotal = Math.Round(SUMTotal, 0)
        Return SUMTotal
    End Function
    ''' <summary>
    ''' Inserts the Loans header from the form fields on its own connection. Only when a row was
    ''' written does it save the schedule, lock the order number, return to browse state and reload
    ''' both grids from the database. Errors from the insert or the follow-up steps are shown in a
    ''' message box.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "Insert into Loans (LoanOrderNo,EmployeeCode,LoanOrderDate,FromMonth,InstallmentAmount,Note,InstallmentIn,ChPaymentSalar,AccFundID) Values (@LoanOrderNo,@EmployeeCode,@LoanOrderDate,@FromMonth,@InstallmentAmount,@Note,@InstallmentIn,@ChPaymentSalar,@AccFundID)"
            cmd.Parameters.Add("@LoanOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LoanOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FromMonth", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentIn", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPaymentSalar", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AccFundID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            ' FromMonth is stored as the picker's month text, a slash and the GetAnyDays value.
            ' Validations and PostGaid build payroll lookup keys the same way, so this layout has
            ' to stay in step with PayRoll.PayRollDate.
            Dim Values As String = Clsmain.GetAnyDays(CDate(DTADDMonth.Text))
            cmd.Parameters.Item(0).Value = TxtOrderNo.Text
            cmd.Parameters.Item(1).Value = CmbEmpNo.Text
            cmd.Parameters.Item(2).Value = DtOrder.Text
            cmd.Parameters.Item(3).Value = DTADDMonth.Text & "/" & Values
            cmd.Parameters.Item(4).Value = Val(TxtAmount.Text)
            cmd.Parameters.Item(5).Value = TxtNote.Text
            cmd.Parameters.Item(6).Value = Val(TxtInsNo.Text)
            cmd.Parameters.Item(7).Value = ChkLeave.Checked
            cmd.Parameters.Item(8).Value = CmbAccountName.SelectedValue
            Dim count As Integer = cmd.ExecuteNonQuery
            If count > 0 Then
                ' X is False on this path, so SAVERECORDLoan only inserts rows and deletes
                ' nothing.
                SAVERECORDLoan()
                TxtOrderNo.ReadOnly = True

                BTNENABLEDTRUE()
                LoadLeave()
                ' Reloads the schedule from LoansDetails, so the grid now shows stored rows with
                ' paid amounts taken from PayRoll rather than the generated ones.
                FillGridInsta(1)
                PostGaid()
                Beep()
                DataGridView2.ReadOnly = True

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    ''' <summary>
    ''' Writes the schedule rows in one transaction. In edit mode (X True) it first deletes the
    ''' loan's existing rows, so the grid replaces them completely. Any failure rolls back both the
    ''' delete and the inserts, leaves the previous schedule and is shown. The Loans row has already been
    ''' written on a separate connection and is not part of this transaction.
    ''' </summary>
    Public Sub SAVERECORDLoan()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        Dim trans As SqlTransaction = con.BeginTransaction
        cmd.Transaction = trans
        cmd.CommandType = CommandType.Text
        Try
            If X = True Then
                cmd.Parameters.Clear()
                cmd.CommandText = "Delete from LoansDetails where EmployeeCode=@EmployeeCode and IDLoan=@IDLoan"
                cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                cmd.Parameters.AddWithValue("@IDLoan", TxtOrderNo.Text)
                Dim countD As Integer = cmd.ExecuteNonQuery
                cmd.Parameters.Clear()

            ElseIf X = False Then

            End If
            ' The parameters are added once, and only their values change for each row inside the
            ' loop below.
            cmd.CommandText = "Insert into LoansDetails (EmployeeCode,FromMonth,InstallmentAmount,PaymentAm,RemainAm,IDLoan) Values (@EmployeeCode,@FromMonth,@InstallmentAmount,@PaymentAm,@RemainAm,@IDLoan)"
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FromMonth", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@PaymentAm", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@RemainAm", SqlDbType.Money).Direction = ParameterDirection.Input
            ' TxtOrderNo text is converted to Int when the command runs. A value that cannot
            ' convert raises an error, which rolls back the whole transaction.
            cmd.Parameters.Add("@IDLoan", SqlDbType.Int).Direction = ParameterDirection.Input
            For I As Integer = 0 To DataGridView2.Rows.Count - 1 Step 1
                ' MonthDate cells hold year/month text. Each is parsed so GetAnyDays can complete
                ' the key in the same layout as the header's FromMonth.
                Dim Values1 As String = Clsmain.GetAnyDays(CDate(DataGridView2.Rows(I).Cells("MonthDate").Value))
                cmd.Parameters.Item(0).Value = CmbEmpNo.Text
                cmd.Parameters.Item(1).Value = DataGridView2.Rows(I).Cells("MonthDate").Value & "/" & Values1
                cmd.Parameters.Item(2).Value = Val(DataGridView2.Rows(I).Cells("InstallAmount").Value)
                cmd.Parameters.Item(3).Value = Val(DataGridView2.Rows(I).Cells("PaymentAmount").Value)
                cmd.Parameters.Item(4).Value = Val(DataGridView2.Rows(I).Cells("RemainPa").Value)
                cmd.Parameters.Item(5).Value = TxtOrderNo.Text
                Dim count As Integer = cmd.ExecuteNonQuery
            Next
            trans.Commit()
        Catch e As Exception
            trans.Rollback()
            MessageBox.Show(e.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    ''' <summary>
    ''' Same flow as SAVERECORD, but it updates the Loans row whose LoanOrderNo matches. With X
    ''' True, SAVERECORDLoan then replaces the stored schedule with the grid rows.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con

        cmd.CommandType = CommandType.Text
        Try
            cmd.CommandText = "UPDATE dbo.Loans SET    EmployeeCode=@EmployeeCode, LoanOrderDate=@LoanOrderDate,FromMonth=@FromMonth,Note=@Note,InstallmentAmount=@InstallmentAmount,InstallmentIn=@InstallmentIn,ChPaymentSalar=@ChPaymentSalar,AccFundID=@AccFundID where  LoanOrderNo=@LoanOrderNo"
            cmd.Parameters.Add("@LoanOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LoanOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@FromMonth", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@InstallmentIn", SqlDbType.Money).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPaymentSalar", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@AccFundID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            Dim Values As String = Clsmain.GetAnyDays(CDate(DTADDMonth.Text))
            cmd.Parameters.Item(0).Value = TxtOrderNo.Text
            cmd.Parameters.Item(1).Value = CmbEmpNo.Text
            cmd.Parameters.Item(2).Value = DtOrder.Text
            cmd.Parameters.Item(3).Value = DTADDMonth.Text & "/" & Values
            cmd.Parameters.Item(4).Value = Val(TxtAmount.Text)
            cmd.Parameters.Item(5).Value = TxtNote.Text
            cmd.Parameters.Item(6).Value = Val(TxtInsNo.Text)
            cmd.Parameters.Item(7).Value = ChkLeave.Checked
            cmd.Parameters.Item(8).Value = CmbAccountName.SelectedValue
            ' Zero rows means no loan carries this order number. Nothing further runs and no
            ' message is shown.
            Dim count As Integer = cmd.ExecuteNonQuery
            If count > 0 Then
                SAVERECORDLoan()
                LoadLeave()
                FillGridInsta(1)
                PostGaid()
                TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing requires a loaded order. The grid becomes editable except the computed RemainPa and
    ''' PaymentAmount columns and the serial S. BtnEnableFalse enables every input, and only after
    ''' that do ReasOnlyDataGrid and PostGaid disable paid rows and locked fields. That order lets
    ''' those locks win.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            X = True
            DataGridView2.ReadOnly = False
            DataGridView2.Columns.Item("RemainPa").ReadOnly = True
            DataGridView2.Columns.Item("PaymentAmount").ReadOnly = True
            DataGridView2.Columns.Item("S").ReadOnly = True
            BtnEnableFalse()
            ReasOnlyDataGrid()
            PostGaid()
        End If
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Discards unsaved edits by returning to browse state and reloading the loan selected in
    ''' DataGridView1. Exceptions, for example when no row is selected, are ignored.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        Try
            BTNENABLEDTRUE()
            TxtOrderNo.ReadOnly = True
            ShowConData(Me.DataGridView1.CurrentRow.Cells("LoanOrderNo").Value)
            FillGridInsta(1)
            PostGaid()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab. Each function key runs a button's action only while that button is
    ''' enabled, so shortcuts follow the same state and permissions as the buttons. F10 browses
    ''' unconditionally, and F12 only while the employee combo is enabled. The result is never set,
    ''' so the function returns False and every key continues through normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                         ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = System.Windows.Forms.Keys.Return Then
            SendKeys.Send("{TAB}")
        ElseIf keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
            End If
        ElseIf keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
            End If
        ElseIf keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
            End If
        ElseIf keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
            End If
        ElseIf keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
            End If
        ElseIf keyData = Keys.F10 Then
            BTNBROWSEEMPLOYEE()
        ElseIf keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        ElseIf keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else
            End If
        ElseIf keyData = Keys.F12 Then
            If CmbEmpNo.Enabled = True Then
                BTNBROWSEEMPLOYEE()
            End If
        End If
    End Function

    ''' <summary>
    ''' Deletes the Loans row that matches both the order number and the employee after a Yes/No
    ''' prompt whose default is No. This statement does not touch LoansDetails. On success the
    ''' fields are cleared and the grids reloaded. Any error shows one generic message.
    ''' </summary>
    Public Sub DELETEDRECORD()
        PostGaid()
        Dim lvi As String
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            ' The DialogResult is stored as its numeric text. The comparison with vbYes works
            ' because both have the same numeric value.
            lvi = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If lvi = vbYes Then
                Dim con As New SqlConnection
                con.ConnectionString = SqlConstring
                con.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = con

                cmd.CommandType = CommandType.Text
                Try
                    cmd.CommandText = "Delete from dbo.Loans   where  LoanOrderNo =@LoanOrderNo and EmployeeCode=@EmployeeCode"
                    cmd.Parameters.AddWithValue("@LoanOrderNo", TxtOrderNo.Text)
                    cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                    Dim count As Integer = cmd.ExecuteNonQuery
                    If count > 0 Then
                        CLEARDATA()
                        LoadLeave()
                        FillGridInsta(1)
                        PostGaid()
                    End If
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                cmd.Dispose()
                con.Close()
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Puts the form in browse state and copies the Loans row for the given order number into the
    ''' fields. The schedule is reloaded only when the stored instalment count is not zero. Any
    ''' exception is ignored and leaves whatever fields were already set.
    ''' </summary>
    Public Function ShowConData(ByVal ConNo As String)
        Try
            BTNENABLEDTRUE()

            Dim con As New SqlConnection
            con.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = con
            con.Open()
            cmd.CommandText = "Select * from dbo.Loans where LoanOrderNo =@LoanOrderNo"
            cmd.Parameters.AddWithValue("@LoanOrderNo", If(ConNo, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() Then
                TxtOrderNo.Text = dr.Item("LoanOrderNo").ToString()
                DtOrder.Text = dr.Item("LoanOrderDate").ToString()
                TxtInsNo.Text = Math.Round(Val(dr.Item("InstallmentIn").ToString()), 2)
                TxtAmount.Text = Math.Round(Val(dr.Item("InstallmentAmount").ToString()), 2)
                TxtNote.Text = dr.Item("Note").ToString()
                ' The stored FromMonth string is converted implicitly to a Date for the picker,
                ' and ChPaymentSalar's text to a Boolean for the check box.
                DTADDMonth.Value = dr.Item("FromMonth").ToString
                ChkLeave.Checked = dr.Item("ChPaymentSalar").ToString
                CmbAccountName.SelectedValue = dr.Item("AccFundID").ToString
                If Val(TxtInsNo.Text) <> 0 Then
                    FillGridInsta(1)
                End If
            End If
            ' Permissions run first because they can re-enable buttons. ArchiveFiles and PostGaid
            ' only disable things, so their locks stay in force after them.
            SetThisFormPermissions()
            ArchiveFiles()
            PostGaid()
            dr.Close()
            con.Close()
        Catch e As Exception
        End Try
    End Function
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Opens the print options dialog. An empty PrintOpID cancels printing. "1" prints the shown
    ''' loan, "2" prints every loan and "3" prints every loan of the employee. The dialog's
    ''' SqlTypefrm is appended as an extra filter before the ordering. An unrecognised option leaves
    ''' the query empty.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim FrmOptions As New FrmOptionsPrintSearch With {.EmpID = CmbEmpNo.Text, .TypeFrm = "FrmLoan"}
            FrmOptions.ShowDialog()
            Dim SqlStr As String = ""

            Dim RprtDt As New Reports.DSReport

            If FrmOptions.PrintOpID = "" Then
                Exit Function
            ElseIf FrmOptions.PrintOpID = "1" Then
                ' RemainAm is the instalment minus PayRoll Loan deductions from FromMonth to
                ' FromMonthD. PaymentAm is that month's PayRoll deduction plus matching voucher
                ' totals for the employee, month and order number.
                SqlStr = "Select LoanOrderNo,EmployeeCode,LoanOrderDate,InstallmentAmount,InstallmentAmountD,EmployeeNameA,EmployeeNameE,FromMonthD,InstallmentAmount-(select isnull(SUM(Loan),0)  from PayRoll where PayRoll.EmployeeCode=ViewLoanDetials.EmployeeCode and PayRoll.PayRollDate>=ViewLoanDetials.FromMonth and PayRoll.PayRollDate<=ViewLoanDetials.FromMonthD) as RemainAm,(select isnull(SUM(Loan),0)  from PayRoll where PayRoll.EmployeeCode=ViewLoanDetials.EmployeeCode and PayRoll.PayRollDate=ViewLoanDetials.FromMonthD)+(select isnull(SUM(VoucherTotal),0) As D from ViewAllVouchers_VouchersDetails where RefDocNo=ViewLoanDetials.EmployeeCode and RefDocDate=ViewLoanDetials.FromMonthD and FrmValueVoucher=1 and InvoiceNo=ViewLoanDetials.LoanOrderNo) as PaymentAm  from ViewLoanDetials where EmployeeCode='" & SqlText(CmbEmpNo.Text) & "' and LoanOrderNo='" & SqlText(TxtOrderNo.Text) & "'" & FrmOptions.SqlTypefrm & " order by FromMonthD"

            ElseIf FrmOptions.PrintOpID = "2" Then
                SqlStr = "Select LoanOrderNo,EmployeeCode,LoanOrderDate,InstallmentAmount,InstallmentAmountD,EmployeeNameA,EmployeeNameE,FromMonthD,InstallmentAmount-(select isnull(SUM(Loan),0)  from PayRoll where PayRoll.EmployeeCode=ViewLoanDetials.EmployeeCode and PayRoll.PayRollDate>=ViewLoanDetials.FromMonth and PayRoll.PayRollDate<=ViewLoanDetials.FromMonthD) as RemainAm,(select isnull(SUM(Loan),0)  from PayRoll where PayRoll.EmployeeCode=ViewLoanDetials.EmployeeCode and PayRoll.PayRollDate=ViewLoanDetials.FromMonthD)+(select isnull(SUM(VoucherTotal),0) As D from ViewAllVouchers_VouchersDetails where RefDocNo=ViewLoanDetials.EmployeeCode and RefDocDate=ViewLoanDetials.FromMonthD and FrmValueVoucher=1 and InvoiceNo=ViewLoanDetials.LoanOrderNo) as PaymentAm  from ViewLoanDetials where LoanOrderNo<>0 " & FrmOptions.SqlTypefrm & " order by FromMonthD"

            ElseIf FrmOptions.PrintOpID = "3" Then
                SqlStr = "Select LoanOrderNo,EmployeeCode,LoanOrderDate,InstallmentAmount,InstallmentAmountD,EmployeeNameA,EmployeeNameE,FromMonthD,InstallmentAmount-(select isnull(SUM(Loan),0)  from PayRoll where PayRoll.EmployeeCode=ViewLoanDetials.EmployeeCode and PayRoll.PayRollDate>=ViewLoanDetials.FromMonth and PayRoll.PayRollDate<=ViewLoanDetials.FromMonthD) as RemainAm,(select isnull(SUM(Loan),0)  from PayRoll where PayRoll.EmployeeCode=ViewLoanDetials.EmployeeCode and PayRoll.PayRollDate=ViewLoanDetials.FromMonthD)+(select isnull(SUM(VoucherTotal),0) As D from ViewAllVouchers_VouchersDetails where RefDocNo=ViewLoanDetials.EmployeeCode and RefDocDate=ViewLoanDetials.FromMonthD and FrmValueVoucher=1 and InvoiceNo=ViewLoanDetials.LoanOrderNo) as PaymentAm  from ViewLoanDetials where EmployeeCode='" & SqlText(CmbEmpNo.Text) & "' " & FrmOptions.SqlTypefrm & " order by FromMonthD"
            Else
            End If

            Dim ReportName As String = ""
            ' The report file depends on currentLanguage. Any other language leaves ReportName
            ' empty.
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\RbtLoansOrder.rpt"

            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\RbtLoansOrderEng.rpt"

            End If
            Dim Report As New Reports.ClsReport
            Report.SetvaluesForReport(SqlStr, RprtDt, ReportName, "ViewLoanDetials")
            Dim frm As New Reports.FrmMainReport
            frm.Show()

        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Lets through Enter, the null character, Backspace and digits. TxtContNo_KeyPress handles the
    ''' same three boxes, and neither handler resets Handled to False, so a key reaches a box only
    ''' if both allow it.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress, TxtInsNo.KeyPress, TxtAmount.KeyPress
        If Not (Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 0 Or Asc(e.KeyChar) = 8 Or IsNumeric(e.KeyChar) = True) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Loads the employee's loans into Tb for DataGridView1. The Payment and Remain columns are
    ''' constant zeros in the query. TbL is cleared too, so the schedule grid empties until
    ''' FillGridInsta runs.
    ''' </summary>
    Private Sub LoadLeave()

        Ad = New SqlDataAdapter("Select LoanOrderNo,LoanOrderDate,InstallmentIn,InstallmentAmount,0 as Payment,0 as Remain from Loans where EmployeeCode =@EmployeeCode", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)

        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        TbL.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
    End Sub
    ''' <summary>
    ''' Fills the number and name combos from ViewEmployessStatus, filtered on Active = 0. Both use
    ''' EmployeeCode as the value, and the name column follows the current language.
    ''' </summary>
    Sub FillComboBoxes()
        Dim Tb As New DataSet

        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If


    End Sub
    ''' <summary>
    ''' Order matters here. The combos are filled and the first employee loaded before the
    ''' permission string is read. BTNENABLEDTRUE then reapplies permissions with the loaded string.
    ''' Archive locks, the optional preset employee and PostGaid come last.
    ''' </summary>
    Private Sub FrmLoans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        ' The picker shows yyyy/MM when TypeCalendarNo is "0" and MM/yyyy otherwise. Its Text, in
        ' that format, is what builds the FromMonth and payroll keys.
        If Clsmain.GetEnter2("SettingSystemHR", "TypeCalendarNo") = "0" Then
            DTADDMonth.CustomFormat = "yyyy/MM"
        Else

            DTADDMonth.CustomFormat = "MM/yyyy"
        End If

        ArchiveFiles()

        If EmpID <> "" Then
            CmbEmpNo.Text = EmpID
            CmbEmpNo_SelectedIndexChanged(sender, e)

        End If
        PostGaid()
    End Sub
    ''' <summary>
    ''' Runs only when an order number is shown. A non-zero DocmentPost result is shown in the title
    ''' and locks the amount, the account and Delete. Payroll already existing for the start month
    ''' also locks the start month, amount and count. Both results are strings compared numerically
    ''' with 0, and any error skips the remaining steps.
    ''' </summary>
    Public Sub PostGaid()
        Try
            Dim StrDocResult As String
            If TxtOrderNo.Text <> "" Then

                StrDocResult = ""

                StrDocResult = Clsmain.DocmentPost(BranchID, FinancialID, TxtOrderNo.Text, 101)
                If StrDocResult <> 0 Then
                    Me.Text = Clsmain.GetMsg("Loans") & " | " & Clsmain.GetMsg("PostInvoice") & " : " & StrDocResult
                    TxtAmount.Enabled = False
                    CmbAccountName.Enabled = False
                    BtnDelete.Enabled = False
                Else
                    Me.Text = Clsmain.GetMsg("Loans") & " | " & Clsmain.GetMsg("NotPostInvoice")

                End If


                Dim Values As String = Clsmain.GetAnyDays(CDate(DTADDMonth.Text))
                StrDocResult = QueryValue("Select count(*) from PayRoll where EmployeeCode=@EmployeeCode and PayRollDate=@PayRollDate", New SqlParameter("@EmployeeCode", CmbEmpNo.Text), New SqlParameter("@PayRollDate", DTADDMonth.Text & "/" & Values))
                If StrDocResult <> 0 Then
                    DTADDMonth.Enabled = False
                    TxtAmount.Enabled = False
                    TxtInsNo.Enabled = False
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When the global FYear flag is True, disables every button that changes data and leaves Print
    ''' and Exit as they were. Callers run it after other state changes so this lock takes effect
    ''' last.
    ''' </summary>
    Public Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Starts a new loan. X is set False, the fields are cleared, the form enters the editing state
    ''' and the next order number comes from MaxRecordC2. Dates default to today. Clearing TbL
    ''' empties the schedule until an instalment count is typed.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        PostGaid()
        BtnEnableFalse()
        TxtOrderNo.Text = Clsmain.MaxRecordC2("Loans", "LoanOrderNo")
        TxtOrderNo.Focus()
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DTADDMonth.Text = Format(Now, "yyyy/MM")
        ChkLeave.Checked = False
        TbL.Clear()
    End Sub
    ''' <summary>
    ''' Fills the account combo with MainData rows for the employee's branch, sets the name and
    ''' loads the employee's loans. It then shows the loan in DataGridView1's current row. With no
    ''' loans there is no current row, the access throws and the Catch clears the fields.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", Clsmain.GetEnter4("EmployeesDetails", "BranchID", "EmployeeCode", CmbEmpNo.Text), CmbAccountName)
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            LoadLeave()
            ShowConData(Me.DataGridView1.CurrentRow.Cells("LoanOrderNo").Value)
        Catch ex As Exception
            CLEARDATA()
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the employee code from the chosen name in the current language, then loads that
    ''' employee's loans and current loan the same way as the number combo does.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else

                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            LoadLeave()
            ShowConData(Me.DataGridView1.CurrentRow.Cells("LoanOrderNo").Value)
        Catch ex As Exception
            CLEARDATA()
        End Try
    End Sub
    ''' <summary>
    ''' Allows digits, "." and Backspace and blocks every other key. Its effect combines with
    ''' TxtBranchPhone_KeyPress.
    ''' </summary>
    Private Sub TxtContNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress, TxtInsNo.KeyPress, TxtAmount.KeyPress
        If (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Asc(".") Or Asc(e.KeyChar) = Asc(vbBack) Then
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub DataGridView1_CellBorderStyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CellBorderStyleChanged
    End Sub
    ''' <summary>
    ''' FillGridInsta(1) runs here even when the loaded instalment count is zero, a case in which
    ''' ShowConData skips it.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(Me.DataGridView1.CurrentRow.Cells("LoanOrderNo").Value)
            FillGridInsta(1)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' T = 0 builds a fresh even schedule from the amount, count and start month. Any other value
    ''' loads the stored rows of the shown loan, with paid amounts summed from PayRoll and the
    ''' remaining amount derived from them.
    ''' </summary>
    Private Sub FillGridInsta(ByVal T As Short)
        Dim Ad As SqlDataAdapter
        Dim cmd As SqlCommandBuilder
        Try
            If T = "0" Then
                ' This query supplies the column layout of the "Loans" table. The loop below adds
                ' the generated rows to it.
                Ad = New SqlDataAdapter("select  SUBSTRING(FromMonth,0,8) as MonthDate ,InstallmentAmount as InstallAmount, PaymentAm  as  PaymentAmount,RemainAm as RemainPa  from LoansDetails where IDLoan=0", SqlConstring)

            Else

                Ad = New SqlDataAdapter("select  SUBSTRING(FromMonth,0,8) as MonthDate ,InstallmentAmount as InstallAmount,(select isnull(SUM(Loan),0) As D from PayRoll where EmployeeCode=@EmployeeCode and PayRollDate=LoansDetails.FromMonth) as PaymentAmount,InstallmentAmount-(select isnull(SUM(Loan),0) As D from PayRoll where EmployeeCode=@EmployeeCode and  PayRollDate=LoansDetails.FromMonth) as RemainPa  from LoansDetails where EmployeeCode=@EmployeeCode and IDLoan=@IDLoan ", SqlConstring)
                Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                Ad.SelectCommand.Parameters.AddWithValue("@IDLoan", TxtOrderNo.Text)
            End If
            cmd = New SqlCommandBuilder(Ad)
            ' Clearing TbL keeps the table and its columns, so Fill refills the same "Loans" table
            ' the grid is bound to.
            TbL.Clear()
            Ad.Fill(TbL, "Loans")

            Dim Ir As Integer = 0

            Dim Ir1 As String = ""
            Dim C As Double = 0
            Dim M As String = ""
            Dim Total As Double = 0
            Dim Total1 As Double = 0
            If T = "0" Then

                Ir = 1
                ' Example: amount 1000 and count 3 give C = 333.33. TxtInsNo_TextChanged calls
                ' this only with a non-zero count, so the division always has a divisor.
                C = Math.Round(Val(TxtAmount.Text) / Val(TxtInsNo.Text), 2)
                Dim Values As String = Clsmain.GetAnyDays(CDate(DTADDMonth.Text))
                M = DTADDMonth.Text & "/" & Values
                Do While Val(TxtInsNo.Text) >= Ir
                    ' The paid amount for a month is the PayRoll Loan total for that employee and
                    ' date key. The remaining amount is the instalment minus that total.
                    Total1 = QueryValue("select isnull(SUM(Loan),0) As D from PayRoll where EmployeeCode=@EmployeeCode and PayRollDate=@PayRollDate", New SqlParameter("@EmployeeCode", CmbEmpNo.Text), New SqlParameter("@PayRollDate", M))
                    Total = Val(C) - Val(Total1)
                    Dim InstalmentRow As DataRow = TbL.Tables("Loans").NewRow
                    InstalmentRow("MonthDate") = Format(DateAdd("M", 0, M), "yyyy/MM")
                    InstalmentRow("InstallAmount") = Math.Round(Val(C), 2)
                    InstalmentRow("PaymentAmount") = Math.Round(Val(Total1), 2)
                    InstalmentRow("RemainPa") = Math.Round(Val(Total), 2)
                    TbL.Tables("Loans").Rows.Add(InstalmentRow)

                    Ir = Ir + 1
                    ' M is carried forward as a full yyyy/MM/dd date so the next DateAdd can parse
                    ' it. The grid itself shows only yyyy/MM.
                    M = Format(DateAdd("M", 1, M), "yyyy/MM/dd")
                Loop

            Else
            End If
            DataGridView2.DataSource = TbL.Tables("Loans")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the schedule whenever the amount or count changes while editing and the count is
    ''' not zero. For an existing loan this replaces the rows loaded from LoansDetails with a fresh
    ''' even split.
    ''' </summary>
    Private Sub TxtInsNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged, TxtInsNo.TextChanged
        If BtnSave.Enabled = True Then
            If Val(TxtInsNo.Text) <> 0 Then
                FillGridInsta(0)
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebalances the schedule after the amount in row RD is edited. Rows 0..RD keep their amounts,
    ''' and what is left of the loan amount is split evenly over the later rows. Example: amount
    ''' 1200 over 4 rows, with row 0 set to 300, gives KeptSum = 300, so rows 1 to 3 each get (1200 -
    ''' 300) / 3 = 300. The divisor Rows.Count - RD - 1 is only evaluated for a row whose index is
    ''' above RD, so it is at least 1.
    ''' </summary>
    Public Function RebalanceInstalments(ByVal RD As Short)
        Try
            Dim KeptSum As Double = 0
            Dim C As Double = 0
            For Each rr As DataGridViewRow In DataGridView2.Rows
                If rr.Index > RD Then
                    ' C is worked out once, at the first row after RD, and reused for the rest.
                    ' Rows are visited in index order, so by then KeptSum already holds the full sum
                    ' of rows 0..RD.
                    If Val(C) = 0 Then
                        C = Math.Round(((Val(TxtAmount.Text) - Val(KeptSum)) / (DataGridView2.Rows.Count - RD - 1)), 2)
                    End If

                    rr.Cells("InstallAmount").Value = Val(C)
                    ' Each later row's remaining amount is recomputed against its new instalment.
                    rr.Cells("RemainPa").Value = Val(rr.Cells("InstallAmount").Value) - Val(rr.Cells("PaymentAmount").Value)
                Else
                    KeptSum = Val(rr.Cells("InstallAmount").Value) + Val(KeptSum)
                    ' Rows up to RD keep their edited amounts, but their remaining amount is
                    ' refreshed as well.
                    rr.Cells("RemainPa").Value = Val(rr.Cells("InstallAmount").Value) - Val(rr.Cells("PaymentAmount").Value)
                End If
            Next
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Because this event has a handler, the grid does not show its default error dialog for bad
    ''' cell values. The handler does nothing else with them.
    ''' </summary>
    Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView2.DataError
        Try


        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers the serial column 1..n over every row except the new-row placeholder each time
    ''' rows are added.
    ''' </summary>
    Private Sub DataGridView2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView2.RowsAdded
        Try
            Dim j As Integer = 1
            For Each row As DataGridViewRow In DataGridView2.Rows
                If Not row.IsNewRow Then
                    row.Cells("S").Value = j
                    j = j + 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub
    ''' <summary>
    ''' Changing the start month reuses the same rebuild rule as the amount and count boxes.
    ''' </summary>
    Private Sub DTADDMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTADDMonth.ValueChanged
        Try
            TxtInsNo_TextChanged(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmbEmpName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged
    End Sub
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
    End Sub
    ''' <summary>
    ''' A NOR of "0" means the search closed without a choice. Otherwise setting CmbEmpNo.Text
    ''' selects that employee.
    ''' </summary>
    Public Sub BTNBROWSEEMPLOYEE()
        Dim FrmSearch As New FrmSearchData With {.Frm = "9"}
        FrmSearch.ShowDialog()
        If FrmSearch.NOR <> "0" Then
            CmbEmpNo.Text = FrmSearch.NOR
        End If
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        BTNBROWSEEMPLOYEE()
    End Sub
    ''' <summary>
    ''' Locks the month and amount of every row with a non-zero paid amount, so paid instalments
    ''' keep their values during an edit.
    ''' </summary>
    Public Sub ReasOnlyDataGrid()
        For Each re As DataGridViewRow In DataGridView2.Rows
            If Val(re.Cells("PaymentAmount").Value) <> 0 Then
                re.Cells("MonthDate").ReadOnly = True
                re.Cells("InstallAmount").ReadOnly = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Acts only while editing. An amount edit rebalances the rows after it, and a paid amount
    ''' above the instalment is capped to it. A month edit gives each later row the next month.
    ''' Example: setting row 2 to a month makes row 3 the month after and row 4 the one after that.
    ''' </summary>
    Private Sub DataGridView2_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellValidated
        Try
            Dim DA As String = DataGridView2.CurrentRow.Cells("MonthDate").Value.ToString
            Dim S As Integer = e.RowIndex
            If BtnSave.Enabled = True Then
                If e.ColumnIndex = DataGridView2.Columns("InstallAmount").Index.ToString Then
                    RebalanceInstalments(S)
                ElseIf e.ColumnIndex = DataGridView2.Columns("PaymentAmount").Index.ToString Then
                    If Val(DataGridView2.CurrentRow.Cells("InstallAmount").Value.ToString) < Val(DataGridView2.CurrentRow.Cells("PaymentAmount").Value.ToString) Then
                        DataGridView2.CurrentRow.Cells("PaymentAmount").Value = DataGridView2.CurrentRow.Cells("InstallAmount").Value.ToString
                    Else
                        DataGridView2.CurrentRow.Cells("RemainPa").Value = Val(DataGridView2.CurrentRow.Cells("InstallAmount").Value.ToString) - Val(DataGridView2.CurrentRow.Cells("PaymentAmount").Value.ToString)
                    End If
                End If
                If e.ColumnIndex = DataGridView2.Columns("MonthDate").Index.ToString Then
                    For Each K As DataGridViewRow In DataGridView2.Rows
                        If K.Index > S Then
                            ' DA moves forward by one month for each later row, so the months stay
                            ' consecutive from the edited row.
                            DA = DateAdd("M", 1, DA)
                            K.Cells("MonthDate").Value = Format(DateAdd("M", 0, DA), "yyyy/MM")
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick

    End Sub
    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub
End Class
