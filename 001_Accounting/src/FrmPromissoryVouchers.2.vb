' Loads, shows and navigates promissory-note vouchers, which are voucher type 3 in AllVouchers
' with their installments in AllVouchersDetails. On Load it colors the form and fills the account
' combos in the current language, mirroring the layout for English. It then reads the system
' settings and the local currency into shared globals. On Shown it reads the user's permission
' strings, fills the voucher list, and either opens the document number handed over through
' GetTypeAddj or falls back to the last record. LoadDispayInvoices reads one voucher header and
' then refreshes the detail grid, permissions, balance and installment count in a fixed order.
Imports System.Data.SqlClient
Imports Accounting.ClsPer
Imports Accounting.Clsmain
Imports Accounting.ModAccounting
Imports System.Drawing
Imports System.Data.SqlTypes
Imports System.Drawing.Drawing2D
Imports Accounting.Support
Imports System.Net.Mail



Partial Public Class FrmPromissoryVouchers
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only "ar-Sa" and "en-Us" are handled, so any other language leaves both combos empty, though
    ''' settings and currency are still read; flipflop runs only for English.
    ''' </summary>
    Private Sub FrmPromissoryVouchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BGCOLOR()
        LblBrCode.Text = BranchCodeNo


        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName)

            Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountName)

        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, AccountName)

            Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountName)
            flipflop()
        End If
        GetSetting()
        GetCyrrency()

    End Sub
    ''' <summary>
    ''' Reads only the first SettingSystem row into shared globals; any error is swallowed, so
    ''' fields assigned before the failure keep their new values and the rest keep their old ones.
    ''' </summary>
    Sub GetSetting()
        Dim CMD1 As SqlClient.SqlCommand
        Try



            Using connMain As New SqlClient.SqlConnection

            connMain.ConnectionString = SqlConstring
            CMD1 = New SqlClient.SqlCommand
            CMD1.Connection = connMain
            connMain.Open()
            CMD1.CommandText = "SELECT * FROM  SettingSystem"

            Using RECCMD As SqlClient.SqlDataReader = CMD1.ExecuteReader
            If RECCMD.Read Then


                CalnderID = Val(RECCMD("TypeCalendarNo"))
                PostDayNo = Val(RECCMD("DayNoEditInvoice").ToString)
                PerAm = Val(RECCMD("PerSalesTax"))
                ChangeUserNo = RECCMD("ChangeUserDoc")

            End If
            CMD1.Dispose()
            RECCMD.Close()
            End Using

            connMain.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Unlike GetSetting this has no Try, so a connection or column error propagates into the Load
    ''' handler; with no local-currency row, or another language, CurrName, PartCurr and CurrCode
    ''' stay unchanged.
    ''' </summary>
    Sub GetCyrrency()
        Dim CMD1 As SqlClient.SqlCommand

        Using connMain As New SqlClient.SqlConnection
        connMain.ConnectionString = SqlConstring
        CMD1 = New SqlClient.SqlCommand
        CMD1.Connection = connMain
        connMain.Open()
        CMD1.CommandText = "SELECT * FROM  Currency where LocalOrForiegn=0"
        Using RECCMD As SqlClient.SqlDataReader = CMD1.ExecuteReader
        If RECCMD.Read Then

            If currentLanguage = "ar-Sa" Then
                CurrName = RECCMD("CurrencyName")
                PartCurr = RECCMD("CurrencyPart")
                CurrCode = RECCMD("CurrencyCode")
            ElseIf currentLanguage = "en-Us" Then
                CurrName = RECCMD("CurrencyNameEng")
                PartCurr = RECCMD("CurrencyPartEng")
                CurrCode = RECCMD("CurrencyCodeEng")
            End If

        End If



        CMD1.Dispose()
        RECCMD.Close()
        End Using
        connMain.Close()
        End Using

    End Sub
    ''' <summary>
    ''' ColorConverter parses the stored color text, such as a named color or an HTML hex value; an
    ''' unparseable or missing value throws and is ignored, leaving the current back color.
    ''' </summary>
    Sub BGCOLOR()
        Try


            Dim cc As New ColorConverter
            Me.BackColor = cc.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "15"))


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies each detail row's account ID into the AccountName column, skipping the uncommitted
    ''' new-row placeholder, which holds no data; it must run after FillGridAdju has bound the rows.
    ''' </summary>
    Private Sub FillData()
        For Each row As DataGridViewRow In DGVINVOICE.Rows
            If Not row.IsNewRow Then
                row.Cells("AccountName").Value = row.Cells("ToAccID").Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the direct children of top-level panels horizontally: new Left = panel width − (Left
    ''' + Width), so in a 500-wide panel a control at Left 20 and Width 100 moves to Left 380;
    ''' nested and non-panel controls are not moved.
    ''' </summary>
    Sub flipflop()

        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Panel Then
                For Each rev As Control In ctl.Controls
                    Dim c = rev
                    c.Location = New Point(Val(ctl.Width - (rev.Left + rev.Width)), rev.Top)
                    c = Nothing

                Next
            End If
        Next
        DGVINVOICE.RightToLeft = Windows.Forms.RightToLeft.No

    End Sub
    ''' <summary>
    ''' An enabled Save button is treated as unsaved work; the default button is No, and anything
    ''' but Yes cancels the close.
    ''' </summary>
    Private Sub FrmPromissoryVouchers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If BtnSave.Enabled = True Then
            Dim result As String

            result = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If result = vbYes Then
            Else
                e.Cancel = True
            End If


        End If
    End Sub

    Private Sub FrmPromissoryVouchers_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Both permission strings must be loaded before the voucher list filter and
        ' SetThisFormPermissions read them.
        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        PermissionStringAcc = Clsmain.GetEnter6("UserDataPermission", "PermssisonStringAcc", "UserID", UserLoginID, "BranchID", BranchID)

        BTNENABLEDTRUE()
        Clsmain.FILLCOMBOBOXUSER8("AllVouchers", "VoucherCode", "VoucherID", "BranchID", BranchID, "FrmValueVoucher", "3", LisNo, DocNoR, PermissionString)
        If DocNoR.ToString <> "" Then
            LisNo.Text = DocNoR
            ' Setting the text selects the matching list entry, so SelectedValue yields its
            ' VoucherID; an unmatched number leaves the text different or the ID empty, which the
            ' next check catches.
            TxtID.Text = LisNo.SelectedValue
            If LisNo.Text = DocNoR.ToString And TxtID.Text <> "" Then
                GetInvoiceShow()
            Else
                MessageBox.Show(Clsmain.GetMsg("NotShowInvoie"), Clsmain.GetMsg("HeaderRepN"))
                BTNLASTRECORD()
            End If
        Else
            BTNLASTRECORD()
        End If

        ' Cleared so that a later showing of the form does not reopen the same document.
        DocNoR = ""
    End Sub
    ''' <summary>
    ''' For a closed financial year (FYear True) all editing buttons are disabled, while Print and
    ''' Find keep their permission state.
    ''' </summary>
    Sub ArchiveFiles()
        If FYear = True Then
            BtnUndo.Enabled = False


            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 680)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 681)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 682)
        BtnPrint.Enabled = ClsPer.HasPermission(PermissionString, 683)
        BtnArchive.Enabled = ClsPer.HasPermission(PermissionString, 704)
        BtnFind.Enabled = ClsPer.HasPermission(PermissionString, 684)
        ' Without permission 792 an already printed voucher cannot be reprinted, e.g. LblCopyNo
        ' "2" disables Print even when 683 is granted.
        If ClsPer.HasPermission(PermissionString, 792) = False Then
            If Val(LblCopyNo.Text) > 0 Then
                BtnPrint.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only stores its arguments in the shared fields that the Shown handler reads, so it must be
    ''' called before the form is shown; it returns nothing.
    ''' </summary>
    Function GetTypeAddj(ByVal Addj As String, ByVal DocNo As String)
        adjuR = Addj
        DocNoR = DocNo
    End Function

    Private Sub LoadDispayInvoices()
        Try

            Dim sqlstring As String

            sqlstring = ""

            Dim MyConnection As SqlConnection
            Dim MyCommand As SqlCommand
            Dim MyDataReader As SqlDataReader
            MyConnection = New SqlConnection
            Using MyConnection
            MyConnection.ConnectionString = SqlConstring
            MyConnection.Open()
            MyCommand = New SqlCommand
            MyCommand.Connection = MyConnection
            Dim RowID As Int16
            RowID = 0
            ' The header must match the current branch and financial year as well as type 3, so an
            ' ID from another year finds no row and the previous header values stay on screen.
            MyCommand.CommandText = "Select * from AllVouchers where BranchID=@BranchID and FinancialID=@FinancialID and FrmValueVoucher=3 and VoucherID=@VoucherID"
            MyCommand.Parameters.AddWithValue("@BranchID", BranchID)
            MyCommand.Parameters.AddWithValue("@FinancialID", FinancialID)
            MyCommand.Parameters.AddWithValue("@VoucherID", TxtID.Text)

            MyDataReader = MyCommand.ExecuteReader()

            If MyDataReader.Read Then
                LblID.Text = MyDataReader("VoucherID").ToString
                TxtID.Text = MyDataReader("VoucherID").ToString
                TxtAccountNo.Text = MyDataReader("FromAccID").ToString
                TxtEntryNo.Text = MyDataReader("VoucherCode").ToString
                TxtTime.Text = MyDataReader("DateVoucher").ToString
                TxtNote.Text = MyDataReader("VoucherDetails").ToString
                DTInvoice.Text = MyDataReader("DateGr").ToString
                DtStartInstall.Text = MyDataReader("RefDocDate").ToString
                ' Rounds the total to two decimals for display, e.g. 1234.567 shows as 1234.57.
                TxtNet.Text = Math.Round(Val(MyDataReader("VoucherTotal").ToString), 2)
                LblCopyNo.Text = Val(MyDataReader("PrintCopyNo").ToString)
                UserOldNo = MyDataReader("UserID").ToString
                PostGaid(MyDataReader("UserID").ToString)
            End If
            MyDataReader.Close()
            End Using

            ' Order matters: FillGridAdju replaces TxtAccountNo with the first installment's
            ' account before FromAccountBalance reads it, FillData needs the bound rows, and
            ' SetThisFormPermissions needs LblCopyNo already loaded.
            FillGridAdju()
            FillData()
            SetThisFormPermissions()

            PostDone()
            FromAccountBalance()
            CountInstallPayment()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub
    ''' <summary>
    ''' Shows the current balance of the account in TxtAccountNo, masked as "***" when GetBalanceAcc
    ''' returns True for the user's account permission string; errors leave the label as it was.
    ''' </summary>
    Function FromAccountBalance()
        Try
            LblBalance.Text = Clsmain.GetDis(Val(Clsmain.GetBalanceCurrent(TxtAccountNo.Text)))
            If Clsmain.GetBalanceAcc(TxtAccountNo.Text, PermissionStringAcc) = True Then
                LblBalance.Text = "***"
            End If
        Catch ex As Exception

        End Try
    End Function

    Private Sub FillGridAdju()
        Try
            ' The paid/unpaid and print labels are localized messages inlined as N'...' literals,
            ' so BtnPayment shows the paid text only when PromissoryStats is 'True'.
            AD = New SqlClient.SqlDataAdapter("Select ID,VoucherID,ToAccID,VoucherDescriptions,CheckNo,CheckDate,VoucherAmount,Case When PromissoryStats='True' then N'" & Clsmain.GetMsg("VochPay") & "' else N'" & Clsmain.GetMsg("VochNotPay") & "' End as BtnPayment,N'" & Clsmain.GetMsg("Print") & "' as BtnPrintPay,PromissoryStats  from AllVouchersDetails where VoucherID =@VoucherID", SqlConstring)
            AD.SelectCommand.Parameters.AddWithValue("@VoucherID", TxtID.Text)
            ' The command builder derives update commands from this SELECT, so the adapter can
            ' later write the edited TB back to the table.
            cmd = New SqlClient.SqlCommandBuilder(AD)
            ' TB is cleared first because Fill appends rows to a table that already holds data.
            TB.Clear()
            AD.Fill(TB)
            DGVINVOICE.DataSource = TB
            ' With no detail rows, TB.Rows(0) throws and the empty Catch swallows it, so
            ' TxtAccountNo keeps the header FromAccID.
            TxtInstallNo.Text = Val(TB.Rows.Count)
            TxtAccountNo.Text = TB.Rows(0).Item("ToAccID").ToString
        Catch ex As Exception

        End Try
    End Sub

End Class
