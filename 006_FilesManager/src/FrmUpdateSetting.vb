' Runs branch-wide maintenance jobs against the SQL Server database from one form: zeroing
' quantities, opening balances and unit prices, setting sales prices from average cost plus a
' percentage, renumbering MoveGaid codes and UnitsItems barcodes, deleting MoveGaid records,
' rebuilding invoice QR codes and saving the sales edit date. Every button except price zeroing
' and date saving asks for Yes/No confirmation before calling a worker that opens its own
' connection and builds SQL limited to the global BranchID. Row-by-row workers first load their
' target rows into the shared DataSet Tb through a fill helper, then send one command per row. The
' load handler must run first because it fills the combos, puts the stored edit date in DTFrom and
' fetches ObInformation, which the QR job reads.
Imports System.Data.SqlClient
Imports Classes.ClsClasses
Imports DPUruNet
Imports DPUruNet.Constants
Imports DPUruNet.Exceptions
Imports DPUruNet.Fid
Imports DPUruNet.Fmd


Public Class FrmUpdateSetting
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Used only by UpdateQRCode to turn invoice figures into the value stored in QrCode.
    ''' </summary>
    Dim ClsTlv As New Classes.TLV
    ''' <summary>
    ''' Shared work set: each fill helper clears it and fills one named table, and the calling
    ''' worker reads that table right after, so only the latest fill's rows are valid here.
    ''' </summary>
    Dim Tb As New DataSet
    ''' <summary>
    ''' Replaced by each fill helper with the adapter for its own query.
    ''' </summary>
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Replaced at load by the array from GetEmailCompany; UpdateQRCode reads items 2 and 3, so
    ''' that array must hold at least four items.
    ''' </summary>
    Dim ObInformation(4) As Object
    ''' <summary>
    ''' Uses its own DataSet Tbar for the combos so Tb stays free for the maintenance jobs.
    ''' </summary>
    Private Sub FrmUpdateSetting_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Dim Tbar As New DataSet

        Clsmain.filldataset(CmbFininName, Tbar, "SELECT MDDValueNo,MDDName,MDDNameEng FROM MainDataDefault where MDDFrmValue=2", "10")
        ' -1 is the value UpdateQpenBal treats as "no account filter", so the form opens with all
        ' accounts in scope.
        CmbFininName.SelectedValue = -1

        Clsmain.filldataset(CmbWarehouse, Tbar, "SELECT WarehouseID,BWBrWaName,BWBrWaNameEng FROM ViewWarwHouseRelted where BranchID=" & BranchID & "", "1")
        ' 0 is the value UpdateQpenQty treats as "all warehouses of the branch".
        CmbWarehouse.SelectedValue = 0
        CmbPrice.SelectedIndex = 0
        CmbTypeDoc.SelectedIndex = 0
        ' DTFrom shows the stored sales edit date and is also the start date for the QR invoice
        ' search.
        ShowDateEdit()
        ObInformation = Clsmain.GetEmailCompany()

    End Sub
    ''' <summary>
    ''' Reads DateEditSales from the first FinancialYear row returned; with no rows DTFrom keeps its
    ''' text, and any exception is swallowed so the form still loads.
    ''' </summary>
    Public Function ShowDateEdit()
        Try
            Dim cnn As New SqlClient.SqlConnection
            cnn.ConnectionString = SqlConstring
            Dim cmden As New SqlClient.SqlCommand With {
            .Connection = cnn
            }
            cnn.Open()
            cmden.CommandText = "Select DateEditSales from FinancialYear"
            Dim dr = cmden.ExecuteReader
            If dr.Read Then
                DTFrom.Text = dr("DateEditSales").ToString
            End If
            dr.Close()
            cnn.Close()

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Enter is turned into Tab so focus moves to the next field, and Escape closes the form; no
    ''' value is returned, so the result is False and the key still goes on to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If

    End Function


    Private Sub BtnRunZeroQty_Click(sender As System.Object, e As System.EventArgs) Handles BtnRunZeroQty.Click
        Dim N As String = ""
        ' The DialogResult is stored in a String and compared with vbYes, so only a Yes answer
        ' runs the job.
        N = MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If N = vbYes Then
            UpdateQpenQty()
        End If
    End Sub
    ''' <summary>
    ''' Sets QuantityIn to 0 for every Quantity row of the branch; when a warehouse is chosen, for
    ''' example value 5, the filter becomes "WHERE BranchID=… and WareHouseID=5". The count message
    ''' appears only when at least one row changed.
    ''' </summary>
    Private Sub UpdateQpenQty()

        Dim SqlCom As SqlCommand
        Dim Sqlcon As SqlConnection
        Dim Affected As Integer
        Dim S As String = ""
        If CmbWarehouse.SelectedValue <> 0 Then S &= " and WareHouseID=" & CmbWarehouse.SelectedValue & ""
        Sqlcon = New SqlClient.SqlConnection
        Sqlcon.ConnectionString = SqlConstring
        Sqlcon.Open()
        SqlCom = New SqlCommand
        SqlCom.Connection = Sqlcon
        SqlCom.CommandType = CommandType.Text
        SqlCom.Parameters.Clear()
        SqlCom.CommandText = "Update [Quantity]  Set QuantityIn=0 " &
                             "WHERE BranchID=" & BranchID & S & " "
        Affected = SqlCom.ExecuteNonQuery()
        If Affected > 0 Then
            MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد السجلات = " & Affected, Clsmain.GetMsg("HeaderRepN"))
        End If
        SqlCom.Dispose()
        Sqlcon.Close()
    End Sub
    ''' <summary>
    ''' Clears StartDebit and StartCredit in AccountBalance for the branch, limited by the
    ''' MainFinalAccount of each account in TreeAccount.
    ''' </summary>
    Private Sub UpdateQpenBal()
        Dim SqlCom As SqlCommand
        Dim Sqlcon As SqlConnection
        Dim Affected As Integer
        Dim S As String = ""
        ' -1 adds no filter; 3 takes accounts with MainFinalAccount 0 or 1; any other value, for
        ' example 1, takes only accounts with MainFinalAccount 1.
        If CmbFininName.SelectedValue = -1 Then
        ElseIf CmbFininName.SelectedValue = 3 Then
            S &= "  And AccID In (Select AccID from TreeAccount  Where MainFinalAccount in (0,1))"
        Else
            S &= "  And AccID In (Select AccID from TreeAccount  Where MainFinalAccount=" & CmbFininName.SelectedValue & ")"
        End If
        Sqlcon = New SqlClient.SqlConnection
        Sqlcon.ConnectionString = SqlConstring
        Sqlcon.Open()
        SqlCom = New SqlCommand
        SqlCom.Connection = Sqlcon
        SqlCom.CommandType = CommandType.Text
        SqlCom.Parameters.Clear()
        SqlCom.CommandText = "Update [AccountBalance]  Set StartDebit=0,StartCredit=0 " &
                             "WHERE BranchID=" & BranchID & S & " "
        Affected = SqlCom.ExecuteNonQuery()
        If Affected > 0 Then
            MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد السجلات = " & Affected, Clsmain.GetMsg("HeaderRepN"))
        End If
        SqlCom.Dispose()
        Sqlcon.Close()

    End Sub

    Private Sub BtnRunZeroBal_Click(sender As System.Object, e As System.EventArgs) Handles BtnRunZeroBal.Click

        Dim N As String = ""
        N = MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If N = vbYes Then
            UpdateQpenBal()
        End If


    End Sub

    ''' <summary>
    ''' Runs at once with no confirmation step.
    ''' </summary>
    Private Sub BtnRunZeroPrice_Click(sender As System.Object, e As System.EventArgs) Handles BtnRunZeroPrice.Click
        UpdateZeroPrice()
    End Sub
    ''' <summary>
    ''' The CmbPrice index picks the column to zero: 0 all six price columns, 1 UnitSalesPrice, 2
    ''' UnitPriceCost, 3 UnitPriceAverage, 4 UnitMinSalesPrice, 5 UnitWholePrice, 6
    ''' UnitPriceCostOpen; the combo's item order must match this list.
    ''' </summary>
    Private Sub UpdateZeroPrice()
        Dim SqlCom As SqlCommand
        Dim Sqlcon As SqlConnection
        Dim Affected As Integer
        Sqlcon = New SqlClient.SqlConnection
        Sqlcon.ConnectionString = SqlConstring
        Sqlcon.Open()
        SqlCom = New SqlCommand
        SqlCom.Connection = Sqlcon
        SqlCom.CommandType = CommandType.Text
        SqlCom.Parameters.Clear()
        If CmbPrice.SelectedIndex = 0 Then
            'UnitPriceCost = تكلفة السحب  = UnitPriceCostOpen=تكلفة الرصيد اول المدة =UnitPriceAverage=تكلفة المتوسط رقم 3 =UnitSalesPrice=سعر بيع القطاعي=UnitMinSalesPrice = سعر بيع القطاعي الاقل=UnitWholePrice سعر بيع الجملة
            SqlCom.CommandText = "Update [UnitsItems]  Set UnitPriceCost=0,UnitPriceCostOpen=0,UnitPriceAverage=0,UnitSalesPrice=0,UnitMinSalesPrice=0,UnitWholePrice=0 " &
                                 "WHERE BranchID=" & BranchID & ""
        ElseIf CmbPrice.SelectedIndex = 1 Then
            SqlCom.CommandText = "Update [UnitsItems]  Set UnitSalesPrice=0 " &
                                 "WHERE BranchID=" & BranchID & ""
        ElseIf CmbPrice.SelectedIndex = 2 Then
            SqlCom.CommandText = "Update [UnitsItems]  Set UnitPriceCost=0 " &
                                 "WHERE BranchID=" & BranchID & ""
        ElseIf CmbPrice.SelectedIndex = 3 Then
            SqlCom.CommandText = "Update [UnitsItems]  Set UnitPriceAverage=0 " &
                                 "WHERE BranchID=" & BranchID & ""
        ElseIf CmbPrice.SelectedIndex = 4 Then
            SqlCom.CommandText = "Update [UnitsItems]  Set UnitMinSalesPrice=0 " &
                                 "WHERE BranchID=" & BranchID & ""
        ElseIf CmbPrice.SelectedIndex = 5 Then
            SqlCom.CommandText = "Update [UnitsItems]  Set UnitWholePrice=0 " &
                                 "WHERE BranchID=" & BranchID & ""
        ElseIf CmbPrice.SelectedIndex = 6 Then
            SqlCom.CommandText = "Update [UnitsItems]  Set UnitPriceCostOpen=0 " &
                                 "WHERE BranchID=" & BranchID & ""
        End If
        ' Every branch of the If above targets all UnitsItems rows of the branch, so Affected
        ' counts unit rows, not items.
        Affected = SqlCom.ExecuteNonQuery()
        If Affected > 0 Then
            MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد السجلات = " & Affected, Clsmain.GetMsg("HeaderRepN"))
        End If
        SqlCom.Dispose()
        Sqlcon.Close()

    End Sub

    ''' <summary>
    ''' Lets through digits (codes 48 to 57), the decimal point (46) and Backspace (8); every other
    ''' typed key is dropped. Several points can still be typed, and Val then stops at the second
    ''' one, so "1.5.2" reads as 1.5.
    ''' </summary>
    Private Sub TxtPerProfit_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPerProfit.KeyPress
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
            Exit Sub
        ElseIf (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8) Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtPerProfit_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtPerProfit.TextChanged

    End Sub

    Private Sub BtnRunProfitPrice_Click(sender As System.Object, e As System.EventArgs) Handles BtnRunProfitPrice.Click
        Dim N As String = ""
        N = MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If N = vbYes Then
            UpdateProfitPrice()
        End If
    End Sub
    ''' <summary>
    ''' Sets UnitSalesPrice to the average cost plus the given percentage, rounded to 3 decimals:
    ''' with UnitPriceAverage 10 and TxtPerProfit "15" it computes 10 + (10*15)/100 = 11.5.
    ''' </summary>
    Private Sub UpdateProfitPrice()
        Dim SqlCom As SqlCommand
        Dim Sqlcon As SqlConnection
        Dim Affected As Integer
        Sqlcon = New SqlClient.SqlConnection
        Sqlcon.ConnectionString = SqlConstring
        Sqlcon.Open()
        SqlCom = New SqlCommand
        SqlCom.Connection = Sqlcon
        SqlCom.CommandType = CommandType.Text
        SqlCom.Parameters.Clear()
        ' Division binds before addition, so only the profit part is divided by 100; an empty box
        ' gives Val 0 and the sales price becomes the average cost.
        SqlCom.CommandText = "Update [UnitsItems]  Set UnitSalesPrice=Round(UnitPriceAverage+((UnitPriceAverage*" & Val(TxtPerProfit.Text) & "))/100,3) " &
                             "WHERE BranchID=" & BranchID & ""
        Affected = SqlCom.ExecuteNonQuery()
        If Affected > 0 Then
            MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد السجلات = " & Affected, Clsmain.GetMsg("HeaderRepN"))
        End If
        SqlCom.Dispose()
        Sqlcon.Close()

    End Sub
    Private Sub BtnRunGaidNo_Click(sender As System.Object, e As System.EventArgs) Handles BtnRunGaidNo.Click
        ' A start number of 0 or less, or a non-numeric box, only moves focus back to the box.
        If Val(TxtSearilNo.Text) > 0 Then
            Dim N As String = ""
            N = MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If N = vbYes Then
                UpdateSerialGaidNo()
            End If
        Else
            TxtSearilNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Renumbers MoveCode for every MoveGaid row of the branch in current MoveCode order: with
    ''' start 100 the lowest existing code becomes 100, the next 101, and so on, keeping the old
    ''' order. A failed fill shows the error and stops before any update.
    ''' </summary>
    Private Sub UpdateSerialGaidNo()
        Dim Affected As Integer
        Dim SqlCommand As SqlCommand
        Dim SqlConnection As SqlConnection
        Dim StartSerial As Integer
        StartSerial = Val(TxtSearilNo.Text)
        Try
            FillGridSearchGaid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End Try
        SqlConnection = New SqlClient.SqlConnection
        SqlConnection.ConnectionString = SqlConstring
        If SqlConnection.State = ConnectionState.Closed Then SqlConnection.Open()
        SqlCommand = New SqlCommand
        SqlCommand.Connection = SqlConnection
        SqlCommand.CommandType = CommandType.Text
        ' One update per row keyed by MoveID; StartSerial moves up after each row, so codes are
        ' consecutive whatever gaps existed before.
        For i = 0 To Tb.Tables("MoveGaid").Rows.Count - 1
            SqlCommand.Parameters.Clear()
            SqlCommand.CommandText = "Update  MoveGaid set [MoveCode]=" & StartSerial & " " &
                                     " where MoveID= " & Tb.Tables("MoveGaid").Rows(i)("MoveID").ToString() & ""
            SqlCommand.ExecuteNonQuery()
            StartSerial += 1
        Next
        ' The count shown is the number of rows loaded, not a sum of affected rows.
        MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد السجلات = " & Tb.Tables("MoveGaid").Rows.Count, Clsmain.GetMsg("HeaderRepN"))
        SqlCommand.Dispose()
        SqlConnection.Close()
    End Sub
    ''' <summary>
    ''' Ordering by MoveCode is what keeps the renumbered sequence in the same order as before.
    ''' </summary>
    Private Sub FillGridSearchGaid()
        Try
            Ad = New SqlDataAdapter("Select MoveID,MoveCode from MoveGaid where BranchID= " & BranchID & " Order By MoveCode", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb, "MoveGaid")
        Catch ex As Exception
            ' Rethrows so the caller can show the message and stop before writing.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Rows come in ItemID order, so barcodes rise with ItemID; units sharing one ItemID have no
    ''' defined order among themselves.
    ''' </summary>
    Private Sub FillGridSearchUnitPrice()
        Try
            Ad = New SqlDataAdapter("Select ID,ItemID from UnitsItems where BranchID= " & BranchID & " Order By ItemID", SqlConstring)
            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb, "UnitsItems")
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub TxtSearilNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSearilNo.TextChanged

    End Sub
    ''' <summary>
    ''' Gives every UnitsItems row of the branch a consecutive barcode starting at the typed number,
    ''' written as text. Val drops leading zeros, so "0100" becomes 100, then 101; a number too
    ''' large for Integer makes the assignment throw.
    ''' </summary>
    Private Sub UpdateSerialBarcodeNo()
        Dim Affected As Integer
        Dim SqlCommand As SqlCommand
        Dim SqlConnection As SqlConnection
        Dim Barcode As Integer
        Barcode = Val(TxtBarcodeNo.Text)
        Try
            FillGridSearchUnitPrice()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End Try
        SqlConnection = New SqlClient.SqlConnection
        SqlConnection.ConnectionString = SqlConstring
        If SqlConnection.State = ConnectionState.Closed Then SqlConnection.Open()
        SqlCommand = New SqlCommand
        SqlCommand.Connection = SqlConnection
        SqlCommand.CommandType = CommandType.Text
        For i = 0 To Tb.Tables("UnitsItems").Rows.Count - 1
            SqlCommand.Parameters.Clear()
            SqlCommand.CommandText = "Update  UnitsItems set [UnitBarcode]=N'" & Barcode & "' " &
                                     " where ID= " & Tb.Tables("UnitsItems").Rows(i)("ID").ToString() & ""
            SqlCommand.ExecuteNonQuery()
            Barcode += 1
        Next
        MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد السجلات = " & Tb.Tables("UnitsItems").Rows.Count, Clsmain.GetMsg("HeaderRepN"))
        SqlCommand.Dispose()
        SqlConnection.Close()
    End Sub


    ''' <summary>
    ''' Fewer than three characters sends focus back to the barcode box instead of asking for
    ''' confirmation.
    ''' </summary>
    Private Sub BtnRunBarcodeNo_Click(sender As System.Object, e As System.EventArgs) Handles BtnRunBarcodeNo.Click

        If Len(TxtBarcodeNo.Text) > 2 Then
            Dim N As String = ""
            N = MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If N = vbYes Then
                UpdateSerialBarcodeNo()
            End If
        Else
            TxtBarcodeNo.Focus()
        End If

    End Sub

    Private Sub BtnDelGaid_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelGaid.Click
        Dim N As String = ""
        N = MessageBox.Show(Clsmain.GetMsg("ConN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If N = vbYes Then
            DeleteRecord()
        End If
    End Sub
    ''' <summary>
    ''' Calls the Delete_MoveGaid stored procedure once per MoveGaid row chosen by
    ''' FillGridSearchDelete, then logs each deletion with its MoveCode through SaveAllTransfer.
    ''' </summary>
    Private Sub DeleteRecord()
        Dim SqlCom As SqlCommand
        Dim Sqlcon As SqlConnection
        Dim Affected As Integer
        Try
            FillGridSearchDelete()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End Try
        Sqlcon = New SqlClient.SqlConnection
        Sqlcon.ConnectionString = SqlConstring
        If Sqlcon.State = ConnectionState.Closed Then Sqlcon.Open()
        SqlCom = New SqlCommand
        SqlCom.Connection = Sqlcon
        SqlCom.CommandType = CommandType.StoredProcedure
        SqlCom.Parameters.Clear()
        SqlCom.CommandText = "Delete_MoveGaid"
        ' The single @MoveID parameter is added once and only its value changes in the loop, so
        ' Parameters(0) is always this parameter.
        SqlCom.Parameters.Add("@MoveID", SqlDbType.Int).Direction = ParameterDirection.Input
        For i = 0 To Tb.Tables("MoveGaid").Rows.Count - 1
            SqlCom.Parameters(0).Value = Tb.Tables("MoveGaid").Rows(i)("MoveID").ToString()
            Affected = SqlCom.ExecuteNonQuery()
            ' Runs after the procedure returns, so each logged MoveCode belongs to a row already
            ' passed to the procedure.
            Clsmain.SaveAllTransfer("حذف سند قيد", 35, 2, Tb.Tables("MoveGaid").Rows(i)("MoveCode").ToString(), BranchID)
        Next
        MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد السجلات = " & Tb.Tables("MoveGaid").Rows.Count, Clsmain.GetMsg("HeaderRepN"))
        SqlCom.Dispose()
        Sqlcon.Close()
    End Sub
    ''' <summary>
    ''' CmbTypeDoc index 0 takes all MoveGaid rows of the branch; 1 takes those with any detail line
    ''' of GaneralType 16; 2 those with any detail line of another type. A record with both kinds of
    ''' line matches both 1 and 2.
    ''' </summary>
    Private Sub FillGridSearchDelete()
        Try
            If CmbTypeDoc.SelectedIndex = "0" Then
                Ad = New SqlDataAdapter("Select MoveID,MoveCode from MoveGaid where BranchID= " & BranchID & " Order By MoveCode", SqlConstring)
            ElseIf CmbTypeDoc.SelectedIndex = "1" Then
                Ad = New SqlDataAdapter("Select MoveID,MoveCode from MoveGaid where BranchID= " & BranchID & " and MoveID in (Select MovementID from MoveGaidDetails where GaneralType=16) Order By MoveCode", SqlConstring)
            ElseIf CmbTypeDoc.SelectedIndex = "2" Then
                Ad = New SqlDataAdapter("Select MoveID,MoveCode from MoveGaid where BranchID= " & BranchID & " and MoveID in (Select MovementID from MoveGaidDetails where GaneralType<>16) Order By MoveCode", SqlConstring)
            End If

            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb, "MoveGaid")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loads branch invoices with FrmValue 9 or 10 whose DateGr falls between the DTFrom and DTTo
    ''' texts; the bounds are NVarChar parameters, so both boxes must hold dates in the same text
    ''' form as DateGr.
    ''' </summary>
    Private Sub FillInvoiceSearchQR()
        Try
            Ad = New SqlDataAdapter("Select InvoiceCode,InvoiceID,BranchID,DateGr,TimeIN,TotalInv,DiscountInv,TaxAmount,NetInv,FrmValue " &
                                    "from AllInvoices where BranchID= " & BranchID & " and FrmValue in (9,10) and DateGr>=@DateFrom and DateGr<=@DateTo Order By InvoiceID", SqlConstring)
            Ad.SelectCommand.Parameters.Add("@DateFrom", SqlDbType.NVarChar).Value = DTFrom.Text
            Ad.SelectCommand.Parameters.Add("@DateTo", SqlDbType.NVarChar).Value = DTTo.Text
            cmd = New SqlCommandBuilder(Ad)
            Tb.Clear()
            Ad.Fill(Tb, "AllInvoices")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds QrCode for each invoice loaded by FillInvoiceSearchQR, from ObInformation items 2
    ''' and 3, the invoice timestamp, NetInv and TaxAmount; ObInformation comes from the load
    ''' handler.
    ''' </summary>
    Private Sub UpdateQRCode()
        Dim Affected As Integer
        Dim SqlCommand As SqlCommand
        Dim SqlConnection As SqlConnection
        Try
            FillInvoiceSearchQR()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End Try
        SqlConnection = New SqlClient.SqlConnection
        SqlConnection.ConnectionString = SqlConstring
        If SqlConnection.State = ConnectionState.Closed Then SqlConnection.Open()
        SqlCommand = New SqlCommand
        SqlCommand.Connection = SqlConnection
        SqlCommand.CommandType = CommandType.Text
        For i = 0 To Tb.Tables("AllInvoices").Rows.Count - 1
            SqlCommand.Parameters.Clear()
            ' The update matches on InvoiceCode together with the row's branch and FrmValue.
            SqlCommand.CommandText = "Update AllInvoices set QrCode=@QrCode Where InvoiceCode=" & Tb.Tables("AllInvoices").Rows(i)("InvoiceCode").ToString() & " and BranchID=@BranchID and FrmValue=@FrmValue"
            ' Added first so that Parameters(0) below refers to @QrCode; parameters are cleared at
            ' the top of each pass, so this order holds on every row.
            SqlCommand.Parameters.Add("@QrCode", SqlDbType.Image).Direction = ParameterDirection.Input
            SqlCommand.Parameters.AddWithValue("@BranchID", Tb.Tables("AllInvoices").Rows(i)("BranchID"))
            SqlCommand.Parameters.AddWithValue("@FrmValue", Tb.Tables("AllInvoices").Rows(i)("FrmValue"))
            ' The timestamp joins DateGr as "yyyy-MM-dd" and TimeIN as "HH:mm:ss" with a space, so
            ' a TimeIN of 14:05:09 adds "14:05:09"; values that do not convert to dates throw
            ' here.
            SqlCommand.Parameters(0).Value = ClsTlv.toQrCode(ObInformation(2), ObInformation(3), Format(Convert.ToDateTime(Tb.Tables("AllInvoices").Rows(i)("DateGr").ToString()), "yyyy-MM-dd") & " " & Format(Convert.ToDateTime(Tb.Tables("AllInvoices").Rows(i)("TimeIN").ToString()), "HH:mm:ss"), Val(Tb.Tables("AllInvoices").Rows(i)("NetInv").ToString()), Val(Tb.Tables("AllInvoices").Rows(i)("TaxAmount").ToString()))
            Affected = SqlCommand.ExecuteNonQuery()
        Next
        ' Reports the number of invoices loaded, not the affected count.
        MessageBox.Show(Clsmain.GetMsg("FinishSave") & " | عدد الفواتير = " & Tb.Tables("AllInvoices").Rows.Count, Clsmain.GetMsg("HeaderRepN"))
        SqlCommand.Dispose()
        SqlConnection.Close()
    End Sub

    Private Sub BtnDateSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnDateSave.Click
        UpdateDateEdit()
    End Sub
    ''' <summary>
    ''' Writes the DTFrom text as DateEditSales on every FinancialYear row, since the update has no
    ''' WHERE; ShowDateEdit reads the same column back at load.
    ''' </summary>
    Sub UpdateDateEdit()
        Dim cnn As New SqlClient.SqlConnection
        cnn.ConnectionString = SqlConstring
        cnn.Open()
        Dim cmden As New SqlClient.SqlCommand
        cmden.Connection = cnn
        cmden.CommandType = CommandType.Text
        Try
            cmden.CommandText = "Update FinancialYear set DateEditSales=@DateEditSales"

            cmden.Parameters.Add("@DateEditSales", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            cmden.Parameters(0).Value = DTFrom.Text

            Dim Affected As Integer = cmden.ExecuteNonQuery()
            ' A failed update is shown in a message box, and the command and connection are still
            ' closed after the Try block.
            If Affected > 0 Then MessageBox.Show(Clsmain.GetMsg("SaveRecord") & Clsmain.GetMsg("HeaderRepN"))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))

        End Try
        cmden.Dispose()
        cnn.Close()
    End Sub

    Private Sub BtnQrSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnQrSave.Click
        Dim N As String = ""
        ' Uses the UpdateRecord prompt; only Yes starts the QR rebuild.
        N = MessageBox.Show(Clsmain.GetMsg("UpdateRecord"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If N = vbYes Then
            UpdateQRCode()
        End If
    End Sub


End Class
