' Provides helpers for charts, trees and combo boxes in the shared ClsClasses partial class. It
' turns a month number into a localized month name, computes one per-branch monthly figure chosen
' by a type code, loads MainData rows into a class-level table before building a group child list,
' and binds a combo box to rows filtered against MainData. The database work uses SqlConstring.
' Errors in the chart and combo helpers are caught silently, so callers see zero or an unchanged
' combo rather than an exception.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography
Partial Public Class ClsClasses
#Region "GetMonthGR"
    ''' <summary>
    ''' Accepts a month with or without a leading zero, so "7" and "07" both give "July". Arabic
    ''' names are used only when currentLanguage is exactly "ar-Sa", since the comparison is an
    ''' ordinary case-sensitive string test. Any other input, such as "13", "" or " 7", matches no
    ''' case and returns an empty string.
    ''' </summary>
    Function GetMonthGR(ByVal M As String) As String
        Dim Mstr As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case M
                Case "01", "1"
                    Mstr = "يناير"
                Case "02", "2"
                    Mstr = "فبراير"
                Case "03", "3"
                    Mstr = "مارس"
                Case "04", "4"
                    Mstr = "أبريل"
                Case "05", "5"
                    Mstr = "مايو"
                Case "06", "6"
                    Mstr = "يونيو"
                Case "07", "7"
                    Mstr = "يوليو"
                Case "08", "8"
                    Mstr = "أغسطس"
                Case "09", "9"
                    Mstr = "سبتمبر"
                Case "10"
                    Mstr = "أكتوبر"
                Case "11"
                    Mstr = "نوفمبر"
                Case "12"
                    Mstr = "ديسمبر"
            End Select
        Else
            Select Case M
                Case "01", "1"
                    Mstr = "January"
                Case "02", "2"
                    Mstr = "February"
                Case "03", "3"
                    Mstr = "March"
                Case "04", "4"
                    Mstr = "April"
                Case "05", "5"
                    Mstr = "May"
                Case "06", "6"
                    Mstr = "June"
                Case "07", "7"
                    Mstr = "July"
                Case "08", "8"
                    Mstr = "August"
                Case "09", "9"
                    Mstr = "September"
                Case "10"
                    Mstr = "October"
                Case "11"
                    Mstr = "November"
                Case "12"
                    Mstr = "December"
            End Select
        End If
        Return Mstr
    End Function
    ''' <summary>
    ''' Returns one rounded figure for a single month inside the DF–DT range for branch BraID. T
    ''' picks the table and the aggregate. Every query filters on month(date) = Month as well as the
    ''' date range, so a range spanning two years sums that month from both years. The function
    ''' returns 0 when there is no row or when any step throws.
    ''' </summary>
    Function SumChartBranches(Month As String, DF As String, DT As String, ByVal T As String, BraID As String) As Double
        Dim cn As SqlConnection = Nothing
        Dim cmd As SqlCommand = Nothing
        Dim dr As SqlDataReader = Nothing
        Try
            ' Sets the default result first, so an exception caught below leaves the function
            ' returning 0.
            SumChartBranches = (0)
            cn = New SqlConnection
            cn.ConnectionString = (SqlConstring)
            cmd = New SqlCommand
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then cn.Open()

            ' Codes 0–7 pair up as count then sum of NetInv for FrmValue 9, 10, 12 and 13. For
            ' example, T = "5" sums NetInv where FrmValue = 12.
            If T = "0" Then
                cmd.CommandText = ("SELECT count(*) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=9 ")  'sum-cutomer 
            ElseIf T = "1" Then
                cmd.CommandText = ("SELECT sum(NetInv) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=9")  'sum-cutomer 
            ElseIf T = "2" Then
                cmd.CommandText = ("SELECT count(*) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=10")  'sum-cutomer 
            ElseIf T = "3" Then
                cmd.CommandText = ("SELECT sum(NetInv) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=10")  'sum-cutomer 
            ElseIf T = "4" Then
                cmd.CommandText = ("SELECT count(*) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=12 ")  'sum-cutomer 
            ElseIf T = "5" Then
                cmd.CommandText = ("SELECT sum(NetInv) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=12")  'sum-cutomer 
            ElseIf T = "6" Then
                cmd.CommandText = ("SELECT count(*) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=13")  'sum-cutomer 
            ElseIf T = "7" Then
                cmd.CommandText = ("SELECT sum(NetInv) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=13")  'sum-cutomer 
            ElseIf T = "8" Then
                ' Codes 8 and 9 take the account from GetEnter4 with keys "22" and "23". Appending
                ' "" turns a Nothing result into an empty string, so the parameter always has a
                ' value.
                cmd.CommandText = ("SELECT isnull(sum(Debit-Credit),0) FROM TrialBal where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and AccID =@AccID") 'Sum-despit
                cmd.Parameters.AddWithValue("@AccID", GetEnter4("MainAccCompany", "AccountID", "AccountValue", "22") & "")
            ElseIf T = "9" Then
                cmd.CommandText = ("SELECT isnull(sum(Credit-Debit),0) FROM TrialBal where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and AccID =@AccID") 'Sum-Revenue
                cmd.Parameters.AddWithValue("@AccID", GetEnter4("MainAccCompany", "AccountID", "AccountValue", "23") & "")
            ElseIf T = "10" Then
                cmd.CommandText = ("SELECT isnull(sum(NetTotal-NetCostPriceTotal),0) FROM ViewProfitItems where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT") 'profet 
            ElseIf T = "11" Then
                ' Gives a net figure: rows of FrmValue 9 add and rows of 10 subtract. For example,
                ' 1000 and 200 give 800. Codes 12, 19 and 20 follow the same pattern for their own
                ' types and columns.
                cmd.CommandText = ("SELECT  Sum(Case when FrmValue=9 then NetInv else -NetInv end) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue in(9,10)") 'VatSale
            ElseIf T = "12" Then
                cmd.CommandText = ("SELECT  Sum(Case when FrmValue=12 then NetInv else -NetInv end) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue in(12,13)") 'VatPurchases
            ElseIf T = "13" Then
                cmd.CommandText = ("SELECT sum(NetInv) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=5") 'sum-custmerRe 
            ElseIf T = "14" Then
                cmd.CommandText = ("SELECT sum(NetInv) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue=6") 'Sum-SupRe
            ElseIf T = "15" Then
                cmd.CommandText = ("SELECT Count(*) FROM FxiedAssets where (select month(PurchaseDate))=@Month and BranchID=@BraID and PurchaseDate >=@DF and PurchaseDate<=@DT") 'Sum-AccDep 
            ElseIf T = "16" Then
                cmd.CommandText = ("SELECT sum(PurchasePrice) FROM FxiedAssets where (select month(PurchaseDate))=@Month and BranchID=@BraID and PurchaseDate >=@DF and PurchaseDate<=@DT") 'Sum-Dev 
            ElseIf T = "17" Then
                cmd.CommandText = ("SELECT sum(Amount) FROM ExpensesPurchase_Sales where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and TypeFrm=9") 'sum-addexpence--
            ElseIf T = "18" Then
                cmd.CommandText = ("SELECT sum(Amount) FROM ExpensesPurchase_Sales where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and TypeFrm=12") 'sum-addexpence
            ElseIf T = "19" Then
                cmd.CommandText = ("SELECT  Sum(Case when FrmValue=9 then TaxAmount else -TaxAmount end) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue in(9,10)") 'VatSale
            ElseIf T = "20" Then
                cmd.CommandText = ("SELECT  Sum(Case when FrmValue=12 then TaxAmount else -TaxAmount end) FROM AllInvoices where (select month(DateGr))=@Month and BranchID=@BraID and DateGr >=@DF and DateGr<=@DT and FrmValue in(12,13)") 'VatPurchases
            ElseIf T = "21" Then
                ' Codes 21–23 count only journal movements marked Done for the current FinancialID
                ' and branch. 21 and 22 differ only by FrmValueCust 0 or 1, and 23 takes its
                ' accounts from MainData instead. When T matches no code, CommandText stays empty,
                ' ExecuteReader throws, and the result stays 0.
                cmd.CommandText = ("Select isnull(SUM(DebitLocal-CreditLocal),0)  from MoveGaidDetails where MovementID in (Select MoveID from MoveGaid where FinancialID=@FinancialID and BranchID=@BraID and Done='True') and (select month(DateGr))=@Month and DateGr >=@DF and DateGr<=@DT and accID in (select AccID  FROM ProviderCustomers where BranchID=@BraID and FrmValueCust=0)")
            ElseIf T = "22" Then
                cmd.CommandText = ("Select isnull(SUM(DebitLocal-CreditLocal),0)  from MoveGaidDetails where MovementID in (Select MoveID from MoveGaid where FinancialID=@FinancialID and BranchID=@BraID and Done='True') and (select month(DateGr))=@Month and DateGr >=@DF and DateGr<=@DT and accID in (select AccID  FROM ProviderCustomers where BranchID=@BraID and FrmValueCust=1)")
            ElseIf T = "23" Then
                cmd.CommandText = ("Select isnull(SUM(DebitLocal-CreditLocal),0)  from MoveGaidDetails where MovementID in (Select MoveID from MoveGaid where FinancialID=@FinancialID and BranchID=@BraID and Done='True') and (select month(DateGr))=@Month and DateGr >=@DF and DateGr<=@DT and accID in (select MAccID  FROM MainData where MBranchID=@BraID and MFrmValue=0)")
            End If
            ' The same parameters are added for every code, so one set serves all queries. A query
            ' that never references @FinancialID or @AccID simply leaves it unused.
            cmd.Parameters.AddWithValue("@Month", Month)
            cmd.Parameters.AddWithValue("@BraID", BraID)
            ' DF and DT are sent as strings and compared with date columns, so they must be in a
            ' format the server can convert to a date.
            cmd.Parameters.AddWithValue("@DF", DF)
            cmd.Parameters.AddWithValue("@DT", DT)
            cmd.Parameters.AddWithValue("@FinancialID", FinancialID & "")
            dr = cmd.ExecuteReader()
            If dr.Read Then
                ' A SUM over no rows returns NULL. Its ToString is "", and Val turns that into 0.
                ' Math.Round uses banker's rounding, so 1234.5 becomes 1234 and 1235.5 becomes
                ' 1236.
                SumChartBranches = Math.Round(Val(dr.Item(0).ToString), 0)
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
        Finally
            ' These run on both the success and the failure path. Closing or disposing objects
            ' that were already closed above does nothing more.
            If dr IsNot Nothing Then dr.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function
