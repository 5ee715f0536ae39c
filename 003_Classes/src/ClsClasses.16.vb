Imports System.Data.SqlClient
''' <summary>
''' Posting of documents into journal entries (MoveGaid and its MoveGaidDetails lines). A
''' document's lines carry its number in DocNo and its type in GaneralType.
''' </summary>
Partial Public Class ClsClasses
    ''' <summary>
    ''' "1": the documents of one run go into a single entry dated the day of the run; "0": each
    ''' document gets its own entry dated as the document.
    ''' </summary>
    Private PostTypeR As String = "0"
    ''' <summary>
    ''' MoveID of the current run's shared entry. It is empty until the first document with lines is
    ''' posted under type "1", and every later document of the run reuses it.
    ''' </summary>
    Private PostMoveID As String = ""

    ''' <summary>
    ''' Starts a posting run: sets how the run's documents are grouped into entries.
    ''' </summary>
    Public Sub GetDatePost(ByVal TypePost As String)
        ' Called before a run's first ValdationPostDoc, because PostTypeR decides how that method
        ' picks or creates the entry.
        PostTypeR = TypePost
        ' Cleared so that a new run never adds lines to the previous run's entry.
        PostMoveID = ""
    End Sub

    ''' <summary>
    ''' Ends a posting run: removes the branch's entries of the year left without lines and
    ''' clears the run's shared entry.
    ''' </summary>
    Public Sub ZeroGaid()
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            ' Removes every header of the current branch and year that no MoveGaidDetails line
            ' points to. Such headers are left behind when repostings take all lines out of an
            ' entry, such as a run's shared entry. Errors are swallowed, and the reset below still
            ' runs.
            Dim cmd As New SqlCommand("Delete from MoveGaid where BranchID=@BranchID and FinancialID=@FinancialID and MoveID not in (Select MovementID from MoveGaidDetails)", cn)
            cmd.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            cmd.Parameters.AddWithValue("@FinancialID", If(FinancialID, ""))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        ' Resetting the run state here means a later document cannot join this run's shared entry;
        ' it falls back to the "0" behaviour unless GetDatePost is called again.
        PostMoveID = ""
        PostTypeR = "0"
    End Sub

    ''' <summary>
    ''' The number (MoveCode) of the entry that holds a document's lines, or 0 when the document is
    ''' not posted.
    ''' </summary>
    Public Function DocmentPost(ByVal BranchIDR As String, ByVal FinancialIDR As String, ByVal DocNo As String, ByVal GaneralType As String)
        Dim Result As String = "0"
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            ' The entry is found through its lines, so a header with no lines for this document
            ' does not count. If several rows match, only the first read is returned; for example,
            ' lines in the entry with MoveCode 12 give "12".
            Dim cmd As New SqlCommand("Select MoveGaid.MoveCode from MoveGaid inner join MoveGaidDetails on MoveGaidDetails.MovementID=MoveGaid.MoveID where MoveGaid.BranchID=@BranchID and MoveGaid.FinancialID=@FinancialID and MoveGaidDetails.DocNo=@DocNo and MoveGaidDetails.GaneralType=@GaneralType", cn)
            cmd.Parameters.AddWithValue("@BranchID", If(BranchIDR, ""))
            cmd.Parameters.AddWithValue("@FinancialID", If(FinancialIDR, ""))
            cmd.Parameters.AddWithValue("@DocNo", If(DocNo, ""))
            cmd.Parameters.AddWithValue("@GaneralType", If(GaneralType, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            ' No row, or an empty MoveCode, keeps the default "0"; a query failure also ends in
            ' "0".
            If dr.Read() AndAlso dr(0).ToString <> "" Then
                Result = dr(0).ToString
            End If
            dr.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' The account's balance in the current branch and year: opening balance plus its journal
    ''' lines, debit minus credit.
    ''' </summary>
    Public Function GetBalanceCurrent(ByVal AccID As String)
        Dim Balance As Double = 0
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            ' isnull turns a missing opening balance or an account without lines into 0. For
            ' example, StartDebit 500 and StartCredit 100 give 400, and lines totalling debit 300
            ' and credit 50 give 250, so the balance is 650. Only entries of the current branch
            ' and year are summed.
            Dim cmd As New SqlCommand("Select isnull((Select Sum(StartDebit-StartCredit) from AccountBalance where AccID=@AccID and BranchID=@BranchID and FinancialID=@FinancialID),0)" & _
                                      " + isnull((Select Sum(DebitLocal-CreditLocal) from MoveGaidDetails inner join MoveGaid on MoveGaid.MoveID=MoveGaidDetails.MovementID where MoveGaidDetails.AccID=@AccID and MoveGaid.BranchID=@BranchID and MoveGaid.FinancialID=@FinancialID),0)", cn)
            cmd.Parameters.AddWithValue("@AccID", If(AccID, ""))
            cmd.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            cmd.Parameters.AddWithValue("@FinancialID", If(FinancialID, ""))
            ' Any error leaves Balance at 0, the same as a true zero balance.
            Balance = Val(cmd.ExecuteScalar().ToString)
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return Balance
    End Function

    ''' <summary>
    ''' Posts one document: its previous lines are replaced by lines built from the document as it
    ''' is now stored (vouchers 14, 15, 17 and 37 by VoucherID; depreciation 21 by the detail's
    ''' AssetNo; disposal 22 by AssetCode). A document whose lines come to nothing is only unposted.
    ''' </summary>
    Public Sub ValdationPostDoc(ByVal FrmValue As String, ByVal DocID As String, ByVal Amount As String)
        Dim Lines As New DataTable
        Lines.Columns.Add("AccID")
        Lines.Columns.Add("Debit", GetType(Double))
        Lines.Columns.Add("Credit", GetType(Double))
        Lines.Columns.Add("Details")
        Lines.Columns.Add("CostCenterID")
        Dim DocNo As String = DocID
        ' Default date is today, in the same yyyy/MM/dd form the builders read from the documents.
        ' Each builder that finds its document overwrites it, and vouchers also overwrite DocNo
        ' with VoucherCode.
        Dim DateGr As String = Date.Today.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
        Dim cn As New SqlConnection(SqlConstring)
        ' The connection is opened outside the Try, so a failure to open reaches the caller, while
        ' every later failure is swallowed.
        cn.Open()
        Dim Trans As SqlTransaction = Nothing
        Try
            ' Any other form value leaves Lines empty, so the document is only removed from its
            ' entry.
            Select Case Val(FrmValue)
                Case 14, 15, 17, 37
                    PostLinesVoucher(cn, DocID, Lines, DocNo, DateGr)
                Case 21
                    PostLinesDepreciation(cn, DocID, Amount, Lines, DateGr)
                Case 22
                    PostLinesRemove(cn, DocID, Lines, DateGr)
            End Select

            ' The new ID, code and entry type are read before the transaction begins. They are
            ' only used if no existing or shared entry is available.
            Dim NewMoveID As String = MaxRecord2("MoveGaid", "MoveID")
            Dim NewMoveCode As String = MaxRecord6("MoveGaid", "MoveCode", "BranchID", BranchID, "FinancialID", FinancialID)
            Dim GaidType As String = MaxAccount("Select Min(MDDValueNo) from MainDataDefault where MDDFrmValue=5")
            Trans = cn.BeginTransaction()
            Dim cmd As New SqlCommand("", cn, Trans)
            Dim MoveID As String = ""
            ' Looks up the entry already holding this document's lines, keyed by the DocNo the
            ' builder may have replaced and by the form value as GaneralType.
            cmd.CommandText = "Select MoveGaid.MoveID from MoveGaid inner join MoveGaidDetails on MoveGaidDetails.MovementID=MoveGaid.MoveID where MoveGaid.BranchID=@BranchID and MoveGaid.FinancialID=@FinancialID and MoveGaidDetails.DocNo=@DocNo and MoveGaidDetails.GaneralType=@GaneralType"
            cmd.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
            cmd.Parameters.AddWithValue("@FinancialID", If(FinancialID, ""))
            cmd.Parameters.AddWithValue("@DocNo", If(DocNo, ""))
            cmd.Parameters.AddWithValue("@GaneralType", FrmValue)
            Dim Found As Object = cmd.ExecuteScalar()
            ' ExecuteScalar gives Nothing when no row matches and DBNull for a null MoveID; either
            ' way the document counts as not posted.
            If Found IsNot Nothing AndAlso Not IsDBNull(Found) Then
                MoveID = Found.ToString
                cmd.Parameters.Clear()
                cmd.CommandType = CommandType.StoredProcedure
                ' The document's old lines are removed from the entry before new ones are written,
                ' so reposting replaces lines instead of doubling them.
                cmd.CommandText = "Delete_MoveGaidDetail"
                cmd.Parameters.Add("@MoveID", SqlDbType.Int).Value = CInt(MoveID)
                cmd.Parameters.Add("@DocNo", SqlDbType.Int).Value = Val(DocNo)
                cmd.Parameters.Add("@GT", SqlDbType.Int).Value = Val(FrmValue)
                cmd.ExecuteNonQuery()
            End If

            If Lines.Rows.Count > 0 Then
                ' A document that was already posted keeps its own entry even in run type "1".
                ' Only documents not yet posted join the run's shared entry.
                If MoveID = "" And PostTypeR = "1" Then
                    MoveID = PostMoveID
                End If
                If MoveID = "" Then
                    MoveID = NewMoveID
                    ' Under type "1" the header is dated the day of the run; otherwise it carries
                    ' the document's date, for example the voucher's DateGr or the depreciation
                    ' period's ToDate.
                    InsertPostGaid(cmd, MoveID, NewMoveCode, GaidType, If(PostTypeR = "1", Date.Today.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture), DateGr))
                    If PostTypeR = "1" Then
                        ' Remembered so that the next documents of the run add their lines to this
                        ' header instead of creating new ones.
                        PostMoveID = MoveID
                    End If
                End If
                ' Each line carries the document's own date, even inside a shared entry dated the
                ' day of the run. Amounts are rounded to two places, so 12.3456 is stored as
                ' 12.35.
                For Each Row As DataRow In Lines.Rows
                    cmd.Parameters.Clear()
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.CommandText = "Insert_MoveGaidDetail"
                    cmd.Parameters.Add("@MovementID", SqlDbType.Int).Value = CInt(MoveID)
                    cmd.Parameters.Add("@AccID", SqlDbType.NVarChar, 50).Value = Row("AccID").ToString
                    cmd.Parameters.Add("@DocNo", SqlDbType.NVarChar, 50).Value = DocNo
                    cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Value = DateGr
                    cmd.Parameters.Add("@Details", SqlDbType.NText).Value = Row("Details").ToString
                    cmd.Parameters.Add("@DebitLocal", SqlDbType.Money).Value = Math.Round(CDbl(Row("Debit")), 2)
                    cmd.Parameters.Add("@CreditLocal", SqlDbType.Money).Value = Math.Round(CDbl(Row("Credit")), 2)
                    cmd.Parameters.Add("@GaneralType", SqlDbType.Int).Value = Val(FrmValue)
                    cmd.Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Value = ConvertDateCalendar(PostDate(DateGr), "Hijri", "ar-Sa")
                    ' An empty cost center gives Val 0.
                    cmd.Parameters.Add("@CostCenterID", SqlDbType.Int).Value = Val(Row("CostCenterID").ToString)
                    cmd.ExecuteNonQuery()
                Next
            ElseIf MoveID <> "" Then
                ' The header is deleted only if no lines remain, so a shared entry still holding
                ' other documents' lines is kept.
                cmd.Parameters.Clear()
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "Delete from MoveGaid where MoveID=@MoveID and MoveID not in (Select MovementID from MoveGaidDetails)"
                cmd.Parameters.AddWithValue("@MoveID", MoveID)
                cmd.ExecuteNonQuery()
            End If
            Trans.Commit()
            cmd.Dispose()
            cn.Close()
            ' Runs after the commit and outside the transaction. MoveID is empty when the document
            ' was neither posted before nor produced lines.
            UPDATERECORDGAIDDEBITORCREDIT(MoveID)
        Catch ex As Exception
            ' Trans is still Nothing when a builder or the ID reads fail, since they run before
            ' BeginTransaction, so there is nothing to roll back then.
            If Trans IsNot Nothing Then
                Trans.Rollback()
            End If
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a new entry header for automatic posting.
    ''' </summary>
    Private Sub InsertPostGaid(ByVal cmd As SqlCommand, ByVal MoveID As String, ByVal MoveCode As String, ByVal GaidType As String, ByVal DateGr As String)
        ' Uses the caller's command so the header is written inside the same transaction as the
        ' lines. Header totals start at 0, and the header is marked Done with the logged-in user
        ' and the current time.
        cmd.Parameters.Clear()
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "Insert_MoveGaid"
        cmd.Parameters.Add("@MoveID", SqlDbType.Int).Value = CInt(MoveID)
        cmd.Parameters.Add("@MoveCode", SqlDbType.Int).Value = CInt(MoveCode)
        cmd.Parameters.Add("@BranchID", SqlDbType.Int).Value = Val(BranchID)
        cmd.Parameters.Add("@TimeGa", SqlDbType.NVarChar, 50).Value = Format(Now, "HH:mm:ss")
        cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Value = DateGr
        cmd.Parameters.Add("@MoveGaidType", SqlDbType.Int).Value = Val(GaidType)
        cmd.Parameters.Add("@Done", SqlDbType.Bit).Value = True
        cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = Val(UserLoginID)
        cmd.Parameters.Add("@DebitGaid", SqlDbType.Money).Value = 0
        cmd.Parameters.Add("@CreditGaid", SqlDbType.Money).Value = 0
        cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Value = Val(FinancialID)
        cmd.Parameters.Add("@DateHi", SqlDbType.NVarChar, 50).Value = ConvertDateCalendar(PostDate(DateGr), "Hijri", "ar-Sa")
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' A document date as the forms store it (yyyy/MM/dd), read without the thread's calendar.
    ''' </summary>
    Private Function PostDate(ByVal DateGr As String) As Date
        Dim D As Date
        ' yyyy/MM/dd parses under the invariant culture whatever the thread's calendar is. Text
        ' that does not parse falls back to today, which then also sets the Hijri date.
        If Date.TryParse(DateGr, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, D) Then
            Return D
        End If
        Return Date.Today
    End Function

    ''' <summary>
    ''' Drops lines with no account, account "0", or both amounts zero. As a result, a document
    ''' whose amounts are all zero produces no lines and is only unposted.
    ''' </summary>
    Private Sub AddPostLine(ByVal Lines As DataTable, ByVal AccID As String, ByVal Debit As Double, ByVal Credit As Double, ByVal Details As String, ByVal CostCenterID As String)
        If AccID = "" Or AccID = "0" Or (Debit = 0 And Credit = 0) Then Exit Sub
        Lines.Rows.Add(AccID, Debit, Credit, Details, CostCenterID)
    End Sub

    ''' <summary>
    ''' Receipts (FrmValueVoucher 1) and bank deposits (4) debit the header account and credit each
    ''' line's account; payments (0) debit each line's account, its VAT going to the VAT account
    ''' (MainAccCompany 32), and credit the header account; discounts (2) move each amount between
    ''' the customer or supplier and the discount account (MainAccCompany 17 or 18).
    ''' </summary>
    Private Sub PostLinesVoucher(ByVal cn As SqlConnection, ByVal VoucherID As String, ByVal Lines As DataTable, ByRef DocNo As String, ByRef DateGr As String)
        Dim Head As New DataTable
        Dim Ad As New SqlDataAdapter("Select VoucherCode,DateGr,FromAccID,VoucherDetails,FrmValueVoucher from AllVouchers where VoucherID=@VoucherID", cn)
        Ad.SelectCommand.Parameters.AddWithValue("@VoucherID", If(VoucherID, ""))
        Ad.Fill(Head)
        ' An unknown voucher adds no lines and keeps DocNo as the VoucherID, so only an earlier
        ' posting under that number is removed.
        If Head.Rows.Count = 0 Then Exit Sub
        Dim Det As New DataTable
        Ad = New SqlDataAdapter("Select ToAccID,VoucherDescriptions,VoucherAmount,TypeDoc,CostCenterID,TaxAmountExp from AllVouchersDetails where VoucherID=@VoucherID", cn)
        Ad.SelectCommand.Parameters.AddWithValue("@VoucherID", If(VoucherID, ""))
        Ad.Fill(Det)
        ' From here on, the lookup and the lines use the voucher's code and date instead of its ID
        ' and today.
        DocNo = Head.Rows(0)("VoucherCode").ToString
        DateGr = Head.Rows(0)("DateGr").ToString
        Dim FromAcc As String = Head.Rows(0)("FromAccID").ToString
        Dim Note As String = Head.Rows(0)("VoucherDetails").ToString
        Dim TypeV As Integer = Val(Head.Rows(0)("FrmValueVoucher").ToString)
        ' Read once per voucher and reused for every payment line.
        Dim VatAcc As String = GetAccountPost(32).ToString
        Dim Total As Double = 0
        For Each R As DataRow In Det.Rows
            Dim Amount As Double = Val(R("VoucherAmount").ToString)
            Dim Details As String = If(R("VoucherDescriptions").ToString <> "", R("VoucherDescriptions").ToString, Note)
            Dim Cost As String = R("CostCenterID").ToString
            Total += Amount
            Select Case TypeV
                Case 0
                    ' VoucherAmount is gross here. For example, amount 115 with tax 15 debits the
                    ' line account 100 and the VAT account 15, while Total still grows by 115.
                    Dim Tax As Double = Val(R("TaxAmountExp").ToString)
                    ' Without a VAT account the whole amount stays on the line account.
                    If VatAcc = "0" Then Tax = 0
                    AddPostLine(Lines, R("ToAccID").ToString, Amount - Tax, 0, Details, Cost)
                    AddPostLine(Lines, VatAcc, Tax, 0, Details, Cost)
                Case 2
                    ' Each discount line is posted as a balanced pair of its own, which is why no
                    ' header line is added for type 2.
                    If Val(R("TypeDoc").ToString) = 1 Then
                        AddPostLine(Lines, GetAccountPost(17).ToString, Amount, 0, Details, Cost)
                        AddPostLine(Lines, R("ToAccID").ToString, 0, Amount, Details, Cost)
                    Else
                        AddPostLine(Lines, R("ToAccID").ToString, Amount, 0, Details, Cost)
                        AddPostLine(Lines, GetAccountPost(18).ToString, 0, Amount, Details, Cost)
                    End If
                ' Receipts, deposits and any other type credit each line's account.
                Case Else
                    AddPostLine(Lines, R("ToAccID").ToString, 0, Amount, Details, Cost)
            End Select
        Next
        If TypeV = 0 Then
            AddPostLine(Lines, FromAcc, 0, Total, Note, "0")
        ElseIf TypeV <> 2 Then
            AddPostLine(Lines, FromAcc, Total, 0, Note, "0")
        End If
    End Sub

    ''' <summary>
    ''' One depreciation period: the asset's expense account is debited and its accumulated
    ''' depreciation account credited with the period's amount.
    ''' </summary>
    Private Sub PostLinesDepreciation(ByVal cn As SqlConnection, ByVal AssetNo As String, ByVal Amount As String, ByVal Lines As DataTable, ByRef DateGr As String)
        Dim Tb As New DataTable
        ' The row is found by AssetNo within the current branch. The amount comes from the caller,
        ' not from this row.
        Dim Ad As New SqlDataAdapter("Select FxiedAssetsDetails.ToDate,FxiedAssets.AssetCode,FxiedAssets.AccExID,FxiedAssets.AccDeID,FxiedAssets.CostCenterID from FxiedAssetsDetails inner join FxiedAssets on FxiedAssets.AssetID=FxiedAssetsDetails.AssetID where FxiedAssetsDetails.AssetNo=@AssetNo and FxiedAssetsDetails.BranchID=@BranchID", cn)
        Ad.SelectCommand.Parameters.AddWithValue("@AssetNo", If(AssetNo, ""))
        Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
        Ad.Fill(Tb)
        If Tb.Rows.Count = 0 Then Exit Sub
        Dim R As DataRow = Tb.Rows(0)
        ' The entry is dated at the end of the depreciation period.
        DateGr = R("ToDate").ToString
        Dim Details As String = GetMsg("AssetsFxied") & " " & R("AssetCode").ToString
        ' Amount is read with Val, so "250" debits the expense account 250 and credits the
        ' accumulated depreciation account 250; an amount of 0 adds no lines.
        AddPostLine(Lines, R("AccExID").ToString, Val(Amount), 0, Details, R("CostCenterID").ToString)
        AddPostLine(Lines, R("AccDeID").ToString, 0, Val(Amount), Details, R("CostCenterID").ToString)
    End Sub

    ''' <summary>
    ''' Disposal of an asset: the sale amount is debited to the cash account, the depreciation
    ''' accumulated up to the disposal date to the accumulated depreciation account, the cost (price plus additions) is
    ''' credited to the asset account, and what remains goes to the profit (or loss) account.
    ''' </summary>
    Private Sub PostLinesRemove(ByVal cn As SqlConnection, ByVal AssetCode As String, ByVal Lines As DataTable, ByRef DateGr As String)
        Dim Tb As New DataTable
        ' Cost is the purchase price plus every addition recorded for the asset in the same
        ' branch.
        Dim Ad As New SqlDataAdapter("Select AssetID,PurchasePrice+isnull((Select Sum(PriceAdded) from FxiedAssetsAdded where FxiedAssetsAdded.AssetID=FxiedAssets.AssetID and FxiedAssetsAdded.BranchID=FxiedAssets.BranchID),0) as PurchasePrice,AmountRemove,DateRemove,AccID,AccDeID,AccCashID,AccProfitID,CostCenterID from FxiedAssets where AssetCode=@AssetCode and BranchID=@BranchID", cn)
        Ad.SelectCommand.Parameters.AddWithValue("@AssetCode", If(AssetCode, ""))
        Ad.SelectCommand.Parameters.AddWithValue("@BranchID", If(BranchID, ""))
        Ad.Fill(Tb)
        If Tb.Rows.Count = 0 Then Exit Sub
        Dim R As DataRow = Tb.Rows(0)
        DateGr = R("DateRemove").ToString
        ' Only depreciation periods ending on or before the disposal date are counted.
        Dim Cmd As New SqlCommand("Select isnull(Sum(AccAmount),0) from FxiedAssetsDetails where AssetID=@AssetID and ToDate<=@DateRemove", cn)
        Cmd.Parameters.AddWithValue("@AssetID", R("AssetID").ToString)
        Cmd.Parameters.AddWithValue("@DateRemove", DateGr)
        Dim Dep As Double = Val(Cmd.ExecuteScalar().ToString)
        Dim Cost As Double = Val(R("PurchasePrice").ToString)
        Dim Sale As Double = Val(R("AmountRemove").ToString)
        ' Rest balances the entry. With cost 10000, sale 6000 and depreciation 3000, Rest is 1000
        ' and is debited, so debits of 6000, 3000 and 1000 equal the cost credit. A sale of 8000
        ' gives Rest -1000, which is credited.
        Dim Rest As Double = Cost - Sale - Dep
        Dim Details As String = GetMsg("AssetsFxiedRemove") & " " & AssetCode
        Dim Center As String = R("CostCenterID").ToString
        AddPostLine(Lines, R("AccCashID").ToString, Sale, 0, Details, Center)
        AddPostLine(Lines, R("AccDeID").ToString, Dep, 0, Details, Center)
        AddPostLine(Lines, R("AccID").ToString, 0, Cost, Details, Center)
        ' When Rest is 0, the Else branch passes two zeros and AddPostLine writes no profit line.
        If Rest > 0 Then
            AddPostLine(Lines, R("AccProfitID").ToString, Rest, 0, Details, Center)
        Else
            AddPostLine(Lines, R("AccProfitID").ToString, 0, -Rest, Details, Center)
        End If
    End Sub
End Class
