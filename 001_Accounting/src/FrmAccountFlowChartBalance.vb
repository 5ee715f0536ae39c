' Shows the balances of customer, provider, fund and employee accounts for the current financial
' period and branch, in four grids on one form. When the form is first shown, and again on F7,
' four fill routines each query TreeAccount with a correlated balance subquery into their own
' table (C, P, F or E) of one shared DataSet. Each routine drops rows whose rounded balance is
' zero, blanks some balances, binds its grid, and appends a separator row and a total row. Grid
' event handlers then number the account rows and color each balance cell by its sign.
Imports System.Windows.Forms

Public Class FrmAccountFlowChartBalance
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Shared by all four fill routines. It holds tables C, P, F and E, and the grids are bound
    ''' straight to these tables.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder

    Private Sub FrmAccountFlowChartBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Colors a non-zero balance cell: positive values get a light red back color and negative
    ''' values a light yellow one. Zero stays uncolored, and so does any value the comparison cannot
    ''' handle, such as a blanked DBNull balance, because the empty Catch swallows the error.
    ''' </summary>
    Private Sub DGVINVOICECUS_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICECUS.CellFormatting
        Try
            If DGVINVOICECUS.Rows(e.RowIndex).Cells("CurrentBalancec").Value > 0 Then
                DGVINVOICECUS(DGVINVOICECUS.Columns("CurrentBalancec").Index, DGVINVOICECUS.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICECUS.Rows(e.RowIndex).Cells("CurrentBalancec").Value < 0 Then
                DGVINVOICECUS(DGVINVOICECUS.Columns("CurrentBalancec").Index, DGVINVOICECUS.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 255, 128)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Same sign-based coloring as the customer grid, applied to the CurrentBalancep column of the
    ''' provider grid.
    ''' </summary>
    Private Sub DGVINVOICEPRO_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICEPRO.CellFormatting
        Try
            If DGVINVOICEPRO.Rows(e.RowIndex).Cells("CurrentBalancep").Value > 0 Then
                DGVINVOICEPRO(DGVINVOICEPRO.Columns("CurrentBalancep").Index, DGVINVOICEPRO.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICEPRO.Rows(e.RowIndex).Cells("CurrentBalancep").Value < 0 Then
                DGVINVOICEPRO(DGVINVOICEPRO.Columns("CurrentBalancep").Index, DGVINVOICEPRO.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 255, 128)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same sign-based coloring, applied to the CurrentBalancef column of the fund grid.
    ''' </summary>
    Private Sub DGVINVOICFUND_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICFUND.CellFormatting
        Try
            If DGVINVOICFUND.Rows(e.RowIndex).Cells("CurrentBalancef").Value > 0 Then
                DGVINVOICFUND(DGVINVOICFUND.Columns("CurrentBalancef").Index, DGVINVOICFUND.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICFUND.Rows(e.RowIndex).Cells("CurrentBalancef").Value < 0 Then
                DGVINVOICFUND(DGVINVOICFUND.Columns("CurrentBalancef").Index, DGVINVOICFUND.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 255, 128)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same sign-based coloring, applied to the CurrentBalancee column of the employee grid.
    ''' </summary>
    Private Sub DGVINVOICEMPL_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVINVOICEMPL.CellFormatting
        Try
            If DGVINVOICEMPL.Rows(e.RowIndex).Cells("CurrentBalancee").Value > 0 Then
                DGVINVOICEMPL(DGVINVOICEMPL.Columns("CurrentBalancee").Index, DGVINVOICEMPL.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 192, 192)
            ElseIf DGVINVOICEMPL.Rows(e.RowIndex).Cells("CurrentBalancee").Value < 0 Then
                DGVINVOICEMPL(DGVINVOICEMPL.Columns("CurrentBalancee").Index, DGVINVOICEMPL.Rows(e.RowIndex).Index).Style.BackColor = Color.FromArgb(255, 255, 128)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the customer accounts into table C. These are the TreeAccount rows whose AccID appears
    ''' in ProviderCustomers with FrmValueCust=0 for the current branch.
    ''' </summary>
    Private Sub FillGridSearchCust()
        Try

            Dim SqlText As String = ""
            ' Correlated subquery giving each account's net balance for the selected FinancialID
            ' and BranchID. For example, StartDebit 500, StartCredit 0, BalanceDebit 200 and
            ' BalanceCredit 350 give 350. With no AccountBalance rows, isnull makes the result 0.
            Dim FindBalance As String = "(select isnull(Sum(StartDebit-StartCredit+BalanceDebit-BalanceCredit) ,0)  from AccountBalance where AccID = TreeAccount.AccID" & _
                                        "  And FinancialID=@FinancialID And BranchID=@BranchID" & _
                                        ")"
            Dim acccurrent As String = ""
            ' Picks the name column by UI language, so the grid shows AccName or AccNameEng under
            ' the same alias.
            If currentLanguage = "ar-Sa" Then
                acccurrent = " AccName"

            ElseIf currentLanguage = "en-Us" Then
                acccurrent = " AccNameEng"
            End If
            SqlText = " AccID in (Select AccID from ProviderCustomers where FrmValueCust=0 And BranchID=@BranchID) "
            ' Each column is aliased with a c suffix, which the grid's column names and the other
            ' handlers rely on. Descending order puts the largest debit balances first.
            Ad = New SqlClient.SqlDataAdapter("Select AccID as AccIDc," & acccurrent & " as AccNamec," & FindBalance & " as CurrentBalancec from TreeAccount  where " & SqlText & " " & _
                                   " Order By CurrentBalancec DESC", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)


            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clears the rows of every table in the DataSet, not just C. This routine runs before
            ' the other three fill routines, so on an F7 reload they fill emptied tables instead
            ' of adding duplicate rows.
            Tb.Clear()
            Ad.Fill(Tb, "C")
            For i As Integer = 0 To Tb.Tables("C").Rows.Count - 1
                ' Drops accounts whose balance rounds to zero at two decimals, so 0.004 is removed
                ' and 0.01 is kept. Delete only marks a freshly filled row as Deleted, so row
                ' indexes stay valid during the loop.
                If Math.Round(Val(Tb.Tables("C").Rows(i)("CurrentBalancec")), 2) = 0 Then
                    Tb.Tables("C").Rows(i).BeginEdit()
                    Tb.Tables("C").Rows(i).Delete()
                Else


                End If
            Next
            ' Actually removes the rows marked Deleted, so the next loop and the grid see only
            ' accounts that remain.
            Tb.Tables("C").AcceptChanges()
            For i = 0 To Tb.Tables("C").Rows.Count - 1
                ' When GetBalanceAcc returns True for this account and the permission string, the
                ' balance is set to DBNull. The grid shows it empty, and the Sum in SumTotal skips
                ' it.
                If Clsmain.GetBalanceAcc(CStr(Tb.Tables("C").Rows(i)("AccIDc")), PermissionStringAcc) = True Then
                    Tb.Tables("C").Rows(i)("CurrentBalancec") = DBNull.Value
                End If
            Next
            ' The total rows must be added after binding, so the grid's RowsAdded numbering sees
            ' the account rows first and stops at the separator.
            DGVINVOICECUS.DataSource = Tb.Tables("C")
            ADDTotalCust()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the last row of each non-empty grid current, which is the total row after a fill, so
    ''' each grid scrolls to show it. An AccID column cell is used because every row has one.
    ''' </summary>
    Private Sub MoveRow()
        Try


            If DGVINVOICECUS.Rows.Count > 0 Then
                DGVINVOICECUS.CurrentCell = DGVINVOICECUS("AccIDc", DGVINVOICECUS.Rows.Count - 1)
            End If


            If DGVINVOICEPRO.Rows.Count > 0 Then
                DGVINVOICEPRO.CurrentCell = DGVINVOICEPRO("AccIDp", DGVINVOICEPRO.Rows.Count - 1)
            End If

            If DGVINVOICFUND.Rows.Count > 0 Then
                DGVINVOICFUND.CurrentCell = DGVINVOICFUND("AccIDf", DGVINVOICFUND.Rows.Count - 1)
            End If


            If DGVINVOICEMPL.Rows.Count > 0 Then
                DGVINVOICEMPL.CurrentCell = DGVINVOICEMPL("AccIDe", DGVINVOICEMPL.Rows.Count - 1)
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the provider accounts into table P. It uses the same query shape as the customer fill,
    ''' with FrmValueCust=1 and p-suffixed aliases.
    ''' </summary>
    Private Sub FillGridSearchProv()
        Try

            Dim SqlText As String = ""
            Dim FindBalance As String = "(select isnull(Sum(StartDebit-StartCredit+BalanceDebit-BalanceCredit) ,0)  from AccountBalance where AccID = TreeAccount.AccID" & _
                                        "  And FinancialID=@FinancialID And BranchID=@BranchID" & _
                                        ")"
            Dim acccurrent As String = ""
            If currentLanguage = "ar-Sa" Then
                acccurrent = " AccName"

            ElseIf currentLanguage = "en-Us" Then
                acccurrent = " AccNameEng"
            End If
            SqlText = " AccID in (Select AccID from ProviderCustomers where FrmValueCust=1 And BranchID=@BranchID) "

            Ad = New SqlClient.SqlDataAdapter("Select AccID as AccIDp," & acccurrent & " as AccNamep," & FindBalance & " as CurrentBalancep from TreeAccount  where " & SqlText & " " & _
                                   " Order By CurrentBalancep DESC", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)


            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Does not clear the DataSet itself and relies on the customer fill having run first.
            Ad.Fill(Tb, "P")
            For i = 0 To Tb.Tables("P").Rows.Count - 1
                ' Same zero-balance removal as for customers. Rows are only marked here and are
                ' removed by AcceptChanges below.
                If Math.Round(Val(Tb.Tables("P").Rows(i)("CurrentBalancep")), 2) = 0 Then
                    Tb.Tables("P").Rows(i).BeginEdit()
                    Tb.Tables("P").Rows(i).Delete()
                Else


                End If
            Next
            Tb.Tables("P").AcceptChanges()
            For i = 0 To Tb.Tables("P").Rows.Count - 1
                ' Blanks the provider balance under the same GetBalanceAcc condition, which also
                ' keeps it out of the total.
                If Clsmain.GetBalanceAcc(CStr(Tb.Tables("P").Rows(i)("AccIDp")), PermissionStringAcc) = True Then
                    Tb.Tables("P").Rows(i)("CurrentBalancep") = DBNull.Value
                End If
            Next
            DGVINVOICEPRO.DataSource = Tb.Tables("P")
            ADDTotalProv()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the fund accounts into table F. These are the TreeAccount rows listed in MainData with
    ''' MFrmValue=0 for the current branch.
    ''' </summary>
    Private Sub FillGridSearchFund()
        Try

            Dim SqlText As String = ""
            Dim FindBalance As String = "(select isnull(Sum(StartDebit-StartCredit+BalanceDebit-BalanceCredit) ,0)  from AccountBalance where AccID = TreeAccount.AccID" & _
                                        "  And FinancialID=@FinancialID And BranchID=@BranchID" & _
                                        ")"
            Dim acccurrent As String = ""
            If currentLanguage = "ar-Sa" Then
                acccurrent = " AccName"

            ElseIf currentLanguage = "en-Us" Then
                acccurrent = " AccNameEng"
            End If

            SqlText = " AccID in (Select MAccID from MainData where MFrmValue=0 and MBranchID=@BranchID) "

            Ad = New SqlClient.SqlDataAdapter("Select AccID as AccIDf," & acccurrent & " as AccNamef," & FindBalance & " as CurrentBalancef from TreeAccount  where " & SqlText & _
                                   " Order By CurrentBalancef DESC", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)


            cmd = New SqlClient.SqlCommandBuilder(Ad)
            Ad.Fill(Tb, "F")
            For i = 0 To Tb.Tables("F").Rows.Count - 1
                ' Same zero-balance removal, rounding at two decimals before the comparison.
                If Math.Round(Val(Tb.Tables("F").Rows(i)("CurrentBalancef")), 2) = 0 Then
                    Tb.Tables("F").Rows(i).BeginEdit()
                    Tb.Tables("F").Rows(i).Delete()
                Else


                End If
            Next
            Tb.Tables("F").AcceptChanges()
            For i = 0 To Tb.Tables("F").Rows.Count - 1
                If Clsmain.GetBalanceAcc(CStr(Tb.Tables("F").Rows(i)("AccIDf")), PermissionStringAcc) = True Then
                    ' The lowercase "f" finds table F, because DataSet table lookup falls back to
                    ' a case-insensitive match when no exact name exists.
                    Tb.Tables("f").Rows(i)("CurrentBalancef") = DBNull.Value
                End If
            Next
            DGVINVOICFUND.DataSource = Tb.Tables("f")
            ADDTotalFund()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub FillGridSearchEmpl()
        Try

            Dim SqlText As String = ""
            Dim FindBalance As String = "(select isnull(Sum(StartDebit-StartCredit+BalanceDebit-BalanceCredit) ,0)  from AccountBalance where AccID = TreeAccount.AccID" & _
                                        "  And FinancialID=@FinancialID And BranchID=@BranchID" & _
                                        ")"
            Dim acccurrent As String = ""
            If currentLanguage = "ar-Sa" Then
                acccurrent = " AccName"

            ElseIf currentLanguage = "en-Us" Then
                acccurrent = " AccNameEng"
            End If

            SqlText = SqlText & " AccID in (Select AccIDDe from  EmployeesDetails)"

            Ad = New SqlClient.SqlDataAdapter("Select AccID as AccIDe," & acccurrent & " as AccNamee," & FindBalance & " as CurrentBalancee from TreeAccount  where " & SqlText & " " & _
                                   " Order By CurrentBalancee DESC", SqlConstring)
            Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)

            cmd = New SqlClient.SqlCommandBuilder(Ad)
            Ad.Fill(Tb, "E")
            For i = 0 To Tb.Tables("E").Rows.Count - 1
                ' Same zero-balance removal as the other grids.
                If Math.Round(Val(Tb.Tables("E").Rows(i)("CurrentBalancee")), 2) = 0 Then
                    Tb.Tables("E").Rows(i).BeginEdit()
                    Tb.Tables("E").Rows(i).Delete()
                Else

                End If
            Next
            Tb.Tables("E").AcceptChanges()
            For i = 0 To Tb.Tables("E").Rows.Count - 1
                ' Blanks the employee balance under the same GetBalanceAcc condition.
                If Clsmain.GetBalanceAcc(CStr(Tb.Tables("E").Rows(i)("AccIDe")), PermissionStringAcc) = True Then
                    Tb.Tables("E").Rows(i)("CurrentBalancee") = DBNull.Value
                End If
            Next

            DGVINVOICEMPL.DataSource = Tb.Tables("E")
            ADDTotalEmpl()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the sum of column T over table Tab, rounded to two decimals, for example 150.25 +
    ''' (-40.10) = 110.15. DBNull values are skipped, and any error, such as a bad column or table
    ''' name, returns 0.
    ''' </summary>
    Public Function SumTotal(ByVal T As String, ByVal Tab As String) As Object
        Try
            SumTotal = Math.Round(Val(Tb.Tables("" & Tab & "").Compute("Sum(" & T & ")", String.Empty).ToString), 2)
        Catch ex As Exception
            SumTotal = 0
        End Try
    End Function
    ''' <summary>
    ''' Appends two rows to table C after the account rows. The first is a separator with balance 0.
    ''' The second is a total whose AccID stays DBNull, and that null ends the RowsAdded numbering
    ''' loop.
    ''' </summary>
    Private Sub ADDTotalCust()
        Try

            Dim DR As DataRow
            DR = Tb.Tables("C").NewRow()
            DR("AccNamec") = "================"
            DR("CurrentBalancec") = 0
            Tb.Tables("C").Rows.Add(DR)
            DR = Tb.Tables("C").NewRow()
            DR("AccNamec") = Clsmain.GetMsg("TotalN")
            ' The sum is computed before the total row is added, so it covers the account rows and
            ' the separator's 0 but not the total itself.
            DR("CurrentBalancec") = SumTotal("CurrentBalancec", "C")


            Tb.Tables("C").Rows.Add(DR)


        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Appends the separator and total rows to table P. "p" and "P" resolve to the same table.
    ''' </summary>
    Private Sub ADDTotalProv()
        Try

            Dim DR As DataRow
            DR = Tb.Tables("P").NewRow()
            DR("AccNamep") = "================"
            DR("CurrentBalancep") = 0
            Tb.Tables("p").Rows.Add(DR)
            DR = Tb.Tables("p").NewRow()
            DR("AccNamep") = Clsmain.GetMsg("TotalN")
            ' Sum of the provider balances left after removal, excluding any that were blanked to
            ' DBNull.
            DR("CurrentBalancep") = SumTotal("CurrentBalancep", "P")


            Tb.Tables("P").Rows.Add(DR)


        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Appends the separator and total rows to the fund table, using the same steps as the other
    ''' grids.
    ''' </summary>
    Private Sub ADDTotalFund()
        Try

            Dim DR As DataRow
            DR = Tb.Tables("f").NewRow()
            DR("AccNamef") = "================"
            DR("CurrentBalancef") = 0
            Tb.Tables("f").Rows.Add(DR)
            DR = Tb.Tables("f").NewRow()
            DR("AccNamef") = Clsmain.GetMsg("TotalN")
            ' Sum of the fund balances, computed before this total row joins the table.
            DR("CurrentBalancef") = SumTotal("CurrentBalancef", "f")


            Tb.Tables("f").Rows.Add(DR)


        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Appends the separator and total rows to table E for the employee grid.
    ''' </summary>
    Private Sub ADDTotalEmpl()
        Try

            Dim DR As DataRow
            DR = Tb.Tables("E").NewRow()
            DR("AccNamee") = "================"
            DR("CurrentBalancee") = 0
            Tb.Tables("E").Rows.Add(DR)
            DR = Tb.Tables("E").NewRow()
            DR("AccNamee") = Clsmain.GetMsg("TotalN")
            ' The "e" table name matches table E without regard to case.
            DR("CurrentBalancee") = SumTotal("CurrentBalancee", "e")


            Tb.Tables("E").Rows.Add(DR)


        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Handles form-wide keys. F7 reloads all four grids, with the customer fill first because it
    ''' clears the shared DataSet. Escape closes the form.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F7 Then
            FillGridSearchCust()
            FillGridSearchProv()
            FillGridSearchFund()
            FillGridSearchEmpl()
        ElseIf keyData = Keys.Escape Then

            Close()
        End If

    End Function


    ''' <summary>
    ''' An empty handler still matters, because handling DataError stops the grid from showing its
    ''' default error dialog for bad cell values.
    ''' </summary>
    Private Sub DGVINVOICECUS_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICECUS.DataError
        Try


        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the provider grid's default data error dialog in the same way.
    ''' </summary>
    Private Sub DGVINVOICEPRO_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICEPRO.DataError
        Try


        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the fund grid's default data error dialog.
    ''' </summary>
    Private Sub DGVINVOICFUND_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICFUND.DataError
        Try


        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the employee grid's default data error dialog.
    ''' </summary>
    Private Sub DGVINVOICEMPL_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVINVOICEMPL.DataError
        Try


        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the user's permission strings for this branch before any fill, because every fill
    ''' routine reads PermissionStringAcc.
    ''' </summary>
    Private Sub FrmAccountFlowChartBalance_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)
        Dim Frm As New Classes.FrmPleaseWait
        ' DoEvents lets the wait form paint before the four fill queries block the UI thread.
        Frm.Show()
        Application.DoEvents()
        ' The customer fill must run first, because its Tb.Clear resets every table in the
        ' DataSet.
        FillGridSearchCust()
        FillGridSearchProv()
        FillGridSearchFund()

        FillGridSearchEmpl()
        Clsmain.DBOperation()
        Frm.Close()
        ' Called after all four grids are bound and totaled, so each grid's last row is its total
        ' row.
        MoveRow()
    End Sub

    ''' <summary>
    ''' Renumbers the Src column as 1, 2, 3 and so on down the customer grid each time rows are
    ''' added. It stops at the first row with a DBNull AccIDc, so the separator and total rows get
    ''' no number.
    ''' </summary>
    Private Sub DGVINVOICECUS_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICECUS.RowsAdded
        Try
            Dim i As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICECUS.Rows
                If Not row.IsNewRow Then
                    If IsDBNull(row.Cells("AccIDc").Value) Then
                        Exit For
                    Else

                        row.Cells("Src").Value = i
                        i = i + 1
                    End If
                End If
            Next

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Numbers the provider rows in the Srp column, stopping at the first row without an AccIDp.
    ''' </summary>
    Private Sub DGVINVOICEPRO_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICEPRO.RowsAdded
        Try
            Dim i As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICEPRO.Rows
                If Not row.IsNewRow Then
                    If IsDBNull(row.Cells("AccIDp").Value) Then
                        Exit For
                    Else

                        row.Cells("Srp").Value = i
                        i = i + 1
                    End If
                End If
            Next

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Numbers the fund rows in the Srf column and stops at the separator row, whose AccIDf is
    ''' null.
    ''' </summary>
    Private Sub DGVINVOICFUND_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICFUND.RowsAdded
        Try
            Dim i As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICFUND.Rows
                If Not row.IsNewRow Then
                    If IsDBNull(row.Cells("AccIDf").Value) Then
                        Exit For
                    Else

                        row.Cells("Srf").Value = i
                        i = i + 1
                    End If
                End If
            Next

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Numbers the employee rows in the Sre column and stops at the first DBNull AccIDe, leaving
    ''' the separator and total rows unnumbered.
    ''' </summary>
    Private Sub DGVINVOICEMPL_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVINVOICEMPL.RowsAdded
        Try
            Dim i As Integer = 1
            For Each row As DataGridViewRow In DGVINVOICEMPL.Rows
                If Not row.IsNewRow Then
                    If IsDBNull(row.Cells("AccIDe").Value) Then
                        Exit For
                    Else

                        row.Cells("Sre").Value = i
                        i = i + 1
                    End If
                End If
            Next

        Catch ex As Exception

        End Try


    End Sub
End Class
