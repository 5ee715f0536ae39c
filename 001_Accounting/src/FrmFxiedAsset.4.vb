' Builds a fixed-asset depreciation schedule in the Assets table of Tb1 and writes it to
' FxiedAssetsDetails. FillGridAccount drives the work in order: it loads the table's columns, then
' GetDepractionAssets computes rows for the main price from DtStart, TxtPrice and TxtPer. Next,
' GetDepractionAdd appends schedules for the additions listed in DataGridView1,
' SumDeprationAssetsMain merges rows that end on the same date, and SAVERECORDDEIALS replaces the
' stored rows. CmbTypeDep index 0 gives a fixed amount per period, with CmbType choosing monthly
' or year-end periods; any other CmbTypeDep index charges a share of the remaining book value.
' Dates pass between steps as "yyyy/MM/dd" strings.
Imports System.Data.SqlClient
Partial Public Class FrmFxiedAsset
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one row per period to the Assets table, starting at DTSt, until the remaining book
    ''' value rounds to 1 or less. Up to 1 can therefore stay undepreciated. Any exception ends the
    ''' loop silently and keeps the rows already added.
    ''' </summary>
    Public Sub GetDepractionAssets(ByVal DTSt As String, ByVal Price As String)
        Try
            Dim DTIsSub1 As String = DTSt
            Dim DTSet As String = ""
            Dim DateFirstMonthTo As String = ""
            ' RateM is an annual percentage. The monthly and year-end branches both divide it by
            ' 12 to get a monthly share.
            Dim RateM As String = Val(TxtPer.Text)
            Dim PricePerM As String = Val(Price)
            Dim DepSub As String = "0"
            Dim DepersaveNew As String = "0"
            Dim DepAddPeriod As String = "0"
            Dim BookingAmount As String = Val(Price)
            Dim PricePerY As String

            ' The first end date is the start plus one month (or one year), minus one day. A start
            ' on day 1 therefore ends on the last day of that month.
            If CmbType.SelectedIndex = 0 Then
                DateFirstMonthTo = Format(DateAdd("M", 1, DTIsSub1), "yyyy/MM/dd")
            Else
                DateFirstMonthTo = Format(DateAdd("yyyy", 1, DTIsSub1), "yyyy/MM/dd")
            End If
            DateFirstMonthTo = Format(DateAdd("d", -1, DateFirstMonthTo), "yyyy/MM/dd")

            Dim ResultInDays As Integer = 0
            Dim NowMonthFrom As String = Val(DTIsSub1.Substring(5, 2)) - 1
            Dim NumerOfM As String = 0
            If CmbTypeDep.SelectedIndex = 0 Then

                If CmbType.SelectedIndex = 0 Then

                    ResultInDays = 12
                    ' Example: price 1200 at rate 10 gives Amount 10 and RateDep 0.83 on every
                    ' row. Row n has AmountPer 10*(n-1), AmountCurr 10n and BookingAss 1200-10n,
                    ' so the loop stops after 120 rows at book value 0.
                    Do While Math.Round(Val(BookingAmount), 2) > 1

                        Dim NewRow As DataRow = Tb1.Tables("Assets").NewRow
                        NewRow("FromDate") = DTIsSub1
                        NewRow("ToDate") = DateFirstMonthTo
                        NewRow("RateDep") = Math.Round(Val(RateM) / ResultInDays, 2)


                        NewRow("Amount") = Math.Round(Val(PricePerM * RateM) / 100 / ResultInDays, 2)
                        ' The last row is cut to what is left, so BookingAss does not go below
                        ' zero.
                        If Val(BookingAmount) < Val(NewRow("Amount")) Then
                            NewRow("Amount") = Math.Round(Val(BookingAmount), 2)
                        End If

                        ' AmountPer holds depreciation accumulated before this row, and AmountCurr
                        ' holds it including this row.
                        NewRow("AmountPer") = Math.Round(Val(DepAddPeriod), 2)

                        NewRow("AmountCurr") = Math.Round(Val(NewRow("Amount")) + Val(NewRow("AmountPer")), 2)

                        NewRow("BookingAss") = Math.Round(Val(PricePerM) - Val(NewRow("AmountCurr")), 2)
                        NewRow("AddAmount") = 0
                        NewRow("CloV") = 0
                        DepAddPeriod = DepAddPeriod + NewRow("Amount")
                        BookingAmount = NewRow("BookingAss")
                        Tb1.Tables("Assets").Rows.Add(NewRow)

                        ' The next period starts one month later and ends the day before the
                        ' following month's start.
                        DTIsSub1 = Format(DateAdd("m", 1, DTIsSub1), "yyyy/MM/dd")
                        DateFirstMonthTo = Format(DateAdd("m", 1, DTIsSub1), "yyyy/MM/dd")
                        DateFirstMonthTo = Format(DateAdd("d", -1, DateFirstMonthTo), "yyyy/MM/dd")
                    Loop
                Else
                    'DepractionAssetsInYear
                    Do While Math.Round(Val(BookingAmount), 2) > 1

                        ' Months left in the calendar year, counting the start month, read from
                        ' characters 5-6 of the "yyyy/MM/dd" string. A start in month 4 gives 9,
                        ' and price 1200 at rate 10 then charges 1200*10/100/12*9 = 90. After
                        ' advancing, the start is in month 1, so each later row covers 12 months.
                        ResultInDays = 13 - Val(DTIsSub1.Substring(5, 2))
                        Dim NewRow As DataRow = Tb1.Tables("Assets").NewRow
                        DateFirstMonthTo = Format(DateAdd("m", ResultInDays, DTIsSub1), "yyyy/MM/dd")
                        DateFirstMonthTo = Format(DateAdd("d", -1, DateFirstMonthTo), "yyyy/MM/dd")
                        NewRow("FromDate") = DTIsSub1
                        NewRow("ToDate") = DateFirstMonthTo
                        ' Unlike the monthly branch, this branch stores the full annual rate in
                        ' RateDep.
                        NewRow("RateDep") = Math.Round(Val(RateM), 2)

                        NewRow("Amount") = Math.Round(Val(PricePerM * RateM) / 100 / 12 * ResultInDays, 2)
                        If Val(BookingAmount) < Val(NewRow("Amount")) Then
                            NewRow("Amount") = Math.Round(Val(BookingAmount), 2)
                        End If

                        NewRow("AmountPer") = Math.Round(Val(DepAddPeriod), 2)

                        NewRow("AmountCurr") = Math.Round(Val(NewRow("Amount")), 2) + Math.Round(Val(NewRow("AmountPer")), 2)

                        NewRow("BookingAss") = Math.Round(Val(PricePerM), 2) - Math.Round(Val(NewRow("AmountCurr")), 2)

                        NewRow("AddAmount") = 0
                        NewRow("CloV") = 0
                        DepAddPeriod = DepAddPeriod + NewRow("Amount")
                        BookingAmount = NewRow("BookingAss")
                        Tb1.Tables("Assets").Rows.Add(NewRow)

                        DTIsSub1 = Format(DateAdd("m", ResultInDays, DTIsSub1), "yyyy/MM/dd")
                        DateFirstMonthTo = Format(DateAdd("m", 12, DTIsSub1), "yyyy/MM/dd")
                        DateFirstMonthTo = Format(DateAdd("d", -1, DateFirstMonthTo), "yyyy/MM/dd")
                    Loop
                End If
            Else

                'SubAnnualback
                PricePerY = Val(PricePerM)
                ' PricePerY is the base charged each year. It begins at the price and is replaced
                ' by the book value at the end of each pass.
                Do While Math.Round(Val(BookingAmount), 2) > 1

                    ResultInDays = 13 - Val(DTIsSub1.Substring(5, 2))

                    Dim NewRow As DataRow = Tb1.Tables("Assets").NewRow
                    DateFirstMonthTo = Format(DateAdd("m", ResultInDays, DTIsSub1), "yyyy/MM/dd")
                    DateFirstMonthTo = Format(DateAdd("d", -1, DateFirstMonthTo), "yyyy/MM/dd")
                    NewRow("FromDate") = DTIsSub1
                    NewRow("ToDate") = DateFirstMonthTo

                    NewRow("RateDep") = Math.Round(Val(RateM), 2)

                    ' DepSub restarts for each period. DepersaveNew is not reset, so it totals
                    ' every addition up to this period and keeps BookingAss including earlier
                    ' additions.
                    DepSub = 0
                    For R As Integer = 0 To DataGridView1.Rows.Count - 1
                        If DataGridView1.Rows(R).Cells("DateAddGr").Value >= NewRow("FromDate") And DataGridView1.Rows(R).Cells("DateAddGr").Value <= NewRow("ToDate") Then
                            DTSet = DataGridView1.Rows(R).Cells("DateAddGr").Value
                            ' Counts months from the addition's month to the period end,
                            ' inclusive. An addition in month 10 with a period ending in month 12
                            ' gives 3; at price 600 and rate 10 it adds 600*10/100/12*3 = 15 to
                            ' DepSub.
                            NumerOfM = DateDiff("M", DTSet, NewRow("ToDate")) + 1
                            DepSub = Val(DepSub) + Val(Val(DataGridView1.Rows(R).Cells("PriceAdded").Value) * Val(RateM) / 100 / 12 * NumerOfM)

                            DepersaveNew = Math.Round(Val(DepersaveNew) + Val(DataGridView1.Rows(R).Cells("PriceAdded").Value), 2)
                        End If
                    Next


                    ' This amount is not capped at the remaining value. The loop ends only when
                    ' the shrinking book value rounds to 1 or less.
                    NewRow("Amount") = Math.Round(Val(PricePerY * RateM) / 100 / 12 * ResultInDays + Val(DepSub), 2)
                    NewRow("AmountPer") = Math.Round(Val(DepAddPeriod), 2)
                    NewRow("AmountCurr") = Math.Round(Val(NewRow("Amount")) + Val(NewRow("AmountPer")), 2)

                    NewRow("BookingAss") = Math.Round(Val(PricePerM) + Val(DepersaveNew) - Val(NewRow("AmountCurr")), 2)

                    NewRow("AddAmount") = 0
                    NewRow("CloV") = 0
                    DepAddPeriod = DepAddPeriod + NewRow("Amount")
                    BookingAmount = NewRow("BookingAss")
                    ' Charging the next year on the book value makes each year's amount smaller
                    ' than the last.
                    PricePerY = NewRow("BookingAss")
                    Tb1.Tables("Assets").Rows.Add(NewRow)

                    DTIsSub1 = Format(DateAdd("m", ResultInDays, DTIsSub1), "yyyy/MM/dd")


                    DateFirstMonthTo = Format(DateAdd("m", 12, DTIsSub1), "yyyy/MM/dd")
                    DateFirstMonthTo = Format(DateAdd("d", -1, DateFirstMonthTo), "yyyy/MM/dd")
                Loop
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs only for the fixed-amount method. Each grid addition gets its own schedule, starting at
    ''' its own date and appended to the same table. The other method folds additions into the main
    ''' loop instead.
    ''' </summary>
    Public Sub GetDepractionAdd()
        Try

            If CmbTypeDep.SelectedIndex = 0 Then

                For I As Integer = 0 To DataGridView1.Rows.Count - 1
                    GetDepractionAssets(DataGridView1.Rows(I).Cells("DateAddGr").Value, Val(DataGridView1.Rows(I).Cells("PriceAdded").Value))
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Merges rows with equal ToDate text into the first such row and blanks ToDate on the others.
    ''' Blanked rows are skipped both here and when saving. Rows ending on different days stay
    ''' separate: in monthly periods, an addition made on day 15 ends its periods on day 14, not on
    ''' a month end.
    ''' </summary>
    Public Function SumDeprationAssetsMain()

        For I As Integer = 0 To Tb1.Tables("Assets").Rows.Count - 1
            Dim DepSub As String = 0
            Dim DepIdle As String = 0
            Dim DepPeriodAdded As String = 0
            Dim DepCurrent As String = 0
            If Not Tb1.Tables("Assets").Rows(I).Item("ToDate") = "" Then
                For I2 As Integer = 0 To Tb1.Tables("Assets").Rows.Count - 1
                    ' I <> I2 keeps a row from adding its own amounts to itself. RateDep and
                    ' FromDate of the kept row are left as they were.
                    If I <> I2 And Tb1.Tables("Assets").Rows(I).Item("ToDate") = Tb1.Tables("Assets").Rows(I2).Item("ToDate") Then
                        DepSub += Val(Tb1.Tables("Assets").Rows(I2).Item("Amount"))
                        DepIdle += Val(Tb1.Tables("Assets").Rows(I2).Item("AmountPer"))
                        DepPeriodAdded += Val(Tb1.Tables("Assets").Rows(I2).Item("AmountCurr"))
                        DepCurrent += Val(Tb1.Tables("Assets").Rows(I2).Item("BookingAss"))
                        Tb1.Tables("Assets").Rows(I2).Item("ToDate") = ""
                    End If
                Next
                Tb1.Tables("Assets").Rows(I).Item("Amount") = Math.Round(Val(Tb1.Tables("Assets").Rows(I).Item("Amount")) + Val(DepSub), 2)
                Tb1.Tables("Assets").Rows(I).Item("AmountPer") = Math.Round(Val(Tb1.Tables("Assets").Rows(I).Item("AmountPer")) + Val(DepIdle), 2)

                Tb1.Tables("Assets").Rows(I).Item("AmountCurr") = Math.Round(Val(Tb1.Tables("Assets").Rows(I).Item("AmountCurr")) + Val(DepPeriodAdded), 2)
                Tb1.Tables("Assets").Rows(I).Item("BookingAss") = Math.Round(Val(Tb1.Tables("Assets").Rows(I).Item("BookingAss")) + Val(DepCurrent), 2)

            End If
        Next

    End Function
    Private Sub FillGridAccount()
        Dim SqlConn As New SqlConnection
        Try

            Dim sqlDA As SqlDataAdapter
            Dim StrRecord As String = ""
            SqlConn.ConnectionString = SqlConstring
            SqlConn.Open()
            ' Aliasing AccAmount and adding 0 as CloV gives the filled table exactly the column
            ' names the schedule code writes. The ID=0 filter serves only to obtain that
            ' structure.
            StrRecord = "Select FromDate,ToDate,AccAmount as RateDep,AccAmount as Amount ,AccAmount as AmountPer,AccAmount as AmountCurr,AccAmount as BookingAss,0 as CloV,AddAmount from FxiedAssetsDetails Where ID=0"
            sqlDA = New SqlDataAdapter(StrRecord, SqlConn)
            ' Clearing first rebuilds the schedule from scratch instead of adding to rows from an
            ' earlier run.
            Tb1.Clear()
            sqlDA.Fill(Tb1, "Assets")
            SqlConn.Close()
            ' The order is required: merging needs the main and addition rows already present, and
            ' saving relies on merged rows having blank ToDate.
            GetDepractionAssets(DtStart.Text, Val(TxtPrice.Text))
            GetDepractionAdd()
            SumDeprationAssetsMain()
            SAVERECORDDEIALS()
        Catch ex As Exception
            ' Errors from any step, including those rethrown by SAVERECORDDEIALS, end here as a
            ' message.
            MsgBox(ex.Message)
        Finally
            SqlConn.Close()
        End Try
    End Sub
    Public Sub SAVERECORDDEIALS()
        Dim SqlCmd1 As SqlCommand
        Dim SqlConn1 As New SqlConnection
        SqlConn1.ConnectionString = SqlConstring
        Try
        If SqlConn1.State = ConnectionState.Closed Then
            SqlConn1.Open()
        End If
        SqlCmd1 = New SqlCommand
        SqlCmd1.Connection = SqlConn1
        SqlCmd1.CommandType = CommandType.Text
        ' All rows for this asset and branch are deleted first, so saving again replaces the
        ' schedule. Errors of this delete and of the inserts below reach the caller, which shows
        ' them.
        SqlCmd1.CommandText = "Delete  from FxiedAssetsDetails where AssetID=@AssetID and BranchID=@BranchID"
        SqlCmd1.Parameters.AddWithValue("@AssetID", TxtID.Text)
        SqlCmd1.Parameters.AddWithValue("@BranchID", BranchID)
        Dim RowCount As Integer = SqlCmd1.ExecuteNonQuery
        Try
            If Tb1.Tables("Assets").Rows.Count > 0 Then
                For RowAss As Integer = 0 To Tb1.Tables("Assets").Rows.Count - 1
                    If Not Tb1.Tables("Assets").Rows(RowAss).Item("ToDate") = "" Then

                        ' The command object is reused, so parameters from the delete or the
                        ' previous insert must be removed before new ones are added.
                        SqlCmd1.Parameters.Clear()

                        ' AssetNo is fetched again for each row, after the previous row's insert
                        ' has run.
                        Dim Assets1 As String = Clsmain.MaxRecord4("FxiedAssetsDetails", "AssetNo", "BranchID", BranchID)

                        ' SubAmount and Done are fixed at 0 and 'False'. FexidAmount receives the
                        ' main price on every row, whichever schedule the row came from.
                        SqlCmd1.CommandText = "INSERT INTO FxiedAssetsDetails ([AssetID]  ,[FromDate],[ToDate]  ,[RateM] ,[AccAmount]  ,[PerAmount] ,[NewAmount]    ,[BookAmount]  ,[AddAmount]    ,[SubAmount]   ,[Done]  ,[FexidAmount]   ,[FinancialID],[AssetNo],[BranchID],[FromDateHi],[ToDateHi]) values (@AssetID,@FromDate,@ToDate,@RateM,@AccAmount,@PerAmount,@NewAmount,@BookAmount,@AddAmount,0,'False',@FexidAmount,@FinancialID,@AssetNo,@BranchID,@FromDateHi,@ToDateHi)"
                        SqlCmd1.Parameters.AddWithValue("@AssetID", TxtID.Text)
                        SqlCmd1.Parameters.AddWithValue("@FromDate", Tb1.Tables("Assets").Rows(RowAss).Item("FromDate").ToString)
                        SqlCmd1.Parameters.AddWithValue("@ToDate", Tb1.Tables("Assets").Rows(RowAss).Item("ToDate").ToString)
                        SqlCmd1.Parameters.AddWithValue("@RateM", Math.Round(Val(Tb1.Tables("Assets").Rows(RowAss).Item("RateDep").ToString), 2))
                        SqlCmd1.Parameters.AddWithValue("@AccAmount", Math.Round(Val(Tb1.Tables("Assets").Rows(RowAss).Item("Amount").ToString), 2))
                        SqlCmd1.Parameters.AddWithValue("@PerAmount", Math.Round(Val(Tb1.Tables("Assets").Rows(RowAss).Item("AmountPer").ToString), 2))
                        SqlCmd1.Parameters.AddWithValue("@NewAmount", Math.Round(Val(Tb1.Tables("Assets").Rows(RowAss).Item("AmountCurr").ToString), 2))
                        SqlCmd1.Parameters.AddWithValue("@BookAmount", Math.Round(Val(Tb1.Tables("Assets").Rows(RowAss).Item("BookingAss").ToString), 2))
                        SqlCmd1.Parameters.AddWithValue("@AddAmount", Math.Round(Val(Tb1.Tables("Assets").Rows(RowAss).Item("AddAmount").ToString), 2))
                        SqlCmd1.Parameters.AddWithValue("@FexidAmount", Val(TxtPrice.Text))
                        SqlCmd1.Parameters.AddWithValue("@FinancialID", FinancialID)
                        SqlCmd1.Parameters.AddWithValue("@AssetNo", Assets1)
                        SqlCmd1.Parameters.AddWithValue("@BranchID", BranchID)
                        ' CalnderID chooses which Clsmain converter fills the FromDateHi and
                        ' ToDateHi columns from the same FromDate and ToDate text.
                        If CalnderID = 0 Then
                            SqlCmd1.Parameters.AddWithValue("@FromDateHi", Clsmain.ConvertDateCalendarH(Tb1.Tables("Assets").Rows(RowAss).Item("FromDate").ToString))
                            SqlCmd1.Parameters.AddWithValue("@ToDateHi", Clsmain.ConvertDateCalendarH(Tb1.Tables("Assets").Rows(RowAss).Item("ToDate").ToString))
                        Else
                            SqlCmd1.Parameters.AddWithValue("@FromDateHi", Clsmain.ConvertDateCalendarG(Tb1.Tables("Assets").Rows(RowAss).Item("FromDate").ToString))
                            SqlCmd1.Parameters.AddWithValue("@ToDateHi", Clsmain.ConvertDateCalendarG(Tb1.Tables("Assets").Rows(RowAss).Item("ToDate").ToString))
                        End If
                        RowCount = SqlCmd1.ExecuteNonQuery
                    End If
                Next
            End If
        Catch ex As Exception
            ' Rethrowing passes the error to the caller, while the outer Finally still closes the
            ' connection.
            Throw
        End Try
        Finally
            SqlConn1.Close()
        End Try
    End Sub
End Class
