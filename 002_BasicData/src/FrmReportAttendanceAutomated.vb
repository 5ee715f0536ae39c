' Shows one employee's attendance over a date range in a grid and lets the user correct the entry
' and exit punches of two daily periods. Each corrected punch is recalculated and stored as a row
' of AttendanceEmployessPeriod. LoadLeave fills the shared DataSet Tb from the AttendensEmpl
' stored procedure and binds it to the grid, and printing and saving both work from that bound
' data. Saving walks the grid rows and, for each period, calls SAVERECORD for the entry punch and
' then for the exit punch, because the two calls pass ST, OV and TimeIn between them through form
' fields. GetPeriodSetting must run before those calls so the tolerance values PO1, PO2, PC1 and
' PC2 are loaded. A row whose day column reads "===" ends every row loop.
Imports System.Data.SqlClient
Imports JThomas.Controls
Public Class FrmReportAttendanceAutomated
    ''' <summary>
    ''' Helper instance used throughout for messages, setting lookups, calendar conversion and
    ''' single-value queries such as GetEnter4.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    Dim PermData As New Classes.ClsPermissions
    ''' <summary>
    ''' Holds the result of the last LoadLeave, and the grid is bound to its AttendensEmpl table.
    ''' BTNPRINTED hands this same DataSet to the report, so a print reflects the rows currently
    ''' bound to the grid.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Employee code set by the caller before the form loads; the Load handler copies it into
    ''' CmbEmpNo before the first LoadLeave.
    ''' </summary>
    Public EmpID As String = ""
    ''' <summary>
    ''' Tolerance hours used by SAVERECORD for the current punch: PO moves the scheduled start
    ''' earlier and PC moves the scheduled end later. PO1/PC1 are used when the employee has exactly
    ''' one period on that weekday, PO2/PC2 otherwise.
    ''' </summary>
    Dim PO As String = "0"
    Dim PO1 As String = "0"
    Dim PO2 As String = "0"
    Dim PC As String = "0"
    Dim PC1 As String = "0"
    Dim PC2 As String = "0"
    ''' <summary>
    ''' Scratch array shared by GetAttandancePriod and SAVERECORD. Slots 0 and 1 hold the scheduled
    ''' start and end text, slot 2 the allowed late minutes, slots 3 and 4 the numeric start and end
    ''' hours, and slot 5 the punch time being saved.
    ''' </summary>
    Dim Obj(6) As Object
    ''' <summary>
    ''' Holds the entry and exit times while SAVERECORDOVERTIME computes a span whose exit is
    ''' earlier on the clock than its entry.
    ''' </summary>
    Dim ObjO(2) As Object
    ''' <summary>
    ''' ST and OV carry the result of an entry punch into the exit punch of the same period. ST
    ''' records whether the entry fell at or before the scheduled start (1) or at or after its end
    ''' (2), and OV holds its distance in minutes. Only a type-0 call to SAVERECORD resets ST.
    ''' </summary>
    Dim ST As Integer = 0
    Dim OV As Integer = 0
    ''' <summary>
    ''' Entry time remembered by SAVERECORDOVERTIME between the entry call and the exit call of an
    ''' unscheduled period; the exit call reads it and then clears it.
    ''' </summary>
    Dim TimeIn As String = ""
    ''' <summary>
    ''' Holds the last error raised while BtnSave stores punches; empty when all were stored.
    ''' </summary>
    Dim SaveError As String = ""
    ''' <summary>
    ''' Scheduled start and end text of periods one and two for one day, filled by ShowConData and
    ''' copied into the grid by BtnClosePeriod_Click.
    ''' </summary>
    Dim PS1 As String = ""
    Dim PE1 As String = ""
    Dim PS2 As String = ""
    Dim PE2 As String = ""
    ''' <summary>
    ''' Empties the text of every TextBox and ComboBox placed directly on the form and of those one
    ''' container level down; controls nested deeper are left unchanged.
    ''' </summary>
    Private Sub CLEARDATA()
        Dim ctrl As Object
        For Each ctrl In Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = ""
            End If
            For Each i As Control In ctrl.Controls
                If TypeOf i Is TextBox Or TypeOf i Is ComboBox Then
                    i.Text = ""
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Disables every TextBox and ComboBox under root at any depth, recursing into each child
    ''' before testing the child itself.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        Dim ctrl As Control
        For Each ctrl In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = False
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' Re-enables the same controls the disabling routine reaches, walking the control tree in the
    ''' same depth-first order.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        Dim ctrl As Control
        For Each ctrl In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Enabled = True
            If TypeOf ctrl Is ComboBox Then CType(ctrl, ComboBox).Enabled = True
        Next
    End Sub
    ''' <summary>
    ''' Switches to edit mode: Save and Close Period become usable, and the four punch columns plus
    ''' Notes become editable. Exit, Edit and Print stay disabled until BtnSave_Click calls
    ''' BtnEnableFalse again.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnSave.Enabled = True
        BtnExit.Enabled = False
        BtnEdit.Enabled = False
        BtnPrint.Enabled = False
        BtnClosePeriod.Enabled = True
        DataGridView1.Columns("Incom1").ReadOnly = False
        DataGridView1.Columns("Outcom1").ReadOnly = False
        DataGridView1.Columns("Incom2").ReadOnly = False
        DataGridView1.Columns("Outcom2").ReadOnly = False
        DataGridView1.Columns("Notes").ReadOnly = False
    End Sub
    ''' <summary>
    ''' Returns to view mode, the reverse of BTNENABLEDTRUE. Load calls it before
    ''' SetThisFormPermissions, so the permission check can then switch Edit and Print back off.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = False
        BtnExit.Enabled = True
        BtnEdit.Enabled = True
        BtnPrint.Enabled = True
        BtnClosePeriod.Enabled = False
        DataGridView1.Columns("Incom1").ReadOnly = True
        DataGridView1.Columns("Outcom1").ReadOnly = True
        DataGridView1.Columns("Incom2").ReadOnly = True
        DataGridView1.Columns("Outcom2").ReadOnly = True
        DataGridView1.Columns("Notes").ReadOnly = True
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F8 deletes and F4 prints only while the matching button is enabled, so permissions and
    ''' archive mode also govern the shortcuts. Escape closes only while Exit is enabled, which
    ''' blocks it in edit mode. Enter additionally sends a Tab to move focus. The function returns
    ''' the default False, so every key is still passed on for normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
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
    ''' Deletes stored attendance rows in the chosen date range after a Yes/No prompt whose default
    ''' button is No.
    ''' </summary>
    Public Sub DELETEDRECORD()
        Dim DateS As String = DtOrderFrom.Text
        Dim DateT As String = DtOrderTo.Text
        Dim message, title As String
        Dim myValue As String
        message = Clsmain.GetMsg("DeleteN") ' Set prompt.
        title = Clsmain.GetMsg("HeaderRepN") ' Set title.
        myValue = MessageBox.Show(message, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        ' MessageBox.Show returns DialogResult.Yes, whose value is 6, when the user answers Yes;
        ' any other answer leaves without touching the database.
        If myValue = 6 Then
            Dim Conn As New SqlConnection
            Conn.ConnectionString = ModBaiscData.SqlConstring
            Conn.Open()
            Dim command As New SqlCommand
            command.Connection = Conn
            command.CommandType = CommandType.Text
            Try
                Dim numAff As Integer
                Dim strsql As String = ""
                ' With an employee selected, only that employee's rows in the range are deleted.
                ' When the combo's selected value is "0", the employee filter is dropped and the
                ' rows of all employees between the two dates are removed. The dates are passed as
                ' the pickers' text, so they match only if that text compares correctly with
                ' DateInsert.
                If CmbEmpNo.SelectedValue <> "0" Then
                    command.CommandText = "Delete from AttendanceEmployessPeriod   where  EmployeeCode =@EmployeeCode and DateInsert >=@DateS and DateInsert <=@DateT"
                    command.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                Else
                    command.CommandText = "Delete from AttendanceEmployessPeriod   where  DateInsert >=@DateS and DateInsert <=@DateT"
                End If
                command.Parameters.AddWithValue("@DateS", DateS)
                command.Parameters.AddWithValue("@DateT", DateT)
                numAff = command.ExecuteNonQuery()
                ' The grid is reloaded only when at least one row was removed. A failure shows the
                ' exception text, and the command and connection are still released afterwards.
                If numAff > 0 Then
                    LoadLeave()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, title)
            End Try
            command.Dispose()
            Conn.Close()
        Else
            Exit Sub
        End If
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Picks the Arabic or English report layout by currentLanguage and passes Tb under the
    ''' AttendensEmpl table name, with a title built from the two dates. For any other language Rpt
    ''' and Tit stay empty. Every exception is swallowed, so a failed print shows nothing.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim Printer As String = ""
            Dim Tit As String = ""
            Dim Rpt As String = ""
            If currentLanguage = "ar-Sa" Then
                Rpt = Application.StartupPath & "\RptReportAttendanceAutomated.rpt"
                Tit = "كشف دوام الحضور والانصراف الموظف من تاريخ " & DtOrderFrom.Text & " الى تاريخ " & DtOrderTo.Text
            ElseIf currentLanguage = "en-Us" Then
                Rpt = Application.StartupPath & "\RptReportAttendanceAutomatedEng.rpt"
                Tit = "Report Of Attendance Employee From Date " & DtOrderFrom.Text & " To Date " & DtOrderTo.Text
            End If
            Dim RE As Reports.ClsReport = New Reports.ClsReport()
            RE.SetvaluesForReport(Printer, Tb, Rpt, "AttendensEmpl")
            Dim MyForm As New Reports.FrmMainReport
            MyForm.GetValue(2, Tit)
            MyForm.Show()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reloads the grid from the AttendensEmpl stored procedure while a wait form is shown;
    ''' DoEvents lets that form paint before the query blocks the UI thread. Nothing is loaded when
    ''' the combo's selected value is "0", so the grid keeps its previous contents.
    ''' </summary>
    Private Sub LoadLeave()
        Dim Frmloading As New Classes.FrmPleaseWait
        Frmloading.Show()
        System.Windows.Forms.Application.DoEvents()
        Try
            ' Inclusive day count of the range. For example, the 1st to the 30th of a month gives
            ' 29 + 1 = 30.
            Dim DayS As String = DateDiff("d", DtOrderFrom.Text, DtOrderTo.Text) + 1
            Dim DS As SqlDataAdapter
            If CmbEmpNo.SelectedValue <> "0" Then
                Using conn As New SqlConnection
                Dim comm As New SqlCommand
                conn.ConnectionString = ModBaiscData.SqlConstring
                conn.Open()
                comm = conn.CreateCommand
                comm.CommandType = CommandType.StoredProcedure
                comm.CommandText = "AttendensEmpl"
                comm.Parameters.AddWithValue("@Mont", Clsmain.GetAnyDays(DtOrderFrom.Text))
                comm.Parameters.AddWithValue("@DayMon", DayS)
                comm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                comm.Parameters.AddWithValue("@DateS", DtOrderFrom.Text)
                ' @DateSH sends the start date again as dd/MM/yyyy text. @L is 1 for Arabic and 0
                ' for every other language.
                comm.Parameters.AddWithValue("@DateSH", Format(CDate(DtOrderFrom.Text), "dd/MM/yyyy"))
                If currentLanguage = "ar-Sa" Then
                    comm.Parameters.AddWithValue("@L", 1)
                Else
                    comm.Parameters.AddWithValue("@L", 0)
                End If
                comm.Parameters.AddWithValue("@PerN", 0)
                DS = New SqlDataAdapter(comm.CommandText, conn)
                DS.SelectCommand = comm
                ' Clear empties the rows of every table in Tb before the refill, so rows from an
                ' earlier employee or range do not remain.
                Tb.Clear()
                DS.Fill(Tb, "AttendensEmpl")
                Try
                    ' Fills the second calendar column row by row. When TypeCalendarNo is "0",
                    ' DayNaH receives the Hijri form of DayNa. Otherwise the procedure's DayNa
                    ' value is moved to DayNaH and DayNa becomes its Gregorian form. Either way,
                    ' the column BtnSave later reads as the date keeps the value the procedure
                    ' returned. A conversion failure stops the loop, but the grid is still bound.
                    For IID As Integer = 0 To Tb.Tables("AttendensEmpl").Rows.Count - 1
                        If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
                            Tb.Tables("AttendensEmpl").Rows(IID)("DayNaH") = Clsmain.ConvertDateCalendar(Tb.Tables("AttendensEmpl").Rows(IID)("DayNa"), "Hijri", "ar-Sa")
                        Else
                            Tb.Tables("AttendensEmpl").Rows(IID)("DayNaH") = Tb.Tables("AttendensEmpl").Rows(IID)("DayNa")
                            Tb.Tables("AttendensEmpl").Rows(IID)("DayNa") = Clsmain.ConvertDateCalendar(Tb.Tables("AttendensEmpl").Rows(IID)("DayNa"), "Gregorian", "en-us")
                        End If
                    Next
                Catch ex As Exception
                End Try
                DataGridView1.DataSource = Tb.Tables("AttendensEmpl")
                conn.Close()
                ' Moves the current cell to the last row once the data is bound.
                MoveRow()
                End Using
            End If
        Catch ex As Exception
        End Try
        ' Runs whether or not the load succeeded; the wait form is closed only after it returns.
        Clsmain.DBOperation()
        Frmloading.Close()
    End Sub

    ''' <summary>
    ''' Colours rows on every formatting event. An exit cell equal to its entry cell turns
    ''' GreenYellow unless it is blank, "===" or "-------". A row with an empty DayNameA gets all
    ''' its punch, type and notes cells painted pink with black text. A cell value of Nothing makes
    ''' ToString throw, and the outer Catch then skips the remaining checks for that event.
    ''' </summary>
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        Try
            If DataGridView1.Rows(e.RowIndex).Cells("Outcom1").Value.ToString <> "" Then
                If DataGridView1.Rows(e.RowIndex).Cells("Outcom1").Value.ToString <> "===" Then
                    If DataGridView1.Rows(e.RowIndex).Cells("Outcom1").Value.ToString <> "-------" Then
                    If DataGridView1.Rows(e.RowIndex).Cells("Incom1").Value.ToString = DataGridView1.Rows(e.RowIndex).Cells("Outcom1").Value.ToString Then
                        DataGridView1(DataGridView1.Columns("Outcom1").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.GreenYellow
                    Else
                    End If
                    End If
                End If
            End If
            If DataGridView1.Rows(e.RowIndex).Cells("Outcom2").Value.ToString <> "" Then
                If DataGridView1.Rows(e.RowIndex).Cells("Outcom2").Value.ToString <> "===" Then
                    If DataGridView1.Rows(e.RowIndex).Cells("Outcom2").Value.ToString <> "-------" Then
                    If DataGridView1.Rows(e.RowIndex).Cells("Incom2").Value.ToString = DataGridView1.Rows(e.RowIndex).Cells("Outcom2").Value.ToString Then
                        DataGridView1(DataGridView1.Columns("Outcom2").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.GreenYellow
                    Else
                    End If
                    End If
                End If
            End If
            Try
                If DataGridView1.Rows(e.RowIndex).Cells("DayNameA").Value = "" Then
                    DataGridView1(DataGridView1.Columns("Outcom2").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
                    DataGridView1(DataGridView1.Columns("Outcom1").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
                    DataGridView1(DataGridView1.Columns("Incom2").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
                    DataGridView1(DataGridView1.Columns("Incom1").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
                    DataGridView1(DataGridView1.Columns("TypePeriod").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
                    DataGridView1(DataGridView1.Columns("Notes").Index, DataGridView1.Rows(e.RowIndex).Index).Style.BackColor = Color.Pink
                    DataGridView1(DataGridView1.Columns("Outcom2").Index, DataGridView1.Rows(e.RowIndex).Index).Style.ForeColor = Color.Black
                    DataGridView1(DataGridView1.Columns("Outcom1").Index, DataGridView1.Rows(e.RowIndex).Index).Style.ForeColor = Color.Black
                    DataGridView1(DataGridView1.Columns("Incom2").Index, DataGridView1.Rows(e.RowIndex).Index).Style.ForeColor = Color.Black
                    DataGridView1(DataGridView1.Columns("Incom1").Index, DataGridView1.Rows(e.RowIndex).Index).Style.ForeColor = Color.Black
                    DataGridView1(DataGridView1.Columns("TypePeriod").Index, DataGridView1.Rows(e.RowIndex).Index).Style.ForeColor = Color.Black
                    DataGridView1(DataGridView1.Columns("Notes").Index, DataGridView1.Rows(e.RowIndex).Index).Style.ForeColor = Color.Black
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Enables Edit, Delete and Print by testing the codes 211, 213 and 218 against
    ''' ModBaiscData.PermissionString, which Load must have fetched first.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim HRPermission As New Classes.ClsPermissions
        BtnEdit.Enabled = HRPermission.HasPermission(ModBaiscData.PermissionString, 211)
        BtnDelete.Enabled = HRPermission.HasPermission(ModBaiscData.PermissionString, 213)
        BtnPrint.Enabled = HRPermission.HasPermission(ModBaiscData.PermissionString, 218)
    End Sub
    ''' <summary>
    ''' The order matters. BtnEnableFalse runs before the permission check, so permissions have the
    ''' final say on Edit and Print. The caller's EmpID is placed in the combo before LoadLeave.
    ''' ArchiveFiles runs last, so archive mode overrides both.
    ''' </summary>
    Private Sub FrmReportAttendanceAutomated_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DtOrderFrom.Text = Clsmain.GetSetting("D")
        FillComboBoxes()
        ModBaiscData.PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BtnEnableFalse()
        SetThisFormPermissions()
        CmbEmpNo.Text = EmpID
        LoadLeave()
        ArchiveFiles()
    End Sub
    ''' <summary>
    ''' When ModBaiscData.FYear is True, all four data buttons are disabled, leaving the form
    ''' read-only. The keyboard shortcuts follow this because they test the same buttons.
    ''' </summary>
    Public Sub ArchiveFiles()
        If ModBaiscData.FYear = True Then
            BtnSave.Enabled = False
            BtnPrint.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

#Region "FillComboBoxes"
    ''' <summary>
    ''' Loads both employee combos from active employees (Active=0). The number combo repeats the
    ''' code in all three columns, while the name combo carries the code and the Arabic and English
    ''' names.
    ''' </summary>
    Sub FillComboBoxes()
        Dim sql As String
        Dim ds As DataSet
        Dim ds1 As DataSet
        ds = New DataSet
        sql = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=0 "
        Clsmain.filldataset(CmbEmpNo, ds, sql, "2")
        ds1 = New DataSet
        sql = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where Active=0 "
        Clsmain.filldataset(CmbEmpName, ds1, sql, "2")
    End Sub
