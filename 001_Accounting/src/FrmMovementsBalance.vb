' Builds a period-by-period debit, credit and running-balance table for one account over the
' branches typed in CmbBranch, shows it in DGVINVOICE and can pass it to a report.
' LoadDispaySearchAddItem drives the whole run: it reshapes the table, InsertDate adds one row per
' monthly period, ForEachItems fills each row's amounts through SumNet, SumTN writes running
' balances, then ADDLine and ADDTotal append a separator and a total row. The dataset Tb, with its
' "MovementBalance" table, is the single store read by the grid, the totals and the printed
' report, so these steps must run in this order.
Imports System.Data.SqlClient
Public Class FrmMovementsBalance

    Dim Clsmain As New Classes.ClsClasses
    Private Tb As New DataSet
    Private Ad As SqlDataAdapter
    Private cmd As SqlCommandBuilder
    Private Tb1 As New DataTable
    Private Ad1 As SqlDataAdapter
    Private cmd1 As SqlCommandBuilder
    ''' <summary>
    ''' Month-walk state for InsertDate: D is the month offset from DtFrom, DL and DE hold the
    ''' current period start and end as yyyy/MM/dd text, Add is the DateAdd interval and day is the
    ''' step per period.
    ''' </summary>
    Private D As Int32
    Private DL As String
    Private DE As String
    Private Add As String
    Private day As Int32

    Private Sub FrmMovementsBalance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The start date comes from the stored setting "D", before Shown builds the first report.
        DtFrom.Text = Clsmain.GetSetting("D")
    End Sub

    ''' <summary>
    ''' Each control is enabled only if PermissionString grants its permission number, so this must
    ''' run after Shown has loaded PermissionString.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        Dim ClsPer As New Classes.ClsPermissions

        CmbBranch.Enabled = ClsPer.HasPermission(PermissionString, 473)
        BtnShow.Enabled = ClsPer.HasPermission(PermissionString, 403)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 404)
    End Sub
    ''' <summary>
    ''' F7 rebuilds the table, F4 prints only when the print button is enabled, and Escape closes
    ''' the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then LoadDispaySearchAddItem()
        If keyData = Keys.F4 Then If Me.BtnPrint.Enabled = True Then BTNPRINTED()
        If keyData = Keys.Escape Then Me.Close()
    End Function
    Private Sub LoadDispaySearchAddItem()
        Dim frm As New Classes.FrmPleaseWait
        frm.Show()
        Application.DoEvents()
        Try
            ' A True result from GetBalanceAcc aborts the run with the not-active message; the
            ' wait form is closed first so it does not stay open behind the message box.
            If Clsmain.GetBalanceAcc(CmbAccountName.Text, PermissionStringAcc) Then
                Clsmain.DBOperation()
                frm.Close()
                MessageBox.Show(Clsmain.GetMsg("NotActiveAccount"), Clsmain.GetMsg("HeaderRepN"))
                Exit Sub
            End If
            Dim b As String = ""
            Dim c As String = ""
            ' The query only shapes the table: CASIN is aliased into the four amount columns so
            ' they share one type. Tb.Clear before Fill drops rows from any earlier run.
            Ad = New SqlDataAdapter("SELECT  FromDate,ToDate , CASIN as DeB, CASIN as CrB, CASIN As MoB, CASIN as ToB  FROM ViewMovementsItems where FrmValue=0 ", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb, "MovementBalance")
            DGVINVOICE.DataSource = Tb.Tables("MovementBalance")
            ' Order matters: amounts need the period rows, running balances need the amounts, and
            ' the total row sums the grid, which already holds the separator row.
            InsertDate()
            ForEachItems()
            SumTN()
            ADDLine()
            ADDTotal()
            MoveRow()
        Catch ex As Exception
        End Try
        Clsmain.DBOperation()
        frm.Close()
    End Sub
    ''' <summary>
    ''' Selecting the last row scrolls the grid down to the total row.
    ''' </summary>
    Private Sub MoveRow()
        Try
            If DGVINVOICE.Rows.Count > 0 Then
                DGVINVOICE.CurrentCell = DGVINVOICE("FromDate", DGVINVOICE.Rows.Count - 1)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Running balance: each row's ToB is the sum of DeB minus CrB over that row and all rows above
    ''' it. For example, rows with (100, 40) then (0, 30) give ToB 60 and then 30. Only the stored
    ''' value is rounded; TN itself keeps full precision.
    ''' </summary>
    Function SumTN()
        Dim TN As Object = 0
        For i As Integer = 0 To Tb.Tables("MovementBalance").Rows.Count - 1
            TN = Val(Tb.Tables("MovementBalance").Rows(i).Item("Deb")) - Val(Tb.Tables("MovementBalance").Rows(i).Item("CrB")) + Val(TN)
            Tb.Tables("MovementBalance").Rows(i).Item("ToB") = Math.Round(Val(TN), 2)
        Next
        Return TN
    End Function

    Private Sub DGVINVOICE_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVINVOICE.CellDoubleClick
        ' Rows after the separator have no Sr number, so double-clicking the separator or total
        ' row opens nothing. The statement opens for the login BranchID, not for the branches
        ' typed in CmbBranch.
        If Me.DGVINVOICE.CurrentRow.Cells("Sr").Value.ToString = "" Then Exit Sub
        Dim Trs As New FrmReportOfStatmentAccount
        Trs.AccNID = CmbAccountName.Text
        Trs.BrID = (BranchID)
        Trs.CoID = 0
        Trs.MdiParent = Me.MdiParent
        Trs.Show()
    End Sub
    ''' <summary>
    ''' Sr is renumbered from 0 on every add. Numbering stops at the separator row, which is marked
    ''' by "=========" in ToDate, so the separator and the total row below it stay unnumbered.
    ''' </summary>
    Private Sub DGVINVOICE_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICE.RowsAdded
        Try
            Dim D As Integer = 0
            For Each DR As DataGridViewRow In DGVINVOICE.Rows
                If DR.IsNewRow Then
                ElseIf DR.Cells("ToDate").Value.ToString = "=========" Then
                    Exit Sub
                Else
                    DR.Cells("Sr").Value = D
                    D += 1
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The separator carries zero amounts, so SUMTotal adds nothing for it.
    ''' </summary>
    Private Sub ADDLine()
        Try
            Dim drNew As DataRow = Tb.Tables("MovementBalance").NewRow
            drNew("FromDate") = "========="
            drNew("ToDate") = "========="
            drNew("DeB") = 0
            drNew("CrB") = 0
            drNew("MoB") = 0
            drNew("ToB") = 0
            Tb.Tables("MovementBalance").Rows.Add(drNew)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the Val of each grid cell in column Filed to the starting TN, skipping DBNull cells.
    ''' The opening-balance row is counted too, so totals include the opening amounts.
    ''' </summary>
    Function SUMTotal(ByVal TN As String, ByVal Filed As String)
        For Each r As DataGridViewRow In DGVINVOICE.Rows
            If IsDBNull(r.Cells("" & Filed & "").Value) Then Continue For
            TN = Val(r.Cells("" & Filed & "").Value) + Val(TN)
        Next
        Return Math.Round(Val(TN), 2)
    End Function
    Private Sub DGVINVOICE_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICE.CellFormatting
        Try
            ' Positive balances are shaded pink and negative ones yellow; zero keeps the default
            ' colour.
            If DGVINVOICE.Rows(e.RowIndex).Cells("ToB").Value > 0 Then
                DGVINVOICE.Item(Me.DGVINVOICE.Columns("ToB").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.LightPink
            ElseIf DGVINVOICE.Rows(e.RowIndex).Cells("ToB").Value < 0 Then
                DGVINVOICE.Item(Me.DGVINVOICE.Columns("ToB").Index, DGVINVOICE.Rows(e.RowIndex).Index).Style.BackColor = Color.Yellow
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The total row's ToB equals the summed MoB, that is total debit minus total credit, the same
    ''' figure SumTN reaches on the last period row. For example, MoB values 60 and -30 give a total
    ''' of 30.
    ''' </summary>
    Private Sub ADDTotal()
        Try
            Dim drNew As DataRow = Tb.Tables("MovementBalance").NewRow
            drNew("ToDate") = Clsmain.GetMsg("TotalN")
            drNew("DeB") = SUMTotal(0, "DeB")
            drNew("CrB") = SUMTotal(0, "CrB")
            drNew("MoB") = SUMTotal(0, "MoB")
            drNew("ToB") = drNew("MoB")
            Tb.Tables("MovementBalance").Rows.Add(drNew)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' DTTo and the yyyy/MM/dd strings are compared as text, so period order holds only when
    ''' DTTo.Text uses that same layout. If DTTo is before DtFrom, the loop adds no period rows.
    ''' </summary>
    Private Sub InsertDate()
        Try
            D = 0
            Add = "M"
            day = 1
            DL = Format(DateAdd("" & Add & "", D, Me.DtFrom.Text), "yyyy/MM/dd")
            DE = Format(DateAdd("" & Add & "", D + day, Me.DtFrom.Text), "yyyy/MM/dd")
            ' When the start-balance box is unchecked, an opening row ending the day before DtFrom
            ' is added. Its "-" FromDate makes SumNet run the opening-balance queries.
            If Not ChKStartBalance.Checked Then
                Dim drNew As DataRow = Tb.Tables("MovementBalance").NewRow
                drNew("FromDate") = "-"
                drNew("ToDate") = Format(DateAdd("D", -1, Me.DtFrom.Text), "yyyy/MM/dd")
                drNew("DeB") = 0
                drNew("CrB") = 0
                drNew("MoB") = 0
                drNew("ToB") = 0
                Tb.Tables("MovementBalance").Rows.Add(drNew)
            End If
            ' Each pass emits one month starting on DtFrom's day of month. For example, with a
            ' start on the 15th and an end on the 20th of the next month, the first row runs from
            ' the 15th to the 14th of the next month, and the second from that next 15th to DTTo.
            Do While DTTo.Text >= DL
                If DTTo.Text > DE Then
                    DL = Format(DateAdd("" & Add & "", D, Me.DtFrom.Text), "yyyy/MM/dd")
                    DE = Format(DateAdd("" & Add & "", D + day, Me.DtFrom.Text), "yyyy/MM/dd")
                    DE = Format(DateAdd("D", -1, DE), "yyyy/MM/dd")
                    Dim drNew As DataRow = Tb.Tables("MovementBalance").NewRow
                    drNew("FromDate") = DL
                    drNew("ToDate") = DE
                    drNew("DeB") = 0
                    drNew("CrB") = 0
                    drNew("MoB") = 0
                    drNew("ToB") = 0
                    Tb.Tables("MovementBalance").Rows.Add(drNew)
                    DL = Format(DateAdd("" & Add & "", D + day, Me.DtFrom.Text), "yyyy/MM/dd")
                    D += day
                    DE = Format(DateAdd("" & Add & "", D + day, Me.DtFrom.Text), "yyyy/MM/dd")
                ElseIf DTTo.Text <= DE Then
                    Dim drNew As DataRow = Tb.Tables("MovementBalance").NewRow
                    drNew("FromDate") = Format(DateAdd("" & Add & "", D, Me.DtFrom.Text), "yyyy/MM/dd")
                    drNew("ToDate") = DTTo.Text
                    drNew("DeB") = 0
                    drNew("CrB") = 0
                    drNew("MoB") = 0
                    drNew("ToB") = 0
                    Tb.Tables("MovementBalance").Rows.Add(drNew)
                    Exit Sub
                End If
            Loop
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each row needs two queries: type 0 fills DeB with debits and type 1 fills CrB with credits.
    ''' MoB is then their difference.
    ''' </summary>
    Public Sub ForEachItems()
        For i As Integer = 0 To Tb.Tables("MovementBalance").Rows.Count - 1
            SumNet(i, "DeB", Tb.Tables("MovementBalance").Rows(i)("FromDate"), Tb.Tables("MovementBalance").Rows(i)("ToDate"), 0)
            SumNet(i, "CrB", Tb.Tables("MovementBalance").Rows(i)("FromDate"), Tb.Tables("MovementBalance").Rows(i)("ToDate"), 1)
            Tb.Tables("MovementBalance").Rows(i)("MoB") = Val(Tb.Tables("MovementBalance").Rows(i)("DeB")) - Val(Tb.Tables("MovementBalance").Rows(i)("CrB"))
        Next
    End Sub
    Private Function BranchParams(ByVal sqlcmd As SqlCommand) As String
        Dim Names As New List(Of String)
        Dim Parts() As String = CmbBranch.Text.Split(CChar(","))
        For n As Integer = 0 To Parts.Length - 1
            If Parts(n).Trim = "" Then Continue For
            Names.Add("@Br" & n)
            sqlcmd.Parameters.AddWithValue("@Br" & n, Parts(n).Trim)
        Next
        Return String.Join(",", Names)
    End Function
    ''' <summary>
    ''' Writes NS plus NM into column Net of row I. For the opening row, NS is the start balance
    ''' from AccountBalance and NM is the movement dated before ToDate. For a period row, NS is the
    ''' movement from FromDate to ToDate inclusive and NM is 0. A NULL sum reads as "" and so
    ''' becomes 0. Any error leaves the cell at the 0 that InsertDate set.
    ''' </summary>
    Function SumNet(ByVal I As Int32, ByVal Net As String, ByVal FromDate As String, ByVal ToDate As String, ByVal Type As String)
        Try
            Dim ComStr As String = ""
            Dim sqlcon As New SqlConnection
            sqlcon.ConnectionString = SqlConstring
            Dim sqlcmd As New SqlCommand
            sqlcmd.Connection = sqlcon
            If sqlcon.State = ConnectionState.Closed Then sqlcon.Open()
            Dim BranchList As String = BranchParams(sqlcmd)
            sqlcmd.Parameters.AddWithValue("@AccID", CmbAccountName.Text)
            sqlcmd.Parameters.AddWithValue("@FromDate", FromDate)
            sqlcmd.Parameters.AddWithValue("@ToDate", ToDate)
            If Type = "0" Then
                If FromDate = "-" Then
                    ' TreeAccount anchors both correlated subqueries to the one account row, so
                    ' the opening row returns a single line.
                    sqlcmd.CommandText = "Select (Select Sum(isnull(StartDebit,0)) from AccountBalance where AccID =TreeAccount.AccID and  BranchID in (" & BranchList & ")) as NS,(Select Sum(isnull(Debit,0)) from TrialBal where AccID = TreeAccount.AccID and  BranchID in (" & BranchList & ") and DateGr <@ToDate) as NM from TreeAccount Where AccID=@AccID"
                Else
                    sqlcmd.CommandText = "Select Sum(isnull(Debit,0)) AS NS,0 as NM from TrialBal where AccID = @AccID and  BranchID in (" & BranchList & ") and DateGr >=@FromDate and DateGr <=@ToDate"
                End If
            ElseIf Type = "1" Then
                If FromDate = "-" Then
                    sqlcmd.CommandText = "Select (Select Sum(isnull(StartCredit,0)) from AccountBalance where AccID =TreeAccount.AccID and  BranchID in (" & BranchList & ")) as NS,(Select Sum(isnull(Credit,0)) from TrialBal where AccID = TreeAccount.AccID and  BranchID in (" & BranchList & ") and DateGr <@ToDate) as NM from TreeAccount Where AccID=@AccID"
                Else
                    sqlcmd.CommandText = "Select Sum(isnull(Credit,0)) as NS,0 as NM from TrialBal where AccID = @AccID and  BranchID in (" & BranchList & ") and DateGr >=@FromDate and DateGr <=@ToDate"
                End If
            End If
            ' If no row is read, the cell keeps its earlier value.
            Dim dr As SqlDataReader = sqlcmd.ExecuteReader
            If dr.Read Then
                Tb.Tables("MovementBalance").Rows(I)("" & Net & "") = Val(dr("NS").ToString) + Val(dr("NM").ToString)
            End If
            dr.Close()
            sqlcon.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        LoadDispaySearchAddItem()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' Only ar-Sa and en-Us set the report file, header and account name; any other language leaves
    ''' them empty. The whole dataset Tb is handed to the report.
    ''' </summary>
    Function BTNPRINTED()
        Try
            Dim path As String = ""
            Dim HD As String = ""
            Dim Acc As String = ""
            If currentLanguage = "ar-Sa" Then
                path = Application.StartupPath & "\MovementBalance.rpt"
                HD = " تقرير أرصدةالحسابات الشهرية  من تاريخ : " & Me.DtFrom.Text & " إلى تاريخ : " & Me.DTTo.Text & ""
                Acc = Clsmain.GetEnter4("TreeAccount", "AccName", "AccID", Me.CmbAccountName.Text)
            ElseIf currentLanguage = "en-Us" Then
                path = Application.StartupPath & "\MovementBalanceEng.rpt"
                HD = " Report Of Monthly Account Balance   From Date : " & Me.DtFrom.Text & " To Date : " & Me.DTTo.Text & ""
                Acc = Clsmain.GetEnter4("TreeAccount", "AccNameEng", "AccID", Me.CmbAccountName.Text)
            End If
            Dim X As New Reports.ClsReport
            X.SetvaluesForReport("", Me.Tb, path, "MovementBalance")
            Dim R As New Reports.FrmMainReport
            Dim BRAN As String = ""
            Dim BranchesArray As Array = Me.CmbBranch.Text.Split(CChar(","))
            ' Splitting empty text still gives one entry, so a blank branch box takes the
            ' single-branch lookup path.
            If BranchesArray.Length = 1 Then
                If currentLanguage = "ar-Sa" Then
                    BRAN = Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaName", "BWCode", BranchesArray(0), "BWType", 0)
                ElseIf currentLanguage = "en-Us" Then
                    BRAN = Clsmain.GetEnter6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", BranchesArray(0), "BWType", 0)
                End If
            ElseIf BranchesArray.Length > 1 Then
                BRAN = Clsmain.GetMsg("MultiBranch")
            End If
            R.GetValue5("9", HD, Acc, BRAN, "")
            R.Show()
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Permission strings are loaded for the logged-in user and branch before controls are enabled,
    ''' and then the table builds at once using the start date set in Load.
    ''' </summary>
    Private Sub FrmMovementsBalance_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        SetThisFormPermissions()
        LoadDispaySearchAddItem()
    End Sub
End Class
