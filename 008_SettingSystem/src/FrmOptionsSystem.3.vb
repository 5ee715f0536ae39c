' Loads system settings from SQL Server into the form's controls and writes edited settings back.
' The display routines each build a connection from the shared SqlConstring and run their own
' query. They fill the leave-day checklist from LeaveDays, the posting grid from MainDataDefault,
' and many checkboxes, lists and text boxes from the single SettingSystem row. Saving runs in a
' fixed order: Validations, then CangeLang, then SAVERECORDSETTING, then SAVERECORD. ProcessCmdKey
' maps Enter to Tab, F5 to save and Escape to close.
Imports Classes
Partial Public Class FrmOptionsSystem
    Inherits Form

    ''' <summary>
    ''' Sets one LeaveDays row's Status from a zero-based list index, using a separate connection
    ''' that is closed at the end.
    ''' </summary>
    Function LeaveInsert(ByVal ValueID As String, ByVal FT As String)
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = SqlConstring
        cn.Open()
        Dim com As New SqlClient.SqlCommand
        com.Connection = cn
        com.CommandType = CommandType.Text
        Try
            com.Parameters.Clear()
            ' FT "0" marks the day as True and any other value marks it False; ValueID is shifted
            ' to the one-based DayID, so ValueID "2" updates DayID 3.
            If FT = "0" Then
                com.CommandText = "update LeaveDays set  Status='True' where DayID=" & CDbl(ValueID) + 1 & ""
            Else
                com.CommandText = "update LeaveDays set  Status='False' where DayID=" & CDbl(ValueID) + 1 & ""
            End If
            Dim chkrowadd As Integer = com.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        ' Reached whether or not the update succeeded, because the Catch absorbs query errors; an
        ' error from cn.Open itself is not caught here.
        com.Dispose()
        cn.Close()
    End Function
    ''' <summary>
    ''' Runs one query per weekday index 0 to 6 against DayID I+1 and mirrors each Status into the
    ''' matching ListBoxLeave item, so the list needs at least seven items.
    ''' </summary>
    Public Sub DispayLeave()
        Dim I As Integer = 0
        For I = 0 To 6
            Dim cn As New SqlClient.SqlConnection
            Try
                cn.ConnectionString = SqlConstring
                Dim sqlcomand As New SqlClient.SqlCommand
                sqlcomand.Connection = cn
                cn.Open()
                sqlcomand.CommandText = ("SELECT *  FROM LeaveDays WHERE DayID=" & I + 1 & " ")
                Dim DbShow As SqlClient.SqlDataReader = sqlcomand.ExecuteReader
                ' When no row exists for a DayID, that item's check state is left unchanged.
                If DbShow.Read Then
                    ' Only the text "True" checks the item; any other stored value unchecks it.
                    If DbShow("Status") = "True" Then
                        Me.ListBoxLeave.SetItemChecked(I, True)
                    Else
                        Me.ListBoxLeave.SetItemChecked(I, False)
                    End If
                End If
                DbShow.Close()
                cn.Close()
            Catch ex As Exception
                ' Closes the connection when the query or SetItemChecked fails, and the loop then
                ' moves on to the next day.
                cn.Close()
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Fills the database list and then selects the name currently held in DBName.
    ''' </summary>
    Public Sub FillDataBase()
        BindDatabaseNames(False, ListBoxNameDataBase)
        ListBoxNameDataBase.SelectedItem = DBName
    End Sub
    Private Sub LoadDisplayPost()
        Try
            Dim mySqlDataAdapter As SqlClient.SqlDataAdapter
            Dim con3 As SqlClient.SqlConnection
            Dim ds3 As New DataSet
            con3 = New SqlClient.SqlConnection
            con3.ConnectionString = SqlConstring
            If con3.State = ConnectionState.Closed Then con3.Open()
            ' The fixed MDDValueNo list decides which default rows appear in the posting grid.
            Dim MyString3 As String = "SELECT MDDCode,MDDValueNo,MDDName,MDDNameEng,PostAuto FROM MainDataDefault where  MDDFrmValue=4 and MDDValueNo in (1,2,3,4,5,6,7,9,10,12,13,14,15,17,18,19,21,22,23,24,28,30,31,37)"
            mySqlDataAdapter = New SqlClient.SqlDataAdapter(MyString3, con3)
            ds3.Clear()
            mySqlDataAdapter.Fill(ds3, "MainDataDefault")
            ' Binds the grid to the table just filled, which gives it the MDDName and MDDNameEng
            ' columns that FillData reads.
            DGVPOST.DataSource = ds3.Tables(0)
            mySqlDataAdapter.Dispose()
            con3.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Puts each row's name into its header cell, choosing the Arabic or English column by
    ''' currentLanguage; any other language code leaves the headers as they are.
    ''' </summary>
    Private Sub FillData()
        Try
            For Each row As DataGridViewRow In DGVPOST.Rows
                If Not row.IsNewRow Then
                    If currentLanguage = "ar-Sa" Then
                        ' A null cell value makes ToString throw, which ends the loop through the
                        ' Catch and leaves the remaining headers unset.
                        row.HeaderCell.Value = row.Cells("MDDName").Value.ToString
                    ElseIf currentLanguage = "en-Us" Then
                        row.HeaderCell.Value = row.Cells("MDDNameEng").Value.ToString
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Mirrors controls horizontally inside every TabPage that is a direct child of a top-level
    ''' control; deeper nesting is not touched.
    ''' </summary>
    Public Sub flipflop()
        For Each ctrlMain As Control In Me.Controls ' ==> loop number 1
            For Each ctrlParent As Control In ctrlMain.Controls 'loop number 2

                If TypeOf ctrlParent Is TabPage Then
                    For Each ctrlChild As Control In ctrlParent.Controls 'loop number 3

                        With ctrlChild
                            ' The new Left is the parent width minus the control's right edge;
                            ' with width 500, Left 20 and Width 100, the control moves to 380, and
                            ' a second call moves it back to 20.
                            .Location = New System.Drawing.Point(Val(ctrlParent.Width - (ctrlChild.Left + ctrlChild.Width)), ctrlChild.Top)
                        End With
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Lets the user pick a folder and sends it to BackupBath with type "0", so the result goes
    ''' into the backup path box.
    ''' </summary>
    Private Sub BtnPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPath.Click
        Try
            Dim FolDig As New FolderBrowserDialog
            With FolDig
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = "c:\windows"
                .Description = Clsmain.GetMsg("SelectPlasecopyN")
                If .ShowDialog = DialogResult.OK Then
                    Call BackupBath(.SelectedPath, "0")
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure the path ends in a backslash, so "D:\Backup" becomes "D:\Backup\" and "C:\" stays
    ''' as it is. It shows the path in the backup box when Ty is 0 and in the archive box otherwise,
    ''' and also returns it.
    ''' </summary>
    Function BackupBath(ByVal BaNa As String, ByVal Ty As String)
        Try
            Dim Backup As String
            Backup = BaNa
            ' An empty path makes Substring(-1) throw, so no text box changes.
            Backup = Backup.Substring(Backup.Length - 1)
            If Backup = "\" Then
                BackupBath = BaNa
            Else
                BackupBath = BaNa & "\"
            End If
            If Ty = 0 Then
                TxtBackupPath.Text = BackupBath
            Else
                TxtArchivePath.Text = BackupBath
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Nothing is written when validation fails; CangeLang runs before both updates.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            CangeLang()
            SAVERECORDSETTING()
            SAVERECORD()
        End If
    End Sub
    Sub SAVERECORDSETTING()
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = SqlConstring
        cn.Open()
        Dim com As New SqlClient.SqlCommand
        com.Connection = cn
        com.CommandType = CommandType.Text
        Try
            com.Parameters.Clear()
            ' The parameters are filled by position below, so the order of the Add calls must
            ' match indexes 0 to 8.
            com.CommandText = "Update SettingSystemHR Set ChkBouns=@ChkBouns,ChOverTime=@ChOverTime,ChAbsent=@ChAbsent,OpenPeriodOne=@OpenPeriodOne,ClosePeriodOne=@ClosePeriodOne,OpenPeriodTwo=@OpenPeriodTwo,ClosePeriodTwo=@ClosePeriodTwo,DayMoType=@DayMoType Where ID=@ID"
            com.Parameters.Add("@ChkBouns", SqlDbType.Int).Direction = ParameterDirection.Input
            com.Parameters.Add("@ChOverTime", SqlDbType.Int).Direction = ParameterDirection.Input
            com.Parameters.Add("@ChAbsent", SqlDbType.Int).Direction = ParameterDirection.Input
            com.Parameters.Add("@OpenPeriodOne", SqlDbType.Float).Direction = ParameterDirection.Input
            com.Parameters.Add("@ClosePeriodOne", SqlDbType.Float).Direction = ParameterDirection.Input
            com.Parameters.Add("@OpenPeriodTwo", SqlDbType.Float).Direction = ParameterDirection.Input
            com.Parameters.Add("@ClosePeriodTwo", SqlDbType.Float).Direction = ParameterDirection.Input
            com.Parameters.Add("@DayMoType", SqlDbType.Int).Direction = ParameterDirection.Input
            com.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input

            ' SelectedIndex is stored as is, which gives -1 when a list has no selection.
            com.Parameters(0).Value = Me.CmbSettlemant.SelectedIndex
            com.Parameters(1).Value = Me.CmbOverTime.SelectedIndex
            com.Parameters(2).Value = Me.CmbAbsentTime.SelectedIndex
            ' Val reads only the leading number, so "12abc" gives 12 and an empty box gives 0.
            com.Parameters(3).Value = Val(TxtOpOne.Text)
            com.Parameters(4).Value = Val(TxtCloOne.Text)
            com.Parameters(5).Value = Val(TxtOpTwo.Text)
            com.Parameters(6).Value = Val(TxtCloTwo.Text)
            com.Parameters(7).Value = Me.DUDay.SelectedIndex
            ' The hidden ID text picks which SettingSystemHR row is updated; if no row matches,
            ' nothing changes.
            com.Parameters(8).Value = Me.TxtID.Text
            Dim chkrowadd As Integer = com.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        com.Dispose()
        cn.Close()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Call BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Checks only one rule: when backup on exit is turned on, the backup path must not be empty.
    ''' If it is, the user sees a message and focus moves to that box.
    ''' </summary>
    Function Validations() As Boolean
        Dim Ch As Boolean = True
        'Optionsetting
        If CkCreateBEP.Checked = True Then
            If Me.TxtBackupPath.Text = "" Then
                MessageBox.Show(Clsmain.GetMsg("SelectTxtNameN"), Clsmain.GetMsg("HeaderRepN"))
                TxtBackupPath.Focus()
                Ch = False
            End If
        End If
        Return Ch
    End Function
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter becomes a Tab key press and still falls through to base processing, so the key is
        ' not consumed here.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                Call BTNSAVEANDUPDATERECORD()
            End If
            ' F5 and Escape are reported as handled even when their button is disabled.
            Return True
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            End If
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function 'ProcessCmdKey 
    ''' <summary>
    ''' Reads the first SettingSystem row into the controls, with the stored text turned into
    ''' Boolean or index values on assignment. A value that cannot be converted jumps to the Catch,
    ''' so the controls after it keep their earlier values.
    ''' </summary>
    Public Function ShowSetting()
        Dim cn As New SqlClient.SqlConnection
        Try
            Dim sqlcomand As New SqlClient.SqlCommand
            cn.ConnectionString = SqlConstring
            sqlcomand.Connection = cn
            cn.Open()
            sqlcomand.CommandText = "select * from SettingSystem"
            Dim dr As SqlClient.SqlDataReader
            dr = sqlcomand.ExecuteReader
            If dr.Read Then
                CKPrintNameC.Checked = dr("PrintNameC").ToString
                TxtDueInvoice.Text = dr("WarningDays").ToString
                TxtReturnInvoice.Text = dr("afterDays").ToString
                CkCreateBEP.Checked = dr("CeateBackupExitP").ToString
                TxtBackupPath.Text = dr("BackupPath").ToString
                DUCalendar.SelectedIndex = dr("TypeCalendarNo").ToString
                ChkPrintInvoice.Checked = dr("ChSelectPrint").ToString
                CBBarcode.Checked = dr("BarcodeInvoice").ToString
                ChICons.Checked = dr("ShowIcons").ToString
                ChkPost.Checked = dr("PostType").ToString
                ChExpress.Checked = dr("ExpressInvoicePrint").ToString
                ChShowFormCashier.Checked = dr("ShowFormSalesman").ToString
                TxtDayChange.Text = dr("WarningDaysCh").ToString
                ChSerialItems.Checked = dr("ItemSerail").ToString
                ChSerialGroup.Checked = dr("ItemSerialGroup").ToString
                ChRepetDis.Checked = dr("RepDescGaid").ToString
                ChAddUnit.Checked = dr("AddWarehouseAuto").ToString
                CmbPrice.SelectedIndex = dr("SalesmanPrice").ToString
                ChTableIn.Checked = dr("TableInvoice").ToString
                ChGaidOnly.Checked = dr("GaidOnly").ToString
                ChUpdatePrice.Checked = dr("UpdatePirce").ToString
                CmbType.SelectedIndex = Val(dr("TypeIn").ToString)
                ' The stored value is one below the list index, so a stored 0 selects item 1 and a
                ' stored -1 selects item 0.
                CmbPriceTransfer.SelectedIndex = Val(dr("PriceTransferQty").ToString) + 1
                ChOptionPrintDoc.Checked = dr("PrintOptionDoc").ToString
                ChPaymentPos.Checked = dr("ShowPaymentPos").ToString
                ChDep.Checked = dr("SelectDepPos").ToString
                TxtBookDay.Text = Val(dr("BookingDay").ToString)
                TxtExpirDate.Text = Val(dr("ExpireDate").ToString)
                TMClose.Text = dr("TimeOrder").ToString
                CmbQtyDei.Text = dr("QtyDeci").ToString
                CmbPriceDei.Text = dr("PriceDeci").ToString
                TxtArchivePath.Text = dr("PathArchiveDoc").ToString
                TxtSalesTax.Text = Val(dr("PerSalesTax").ToString)
                ChRoundSales.Checked = dr("ChRoundSales").ToString
                ChkTaxBounsSales.Checked = dr("ChTaxBounsSales").ToString
                ChkTaxBounsPurchase.Checked = dr("ChTaxBounsPurch").ToString
                ChkNotesGaid.Checked = dr("SerialInvoiceNo").ToString
                TxtDayPostNo.Text = Val(dr("DayNoEditInvoice").ToString)
                TxtPayInstallNo.Text = Val(dr("DayNoInstallement").ToString)
                ChGaidSerialNo.Checked = dr("GaidNoSerial").ToString
                ChDetialDocForms.Checked = dr("ShowDetailsForm").ToString
                ChItemsPointQty.Checked = dr("ChRequsetQty").ToString
                ChExpiredItem.Checked = dr("ActiveExpired").ToString
                ChBatchNo.Checked = dr("ActiveBatchNo").ToString
                ChSerialBatchNo.Checked = dr("SerialBatchNo").ToString
                ChEditUnit.Checked = dr("UpdateWarehouseAuto").ToString
                ChPrintInvoice.Checked = dr("PrintSalesInvoice").ToString
                ChKPriceTax.Checked = dr("ChPriceTaxAdd").ToString
                ChAddWare.Checked = dr("AddItemWare").ToString
                ChBarcodStock.Checked = dr("BarcodeStock").ToString
                ChUserOld.Checked = dr("ChangeUserDoc").ToString
            End If
            dr.Close()
            cn.Close()
            ' The language list takes its setting from the registry, and any value other than
            ' "ar-Sa" selects the second entry.
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "Lang") = "ar-Sa" Then
                DULanguege.SelectedIndex = 0
            Else
                DULanguege.SelectedIndex = 1
            End If
            ' An empty registry value falls back to the current DBName.
            If Clsmain.GetRegValue(Clsmain.GetApplicationName, "DBAttandance") = "" Then
                ListBoxNameDataBase.Text = DBName
            Else
                ListBoxNameDataBase.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "DBAttandance")
            End If
            ' Val turns a missing or non-numeric setting into 0, which selects the first report
            ' type.
            CmbTypeReport.SelectedIndex = Val(Clsmain.GetSetting("SD"))
        Catch ex As Exception
            cn.Close()
        End Try
    End Function
End Class
