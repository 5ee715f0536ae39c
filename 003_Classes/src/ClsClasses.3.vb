Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports System.Data.SqlClient
Imports System.Linq
Partial Public Class ClsClasses
    ''' <summary>
    ''' Builds period attendance rows from raw punch records. For each day from FromDate to ToDate,
    ''' and for each employee the query below returns, it finds the first and last punch inside each
    ''' scheduled period's window. It then works out late, early and extra minutes, inserts one row
    ''' per pass, and marks that employee's punches for the day as Done. Dates are handled as
    ''' yyyy/MM/dd text throughout, so both bounds must arrive in that layout.
    ''' </summary>
    Function SAVERECORDAFTERSAVE(ByVal SqlIn As String, ByVal FromDate As String, ByVal ToDate As String)
        Dim Cmd As SqlCommand = Nothing
        Dim Con As SqlConnection = Nothing
        Try
            Dim k As Integer
            Dim TypeAvr As Integer
            Dim Exp As String
            Dim ExtraNo As Integer
            Dim NoMin As Integer
            Dim ExtraHourse1 As String
            Dim NoDateCheck As String
            Dim NoPeriod As Integer
            Dim LocalN As String
            Dim LocalY As String
            Dim DateFromValue As String
            Call GetPeriodSetting()
            ' The answer is taken once, before any work starts. Exp holds 6 (DialogResult.Yes)
            ' when the user chooses Yes, and only then is a lone punch turned into a checkout at
            ' the scheduled end time further down. The default button is No.
            Exp = MessageBox.Show(GetMsg("ZAttenEmp"), GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            NoPeriod = 0
            NoDateCheck = ""
            ExtraHourse1 = ""
            NoMin = 0
            ExtraNo = 0
            TypeAvr = 0
            LocalN = ""
            LocalY = ""
            ' DateFromValue is the day cursor. It starts as the caller's FromDate text and is
            ' reformatted to yyyy/MM/dd after each day, so the loop's text comparison against
            ' ToDate orders correctly only when both use that layout.
            DateFromValue = FromDate
            Con = New SqlConnection
            With Con
                .ConnectionString = SqlConstring
                If .State = ConnectionState.Closed Then .Open()
            End With
            Cmd = New SqlCommand
            With Cmd
                .Connection = Con
                .CommandType = CommandType.Text
            End With
            ' SqlIn is pasted after the closing parenthesis of the subquery, so it must continue
            ' the outer WHERE (for example, starting with And) or be empty. Only employees with at
            ' least one punch between the two dates are loaded.
            AdAtt = New SqlDataAdapter("SELECT   EmployeeCode,DepartmentID    FROM EmployeesDetails  Where EmployeeCode In (Select  EmployeeCode from AttendanceEmployessAutomated where DateInsert>=@FromDate and DateInsert<=@ToDate) " & SqlIn & " Order By  EmployeeCode", SqlConstring)
            AdAtt.SelectCommand.Parameters.AddWithValue("@FromDate", If(FromDate, ""))
            AdAtt.SelectCommand.Parameters.AddWithValue("@ToDate", If(ToDate, ""))
            cmdAtt = New SqlCommandBuilder(AdAtt)
            ' Fill adds to the table, so clearing it first keeps rows from an earlier call from
            ' being processed again.
            TbAtt.Clear()
            AdAtt.Fill(TbAtt)
            ' Both sides are strings, so this is a text comparison. It matches date order only
            ' because year, month and day are zero-padded; a day written without its leading zero
            ' would sort after later days.
            While DateFromValue <= ToDate
                For J = 0 To TbAtt.Rows.Count - 1
                    ' An employee is processed for a day only when GetCount5 returns "0" for that
                    ' code and date in AttendanceEmployessPeriod. Re-running a range therefore
                    ' skips employee-days that already have period rows, and the Done update below
                    ' is skipped for them too.
                    If GetCount5("AttendanceEmployessPeriod", "EmployeeCode", TbAtt.Rows(J)("EmployeeCode").ToString, "DateInsert", DateFromValue) = "0" Then
                        With Cmd
                            .Parameters.Clear()
                            ' The command text and its thirteen parameters are rebuilt once per
                            ' employee-day. Values are later assigned by position 0 to 12 just
                            ' before each insert, so the Add order here must match those indexes.
                            .CommandText = "INSERT INTO [dbo].[AttendanceEmployessPeriod] ([FromTime],[ToTime] ,[Hourse] ,[EmployeeCode] ,[PeriodNo] ,[DepartmentID] ,[Notes] ,[DateInsert],[TimeInsert],[TypePeriod],[TypeAtten],[AveLeat],[MuLeat]) " & _
                                      "VALUES(@FromTime,@ToTime ,@Hourse ,@EmployeeCode ,@PeriodNo ,@DepartmentID ,@Notes ,@DateInsert,@TimeInsert,@TypePeriod,@TypeAtten,@AveLeat,@MuLeat)"
                            .Parameters.Add("@FromTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                            .Parameters.Add("@ToTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                            .Parameters.Add("@Hourse", SqlDbType.Float).Direction = ParameterDirection.Input
                            .Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                            .Parameters.Add("@PeriodNo", SqlDbType.Int).Direction = ParameterDirection.Input
                            .Parameters.Add("@DepartmentID", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
                            .Parameters.Add("@Notes", SqlDbType.NText).Direction = ParameterDirection.Input
                            .Parameters.Add("@DateInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                            .Parameters.Add("@TimeInsert", SqlDbType.NVarChar, 20).Direction = ParameterDirection.Input
                            .Parameters.Add("@TypePeriod", SqlDbType.Int).Direction = ParameterDirection.Input
                            .Parameters.Add("@TypeAtten", SqlDbType.Int).Direction = ParameterDirection.Input
                            .Parameters.Add("@AveLeat", SqlDbType.Float).Direction = ParameterDirection.Input
                            .Parameters.Add("@MuLeat", SqlDbType.Int).Direction = ParameterDirection.Input

                            ' Counts the employee's EmployessPeriod rows whose DayID equals SQL
                            ' Server's datepart(dw) for the current day. That weekday number
                            ' depends on the server's DATEFIRST setting. Values are embedded as
                            ' text with doubled quotes rather than passed as parameters.
                            NoPeriod = MaxAccount(" Select Count(*) from EmployessPeriod where EmployeeCode='" & TbAtt.Rows(J)("EmployeeCode").ToString.Replace("'", "''") & "' and DayID=(Select datepart (dw, ('" & If(DateFromValue, "").Replace("'", "''") & "'))) ")
                            ' PO and PC are chosen from the raw count: exactly one row selects PO1
                            ' and PC1, and any other count, zero included, selects PO2 and PC2.
                            If NoPeriod = 1 Then
                                PO = PO1
                                PC = PC1
                            Else
                                PO = PO2
                                PC = PC2
                            End If
                            ' After the offsets are chosen, any nonzero count becomes 2. With one
                            ' or more rows, the period loop runs for period numbers 1 and 2; with
                            ' zero rows it does not run, and nothing is inserted for that day.
                            If NoPeriod = 0 Then
                            Else
                                NoPeriod = 2
                            End If
                            For i1 = 1 To NoPeriod
                                ExtraHourse1 = "0"
                                TypeAvr = 0
                                ' A period is handled only when GetAttandancePriod returns a
                                ' non-empty string, and Obj(0) to Obj(4) are read only after that
                                ' check. Pass x=0 then looks for the first punch of the period and
                                ' x=1 for the last.
                                If Not (GetAttandancePriod(TbAtt.Rows(J)("EmployeeCode").ToString, i1, DateFromValue)) = "" Then
                                    ' x is also written as TypePeriod, so 0 marks the
                                    ' earliest-punch row and 1 the latest-punch row. ExtraNo and
                                    ' TypeAvr carry over from pass 0 into pass 1 of the same
                                    ' period.
                                    For x = 0 To 1
                                        LocalN = "0"
                                        LocalY = "0"
                                        ' LocalN becomes 1 only when Val(Obj(3)) is negative and
                                        ' below PO; it then moves the window's start date back one
                                        ' day. Example: Obj(3) = -2 and PO = 1 gives -3 < 0 and -2
                                        ' < 0, so LocalN = 1.
                                        If Val(Obj(3)) - Val(PO) < 0 Then
                                            If Val(Obj(3)) < 0 Then
                                                LocalN = "1"
                                            Else
                                                LocalN = "0"
                                            End If
                                        Else
                                            LocalN = "0"
                                        End If
                                        ' LocalY becomes 1 only when Val(Obj(4)) is at least 24
                                        ' and its sum with PC is too; it then pushes the window's
                                        ' end date to the next day. Example: Obj(4) = 25 and PC =
                                        ' 1 gives 26 >= 24 and 25 >= 24, so LocalY = 1.
                                        If Val(Obj(4)) + Val(PC) >= 24 Then
                                            If Val(Obj(4)) >= 24 Then
                                                LocalY = "1"
                                            Else
                                                LocalY = "0"
                                            End If
                                        Else
                                            LocalY = "0"
                                        End If
                                        If x = 0 Then
                                            ' The window starts at (day minus LocalN) at Obj(0),
                                            ' less PO hours, and ends at (day plus LocalY) at
                                            ' Obj(1), plus PC hours. Bounds are compared as
                                            ' yyyy/MM/dd HH:mm:ss text against DateInsert+'
                                            ' '+TimeInsert, so stored punches must use that same
                                            ' layout. The earliest match is kept in ExtraHourse1
                                            ' for pass 1.
                                            NoDateCheck = MaxAccount("SELECT    Min(DateInsert+' '+Timeinsert)  FROM AttendanceEmployessAutomated   where DateInsert+' '+Timeinsert >= '" & Format(DateAdd(DateInterval.Hour, CInt(-PO), CDate(Format(DateAdd("D", CInt(-LocalN), DateFromValue), "yyyy/MM/dd") + " " + Obj(0))), "yyyy/MM/dd HH:mm:ss") & "'  and DateInsert+' '+Timeinsert <='" & Format(DateAdd(DateInterval.Hour, CInt(PC), CDate(Format(DateAdd("D", CInt(LocalY), DateFromValue), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss") & "'  and EmployeeCode='" & TbAtt.Rows(J)("EmployeeCode").ToString.Replace("'", "''") & "'")
                                            ExtraHourse1 = NoDateCheck

                                        Else
                                            ' The same window is searched for the latest punch. If
                                            ' it equals the earliest, the period has a single
                                            ' punch. In that case, when the user answered Yes and
                                            ' a punch was found, the checkout becomes the
                                            ' scheduled end, (day plus LocalY) at Obj(1), with no
                                            ' PC hours added.
                                            NoDateCheck = MaxAccount("SELECT    Max(DateInsert+' '+Timeinsert)  FROM AttendanceEmployessAutomated   where DateInsert+' '+Timeinsert >= '" & Format(DateAdd(DateInterval.Hour, CInt(-PO), CDate(Format(DateAdd("D", CInt(-LocalN), DateFromValue), "yyyy/MM/dd") + " " + Obj(0))), "yyyy/MM/dd HH:mm:ss") & "'  and DateInsert+' '+Timeinsert <='" & Format(DateAdd(DateInterval.Hour, CInt(PC), CDate(Format(DateAdd("D", CInt(LocalY), DateFromValue), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss") & "'  and EmployeeCode='" & TbAtt.Rows(J)("EmployeeCode").ToString.Replace("'", "''") & "'")
                                            If ExtraHourse1.ToString = NoDateCheck.ToString Then
                                                If Exp = 6 Then
                                                    If Not NoDateCheck.ToString = "0" Then
                                                        NoDateCheck = Format(DateAdd(DateInterval.Hour, 0, CDate(Format(DateAdd("D", CInt(LocalY), DateFromValue), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss")
                                                    End If
                                                Else

                                                End If
                                            Else
                                            End If
                                        End If
                                        ' This code treats "0" as no punch found in the window,
                                        ' and then inserts no row for the pass.
                                        If Not NoDateCheck = "0" Then
                                            ' LeatNowDate is the scheduled start and LeatNowDate2
                                            ' the scheduled end, both without the PO and PC
                                            ' widening. The text built by Format is converted back
                                            ' to DateTime on assignment.
                                            Dim LeatNowDate As DateTime = Format(DateAdd(DateInterval.Hour, 0, CDate(Format(DateAdd("D", CInt(-LocalN), DateFromValue), "yyyy/MM/dd") + " " + Obj(0))), "yyyy/MM/dd HH:mm:ss")
                                            Dim LeatNowDate2 As DateTime = Format(DateAdd(DateInterval.Hour, 0, CDate(Format(DateAdd("D", CInt(LocalY), DateFromValue), "yyyy/MM/dd") + " " + Obj(1))), "yyyy/MM/dd HH:mm:ss")
                                            Dim NowDateCheck As DateTime = NoDateCheck

                                            ' Pass 0 measures lateness. Arriving at or before the
                                            ' start gives 0, arriving at or after the end counts
                                            ' the whole scheduled span, and anything in between
                                            ' counts the minutes after the start. Example: start
                                            ' 08:00 and punch 08:25 gives NoMin = 25.
                                            If x = 0 Then
                                                If NowDateCheck <= LeatNowDate Then
                                                    NoMin = 0
                                                Else
                                                    If NowDateCheck >= LeatNowDate2 Then
                                                        Dim ts0 As TimeSpan
                                                        If LeatNowDate2 >= LeatNowDate Then
                                                            ts0 = LeatNowDate2 - LeatNowDate
                                                        Else
                                                            ts0 = LeatNowDate - LeatNowDate2
                                                        End If
                                                        ' Hours*60+Minutes drops whole days and seconds. A
                                                        ' span of 24 hours or more loses its day part, and
                                                        ' 90 seconds counts as 1 minute.
                                                        NoMin = ts0.Hours * 60 + ts0.Minutes
                                                    Else
                                                        If NowDateCheck >= LeatNowDate And NowDateCheck <= LeatNowDate2 Then
                                                            Dim ts0 As TimeSpan
                                                            If NowDateCheck >= LeatNowDate Then
                                                                ts0 = NowDateCheck - LeatNowDate
                                                            Else
                                                                ts0 = LeatNowDate - NowDateCheck
                                                            End If
                                                            NoMin = ts0.Hours * 60 + ts0.Minutes
                                                        End If
                                                    End If
                                                End If

                                                ' Lateness up to and including Obj(2) minutes is
                                                ' forgiven. Example: NoMin = 25 and Obj(2) = 30
                                                ' stores 0. Pass 1 has no such allowance.
                                                If Val(NoMin) <= Obj(2) Then
                                                    NoMin = 0
                                                End If
                                            Else
                                                ' Pass 1 measures leaving early. Leaving at or after
                                                ' the end gives 0, leaving at or before the start
                                                ' counts the whole span, and anything in between
                                                ' counts the minutes from the punch to the end.
                                                ' Example: end 16:00 and last punch 15:40 gives
                                                ' NoMin = 20.
                                                If NowDateCheck >= LeatNowDate2 Then
                                                    NoMin = 0
                                                Else
                                                    If NowDateCheck <= LeatNowDate Then
                                                        Dim ts0 As TimeSpan
                                                        If LeatNowDate2 >= LeatNowDate Then
                                                            ts0 = LeatNowDate2 - LeatNowDate
                                                        Else
                                                            ts0 = LeatNowDate - LeatNowDate2
                                                        End If
                                                        NoMin = ts0.Hours * 60 + ts0.Minutes
                                                    Else
                                                        If NowDateCheck >= LeatNowDate And NowDateCheck <= LeatNowDate2 Then
                                                            Dim ts0 As TimeSpan
                                                            If NowDateCheck >= LeatNowDate2 Then
                                                                ts0 = NowDateCheck - LeatNowDate2
                                                            Else
                                                                ts0 = LeatNowDate2 - NowDateCheck
                                                            End If
                                                            NoMin = ts0.Hours * 60 + ts0.Minutes
                                                        End If
                                                    End If
                                                End If
                                            End If
                                            ' Pass 0 extra minutes: punching in before the start
                                            ' gives the minutes early, with TypeAvr = 1. Punching
                                            ' in at or after the end gives the minutes past the
                                            ' end, with TypeAvr = 2. In between gives 0.
                                            If x = 0 Then
                                                If NowDateCheck <= LeatNowDate Then
                                                    Dim xts0 As TimeSpan
                                                    xts0 = LeatNowDate - NowDateCheck
                                                    ExtraNo = xts0.Hours * 60 + xts0.Minutes
                                                    TypeAvr = 1
                                                Else
                                                    If NowDateCheck >= LeatNowDate2 Then
                                                        Dim xts0 As TimeSpan
                                                        xts0 = NowDateCheck - LeatNowDate2
                                                        ExtraNo = xts0.Hours * 60 + xts0.Minutes
                                                        TypeAvr = 2
                                                    Else
                                                        If NowDateCheck >= LeatNowDate And NowDateCheck <= LeatNowDate2 Then
                                                            ExtraNo = 0
                                                        Else

                                                        End If
                                                    End If
                                                End If
                                            Else
                                                ' Pass 1 combines with pass 0 through TypeAvr. When
                                                ' both punches fall after the end, the pass-0
                                                ' minutes are subtracted twice. Example: first punch
                                                ' 30 minutes after the end (ExtraNo 30, TypeAvr 2)
                                                ' and last punch 90 minutes after gives 90 - 30 - 30
                                                ' = 30.
                                                If NowDateCheck >= LeatNowDate2 Then
                                                    Dim xts0 As TimeSpan
                                                    xts0 = NowDateCheck - LeatNowDate2
                                                    If TypeAvr = 2 Then
                                                        ExtraNo = xts0.Hours * 60 + xts0.Minutes - ExtraNo - ExtraNo
                                                    Else
                                                        ExtraNo = xts0.Hours * 60 + xts0.Minutes
                                                    End If
                                                Else
                                                    ' For a last punch before the start: if pass 0 was
                                                    ' also before the start, ExtraNo - d - ExtraNo
                                                    ' leaves -d, the negative of the minutes before the
                                                    ' start; otherwise the result is d. A last punch
                                                    ' within the schedule gives 0.
                                                    If NowDateCheck <= LeatNowDate Then
                                                        Dim xts0 As TimeSpan
                                                        xts0 = LeatNowDate - NowDateCheck
                                                        If TypeAvr = 1 Then
                                                            ExtraNo = ExtraNo - (xts0.Hours * 60 + xts0.Minutes) - ExtraNo
                                                        Else
                                                            ExtraNo = xts0.Hours * 60 + xts0.Minutes
                                                        End If
                                                    Else
                                                        If NowDateCheck >= LeatNowDate And NowDateCheck <= LeatNowDate2 Then
                                                            ExtraNo = 0
                                                        Else

                                                        End If
                                                    End If

                                                End If
                                            End If


                                            ' Values follow the Add order: the two times, the
                                            ' minutes, employee, period number, department, empty
                                            ' notes, day, punch time and pass, then the fixed
                                            ' TypeAtten 2 and MuLeat 1.
                                            .Parameters(0).Value = Format((Obj(0)), "HH:mm:ss")
                                            .Parameters(1).Value = Format((Obj(1)), "HH:mm:ss")
                                            .Parameters(2).Value = NoMin
                                            .Parameters(3).Value = TbAtt.Rows(J)("EmployeeCode").ToString
                                            .Parameters(4).Value = i1
                                            .Parameters(5).Value = TbAtt.Rows(J)("DepartmentID").ToString
                                            .Parameters(6).Value = ""
                                            .Parameters(7).Value = (DateFromValue)
                                            ' Characters 11 to 18 of a yyyy/MM/dd HH:mm:ss value
                                            ' are its HH:mm:ss part, so NoDateCheck must have at
                                            ' least 19 characters in that layout here.
                                            .Parameters(8).Value = NoDateCheck.Substring(11, 8)
                                            .Parameters(9).Value = x
                                            .Parameters(10).Value = 2
                                            .Parameters(11).Value = ExtraNo
                                            .Parameters(12).Value = 1
                                            k = .ExecuteNonQuery
                                        End If
                                    Next
                                End If
                            Next
                        End With
                        ' Runs once for each employee-day whose period rows were missing, whether
                        ' or not any insert happened, and marks all of that day's punches for the
                        ' employee as Done.
                        With Cmd
                            .Parameters.Clear()
                            .CommandText = "Update AttendanceEmployessAutomated set Done='True' where EmployeeCode=@EmployeeCode and DateInsert=@DateInsert"
                            .Parameters.AddWithValue("@EmployeeCode", TbAtt.Rows(J)("EmployeeCode").ToString)
                            .Parameters.AddWithValue("@DateInsert", If(DateFromValue, ""))
                            k = .ExecuteNonQuery
                        End With
                    End If
                Next
                ' DateAdd accepts the text date, and the result is formatted back to yyyy/MM/dd so
                ' the text comparison in the While stays valid.
                DateFromValue = Format(DateAdd("D", 1, DateFromValue), "yyyy/MM/dd")
            End While

            ' Shown only after every day and employee has been handled; an exception skips it and
            ' shows its own message instead.
            MessageBox.Show(GetMsg("TransferDataWezird"), GetMsg("HeaderRepN"))
            Cmd.Dispose()
            Con.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        Finally
            ' Finally repeats the cleanup so the command and connection are also released after an
            ' error; on success they were already closed above.
            If Cmd IsNot Nothing Then Cmd.Dispose()
            If Con IsNot Nothing Then Con.Close()
        End Try

    End Function
    ''' <summary>
    ''' Fills COMBO with distinct FIELD, FIELD1 pairs from TABLE where FIELD2 equals FIELD3, sorted
    ''' by FIELD1. The list shows FIELD and returns FIELD1 as the selected value.
    ''' </summary>
    Public Sub FILLCOMBOBOXORDER6(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object)
        Try
            Dim CMP As New DataSet
            Dim CMBSQL As String
            ' Table and column names are pasted into the SQL text, so they must be valid names.
            ' Only the compared value is passed as a parameter, and Nothing is sent as an empty
            ' string.
            CMBSQL = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FieldValue Order By  " & FIELD1 & " "
            Dim ADP As New SqlDataAdapter(CMBSQL, SqlConstring)
            ADP.SelectCommand.Parameters.AddWithValue("@FieldValue", If(FIELD3, ""))
            ADP.Fill(CMP, "TBL")
            ' COMBO is late-bound, so any control with DataSource, DisplayMember and ValueMember
            ' works. Any other object fails at run time, and the error reaches the message box.
            COMBO.DataSource = CMP.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            ADP.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        End Try
    End Sub
    ''' <summary>
    ''' Adds one to CopyNo on every AllInvoices row that matches the branch, form value and invoice
    ''' ID; if nothing matches, nothing changes. The connection opens before the Try, so an open
    ''' failure goes to the caller. A failed update only shows its message, and cleanup still runs.
    ''' </summary>
    Function UpdateCopayInNo(ByVal InvoiceIDR As String, ByVal BranchID As String, ByVal Frm As String)
        Dim Cmd As SqlCommand
        Dim ConpCopy As New SqlConnection
        ConpCopy.ConnectionString = SqlConstring
        If ConpCopy.State = ConnectionState.Closed Then ConpCopy.Open()
        Cmd = New SqlCommand
        With Cmd
            .Connection = ConpCopy
            .CommandType = CommandType.Text
        End With
        Try
            With Cmd
                .Parameters.Clear()
                .CommandText = "Update AllInvoices Set  CopyNo =CopyNo+1 where BranchID=@BranchID and FrmValue=@Frm and InvoiceID=@InvoiceID"
                .Parameters.AddWithValue("@BranchID", BranchID)
                .Parameters.AddWithValue("@Frm", Frm)
                .Parameters.AddWithValue("@InvoiceID", InvoiceIDR)
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        End Try
        Cmd.Dispose()
        ConpCopy.Close()
    End Function
    ''' <summary>
    ''' Follows the same pattern as UpdateCopayInNo, applied to PrintCopyNo in AllVouchers, with
    ''' InvoiceIDR matched against VoucherCode.
    ''' </summary>
    Function UpdateCopayVoNo(ByVal InvoiceIDR As String, ByVal BranchID As String, ByVal Frm As String)
        Dim Cmd As SqlCommand
        Dim ConpCopy As New SqlConnection
        ConpCopy.ConnectionString = SqlConstring
        If ConpCopy.State = ConnectionState.Closed Then ConpCopy.Open()
        Cmd = New SqlCommand
        With Cmd
            .Connection = ConpCopy
            .CommandType = CommandType.Text
        End With
        Try
            With Cmd
                .Parameters.Clear()
                .CommandText = "Update AllVouchers Set  PrintCopyNo =PrintCopyNo+1 where BranchID=@BranchID and FrmValueVoucher=@Frm and VoucherCode=@VoucherCode"
                .Parameters.AddWithValue("@BranchID", BranchID)
                .Parameters.AddWithValue("@Frm", Frm)
                .Parameters.AddWithValue("@VoucherCode", InvoiceIDR)
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        End Try
        Cmd.Dispose()
        ConpCopy.Close()
    End Function
    ''' <summary>
    ''' Follows the same pattern for FxiedAssets, matching only branch and asset code; InvoiceIDR
    ''' carries the asset code.
    ''' </summary>
    Function UpdateCopayFiexedNo(ByVal InvoiceIDR As String, ByVal BranchID As String)
        Dim Cmd As SqlCommand
        Dim ConpCopy As New SqlConnection
        ConpCopy.ConnectionString = SqlConstring
        If ConpCopy.State = ConnectionState.Closed Then ConpCopy.Open()
        Cmd = New SqlCommand
        With Cmd
            .Connection = ConpCopy
            .CommandType = CommandType.Text
        End With
        Try
            With Cmd
                .Parameters.Clear()
                .CommandText = "Update FxiedAssets Set  PrintCopyNo =PrintCopyNo+1 where BranchID=@BranchID and AssetCode=@AssetCode"
                .Parameters.AddWithValue("@BranchID", BranchID)
                .Parameters.AddWithValue("@AssetCode", InvoiceIDR)
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        End Try
        Cmd.Dispose()
        ConpCopy.Close()
    End Function

    ''' <summary>
    ''' Binds COMBO to MainData entries with form value 5 for the branch, showing MName and
    ''' returning MDCode.
    ''' </summary>
    Sub FillCostCenter(ByVal COMBO As Object, ByVal BrID As String)
        Try
            Dim ds As New DataSet
            Dim sql As String

            ' The NOT IN keeps only entries whose MDCode does not appear as the PerNo of any entry
            ' with the same branch and form. If any PerNo the subquery returns is NULL, NOT IN
            ' yields no rows at all.
            sql = "SELECT MDCode,MName,MName FROM MainData where MFrmValue=5 and MBranchID=@BrID and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=@BrID )"

            Dim da As New SqlDataAdapter(sql, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@BrID", BrID)
            da.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = "MName"
            COMBO.ValueMember = "MDCode"
            da.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
        End Try
    End Sub
    ''' <summary>
    ''' Stores No in the FromData user setting and saves the settings at once, so the value is
    ''' persisted immediately rather than waiting for a later save.
    ''' </summary>
    Function SaveSetting(ByVal No As String)
        My.Settings.FromData = No
        My.Settings.Save()
    End Function


End Class
