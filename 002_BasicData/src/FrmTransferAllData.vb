Imports System.Data.SqlClient
''' <summary>
''' Form that compares synchronization state between the local database (SqlConstring) and a remote
''' server (SqlConFrom). It fills grids with pending transfer counts per record category, recent
''' sync history, conflicts and duplicate documents. It also lists local invoices whose quantity or
''' payment totals differ from the remote copy. On save, it queues sales and sales-return invoices
''' from that list for resending.
''' </summary>
Public Class FrmTransferAllData
    ''' <summary>
    ''' Shared helper used by every method here for filling the combo, reading localized messages
    ''' and settings, running scalar queries and queuing transfers.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Single DataSet holding every table the grids bind to: D, D1, D2, D4, D5, D6 and MD6.
    ''' FillGridSearch clears it at the start of each search, so later Fill calls add fresh rows
    ''' into tables whose columns already exist.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Reused for every query in FillGridSearch; each assignment replaces the previous adapter.
    ''' Only the last one built survives after the search.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    ''' <summary>
    ''' Rebuilt alongside each new adapter in Ad. Nothing in this form calls Update, so it has no
    ''' effect on the data read.
    ''' </summary>
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Remote connection string, empty until BtnFind_Click builds it from the Synchronization
    ''' settings. While it is empty, FillGridSearch skips the remote invoice comparison and the
    ''' receive counts, so GetCountReciv is never reached.
    ''' </summary>
    Dim SqlConFrom$ = ""
    Private Sub FrmTransferAllData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX66("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue in (4) ", CmbDocmnetType)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX66("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue in (4) ", CmbDocmnetType)
        End If
    End Sub
    ''' <summary>
    ''' Shared by both invoice-number boxes. Enter, the null character, backspace (8) and digits
    ''' pass through; any other key is swallowed by setting Handled. Pasted text is not checked
    ''' here.
    ''' </summary>
    Private Sub TxtFromNo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtToNo.KeyPress, TxtFromNo.KeyPress
        ' IsNumeric on a single character is true only for a digit, so signs and decimal points
        ' are rejected.
        If Asc(e.KeyChar) = Keys.Enter OrElse Asc(e.KeyChar) = 0 _
                             OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar) Then Exit Sub
        e.Handled = (True)
    End Sub
    ''' <summary>
    ''' Runs before the focused control sees the key. Enter is turned into a Tab so focus walks
    ''' through the fields, and Escape closes the form from any control.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then SendKeys.Send("{TAB}")
        If keyData = (Keys.Escape) Then Me.Close() : Exit Function
    End Function
    ''' <summary>
    ''' Counts AllTransUser rows with Status 'False' in the local database for one record category
    ''' and one action number NoB. Rows must belong to branch 0 or the current BranchID.
    ''' ADDTotalSend calls it with NoB 0, 1 and 2 to fill the add, edit and delete columns. Example:
    ''' ("TR", 1) counts rows with TypeForm 27 or 28 and NameButton 1.
    ''' </summary>
    Function GetCountSend(ByVal Value$, ByVal NoB As Integer) As Integer
        Dim i As Short, _Sqlcmd As SqlCommand, _SqlCn As SqlConnection = Nothing, aL_Resualt As Integer = 0,
            _SqlRs As SqlDataReader
        ' The connection is opened before the query text is chosen and outside the Try, so a
        ' failure to open goes straight to the caller.
        _SqlCn = New SqlConnection : _SqlCn.ConnectionString = SqlConstring : _SqlCn.Open()
        _Sqlcmd = New SqlCommand : _Sqlcmd.Connection = _SqlCn : i = 0
        ' Maps the category code to its TypeForm values. Most codes map to one value; TR, EDI and
        ' OUT map to two each, and COCE maps to 50. A code not listed leaves CommandText empty, so
        ' ExecuteReader throws and the caller's Catch shows the message.
        If Value = "WR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=1 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "GR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=2 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "UN" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=3 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "CO" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=4 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "US" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=6 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "IT" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=5 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "AC" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=9 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "BR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=0 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "BA" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=8 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "EM" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=7 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "PR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=10 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "CU" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=12 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "SU" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=11 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "SAI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=16 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "RSAI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=17 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "PUI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=18 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "RPUI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=19 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "RIC" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=33 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "PAY" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=32 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "DIS" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=34 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "GID" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=35 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "INS" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=15 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "TR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm IN (27,28) and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "EDI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm IN (30,29) and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "OUT" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm IN (31,37) and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "COCE" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm = 50 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        End If
        ' The Finally closes the connection whether or not the reader succeeds. Any exception
        ' still propagates to ADDTotalSend, which stops adding category rows at that point.
        Try
            _SqlRs = _Sqlcmd.ExecuteReader
            ' count(*) always returns one row, read here through Val. If no row is read, the
            ' result stays 0.
            If _SqlRs.Read Then aL_Resualt = Val(_SqlRs.Item(0).ToString)
            _SqlRs.Close()
        Finally
            _SqlCn.Close()
        End Try
        ' Returns the parsed count; a caller never sees a negative or null value from here.
        GetCountSend = aL_Resualt : Exit Function
    End Function
    ''' <summary>
    ''' Same category-to-TypeForm mapping and filters as GetCountSend, but run against the remote
    ''' database in SqlConFrom. The branch filter still uses the local BranchID, so both sides are
    ''' counted for the same branch.
    ''' </summary>
    Function GetCountReciv(ByVal Value$, ByVal NoB As Integer) As Integer
        Dim i As Short, _Sqlcmd As SqlCommand, _SqlCn As SqlConnection = Nothing, aL_Resualt As Integer = 0,
            _SqlRs As SqlDataReader
        ' Needs SqlConFrom to be non-empty. FillGridSearch only calls ADDTotalReciv, and so this
        ' method, after checking that.
        _SqlCn = New SqlConnection : _SqlCn.ConnectionString = SqlConFrom : _SqlCn.Open()
        _Sqlcmd = New SqlCommand : _Sqlcmd.Connection = _SqlCn : i = 0
        ' The codes and TypeForm values must stay identical to those in GetCountSend, or the send
        ' and receive grids stop lining up row by row.
        If Value = "WR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=1 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "GR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=2 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "UN" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=3 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "CO" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=4 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "US" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=6 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "IT" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=5 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "AC" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=9 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "BR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=0 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "BA" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=8 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "EM" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=7 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "PR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=10 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "CU" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=12 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "SU" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=11 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "SAI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=16 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "RSAI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=17 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "PUI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=18 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "RPUI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=19 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "RIC" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=33 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "PAY" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=32 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "DIS" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=34 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "GID" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=35 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "INS" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm=15 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "TR" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm IN (27,28) and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "EDI" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm IN (30,29) and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "OUT" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm IN (31,37) and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        ElseIf Value = "COCE" Then
            _Sqlcmd.CommandText = "Select count(*) as D from AllTransUser where Status='False' and TypeForm = 50 and BranchID in (0," + BranchID + ") and NameButton=" & NoB & ""
        End If
        ' As in GetCountSend, the Finally closes the remote connection and any error passes up to
        ' ADDTotalReciv.
        Try
            _SqlRs = _Sqlcmd.ExecuteReader
            If _SqlRs.Read Then aL_Resualt = Val(_SqlRs.Item(0).ToString)
            _SqlRs.Close()
        Finally
            _SqlCn.Close()
        End Try
        ' Returns 0 when no row is read.
        GetCountReciv = aL_Resualt : Exit Function
    End Function
    ''' <summary>
    ''' Rebuilds every grid in one pass, in this order: the count templates (D, D1), recent sync
    ''' history (D2), conflicts (D4), duplicates (D5), and the filtered invoice comparison (D6). The
    ''' per-category counts are appended last. Any exception aborts the remaining steps and is shown
    ''' in a message box. The wait form is closed afterwards in both cases.
    ''' </summary>
    Private Sub FillGridSearch()
        ' DoEvents lets the wait form paint before the blocking database calls start on the UI
        ' thread.
        Dim WS As New Classes.FrmPleaseWait : WS.Show() : Application.DoEvents()
        Try
            Dim Stquary$ = "", Strsql$ = ""
            ' Stquary holds the name column matching the UI language and is spliced into every
            ' subquery that returns a document name. With another language it stays empty, and the
            ' SELECT text is then malformed.
            If currentLanguage = "ar-Sa" Then
                Stquary = "MDDName"
            ElseIf currentLanguage = "en-Us" Then
                Stquary = "MDDNameEng"
            End If
            ' Clear empties all tables but keeps their columns. Strsql is reset so filter clauses
            ' from a previous search are not carried over.
            Tb.Clear() : Strsql = "" : Dim i As Integer
            ' D and D1 start with the MainDataDefault rows for MDDFrmValue 100, with all counters
            ' 0. ADDTotalReciv and ADDTotalSend then append their computed category rows below
            ' these.
            Ad = New SqlDataAdapter("Select " + Stquary + " AS TypeName,0 AS AddRow,0 AS EditRow,0 AS DeleteRow from MainDataDefault where MDDFrmValue=100 ", SqlConstring)
            cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "D") : D1.DataSource = Tb.Tables("D")
            ' Same source as D but with the columns suffixed 1. The send grid (D2 control)
            ' therefore binds to different column names than the receive grid.
            Ad = New SqlDataAdapter("Select " + Stquary + " as TypeName1,0 AS AddRow1 ,0 AS EditRow1,0 AS DeleteRow1 from MainDataDefault where MDDFrmValue=100 ", SqlConstring)
            cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "D1") : D2.DataSource = Tb.Tables("D1")
            '===========
            Ad = New SqlDataAdapter("Select DateSyn,TimeSyn,ComputerName,BranchID as BranchIDR from SynchronizationUpdate where BranchID=" + BranchID + " and  DateSyn<='" + Format(Now, "yyyy/MM/dd") + "' and DateSyn>='" & Format(DateAdd("D", -3, Now), "yyyy/MM/dd") & "'", SqlConstring)
            ' D2 holds sync history for this branch from three days before now up to today.
            ' DateSyn is compared to yyyy/MM/dd strings, so the match is textual and covers four
            ' calendar days inclusive.
            cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "D2") : D3.DataSource = Tb.Tables("D2")
            '===========
            Ad = New SqlDataAdapter("Select InvoiceNo,InvoiceDis,BranchID as BranchIDT,DateSyn as DateSynC from SynchronizationConflicts where BranchID=" + BranchID + " ", SqlConstring)
            ' D4 lists every conflict recorded for the current branch, with no date limit.
            cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "D4") : D4.DataSource = Tb.Tables("D4")
            '===========
            Ad = New SqlDataAdapter("Select InvoiceID,Min(DateGr) as DateGr,(SELECT " + Stquary + " FROM MainDataDefault WHERE  MDDFrmValue=N'4' and MDDValueNo=AllInvoices.FrmValue) as NameDoc,COUNT(*) as CountNo from AllInvoices where BranchID=" + BranchID + " GROUP BY InvoiceID,FrmValue HAVING (COUNT(*) > 1)", SqlConstring)
            ' D5 lists invoice numbers that occur more than once for the same document type in
            ' this branch, with the earliest DateGr and the occurrence count.
            cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "D5") : D5.DataSource = Tb.Tables("D5")
            ' Voucher duplicates are added to the same D5 table. Their columns are aliased to
            ' InvoiceID, DateGr, NameDoc and CountNo so the rows line up with the invoice
            ' duplicates. FrmValueVoucher 0, 1 and 2 map to localized names; any other value gives
            ' a null NameDoc.
            Ad = New SqlDataAdapter("Select VoucherCode as InvoiceID,Min(DateGr) as DateGr,(Case when FrmValueVoucher=0 then N'" + Clsmain.GetMsg("VochersPayment") + "' When FrmValueVoucher=1 then N'" + Clsmain.GetMsg("VochersRecipet") + "' when FrmValueVoucher=2 then N'" + Clsmain.GetMsg("VochersDiscount") + "' end) as NameDoc,COUNT(*) as CountNo from AllVouchers where BranchID=" + BranchID + " GROUP BY VoucherCode,FrmValueVoucher HAVING (COUNT(*) > 1)", SqlConstring)
            cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "D5") : D5.DataSource = Tb.Tables("D5")
            '==========================================================
            If TxtFromNo.Text <> "" And TxtToNo.Text <> "" Then
                ' Both numbers filled gives an inclusive range. Only From filled gives an exact
                ' match. Only To filled adds no number filter at all.
                Strsql = Strsql + " And InvoiceID  BETWEEN @FromNo AND @ToNo"
            ElseIf TxtFromNo.Text <> "" Then
                Strsql = Strsql + " And InvoiceID  =@FromNo"
            End If
            ' "/  /" is what a blank masked date box shows after trimming. A date filter is added
            ' only when both ends are filled.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                Strsql = Strsql + " And DateGr  BETWEEN @DateFrom AND @DateTo"
            End If
            ' The first combo entry adds no type filter; any other selection limits the rows to
            ' that FrmValue.
            If CmbDocmnetType.SelectedIndex <> 0 Then
                Strsql = Strsql + " And FrmValue  =@FrmValue"
            End If

            ' Local invoices of this branch with FrmValue 1 to 13. CountNo1 is the local quantity
            ' total rounded to 2 places and N1 is the local payment total. CountNo2 and N2 start
            ' at 0.00 as slots for the remote values.
            Ad = New SqlDataAdapter("Select InvoiceID as InvoiceIDNo,DateGr as DateGrNo,(SELECT " + Stquary + " FROM MainDataDefault WHERE  MDDFrmValue=N'4' and MDDValueNo=AllInvoices.FrmValue) as NameDocNo,Isnull(Round((Select Sum(Quantity) from AllInvoicesDetails Where InvoiceCode=AllInvoices.InvoiceCode),2),0) as CountNo1,0.00 as CountNo2,FrmValue,isnull((Select Sum(PaymentInv) from AllInvoicesDetailsPayment Where BranchID=AllInvoices.BranchID and InvoiceCode=AllInvoices.InvoiceCode),0) As N1 ,0.00 as N2 from AllInvoices where BranchID=" + BranchID + " and FrmValue in (1,2,3,4,5,6,7,8,9,10,11,12,13) " + Strsql + " Order By InvoiceID", SqlConstring)
            ' All five parameters are always added, even those the chosen clauses do not
            ' reference, so the SQL text and parameter list never have to match clause by clause.
            Ad.SelectCommand.Parameters.AddWithValue("@FromNo", TxtFromNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@ToNo", TxtToNo.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            ' SelectedValue is Nothing when the combo has no selection, so DBNull is sent in that
            ' case.
            Ad.SelectCommand.Parameters.AddWithValue("@FrmValue", If(CmbDocmnetType.SelectedValue, DBNull.Value))
            cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "D6")
            ' Without a remote connection, the comparison is skipped and every filtered local
            ' invoice stays in D6 with CountNo2 and N2 at 0.
            If SqlConFrom <> "" Then
                ' The remote query applies none of the user filters. It loads every branch invoice
                ' of types 1 to 13 into MD6, and each local row then looks up its own match there.
                Ad = New SqlDataAdapter("Select InvoiceID as InvoiceIDNo,DateGr as DateGrNo,(SELECT " + Stquary + " FROM MainDataDefault WHERE  MDDFrmValue=N'4' and MDDValueNo=AllInvoices.FrmValue) as NameDocNo,Isnull(Round((Select Sum(Quantity) from AllInvoicesDetails Where InvoiceCode=AllInvoices.InvoiceCode),2),0) as Quantity,FrmValue,isnull((Select Sum(PaymentInv) from AllInvoicesDetailsPayment Where BranchID=AllInvoices.BranchID and InvoiceCode=AllInvoices.InvoiceCode),0) as PayAmount from AllInvoices where BranchID=" + BranchID + " and FrmValue in (1,2,3,4,5,6,7,8,9,10,11,12,13) Order By InvoiceID", SqlConFrom)
                cmd = New SqlCommandBuilder(Ad) : Ad.Fill(Tb, "MD6")
                ' For each local row, sums the remote Quantity for the same InvoiceID and
                ' FrmValue. With no remote match, Compute returns DBNull, whose text Val reads as
                ' 0. Example: local invoice 15 of type 9 with quantity 3.5 and a remote copy of
                ' 3.5 gives CountNo2 = 3.5.
                For i = 0 To Tb.Tables("D6").Rows.Count - 1
                    Tb.Tables("D6").Rows(i)("CountNo2") = Math.Round(Val(Tb.Tables("MD6").Compute("Sum(Quantity)", "InvoiceIDNo=" & Tb.Tables("D6").Rows(i)("InvoiceIDNo") & " And FrmValue=" & Tb.Tables("D6").Rows(i)("FrmValue") & "").ToString), 2)
                    ' Payment totals are compared only for FrmValue 9. Every other type has N1 and
                    ' N2 forced to 0, so only its quantity decides whether it matches.
                    If Val(Tb.Tables("D6").Rows(i)("FrmValue")) = 9 Then
                        Tb.Tables("D6").Rows(i)("N2") = Math.Round(Val(Tb.Tables("MD6").Compute("Sum(PayAmount)", "InvoiceIDNo=" & Tb.Tables("D6").Rows(i)("InvoiceIDNo") & " And FrmValue=" & Tb.Tables("D6").Rows(i)("FrmValue") & "").ToString), 2)
                    Else
                        Tb.Tables("D6").Rows(i)("N1") = 0 : Tb.Tables("D6").Rows(i)("N2") = 0
                    End If
                Next
                ' Marks rows whose quantities and payments agree after rounding to 5 places.
                ' Example: CountNo1 3.5, CountNo2 3.5, N1 100, N2 100 is deleted, but with N2 80
                ' it is kept. Fill left the rows Unchanged or Modified, so Delete only flags them
                ' and the indexes stay valid during the loop.
                For i = 0 To Tb.Tables("D6").Rows.Count - 1
                    ' An error on one row is ignored, and that row simply stays in the list.
                    Try
                        If Math.Round(Val(Tb.Tables("D6").Rows(i)("CountNo1")), 5) = Math.Round(Val(Tb.Tables("D6").Rows(i)("CountNo2")), 5) And Math.Round(Val(Tb.Tables("D6").Rows(i)("N1")), 5) = Math.Round(Val(Tb.Tables("D6").Rows(i)("N2")), 5) Then
                            Tb.Tables("D6").Rows(i).BeginEdit()
                            Tb.Tables("D6").Rows(i).Delete()
                        End If
                    Catch ex As Exception
                    End Try
                Next
                ' Physically removes the flagged rows. It must run after the loop; removing rows
                ' inside it would shift the indexes and skip rows.
                Tb.Tables("D6").AcceptChanges()
            End If
            ' The grid now shows only invoices that differ from the remote copy, or all filtered
            ' invoices when there is no remote connection. Save is enabled only if the grid has
            ' rows.
            D6.DataSource = Tb.Tables("D6")
            If D6.Rows.Count > 0 Then BtnSave.Enabled = True Else BtnSave.Enabled = False
            ' Send counts always come from the local database. Receive counts are added only when
            ' a remote connection string exists.
            ADDTotalSend() : If SqlConFrom <> "" Then ADDTotalReciv()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Reached after both success and a caught error, so the wait form is always closed here.
        Clsmain.DBOperation() : WS.Close()
    End Sub
    ''' <summary>
    ''' Appends 26 category rows to D1. Each row holds a localized label and the local counts for
    ''' NameButton 0, 1 and 2 in AddRow1, EditRow1 and DeleteRow1. Each count opens its own
    ''' connection, so a full pass runs 78 queries. An error stops the remaining categories, but
    ''' rows already added stay in the table.
    ''' </summary>
    Private Sub ADDTotalSend()
        Try
            Dim NewR1 As DataRow
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("BranchRecord")
            ' NameButton 0, 1 and 2 go to the add, edit and delete columns, and every category
            ' block below keeps this order.
            NewR1("AddRow1") = GetCountSend("BR", 0)
            NewR1("EditRow1") = GetCountSend("BR", 1)
            NewR1("DeleteRow1") = GetCountSend("BR", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("WarehouseRecord")
            NewR1("AddRow1") = GetCountSend("WR", 0)
            NewR1("EditRow1") = GetCountSend("WR", 1)
            NewR1("DeleteRow1") = GetCountSend("WR", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("GroupsRecord")
            NewR1("AddRow1") = GetCountSend("GR", 0)
            NewR1("EditRow1") = GetCountSend("GR", 1)
            NewR1("DeleteRow1") = GetCountSend("GR", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("UnitRecord")
            NewR1("AddRow1") = GetCountSend("UN", 0)
            NewR1("EditRow1") = GetCountSend("UN", 1)
            NewR1("DeleteRow1") = GetCountSend("UN", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("CompanyRecord")
            NewR1("AddRow1") = GetCountSend("CO", 0)
            NewR1("EditRow1") = GetCountSend("CO", 1)
            NewR1("DeleteRow1") = GetCountSend("CO", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("UserRecord")
            NewR1("AddRow1") = GetCountSend("US", 0)
            NewR1("EditRow1") = GetCountSend("US", 1)
            NewR1("DeleteRow1") = GetCountSend("US", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("ItemsRecord")
            NewR1("AddRow1") = GetCountSend("IT", 0)
            NewR1("EditRow1") = GetCountSend("IT", 1)
            NewR1("DeleteRow1") = GetCountSend("IT", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("TreeAccRecord")
            NewR1("AddRow1") = GetCountSend("AC", 0)
            NewR1("EditRow1") = GetCountSend("AC", 1)
            NewR1("DeleteRow1") = GetCountSend("AC", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("CashierRecord")
            ' BA is TypeForm 8 in the count queries.
            NewR1("AddRow1") = GetCountSend("BA", 0)
            NewR1("EditRow1") = GetCountSend("BA", 1)
            NewR1("DeleteRow1") = GetCountSend("BA", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("EmployeeRecord")
            NewR1("AddRow1") = GetCountSend("EM", 0)
            NewR1("EditRow1") = GetCountSend("EM", 1)
            NewR1("DeleteRow1") = GetCountSend("EM", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("CostCenterRecord")
            ' COCE is the only code tested with TypeForm = 50.
            NewR1("AddRow1") = GetCountSend("COCE", 0)
            NewR1("EditRow1") = GetCountSend("COCE", 1)
            NewR1("DeleteRow1") = GetCountSend("COCE", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("SalesmanRecord")
            ' This row's label and code come from the GetCountSend mapping, where SU is TypeForm
            ' 11; the next row's PR is TypeForm 10.
            NewR1("AddRow1") = GetCountSend("SU", 0)
            NewR1("EditRow1") = GetCountSend("SU", 1)
            NewR1("DeleteRow1") = GetCountSend("SU", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("SupplierRecord")
            NewR1("AddRow1") = GetCountSend("PR", 0)
            NewR1("EditRow1") = GetCountSend("PR", 1)
            NewR1("DeleteRow1") = GetCountSend("PR", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("CustomerRecord")
            NewR1("AddRow1") = GetCountSend("CU", 0)
            NewR1("EditRow1") = GetCountSend("CU", 1)
            NewR1("DeleteRow1") = GetCountSend("CU", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("PurchasesInvoiceRecord")
            NewR1("AddRow1") = GetCountSend("PUI", 0)
            NewR1("EditRow1") = GetCountSend("PUI", 1)
            NewR1("DeleteRow1") = GetCountSend("PUI", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("PurchasesReturnInvoiceRecord")
            NewR1("AddRow1") = GetCountSend("RPUI", 0)
            NewR1("EditRow1") = GetCountSend("RPUI", 1)
            NewR1("DeleteRow1") = GetCountSend("RPUI", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("SalesInvoiceRecord")
            NewR1("AddRow1") = GetCountSend("SAI", 0)
            NewR1("EditRow1") = GetCountSend("SAI", 1)
            NewR1("DeleteRow1") = GetCountSend("SAI", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("ReturnSalesInvoiceRecord")
            NewR1("AddRow1") = GetCountSend("RSAI", 0)
            NewR1("EditRow1") = GetCountSend("RSAI", 1)
            NewR1("DeleteRow1") = GetCountSend("RSAI", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("ReceiptRecord")
            NewR1("AddRow1") = GetCountSend("RIC", 0)
            NewR1("EditRow1") = GetCountSend("RIC", 1)
            NewR1("DeleteRow1") = GetCountSend("RIC", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("PaymentRecord")
            NewR1("AddRow1") = GetCountSend("PAY", 0)
            NewR1("EditRow1") = GetCountSend("PAY", 1)
            NewR1("DeleteRow1") = GetCountSend("PAY", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("DiscountRecord")
            NewR1("AddRow1") = GetCountSend("DIS", 0)
            NewR1("EditRow1") = GetCountSend("DIS", 1)
            NewR1("DeleteRow1") = GetCountSend("DIS", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("GaidEntryRecord")
            NewR1("AddRow1") = GetCountSend("GID", 0)
            NewR1("EditRow1") = GetCountSend("GID", 1)
            NewR1("DeleteRow1") = GetCountSend("GID", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("InventoryStockRecord")
            NewR1("AddRow1") = GetCountSend("INS", 0)
            NewR1("EditRow1") = GetCountSend("INS", 1)
            NewR1("DeleteRow1") = GetCountSend("INS", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("TransferReceiveRecord")
            ' TR counts TypeForm 27 and 28 together, so this row shows their combined totals.
            NewR1("AddRow1") = GetCountSend("TR", 0)
            NewR1("EditRow1") = GetCountSend("TR", 1)
            NewR1("DeleteRow1") = GetCountSend("TR", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("IncomingOutComingRecord")
            ' OUT combines TypeForm 31 and 37.
            NewR1("AddRow1") = GetCountSend("OUT", 0)
            NewR1("EditRow1") = GetCountSend("OUT", 1)
            NewR1("DeleteRow1") = GetCountSend("OUT", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D1").NewRow()
            NewR1("TypeName1") = Clsmain.GetMsg("EditStockRecord")
            ' EDI combines TypeForm 29 and 30.
            NewR1("AddRow1") = GetCountSend("EDI", 0)
            NewR1("EditRow1") = GetCountSend("EDI", 1)
            NewR1("DeleteRow1") = GetCountSend("EDI", 2)
            Tb.Tables("D1").Rows.Add(NewR1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ADDTotalSend. It writes the remote counts from GetCountReciv into table D, using
    ''' the unsuffixed columns, in the same category order. It relies on SqlConFrom being set, which
    ''' FillGridSearch checks before calling it.
    ''' </summary>
    Private Sub ADDTotalReciv()
        Try
            Dim NewR1 As DataRow
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("BranchRecord")
            ' Same NameButton 0, 1 and 2 order as the send grid, so the two grids can be read side
            ' by side.
            NewR1("AddRow") = GetCountReciv("BR", 0)
            NewR1("EditRow") = GetCountReciv("BR", 1)
            NewR1("DeleteRow") = GetCountReciv("BR", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("WarehouseRecord")
            NewR1("AddRow") = GetCountReciv("WR", 0)
            NewR1("EditRow") = GetCountReciv("WR", 1)
            NewR1("DeleteRow") = GetCountReciv("WR", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("GroupsRecord")
            NewR1("AddRow") = GetCountReciv("GR", 0)
            NewR1("EditRow") = GetCountReciv("GR", 1)
            NewR1("DeleteRow") = GetCountReciv("GR", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("UnitRecord")
            NewR1("AddRow") = GetCountReciv("UN", 0)
            NewR1("EditRow") = GetCountReciv("UN", 1)
            NewR1("DeleteRow") = GetCountReciv("UN", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("CompanyRecord")
            NewR1("AddRow") = GetCountReciv("CO", 0)
            NewR1("EditRow") = GetCountReciv("CO", 1)
            NewR1("DeleteRow") = GetCountReciv("CO", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("UserRecord")
            NewR1("AddRow") = GetCountReciv("US", 0)
            NewR1("EditRow") = GetCountReciv("US", 1)
            NewR1("DeleteRow") = GetCountReciv("US", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("ItemsRecord")
            NewR1("AddRow") = GetCountReciv("IT", 0)
            NewR1("EditRow") = GetCountReciv("IT", 1)
            NewR1("DeleteRow") = GetCountReciv("IT", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("TreeAccRecord")
            NewR1("AddRow") = GetCountReciv("AC", 0)
            NewR1("EditRow") = GetCountReciv("AC", 1)
            NewR1("DeleteRow") = GetCountReciv("AC", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("CashierRecord")
            NewR1("AddRow") = GetCountReciv("BA", 0)
            NewR1("EditRow") = GetCountReciv("BA", 1)
            NewR1("DeleteRow") = GetCountReciv("BA", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("EmployeeRecord")
            NewR1("AddRow") = GetCountReciv("EM", 0)
            NewR1("EditRow") = GetCountReciv("EM", 1)
            NewR1("DeleteRow") = GetCountReciv("EM", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("CostCenterRecord")
            NewR1("AddRow") = GetCountReciv("COCE", 0)
            NewR1("EditRow") = GetCountReciv("COCE", 1)
            NewR1("DeleteRow") = GetCountReciv("COCE", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("SalesmanRecord")
            NewR1("AddRow") = GetCountReciv("SU", 0)
            NewR1("EditRow") = GetCountReciv("SU", 1)
            NewR1("DeleteRow") = GetCountReciv("SU", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("SupplierRecord")
            NewR1("AddRow") = GetCountReciv("PR", 0)
            NewR1("EditRow") = GetCountReciv("PR", 1)
            NewR1("DeleteRow") = GetCountReciv("PR", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("CustomerRecord")
            NewR1("AddRow") = GetCountReciv("CU", 0)
            NewR1("EditRow") = GetCountReciv("CU", 1)
            NewR1("DeleteRow") = GetCountReciv("CU", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("PurchasesInvoiceRecord")
            NewR1("AddRow") = GetCountReciv("PUI", 0)
            NewR1("EditRow") = GetCountReciv("PUI", 1)
            NewR1("DeleteRow") = GetCountReciv("PUI", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("PurchasesReturnInvoiceRecord")
            NewR1("AddRow") = GetCountReciv("RPUI", 0)
            NewR1("EditRow") = GetCountReciv("RPUI", 1)
            NewR1("DeleteRow") = GetCountReciv("RPUI", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("SalesInvoiceRecord")
            NewR1("AddRow") = GetCountReciv("SAI", 0)
            NewR1("EditRow") = GetCountReciv("SAI", 1)
            NewR1("DeleteRow") = GetCountReciv("SAI", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("ReturnSalesInvoiceRecord")
            NewR1("AddRow") = GetCountReciv("RSAI", 0)
            NewR1("EditRow") = GetCountReciv("RSAI", 1)
            NewR1("DeleteRow") = GetCountReciv("RSAI", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("ReceiptRecord")
            NewR1("AddRow") = GetCountReciv("RIC", 0)
            NewR1("EditRow") = GetCountReciv("RIC", 1)
            NewR1("DeleteRow") = GetCountReciv("RIC", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("PaymentRecord")
            NewR1("AddRow") = GetCountReciv("PAY", 0)
            NewR1("EditRow") = GetCountReciv("PAY", 1)
            NewR1("DeleteRow") = GetCountReciv("PAY", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("DiscountRecord")
            NewR1("AddRow") = GetCountReciv("DIS", 0)
            NewR1("EditRow") = GetCountReciv("DIS", 1)
            NewR1("DeleteRow") = GetCountReciv("DIS", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("GaidEntryRecord")
            NewR1("AddRow") = GetCountReciv("GID", 0)
            NewR1("EditRow") = GetCountReciv("GID", 1)
            NewR1("DeleteRow") = GetCountReciv("GID", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("InventoryStockRecord")
            NewR1("AddRow") = GetCountReciv("INS", 0)
            NewR1("EditRow") = GetCountReciv("INS", 1)
            NewR1("DeleteRow") = GetCountReciv("INS", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("TransferReceiveRecord")
            ' Combined TypeForm 27 and 28 count, as on the send side.
            NewR1("AddRow") = GetCountReciv("TR", 0)
            NewR1("EditRow") = GetCountReciv("TR", 1)
            NewR1("DeleteRow") = GetCountReciv("TR", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("IncomingOutComingRecord")
            NewR1("AddRow") = GetCountReciv("OUT", 0)
            NewR1("EditRow") = GetCountReciv("OUT", 1)
            NewR1("DeleteRow") = GetCountReciv("OUT", 2)
            Tb.Tables("D").Rows.Add(NewR1)
            '=================================
            NewR1 = Tb.Tables("D").NewRow()
            NewR1("TypeName") = Clsmain.GetMsg("EditStockRecord")
            NewR1("AddRow") = GetCountReciv("EDI", 0)
            NewR1("EditRow") = GetCountReciv("EDI", 1)
            NewR1("DeleteRow") = GetCountReciv("EDI", 2)
            Tb.Tables("D").Rows.Add(NewR1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Walks the comparison grid. For a sales invoice (FrmValue 9) or sales return (FrmValue 10),
    ''' it queues a transfer record with TypeForm 16 or 17 through SaveAllTransfer. Other document
    ''' types are skipped, and the form closes afterwards.
    ''' </summary>
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        For Each DgvR As DataGridViewRow In D6.Rows
            ' The placeholder row for new entries has no values, so it is excluded.
            If Not DgvR.IsNewRow Then
                ' FrmValue is read through Val on its text, so a null cell would fail at ToString
                ' before this test.
                If Val(DgvR.Cells("FrmValue").Value.ToString) = 9 Then
                    ' Queues only when no matching AllTransUser row exists yet. A match is the
                    ' same number and TypeForm 16, not an initialization entry, and an ID not
                    ' recorded in SynchronizationCount for this branch. Saving twice therefore
                    ' does not add a second pending entry.
                    If Val(Clsmain.MaxAccount("Select Count(*) from AllTransUser Where BranchID=" + BranchID + " and No='" + DgvR.Cells("InvoiceIDNo").Value.ToString + "' and InitializationDate<>'true' and TypeForm =16 and ID not in (Select LastID from SynchronizationCount where BranchID=" + BranchID + ")")) = 0 Then
                        ' Example: invoice 15 of type 9 with no pending row adds one entry with
                        ' TypeForm 16 and action 1 for the current branch.
                        Clsmain.SaveAllTransfer("تعديل فاتورة مبيعات", 16, 1, DgvR.Cells("InvoiceIDNo").Value.ToString, BranchID) '===All Transfer  From تعديل فاتورة مبيعات
                    End If
                ElseIf Val(DgvR.Cells("FrmValue").Value.ToString) = 10 Then
                    ' Same duplicate check for sales returns, using TypeForm 17.
                    If Val(Clsmain.MaxAccount("Select Count(*) from AllTransUser Where BranchID=" + BranchID + " and No='" + DgvR.Cells("InvoiceIDNo").Value.ToString + "' and InitializationDate<>'true' and TypeForm =17 and ID not in (Select LastID from SynchronizationCount where BranchID=" + BranchID + ")")) = 0 Then
                        Clsmain.SaveAllTransfer("تعديل فاتوره مردود المبيعات", 17, 1, DgvR.Cells("InvoiceIDNo").Value.ToString, BranchID) '===All Transfer  From تعديل فاتوره مردود المبيعات
                    End If
                End If
            End If
        Next
        ' The form closes after the loop whether or not anything was queued.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the remote connection string from the Synchronization settings, then runs the search.
    ''' If NameServerM is empty, SqlConFrom keeps its previous value. On the first search it is
    ''' still empty, so only local data is shown.
    ''' </summary>
    Private Sub BtnFind_Click(sender As System.Object, e As System.EventArgs) Handles BtnFind.Click
        If Clsmain.GetEnter2("Synchronization", "NameServerM") <> "" Then
            ' The server comes from NameServerM and the database name from NameServerPc, with the
            ' login and password keys. The connect timeout is 9000 seconds.
            SqlConFrom = "Data Source=" + Clsmain.GetEnter2("Synchronization", "NameServerM") + _
              ";Initial Catalog=" & Clsmain.GetEnter2("Synchronization", "NameServerPc") & _
              ";User ID=" + Clsmain.GetEnter2("Synchronization", "WebSyncUrl_Login") + _
              ";Password=" + Clsmain.GetEnter2("Synchronization", "WebSyncUrl_Password") + _
              ";connect Timeout=9000;"
        End If
        ' FillGridSearch reads SqlConFrom, so it must be called after the string is set.
        FillGridSearch()
    End Sub

    ''' <summary>
    ''' Opening the tab at index 5 pre-fills the start date from the BeginingFYGr financial-year
    ''' setting. The previous start date is overwritten each time that tab is selected.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 5 Then
            DTFrom.Text = Clsmain.GetEnter2("FinancialYear", "BeginingFYGr")
        End If
    End Sub

    Private Sub DTFrom_Load(sender As System.Object, e As System.EventArgs) Handles DTFrom.Load

    End Sub

End Class
