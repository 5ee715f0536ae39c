Imports Classes
Imports Reports
Imports System.Data.SqlClient

''' <summary>
''' Windows form for entering, editing, deleting and printing deduction orders (DeductionOrder rows)
''' for one employee at a time. Picking an employee loads that employee's orders into the grid, and
''' clicking a row loads that order into the input controls. The buttons and their function-key
''' shortcuts switch the form between a view mode and an edit mode.
''' </summary>
Public Class FrmDiscounOrder
    ''' <summary>
    ''' Mode flag read by BTNSAVEANDUPDATERECORD: False means the next save inserts (set by
    ''' BTNADDRECORD), True means it updates (set by BTNUPDATERECORD).
    ''' </summary>
    Dim X As Boolean = True
    Dim Clsmain As New ClsClasses
    Dim PermData As New ClsPermissions
    ''' <summary>
    ''' Table bound to DataGridView1. LoadLeave clears and refills this same object, so the grid
    ''' stays bound to it across reloads.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder


    ''' <summary>
    ''' Sets each of the four action buttons from its own permission number checked against
    ''' PermissionString. Callers run this after enabling buttons, so it can only narrow what they
    ''' enabled.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim p As New ClsPermissions
        BtnNew.Enabled = p.HasPermission(PermissionString, 240)
        BtnEdit.Enabled = p.HasPermission(PermissionString, 242)
        BtnDelete.Enabled = p.HasPermission(PermissionString, 241)
        BtnPrint.Enabled = p.HasPermission(PermissionString, 243)
    End Sub

    ''' <summary>
    ''' Clears text in TextBoxes and ComboBoxes that sit directly on the form or one container level
    ''' down. Deeper nesting is not reached, unlike the recursive Enable helpers.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctl As Object In Me.Controls

            If TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox Then ctl.Text = ""
            For Each c As Control In ctl.Controls
                If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then c.Text = ""
            Next c
        Next ctl
    End Sub

    ''' <summary>
    ''' Depth-first walk of the whole control tree under root that disables every TextBox, ComboBox
    ''' and DateTimePicker at any nesting depth.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableFalseTextBox(c)
            If TypeOf c Is TextBox Then CType(c, TextBox).Enabled = False
            If TypeOf c Is ComboBox Then CType(c, ComboBox).Enabled = False
            If TypeOf c Is DateTimePicker Then CType(c, DateTimePicker).Enabled = False
        Next
    End Sub


    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each c As Control In root.Controls
            EnableTrueTextBox(c)
            If TypeOf c Is TextBox Then CType(c, TextBox).Enabled = True
            If TypeOf c Is ComboBox Then CType(c, ComboBox).Enabled = True
            If TypeOf c Is DateTimePicker Then CType(c, DateTimePicker).Enabled = True
        Next
    End Sub


    ''' <summary>
    ''' View mode. Every button is switched on first, then inputs are locked, then
    ''' SetThisFormPermissions turns off New/Edit/Delete/Print where not permitted. The employee
    ''' pickers and Browse are re-enabled last because the disable pass above also locked those
    ''' combos.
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
        SetThisFormPermissions()
        CmbEmpNo.Enabled = True
        CmbEmpName.Enabled = True
        BtnBrowse.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode. Inputs open, while the employee pickers and Browse are locked so the order stays
    ''' tied to the employee whose grid is shown. Exit is off, which also blocks the Escape shortcut
    ''' in ProcessCmdKey.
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
        CmbEmpNo.Enabled = False
        CmbEmpName.Enabled = False
        BtnBrowse.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs only when Validations passes, then dispatches on X: False inserts a new row, True
    ''' updates the row keyed by TxtOrderNo.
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

    ''' <summary>
    ''' Checks run in a fixed order and only the first failure is reported and focused. If no check
    ''' sets the result to False it stays True.
    ''' </summary>
    Function Validations() As Boolean
        Dim Leave As String
        Validations = True
        If CmbEmpNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNo"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Validations = False

        ElseIf CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("EmpNa"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Validations = False

        ElseIf TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            TxtOrderNo.Focus()
            Validations = False
        ElseIf Val(TxtAmount.Text) = 0 Then
            MessageBox.Show(Clsmain.GetMsg("AmountDiscount"), Clsmain.GetMsg("HeaderRepN"))
            TxtAmount.Focus()
            Validations = False
        Else
            ' Builds the month key as DTADDMonth.Text, a slash, and the value GetAnyDays returns
            ' for that text. The same format is written to DeductionForDate and compared with
            ' PayRoll.PayRollDate, so any payroll row already present for that employee and month
            ' blocks the save.
            Leave = Clsmain.GetAnyDays(DTADDMonth.Text)
            If Clsmain.MaxAccount("Select Count(*) from PayRoll where EmployeeCode='" & CmbEmpNo.Text & "' and PayRollDate='" & DTADDMonth.Text & "/" & Leave & "'") > 0 Then
                MessageBox.Show(Clsmain.GetMsg("DonePay"), Clsmain.GetMsg("HeaderRepN"))
                DTADDMonth.Focus()
                Validations = False
            ElseIf CmTypeLeave.SelectedValue = 0 Then
                CmTypeLeave.Focus()
                Validations = False
                Exit Function
            End If
        End If
    End Function


    ''' <summary>
    ''' Inserts the order through a parameterised command. Values are assigned by index, so they
    ''' must stay in the same order in which the parameters are added. The connection is opened
    ''' before the Try block.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text

        Try

            cmd.CommandText = "Insert into DeductionOrder (DeductionOrderNo,EmployeeCode,DeductionOrderDate,DeductionType,DeductionAmount,Note,DeductionForDate) Values (@DeductionOrderNo,@EmployeeCode,@DeductionOrderDate,@DeductionType,@DeductionAmount,@Note,@DeductionForDate)"
            cmd.Parameters.Add("@DeductionOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionAmount", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionForDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input


            Dim Leave As String
            Leave = Clsmain.GetAnyDays(DTADDMonth.Text)
            cmd.Parameters(0).Value = TxtOrderNo.Text
            cmd.Parameters(1).Value = CmbEmpNo.Text
            ' Reparses the order date text with CDate and stores it as a yyyy/MM/dd string.
            cmd.Parameters(2).Value = Format(CDate(DtOrder.Text), "yyyy/MM/dd")
            cmd.Parameters(3).Value = CmTypeLeave.SelectedValue
            ' Val turns the amount into a number, which is then sent through the NVarChar
            ' parameter. For example "12.50" becomes 12.5.
            cmd.Parameters(4).Value = Val(TxtAmount.Text)
            cmd.Parameters(5).Value = TxtNote.Text
            cmd.Parameters(6).Value = DTADDMonth.Text & "/" & Leave


            Dim NR As Integer = cmd.ExecuteNonQuery
            ' Only when a row was written: lock the order number, return to view mode and reload
            ' the grid. LoadLeave also clears the inputs and selects the last grid row.
            If NR > 0 Then
                TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If

        Catch ex As Exception
        End Try
        cmd.Dispose()
        con.Close()
    End Sub

    ''' <summary>
    ''' Same parameter set and index order as SAVERECORD. The row is matched by DeductionOrderNo, so
    ''' the order number itself is never changed by an update.
    ''' </summary>
    Public Sub UPDATERECORD()

        Dim con As New SqlConnection
        con.ConnectionString = SqlConstring
        con.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = con
        cmd.CommandType = CommandType.Text

        Try
            cmd.CommandText = "UPDATE dbo.DeductionOrder SET    EmployeeCode=@EmployeeCode, DeductionOrderDate=@DeductionOrderDate,DeductionType=@DeductionType,Note=@Note,DeductionAmount=@DeductionAmount,DeductionForDate=@DeductionForDate where  DeductionOrderNo=@DeductionOrderNo"
            cmd.Parameters.Add("@DeductionOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionType", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionAmount", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@DeductionForDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input


            Dim Leave As String
            Leave = Clsmain.GetAnyDays(DTADDMonth.Text)
            cmd.Parameters(0).Value = TxtOrderNo.Text
            cmd.Parameters(1).Value = CmbEmpNo.Text
            cmd.Parameters(2).Value = Format(CDate(DtOrder.Text), "yyyy/MM/dd")
            cmd.Parameters(3).Value = CmTypeLeave.SelectedValue
            cmd.Parameters(4).Value = Val(TxtAmount.Text)
            cmd.Parameters(5).Value = TxtNote.Text
            cmd.Parameters(6).Value = DTADDMonth.Text & "/" & Leave

            Dim NR As Integer = cmd.ExecuteNonQuery
            If NR > 0 Then
                LoadLeave()
                TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                Beep()
            End If

        Catch ex As Exception
        End Try
        cmd.Dispose()
        con.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub


    ''' <summary>
    ''' Edit needs a loaded order number; otherwise a message is shown and the mode is unchanged.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            X = True
            BtnEnableFalse()
        End If
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub

    ''' <summary>
    ''' Drops unsaved input and returns to view mode without touching the database.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        CLEARDATA()
        BTNENABLEDTRUE()
        TxtOrderNo.ReadOnly = True
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so it moves focus. Each function key runs the same routine as its
    ''' button, but only while that button is enabled, so permissions, mode and archive or payroll
    ''' locks also govern the shortcuts. No path assigns a return value, so the function returns
    ''' False and the key is not marked as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F4 Then
            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
            Else
                Exit Function
            End If
        End If

        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
                Exit Function
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Asks for confirmation, with No as the default button, then deletes by order number. Only on
    ''' success is the grid reloaded, which also clears the inputs. A database error shows the
    ''' NotDeleteN message.
    ''' </summary>
    Sub DELETEDRECORD()
        Dim result As String
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        Else
            result = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If result = vbYes Then
                Dim con As New SqlConnection
                con.ConnectionString = SqlConstring
                con.Open()
                Dim cmd As New SqlCommand
                Dim NR As Integer
                cmd.Connection = con
                cmd.CommandType = CommandType.Text
                Try
                    cmd.CommandText = "Delete from dbo.DeductionOrder   where  DeductionOrderNo =@DeductionOrderNo"
                    cmd.Parameters.AddWithValue("@DeductionOrderNo", TxtOrderNo.Text)
                    NR = cmd.ExecuteNonQuery
                    If NR > 0 Then
                        LoadLeave()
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
    ''' Loads one order into the inputs. A Nothing argument is replaced by an empty string before it
    ''' is bound. The employee combos are not touched, because the grid only lists rows for the
    ''' employee already selected.
    ''' </summary>
    Public Function ShowConData(ByVal ConNo As String)
        Try
            Dim con As New SqlConnection
            con.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = con
            con.Open()

            cmd.CommandText = "Select * from dbo.DeductionOrder where DeductionOrderNo =@DeductionOrderNo"
            cmd.Parameters.AddWithValue("@DeductionOrderNo", If(ConNo, ""))
            Dim reder As SqlDataReader
            reder = cmd.ExecuteReader
            If reder.Read Then
                TxtOrderNo.Text = reder.Item("DeductionOrderNo").ToString
                DtOrder.Text = reder.Item("DeductionOrderDate").ToString
                CmTypeLeave.SelectedValue = reder.Item("DeductionType").ToString
                ' Rounds the stored amount to two decimals for display, for example 150.456
                ' becomes 150.46.
                TxtAmount.Text = Math.Round(Val(reder.Item("DeductionAmount").ToString), 2)
                TxtNote.Text = reder.Item("Note").ToString
                DTADDMonth.Value = reder.Item("DeductionForDate").ToString
            End If
            ' Order matters here: permissions re-enable what the user may do, then ArchiveFiles
            ' and PostGaid can only switch buttons off for an archive year or a month already in
            ' payroll.
            SetThisFormPermissions()
            ArchiveFiles()
            PostGaid()
            reder.Close()
            con.Close()
        Catch ex As Exception
        End Try

    End Function

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' Opens the print options dialog modally and builds the report query from its choice. "" means
    ''' stop. "1" means the current order of the selected employee and needs an order number. "2"
    ''' means all orders. "3" means all orders of the selected employee. Pm.SqlTypefrm is appended
    ''' as extra filter text before the ORDER BY in every case.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim Pm As New FrmOptionsPrintSearch
            Pm.EmpID = CmbEmpNo.Text
            Pm.TypeFrm = "FrmDisO"
            Pm.ShowDialog()

            Dim Selectstr As String = ""
            Dim ds As New DSReport
            If Pm.PrintOpID = "" Then
                Exit Function

            ElseIf Pm.PrintOpID = "1" Then
                If TxtOrderNo.Text = "" Then Exit Function
                ' The order number is inserted unquoted, so it is compared as a number, which the
                ' digit-only key filters on TxtOrderNo support.
                Selectstr = "Select * from ViewDeducation where EmployeeCode='" & CmbEmpNo.Text & "' and DeductionOrderNo=" & TxtOrderNo.Text & "" & Pm.SqlTypefrm & " Order By Cast(DeductionOrderNo as Int)"
            ElseIf Pm.PrintOpID = "2" Then
                Selectstr = "Select * from ViewDeducation where DeductionOrderNo<>0 " & Pm.SqlTypefrm & " Order By Cast(DeductionOrderNo as Int)"


            ElseIf Pm.PrintOpID = "3" Then
                Selectstr = "Select * from ViewDeducation where EmployeeCode='" & CmbEmpNo.Text & "'" & Pm.SqlTypefrm & " Order By Cast(DeductionOrderNo as Int)"
            End If
            Dim RptFileName As String = ""
            ' The report file follows the UI language. For any language other than these two,
            ' RptFileName stays empty.
            If currentLanguage = "ar-Sa" Then
                RptFileName = Application.StartupPath() + "\RbtDiscountOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                RptFileName = Application.StartupPath() + "\RbtDiscountOrderEng.rpt"
            End If
            Dim p As New ClsReport
            p.SetvaluesForReport(Selectstr, ds, RptFileName, "ViewDeducation")
            Dim Mr As New FrmMainReport
            ' The report window opens modelessly after ClsReport has received the query, dataset,
            ' file and view name.
            Mr.Show()

        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Lets through digits (ASCII 48-57), the decimal point and backspace, and swallows every other
    ''' key. For TxtOrderNo this runs alongside TxtContNo_KeyPress, whose digit-only rule also
    ''' applies.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress, TxtAmount.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
        ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then  '#DECIMAL POINT AND BACKSPACE
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Refills the grid with the selected employee's orders, ordered by the numeric value of the
    ''' order number.
    ''' </summary>
    Private Sub LoadLeave()
        Dim StrMg As String = ""

        If currentLanguage = "ar-Sa" Then
            StrMg = "DeductionTypeNameA"
        Else
            StrMg = "DeductionTypeNameE"
        End If
        ' The language-specific type-name column is always aliased DeductionTypeNameA, so the grid
        ' column name does not change with the language.
        Ad = New SqlDataAdapter("Select " & "DeductionOrderNo,DeductionOrderDate," & StrMg & " as DeductionTypeNameA,DeductionAmount,Note from ViewDeducation where EmployeeCode =@EmployeeCode Order By Cast(DeductionOrderNo as Int)", SqlConstring)
        Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb

        ' Clearing after the reload means that save, update, delete and employee changes all leave
        ' the inputs empty until a row is clicked.
        CLEARDATA()
        MoveRow()
    End Sub

    ''' <summary>
    ''' Puts the current cell on the last row, which holds the highest order number because of the
    ''' numeric sort. It does nothing when the grid is empty.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.CurrentCell = DataGridView1("DeductionOrderNo", DataGridView1.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Startup order: fill the combos, preselect the first type, and run the employee handler by
    ''' hand so the name and grid are in sync. PermissionString is fetched before BTNENABLEDTRUE
    ''' because that method applies permissions from it.
    ''' </summary>
    Private Sub FrmDiscounOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillComboBoxes()
        CmTypeLeave.SelectedIndex = 0
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        ' The calendar setting chooses the month picker's text layout, and that text is reused in
        ' the payroll checks and in DeductionForDate.
        If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
            DTADDMonth.CustomFormat = "yyyy/MM"
        Else
            DTADDMonth.CustomFormat = "MM/yyyy"
        End If


        ArchiveFiles()
    End Sub

    ''' <summary>
    ''' With an order loaded, counts PayRoll rows for the employee and month key built as in
    ''' Validations. A non-zero count marks the title as posted and disables Edit and Delete.
    ''' Otherwise the title shows not posted.
    ''' </summary>
    Public Sub PostGaid()
        Dim IDP, Leave As String
        Try
            If TxtOrderNo.Text <> "" Then
                IDP = ""
                Leave = Clsmain.GetAnyDays(DTADDMonth.Text)
                IDP = Clsmain.MaxAccount("Select count(*) from PayRoll where EmployeeCode='" & CmbEmpNo.Text & "' and PayRollDate='" & DTADDMonth.Text & "/" & Leave & "'")
                If IDP <> 0 Then
                    Me.Text = Clsmain.GetMsg("DiscountOrder") + " | " + Clsmain.GetMsg("PayRollPost")
                    BtnDelete.Enabled = False
                    BtnEdit.Enabled = False
                Else
                    Me.Text = Clsmain.GetMsg("DiscountOrder") + " | " + Clsmain.GetMsg("PayRollNoPost")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When FYear is True, every button that changes data is turned off, leaving Print, Exit and
    ''' browsing available.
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

    ''' <summary>
    ''' Loads the deduction types and the employee code and name lists. The name list uses the
    ''' Arabic or English column according to currentLanguage, while both lists use EmployeeCode as
    ''' the value.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim DS As New DataSet
        Dim SqlStr = "SELECT DeductionTypeID,DeductionTypeNameA,DeductionTypeNameE FROM DeductionType"
        Clsmain.filldataset(CmTypeLeave, DS, SqlStr, "2")
        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub

    ''' <summary>
    ''' Starts a new order: X=False so Save inserts, then the inputs are cleared and opened. The
    ''' next number is the largest existing order number, cast to int, plus one. For example, with
    ''' orders "9" and "10" the cast gives 10, so the new number is 11.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtOrderNo.Text = Clsmain.MaxAccount("Select Max(Cast(DeductionOrderNo as Int)) As Max from DeductionOrder") + 1
        TxtOrderNo.Focus()
        ' Type 0 forces the user to choose a type before Validations will pass.
        CmTypeLeave.SelectedValue = 0
        DtOrder.Text = Format(Now, "yyyy/MM/dd")
        DTADDMonth.Text = Format(Now, "yyyy/MM")

        ' Refreshes the posted or not-posted title for the default month.
        PostGaid()
    End Sub

    ''' <summary>
    ''' Number-to-name sync: looks up the name for the chosen code in the current language, then
    ''' reloads the grid for that employee.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            LoadLeave()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Name-to-number sync. SelectionChangeCommitted fires only for a user's choice, so
    ''' CmbEmpNo_SelectedIndexChanged writing CmbEmpName.Text does not loop back here.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try
            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            LoadLeave()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Also bound to TxtOrderNo.KeyPress, allowing only the digits ASCII 48-57.
    ''' </summary>
    Private Sub TxtContNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the order on the clicked row. Each load goes back to the database rather than reading
    ''' the grid cells.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(DataGridView1.CurrentRow.Cells("DeductionOrderNo").Value)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' "0" from the search dialog means nothing was chosen. Otherwise the returned code is written
    ''' into CmbEmpNo, and when it matches a list item that selection runs the number-to-name sync
    ''' and reloads the grid.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim FrmSeR As New FrmSearchData
        FrmSeR.Frm = "9"
        FrmSeR.ShowDialog()
        If FrmSeR.NOR = "0" Then
        Else
            CmbEmpNo.Text = FrmSeR.NOR
        End If
    End Sub
End Class
