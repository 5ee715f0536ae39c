' Lists the documents of one chosen type for the current branch and financial period in a grid,
' and on confirmation deletes each listed document along with its linked movement rows.
' FillGridSearch builds a filter from the date boxes and the type combo. It picks one of three
' queries by combo index and refills the shared DataSet Tb, which the grid is bound to.
' DeleteInvocieDoc refreshes that list, walks the grid rows and passes each one to
' DeleteRecordInvoice, DeleteRecordVochers or DeleteRecorGaid using the same combo index, then
' refreshes again. The combo index is therefore the single switch that both searching and deleting
' depend on.
Imports Classes

Public Class FrmReportOfDeleteDoc
    Dim Clsmain As New ClsClasses
    ''' <summary>
    ''' Tb lives for the life of the form and is refilled by every search, so the grid always shows
    ''' the last successful query.
    ''' </summary>
    Dim Tb As New DataSet
    Dim Ad As SqlClient.SqlDataAdapter
    Dim cmd As SqlClient.SqlCommandBuilder
    Private Sub FrmReportOfDeleteDoc_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The start date comes from Clsmain.GetSetting("D"). Selecting index 0 gives the first
        ' search, run from Shown, a defined document type.
        DTFrom.Text = Clsmain.GetSetting("D")
        CmbDocType.SelectedIndex = 0
    End Sub
    Dim adjuR As String = ""
    Private Sub FillGridSearch()
        ' The wait form is shown and DoEvents lets it paint before the query blocks the UI thread.
        Dim f As New FrmPleaseWait
        f.Show()
        Application.DoEvents()
        Try
            Dim adjuR As String = ""
            ' The date condition is added only when both masked boxes hold more than the bare "/
            ' /" mask, so a blank date on either side drops the date filter entirely.
            If DTFrom.Text.Trim <> "/  /" And DTTo.Text.Trim <> "/  /" Then
                adjuR &= " And DateGr BETWEEN @DateFrom AND @DateTo"
            End If

            ' Each combo index appends one type condition; for example index 5 appends "And
            ' FrmValueVoucher=1". Index 7 appends none, so its MoveGaid query is limited only by
            ' branch, period and optional dates.
            If CmbDocType.SelectedIndex = 0 Then
                ''Invoice Purchase
                adjuR &= "  And FrmValue=9"
            ElseIf CmbDocType.SelectedIndex = 1 Then
                ''Invoice Purchase Returns
                adjuR &= "  And FrmValue=10"
            ElseIf CmbDocType.SelectedIndex = 2 Then
                ''Invoice Sells
                adjuR &= "  And FrmValue=12"
            ElseIf CmbDocType.SelectedIndex = 3 Then
                ''Invoice Sells Retuns
                adjuR &= "  And FrmValue=13"
            ElseIf CmbDocType.SelectedIndex = 4 Then
                ''Cach Recipet Vouchaer
                adjuR &= "  And FrmValueVoucher=0"
            ElseIf CmbDocType.SelectedIndex = 5 Then
                ''Cach Paymart Vouchaer                
                adjuR &= "  And FrmValueVoucher=1"
            ElseIf CmbDocType.SelectedIndex = 6 Then
                ''Rcipet Paymart Bank Voucheaer                
                adjuR &= "  And FrmValueVoucher=2"
            ElseIf CmbDocType.SelectedIndex = 8 Then
                ''Stock Transations input                    
                adjuR &= "  And FrmValue=7"
            ElseIf CmbDocType.SelectedIndex = 9 Then
                ''Debit Note                    
                adjuR &= "  And FrmValue=1"
            ElseIf CmbDocType.SelectedIndex = 10 Then
                ''Credit Note                    
                adjuR &= "  And FrmValue=2"
            ElseIf CmbDocType.SelectedIndex = 11 Then
                ''Withdrawls                   
                adjuR &= "  And FrmValue=4"
            ElseIf CmbDocType.SelectedIndex = 12 Then
                ''Deposit Desposit                       
                adjuR &= "  And FrmValue=3"
            ElseIf CmbDocType.SelectedIndex = 13 Then
                ''Real Deposition and movement                  
                adjuR &= "  And FrmValue=5"
            ElseIf CmbDocType.SelectedIndex = 14 Then
                ''Depreciated TAngable                       
                adjuR &= "  And FrmValue=6"
            End If


            ' The flag is true for indexes 0–3 and 8–14, which all read ViewAllInvoice; 4–6 read
            ' vouchers and 7 reads MoveGaid. DeleteInvocieDoc repeats this exact test, so a new
            ' type must be added in both places.
            Dim InvoicetoFlag As Boolean = CmbDocType.SelectedIndex = 0 Or CmbDocType.SelectedIndex = 1 Or
                                            CmbDocType.SelectedIndex = 2 Or CmbDocType.SelectedIndex = 3 Or
                                            CmbDocType.SelectedIndex = 8 Or CmbDocType.SelectedIndex = 9 Or
                                            CmbDocType.SelectedIndex = 10 Or CmbDocType.SelectedIndex = 11 Or
                                            CmbDocType.SelectedIndex = 12 Or CmbDocType.SelectedIndex = 13 Or
                                                                             CmbDocType.SelectedIndex = 14

            If InvoicetoFlag Then
                ' Every query returns the same column names (Sr, InvoiceCode, InvoiceID, PCName,
                ' DateGr, NetInv, FrmValue), because the grid and the delete loop read cells by
                ' these names. Sr is a running number in the ORDER BY sequence.
                Ad = New SqlClient.SqlDataAdapter("Select  ROW_NUMBER() OVER(Order By InvoiceID) as Sr,InvoiceCode,InvoiceID,PCName,DateGr,NetInv,FrmValue from ViewAllInvoice where BranchID =@BranchID And FinancialID= @FinancialID " & adjuR & " Order By InvoiceID", SqlConstring)
            ElseIf CmbDocType.SelectedIndex = 4 Or CmbDocType.SelectedIndex = 5 Or CmbDocType.SelectedIndex = 6 Then
                ' Here VoucherID is aliased as InvoiceCode and VoucherCode as InvoiceID, so the
                ' delete loop passes the VoucherID first. FrmValue is computed: FrmValueVoucher 0
                ' gives 14, 1 gives 15 and anything else gives 17, and this is the FrmID later
                ' used to find movement rows.
                Ad = New SqlClient.SqlDataAdapter("Select  ROW_NUMBER() OVER(Order By VoucherCode) as Sr,VoucherID as InvoiceCode,VoucherCode as InvoiceID,AccName as PCName,DateGr,VoucherTotal as NetInv,CASE WHEN FrmValueVoucher = 0 THEN 14 WHEN FrmValueVoucher = 1 THEN 15 ELSE 17 END as FrmValue from ViewAllVouchers where BranchID =@BranchID And FinancialID= @FinancialID " & adjuR & " Order By VoucherCode", SqlConstring)
            ElseIf CmbDocType.SelectedIndex = 7 Then
                ' MoveID is aliased as InvoiceCode, which is the only value DeleteRecorGaid
                ' receives. PCName is blank and FrmValue is 0 for these rows.
                Ad = New SqlClient.SqlDataAdapter("Select  ROW_NUMBER() OVER(Order By MoveCode) as Sr,MoveID as InvoiceCode,MoveCode as InvoiceID,'' as PCName,DateGr,DebitGaid as NetInv,0 as FrmValue from MoveGaid where BranchID =@BranchID And FinancialID= @FinancialID " & adjuR & " Order By MoveCode", SqlConstring)
            End If
            ' All four parameters are added in every case, while @DateFrom and @DateTo are
            ' referenced only when the date condition was appended.
            Ad.SelectCommand.Parameters.AddWithValue("@BranchID", BranchID)
            Ad.SelectCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            Ad.SelectCommand.Parameters.AddWithValue("@DateFrom", DTFrom.Text)
            Ad.SelectCommand.Parameters.AddWithValue("@DateTo", DTTo.Text)
            cmd = New SqlClient.SqlCommandBuilder(Ad)
            ' Clearing first makes each search replace the previous rows instead of appending to
            ' them.
            Tb.Clear()
            ' All three queries fill a table named "ViewAllInvoice", and the grid binds to that
            ' name whichever source was read.
            Ad.Fill(Tb, "ViewAllInvoice")
            DGVINVOICE.DataSource = Tb.Tables("ViewAllInvoice")

        Catch ex As Exception
            ' Because the close calls sit after the Try, the wait form is closed and
            ' Clsmain.DBOperation runs whether or not the search failed.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Clsmain.DBOperation()
        f.Close()
    End Sub
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F7 and F8 act only while BtnShow or BtnDelete is enabled, so the shortcuts follow the
    ''' buttons' state. The function returns the default False for every key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F7 Then
            ''Show report
            If BtnShow.Enabled Then
                FillGridSearch()
            End If
        End If

        If keyData = Keys.F8 Then
            ''Show Delete Invoice
            If BtnDelete.Enabled Then
                DeleteInvocieDoc()
            End If
        End If

        If keyData = Keys.Escape Then
            ''Close Form
            Me.Close()
        End If

    End Function
    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the grid from showing its default error
    ''' dialog for cell values it cannot display.
    ''' </summary>
    Private Sub DGVINVOICE_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGVINVOICE.DataError
        Try

        Catch ex As Exception
            ex.ToString()
        End Try
    End Sub

    Private Sub BtnShow_Click(sender As System.Object, e As System.EventArgs) Handles BtnShow.Click
        FillGridSearch()
    End Sub

    ''' <summary>
    ''' Shown runs after Load has set the start date and type, so the first list reflects those
    ''' defaults.
    ''' </summary>
    Private Sub FrmReportOfDeleteDoc_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FillGridSearch()
    End Sub

    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        DeleteInvocieDoc()
    End Sub
    Sub DeleteInvocieDoc()
        Dim ANS As String = ""
        ANS = MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        ' Only a Yes answer proceeds; any other answer leaves the data untouched.
        If ANS = vbYes Then
            ' Refreshing first means the rows deleted are those matching the current filters, not
            ' rows left in the grid by an earlier search with different settings.
            FillGridSearch()
            For Each m As DataGridViewRow In DGVINVOICE.Rows
                ' The grid's new-row placeholder has no cell values and is skipped.
                If Not m.IsNewRow Then
                    Dim InvoicetoFlag As Boolean = CmbDocType.SelectedIndex = 0 Or CmbDocType.SelectedIndex = 1 Or
                                                    CmbDocType.SelectedIndex = 2 Or CmbDocType.SelectedIndex = 3 Or
                                                    CmbDocType.SelectedIndex = 8 Or CmbDocType.SelectedIndex = 9 Or
                                                    CmbDocType.SelectedIndex = 10 Or CmbDocType.SelectedIndex = 11 Or
                                                    CmbDocType.SelectedIndex = 12 Or CmbDocType.SelectedIndex = 13 Or
                                                                                     CmbDocType.SelectedIndex = 14

                    If InvoicetoFlag Then
                        ' Each row is deleted in its own call, with its own connection and, for
                        ' invoices and vouchers, its own transaction.
                        DeleteRecordInvoice(m.Cells("InvoiceCode").Value.ToString, m.Cells("InvoiceID").Value.ToString, m.Cells("FrmValue").Value.ToString)
                    ElseIf CmbDocType.SelectedIndex = 4 Or CmbDocType.SelectedIndex = 5 Or CmbDocType.SelectedIndex = 6 Then
                        DeleteRecordVochers(m.Cells("InvoiceCode").Value.ToString, m.Cells("InvoiceID").Value.ToString, m.Cells("FrmValue").Value.ToString)
                    ElseIf CmbDocType.SelectedIndex = 7 Then
                        DeleteRecorGaid(m.Cells("InvoiceCode").Value.ToString)
                    End If
                End If
            Next
            ' The second refresh shows whatever remained after the deletes.
            FillGridSearch()
        End If

    End Sub
    ''' <summary>
    ''' Opens a connection and transaction, deletes the document through Delete_AllInvioces by its
    ''' InvoiceCode, and then finds its MoveID in ViewMovementsEntry by DocNo, branch, period and
    ''' GaneralType. When Clsmain.GetCountGaid returns "0", the whole movement is removed with
    ''' Delete_MoveGaid; otherwise only the lines matching this DocNo and type are removed with
    ''' Delete_MoveGaidDetail. After committing, it calls Clsmain.UPDATERECORDGAIDDEBITORCREDIT with
    ''' the MoveID.
    ''' </summary>
    Function DeleteRecordInvoice(ByVal InID As String, ByVal InNo As String, ByVal FrmID As String)

        Dim value As Object
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        cn.ConnectionString = SqlConstring
        cn.Open()
        cmd = New SqlClient.SqlCommand
        Dim SqlTrans As SqlClient.SqlTransaction
        cmd.Connection = cn
        ' One transaction covers the document delete and the movement delete, so a failure in
        ' either rolls back both.
        SqlTrans = cn.BeginTransaction
        cmd.Transaction = SqlTrans
        cmd.CommandType = CommandType.StoredProcedure

        Try
            Dim Affected As Integer
            cmd.Parameters.Clear()
            cmd.CommandText = "Delete_AllInvioces"
            cmd.Parameters.Add("@InvoiceCode", SqlDbType.Int).Direction = ParameterDirection.Input
            ' CInt throws for non-numeric text; because this is inside the Try, the transaction is
            ' rolled back.
            cmd.Parameters(0).Value = CInt(InID)
            Affected = cmd.ExecuteNonQuery()

            Dim MoveID As String = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", InNo, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", FrmID).ToString
            ' An empty MoveID means no movement row matched, so only the document delete is
            ' committed.
            If MoveID <> "" Then
                If Clsmain.GetCountGaid(MoveID, BranchID, FinancialID, InNo, FrmID) = "0" Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Delete_MoveGaid"
                    cmd.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(MoveID)
                    Affected = cmd.ExecuteNonQuery()
                Else
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Delete_MoveGaidDetail"
                    cmd.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(MoveID)
                    ' InNo and FrmID are strings placed in Int parameters and are converted when
                    ' the command executes.
                    cmd.Parameters(1).Value = InNo
                    cmd.Parameters(2).Value = FrmID
                    Affected = cmd.ExecuteNonQuery()
                End If
            End If
            SqlTrans.Commit()
            ' This runs after the commit and outside the transaction, even when MoveID is empty.
            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(MoveID)
        Catch ex As Exception
            ' A SqlTransaction's Connection becomes Nothing once it is committed or rolled back.
            ' Failures before the commit are therefore rolled back silently, while a failure in
            ' the post-commit call reaches the message box.
            If SqlTrans.Connection IsNot Nothing Then
                SqlTrans.Rollback()
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
        cmd.Dispose()
        cn.Close()
        Return value
    End Function
    ''' <summary>
    ''' Follows the same sequence as DeleteRecordInvoice, but first deletes the voucher through
    ''' Delete_Vouchaers by VoucherID. FrmID here is the mapped 14/15/17 value from the voucher
    ''' query.
    ''' </summary>
    Function DeleteRecordVochers(ByVal InID As String, ByVal InNo As String, ByVal FrmID As String)

        Dim value As Object
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        cn.ConnectionString = SqlConstring
        cn.Open()
        cmd = New SqlClient.SqlCommand
        Dim SqlTrans As SqlClient.SqlTransaction
        cmd.Connection = cn
        SqlTrans = cn.BeginTransaction
        cmd.Transaction = SqlTrans
        cmd.CommandType = CommandType.StoredProcedure

        Try
            Dim Affected As Integer
            cmd.Parameters.Clear()
            cmd.CommandText = "Delete_Vouchaers"
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters(0).Value = CInt(InID)
            Affected = cmd.ExecuteNonQuery()

            Dim MoveID As String = Clsmain.GetEnter10("ViewMovementsEntry", "MoveID", "DocNo", InNo, "BranchID", BranchID, "FinancialID", FinancialID, "GaneralType", FrmID).ToString
            If MoveID <> "" Then
                If Clsmain.GetCountGaid(MoveID, BranchID, FinancialID, InNo, FrmID) = "0" Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Delete_MoveGaid"
                    cmd.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(MoveID)
                    Affected = cmd.ExecuteNonQuery()
                Else
                    cmd.Parameters.Clear()
                    cmd.CommandText = "Delete_MoveGaidDetail"
                    cmd.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters.Add("@DocNo ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters.Add("@GT ", SqlDbType.Int).Direction = ParameterDirection.Input
                    cmd.Parameters(0).Value = CInt(MoveID)
                    cmd.Parameters(1).Value = InNo
                    cmd.Parameters(2).Value = FrmID
                    Affected = cmd.ExecuteNonQuery()
                End If
            End If
            SqlTrans.Commit()
            Clsmain.UPDATERECORDGAIDDEBITORCREDIT(MoveID)
        Catch ex As Exception
            If SqlTrans.Connection IsNot Nothing Then
                SqlTrans.Rollback()
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
        cmd.Dispose()
        cn.Close()
        Return value
    End Function

    ''' <summary>
    ''' Removes one MoveGaid record by MoveID through Delete_MoveGaid, with no transaction. Any
    ''' exception during execution is discarded, so the loop carries on with no message.
    ''' </summary>
    Function DeleteRecorGaid(ByVal InID As String)
        Dim value As Object
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        cn.ConnectionString = SqlConstring
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd = New SqlClient.SqlCommand
        cmd.Connection = cn
        cmd.CommandType = CommandType.StoredProcedure
        Try
            Dim Affected As Integer
            cmd.Parameters.Clear()
            cmd.CommandText = "Delete_MoveGaid"
            cmd.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
            ' The string is converted to Int when the command executes; a non-numeric value fails
            ' inside the Try and is ignored.
            cmd.Parameters(0).Value = InID
            Affected = cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        cmd.Dispose()
        cn.Close()
        Return value
    End Function
End Class
