' Prepares the payment voucher form when it loads. It sets the background colour, fills the
' voucher type, account and chart-of-account lists with Arabic or English names, and mirrors the
' panel layout for English. It then reads system settings and local currency details into shared
' fields and loads the cost centres. The closing handler asks for confirmation while BtnSave is
' still enabled.
Imports System.Data.SqlClient
Imports System.Net.Mail
Partial Public Class FrmPaymentVouchers
    Inherits System.Windows.Forms.Form


    Private Sub FrmPaymentVouchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BGCOLOR()
        LblBrCode.Text = BranchCodeNo
        ' The language strings are matched exactly. Any value other than "ar-Sa" or "en-Us" skips
        ' the three combo fills and the print name, but settings, cost centres and currency still
        ' load.
        If currentLanguage = "ar-Sa" Then
            Call Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "1", "Order by MDDValueNo", CmbType)
            Call Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountName)
            Call Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameD)
            NameComPrint = Clsmain.GetEnter2("CompanyInformation", "CINameArb") & vbCrLf & Clsmain.GetCampanyData()
        ElseIf currentLanguage = "en-Us" Then
            Call Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "1", "Order by MDDValueNo", CmbType)
            Call Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountName)
            Call Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameD)
            NameComPrint = Clsmain.GetEnter2("CompanyInformation", "CINameArb") & vbCrLf & Clsmain.GetCampanyData()
            ' Only the English layout is mirrored, so controls designed for right-to-left reading
            ' end up left-to-right.
            Call flipflop()

        End If
        Call GetSetting()
        Call FillComboBoxes()
        CmbType.SelectedValue = 0
        Call GetCyrrency()
    End Sub
    Sub GetSetting()
        Try
            Dim CmdSetting As SqlCommand
            Dim ConSetting As New SqlConnection
            ConSetting.ConnectionString = SqlConstring
            CmdSetting = New SqlCommand
            CmdSetting.Connection = ConSetting
            ConSetting.Open()
            CmdSetting.CommandText = "SELECT * FROM  SettingSystem"
            Dim RdrSetting As SqlDataReader = CmdSetting.ExecuteReader
            Try
            ' Only the first SettingSystem row is used. If the table is empty, the shared setting
            ' fields keep whatever values they already held.
            If RdrSetting.Read Then
                CalnderID = Val(RdrSetting("TypeCalendarNo"))
                ' Converting to a string before Val turns a database null into 0 instead of
                ' raising an error.
                PostDayNo = Val(RdrSetting("DayNoEditInvoice").ToString)
                PerAm = Val(RdrSetting("PerSalesTax"))
                ChangeUserNo = RdrSetting("ChangeUserDoc")
            End If
            Finally
            CmdSetting.Dispose()
            RdrSetting.Close()
            ConSetting.Close()
            End Try
        Catch ex As Exception
            ' Any failure here is shown in a message box, and loading then continues with the
            ' remaining steps.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike GetSetting, this method has no error handler, so a connection or query failure
    ''' propagates out of the Load handler.
    ''' </summary>
    Sub GetCyrrency()
        Dim CmdCurr As SqlCommand
        Dim ConCurr As New SqlConnection
        ConCurr.ConnectionString = SqlConstring
        CmdCurr = New SqlCommand
        CmdCurr.Connection = ConCurr
        ConCurr.Open()
        ' The first currency flagged LocalOrForiegn=0 is used. If no row matches, CurrName,
        ' PartCurr and CurrCode are left unchanged.
        CmdCurr.CommandText = "SELECT * FROM  Currency where LocalOrForiegn=0"
        Dim RdrCurr As SqlDataReader = CmdCurr.ExecuteReader
        If RdrCurr.Read Then
            If currentLanguage = "ar-Sa" Then
                CurrName = RdrCurr("CurrencyName").ToString
                PartCurr = RdrCurr("CurrencyPart").ToString
                CurrCode = RdrCurr("CurrencyCode").ToString
            ElseIf currentLanguage = "en-Us" Then
                CurrName = RdrCurr("CurrencyNameEng").ToString
                PartCurr = RdrCurr("CurrencyPartEng").ToString
                CurrCode = RdrCurr("CurrencyCodeEng").ToString

            End If
        End If
        CmdCurr.Dispose()
        RdrCurr.Close()
        ConCurr.Close()
    End Sub
    Sub BGCOLOR()
        Try
            Dim Conv As New System.Drawing.ColorConverter
            ' The colour name is read from the SettingColor row whose ID is 11. If the lookup or
            ' the conversion fails, the error is swallowed and the designer colour stays.
            Me.BackColor = Conv.ConvertFromString(Clsmain.GetEnter4("SettingColor", "NameColor", "ID", "11"))
        Catch ex As Exception

        End Try
    End Sub


    Sub FillComboBoxes()
        Dim ds As New DataSet
        Dim SqlQuery As String
        ' Cost centres are MainData rows with MFrmValue 5 in this branch. A row is dropped when
        ' its MDCode appears as the PerNo of any such row.
        SqlQuery = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" + BranchID + " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" + BranchID + " )"
        Call Clsmain.filldataset(CmbCostCenter, ds, SqlQuery, "2")
        CmbCostCenter.SelectedValue = 0
    End Sub

    Sub flipflop()
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Panel Then
                For Each ctlk As Control In ctl.Controls


                    Dim FindControl2 As Control = ctlk
                    ' Mirrors each direct child of a top-level panel horizontally and keeps its
                    ' Top. For example, with a panel width of 500 and a control at Left 20 with
                    ' Width 100, the new Left is 500 - 120 = 380.
                    FindControl2.Location = New System.Drawing.Point(Val(ctl.Width - (ctlk.Left + ctlk.Width)), ctlk.Top)

                    FindControl2 = Nothing

                Next
            End If

        Next
    End Sub

    Private Sub FrmReturnSalesInvoices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If BtnSave.Enabled Then
            Dim Msgr As String
            Msgr = MessageBox.Show(Clsmain.GetMsg("CloseFormN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If Msgr = vbYes Then

            Else
                ' Answering No keeps the form open. When BtnSave is disabled, the form closes
                ' without asking.
                e.Cancel = True
            End If
        End If
    End Sub


End Class
