Imports System.Data.SqlClient
Public Class FrmExitForms
    ''' <summary>
    ''' Clsmain supplies the message texts, lookup values and next order numbers used throughout the
    ''' form.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New Classes.ClsPermissions
    ''' <summary>
    ''' Tb is the single DataTable bound to DataGridView1. LoadLeave clears and refills it on every
    ''' call, so the grid keeps the same data source. BTNPRINTED reads the current row's order
    ''' number from the grid.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>
    ''' Ad and cmd are replaced on every LoadLeave call, and the command builder is attached to the
    ''' newest adapter.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Blanks every TextBox and ComboBox on the form and in the direct children of each top-level
    ''' control. It goes only two levels deep, unlike the recursive enable helpers further down.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctrCur As Object In Me.Controls
            Dim Obj As Object = ctrCur
            If TypeOf ctrCur Is TextBox Or TypeOf ctrCur Is ComboBox Then
                ctrCur.Text = ""
            End If
            Obj = Nothing
            ' The inner loop reaches controls held by containers such as panels or group boxes;
            ' controls nested deeper are not visited.
            For Each ctrCur1 As Control In ctrCur.Controls

                If TypeOf ctrCur1 Is TextBox Or TypeOf ctrCur1 Is ComboBox Then
                    Dim ObjTxt As Control = ctrCur1
                    ObjTxt.Text = ""
                    ObjTxt = Nothing
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, giving that control the
    ''' focus. Only the two employee checks show a message; the minute and exit-type checks just
    ''' move the focus. The function returns True only when all four checks pass.
    ''' </summary>
    Public Function Validations() As Boolean
        Dim ValidationRtn As Boolean = True
        ' A selected value of "0" is the state FillComboBoxes and the selection handlers set to
        ' mean that no employee is chosen.
        If CmbEmpNo.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            ValidationRtn = False
        ElseIf CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            ValidationRtn = False
        ElseIf Val(TxtNoMin.Text) <= 0 Then
            DTLeaveStart.Focus()
            ValidationRtn = False
        ElseIf CmbTypeExit.SelectedIndex = 0 Then
            CmbTypeExit.Focus()
            ValidationRtn = False
        Else

        End If
        Return ValidationRtn
    End Function
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Maps F4 to print, F2 to new, F5 to save, F7 to reload the employee's orders and Esc to
    ''' close. A key is consumed (returns True) only when its button is enabled; otherwise it falls
    ''' through to the base handling, so a disabled action cannot be run from the keyboard.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        If keyData = Keys.F4 Then  'BTNPRINTED

            If BtnPrint.Enabled = True Then
                BTNPRINTED()
                Return True
            Else

            End If

        End If
        If keyData = Keys.F2 Then   'BTNADDRECORD
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
                Return True
            Else

            End If

        End If
        If keyData = Keys.F5 Then   'BTNSAVEANDUPDATERECORD
            If BtnSave.Enabled = True Then
                Me.BTNSAVEANDUPDATERECORD()
                Return True
            Else

            End If

        End If
        If keyData = Keys.F7 Then   'FINDFORID
            If BtnSearch.Enabled = True Then
                LoadLeave("1")
                Return True

            End If

        End If

        If keyData = Keys.Escape Then  'BtnExit
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else

            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Both BtnSave and F5 come here, and the insert runs only after Validations returns True.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            Call SAVERECORD()
        End If
    End Sub
    ''' <summary>
    ''' Opens its own connection and inserts one PermissionExit row from the form values. On success
    ''' it reloads the employee's orders and returns the form to the locked state. An exception
    ''' raised inside the Try is shown with the message header from Clsmain.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        Conn.Open()
        Dim CMD As New SqlCommand
        CMD.Connection = Conn
        CMD.CommandType = CommandType.Text
        Try
            CMD.CommandText = "Insert into PermissionExit (PermissionOrderNo,EmployeeCode,PermissionOrderDate,FromTime,ToTime,Note,PermissionType,NoMinutes,PermissionDone) Values (@PermissionOrderNo,@EmployeeCode,@PermissionOrderDate,@FromTime,@ToTime,@Note,@PermissionType,@NoMinutes,@PermissionDone)"
            CMD.Parameters.Add("@PermissionOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PermissionOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@FromTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@ToTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PermissionType", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@NoMinutes", SqlDbType.Int).Direction = ParameterDirection.Input
            CMD.Parameters.Add("@PermissionDone", SqlDbType.Bit).Direction = ParameterDirection.Input

            ' The order number is fetched again from MaxRecordC2 at save time rather than read
            ' from TxtOrderNo, which BTNADDRECORD filled from the same call.
            CMD.Parameters(0).Value = Clsmain.MaxRecordC2("PermissionExit", "PermissionOrderNo")
            CMD.Parameters(1).Value = CmbEmpNo.Text
            CMD.Parameters(2).Value = DtOrder.Text
            ' Times are sent as 24-hour "HH:mm:ss" strings, for example 13:05:00, whatever display
            ' format Load chose for the pickers.
            CMD.Parameters(3).Value = Format(DTLeaveStart.Value, "HH:mm:ss")
            CMD.Parameters(4).Value = Format(DTPLeaveEnd.Value, "HH:mm:ss")
            CMD.Parameters(5).Value = TxtNote.Text
            ' The stored type is the combo's position, so the order of the items in CmbTypeExit
            ' defines what each PermissionType number means.
            CMD.Parameters(6).Value = CmbTypeExit.SelectedIndex
            CMD.Parameters(7).Value = Val(TxtNoMin.Text)
            ' A new order always starts as not done; the string "False" is sent for the bit
            ' column, and LoadLeave shows such rows with the NotAprove text.
            CMD.Parameters(8).Value = "False"
            Dim RN As Integer
            RN = CMD.ExecuteNonQuery()

            ' Only when a row was written does the form beep, reload the grid (which MoveRow
            ' leaves on the last order) and lock the entry fields again.
            If RN > 0 Then
                Beep()
                LoadLeave("1")
                BTNENABLEDTRUE()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        CMD.Dispose()
        Conn.Close()
    End Sub
    ''' <summary>
    ''' Each query selects EmployeeCode first, then two text columns: the number combo repeats the
    ''' code, while the name combo gives the Arabic and English names. Setting SelectedValue to 0
    ''' afterwards puts both combos in the no-employee state that Validations tests.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim DS As New DataSet
        Dim Str As String
        ' The literal 0 is concatenated into the text, so the filter reads "where Active=0".
        Str = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=" & 0 & ""
        Clsmain.filldataset(CmbEmpNo, DS, Str, "4")
        CmbEmpNo.SelectedValue = 0
        Str = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where Active=" & 0 & ""
        Clsmain.filldataset(CmbEmpName, DS, Str, "4")
        CmbEmpName.SelectedValue = 0
    End Sub
    ''' <summary>
    ''' Prefills the start and end pickers with the employee's first period (PeriodNo 1) for the
    ''' weekday of the order date. When no row matches, both pickers get 08:00:00, so the minute
    ''' count is 0 until a time is changed. Any error is swallowed after closing the reader and the
    ''' connection.
    ''' </summary>
    Public Function ShowDataTime()
        Dim Conn As New SqlConnection
        Dim dr As SqlDataReader = Nothing
        Try
            Conn.ConnectionString = SqlConstring
            Dim Cmd As New SqlCommand
            Cmd.Connection = Conn
            Conn.Open()
            ' The order date converted by ConvertDateCalendar is embedded in the SQL, and
            ' DATEPART(dw, ...) yields the weekday number compared with DayID. That number depends
            ' on the server's DATEFIRST setting.
            Cmd.CommandText = "Select * from EmployessPeriod where PeriodNo =1 and EmployeeCode=@EmployeeCode and DayID=(Select datepart (dw, ('" & Clsmain.ConvertDateCalendar(DtOrder.Text, "Gregorian", "ar-Sa") & "')))"
            Cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            dr = Cmd.ExecuteReader
            If dr.Read Then
                DTLeaveStart.Text = dr("FromTime").ToString
                DTPLeaveEnd.Text = dr("ToTime").ToString
            Else
                DTLeaveStart.Text = "08:00:00"
                DTPLeaveEnd.Text = "08:00:00"
            End If
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' When the employee number changes, the name combo follows in the current language and the
    ''' password box is cleared. LoadLeave("0") then hides the previous employee's orders until the
    ''' correct password is typed.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            ' The no-employee value on the number side puts the name combo into the same state.
            If CmbEmpNo.SelectedValue = "0" Then
                CmbEmpName.SelectedValue = 0
            End If
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("EmployeesDetails", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If

            ' Clearing the password fires TxtPasswordNo_TextChanged, which disables BtnNew until
            ' the correct password is entered again.
            TxtPasswordNo.Text = ""
            LoadLeave("0")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter moves on to the password. F4 opens FrmSearchData in mode "9"; unless it returns "0",
    ''' the chosen code is written into CmbEmpNo, whose own change handler then updates the name.
    ''' </summary>
    Private Sub CmbEmpName_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                TxtPasswordNo.Focus()
            Case Windows.Forms.Keys.F4

                Dim FrmF4 As New FrmSearchData()
                FrmF4.Frm = "9"
                FrmF4.ShowDialog()
                If FrmF4.NOR <> "0" Then
                    CmbEmpNo.Text = FrmF4.NOR
                End If
        End Select
    End Sub
    Private Sub CmbEmpNo_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbEmpNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Windows.Forms.Keys.Enter
                ' With no employee chosen by number, Enter sends the user to pick by name instead.
                If CmbEmpNo.SelectedValue = "0" Then
                    CmbEmpName.Focus()
                Else
                    TxtPasswordNo.Focus()
                End If
            Case Windows.Forms.Keys.F4

                Dim FrmF4 As New FrmSearchData()
                FrmF4.Frm = "9"
                FrmF4.ShowDialog()
                If FrmF4.NOR <> "0" Then
                    CmbEmpNo.Text = FrmF4.NOR
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The reverse of the number handler: a committed name selection looks up the code by the name
    ''' column of the current language. SelectionChangeCommitted fires only on user action, so the
    ''' number handler's writes to CmbEmpName.Text do not echo back here.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbEmpName.SelectionChangeCommitted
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
    ''' Fills the combos and resets the exit type. TypeCalendarNo "0" selects the HH:mm:ss picker
    ''' layout; any other value selects ss:mm:HH. Finally the form is locked so that only the
    ''' employee combos and the password can be edited.
    ''' </summary>
    Private Sub FrmExitForms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbTypeExit.SelectedIndex = 0
        If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
            DTLeaveStart.CustomFormat = "HH:mm:ss"
            DTPLeaveEnd.CustomFormat = "HH:mm:ss"
        Else
            DTLeaveStart.CustomFormat = "ss:mm:HH"
            DTPLeaveEnd.CustomFormat = "ss:mm:HH"
        End If
        CmbEmpNo.Focus()
        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' With T = "0" the query returns only rows whose order number is '0', which is how the grid is
    ''' blanked on an employee change. Any other value loads every order of the employee in
    ''' CmbEmpNo, sorted as integers so that "10" follows "9". The Task column carries the localized
    ''' approved or not-approved text embedded as N'' literals.
    ''' </summary>
    Private Sub LoadLeave(ByVal T As String)
        If T = "0" Then
            Ad = New SqlDataAdapter("Select PermissionOrderNo,PermissionOrderDate,FromTime,ToTime,Note,Case when PermissionDone=1 then N'" & Clsmain.GetMsg("Aprove") & "' else N'" & Clsmain.GetMsg("NotAprove") & "' end as Task from PermissionExit where  PermissionOrderNo='0' ", SqlConstring)
        Else
            Ad = New SqlDataAdapter("Select PermissionOrderNo,PermissionOrderDate,FromTime,ToTime,Note,Case when PermissionDone=1 then N'" & Clsmain.GetMsg("Aprove") & "' else N'" & Clsmain.GetMsg("NotAprove") & "' end as Task from PermissionExit where EmployeeCode =@EmployeeCode order by convert(int,PermissionOrderNo) ", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        End If

        cmd = New SqlCommandBuilder(Ad)
        ' Clearing and refilling the same table keeps DataGridView1 bound to one object across
        ' reloads.
        Tb.Clear()
        Ad.Fill(Tb)
        Me.DataGridView1.DataSource = Tb
        MoveRow()

    End Sub
    ''' <summary>
    ''' Makes the last row current; under LoadLeave's numeric sort this is the highest order number,
    ''' which BTNPRINTED then prints. Any failure here is ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DataGridView1.Rows.Count > 0 Then
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Item("PermissionOrderNo", DataGridView1.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DTLeaveStart_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTLeaveStart.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                DTPLeaveEnd.Focus()
        End Select
    End Sub
    Private Sub DTLeaveEnd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPLeaveEnd.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                CmbTypeExit.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Shared by both pickers, this handler recomputes TxtNoMin as end minus start in minutes.
    ''' Formatting each value as "HH:mm:ss" and converting it back to DateTime drops the date part,
    ''' so both times fall on the same day. For example, 08:00:00 to 09:30:00 gives 90, an end
    ''' before the start gives a negative count, and 30 extra seconds add 0.5. If the conversion
    ''' throws, the box is blanked.
    ''' </summary>
    Private Sub DTLeaveStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTLeaveStart.ValueChanged, _
        DTPLeaveEnd.ValueChanged
        Try
            Dim X As String
            X = "0"
            Dim TimeStart As DateTime
            TimeStart = Format(DTLeaveStart.Value, "HH:mm:ss")
            Dim TimeEnd As DateTime
            TimeEnd = Format(DTPLeaveEnd.Value, "HH:mm:ss")
            Dim DiffTime As TimeSpan

            DiffTime = TimeEnd - TimeStart
            TxtNoMin.Text = DiffTime.TotalMinutes

        Catch ex As Exception
            TxtNoMin.Text = ""
        End Try
    End Sub
    Private Sub CmTypeLeave_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbTypeExit.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                TxtNote.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Pressing Enter on an empty password keeps the focus in the box.
    ''' </summary>
    Private Sub TxtPasswordNo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPasswordNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                If TxtPasswordNo.Text.Trim = "" Then
                    TxtPasswordNo.Focus()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Every change first disables BtnNew, then compares the trimmed text with the employee's
    ''' stored Passwords value. On a match it shows the photo, loads the orders and enables New,
    ''' Search and Print while leaving Save off. A failed lookup is ignored, so BtnNew stays
    ''' disabled.
    ''' </summary>
    Private Sub TxtPasswordNo_TextChanged(sender As Object, e As EventArgs) Handles TxtPasswordNo.TextChanged
        Try
            BtnNew.Enabled = False
            Dim str As String
            str = Clsmain.GetEnter4("EmployeesDetails", "Passwords", "EmployeeCode", CmbEmpNo.Text)
            If TxtPasswordNo.Text.Trim <> "" And str.Trim = TxtPasswordNo.Text.Trim Then
                Call SHOWPHOTO()
                LoadLeave("1")
                BtnSave.Enabled = False
                BtnNew.Enabled = True
                BtnSearch.Enabled = True
                BtnPrint.Enabled = True
                BtnNew.Focus()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reads EmpImage as a byte array: a non-empty array becomes the picture with a single border,
    ''' and an empty one clears it. A NULL column or a missing row makes the cast or the Length call
    ''' throw, so the Catch branch also ends in the cleared state.
    ''' </summary>
    Private Sub SHOWPHOTO()
        Dim conn As New SqlConnection
        Try

            conn.ConnectionString = SqlConstring
            Dim cmdText As String = "SELECT EmpImage FROM dbo.EmployeesDetails WHERE EmployeeCode = @EmployeeCode"
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()
            Dim cmd As New SqlCommand(cmdText, conn)
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim arrPicture As Byte() = DirectCast(cmd.ExecuteScalar(), Byte())
            If arrPicture.Length > 0 Then
                Dim ms As New System.IO.MemoryStream(arrPicture, True)
                ms.Write(arrPicture, 0, arrPicture.Length)
                PCBLog.Image = New Bitmap(ms)
                ms.Close()
                PCBLog.BorderStyle = BorderStyle.FixedSingle
            Else
                PCBLog.Image = Nothing
                PCBLog.BorderStyle = BorderStyle.None
            End If

            conn.Close()
        Catch ex As Exception
            conn.Close()
            PCBLog.Image = Nothing
            PCBLog.BorderStyle = BorderStyle.None
        End Try
    End Sub
    ''' <summary>
    ''' Unlocks the entry fields, shows the next order number and sets the order date to today as
    ''' yyyy/MM/dd. It then resets the exit type and prefills the times. The employee combos stay
    ''' locked, so the order belongs to the employee verified by password.
    ''' </summary>
    Public Sub BTNADDRECORD()
        Call BtnEnableFalse()
        TxtOrderNo.Text = Clsmain.MaxRecordC2("PermissionExit", "PermissionOrderNo")
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DTLeaveStart.Focus()
        CmbTypeExit.SelectedIndex = 0
        ' ShowDataTime sets the pickers, and their ValueChanged handler then fills TxtNoMin.
        ShowDataTime()
        ' BtnEnableFalse enables the password box, so it is disabled again here; any edit to it
        ' would disable BtnNew and reload the grid.
        TxtPasswordNo.Enabled = False
    End Sub
    ''' <summary>
    ''' This is the locked state: every button except Exit is off, and all text boxes, combos and
    ''' pickers are disabled recursively. Only the employee combos and the password are then
    ''' re-enabled, and the order date stays read-only.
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
    ''' This is the edit state: only Save and Exit are active, and all inputs are enabled except the
    ''' employee combos and the order date.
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
    ''' Recurses into each child first, so controls inside containers at any depth are covered;
    ''' EnableTrueTextBox mirrors this.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrCur As Control In root.Controls
            EnableFalseTextBox(ctrCur)
            If TypeOf ctrCur Is TextBox Then
                DirectCast(ctrCur, TextBox).Enabled = False
            End If
            If TypeOf ctrCur Is ComboBox Then
                DirectCast(ctrCur, ComboBox).Enabled = False
            End If
            If TypeOf ctrCur Is DateTimePicker Then
                DirectCast(ctrCur, DateTimePicker).Enabled = False
            End If
        Next
    End Sub
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrCur As Control In root.Controls
            EnableTrueTextBox(ctrCur)
            If TypeOf ctrCur Is TextBox Then
                DirectCast(ctrCur, TextBox).Enabled = True
            End If
            If TypeOf ctrCur Is ComboBox Then
                DirectCast(ctrCur, ComboBox).Enabled = True
            End If
            If TypeOf ctrCur Is DateTimePicker Then
                DirectCast(ctrCur, DateTimePicker).Enabled = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Switches keyboard input to ar-SA through SetKeyboardLanguage each time the note box gets the
    ''' focus.
    ''' </summary>
    Private Sub TxtNote_GotFocus(sender As Object, e As EventArgs) Handles TxtNote.GotFocus
        SetKeyboardLanguage("ar-SA")
    End Sub
    Private Sub TxtNote_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                BtnSave.Focus()
        End Select
    End Sub
    Private Sub TxtNote_TextChanged(sender As Object, e As EventArgs) Handles TxtNote.TextChanged
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        LoadLeave("1")
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Builds a query for the selected employee's order in the grid's current row. It passes that
    ''' query, together with a report file chosen by currentLanguage, to ClsReport and then opens
    ''' FrmMainReport. For a language other than ar-Sa or en-Us, RPName stays empty. Any exception,
    ''' such as having no current row, is swallowed, so no report window opens.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim S_SQL As String = ""
            Dim ds As New Reports.DSReport
            ' Convert.ToString turns a null cell into an empty string, and both values are quoted
            ' through EscapeSqlText.
            S_SQL = "Select * from View_PermissionExit where EmployeeCode='" & EscapeSqlText(CmbEmpNo.Text) & "' and PermissionOrderNo='" & EscapeSqlText(Convert.ToString(Me.DataGridView1.CurrentRow.Cells("PermissionOrderNo").Value)) & "'" & " Order By Convert(int,PermissionOrderNo)"

            Dim RPName As String = ""
            If currentLanguage = "ar-Sa" Then
                RPName = Application.StartupPath & "\RbtOverExit.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RPName = Application.StartupPath & "\RbtOverExitEng.rpt"
            End If
            Dim GCR As New Reports.ClsReport
            GCR.SetvaluesForReport(S_SQL, ds, RPName, "View_PermissionExit")
            Dim FrmRE As New Reports.FrmMainReport
            FrmRE.Show()
        Catch ex As Exception

        End Try
    End Function
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value stays inside one quoted SQL literal; for example a'b
    ''' becomes a''b, and Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function
End Class