#End Region
#Region"FillTreeGroup"
    ''' <summary>
    ''' Refreshes the class-level Tb1 with the MainData rows (MDCode, MDCodeID, PerNo) of form Frm,
    ''' then calls AddParrentNodeCostCenter, which receives Childs by reference. The function
    ''' returns whatever Childs then holds.
    ''' </summary>
    Function LoadTreeGroup(ByVal GroupID As String, ByRef Childs As String, ByVal Frm As String)
        Ad1 = New SqlDataAdapter("select MDCode,MDCodeID,PerNo from MainData where MFrmValue=@Frm", SqlConstring)
        Ad1.SelectCommand.Parameters.AddWithValue("@Frm", Frm)
        cmd1 = New SqlCommandBuilder(Ad1)
        ' Clears Tb1 before filling it, so rows from an earlier call with another Frm do not mix
        ' into this one.
        Tb1.Clear()
        Ad1.Fill(Tb1)
        AddParrentNodeCostCenter(GroupID, Childs)
        If Childs = "" Then
            ' An empty result becomes "-1" because the integer is converted to the String
            ' parameter. Callers therefore never receive an empty string.
            Childs = -1
        End If
        Return Childs
    End Function

#End Region
#Region "Fill Combobox No By Field In Other Table"
    ''' <summary>
    ''' Binds COMBO to distinct FIELD/FIELD1 pairs from TABLE, leaving out any FIELD1 value already
    ''' used as PerNo in MainData. COMBO is late-bound and must expose DataSource, DisplayMember and
    ''' ValueMember. Any failure is swallowed and leaves the combo as it was.
    ''' </summary>
    Sub FILLCOMBOBOX6TREE(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object)
        Try
            Dim da As SqlDataAdapter
            Dim dataset As DataSet
            Dim SQLSELECT As String
            dataset = New DataSet
            ' Only FIELD3 is passed as a parameter, and it fills both @Value uses. Table and
            ' column names go into the SQL text as given. For example, TABLE="X", FIELD="Name",
            ' FIELD1="ID", FIELD2="Type" produces SELECT DISTINCT Name,ID FROM X WHERE Type=@Value
            ' and ID Not In (Select PerNo from MainData where MFrmValue=@Value).
            SQLSELECT = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@Value and " & FIELD1 & " Not In (Select PerNo from MainData where MFrmValue=@Value) "
            da = New SqlDataAdapter(SQLSELECT, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@Value", FIELD3)
            da.Fill(dataset, "TBL")
            ' FIELD is shown to the user and FIELD1 becomes SelectedValue. Both must match the
            ' column names in the SELECT above.
            COMBO.DataSource = dataset.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            da.Dispose()
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
