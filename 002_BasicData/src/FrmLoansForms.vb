Imports System.Data.SqlClient
Imports System.IO
Imports Classes
Imports Reports

''' <summary>
''' Runs the employee loan request screen, where a user picks an employee, unlocks that employee's
''' loans with the stored password, then adds, lists or prints loan orders. On load the employee
''' combos are filled and every input except the combos and password box is locked. Picking an
''' employee by code or by name fills the other combo, clears the password and reloads the grid. A
''' matching password loads the photo and loan list and enables New, Search and Print. New unlocks
''' the entry fields and Save validates, inserts and locks them again. LoadLeave shares the Tb, Ad
''' and cmd fields and rebinds the grid to Tb, which the print query then reads through its current
''' row.
''' </summary>
Public Class FrmLoansForms
    Dim Clsmain As New ClsClasses
    Dim PermData As New ClsPermissions
    ''' <summary>
    ''' The grid is bound to this one table, which LoadLeave empties and refills on every load.
    ''' </summary>
    Dim Tb As New DataTable
    ''' <summary>
    ''' Replaced on each LoadLeave call together with the command builder below.
    ''' </summary>
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlCommandBuilder


    ''' <summary>
    ''' Clears TextBox and ComboBox text on the form and one container level down; controls nested
    ''' deeper keep their text.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctrl As Object In Me.Controls
            ' check type 
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then
                ctrl.Text = "" '  clear the data from the control 

            End If
            For Each c As Control In ctrl.Controls
                If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                    c.Text = ""
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Checks stop at the first failure, which gets its message and focus. The combos hold the
    ''' value 0 after FillComboBoxes, so an unpicked employee compares equal to "0". Val reads
    ''' leading digits, so "12abc" passes as 12, while empty or non-numeric text gives 0 and fails.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True


        If CmbEmpNo.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNoN"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpNo.Focus()
            Validations = False 'Employee Code
        ElseIf CmbEmpName.SelectedValue = "0" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            CmbEmpName.Focus()
            Validations = False 'Employee Name A
        Else

            If Val(TxtAmount.Text) = 0 Then
                MessageBox.Show(Clsmain.GetMsg("Amount"), Clsmain.GetMsg("HeaderRepN"))
                TxtAmount.Focus()
                Validations = False
            ElseIf Val(TxtInsNo.Text) = 0 Then
                MessageBox.Show(Clsmain.GetMsg("InstaAmount"), Clsmain.GetMsg("HeaderRepN"))
                TxtInsNo.Focus()
                Validations = False
            Else
            End If
        End If

    End Function
   
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each shortcut key acts only when its button is enabled, so the keys follow the same screen
    ''' state as the mouse: F2 new, F4 print, F5 save, F7 search, Esc close.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean


        If keyData = Keys.F4 Then
            If Me.BtnPrint.Enabled = True Then
                BTNPRINTED()
            Else
            End If
        End If
        If keyData = Keys.F2 Then
            If Me.BtnNew.Enabled = True Then
                BTNADDRECORD()
            Else
            End If
        End If
        If keyData = Keys.F5 Then
            If Me.BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        End If
        If keyData = Keys.F7 Then
            If Me.BtnSearch.Enabled = True Then
                LoadLeave("1")
            End If
        End If


        If keyData = Keys.Escape Then
            If Me.BtnExit.Enabled = True Then
                Me.Close()
            Else
            End If
        End If

    End Function
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() Then

            SAVERECORD()
        End If

    End Sub
    ''' <summary>
    ''' Inserts one loan row. Parameters are set by index, so values 0 to 7 must stay in the same
    ''' order as the Add calls above. Errors from the insert are shown in a message box, and the
    ''' command and connection are then released after the Try either way.
    ''' </summary>
    Sub SAVERECORD()


        Dim conTrack As New SqlConnection
        conTrack.ConnectionString = SqlConstring


        conTrack.Open()
        Dim cmdTrack As New SqlCommand
        cmdTrack.Connection = conTrack
        cmdTrack.CommandType = CommandType.Text
        Try


            cmdTrack.CommandText = "Insert into LoansForms (LoanOrderNo,EmployeeCode,LoanOrderDate,FromMonth,InstallmentAmount,Note,InstallmentIn,Done) Values (@LoanOrderNo,@EmployeeCode,@LoanOrderDate,@FromMonth,@InstallmentAmount,@Note,@InstallmentIn,@Done)"

            cmdTrack.Parameters.Add("@LoanOrderNo", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTrack.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTrack.Parameters.Add("@LoanOrderDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTrack.Parameters.Add("@FromMonth", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmdTrack.Parameters.Add("@InstallmentAmount", SqlDbType.Money).Direction = ParameterDirection.Input
            cmdTrack.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input

            cmdTrack.Parameters.Add("@InstallmentIn", SqlDbType.Int).Direction = ParameterDirection.Input
            cmdTrack.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input

            ' The order number is fetched again at save time instead of being read from
            ' TxtOrderNo, so the saved number can differ from the one shown by BTNADDRECORD.
            cmdTrack.Parameters(0).Value = Clsmain.MaxRecordC2("LoansForms", "LoanOrderNo")
            cmdTrack.Parameters(1).Value = CmbEmpNo.SelectedValue
            ' Both dates are stored as the pickers' display text in NVarChar columns, so the
            ' stored format follows the pickers' format.
            cmdTrack.Parameters(2).Value = DtOrder.Text
            cmdTrack.Parameters(3).Value = DTLeaveStart.Text
            cmdTrack.Parameters(4).Value = Val(TxtAmount.Text)
            cmdTrack.Parameters(5).Value = TxtNote.Text
            cmdTrack.Parameters(6).Value = Val(TxtInsNo.Text)
            ' The string "False" is converted to Bit 0, so every new loan starts with Done off.
            cmdTrack.Parameters(7).Value = "False"

            Dim rowAffeted As Integer
            rowAffeted = cmdTrack.ExecuteNonQuery

            ' On success the employee's loans are reloaded and the screen goes back to the locked
            ' state, so another save needs New first.
            If rowAffeted > 0 Then
                Beep()
                LoadLeave("1")

                BTNENABLEDTRUE()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

        cmdTrack.Dispose()
        conTrack.Close()
    End Sub
    Sub FillComboBoxes()
        Dim Ds As New DataSet
        Dim SQL As String

        ' Both combos read the same view. The code combo uses EmployeeCode for all three columns,
        ' and the name combo gets the Arabic and English name columns.
        SQL = "SELECT EmployeeCode,EmployeeCode,EmployeeCode FROM ViewEmployessStatus where Active=" & 0 & ""
        Clsmain.filldataset(CmbEmpNo, Ds, SQL, "4")
        ' Sets the placeholder value 0 that Validations and the Enter key handler test for.
        CmbEmpNo.SelectedValue = 0

        SQL = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM ViewEmployessStatus where Active=" & 0 & ""
        Clsmain.filldataset(CmbEmpName, Ds, SQL, "4")
        CmbEmpName.SelectedValue = 0


    End Sub
    ''' <summary>
    ''' F7 opens the search dialog. A returned NOR of "0" means nothing was chosen, and any other
    ''' value is written into the code combo, which triggers its own handler.
    ''' </summary>
    Private Sub CmbEmpName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtPasswordNo.Focus()
            Case Keys.F7
                Dim Fr As New FrmSearchData
                Fr.Frm = "9"
                Fr.ShowDialog()

                If Fr.NOR <> "0" Then
                    CmbEmpNo.Text = Fr.NOR
                    Exit Sub
                End If
            Case Keys.Escape
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Enter with no employee chosen moves to the name combo so the user can pick by name instead.
    ''' </summary>
    Private Sub CmbEmpNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If CmbEmpNo.SelectedValue = "0" Then
                    CmbEmpName.Focus()
                Else
                    TxtPasswordNo.Focus()
                End If

            Case Keys.F7
                Dim Fr As New FrmSearchData
                Fr.Frm = "9"
                Fr.ShowDialog()

                If Fr.NOR <> "0" Then
                    CmbEmpNo.Text = Fr.NOR
                    Exit Sub
                End If
            Case Keys.Escape
                Exit Sub
        End Select

    End Sub
    ''' <summary>
    ''' Looks up the employee's name by code, using the Arabic or the English name column according
    ''' to currentLanguage. The password is cleared so a newly selected employee must be unlocked
    ''' again, and LoadLeave("0") replaces the previous employee's loans in the grid. Any lookup
    ''' error is ignored.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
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
    ''' SelectionChangeCommitted fires only when the user picks an item, so setting CmbEmpName.Text
    ''' from the code combo handler does not start this reverse lookup.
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

    Private Sub FrmLoansForms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmbEmpNo.Focus()

        BTNENABLEDTRUE()
    End Sub
    ''' <summary>
    ''' Makes the last row current, so printing defaults to the last loan listed, which after
    ''' LoadLeave("1") is the highest order number.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If Me.DataGridView1.Rows.Count > 0 Then
                DataGridView1.CurrentCell = DataGridView1.Item("LoanOrderNo", DataGridView1.Rows.Count - 1)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Any T other than "0" lists the selected employee's loans, with the Task column showing the
    ''' localized approved or not-approved text according to Done. Sorting by Cast(... as Int) puts
    ''' "10" after "9" rather than between "1" and "2".
    ''' </summary>
    Private Sub LoadLeave(ByVal T As String)

        If T = "0" Then
            Ad = New SqlClient.SqlDataAdapter("Select LoanOrderNo,LoanOrderDate,FromMonth,InstallmentAmount,InstallmentIn,Case when Done=1 then N'" & Clsmain.GetMsg("Aprove") & "' else N'" & Clsmain.GetMsg("NotAprove") & "' end as Task from LoansForms where  LeaveOrderNo='0' ", SqlConstring)
        Else
            Ad = New SqlClient.SqlDataAdapter("Select LoanOrderNo,LoanOrderDate,FromMonth,InstallmentAmount,InstallmentIn,Case when Done=1 then N'" & Clsmain.GetMsg("Aprove") & "' else N'" & Clsmain.GetMsg("NotAprove") & "' end as Task from LoansForms where EmployeeCode =@EmployeeCode Order By Cast(LoanOrderNo as Int)", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        End If
        cmd = New SqlClient.SqlCommandBuilder(Ad)
        ' Clear removes rows but keeps the columns, so Fill appends only the new result to the
        ' same bound table.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb

        MoveRow()
    End Sub
    
    ''' <summary>
    ''' Enter moves through the entry fields in order: start month, amount, installments, note, then
    ''' the Save button.
    ''' </summary>
    Private Sub DTLeaveStart_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTLeaveStart.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtAmount.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Enter on an empty password keeps the focus in the password box.
    ''' </summary>
    Private Sub TxtPasswordNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPasswordNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                If TxtPasswordNo.Text.Trim = "" Then
                    TxtPasswordNo.Focus()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Runs on every keystroke. New is disabled first, so it stays enabled only while the trimmed
    ''' text matches the stored password, and empty text never matches.
    ''' </summary>
    Private Sub TxtPasswordNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPasswordNo.TextChanged
        Try
            BtnNew.Enabled = False
            Dim CurPass As String = Clsmain.GetEnter4("EmployeesDetails", "Passwords", "EmployeeCode", CmbEmpNo.Text)
            If TxtPasswordNo.Text.Trim <> "" And CurPass.Trim = TxtPasswordNo.Text.Trim Then
                SHOWPHOTO()
                LoadLeave("1")
                BtnSave.Enabled = False
                BtnNew.Enabled = True
                BtnSearch.Enabled = True
                BtnPrint.Enabled = True
                BtnNew.Focus()

                ' Fills TxtAmountRec from the SponsorAddress column through Val, rounded to 2
                ' places. Non-numeric content gives 0.
                TxtAmountRec.Text = Math.Round(Val(Clsmain.GetEnter4("EmployeesDetails", "SponsorAddress", "EmployeeCode", CmbEmpNo.SelectedValue)), 2)

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the employee's stored image into PCBLog. A null value fails the Byte() cast and lands
    ''' in the Catch, which clears the picture and its border the same way an empty array does.
    ''' </summary>
    Private Sub SHOWPHOTO()
        Dim Conx As New SqlConnection
        Try

            Dim myImage As Byte()
            Dim stream As MemoryStream
            Conx.ConnectionString = SqlConstring

            Dim sSql As String = "SELECT EmpImage FROM dbo.EmployeesDetails WHERE EmployeeCode = @EmployeeCode"
            If Conx.State = ConnectionState.Open Then
                Conx.Close()
            End If
            Conx.Open()
            Dim comm As SqlCommand = New SqlCommand(sSql, Conx)
            comm.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            myImage = CType(comm.ExecuteScalar, Byte())

            If myImage.Length > 0 Then

                stream = New MemoryStream(myImage, True)
                stream.Write(myImage, 0, myImage.Length)

                PCBLog.Image = New Bitmap(stream)

                stream.Close()
                PCBLog.BorderStyle = BorderStyle.FixedSingle

            Else

                PCBLog.Image = Nothing
                PCBLog.BorderStyle = BorderStyle.None
            End If

            Conx.Close()

        Catch ex As Exception
            Conx.Close()
            PCBLog.Image = Nothing
            PCBLog.BorderStyle = BorderStyle.None
        End Try

    End Sub
    ''' <summary>
    ''' Switches to editing, shows a proposed order number and today's date as yyyy/MM/dd, and
    ''' focuses the start month. The password box is disabled so its TextChanged handler cannot
    ''' reset the buttons during entry. ShowPayAll then fills TxtAmountRec.
    ''' </summary>
    Public Sub BTNADDRECORD()

        BtnEnableFalse()
        TxtOrderNo.Text = Clsmain.MaxRecordC2("LoansForms", "LoanOrderNo")

        DtOrder.Text = Format(Now, "yyyy/MM/dd")

        DTLeaveStart.Focus()

        TxtPasswordNo.Enabled = False
        ShowPayAll()
    End Sub
    ''' <summary>
    ''' Locked state: every text box, combo and date picker is disabled recursively, and then the
    ''' employee combos and the password box are re-enabled. Swapping the two steps would leave
    ''' these three disabled.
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
    ''' Editing state: all inputs are enabled except the employee combos, which keep the loan on the
    ''' chosen employee, and the order date, which stays at the value BTNADDRECORD set.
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
    ''' Recurses into each child before handling it, so controls inside panels and group boxes at
    ''' any depth are reached.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                TryCast(ctrl, TextBox).Enabled = False
            End If
            If TypeOf ctrl Is ComboBox Then
                TryCast(ctrl, ComboBox).Enabled = False
            End If
            If TypeOf ctrl Is DateTimePicker Then
                TryCast(ctrl, DateTimePicker).Enabled = False
            End If
        Next

    End Sub
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf ctrl Is TextBox Then
                TryCast(ctrl, TextBox).Enabled = True
            End If
            If TypeOf ctrl Is ComboBox Then
                TryCast(ctrl, ComboBox).Enabled = True
            End If
            If TypeOf ctrl Is DateTimePicker Then
                TryCast(ctrl, DateTimePicker).Enabled = True
            End If
        Next

    End Sub
    ''' <summary>
    ''' Switches the input language to Arabic while the note is typed.
    ''' </summary>
    Private Sub TxtNote_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNote.GotFocus
        SetKeyboardLanguage("ar-SA")
    End Sub
    Private Sub TxtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNote.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                BtnSave.Focus()
        End Select
    End Sub
    Private Sub TxtNote_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNote.TextChanged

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
    ''' Builds the report query for the grid's current row. InstallmentAmountD is the amount divided
    ''' by the installment count and rounded to 2 places, so 1000 over 3 gives 333.33. The combo's
    ''' text fills both name columns, and RemainAm and PaymentAm are fixed at 0. If there is no
    ''' current row, or the report fails, the error is ignored and no report opens.
    ''' </summary>
    Function BTNPRINTED()

        Try

            Dim SQLstring As String = ""


            Dim myDs = New DSReport
            SQLstring = "Select LoanOrderNo,EmployeeCode,LoanOrderDate,InstallmentAmount,InstallmentIn," & _
                        "Round(InstallmentAmount/InstallmentIn,2) as InstallmentAmountD," & _
            "N'" & CmbEmpName.Text.Replace("'", "''") & "' as EmployeeNameA," & _
            "N'" & CmbEmpName.Text.Replace("'", "''") & "' as EmployeeNameE," & _
            "FromMonth as FromMonthD,0 as RemainAm,0 as PaymentAm from LoansForms where EmployeeCode='" & CmbEmpNo.Text.Replace("'", "''") & "' and LoanOrderNo='" & DataGridView1.CurrentRow.Cells("LoanOrderNo").Value & "'"


            Dim rptPath As String = ""
            ' Only "ar-Sa" and "en-Us" select a report file; any other language leaves rptPath
            ' empty.
            If currentLanguage = "ar-Sa" Then
                rptPath = Application.StartupPath & "\RbtLoansOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptPath = Application.StartupPath & "\RbtLoansOrderEng.rpt"

            End If

            Dim Rp As New ClsReport
            Rp.SetvaluesForReport(SQLstring, myDs, rptPath, "ViewLoanDetials")

            Dim Fr As New FrmMainReport
            Fr.Show()
        Catch ex As Exception

        End Try

    End Function
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

    End Sub
    
    Private Sub TxtInsNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtInsNo.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtNote.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The end date is the start month plus the installment count in months, so 12 installments put
    ''' DTPLeaveEnd twelve months after DTLeaveStart.
    ''' </summary>
    Private Sub TxtNoMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInsNo.TextChanged
        Try
            DTPLeaveEnd.Value = DateAdd("M", CInt(TxtInsNo.Text), DTLeaveStart.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAmount.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                TxtInsNo.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Also runs on amount changes to keep the monthly figure current. For example, 1000 over 4
    ''' installments shows 250. A count of 0 shows 0 instead of dividing.
    ''' </summary>
    Private Sub TxtInsNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInsNo.TextChanged, TxtAmount.TextChanged
        Try
            DTPLeaveEnd.Value = DateAdd("M", CInt(TxtInsNo.Text), DTLeaveStart.Text)
            If Val(TxtInsNo.Text) <> 0 Then
                TxtInseMonthly.Text = Math.Round(Val(TxtAmount.Text) / Val(TxtInsNo.Text), 2)
            Else
                TxtInseMonthly.Text = 0
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Allows only the digits 0-9 (codes 48 to 57), the period (46) and backspace (8). Every other
    ''' key is marked handled so it never reaches the box.
    ''' </summary>
    Private Sub TxtAmountRec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress, TxtInsNo.KeyPress, TxtAmountRec.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub DTLeaveStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTLeaveStart.ValueChanged

    End Sub
  
    ''' <summary>
    ''' Asks dbo.PayrollDes for this employee over the range built from the start month and the end
    ''' date returned by GetAnyDays, and shows the result rounded to 2 places. If the employee row
    ''' is missing the box shows 0, and on error the box keeps its previous value while the
    ''' connection is closed.
    ''' </summary>
    Function ShowPayAll()
        Dim sqlconn As New SqlConnection

        Try
            Dim EndDate As String
            EndDate = Clsmain.GetAnyDays(DTLeaveStart.Text)
            sqlconn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand
            cmd.Connection = sqlconn
            sqlconn.Open()
            cmd.CommandText = "Select dbo.PayrollDes(EmployeeCode,'" & DTLeaveStart.Text & "/" & EndDate & "','',13) as N from EmployeesDetails where EmployeeCode =@EmployeeCode "
            cmd.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
            Dim Dr As SqlDataReader = cmd.ExecuteReader
            If Dr.Read Then
                TxtAmountRec.Text = Math.Round(Val(Dr("N").ToString), 2)
            Else
                TxtAmountRec.Text = 0
            End If
            Dr.Close()
            sqlconn.Close()
        Catch ex As Exception
            sqlconn.Close()

        End Try

    End Function

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
