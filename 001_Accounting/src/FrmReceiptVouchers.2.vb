' Prepares the receipt voucher form on load. It applies styling, shows the branch code and fills
' the type and account lists using Arabic or English name columns. It also builds the company
' header text used for printing. The language-specific fills run before the shared setup calls,
' and the type list is set to value 0 last.
Imports System.String
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports CrystalDecisions.Shared
Imports System.Net.Mail
Imports BasicData
Imports Classes

Partial Public Class FrmReceiptVouchers
    Inherits System.Windows.Forms.Form

    Private Sub FrmReceiptVouchers_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        BGCOLOR()
        LblBrCode.Text = BranchCodeNo

        ' Only the exact strings "ar-Sa" and "en-Us" match; any other value skips these fills and
        ' leaves NameComPrint unchanged.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDName", "MDDValueNo", "MDDFrmValue", "1", "Order by MDDValueNo", CmbType)
            Clsmain.FILLCOMBOBOX8("MainData", "MName", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountName)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccName", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameD)
            NameComPrint = Clsmain.GetEnter2("CompanyInformation", "CINameArb") & vbNewLine & Clsmain.GetCampanyData()
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("MainDataDefault", "MDDNameEng", "MDDValueNo", "MDDFrmValue", "1", "Order by MDDValueNo", CmbType)
            Clsmain.FILLCOMBOBOX8("MainData", "MNameEng", "MAccID", "MFrmValue", "0", "MBranchID", BranchID, "Order by MAccID", CmbAccountName)
            Clsmain.FILLCOMBOBOX10("ViewChartOfAccount", "AccNameEng", "AccID", "MainOrSub", "1", "BranchID", BranchID, "FinancialID", FinancialID, CmbAccountNameD)
            NameComPrint = Clsmain.GetEnter2("CompanyInformation", "CINameEng") & vbNewLine & Clsmain.GetCampanyData()
            ' Runs only in the English branch, after its lists are filled.
            flipflop()
        End If
        GetSetting()
        FillComboBoxes()
        GetCyrrency()
        ' This comes after every fill, so the value 0 is looked up among the loaded CmbType items.
        CmbType.SelectedValue = 0
    End Sub

End Class
