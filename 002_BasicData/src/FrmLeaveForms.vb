Imports System.Data.SqlClient
Imports Classes
Imports Reports
Public Class FrmLeaveForms
    Dim Clsmain As New ClsClasses
    Dim PermData As New ClsPermissions
    ''' <summary>
    ''' Shared by every LoadLeave call: it is cleared and refilled in place and stays bound to
    ''' DataGridView1, so the grid always shows the last query's rows.
    ''' </summary>
    Private Tb As New DataTable
    ''' <summary>
    ''' Rebuilt on every LoadLeave call, together with the command builder in cmd, for whichever
    ''' query that call chose.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Clears TextBoxes and ComboBoxes placed directly on the form and those one container level
    ''' down; controls nested deeper are not reached, unlike the recursive EnableFalseTextBox and
    ''' EnableTrueTextBox.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctrl As Object In Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            End If
            For Each subctrl As Control In ctrl.Controls()
                If TypeOf subctrl Is TextBox Or TypeOf subctrl Is ComboBox Then
                    With subctrl
                        .Text = ""
                    End With
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and the first failure returns False with focus on the offending
    ''' control; only the two employee checks show a message, the day-count and leave-type checks
    ''' fail silently.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True
        ' A selected value of "0" means no employee is chosen, matching the 0 that FillComboBoxes
        ' assigns after filling.
        If CmbEmpNo.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Return False
        End If
        If CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Return False
        End If
        ' TxtNoMin is filled by DTLeaveStart_ValueChanged; Val turns empty or non-numeric text
        ' into 0, so that also fails, and focus goes to the start date because the count is
        ' derived from the dates.
        If Val(TxtNoMin.Text) <= 0 Then
            DTLeaveStart.Focus()
            Return False
        ElseIf CmbTypeExit.SelectedIndex = 0 Then
            CmbTypeExit.Focus()
            Return False
        Else
        End If
    End Function
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each shortcut acts only while its button is enabled, so the keys follow the same screen
    ''' states as the buttons. The function never assigns a result, so it returns False and the key
    ''' still goes on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' المفاتيح المختصرة
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else

            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                Call BTNADDRECORD()
            Else

            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                Call BTNSAVEANDUPDATERECORD()
            Else

            End If
        End If
        If keyData = Keys.F7 Then
            If BtnSearch.Enabled = True Then
                LoadLeave("1")
            Else

            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else

            End If
        End If
    End Function
    ''' <summary>
    ''' Save goes ahead only when every check in Validations passes.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            SAVERECORD()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Opens its own connection, inserts one leave order through a parameterized command and, on
    ''' success, reloads the employee's orders and returns the form to its locked state.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim cn As New SqlConnection
        cn.ConnectionString = SqlConstring
        cn.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = cn
        cmd.CommandType = CommandType.Text
        ' cn.Open sits before the Try, so a failed open reaches the caller instead of the message
        ' box.
        Try
            cmd.CommandText = "Insert into LeaveOrder " & _
                                "(LeaveOrderNo,EmployeeCode,LeaveOrderDate,TypeLeaveID,LeaveStart,LeaveEnd,LAddress,Mobile,Note,LeaveDone,CountDayLeave,RetLeaveDone,ReDate,ChPayment,TypePaymentID,Amount,DateAddPayment,CountDayLeaveWork)" & _
                                " Values (@LeaveOrderNo,@EmployeeCode,@LeaveOrderDate,@TypeLeaveID,@LeaveStart,	@LeaveEnd,@LAddress,@Mobile,@Note,@LeaveDone,@CountDayLeave,@RetLeaveDone,@ReDate,@ChPayment,@TypePaymentID,@Amount,@DateAddPayment,@CountDayLeaveWork)"

            ' Values below are set by position, so the order of these Add calls must stay aligned
            ' with indexes 0 to 17.
            cmd.Parameters.Add("@LeaveOrderNo", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypeLeaveID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveStart", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveEnd", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LAddress", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@LeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountDayLeave", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@RetLeaveDone", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ReDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@ChPayment", SqlDbType.Bit).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@TypePaymentID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Amount", SqlDbType.Float).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DateAddPayment", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountDayLeaveWork", SqlDbType.Float).Direction = ParameterDirection.Input

            ' The order number is fetched again at insert time rather than taken from TxtOrderNo,
            ' which BTNADDRECORD filled only for display.
            cmd.Parameters(0).Value = Clsmain.MaxRecordC2("LeaveOrder", "LeaveOrderNo")
            ' The employee code comes from the combo text, and all date fields are stored as the
            ' pickers' display text in NVarChar columns.
            cmd.Parameters(1).Value = CmbEmpNo.Text
            cmd.Parameters(2).Value = DtOrder.Text
            cmd.Parameters(3).Value = CmbTypeExit.SelectedValue
            cmd.Parameters(4).Value = DTLeaveStart.Text
            cmd.Parameters(5).Value = DTPLeaveEnd.Text
            cmd.Parameters(6).Value = TxtAddress.Text
            ' A new order always gets an empty mobile, LeaveDone False, RetLeaveDone True, and
            ' zero or empty payment fields.
            cmd.Parameters(7).Value = ""
            cmd.Parameters(8).Value = TxtNote.Text
            cmd.Parameters(9).Value = "False"
            cmd.Parameters(10).Value = Val(TxtNoMin.Text)
            cmd.Parameters(11).Value = "True"
            ' The return date is the day after the leave end; for example, a leave ending on the
            ' 14th is stored with the 15th, formatted yyyy/MM/dd.
            cmd.Parameters(12).Value = Format(DateAdd("D", 1, DTPLeaveEnd.Text), "yyyy/MM/dd")
            cmd.Parameters(13).Value = "False"
            cmd.Parameters(14).Value = 0
            cmd.Parameters(15).Value = 0
            cmd.Parameters(16).Value = ""
            cmd.Parameters(17).Value = 0

            ' ExecuteNonQuery gives the number of rows affected; only a positive count triggers
            ' the beep, the reload and the switch back to locked buttons.
            Dim x As Integer = cmd.ExecuteNonQuery
            If x > 0 Then
                Beep()
                LoadLeave("1")
                BTNENABLEDTRUE()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' These run after the Catch as well, because the Catch only shows the message and does not
        ' rethrow.
        cmd.Dispose()
        cn.Close()
    End Sub
    ''' <summary>
    ''' Both employee combos read only rows with Active=0. The number combo uses EmployeeCode for
    ''' all three columns, so its value and text are the same code, while the name combo's value is
    ''' the code and its text is a name.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim ds As New DataSet
        Dim SQLSTR As String
        SQLSTR = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=" & 0 & ""
        Clsmain.filldataset(CmbEmpNo, ds, SQLSTR, 4)
        CmbEmpNo.SelectedValue = 0

        SQLSTR = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where Active=" & 0 & ""
        Clsmain.filldataset(CmbEmpName, ds, SQLSTR, 4)
        CmbEmpName.SelectedValue = 0

        SQLSTR = "SELECT LeaveTypeID,LeaveTypeNameAr,LeaveTypeNameEn FROM LeaveType"
        Clsmain.filldataset(CmbTypeExit, ds, SQLSTR, 2)
        CmbTypeExit.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Enter moves on to the password box. Ctrl opens FrmSearchData, and any NOR other than "0" is
    ''' written into the number combo; when that text matches an item, the combo selects it and
    ''' CmbEmpNo_SelectedIndexChanged then syncs the name.
    ''' </summary>
    Private Sub CmbEmpName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpName.KeyUp
        ' With On Error Resume Next, any failing statement in this handler is skipped rather than
        ' raised.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPasswordNo.Focus()

            Case Keys.ControlKey
                Dim FO1 As New FrmSearchData
                FO1.Frm = "9"
                FO1.ShowDialog()
                If FO1.NOR <> "0" Then
                    CmbEmpNo.Text = FO1.NOR
                Else

                End If

        End Select
    End Sub

    Private Sub CmbEmpNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' With no employee chosen, Enter sends the user to pick by name instead of to the
                ' password box.
                If CmbEmpNo.SelectedValue = "0" Then
                    CmbEmpName.Focus()
                Else
                    TxtPasswordNo.Focus()
                End If
            Case Keys.ControlKey
                Dim FO1 As New FrmSearchData
                FO1.Frm = "9"
                FO1.ShowDialog()
                If FO1.NOR <> "0" Then
                    CmbEmpNo.Text = FO1.NOR
                Else
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Any change of employee number looks up the name in the current language and clears the
    ''' password. Clearing the password fires TxtPasswordNo_TextChanged, which disables New, so each
    ''' employee must be unlocked again. LoadLeave("0") then empties the grid.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If CmbEmpNo.SelectedValue = "0" Then
                CmbEmpName.SelectedValue = 0
            End If
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            TxtPasswordNo.Text = ""
            LoadLeave("0")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This handler uses SelectionChangeCommitted, which fires only on user selection, so the name
    ''' text set from CmbEmpNo_SelectedIndexChanged does not loop back here.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If CmbEmpName.SelectedValue = "0" Then
                CmbEmpNo.SelectedValue = 0
            End If
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            TxtPasswordNo.Text = ""
            LoadLeave("0")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The combos must be filled before the leave type index is set. BTNENABLEDTRUE then leaves
    ''' only the employee and password controls usable.
    ''' </summary>
    Private Sub FrmLeaveForms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbTypeExit.SelectedIndex = 0
        CmbEmpNo.Focus()
        Call BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' T "0" asks for orders numbered '0', which resets the grid with the same columns when the
    ''' employee changes; any other T loads every order of the employee in CmbEmpNo. The Task column
    ''' holds the localized approved or not-approved text, embedded as N'' literals.
    ''' </summary>
    Private Sub LoadLeave(ByVal T As String)
        If T = "0" Then
            Ad = New SqlDataAdapter("Select LeaveOrderNo,LeaveOrderDate,LeaveStart,LeaveEnd,Note,Case when LeaveDone=1 then N'" & Clsmain.GetMsg("Aprove") & "' else N'" & Clsmain.GetMsg("NotAprove") & "' end as Task from ViewLeave where  LeaveOrderNo='0' ", SqlConstring)
        Else
            Ad = New SqlDataAdapter("Select LeaveOrderNo,LeaveOrderDate,LeaveStart,LeaveEnd,Note,Case when LeaveDone=1 then N'" & Clsmain.GetMsg("Aprove") & "' else N'" & Clsmain.GetMsg("NotAprove") & "' end as Task from ViewLeave where EmployeeCode =@EmployeeCode Order By LeaveOrderNo", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        End If
        cmd = New SqlCommandBuilder(Ad)
        ' Clearing first keeps rows from a previous employee from piling up in the shared table.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        Call MoveRow()
    End Sub
    ''' <summary>
    ''' Selects the LeaveOrderNo cell of the last row, which is the highest order number because the
    ''' list is sorted ascending; BTNPRINTED prints the current row. Failures are ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.CurrentCell = DataGridView1("LeaveOrderNo", DataGridView1.Rows.Count - 1)
            Else

            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DTLeaveStart_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTLeaveStart.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                DTPLeaveEnd.Focus()
        End Select
    End Sub
    Private Sub DTLeaveEnd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPLeaveEnd.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                CmbTypeExit.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Both pickers share this handler and the count includes both ends; for example, day 3 to day
    ''' 7 gives DateDiff 4 plus 1, which is 5, and the same day gives 1. An end date before the
    ''' start date gives 0 or less, which Validations rejects. Parse errors leave the old count.
    ''' </summary>
    Private Sub DTLeaveStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTLeaveStart.ValueChanged, DTPLeaveEnd.ValueChanged
        Try
            TxtNoMin.Text = DateDiff("D", Format(CDate(DTLeaveStart.Text), "yyyy/MM/dd"), Format(CDate(DTPLeaveEnd.Text), "yyyy/MM/dd")) + 1
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmTypeLeave_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeExit.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAddress.Focus()
        End Select
    End Sub
    Private Sub TxtPasswordNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPasswordNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter only keeps focus on an empty box; a correct password is acted on in
                ' TextChanged as it is typed.
                If TxtPasswordNo.Text.Trim = "" Then
                    TxtPasswordNo.Focus()
                Else

                End If
        End Select
    End Sub
    ''' <summary>
    ''' Runs on every keystroke and disables New first, so a mismatch keeps the form locked. If the
    ''' trimmed text equals the stored password for the current code, it shows the photo and orders
    ''' and enables New, Search and Print, with Save left off until New is pressed. Any exception,
    ''' including a Nothing password from the lookup, leaves the buttons as set.
    ''' </summary>
    Private Sub TxtPasswordNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPasswordNo.TextChanged
        Try
            BtnNew.Enabled = False
            Dim Passwords As String
            Passwords = Clsmain.GetEnter4("EmployeesDetails", "Passwords", "EmployeeCode", CmbEmpNo.Text)
            If TxtPasswordNo.Text.Trim <> "" And Passwords.Trim = TxtPasswordNo.Text.Trim Then
                Call SHOWPHOTO()
                LoadLeave("1")
                BtnSave.Enabled = False
                BtnNew.Enabled = True
                BtnSearch.Enabled = True
                BtnPrint.Enabled = True
                BtnNew.Focus()
            Else

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads EmpImage for the current code into PCBLog with a border. An empty array clears the
    ''' picture; a DBNull value fails the DirectCast, and the Catch clears the picture the same way.
    ''' </summary>
    Private Sub SHOWPHOTO()
        Dim cn As New SqlConnection
        Try
            Dim Sq As String
            cn.ConnectionString = SqlConstring
            Sq = "SELECT EmpImage FROM dbo.EmployeesDetails WHERE EmployeeCode = @EmployeeCode"
            If cn.State = ConnectionState.Open Then cn.Close()
            cn.Open()

            Dim cmd As New SqlCommand(Sq, cn)
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim dat() As Byte = DirectCast(cmd.ExecuteScalar(), Byte())
            If dat.Length > 0 Then
                Dim st As New IO.MemoryStream(dat, True)
                st.Write(dat, 0, dat.Length)
                PCBLog.Image = New Bitmap(st)
                st.Close()


                PCBLog.BorderStyle = BorderStyle.FixedSingle
            Else
                PCBLog.Image = Nothing
                PCBLog.BorderStyle = BorderStyle.None
            End If

            cn.Close()
        Catch ex As Exception
            cn.Close()
            PCBLog.Image = Nothing
            PCBLog.BorderStyle = BorderStyle.None
        End Try
    End Sub
    ''' <summary>
    ''' Switches to entry mode and shows the next order number and today's date. The password box is
    ''' disabled after BtnEnableFalse enabled it, so typing there cannot re-lock the form mid-entry.
    ''' </summary>
    Public Sub BTNADDRECORD()
        Call BtnEnableFalse()
        TxtOrderNo.Text = Clsmain.MaxRecordC2("LeaveOrder", "LeaveOrderNo")
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DTLeaveStart.Focus()
        CmbTypeExit.SelectedIndex = 0
        TxtPasswordNo.Enabled = False
    End Sub
    ''' <summary>
    ''' Locked state: everything is disabled recursively first, and then only the employee selectors
    ''' and password box are re-enabled, so the order of these calls matters.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnNew.Enabled = False
        BtnSearch.Enabled = False
        BtnSave.Enabled = False
        BtnExit.Enabled = True
        BtnPrint.Enabled = False
        EnableFalseTextBox(Me)
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        TxtPasswordNo.Enabled = True
        DtOrder.Enabled = False
    End Sub
    ''' <summary>
    ''' Entry state: all inputs are enabled and Save is on, but both employee selectors are disabled
    ''' so the employee cannot change while an order is being entered.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnNew.Enabled = False
        BtnSearch.Enabled = False
        BtnSave.Enabled = True
        BtnExit.Enabled = True
        BtnPrint.Enabled = False
        EnableTrueTextBox(Me)
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        TxtPasswordNo.Enabled = True
        DtOrder.Enabled = False
    End Sub
    ''' <summary>
    ''' Recurses depth-first into every container, so controls at any nesting level are reached.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each subctrl As Control In root.Controls()
            EnableFalseTextBox(subctrl)
            If TypeOf subctrl Is TextBox Then CType(subctrl, TextBox).Enabled = False
            If TypeOf subctrl Is ComboBox Then CType(subctrl, ComboBox).Enabled = False
            If TypeOf subctrl Is DateTimePicker Then CType(subctrl, DateTimePicker).Enabled = False
        Next
    End Sub
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each subctrl As Control In root.Controls()
            EnableTrueTextBox(subctrl)
            If TypeOf subctrl Is TextBox Then CType(subctrl, TextBox).Enabled = True
            If TypeOf subctrl Is ComboBox Then CType(subctrl, ComboBox).Enabled = True
            If TypeOf subctrl Is DateTimePicker Then CType(subctrl, DateTimePicker).Enabled = True
        Next
    End Sub
    ''' <summary>
    ''' Address and note are typed with the Arabic keyboard layout whenever they get focus.
    ''' </summary>
    Private Sub TxtNote_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.GotFocus, TxtAddress.GotFocus
        SetKeyboardLanguage("ar-SA")
    End Sub
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
        End Select
    End Sub
    Private Sub TxtNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Call BTNSAVEANDUPDATERECORD()
    End Sub
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        LoadLeave("1")
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Call BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Builds the report query for the current employee and the grid's current order, and picks the
    ''' report file by language. Any language other than the two listed leaves RptFileName empty.
    ''' With no current row, CurrentRow is Nothing and the Catch ends printing silently.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim ReName As String = ""
            Dim ValueForReport As New DSReport
            ' Quotes are doubled in the employee code; the order number is taken from the grid
            ' cell as it is.
            ReName = "Select * from ViewLeave where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "' and LeaveOrderNo='" & DataGridView1.CurrentRow.Cells("LeaveOrderNo").Value & "' Order By LeaveOrderNo"
            Dim RptFileName As String = ""
            If currentLanguage = "ar-Sa" Then
                RptFileName = Application.StartupPath & "\RbtLeaveOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptFileName = Application.StartupPath & "\RbtLeaveOrderEng.rpt"

            End If

            Dim R As New ClsReport
            R.SetvaluesForReport(ReName, ValueForReport, RptFileName, "ViewLeave")
            ' FrmMainReport is shown without waiting, right after SetvaluesForReport is given the
            ' query, dataset, file and view name.
            Dim FRP As New FrmMainReport
            FRP.Show()
        Catch ex As Exception
        End Try
    End Function
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Call BTNADDRECORD()
    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub CmbTypeExit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbTypeExit.SelectedIndexChanged

    End Sub

    Private Sub TxtAddress_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtAddress.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
        End Select

    End Sub

    Private Sub TxtAddress_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtAddress.TextChanged

    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub
End Class
