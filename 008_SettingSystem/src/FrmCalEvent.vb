' Draws a four-week event calendar on Panel2: a header row of seven day names, then 28 multiline
' text boxes, one per day, starting from the DTFrom date. Each box gets its day header and events
' from GetNotes, which queries EventsCalander by date and by the cost center, employee and type
' filters. Days that have events are tinted. Clicking a box opens the event dialog for that date,
' then the whole grid is redrawn. Load reads the calendar setting, fills the filter combos and
' draws the first grid.
Imports System.Data.SqlClient

Public Class FrmCalEvent

    Dim Tolnits As New ToolTip
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Set on load from the TypeCalendarNo setting. In GetNotes, 0 picks GetMonthGogre for the
    ''' month text and any other value picks GetMonthHig.
    ''' </summary>
    Dim CalnderID As Integer = 0

    ''' <summary>
    ''' Enter becomes a Tab but still falls through to the base handler. Escape closes the form and
    ''' consumes the key. F7 redraws only while BtnShow is enabled, so it follows the button's
    ''' state.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        If keyData = Keys.F7 Then
            If BtnShow.Enabled Then
                DrawDays()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Clearing Panel2 here also removes the previous day boxes, because DrawDays always calls this
    ''' first. Seven 141-wide labels sit at top 3, with left edges at 3, 144, 285 and so on, naming
    ''' the days from DTFrom onward.
    ''' </summary>
    Private Sub DrawWeek()
        Try
            Panel2.Controls.Clear()
            Dim x As Integer = 3
            Dim y As Integer = 3
            Dim i As Integer = 0
            Dim td As Date = DTFrom.Text
            While Not i = 7
                Dim lbl As New Label
                With lbl
                    .AutoSize = False
                    .Size = New Size(141, 25)
                    .ForeColor = Color.White
                    .BackColor = Color.FromArgb(11, 67, 123)
                    .Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                    .TextAlign = ContentAlignment.MiddleCenter
                    .RightToLeft = Windows.Forms.RightToLeft.No
                    .Location = New Point(x, y)
                    x += 141
                    .BorderStyle = BorderStyle.FixedSingle
                    .Text = Clsmain.GetDayName(Format(td, "yyyy/MM/dd"))
                    Panel2.Controls.Add(lbl)
                    i += 1
                    ' Format yields a yyyy/MM/dd string that converts back to a Date, so td stays
                    ' a plain date as it advances one day at a time.
                    td = Format(DateAdd(DateInterval.Day, 1, td), "yyyy/MM/dd")
                End With
            End While

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Here y is the horizontal offset and x the vertical one. Rows start at top 28, below the
    ''' 25-high header. After each seven boxes, left resets to 3 and top grows by 130, the box
    ''' height. For example, box c=8 lands at left 144, top 158.
    ''' </summary>
    Private Sub DrawDays()
        Dim P As New Classes.FrmPleaseWait()
        P.Show()
        Application.DoEvents()
        Try
            DrawWeek()
            Dim i As Integer = 0
            Dim y As Integer = 3
            Dim x As Integer = 28
            Dim c As Integer = 0
            Dim td As Date = DTFrom.Text
            While Not c = 28
                If i = 7 Then
                    i = 0
                    y = 3
                    x += 130
                End If
                Dim txt As New TextBox
                With txt
                    .AutoSize = False
                    .Size = New Size(141, 130)
                    ' The date string stored in Name is how DoubleClickRooms later knows which day
                    ' was clicked.
                    .Name = Format(td, "yyyy/MM/dd")
                    .ForeColor = Color.Gray
                    .Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                    .TextAlign = HorizontalAlignment.Center
                    .RightToLeft = Windows.Forms.RightToLeft.No
                    .Location = New Point(y, x)
                    y += 141
                    .BorderStyle = BorderStyle.FixedSingle
                    .Cursor = Cursors.Hand
                    AddHandler .Click, AddressOf DoubleClickRooms
                    ' GetNotes writes the header and the event lines into the box, and its result
                    ' decides the tint.
                    If GetNotes(td.Day, Format(td, "yyyy/MM/dd"), txt) Then
                        .BackColor = Color.LemonChiffon
                    Else
                        .BackColor = Color.White
                    End If
                    .Multiline = True
                    .ScrollBars = ScrollBars.Vertical
                    Panel2.Controls.Add(txt)
                    i += 1
                    c += 1
                    td = Format(DateAdd(DateInterval.Day, 1, td), "yyyy/MM/dd")
                End With
            End While
            Clsmain.DBOperation()
        Catch ex As Exception

        End Try
        ' Closed after the Try, so an empty start date (the form opens with none) doesn't leave the
        ' wait window on top.
        P.Close()
    End Sub
    ''' <summary>
    ''' DyNo is the day of the month and LblType is any object with a Text property, used
    ''' late-bound. A filter value of "0" means no filter. CmbType index 0 means all types, and
    ''' index n filters EventType n-1, so index 2 gives EventType=1. Each row appends "( time )" and
    ''' the title. The result is False when no rows are found or when any step throws.
    ''' </summary>
    Public Function GetNotes(ByVal DyNo As String, ByVal Dt As String, _
    ByVal LblType As Object) As Boolean
        Dim FoundRecord As Boolean = False
        Try
            Dim WHStr As String = ""
            If CalnderID = 0 Then
                LblType.Text = DyNo & " | " & Clsmain.GetMonthGogre(Dt) & vbNewLine + "--------------------------"
            Else
                LblType.Text = DyNo & " | " & Clsmain.GetMonthHig(Dt) & vbNewLine + "--------------------------"
            End If
            If Not CmbCostCenter.SelectedValue = "0" Then
                WHStr += " and CostCenterID=@CostCenterID"
            End If
            If Not CmbEmpName.SelectedValue = "0" Then
                WHStr += " and EmployeeCode=@EmployeeCode"
            End If
            If Not CmbType.SelectedIndex = 0 Then
                WHStr += " and EventType= " & CmbType.SelectedIndex - 1 & ""
            End If

            Dim Com1 As SqlCommand
            Dim Con1 As SqlConnection
            Con1 = New SqlConnection
            Con1.ConnectionString = SqlConstring
            Com1 = New SqlCommand
            Com1.Connection = Con1
            Con1.Open()
            Com1.CommandText = "Select * from EventsCalander where EventDate=@EventDate " & WHStr & ""
            Com1.Parameters.AddWithValue("@EventDate", Dt)
            ' These parameters must match the conditions added to WHStr above, one for one, or the
            ' query has a placeholder with no value.
            If Not CmbCostCenter.SelectedValue = "0" Then
                Com1.Parameters.AddWithValue("@CostCenterID", CmbCostCenter.SelectedValue)
            End If
            If Not CmbEmpName.SelectedValue = "0" Then
                Com1.Parameters.AddWithValue("@EmployeeCode", CmbEmpName.SelectedValue)
            End If
            Dim D1 As SqlDataReader = Com1.ExecuteReader
            While D1.Read
                FoundRecord = True
                LblType.Text = LblType.Text + vbNewLine + " ( " + D1("EventTime").ToString + " ) " + vbNewLine + D1("EventTitel").ToString
            End While
            Com1.Dispose()
            Con1.Close()
        Catch ex As Exception

        End Try
        Return FoundRecord
    End Function

    ''' <summary>
    ''' Though named for double-click, this is wired to Click. The dialog is modal, so the redraw
    ''' runs only after it closes and then shows any event added.
    ''' </summary>
    Private Sub DoubleClickRooms(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim RoomB As New TextBox
        RoomB = sender
        Dim FrmEvent As New FrmCalendarEvcent
        FrmEvent.DtNow = RoomB.Name
        FrmEvent.ShowDialog()
        DrawDays()
    End Sub

    ''' <summary>
    ''' This order matters. GetNotes reads CalnderID and both combo values, so they must be set
    ''' before DrawDays runs.
    ''' </summary>
    Private Sub FrmCalEvent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CalnderID = Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo")
        CmbType.SelectedIndex = 0
        fillComBox()
        DrawDays()
    End Sub
    ''' <summary>
    ''' Selecting value 0 after each fill is what GetNotes treats as no filter. Cost centers are
    ''' limited to MFrmValue=5 and the current BranchID.
    ''' </summary>
    Sub fillComBox()
        Dim ds As New DataSet
        Clsmain.filldataset(CmbCostCenter, ds, "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & "", "11")
        CmbCostCenter.SelectedValue = 0
        Clsmain.filldataset(CmbEmpName, ds, "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM EmployeesDetails", "11")
        CmbEmpName.SelectedValue = 0
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        DrawDays()
    End Sub

    Private Sub CmbEmpName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmpName.KeyUp
        ' The Ctrl key opens a search dialog of kind "9", and a returned NOR of "0" means nothing
        ' was picked. Errors are skipped, not raised.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey

                Dim FrmEmp As New BasicData.FrmSearchData
                FrmEmp.Frm = "9"
                FrmEmp.ShowDialog()
                If Not FrmEmp.NOR = "0" Then
                    CmbEmpName.SelectedValue = FrmEmp.NOR
                End If
                FrmEmp.Dispose()
        End Select
    End Sub

    Private Sub CmbEmpName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmpName.SelectedIndexChanged

    End Sub

    Private Sub CmbCostCenter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCostCenter.KeyUp
        ' Same search flow as the employee combo, but with dialog kind "1" for cost centers.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey

                Dim FrmEmp As New BasicData.FrmSearchData
                FrmEmp.Frm = "1"
                FrmEmp.ShowDialog()
                If Not FrmEmp.NOR = "0" Then
                    CmbCostCenter.SelectedValue = FrmEmp.NOR
                End If
                FrmEmp.Dispose()
        End Select
    End Sub

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub
End Class
