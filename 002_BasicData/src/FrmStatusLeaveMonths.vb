' Shows a monthly attendance grid for employees, filtered by branch and department. On load, the
' form sets the month picker's format from a system setting and fills both combo boxes. When the
' form is shown, or on F7 or the details button, FillGrid runs the LeaveMonthly stored procedure
' into the shared dataset Tb, then GetImageSsColumes turns the Day1 to Day31 codes into coloured
' symbols. Printing hands the same Tb to a report, so it reflects whatever the last fill returned.
Imports System.Data.SqlClient
Imports Classes
Imports Reports
Public Class FrmStatusLeaveMonths
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Shared by FillGrid, GetImageSsColumes and BTNPRINTED; its "EmployeesStats" table holds the
    ''' latest query result.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder
    Private Sub FrmStatusLeaveMonths_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            ' The chosen format matters beyond display, because FillGrid sends this text plus a
            ' trailing slash as @DateRes, so a year-first value becomes "yyyy/MM/" and a
            ' month-first one "MM/yyyy/".
            If Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
                DtOrder.CustomFormat = "yyyy/MM"
            Else
                DtOrder.CustomFormat = "MM/yyyy"
            End If

            Dim str As String = "", dt As New DataSet

            str = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
            Clsmain.filldataset(CmbBranchName, dt, str, "1")
            ' Preselects the branch held in BranchID; the department combo below starts at value
            ' 0.
            CmbBranchName.SelectedValue = BranchID

            str = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
            Clsmain.filldataset(CmbJobDepartment, dt, str, "1")
            CmbJobDepartment.SelectedValue = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab to move between fields, while F4, F7 and Escape act only when their
    ''' matching button is enabled; no return value is set, so the default False is returned for
    ''' every key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf keyData = Keys.F4 Then

            If BtnPrint.Enabled = True Then
                BTNPRINTED()
            End If
        ElseIf keyData = Keys.F7 Then

            If BtnDetails.Enabled = True Then
                FillGrid()
            End If
        ElseIf keyData = Keys.Escape Then

            If BtnExit.Enabled = True Then
                Me.Close()
            End If

        End If
    End Function
    Private Sub FillGrid()
        ' DoEvents lets the wait form paint before the query blocks the UI thread.
        Dim Frm As New FrmPleaseWait
        Frm.Show()
        Application.DoEvents()
        Dim Cn As SqlConnection = Nothing
        Try
            Dim Ad As SqlDataAdapter
            Dim Cmd As SqlCommand
            Dim DNo As String = Clsmain.GetAnyDays(CDate(DtOrder.Text))

            Cn = New SqlConnection
            Cmd = New SqlCommand

            Cn.ConnectionString = SqlConstring
            Cn.Open()

            Cmd = Cn.CreateCommand
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.CommandText = "LeaveMonthly"

            Cmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
            Cmd.Parameters.AddWithValue("@DateRes", DtOrder.Text & "/")
            Cmd.Parameters.AddWithValue("@DNo", DNo)
            Cmd.Parameters.AddWithValue("@DepID", CmbJobDepartment.SelectedValue)

            ' The adapter is created from the command text, but its SelectCommand is then replaced
            ' by the parameterised stored-procedure command, which is what Fill actually runs.
            Ad = New SqlDataAdapter(Cmd.CommandText, Cn)
            Ad.SelectCommand = Cmd

            ' Clearing first keeps Fill from appending the new rows to those of the previous run.
            Tb.Clear()
            Ad.Fill(Tb, "EmployeesStats")

            DGData.DataSource = Tb.Tables("EmployeesStats")

            Cn.Close()
            ' Colouring must follow the DataSource assignment, because it writes into grid cells
            ' that exist only after binding; any exception skips both steps and leaves the grid
            ' unchanged.
            GetImageSsColumes()

        Catch ex As Exception

        Finally
            If Cn IsNot Nothing Then Cn.Dispose()
        End Try

        Clsmain.DBOperation()
        ' Reached on every path because the Catch swallows errors, so the wait form always closes.
        Frm.Close()
    End Sub
    ''' <summary>
    ''' Maps each day code to a symbol and colour: 1 gives "/" on LimeGreen, 2 "X" on IndianRed, 3
    ''' "@" on PowderBlue, 4 "#" on Orange, and null or any other value "!". It loops over Tb's row
    ''' count, so grid rows must line up one-to-one with table rows.
    ''' </summary>
    Sub GetImageSsColumes()


        For i As Integer = 0 To Tb.Tables("EmployeesStats").Rows.Count - 1
            For Fnc As Integer = 1 To 31

                ' The null test runs before the numeric comparisons, so DBNull never reaches them.
                If IsDBNull(DGData.Rows(i).Cells("Day" & Fnc & "").Value) Then
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Value = "!"
                ElseIf DGData.Rows(i).Cells("Day" & Fnc & "").Value = 1 Then
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Style.BackColor = Color.LimeGreen
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Value = "/"
                ElseIf DGData.Rows(i).Cells("Day" & Fnc & "").Value = 2 Then
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Style.BackColor = Color.IndianRed
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Value = "X"
                ElseIf DGData.Rows(i).Cells("Day" & Fnc & "").Value = 3 Then
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Style.BackColor = Color.PowderBlue
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Value = "@"
                ElseIf DGData.Rows(i).Cells("Day" & Fnc & "").Value = 4 Then
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Style.BackColor = Color.Orange
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Value = "#"
                Else
                    DGData.Item(DGData.Columns("Day" & Fnc & "").Index, i).Value = "!"
                End If

            Next
        Next


    End Sub
    ''' <summary>
    ''' Chooses the Arabic or English report file and title from currentLanguage, and any other
    ''' language leaves Path and the title empty. The report prints Tb as it stands, and errors are
    ''' ignored.
    ''' </summary>
    Function BTNPRINTED()
        Try

            Dim rptTitle As String = "", rptDS As New DSReport, tblName As String = "", Path As String = ""

            If currentLanguage = "ar-Sa" Then
                Path = Application.StartupPath & "\RbtReportStatusMonthes.rpt"
                rptTitle = "تقرير مراقبة حركة دوام الموظفين لشهر : " & DtOrder.Text
            ElseIf currentLanguage = "en-Us" Then
                Path = Application.StartupPath & "\RbtReportStatusMonthesEng.rpt"
                rptTitle = "Monitor Movements Employees For The Month : " & DtOrder.Text
            End If


            Dim rptCls As New ClsReport
            rptCls.SetvaluesForReport(tblName, Tb, Path, "EmployeesStats")


            Dim Frm As New FrmMainReport
            Frm.GetValue(2, (rptTitle))
            Frm.Show()


        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Loading on Shown rather than Load lets the form appear before the wait form and the query.
    ''' </summary>
    Private Sub FrmStatusLeaveMonths_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        FillGrid()
    End Sub
    Private Sub BtnDetails_Click(sender As System.Object, e As System.EventArgs) Handles BtnDetails.Click
        FillGrid()
    End Sub
    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub Label89_Click(sender As System.Object, e As System.EventArgs) Handles Label89.Click

    End Sub
    ''' <summary>
    ''' Pressing Ctrl opens the search dialog in mode "16", and its result is applied only when NOR
    ''' is not "0"; On Error Resume Next ignores failures such as a value missing from the list.
    ''' </summary>
    Private Sub CmbBranchName_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FRH As New FrmSearchData
                FRH.Frm = "16"
                FRH.ShowDialog()
                If FRH.NOR <> "0" Then
                    CmbBranchName.SelectedValue = FRH.NOR
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as the branch search, using mode "17" for departments.
    ''' </summary>
    Private Sub CmbJobDepartment_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CmbJobDepartment.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FRH As New FrmSearchData
                FRH.Frm = "17"
                FRH.ShowDialog()
                If FRH.NOR <> "0" Then
                    CmbJobDepartment.SelectedValue = FRH.NOR
                End If
        End Select
    End Sub
    ''' <summary>
    ''' A double-click on a column header toggles the grid between filling the form and its designed
    ''' size.
    ''' </summary>
    Private Sub DGDataColumnHeaderMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGData.ColumnHeaderMouseDoubleClick
        Try
            If DGData.Dock = DockStyle.Fill Then
                DGData.Dock = DockStyle.None
            Else
                DGData.Dock = DockStyle.Fill
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CmbJobDepartment_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbJobDepartment.SelectedIndexChanged
    End Sub
End Class