#End Region
    ''' <summary>
    ''' Pressing Ctrl opens the search form with mode "9". Its NOR result replaces the employee code
    ''' unless it is "0". On Error Resume Next hides any failure in this handler.
    ''' </summary>
    Private Sub CmbEmpNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frm As New FrmSearchData
                frm.Frm = "9"
                frm.ShowDialog()
                If frm.NOR <> "0" Then
                    CmbEmpNo.Text = frm.NOR
                End If
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Keeps the name combo in step with the number. A selected value of "0" resets the name
    ''' combo's value to 0; otherwise the name is looked up in the Arabic or English column
    ''' according to currentLanguage.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If CmbEmpNo.SelectedValue = "0" Then
                CmbEmpName.SelectedValue = 0
            Else
                If currentLanguage = "ar-Sa" Then
                    CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
                Else
                    CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same Ctrl search as on the number combo; the result is written to CmbEmpNo, not to the name
    ''' combo.
    ''' </summary>
    Private Sub CmbEmpName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim frm As New FrmSearchData
                frm.Frm = "9"
                frm.ShowDialog()
                If frm.NOR <> "0" Then
                    CmbEmpNo.Text = frm.NOR
                End If
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Reverse lookup when the user commits a name: the code is found through the Arabic or English
    ''' name column according to currentLanguage. A selected value of "0" resets the number combo
    ''' instead.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If CmbEmpName.SelectedValue = "0" Then
                CmbEmpNo.SelectedValue = 0
            Else
                If currentLanguage = "ar-Sa" Then
                    CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
                Else
                    CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes the stored punch of type PT (BtnSave passes 0 for entry cells and 1 for exit cells)
    ''' for the selected employee, period and day. The date is normalised to yyyy/MM/dd before
    ''' matching DateInsert. Errors are swallowed and not written to SaveError, so BtnSave's final
    ''' message does not report them.
    ''' </summary>
    Public Sub DeleteDayAttendance(ByVal DateDay As String, ByVal PT As Integer, ByVal Nop As String, ByVal TimeNow As String, ByVal Notes As String)
        Try
            Dim DateDayIn As String = Convert.ToDateTime(DateDay).ToString("yyyy/MM/dd")
            Dim PeriodCurrNo As String = Nop
            Dim Conn As New SqlConnection
            Conn.ConnectionString = ModBaiscData.SqlConstring
            Conn.Open()
            Dim command As New SqlCommand
            Dim numAff As Integer
            command.Connection = Conn
            command.CommandType = CommandType.Text
            command.CommandText = "Delete  from AttendanceEmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DateInsert=@DateInsert and TypePeriod=" & PT & ""
            command.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            command.Parameters.AddWithValue("@PeriodNo", PeriodCurrNo)
            command.Parameters.AddWithValue("@DateInsert", DateDayIn)
            numAff = command.ExecuteNonQuery()
            command.Dispose()
            Conn.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the four tolerance values from the first row of SettingSystemHR through Val, so a
    ''' missing or non-numeric value becomes 0. With no row, the fields keep their previous values,
    ''' initially "0". BtnSave_Click calls this before any SAVERECORD.
    ''' </summary>
    Public Sub GetPeriodSetting()
        Dim Conn As New SqlConnection
        Conn.ConnectionString = ModBaiscData.SqlConstring
        Dim command As New SqlCommand
        command.Connection = Conn
        Conn.Open()
        command.CommandText = "SELECT OpenPeriodOne,OpenPeriodTwo,ClosePeriodOne,ClosePeriodTwo FROM SettingSystemHR "
        Dim reader As SqlDataReader = command.ExecuteReader()
        If reader.Read Then
            PO1 = Val(reader("OpenPeriodOne").ToString)
            PO2 = Val(reader("OpenPeriodTwo").ToString)
            PC1 = Val(reader("ClosePeriodOne").ToString)
            PC2 = Val(reader("ClosePeriodTwo").ToString)
        End If
        command.Dispose()
        reader.Close()
        Conn.Close()
    End Sub
    ''' <summary>
    ''' Fetches the employee's schedule for the given period on the weekday of DateDayIn. The
    ''' weekday comes from SQL Server's DATEPART(dw), which follows the session's DATEFIRST setting.
    ''' On a match it fills Obj(0) to Obj(4) and returns the start time text. With no match or an
    ''' error it returns "" and leaves Obj as the previous call left it.
    ''' </summary>
    Public Function GetAttandancePriod(ByVal EmpID As String, ByVal PeriodNo As String, ByVal DateDayIn As String)
        Try
            GetAttandancePriod = ""
            Dim Conn As New SqlConnection
            Conn.ConnectionString = ModBaiscData.SqlConstring
            Dim command As New SqlCommand
            command.Connection = Conn
            Conn.Open()
            command.CommandText = "Select FromTime,ToTime,MuLeat,FromTime24,ToTime24 from EmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DayID=(Select datepart (dw, (@DateDayIn)))"
            command.Parameters.AddWithValue("@EmployeeCode", EmpID)
            command.Parameters.AddWithValue("@PeriodNo", PeriodNo)
            command.Parameters.AddWithValue("@DateDayIn", DateDayIn)
            Dim reader As SqlDataReader = command.ExecuteReader()
            If reader.Read Then
                Obj(0) = reader("FromTime").ToString
                Obj(1) = reader("ToTime").ToString
                Obj(2) = Val(reader("MuLeat").ToString)
                Obj(3) = Val(reader("FromTime24").ToString)
                Obj(4) = Val(reader("ToTime24").ToString)
                GetAttandancePriod = Obj(0)
            End If
            command.Dispose()
            reader.Close()
            Conn.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Stores a punch for a period that has no schedule on that weekday. The entry call (PeriodType
    ''' 0) only remembers its time in TimeIn. The exit call measures minutes from TimeIn to its own
    ''' time and clears TimeIn, so the entry must be saved before the exit. Example: TimeIn 09:00
    ''' and exit 13:30 give 4*60+30 = 270 in AveLeat; equal times give 0.
    ''' </summary>
    Public Sub SAVERECORDOVERTIME(ByVal DateDayIn As String, ByVal PeriodType As Integer, ByVal PeriodCurrNo As String, ByVal TimeCurr As String, ByVal Notes As String)
        Try
            Dim ForEmp As Integer = 0
            Dim TS As DateTime = "00:00:00"
            Dim TP As TimeSpan
            If PeriodType = 1 Then
                Dim StartTime As New DateTime
                Dim ENDTime As New DateTime
                StartTime = TimeIn
                ENDTime = TimeCurr
                If ENDTime > StartTime Then
                    TP = ENDTime - StartTime
                    ForEmp = TP.Hours * 60 + TP.Minutes
                ElseIf StartTime > ENDTime Then
                    ObjO(0) = TimeIn
                    ObjO(1) = TimeCurr
                    Dim FirstTime As New DateTime
                    Dim SecTime As New DateTime
                    FirstTime = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", 0, DateDayIn)) & " " & ObjO(0))), "yyyy/MM/dd HH:mm:ss")
                    SecTime = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", 1, DateDayIn)) & " " & ObjO(1))), "yyyy/MM/dd HH:mm:ss")
                    TP = SecTime - FirstTime
                    ForEmp = TP.Hours * 60 + TP.Minutes
                Else
                    ForEmp = 0
                End If
                ' After clearing, a further exit with no entry before it fails to convert the
                ' empty text, and the outer Catch records that in SaveError.
                TimeIn = ""
            Else
                Dim StartTime As New DateTime
                Dim ENDTime As New DateTime
                StartTime = "00:00:00"
                ENDTime = TimeCurr
                TimeIn = TimeCurr
            End If
            ' The old row for the same employee, period, day and punch type is deleted and the new
            ' row inserted in one transaction. A failed insert therefore rolls back the delete as
            ' well and keeps the earlier row.
            Dim Conn As New SqlConnection
            Conn.ConnectionString = ModBaiscData.SqlConstring
            Conn.Open()
            Dim command As New SqlCommand
            command.Connection = Conn
            Dim transection As SqlTransaction
            transection = Conn.BeginTransaction()
            command.Transaction = transection
            command.CommandType = CommandType.Text
            Dim numAff As Integer
            command.CommandText = "Delete  from AttendanceEmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DateInsert=@DateInsert and TypePeriod=" & PeriodType & ""
            command.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            command.Parameters.AddWithValue("@PeriodNo", PeriodCurrNo)
            command.Parameters.AddWithValue("@DateInsert", DateDayIn)
            numAff = command.ExecuteNonQuery()
            Try
                command.Parameters.Clear()
                command.CommandText = "INSERT INTO [dbo].[AttendanceEmployessPeriod] ([FromTime],[ToTime] ,[Hourse] ,[EmployeeCode] ,[PeriodNo] ,[DepartmentID] ,[Notes] ,[DateInsert],[TimeInsert],[TypePeriod],[TypeAtten],[AveLeat],[MuLeat]) VALUES(@FromTime,@ToTime ,@Hourse ,@EmployeeCode ,@PeriodNo ,@DepartmentID ,@Notes ,@DateInsert,@TimeInsert,@TypePeriod,@TypeAtten,@AveLeat,@MuLeat)"
                command.Parameters.Add("@FromTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@ToTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@Hourse", SqlDbType.Float).Direction = ParameterDirection.Input
                command.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@PeriodNo", SqlDbType.Int).Direction = ParameterDirection.Input
                command.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
                command.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                command.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                command.Parameters.Add("@TypePeriod", SqlDbType.Int).Direction = ParameterDirection.Input
                command.Parameters.Add("@TypeAtten", SqlDbType.Int).Direction = ParameterDirection.Input
                command.Parameters.Add("@AveLeat", SqlDbType.Float).Direction = ParameterDirection.Input
                command.Parameters.Add("@MuLeat", SqlDbType.Int).Direction = ParameterDirection.Input
                ' Values are assigned by position, so these indices must follow the order in which
                ' the parameters were added: 0 FromTime, 2 Hourse, 11 AveLeat, 12 MuLeat.
                ' Unscheduled punches store zero times and zero hours, and their minutes go to
                ' AveLeat.
                command.Parameters(0).Value = "00:00:00"
                command.Parameters(1).Value = "00:00:00"
                command.Parameters(2).Value = 0
                command.Parameters(3).Value = CmbEmpNo.Text
                command.Parameters(4).Value = PeriodCurrNo
                command.Parameters(5).Value = Clsmain.GetEnter4("EmployeesDetails", "DepartmentID", "EmployeeCode", CmbEmpNo.Text)
                command.Parameters(6).Value = Notes
                command.Parameters(7).Value = DateDayIn
                command.Parameters(8).Value = TimeCurr
                command.Parameters(9).Value = PeriodType
                command.Parameters(10).Value = 1
                command.Parameters(11).Value = ForEmp
                command.Parameters(12).Value = 1
                numAff = command.ExecuteNonQuery()
                transection.Commit()
            Catch ex As Exception
                transection.Rollback()
                SaveError = ex.Message
            End Try
            command.Dispose()
            Conn.Close()
        Catch ex As Exception
            SaveError = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Computes and stores one scheduled punch. It picks the tolerance pair and loads the schedule.
    ''' It builds an acceptance window from the scheduled times, widened by PO hours before and PC
    ''' hours after, and fits the punch into that window on the same, previous or next day. It then
    ''' derives the minutes for Hourse (INTSTORE) and AveLeat (OV) before replacing the stored row.
    ''' </summary>
    Public Sub SAVERECORD(ByVal DateDayIn As String, ByVal PeriodType As Integer, ByVal PeriodCurrNo As String, ByVal TimeCurr As String, ByVal Notes As String)
        Try
            ' Each entry punch starts with ST cleared, so an exit punch only sees the ST left by
            ' the entry processed just before it.
            If PeriodType = 0 Then
                ST = 0
            Else

            End If
            Obj(5) = TimeCurr
            Dim num As Integer = 0
            ' Counts the employee's schedule rows for the punch's weekday.
            Using CountConn As New SqlConnection(ModBaiscData.SqlConstring)
                CountConn.Open()
                Using CountCommand As New SqlCommand("Select Count(*) from EmployessPeriod where EmployeeCode=@EmployeeCode and DayID=(Select datepart (dw, (@DateDayIn)))", CountConn)
                    CountCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
                    CountCommand.Parameters.AddWithValue("@DateDayIn", DateDayIn)
                    num = Convert.ToInt32(CountCommand.ExecuteScalar())
                End Using
            End Using
            ' Exactly one period on that weekday selects the first tolerance pair. Zero periods,
            ' or two or more, select the second pair, whatever PeriodCurrNo is.
            If num = 1 Then
                PO = PO1
                PC = PC1
            Else
                PO = PO2
                PC = PC2
            End If
            If num = 0 Then
            Else
                num = 2
            End If
            ' Without a schedule for this period and weekday, the punch is handled as unscheduled
            ' time and nothing below runs.
            If GetAttandancePriod(CmbEmpNo.Text, PeriodCurrNo, DateDayIn) = "" Then
                SAVERECORDOVERTIME(DateDayIn, PeriodType, PeriodCurrNo, TimeCurr, Notes)
                Exit Sub
            End If
            Dim OP As String = "0"
            Dim CP As String = "0"
            Dim CVCPDayIN As String = "0"
            Dim INTSTORE As Integer = 0
            ' OP is "1" only when the numeric start hour is itself negative, which moves the
            ' window start to the previous day. Example: start 8 with PO 2 gives 6, so OP is "0".
            ' Start 1 with PO 2 gives -1, but OP is still "0" because 1 is not negative; the check
            ' further down then also tries the punch on the previous day.
            If (Val(Obj(3)) - Val(PO)) < 0 Then
                If (Val(Obj(3))) < 0 Then
                    OP = "1"
                Else
                    OP = "0"
                End If
            Else
                OP = "0"
            End If
            ' CP mirrors OP for the end: it is "1" only when the numeric end hour is 24 or more.
            ' End 17 with PC 3 gives 20, so CP is "0". End 23 with PC 2 gives 25; CP is still "0",
            ' but the check below also tries the punch on the next day.
            If ((Val(Obj(4)) + Val(PC)) >= 24) Then
                If (Val(Obj(4))) >= 24 Then
                    CP = "1"
                Else
                    CP = "0"
                End If
            Else
                CP = "0"
            End If
            Dim OFrom As New DateTime
            Dim OTo As New DateTime
            Dim OfromSec As New DateTime
            Dim OToSEC As New DateTime
            ' OFrom and OTo are the window edges: the scheduled start moved back PO hours and the
            ' scheduled end moved forward PC hours, on DateDayIn shifted by -OP and CP days
            ' respectively. OToSEC is the punch placed on DateDayIn itself.
            OFrom = Format(DateAdd(DateInterval.Hour, CInt(-PO), CDate(Format("yyyy/MM/dd", DateAdd("D", CInt(-OP), DateDayIn)) & " " & Obj(0))), "yyyy/MM/dd HH:mm:ss")
            OTo = Format(DateAdd(DateInterval.Hour, CInt(PC), CDate(Format("yyyy/MM/dd", DateAdd("D", CInt(CP), DateDayIn)) & " " & Obj(1))), "yyyy/MM/dd HH:mm:ss")
            OToSEC = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", CInt(CVCPDayIN), DateDayIn)) & " " & Obj(5))), "yyyy/MM/dd HH:mm:ss")
            ' When the widened start reaches before midnight, a punch outside the window on
            ' DateDayIn is retried on the previous day and kept if it falls inside there.
            ' Otherwise CVCPDayIN becomes "2".
            If ((Val(Obj(3)) - Val(PO)) < 0) Then
                OfromSec = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", -1, DateDayIn)) & " " & Obj(5))), "yyyy/MM/dd HH:mm:ss")
                If ((OToSEC >= OFrom) And (OToSEC <= OTo)) Then
                ElseIf ((OfromSec >= OFrom) And (OfromSec <= OTo)) Then
                    OToSEC = OfromSec
                Else
                    CVCPDayIN = "2"
                End If
            Else
                ' The same retry on the next day applies when the widened end reaches 24 or more.
                ' With neither case, the punch stays on DateDayIn and is not checked against the
                ' window.
                If ((Val(Obj(4)) + Val(PC)) >= 24) Then
                    OfromSec = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", 1, DateDayIn)) & " " & Obj(5))), "yyyy/MM/dd HH:mm:ss")
                    If ((OToSEC >= OFrom) And (OToSEC <= OTo)) Then
                    ElseIf ((OfromSec >= OFrom) And (OfromSec <= OTo)) Then
                        OToSEC = OfromSec
                    Else
                        CVCPDayIN = "2"
                    End If
                Else
                    OToSEC = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", CInt(CVCPDayIN), DateDayIn)) & " " & Obj(5))), "yyyy/MM/dd HH:mm:ss")
                End If
            End If
            ' A punch that fits the window on no candidate day is dropped: nothing is deleted or
            ' inserted, and SaveError is not set.
            If CVCPDayIN = "2" Then
                Exit Sub
            End If
            ''ReportTime
            Dim StartTime As New DateTime
            Dim ENDTime As New DateTime
            ' StartTime and ENDTime are the scheduled times without tolerance; every minute count
            ' below is measured against them.
            StartTime = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", CInt(-OP), DateDayIn)) & " " & Obj(0))), "yyyy/MM/dd HH:mm:ss")
            ENDTime = Format(DateAdd(DateInterval.Hour, 0, CDate(Format("yyyy/MM/dd", DateAdd("D", CInt(CP), DateDayIn)) & " " & Obj(1))), "yyyy/MM/dd HH:mm:ss")
            ' For an entry, INTSTORE is the late minutes: 0 at or before the start, the whole
            ' scheduled length at or after the end, and punch minus start in between. Example with
            ' 08:00 to 16:00: an entry at 08:25 gives 25, and one at 16:30 gives 480. Lateness up
            ' to the allowance Obj(2) is forgiven, so with an allowance of 10, 25 stays 25 but 8
            ' becomes 0.
            If PeriodType = 0 Then
                If OToSEC <= StartTime Then
                    INTSTORE = 0
                ElseIf OToSEC >= ENDTime Then
                    Dim SpanST As TimeSpan
                    If ENDTime >= StartTime Then
                        SpanST = ENDTime - StartTime
                    Else
                        SpanST = StartTime - ENDTime
                    End If
                    ' Only the Hours and Minutes parts of the span are used, so whole days and
                    ' seconds are left out of the count.
                    INTSTORE = SpanST.Hours * 60 + SpanST.Minutes
                ElseIf ((OToSEC >= StartTime) And (OToSEC <= ENDTime)) Then
                    Dim SpanST As TimeSpan
                    If OToSEC >= StartTime Then
                        SpanST = OToSEC - StartTime
                    Else
                        SpanST = StartTime - OToSEC
                    End If
                    INTSTORE = SpanST.Hours * 60 + SpanST.Minutes
                End If
                If Val(INTSTORE) <= Obj(2) Then
                    INTSTORE = 0
                End If
            Else
                ' For an exit, INTSTORE is the early-leaving minutes: 0 at or after the end, the
                ' whole scheduled length at or before the start, and end minus punch in between.
                ' No allowance applies here. Example with 08:00 to 16:00: an exit at 15:30 gives
                ' 30.
                If OToSEC >= ENDTime Then
                    INTSTORE = 0
                ElseIf OToSEC <= StartTime Then
                    Dim SpanST As TimeSpan
                    If ENDTime >= StartTime Then
                        SpanST = ENDTime - StartTime
                    Else
                        SpanST = StartTime - ENDTime
                    End If
                    INTSTORE = SpanST.Hours * 60 + SpanST.Minutes
                ElseIf ((OToSEC >= StartTime) And (OToSEC <= ENDTime)) Then
                    Dim SpanST As TimeSpan
                    If OToSEC >= ENDTime Then
                        SpanST = OToSEC - ENDTime
                    Else
                        SpanST = ENDTime - OToSEC
                    End If
                    INTSTORE = SpanST.Hours * 60 + SpanST.Minutes
                End If
            End If
            ' For an entry, OV holds the minutes outside the schedule. With 08:00 to 16:00, an
            ' entry at 07:40 gives 20 with ST 1, an entry at 16:30 gives 30 with ST 2, and an
            ' entry strictly inside gives 0 with ST left at 0. An entry exactly at the start takes
            ' the first branch, giving 0 with ST 1.
            If PeriodType = 0 Then
                If OToSEC <= StartTime Then
                    Dim SpanST As TimeSpan
                    SpanST = StartTime - OToSEC
                    OV = SpanST.Hours * 60 + SpanST.Minutes
                    ST = 1
                ElseIf OToSEC >= ENDTime Then
                    Dim ET As TimeSpan
                    ET = OToSEC - ENDTime
                    OV = ET.Hours * 60 + ET.Minutes
                    ST = 2
                ElseIf ((OToSEC >= StartTime) And (OToSEC <= ENDTime)) Then
                    OV = 0
                End If
            Else
                ' For an exit, OV is the minutes after the end or before the start, adjusted by
                ' the entry's OV when ST marks the same side. Trace: after an entry 30 minutes
                ' past the end (ST 2, OV 30), an exit at 16:45 gives 45-30-30 = -15. After an
                ' entry 20 minutes early (ST 1, OV 20), an exit at 07:50 gives 20-10-20 = -10.
                If OToSEC >= ENDTime Then
                    Dim ET As TimeSpan
                    ET = OToSEC - ENDTime
                    If ST = 2 Then
                        OV = ET.Hours * 60 + ET.Minutes - OV - OV
                    Else
                        OV = ET.Hours * 60 + ET.Minutes
                    End If
                ElseIf OToSEC <= StartTime Then
                    Dim SpanST As TimeSpan
                    SpanST = StartTime - OToSEC
                    If ST = 1 Then
                        OV = OV - (SpanST.Hours * 60 + SpanST.Minutes) - OV
                    Else
                        OV = SpanST.Hours * 60 + SpanST.Minutes
                    End If
                ElseIf ((OToSEC >= StartTime) And (OToSEC <= ENDTime)) Then
                    OV = 0
                End If
            End If
            ' The delete and insert share one transaction, so a failed insert rolls back the
            ' delete and keeps the previously stored punch.
            Dim Conn As New SqlConnection
            Conn.ConnectionString = ModBaiscData.SqlConstring
            Conn.Open()
            Dim command As New SqlCommand
            command.Connection = Conn
            Dim transection As SqlTransaction
            transection = Conn.BeginTransaction()
            command.Transaction = transection
            command.CommandType = CommandType.Text
            Dim numAff As Integer
            command.CommandText = "Delete  from AttendanceEmployessPeriod where EmployeeCode=@EmployeeCode and PeriodNo=@PeriodNo and DateInsert=@DateInsert and TypePeriod=" & PeriodType & ""
            command.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            command.Parameters.AddWithValue("@PeriodNo", PeriodCurrNo)
            command.Parameters.AddWithValue("@DateInsert", DateDayIn)
            numAff = command.ExecuteNonQuery()
            Try
                command.Parameters.Clear()
                command.CommandText = "INSERT INTO [dbo].[AttendanceEmployessPeriod] ([FromTime],[ToTime] ,[Hourse] ,[EmployeeCode] ,[PeriodNo] ,[DepartmentID] ,[Notes] ,[DateInsert],[TimeInsert],[TypePeriod],[TypeAtten],[AveLeat],[MuLeat]) VALUES(@FromTime,@ToTime ,@Hourse ,@EmployeeCode ,@PeriodNo ,@DepartmentID ,@Notes ,@DateInsert,@TimeInsert,@TypePeriod,@TypeAtten,@AveLeat,@MuLeat)"
                command.Parameters.Add("@FromTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@ToTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@Hourse", SqlDbType.Float).Direction = ParameterDirection.Input
                command.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@PeriodNo", SqlDbType.Int).Direction = ParameterDirection.Input
                command.Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                command.Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
                command.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                command.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                command.Parameters.Add("@TypePeriod", SqlDbType.Int).Direction = ParameterDirection.Input
                command.Parameters.Add("@TypeAtten", SqlDbType.Int).Direction = ParameterDirection.Input
                command.Parameters.Add("@AveLeat", SqlDbType.Float).Direction = ParameterDirection.Input
                command.Parameters.Add("@MuLeat", SqlDbType.Int).Direction = ParameterDirection.Input
                ' Parameters are filled by position, in the order they were added. FromTime and
                ' ToTime receive the widened window edges as HH:mm:ss, not the bare schedule;
                ' Hourse gets INTSTORE and AveLeat gets OV.
                command.Parameters(0).Value = Format(OFrom, "HH:mm:ss")
                command.Parameters(1).Value = Format(OTo, "HH:mm:ss")
                command.Parameters(2).Value = INTSTORE
                command.Parameters(3).Value = CmbEmpNo.Text
                command.Parameters(4).Value = PeriodCurrNo
                command.Parameters(5).Value = Clsmain.GetEnter4("EmployeesDetails", "DepartmentID", "EmployeeCode", CmbEmpNo.Text)
                command.Parameters(6).Value = Notes
                command.Parameters(7).Value = DateDayIn
                command.Parameters(8).Value = TimeCurr
                command.Parameters(9).Value = PeriodType
                command.Parameters(10).Value = 1
                command.Parameters(11).Value = OV
                command.Parameters(12).Value = 1
                numAff = command.ExecuteNonQuery()
                transection.Commit()
            Catch ex As Exception
                transection.Rollback()
                SaveError = ex.Message
            End Try
            command.Dispose()
            Conn.Close()
        Catch ex As Exception
            SaveError = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' In edit mode, rejects text typed into an entry or exit column that is not a date or time;
    ''' cancelling keeps the focus in the cell. Blank text and the placeholders "-------" and
    ''' "__:__:__" are accepted. No check runs for a period whose exit cell in the current row holds
    ''' "===": Outcom1 governs period one and Outcom2 governs period two.
    ''' </summary>
    Private Sub DataGridView1_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        Try
            If BtnSave.Enabled = True Then
                If DataGridView1.CurrentRow.Cells("Outcom1").Value.ToString <> "===" Then
                    If e.FormattedValue.ToString <> "-------" Then
                        If e.FormattedValue.ToString <> "" Then
                            If e.FormattedValue.ToString <> "__:__:__" Then
                                If e.ColumnIndex = DataGridView1.Columns("Incom1").Index.ToString Then
                                    If IsDate(e.FormattedValue.ToString) Then
                                    Else
                                        e.Cancel = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                    If e.FormattedValue.ToString() <> "-------" Then
                        If e.FormattedValue.ToString() <> "" Then
                            If e.FormattedValue.ToString() <> "__:__:__" Then
                                If e.ColumnIndex = DataGridView1.Columns("Outcom1").Index.ToString Then
                                    If IsDate(e.FormattedValue.ToString) Then
                                    Else
                                        e.Cancel = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                If DataGridView1.CurrentRow.Cells("Outcom2").Value.ToString <> "===" Then
                    If e.FormattedValue.ToString <> "-------" Then
                        If e.FormattedValue.ToString <> "" Then
                            If e.FormattedValue.ToString <> "__:__:__" Then
                                If e.ColumnIndex = DataGridView1.Columns("Incom2").Index.ToString Then
                                    If IsDate(e.FormattedValue.ToString) Then
                                    Else
                                        e.Cancel = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                    If e.FormattedValue.ToString <> "-------" Then
                        If e.FormattedValue.ToString <> "" Then
                            If e.FormattedValue.ToString <> "__:__:__" Then
                                If e.ColumnIndex = DataGridView1.Columns("Outcom2").Index.ToString Then
                                    If IsDate(e.FormattedValue.ToString) Then
                                    Else
                                        e.Cancel = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the DataGridView from showing its default
    ''' error dialog for bad cell values.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Try
        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Saves every day above the "===" row. For each period it processes the entry punch and then
    ''' the exit punch, which is the order SAVERECORD and SAVERECORDOVERTIME rely on for ST, OV and
    ''' TimeIn. A pair is skipped when either cell is blank or "-------". When either cell holds
    ''' "__:__:__", both stored punches of that period are deleted instead.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        GetPeriodSetting()
        SaveError = ""
        Dim NameEnter As String = ""
        ' The date is read from whichever column LoadLeave left holding the procedure's original
        ' value: DayNa when TypeCalendarNo is "0", DayNaH otherwise.
        If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
            NameEnter = "DayNa"
        Else
            NameEnter = "DayNaH"
        End If
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then
                If row.Cells("DayNameA").Value.ToString = "===" Then
                    Exit For
                End If
                ' Example: Incom1 "08:00:00" with Outcom1 "__:__:__" passes the first two tests
                ' and fails the third. DeleteDayAttendance therefore removes the period-one entry
                ' here and the period-one exit in the next block.
                If ((row.Cells("Incom1").Value.ToString <> "-------") And (row.Cells("Outcom1").Value.ToString <> "-------")) Then
                    If ((row.Cells("Incom1").Value.ToString <> "") And (row.Cells("Outcom1").Value.ToString <> "")) Then
                        If ((row.Cells("Incom1").Value.ToString <> "__:__:__") And (row.Cells("Outcom1").Value.ToString <> "__:__:__")) Then
                            SAVERECORD(row.Cells("" & NameEnter & "").Value.ToString, 0, 1, row.Cells("Incom1").Value.ToString, row.Cells("Notes").Value.ToString)
                        Else
                            DeleteDayAttendance(row.Cells("" & NameEnter & "").Value.ToString, 0, 1, row.Cells("Incom1").Value.ToString, row.Cells("Notes").Value.ToString)
                        End If
                    End If
                End If
                If ((row.Cells("Incom1").Value.ToString <> "-------") And (row.Cells("Outcom1").Value.ToString <> "-------")) Then
                    If ((row.Cells("Incom1").Value.ToString <> "") And (row.Cells("Outcom1").Value.ToString <> "")) Then
                        If ((row.Cells("Incom1").Value.ToString <> "__:__:__") And (row.Cells("Outcom1").Value.ToString <> "__:__:__")) Then
                            SAVERECORD(row.Cells("" & NameEnter & "").Value.ToString, 1, 1, row.Cells("Outcom1").Value.ToString, row.Cells("Notes").Value.ToString)
                        Else
                            DeleteDayAttendance(row.Cells("" & NameEnter & "").Value.ToString, 1, 1, row.Cells("Outcom1").Value.ToString, row.Cells("Notes").Value.ToString)
                        End If
                    End If
                End If
                If ((row.Cells("Incom2").Value.ToString <> "-------") And (row.Cells("Outcom2").Value.ToString <> "-------")) Then
                    If ((row.Cells("Incom2").Value.ToString <> "") And (row.Cells("Outcom2").Value.ToString <> "")) Then
                        If ((row.Cells("Incom2").Value.ToString <> "__:__:__") And (row.Cells("Outcom2").Value.ToString <> "__:__:__")) Then
                            SAVERECORD(row.Cells("" & NameEnter & "").Value.ToString, 0, 2, row.Cells("Incom2").Value.ToString, row.Cells("Notes").Value.ToString)
                        Else
                            DeleteDayAttendance(row.Cells("" & NameEnter & "").Value.ToString, 0, 2, row.Cells("Incom2").Value.ToString, row.Cells("Notes").Value.ToString)
                        End If
                    End If
                End If
                If ((row.Cells("Incom2").Value.ToString <> "-------") And (row.Cells("Outcom2").Value.ToString <> "-------")) Then
                    If ((row.Cells("Incom2").Value.ToString <> "") And (row.Cells("Outcom2").Value.ToString <> "")) Then
                        If ((row.Cells("Incom2").Value.ToString <> "__:__:__") And (row.Cells("Outcom2").Value.ToString <> "__:__:__")) Then
                            SAVERECORD(row.Cells("" & NameEnter & "").Value.ToString, 1, 2, row.Cells("Outcom2").Value.ToString, row.Cells("Notes").Value.ToString)
                        Else
                            DeleteDayAttendance(row.Cells("" & NameEnter & "").Value.ToString, 1, 2, row.Cells("Outcom2").Value.ToString, row.Cells("Notes").Value.ToString)
                        End If
                    End If
                End If
            End If
        Next
        ' Returns to view mode and shows either the success message or only the last recorded
        ' error. The reload then replaces the grid with what is actually stored.
        BtnEnableFalse()
        If SaveError = "" Then
            MessageBox.Show(Clsmain.GetMsg("ZAtteUpdate"), Clsmain.GetMsg("HeaderRepN"))
        Else
            MessageBox.Show(SaveError, Clsmain.GetMsg("HeaderRepN"))
        End If
        LoadLeave()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Private Sub BtnDetails_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetails.Click
        LoadLeave()
    End Sub

    ''' <summary>
    ''' Selects the DayNameA cell of the last row so the grid scrolls to the end after loading.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.CurrentCell = DataGridView1.Item("DayNameA", DataGridView1.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers column S from 1 on every add event, stopping at the first "===" row so the rows
    ''' after it stay unnumbered.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        Try
            Dim intSeq As Integer = 1
            For Each R As DataGridViewRow In DataGridView1.Rows
                If Not R.IsNewRow Then
                    If R.Cells("DayNameA").Value = "===" Then
                        Exit For
                    End If
                    R.Cells("S").Value = intSeq
                    intSeq += 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the four punch cells of each day with the scheduled start and end of periods one and
    ''' two for that weekday, but does not store them; BtnSave does that. It requires an employee to
    ''' be selected and a Yes answer. Days without a schedule get blank cells, which BtnSave then
    ''' skips.
    ''' </summary>
    Private Sub BtnClosePeriod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClosePeriod.Click
        If CmbEmpNo.SelectedValue <> "0" Then
            Dim message, title As String
            Dim myValue As String
            message = Clsmain.GetMsg("ClosePeriod") ' Set prompt.
            title = Clsmain.GetMsg("HeaderRepN") ' Set title.
            myValue = MessageBox.Show(message, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If myValue = 6 Then
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If Not row.IsNewRow Then
                        If row.Cells("DayNa").Value = "===" Then
                            Exit For
                        End If
                        ' Each call refreshes the shared PS and PE fields for one period before
                        ' they are copied into the row.
                        ShowConData(1, row.Cells("DayNa").Value.ToString)
                        ShowConData(2, row.Cells("DayNa").Value.ToString)
                        row.Cells("Incom1").Value = PS1
                        row.Cells("Outcom1").Value = PE1
                        row.Cells("Incom2").Value = PS2
                        row.Cells("Outcom2").Value = PE2
                    End If
                Next
            Else
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Reads the schedule row of period T for the weekday of DateIn and writes its start and end
    ''' into PS1/PE1 when T is 1, or PS2/PE2 when T is 2, blanking them when no row exists. Any
    ''' other T changes nothing. On an error the fields keep the previous day's values.
    ''' </summary>
    Public Function ShowConData(ByVal T As Integer, ByVal DateIn As String)
        Try
            Dim Conn As New SqlConnection
            Conn.ConnectionString = ModBaiscData.SqlConstring
            Dim command As New SqlCommand
            command.Connection = Conn
            Conn.Open()
            command.CommandText = "Select * from EmployessPeriod where PeriodNo =" & T & " and EmployeeCode=@EmployeeCode and DayID=(Select datepart (dw, (@DateIn)))"
            command.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            command.Parameters.AddWithValue("@DateIn", DateIn)
            Dim reader As SqlDataReader = command.ExecuteReader()
            If reader.Read Then
                If T = 1 Then
                    PS1 = reader("FromTime").ToString
                    PE1 = reader("ToTime").ToString
                Else
                    If T = 2 Then
                        PS2 = reader("FromTime").ToString
                        PE2 = reader("ToTime").ToString
                    End If
                End If
            Else
                If T = 1 Then
                    PS1 = ""
                    PE1 = ""
                Else
                    If T = 2 Then
                        PS2 = ""
                        PE2 = ""
                    End If
                End If
            End If
            reader.Close()
            Conn.Close()
        Catch ex As Exception
        End Try
    End Function

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub
End Class
