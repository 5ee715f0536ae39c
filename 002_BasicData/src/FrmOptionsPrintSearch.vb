' Collects print options for one employee's records and hands them back through public fields.
' Load reads TypeFrm and EmpID, so they must be set before the form loads. Load puts the
' employee's name in the title and fills CmTypeLeave from the type table that matches TypeFrm.
' Printing, by button or F4, turns the report choice into PrintOpID and the type and date choices
' into a SQL fragment in SqlTypefrm, then closes the form. Cancelling, by button or Escape, clears
' PrintOpID instead, so an empty PrintOpID after closing means nothing was chosen.
Imports Classes
Public Class FrmOptionsPrintSearch
    Dim Clsmain As New ClsClasses
    Public EmpID As String = ""
    Public PrintOpID As String = ""
    ''' <summary>
    ''' Set by BTNPRINTRECORD to a WHERE-clause tail that starts with " and ", so it can be appended
    ''' to a query that already has a condition.
    ''' </summary>
    Public SqlTypefrm As String = ""
    ''' <summary>
    ''' Chooses both the lookup table filled at load and the columns used in the filter. A value
    ''' outside the listed ones leaves sqlt empty at load and adds no filter at print.
    ''' </summary>
    Public TypeFrm As String = ""
    Private Sub FrmOptionsPrintSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Ds As New DataSet
        Dim sqlt As String = ""
        ' The title uses EmployeeNameA only for "ar-Sa" and EmployeeNameE for any other language,
        ' with BranchID and EmpID as the key pairs passed to GetEnter6.
        If currentLanguage = "ar-Sa" Then
            Me.Text = "خيارات الطباعه / " & Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameA", "BranchID", BranchID, "EmployeeCode", EmpID)
        Else
            Me.Text = "Print Option / " & Clsmain.GetEnter6("EmployeesDetails", "EmployeeNameE", "BranchID", BranchID, "EmployeeCode", EmpID)
        End If

        ' Index 0 is the default report type, which BTNPRINTRECORD maps to PrintOpID "1".
        Me.CmbTypeReport.SelectedIndex = 0
        If TypeFrm = "FrmCon" Then
            sqlt = "SELECT ContractTypeID,ContractTypeNameA,ContractTypeNameE FROM ContractType"
        ElseIf TypeFrm = "FrmPas" Then
            sqlt = "SELECT ID,PassportA,PassportE FROM PassportType"
            ' Passport reports hide both date pickers. The date clause in BTNPRINTRECORD still
            ' depends only on their Checked state.
            DTFrom.Visible = False
            DTTo.Visible = False
        ElseIf TypeFrm = "FrmLeav" Then
            sqlt = "SELECT LeaveTypeID,LeaveTypeNameAr,LeaveTypeNameEn FROM LeaveType"
        ElseIf TypeFrm = "FrmOver" Or TypeFrm = "FrmExit" Or TypeFrm = "FrmAbes" Or TypeFrm = "FrmLoan" Or _
            TypeFrm = "FrmTic" Or TypeFrm = "FrmPorSal" Or TypeFrm = "FrmPorJob" Then
            ' For these forms the type combo is disabled but is still filled from LeaveType.
            ' BTNPRINTRECORD still reads its SelectedValue.
            CmTypeLeave.Enabled = False
            sqlt = "SELECT LeaveTypeID,LeaveTypeNameAr,LeaveTypeNameEn FROM LeaveType"
        ElseIf TypeFrm = "FrmBouns" Then
            sqlt = "SELECT BonusTypeID,BonusTypeNameA,BonusTypeNameE FROM BonusTypes"
        ElseIf TypeFrm = "FrmDisO" Or TypeFrm = "FrmDisIn" Then
            sqlt = "SELECT DeductionTypeID,DeductionTypeNameA,DeductionTypeNameE FROM DeductionType"
        ElseIf TypeFrm = "FrmOhda" Then
            sqlt = "SELECT OhdaTypeID,OhdaTypeNameA,OhdaTypeNameE FROM TypeOhda"
        End If
        Clsmain.filldataset(CmTypeLeave, Ds, sqlt, "1")
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        ' An empty PrintOpID is the cancel signal that the Escape key also sets.
        PrintOpID = ""
        Me.Close()
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Call BTNPRINTRECORD()
    End Sub
    Sub BTNPRINTRECORD()
        ' The mapping is not in index order: index 1 gives "3" and index 2 gives "2". Any other
        ' index leaves PrintOpID as it was.
        If CmbTypeReport.SelectedIndex = 0 Then
            PrintOpID = "1"
        ElseIf CmbTypeReport.SelectedIndex = 1 Then
            PrintOpID = "3"
        ElseIf CmbTypeReport.SelectedIndex = 2 Then
            PrintOpID = "2"
        End If
        ' Every branch follows the same pattern, and only the column names differ. The type clause
        ' replaces SqlTypefrm, and the date clause is appended after it. For example, FrmLeav with
        ' type 4 and both dates checked gives " and LeaveTypeID=4 and LeaveOrderDate  BETWEEN
        ' '<from>' AND '<to>'".
        If TypeFrm = "FrmCon" Then
            ' A selected value of 0 adds no type filter. SqlTypefrm then keeps its earlier
            ' content, which is empty on a new instance of the form.
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and ContractType=" & CmTypeLeave.SelectedValue & ""
            End If
            ' The range is added only when both pickers are checked. Their displayed Text is
            ' quoted as-is, so the date string follows the pickers' display format.
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and ContractStart  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmPas" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and TypeID=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and IssuPassportDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmLeav" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and LeaveTypeID=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and LeaveOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmOver" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and AccFundID=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and OverTimeOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmAbes" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and TypeID=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and AbsenceOrderStartDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmExit" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and PermissionType=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and PermissionOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmLoan" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and AccFundID=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and LoanOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmBouns" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and BonusTypeID=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and BonusOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmDisO" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and DeductionType=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and DeductionOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmDisIn" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and DeductionType=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and DisOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmOhda" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and TypeOhdaID=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and OhdaOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmTic" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and TicOrderNo=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and TicOrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmPorSal" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and OrderNo=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and OrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        ElseIf TypeFrm = "FrmPorJob" Then
            If CmTypeLeave.SelectedValue <> 0 Then
                SqlTypefrm = " and OrderNo=" & CmTypeLeave.SelectedValue & ""
            End If
            If DTFrom.Checked = True And DTTo.Checked = True Then
                SqlTypefrm = SqlTypefrm & " and OrderDate  BETWEEN '" & DTFrom.Text & "' AND '" & DTTo.Text & "'"
            End If
        End If
        ' The form closes only after PrintOpID and SqlTypefrm are set, so the code that opened it
        ' reads the final values.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The function never assigns a result, so it returns False and each key still goes on to
    ''' normal processing after these shortcuts run.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            ' Enter moves focus to the next control, like Tab.
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            ' Escape acts only while BtnUndo is enabled, so it follows the same rule as the button
            ' it mirrors.
            If BtnUndo.Enabled Then
                PrintOpID = ""
                Me.Close()
            End If
        End If
        If keyData = Keys.F4 Then
            ' F4 runs the same code as the Print button, but only while that button is enabled.
            If BtnPrint.Enabled Then
                Call BTNPRINTRECORD()
            End If
        End If
    End Function

End Class
