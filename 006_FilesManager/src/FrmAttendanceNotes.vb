' Imports attendance punches from a text file or from a fingerprint terminal reached through the
' zkemkeeper COM object. It keeps only records whose date falls inside DtOrderFrom–DtOrderTo,
' shows them in DataGridView1 and inserts each one into AttendanceEmployessAutomated through
' SAVERECORD. Device reads run BtnReadItem_Click, then Connect_Net, then GetDate, which binds the
' grid to Tb through LoadAttendance. File reads run BtnBrowse_Click, then ReadFileSql, which drops
' that binding and fills the grid unbound. Both paths compare dates as "yyyy/MM/dd" strings,
' switch the thread culture while Cl is not "0", and need Cl to be loaded first by the Load
' handler.
Imports System.Exception
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Data.Odbc
Imports System.Threading
Imports System.Globalization

Public Class FrmAttendanceNotes
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Connected in BtnReadItem_Click and read in GetDate; it is public, so other code can reach
    ''' the same connection.
    ''' </summary>
    Public axCZKEM1 As New zkemkeeper.CZKEM
    ''' <summary>
    ''' Declared without a type, so it is an Object. It is set only from Connect_Net's result, and
    ''' GetDate refuses to read while it is False.
    ''' </summary>
    Dim bIsConnected = False 'the boolean value identifies whether the device is connected
    ''' <summary>
    ''' A 1-based number taken from CmbDeveic's index. It is assigned only on the connect path, and
    ''' every SDK call in GetDate uses it.
    ''' </summary>
    Dim iMachineNumber As Integer
    ''' <summary>
    ''' Kept across reads: LoadAttendance clears and refills it, and device records are appended to
    ''' it.
    ''' </summary>
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Calendar setting read on load. "1" makes both read paths convert each date with
    ''' Clsmain.GetDate(…, "H"). Any value other than "0" switches the thread culture during a read.
    ''' </summary>
    Dim Cl As String = ""
    ''' <summary>
    ''' Setting TxtPath enables BtnReadItem through TxtPath_TextChanged before ReadFileSql runs.
    ''' MoveRow runs even when the dialog is cancelled.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Me.TxtPath.Text = OpenFileDialog1.FileName
            ReadFileSql()
        End If
        MoveRow()
    End Sub
    ''' <summary>
    ''' Selects the EmployeeCode cell of the last row so the grid scrolls to the newest record. Any
    ''' failure is ignored, for example when the grid lacks that column.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.CurrentCell = DataGridView1("EmployeeCode", DataGridView1.Rows.Count - 1)
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Enter is replayed as Tab so focus moves to the next control, and Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then SendKeys.Send("{TAB}")
        If keyData = Keys.Escape Then Me.Close()
    End Function
    ''' <summary>
    ''' The literal DeveID and TypeAt columns make Tb's columns match what GetDate writes. Only view
    ''' rows whose DateInsert is empty are loaded. Clearing before Fill stops rows from an earlier
    ''' read from piling up.
    ''' </summary>
    Private Sub LoadAttendance()
        Try
            Dim SQL As String = ""

            Ad = New SqlDataAdapter("Select EmployeeCode,EmployeeNameA,DateInsert,TimeInsert,0 as DeveID,'' as TypeAt from ViewAutoAttendance where  DateInsert=''", Sqlcon())

            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()

            Ad.Fill(Tb)
            DataGridView1.DataSource = Tb
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns FIELD from the first row where FIELD1 equals FIELD2. Only FIELD2 is sent as a
    ''' parameter, and a null value is sent as "". TABLE, FIELD and FIELD1 are put into the SQL text
    ''' as given. If no row matches, or the query fails before a value is read, the result stays "".
    ''' </summary>
    Function GetEnter4(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String)
        Try
            GetEnter4 = ""
            Dim Conc As New SqlClient.SqlConnection
            Conc.ConnectionString = Sqlcon()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conc
            Conc.Open()
            cmd.CommandText = "SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value "
            cmd.Parameters.Add("@Value", SqlDbType.NVarChar).Value = If(FIELD2, "")
            Dim reader As SqlClient.SqlDataReader
            reader = cmd.ExecuteReader()
            If reader.Read = True Then
                GetEnter4 = reader("" & FIELD & "")
            End If
            cmd.Dispose()
            reader.Close()
            Conc.Close()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' While PC is hidden this reuses the existing connection and only reads. Otherwise it saves
    ''' the IP, connects, and flips PC/PNC the same way Conc("0") does.
    ''' </summary>
    Private Sub BtnReadItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadItem.Click
        Me.Cursor = Cursors.WaitCursor
        If PC.Visible = False Then
            GetDate()
        Else

            ' Index 0 gives machine number 1.
            iMachineNumber = CmbDeveic.SelectedIndex + 1
            If TxtIPAddress.Text.Trim = "" Then
                MessageBox.Show("الرجاء تحديد رقم IP في جهاز البصمه", "IP Address")
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
            Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "IP", TxtIPAddress.Text)
            ' 4370 is the port passed to the SDK for the network connection.
            bIsConnected = axCZKEM1.Connect_Net(TxtIPAddress.Text, Convert.ToInt32(4370))
            If bIsConnected = True Then
                axCZKEM1.RegEvent(iMachineNumber, 65535)
                PNC.Visible = True
                PC.Visible = False
            Else
                Dim idwErrorCode As Integer
                axCZKEM1.GetLastError(idwErrorCode)
                MsgBox("Unable to connect the device,ErrorCode=" & idwErrorCode, MsgBoxStyle.Exclamation, "Error")
            End If
            Me.Cursor = Cursors.Default
            ' Runs even after a failed connect. GetDate then sees bIsConnected False and shows the
            ' connect-first message.
            GetDate()
            MoveRow()
        End If


    End Sub
    ''' <summary>
    ''' Lets the wait form paint, rebuilds an empty Tb, and pulls every log record from the device.
    ''' Records inside the date range are added to Tb and stored.
    ''' </summary>
    Sub GetDate()
        Dim FrmWait As New Classes.FrmPleaseWait
        FrmWait.Show()
        Windows.Forms.Application.DoEvents()
        LoadAttendance()
        If Cl = "0" Then
        Else
            Thread.CurrentThread.CurrentCulture = New CultureInfo("ar-EG")
        End If

        If bIsConnected = False Then
            MsgBox("Please connect the device first", MsgBoxStyle.Exclamation, "Error")
            FrmWait.Close()
            Exit Sub
        End If
        Dim sdwEnrollNumber As String = ""
        Dim idwVerifyMode As Integer
        Dim idwInOutMode As Integer
        Dim idwYear As Integer
        Dim idwMonth As Integer
        Dim idwDay As Integer
        Dim idwHour As Integer
        Dim idwMinute As Integer
        Dim idwSecond As Integer
        Dim idwWorkcode As Integer
        Dim idwErrorCode As Integer
        Dim CNt As Integer = 0
        Dim GetEmploy As Date = Nothing

        Dim DateOld As String = ""
        Dim TimeOld As String = ""
        Me.Cursor = Cursors.WaitCursor
        ' The device is re-enabled at the end whether or not the read succeeds.
        axCZKEM1.EnableDevice(iMachineNumber, False) 'disable the device
        If axCZKEM1.ReadGeneralLogData(iMachineNumber) Then 'read all the attendance records to the memory
            While axCZKEM1.SSR_GetGeneralLogData(iMachineNumber, sdwEnrollNumber, idwVerifyMode, _
                       idwInOutMode, idwYear, idwMonth, idwDay, idwHour, idwMinute, idwSecond, idwWorkcode) 'get records from the memory
                Try
                    CNt = CNt + 1
                    ' Builds a Date from the parts by parsing text under the current culture. For
                    ' example, hour 8, minute 7 and second 9 become "8:7:9", which later formats
                    ' to TimeOld "08:07:09".
                    GetEmploy = idwYear.ToString & "/" & idwMonth.ToString & "/" & idwDay.ToString & " " & idwHour.ToString & ":" & idwMinute.ToString & ":" & idwSecond.ToString

                    If Cl = "1" Then
                        DateOld = Clsmain.GetDate(GetEmploy, "H")
                    Else
                        DateOld = GetEmploy.ToString("yyyy/MM/dd")
                    End If

                    TimeOld = GetEmploy.ToString("HH:mm:ss")
                    ' Plain string comparison is enough because "yyyy/MM/dd" sorts in date order,
                    ' provided both picker texts use that same format. Both ends of the range are
                    ' included.
                    If DateOld >= DtOrderFrom.Text And DateOld <= DtOrderTo.Text Then
                        Dim r As DataRow
                        r = Tb.NewRow
                        r("EmployeeCode") = sdwEnrollNumber
                        r("EmployeeNameA") = GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", sdwEnrollNumber)
                        r("DateInsert") = DateOld
                        r("TimeInsert") = TimeOld
                        r("DeveID") = CmbDeveic.Text
                        ' In/out mode 0 gets one label and every other mode gets the second label.
                        If idwInOutMode.ToString = "0" Then
                            r("TypeAt") = "حضور"
                        Else
                            r("TypeAt") = "إنصراف"
                        End If
                        ' The row is shown first and removed again unless SAVERECORD returns True.
                        ' A Nothing result turns False under CBool, so the grid keeps only records
                        ' that were stored.
                        Tb.Rows.Add(r)
                        DataGridView1.DataSource = Tb
                        ' SAVERECORD's TypeAtt is an Integer, so the device combo text is
                        ' converted to a number here.
                        If Not CBool(SAVERECORD(sdwEnrollNumber, DateOld, TimeOld, CmbDeveic.Text)) Then
                            Tb.Rows.Remove(r)
                        ElseIf AppTyp = 0 Then
                            ' Finds the ID of the row just inserted by matching code, date and
                            ' time, then logs the transfer against BranchID. MaxAccount returns 0
                            ' when no ID is found.
                            Dim Val2 As String = MaxAccount("Select ID from AttendanceEmployessAutomated where EmployeeCode='" & Replace(sdwEnrollNumber, "'", "''") & "' and DateInsert='" & DateOld & "' and TimeInsert='" & TimeOld & "'")
                            Clsmain.SaveAllTransfer("إضافة حضور وأنصراف", 1000, 0, Val2, BranchID)
                        End If
                    End If
                Catch ex As Exception
                End Try
            End While
        Else
            Me.Cursor = Cursors.Default
            axCZKEM1.GetLastError(idwErrorCode)
            ' An error code of zero after a failed read is reported as having no new records.
            If idwErrorCode <> 0 Then
                MsgBox("Reading data from terminal failed,ErrorCode: " & idwErrorCode, MsgBoxStyle.Exclamation, "Error")
            Else
                MsgBox("لا يوجد سجلات جديده", MsgBoxStyle.Exclamation, "نقل البيانات")
            End If
        End If
        axCZKEM1.EnableDevice(iMachineNumber, True) 'enable the device
        Me.Cursor = Cursors.Default
        Clsmain.DBOperation()
        FrmWait.Close()

        ' The culture is set to ar-SA, not restored to whatever it was before the read.
        If Cl = "0" Then
        Else
            Thread.CurrentThread.CurrentCulture = New CultureInfo("ar-SA")
        End If

    End Sub
    ''' <summary>
    ''' Reads FIELD from the first row of TABLE with no filter. It returns "" for an empty table and
    ''' "2" on any exception.
    ''' </summary>
    Function GetEnter2(ByVal TABLE As String, ByVal FIELD As String)
        Try
            GetEnter2 = ""
            Dim Conc As New SqlClient.SqlConnection
            Conc.ConnectionString = Sqlcon()
            Dim cmd2 As New SqlClient.SqlCommand
            cmd2.Connection = Conc
            Conc.Open()
            cmd2.CommandText = "SELECT " & FIELD & " FROM " & TABLE & " "
            Dim reader2 As SqlClient.SqlDataReader
            reader2 = cmd2.ExecuteReader()
            If reader2.Read = True Then
                GetEnter2 = reader2("" & FIELD & "")
            End If
            cmd2.Dispose()
            reader2.Close()
            Conc.Close()
        Catch ex As Exception
            GetEnter2 = "2"
        End Try
    End Function
    ''' <summary>
    ''' Returns the first column of the first row as text. No row, an empty value or any failure
    ''' gives 0, so callers get either a string or the integer 0.
    ''' </summary>
    Function MaxAccount(ByVal Sql As String)
        Try
            MaxAccount = 0
            Dim Conc As New SqlClient.SqlConnection
            Conc.ConnectionString = Sqlcon()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Conc
            Conc.Open()
            cmd.CommandText = Sql
            Dim reader As SqlClient.SqlDataReader
            reader = cmd.ExecuteReader()
            If reader.Read = True Then
                MaxAccount = reader(0).ToString
            Else
                MaxAccount = 0
            End If
            If MaxAccount.ToString = "" Then
                MaxAccount = 0
            End If
            reader.Close()
            Conc.Close()
        Catch ex As Exception
            MaxAccount = 0
        End Try
    End Function

    ''' <summary>
    ''' Inserts one attendance row with Done set to False. The result is never assigned a False
    ''' value, so every failure path returns Nothing.
    ''' </summary>
    Function SAVERECORD(ByVal EmpID As String, ByVal DataIN As String, ByVal TimeIn As String, ByVal TypeAtt As Integer)
        Try
            Dim connection As New SqlConnection()
            connection.ConnectionString = Sqlcon()
            connection.Open()
            Dim cmd As New SqlCommand()
            cmd.Connection = connection
            ' Table Details
            cmd.CommandType = CommandType.Text
            ' Insert failures are swallowed, and True is returned only when a row was stored.
            Try
                cmd.CommandText = "INSERT INTO [dbo].[AttendanceEmployessAutomated] ([EmployeeCode] ,[DateInsert],[TimeInsert],[Type],[Done],[DayID]) VALUES(@EmployeeCode,@DateInsert,@TimeInsert,@Type,@Done,@DayID)"
                cmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Type", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@Done", SqlDbType.Bit).Direction = ParameterDirection.Input
                cmd.Parameters.Add("@DayID", SqlDbType.Int).Direction = ParameterDirection.Input
                cmd.Parameters.Item(0).Value = EmpID
                cmd.Parameters.Item(1).Value = DataIN
                cmd.Parameters.Item(2).Value = TimeIn
                cmd.Parameters.Item(3).Value = TypeAtt
                cmd.Parameters.Item(4).Value = False
                ' DayID is the weekday number, 1 to 7 with Sunday as 1 by DatePart's default, of
                ' DataIN after Clsmain.ConvertDateCalendar.
                cmd.Parameters.Item(5).Value = DatePart("w", Clsmain.ConvertDateCalendar(DataIN, "Gregorian", "ar-Sa"))

                Dim recordsAffected As Integer = cmd.ExecuteNonQuery()
                If recordsAffected > 0 Then
                    SAVERECORD = True
                End If
            Catch ex As Exception
            End Try
            cmd.Dispose()
            connection.Close()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The database name comes from the DBAttandance registry value and falls back to DBName when
    ''' that value is blank. AppTyp 0 uses Windows authentication; any other value uses the remote
    ''' SQL login with a 9000-second connect timeout. A failure returns Nothing.
    ''' </summary>
    Function Sqlcon() As String
        Try
            Dim NamServer As String = Clsmain.GetRegValue(Clsmain.GetApplicationName(), "DBAttandance")
            If NamServer = "" Then
                NamServer = DBName
            End If

            If AppTyp = 0 Then
                Sqlcon = "Data Source=" & DbPath.Trim & ";Initial Catalog=" & NamServer & ";Integrated Security=True"
            Else
                Sqlcon = "Data Source=" & DbPath.Trim & ";Initial Catalog=" & NamServer & ";User ID=" & UserIdRemote & ";Password=" & UserPasswordRemote & ";connect Timeout=9000;"
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Each line is split on whitespace into employee code, date, time and device, in that order.
    ''' One bad line, such as fewer than four fields or an unparseable date, jumps to the Catch and
    ''' stops the whole file. Rows already stored stay stored.
    ''' </summary>
    Function ReadFileSql()
        Dim FrmWait As New Classes.FrmPleaseWait
        FrmWait.Show()
        Windows.Forms.Application.DoEvents()
        If Cl = "0" Then
        Else
            Thread.CurrentThread.CurrentCulture = New CultureInfo("ar-EG")
        End If
        Dim SR As StreamReader = Nothing
        Try
            Dim GetDate As String = ""
            Dim CountRw As Integer
            SR = File.OpenText(Me.TxtPath.Text)
            Dim line As String
            Dim InsertDate As Date
            CountRw = 1
            With Me.DataGridView1
                ' RowCount can only be set while the grid has no DataSource, so any binding left
                ' by a device read is dropped first.
                .DataSource = Nothing
                ' One empty row is always waiting at the end and receives the next record.
                .RowCount = 1
            End With

            Do
                line = SR.ReadLine
                If Not IsNothing(line) Then
                    Dim Spall() As String
                    Spall = line.Trim.Split
                    InsertDate = CDate(Spall(1))
                    If Cl = "1" Then
                        InsertDate = Clsmain.GetDate(CDate(Spall(1)), "H")
                    Else
                        InsertDate = CDate(Spall(1))
                    End If
                    GetDate = Format(InsertDate, "yyyy/MM/dd")
                    If GetDate >= DtOrderFrom.Text And GetDate <= DtOrderTo.Text Then
                        With Me.DataGridView1
                            ' Writes into the trailing empty row. An unknown employee code gets a
                            ' fixed placeholder name instead of a blank.
                            .Item("EmployeeCode", .RowCount - 1).Value = Spall(0)
                            Dim EmpName As String = GetEnter4("EmployeesDetails", "EmployeeNameA", "EmployeeCode", Spall(0))
                            If EmpName = "" Then
                                .Item("EmployeeNameA", .RowCount - 1).Value = "موظف غير معرف في النظام"
                            Else
                                .Item("EmployeeNameA", .RowCount - 1).Value = EmpName
                            End If
                            .Item("DateInsert", .RowCount - 1).Value = GetDate
                            .Item("TimeInsert", .RowCount - 1).Value = Spall(2)
                            .Item("DeveID", .RowCount - 1).Value = Spall(3)
                            .Item("TypeAt", .RowCount - 1).Value = "تحضير ناجح"

                            ' After a blank row is added, the filled row sits at RowCount - 2.
                            ' That row is removed if the save fails, which leaves the blank row
                            ' last again.
                            .RowCount = .RowCount + 1
                            .InvalidateRow(.RowCount - 2)
                            ' "1" is converted to the Integer 1 for TypeAtt, while the device path
                            ' passes the combo text.
                            If Not CBool(SAVERECORD(Spall(0), GetDate, Spall(2), "1")) Then
                                .Rows.RemoveAt(.RowCount - 2)
                            ElseIf AppTyp = 0 Then
                                Dim Val2 As String = Clsmain.MaxAccount("Select ID from AttendanceEmployessAutomated where EmployeeCode='" & Replace(Spall(0), "'", "''") & "' and DateInsert='" & GetDate & "' and TimeInsert='" & Replace(Spall(2), "'", "''") & "'")
                                Clsmain.SaveAllTransfer("إضافة حضور وأنصراف", 1000, 0, Val2, BranchID)
                            End If
                        End With
                    End If
                End If
            Loop Until line Is Nothing
            ' The count includes the trailing blank row, so a value above 1 means at least one
            ' record was kept. The blank row is then trimmed off.
            CountRw = Me.DataGridView1.RowCount
            If Me.DataGridView1.RowCount > 1 Then
                Me.DataGridView1.RowCount = Me.DataGridView1.RowCount - 1
            End If

            If CountRw > 1 Then
                MessageBox.Show(Clsmain.GetMsg("TranaferDate"), Clsmain.GetMsg("HeaderRepN"))
                ' Disabled after a successful import. Changing TxtPath enables it again.
                BtnReadItem.Enabled = False
            End If

            SR.Close()
            FileClose(1)
        Catch ex As Exception
            ' Only the reader is closed here. The wait form and the culture reset after the Try
            ' still run.
            If SR IsNot Nothing Then SR.Close()

        End Try
        Clsmain.DBOperation()
        FrmWait.Close()

        If Cl = "0" Then
        Else
            Thread.CurrentThread.CurrentCulture = New CultureInfo("ar-SA")
        End If
    End Function

    ''' <summary>
    ''' The button is enabled only when the path holds non-blank text.
    ''' </summary>
    Private Sub TxtPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPath.TextChanged
        If TxtPath.Text.Trim <> "" Then
            BtnReadItem.Enabled = True
        Else
            BtnReadItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' tt is compared with the number 0, so "0" gives one panel state and any other number gives
    ''' the opposite. Non-numeric text throws.
    ''' </summary>
    Sub Conc(ByVal tt As String)
        If tt = 0 Then
            PNC.Visible = True
            PC.Visible = False
        Else
            PNC.Visible = False
            PC.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Cl must be loaded here before any read. Selecting index 0 makes machine number 1 the
    ''' default.
    ''' </summary>
    Private Sub FrmAttendanceNotes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtIPAddress.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName(), "IP")
        Cl = Clsmain.GetEnter2("SettingSystem", "TypeCalendarNo")
        CmbDeveic.SelectedIndex = 0

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
