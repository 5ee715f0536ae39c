' Records bonus orders for one employee at a time in the BonusOrder table. Picking an employee by
' code or by name reloads that employee's orders from ViewBouns into the grid, selects the last
' row and copies that order into the input controls. New and Edit put the form into edit mode and
' set the flag X, which the save path reads to choose an insert or an update after Validations
' passes. A successful save, update or delete reloads the grid and returns the form to browse
' mode. Function keys run the same actions as the toolbar buttons, but only while the matching
' button is enabled, so permissions and the archive lock also limit the keyboard.
Imports System.Data.SqlClient
Public Class FrmBounsOrder
    ''' <summary>
    ''' Chooses the save path: BTNADDRECORD sets it False, which makes Save insert. Its starting
    ''' value and BTNUPDATERECORD both leave it True, which makes Save update.
    ''' </summary>
    Dim X As Boolean = True
    Private Clsmain As New Classes.ClsClasses
    Private PermData As New Classes.ClsPermissions()
    ''' <summary>
    ''' One table is kept for the life of the form and bound to the grid; LoadLeave clears and
    ''' refills it rather than creating a new one.
    ''' </summary>
    Dim Tb As New DataTable()
    Private Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder
    ''' <summary>
    ''' Turns New, Edit, Delete and Print off when PermissionString lacks the right code for that
    ''' button. Callers run it after turning buttons on, so the rights narrow what was just enabled.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim CLS As Classes.ClsPermissions = New Classes.ClsPermissions()
        Me.BtnNew.Enabled = CLS.HasPermission(PermissionString, 236)
        Me.BtnEdit.Enabled = CLS.HasPermission(PermissionString, 238)
        Me.BtnDelete.Enabled = CLS.HasPermission(PermissionString, 237)
        Me.BtnPrint.Enabled = CLS.HasPermission(PermissionString, 239)
    End Sub
    ''' <summary>
    ''' Empties text boxes and combo boxes that sit directly on the form and those one container
    ''' level down; controls nested deeper are not reached.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each Ct As Object In Me.Controls
            Dim o As Object = Ct

            ' Ct is typed Object, so o.Text is resolved by late binding at run time.
            If TypeOf Ct Is TextBox Or TypeOf Ct Is ComboBox Then
                o.Text = ("")
            End If
            o = Nothing

            For Each con As Control In Ct.Controls
                If TypeOf con Is TextBox Or TypeOf con Is ComboBox Then
                    con.Text = ""
                End If
            Next

        Next
    End Sub
    ''' <summary>
    ''' Recurses into every child before it tests the child itself, so all input controls at any
    ''' depth are locked.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ct As Control In root.Controls
            EnableFalseTextBox(ct)
            If TypeOf ct Is TextBox Then
                CType(ct, TextBox).Enabled = False
            End If
            If TypeOf ct Is ComboBox Then
                CType(ct, ComboBox).Enabled = False
            End If
            If TypeOf ct Is DateTimePicker Then
                CType(ct, DateTimePicker).Enabled = False
            End If
            If TypeOf ct Is CheckBox Then
                CType(ct, CheckBox).Enabled = False
            End If
        Next ct
    End Sub

    ''' <summary>
    ''' Mirror of EnableFalseTextBox: unlocks the same four control kinds at every depth.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ct As Control In root.Controls
            EnableTrueTextBox(ct)
            If TypeOf ct Is TextBox Then
                CType(ct, TextBox).Enabled = True
            End If
            If TypeOf ct Is ComboBox Then
                CType(ct, ComboBox).Enabled = True
            End If
            If TypeOf ct Is CheckBox Then
                CType(ct, CheckBox).Enabled = True

            End If
            If TypeOf ct Is DateTimePicker Then
                CType(ct, DateTimePicker).Enabled = True
            End If
        Next ct
    End Sub
    ''' <summary>
    ''' Browse mode: toolbar on, Save and Undo off, all inputs locked, then narrowed by permissions.
    ''' The employee pickers and Browse are re-enabled after the lock so the user can still switch
    ''' employee.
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
    ''' Edit mode: only Save and Undo remain, so Exit and Escape cannot close the form mid-edit.
    ''' Inputs are unlocked first, then the employee pickers are locked again so the employee cannot
    ''' change while a record is open.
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
    ''' Runs nothing unless Validations passes; X then picks insert (False) or update (True).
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
    ''' <summary>
    ''' Shows in the title bar whether the current order has already been posted and, if so, turns
    ''' Edit and Delete off. With ChkLeave unchecked it asks DocmentPost about document type 106 for
    ''' this order number. With it checked it counts PayRoll rows for the employee on the payroll
    ''' date built from the month text, a "/", and the day GetAnyDays returns for that month.
    ''' </summary>
    Public Sub PostGaid()
        Try
            If TxtOrderNo.Text <> "" Then
                Dim Payroll, DatePayBonus As String
                If ChkLeave.Checked = False Then
                    Payroll = ""
                    Payroll = Clsmain.DocmentPost(BranchID, FinancialID, TxtOrderNo.Text, 106)
                    ' A nonzero result means the order is posted, so Edit and Delete are disabled
                    ' to keep it from changing.
                    If Payroll <> 0 Then
                        Me.Text = Clsmain.GetMsg("BounsOrder") & " | " & Clsmain.GetMsg("PostInvoice") & " : " & Payroll
                        BtnDelete.Enabled = False
                        BtnEdit.Enabled = False
                    Else
                        Me.Text = (Clsmain.GetMsg("BounsOrder") & " | " & Clsmain.GetMsg("NotPostInvoice"))

                    End If
                Else
                    DatePayBonus = Clsmain.GetAnyDays(DTADDMonth.Text)
                    ' Quotes in the employee code are doubled before the code is placed inside the
                    ' query text.
                    Payroll = Clsmain.MaxAccount("Select count(*) from PayRoll where EmployeeCode='" & Replace(CmbEmpNo.Text, "'", "''") & "' and PayRollDate='" & DTADDMonth.Text & "/" & DatePayBonus & "'")
                    If Payroll <> 0 Then
                        Me.Text = (Clsmain.GetMsg("BounsOrder") & " | " & Clsmain.GetMsg("PayRollPost"))
                        BtnDelete.Enabled = False
                        BtnEdit.Enabled = False
                    Else
                        Me.Text = (Clsmain.GetMsg("BounsOrder") & " | " & Clsmain.GetMsg("PayRollNoPost"))
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message (except for
    ''' bonus type) and focuses the control. Example: amount "abc" gives Val 0 and is rejected,
    ''' while "12.5" passes. When ChkLeave is checked, the same payroll count used by PostGaid must
    ''' be zero.
    ''' </summary>
    Function Validations() As Boolean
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
        ElseIf CmTypeLeave.SelectedValue = 0 Then
            CmTypeLeave.Focus()
            Validations = False
        ElseIf ChkLeave.Checked = True Then
            Dim DatePayBonus As String
            DatePayBonus = Clsmain.GetAnyDays(DTADDMonth.Text)
            If Clsmain.MaxAccount("Select count(*) from PayRoll where EmployeeCode='" & Replace(CmbEmpNo.Text, "'", "''") & "' and PayRollDate='" & DTADDMonth.Text & "/" & DatePayBonus & "'") > 0 Then
                MessageBox.Show(Clsmain.GetMsg("DonePay"), Clsmain.GetMsg("HeaderRepN"))
                DTADDMonth.Focus()
                Validations = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Inserts the form's values as a new BonusOrder row. The connection opens before the Try, so a
    ''' failure to connect reaches the caller. Parameters are added in order and filled by index, so
    ''' both lists must stay in the same order as each other.
    ''' </summary>
    Public Sub SAVERECORD()
        Dim cnSave As New SqlClient.SqlConnection
        cnSave.ConnectionString = SqlConstring
        cnSave.Open()
        Dim ComSave As New SqlClient.SqlCommand
        ComSave.Connection = cnSave
        ComSave.CommandType = Data.CommandType.Text
        Try

            ComSave.CommandText = "Insert into BonusOrder (BonusOrderNo,EmployeeCode,BonusOrderDate,BonusType,BonusAmount,Note,AddBounsDate,AccFundID,ChekAdd) Values (@BonusOrderNo,@EmployeeCode,@BonusOrderDate,@BonusType,@BonusAmount,@Note,@AddBounsDate,@AccFundID,@ChekAdd)"
            ComSave.Parameters.Add("@BonusOrderNo", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            ComSave.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            ComSave.Parameters.Add("@BonusOrderDate", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            ComSave.Parameters.Add("@BonusType", SqlDbType.Int).Direction = _
            ParameterDirection.Input


            ComSave.Parameters.Add("@BonusAmount", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            ComSave.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = _
            ParameterDirection.Input
            ComSave.Parameters.Add("@AddBounsDate", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            ComSave.Parameters.Add("@AccFundID", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            ComSave.Parameters.Add("@ChekAdd", SqlDbType.Bit).Direction = _
            ParameterDirection.Input

            ComSave.Parameters(0).Value = TxtOrderNo.Text
            ComSave.Parameters(1).Value = CmbEmpNo.Text
            ' The order date text is parsed and stored as a yyyy/MM/dd string because the
            ' parameter is NVarChar.
            ComSave.Parameters(2).Value = Format(CDate(DtOrder.Text), "yyyy/MM/dd")
            ComSave.Parameters(3).Value = CmTypeLeave.SelectedValue

            ' Val keeps only the leading number, e.g. "250abc" becomes 250, and the result is sent
            ' through an NVarChar parameter.
            ComSave.Parameters(4).Value = Val(TxtAmount.Text)
            ComSave.Parameters(5).Value = TxtNote.Text
            ' Stores the first day of the chosen month by appending "/01" to the picker text,
            ' whose layout follows DTADDMonth.CustomFormat.
            ComSave.Parameters(6).Value = DTADDMonth.Text & "/01"
            ' This form always writes 0 here.
            ComSave.Parameters(7).Value = 0
            ComSave.Parameters(8).Value = ChkLeave.Checked


            Dim Reslt As Integer
            Reslt = ComSave.ExecuteNonQuery

            ' After a successful insert the order number is locked, the form returns to browse
            ' mode and the grid reloads, which again selects the last row.
            If Reslt > 0 Then
                TxtOrderNo.ReadOnly = True
                BTNENABLEDTRUE()
                LoadLeave()
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ' Runs whether the insert succeeded or its error was shown, because the Catch handles
        ' every exception.
        ComSave.Dispose()
        cnSave.Close()
    End Sub
    ''' <summary>
    ''' Same parameters as SAVERECORD, matched on BonusOrderNo, which is itself never changed. If no
    ''' row matches, the form stays in edit mode without a message.
    ''' </summary>
    Public Sub UPDATERECORD()
        Dim CmUpdate As SqlCommand
        Dim cnUpdate As New SqlClient.SqlConnection
        cnUpdate.ConnectionString = SqlConstring
        cnUpdate.Open()

        CmUpdate = New SqlCommand()
        CmUpdate.Connection = cnUpdate
        CmUpdate.CommandType = CommandType.Text
        Try


            CmUpdate.CommandText = "UPDATE dbo.BonusOrder SET    EmployeeCode=@EmployeeCode, BonusOrderDate=@BonusOrderDate,BonusType=@BonusType,Note=@Note,BonusAmount=@BonusAmount,AddBounsDate=@AddBounsDate,AccFundID=@AccFundID,ChekAdd=@ChekAdd where  BonusOrderNo=@BonusOrderNo"

            CmUpdate.Parameters.Add("@BonusOrderNo", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@BonusOrderDate", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@BonusType", SqlDbType.Int).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@BonusAmount", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@Note", SqlDbType.NVarChar, 100).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@AddBounsDate", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@AccFundID", SqlDbType.NVarChar, 50).Direction = _
            ParameterDirection.Input
            CmUpdate.Parameters.Add("@ChekAdd", SqlDbType.Bit).Direction = _
            ParameterDirection.Input


            CmUpdate.Parameters(0).Value = TxtOrderNo.Text
            CmUpdate.Parameters(1).Value = CmbEmpNo.Text
            CmUpdate.Parameters(2).Value = Format(CDate(DtOrder.Text), "yyyy/MM/dd")
            CmUpdate.Parameters(3).Value = CmTypeLeave.SelectedValue
            CmUpdate.Parameters(4).Value = Val(TxtAmount.Text)
            CmUpdate.Parameters(5).Value = TxtNote.Text
            CmUpdate.Parameters(6).Value = DTADDMonth.Text & "/01"
            CmUpdate.Parameters(7).Value = 0
            CmUpdate.Parameters(8).Value = ChkLeave.Checked


            Dim Reslt As Integer
            Reslt = CmUpdate.ExecuteNonQuery
            If Reslt > 0 Then

                LoadLeave()
                TxtOrderNo.ReadOnly = True

                BTNENABLEDTRUE()
                Beep()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try

        CmUpdate.Dispose()
        cnUpdate.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Editing needs a loaded order number. X = True routes the next Save to UPDATERECORD.
    ''' </summary>
    Public Sub BTNUPDATERECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    ''' <summary>
    ''' Clears the inputs and returns to browse mode without reloading; fields stay empty until a
    ''' row is chosen again.
    ''' </summary>
    Public Sub BTNUNDORECORD()
        CLEARDATA()
        BTNENABLEDTRUE()
        TxtOrderNo.ReadOnly = True
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub


    ''' <summary>
    ''' Enter becomes Tab to move focus. F2 New, F3 Edit, F4 Print, F5 Save, F6 Undo, F8 Delete and
    ''' Escape close, each only while its button is enabled. Nothing sets the return value, so the
    ''' function returns False and the key is still handled normally afterwards.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F8 Then

            If BtnDelete.Enabled = True Then
                DELETEDRECORD()
                Exit Function
            End If

        End If
        If keyData = Keys.F2 Then

            If BtnNew.Enabled = True Then
                BTNADDRECORD()
                Exit Function
            End If

        End If

        If keyData = Keys.F4 Then

            If BtnPrint.Enabled = True Then
                BTNPRINTED()
                Exit Function
            End If

        End If

        If keyData = Keys.F6 Then

            If BtnUndo.Enabled = True Then
                BTNUNDORECORD()
                Exit Function
            End If

        End If

        If keyData = Keys.F3 Then

            If BtnEdit.Enabled = True Then
                BTNUPDATERECORD()
                Exit Function
            End If

        End If
        If keyData = Keys.F5 Then

            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
                Exit Function
            End If

        End If
        If keyData = Keys.Escape Then

            If BtnExit.Enabled = True Then
                Me.Close()
                Exit Function
            End If

        End If

    End Function
    ''' <summary>
    ''' Needs an order number and a Yes answer; the dialog defaults to No. Deletes by order number
    ''' and reloads the grid only if a row was removed. Any database error shows a generic "not
    ''' deleted" message.
    ''' </summary>
    Public Sub DELETEDRECORD()
        If TxtOrderNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim Result As String
        Result = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        If Result <> DialogResult.Yes Then
            Exit Sub
        End If
        Dim ComDelete As SqlCommand
        Dim cnDelete As New SqlClient.SqlConnection
        cnDelete.ConnectionString = SqlConstring
        cnDelete.Open()

        ComDelete = New SqlCommand()
        ComDelete.Connection = cnDelete
        ComDelete.CommandType = CommandType.Text
        Try
            ComDelete.CommandText = "Delete from dbo.BonusOrder   where  BonusOrderNo =@BonusOrderNo"
            ComDelete.Parameters.AddWithValue("@BonusOrderNo", TxtOrderNo.Text)

            Dim Relst As Integer

            Relst = ComDelete.ExecuteNonQuery
            If Relst > 0 Then
                LoadLeave()
            End If
        Catch ex As Exception
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))

        End Try
        ComDelete.Dispose()
        cnDelete.Close()
    End Sub
    ''' <summary>
    ''' Returns the form to browse mode, then copies the matching order into the controls. A Nothing
    ''' number is sent as "". With no matching row the controls keep their values, but permissions,
    ''' the archive lock and the post check still run in that order, so each later step can turn off
    ''' what an earlier one enabled.
    ''' </summary>
    Public Function ShowConData(ByVal ConNo As String)
        Dim cnCustomer As New SqlClient.SqlConnection
        Try

            BTNENABLEDTRUE()

            cnCustomer.ConnectionString = SqlConstring
            Dim cmdCustomer As New SqlClient.SqlCommand
            cmdCustomer.Connection = cnCustomer
            cnCustomer.Open()
            cmdCustomer.CommandText = "Select * from dbo.BonusOrder where BonusOrderNo =@BonusOrderNo"
            cmdCustomer.Parameters.AddWithValue("@BonusOrderNo", If(ConNo, ""))
            Dim drCustomer As SqlClient.SqlDataReader
            drCustomer = cmdCustomer.ExecuteReader()
            If drCustomer.Read Then

                TxtOrderNo.Text = drCustomer("BonusOrderNo").ToString()
                DtOrder.Text = drCustomer("BonusOrderDate").ToString()
                CmTypeLeave.SelectedValue = drCustomer("BonusType").ToString()
                ' Amount is rounded to two places, e.g. 150.456 is shown as 150.46.
                TxtAmount.Text = Math.Round(Val(drCustomer("BonusAmount").ToString()), 2)
                TxtNote.Text = drCustomer("Note").ToString()
                ' The stored text is converted implicitly to the picker's date value.
                DTADDMonth.Value = drCustomer("AddBounsDate").ToString()
                ChkLeave.Checked = CBool(drCustomer("ChekAdd").ToString())
            End If
            SetThisFormPermissions()
            ArchiveFiles()
            PostGaid()
            drCustomer.Close()
            cnCustomer.Close()
        Catch ex As Exception

        Finally
            ' Closes the connection even when reading the record fails.
            cnCustomer.Close()
        End Try
    End Function

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    ''' <summary>
    ''' The options dialog sets PrintOpID: "" cancels, "1" prints the current order of the current
    ''' employee, "2" all orders, "3" all orders of the employee. Each query adds the dialog's
    ''' SqlTypefrm filter and sorts the order numbers as integers. The report file follows
    ''' currentLanguage; any other language leaves ReportName empty.
    ''' </summary>
    Public Function BTNPRINTED()
        Try
            Dim Frmse As New FrmOptionsPrintSearch
            Frmse.EmpID = CmbEmpNo.Text
            Frmse.TypeFrm = "FrmBouns"
            Frmse.ShowDialog()
            Dim sql As String
            sql = ""
            Dim DSREPORT As New Reports.DSReport
            Dim Opselct As Boolean
            Dim Print As Reports.ClsReport
            Dim REPORTView As Reports.FrmMainReport
            If Frmse.PrintOpID = "" Then Exit Function

            If Frmse.PrintOpID = "1" Then
                If TxtOrderNo.Text = "" Then Exit Function
                sql = "Select * from ViewBouns where EmployeeCode='" & Replace(CmbEmpNo.Text, "'", "''") & "' and BonusOrderNo=" & Val(TxtOrderNo.Text) & "" & Frmse.SqlTypefrm & " Order By Cast(BonusOrderNo as Int)"

            ElseIf Frmse.PrintOpID = "2" Then   'All
                ' Every order except number 0.
                sql = "Select * from ViewBouns where BonusOrderNo<>0 " & Frmse.SqlTypefrm & " Order By Cast(BonusOrderNo as Int)"
            ElseIf Frmse.PrintOpID = "3" Then
                sql = "Select * from ViewBouns where EmployeeCode='" & Replace(CmbEmpNo.Text, "'", "''") & "'" & Frmse.SqlTypefrm & " Order By Cast(BonusOrderNo as Int)"

            End If

            Dim ReportName As String
            ReportName = ""
            If currentLanguage = "ar-Sa" Then
                ReportName = Application.StartupPath & "\RbtBounsOrder.rpt"
            ElseIf currentLanguage = "en-Us" Then
                ReportName = Application.StartupPath & "\RbtBounsOrderEng.rpt"
            End If
            Print = New Reports.ClsReport
            ' Loads the query result into DSREPORT under the ViewBouns name before the viewer is
            ' shown.
            Opselct = Print.SetvaluesForReport(sql, DSREPORT, ReportName, "ViewBouns")
            REPORTView = New Reports.FrmMainReport
            REPORTView.Show()

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Lets through digits, Enter (13), character 0 and Backspace (8); every other key is swallowed
    ''' by setting Handled.
    ''' </summary>
    Private Sub TxtBranchPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAmount.KeyPress, TxtOrderNo.KeyPress

        If (Asc(e.KeyChar) <> 13) AndAlso (Asc(e.KeyChar) <> 0) AndAlso (Asc(e.KeyChar) <> 8) AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Refills the grid with the current employee's orders, sorted by order number as an integer so
    ''' the last row is the highest number. The localized name column is aliased as BonusTypeNameA,
    ''' so the grid column has one name in both languages. It then clears the inputs and selects the
    ''' last row.
    ''' </summary>
    Private Sub LoadLeave()

        Dim First As String = ""

        If currentLanguage = "ar-Sa" Then
            First = "BonusTypeNameA"
        Else
            First = "BonusTypeNameE"
        End If
        Me.Ad = New SqlClient.SqlDataAdapter("Select BonusOrderNo,BonusOrderDate," & First & " as BonusTypeNameA,BonusAmount,Note from ViewBouns where EmployeeCode =@EmployeeCode Order By Cast(BonusOrderNo as Int)", SqlConstring)
        Me.Ad.SelectCommand.Parameters.AddWithValue("@EmployeeCode", CmbEmpNo.Text)
        cmd = New SqlCommandBuilder(Ad)
        ' Clearing first keeps rows from an earlier employee from piling up in the shared table.
        Tb.Clear()
        Ad.Fill(Tb)
        DataGridView1.DataSource = Tb
        CLEARDATA()
        MoveRow()
    End Sub
    ''' <summary>
    ''' Moves the grid's current cell to the last row; any failure, such as a missing column, is
    ''' ignored.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.CurrentCell = DataGridView1("BonusOrderNo", DataGridView1.Rows.Count - 1)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Combos are filled first so the employee handler, called directly here, can load the grid and
    ''' the last record. PermissionString is read next, so BTNENABLEDTRUE applies it. The month
    ''' layout follows the calendar setting ("0" gives yyyy/MM, anything else MM/yyyy), and the
    ''' archive lock runs last so it wins.
    ''' </summary>
    Private Sub FrmBounsOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        CmTypeLeave.SelectedIndex = 0
        CmbEmpNo_SelectedIndexChanged(sender, e)
        PermissionString = Clsmain.GetEnter6("UserDataPermissionHR", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        BTNENABLEDTRUE()
        If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
            DTADDMonth.CustomFormat = "yyyy/MM"
        Else
            DTADDMonth.CustomFormat = "MM/yyyy"
        End If
        ArchiveFiles()
    End Sub


    ''' <summary>
    ''' When FYear is True, every editing button is off whatever the user's rights; Print and Exit
    ''' are untouched. The shortcut keys follow the same buttons.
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
    ''' Bonus types feed CmTypeLeave. Both employee combos list active employees keyed by
    ''' EmployeeCode; the name combo shows the Arabic or English name by currentLanguage.
    ''' </summary>
    Public Sub FillComboBoxes()
        Dim ds2 As New DataSet()
        Dim Sql2 As String = "SELECT BonusTypeID,BonusTypeNameA,BonusTypeNameE FROM BonusTypes"
        Clsmain.filldataset(CmTypeLeave, ds2, Sql2, "2")

        Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeCode", "EmployeeCode", "Active", 0, CmbEmpNo)
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", "Active", 0, CmbEmpName)
        Else
            Clsmain.FILLCOMBOBOX6("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", "Active", 0, CmbEmpName)
        End If
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    ''' <summary>
    ''' X = False routes Save to insert. The next number is the largest existing number as an
    ''' integer plus one, e.g. 41 becomes 42. BtnEnableFalse unlocks all inputs, then the month
    ''' picker is locked again until ChkLeave is checked. PostGaid then runs for the new number.
    ''' </summary>
    Public Sub BTNADDRECORD()
        X = False
        CLEARDATA()
        BtnEnableFalse()
        TxtOrderNo.Text = Clsmain.MaxAccount("Select Max(Cast(BonusOrderNo as Int)) As Max from BonusOrder") + 1
        TxtOrderNo.Focus()
        CmTypeLeave.SelectedValue = 0
        DtOrder.Text = Format(Now(), "yyyy/MM/dd")
        DTADDMonth.Text = Format(Now(), "yyyy/MM")
        ChkLeave.Checked = False
        DTADDMonth.Enabled = False
        PostGaid()

    End Sub

    ''' <summary>
    ''' Shows the name for the chosen code, reloads the grid and shows the selected row's order.
    ''' With no rows, CurrentRow is Nothing, the error is swallowed and the fields stay cleared.
    ''' </summary>
    Private Sub CmbEmpNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpNo.SelectedIndexChanged
        Try


            If currentLanguage = "ar-Sa" Then
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameA", "EmployeeCode", CmbEmpNo.Text)
            Else
                CmbEmpName.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeNameE", "EmployeeCode", CmbEmpNo.Text)
            End If
            LoadLeave()
            ShowConData(DataGridView1.CurrentRow.Cells("BonusOrderNo").Value)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Looks up the code from the chosen name. SelectionChangeCommitted fires only on a user pick,
    ''' so setting CmbEmpName.Text from the code handler does not start this handler again.
    ''' </summary>
    Private Sub CmbEmpName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectionChangeCommitted
        Try

            If currentLanguage = "ar-Sa" Then
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameA", CmbEmpName.Text)
            Else
                CmbEmpNo.Text = Clsmain.GetEnter4("ViewEmployessStatus", "EmployeeCode", "EmployeeNameE", CmbEmpName.Text)
            End If
            LoadLeave()
            ShowConData(DataGridView1.CurrentRow.Cells("BonusOrderNo").Value)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' TxtOrderNo also goes through the handler above; as neither resets Handled, only the digits 0
    ''' to 9 get through here.
    ''' </summary>
    Private Sub TxtContNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOrderNo.KeyPress
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the order in the clicked row; clicks that leave no current row are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ShowConData(DataGridView1.CurrentRow.Cells("BonusOrderNo").Value)


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The checkbox toggles the month picker only in edit mode (Save enabled); in browse mode every
    ''' input stays locked.
    ''' </summary>
    Private Sub ChkLeave_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkLeave.CheckedChanged
        If BtnSave.Enabled = True Then


            If ChkLeave.Checked = True Then
                DTADDMonth.Enabled = True
            Else
                DTADDMonth.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The search dialog returns "0" when nothing was chosen; any other value is written into the
    ''' employee code box.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

        Dim FRMS As New FrmSearchData
        FRMS.Frm = "9"
        FRMS.ShowDialog()
        If FRMS.NOR = "0" Then
        Else
            CmbEmpNo.Text = FRMS.NOR
        End If


    End Sub
End Class
