' These are shared helpers for the rest of the program. They do short reads from the SQL Server
' database (an invoice's QR code, company and branch identity, email template text and sender
' credentials), update an invoice's copy counter, and provide small utilities for strings, form
' widths, random codes, month lengths and localized month names. Each database method opens its
' own SqlConnection from the shared SqlConstring, runs one query, copies the first row into a
' fixed-size Object array and closes the connection, so the methods can be called in any order.
' Among the fields, only myCals and SizeWeith are used by the methods here, and myCals is replaced
' on every GetAnyDays call.
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net.Mail
Imports System.Threading
Imports System.Runtime.InteropServices
Partial Public Class ClsClasses
    Private Tb1 As New DataTable()
    Private Ad1 As SqlDataAdapter
    Private cmd1 As SqlCommandBuilder
    Private Tb2 As New DataTable()
    Private Ad2 As SqlDataAdapter
    Private cmd2 As SqlCommandBuilder
    Private TbAtt As New DataTable()
    Private AdAtt As SqlDataAdapter
    Private cmdAtt As SqlCommandBuilder
    Private TbW As New DataTable()
    Private AdW As SqlDataAdapter
    Private cmdW As SqlCommandBuilder
    Private myCals As Globalization.Calendar
    ''' <summary>
    ''' Sized 0 to 39 (40 slots), and objSettAccHR 0 to 30 (31 slots).
    ''' </summary>
    Private objSettAcc() As Object = New Object(39) {}
    Private objSettAccHR() As Object = New Object(30) {}
    Private DataBasePath As Object = "SOFTWARE\Braterix\Common"
    Private CoDetialDon As String = ""
    Private CalnderID As String = ""
    Private ClsPer As New ClsPermissions
    Private WithEvents SmtpServer As New SmtpClient
    ''' <summary>
    ''' When this is "False", GetSizeWForm returns "0" for every key. Any other value lets the key
    ''' lookup run.
    ''' </summary>
    Public SizeWeith As String = "0"
    Private PO As String = "0"
    Private PO1 As String = "0"
    Private PO2 As String = "0"
    Private PC As String = "0"
    Private PC1 As String = "0"
    Private PC2 As String = "0"
    ''' <summary>
    ''' Methods below declare their own local Obj arrays, which hide this field inside them.
    ''' </summary>
    Private Obj() As Object = New Object(5) {}
    ''' <summary>
    ''' Connection flags come back through lpdwFlags, and the name is written into the passed string
    ''' buffer, whose length is dwNameLen. VBByRefStr marshals the VB string by reference so the
    ''' native call can fill it.
    ''' </summary>
    Private Declare Auto Function InternetGetConnectedStateEx Lib "wininet.dll" _
    (ByRef lpdwFlags As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> _
    ByRef lpszConnectionName As String, ByVal dwNameLen As Integer, _
    ByVal dwReserved As Integer) As Boolean
    ''' <summary>
    ''' Any exception is swallowed, and the caller then receives Nothing instead of an array. The
    ''' same holds for GetEmailCompany and GetEmailTritle.
    ''' </summary>
    Public Function GetQrCodeIn(ByVal ID As String)
        Dim Cn As New SqlConnection
        Try
            ' An unknown InvoiceCode still yields a one-slot array holding an empty string.
            Dim Obj(0) As Object
            Cn.ConnectionString = SqlConstring
            Dim Cmd As New SqlCommand
            Cmd.Connection = Cn
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            Cmd.CommandText = "Select QrCode from AllInvoices Where InvoiceCode=@ID"
            Cmd.Parameters.AddWithValue("@ID", ID)
            Dim DR As SqlDataReader = Cmd.ExecuteReader
            If DR.Read Then
                ' The value is returned as stored, DBNull included, whereas GetEmailCompany maps a
                ' null image to "".
                Obj(0) = DR("QrCode")
            Else
                Obj(0) = ""
            End If
            Cmd.Dispose()
            ' The reader is closed before the connection that carries it.
            DR.Close()
            Cn.Close()
            Return Obj
        Catch ex As Exception
            Cn.Close()
        End Try
    End Function
    Public Function GetEmailCompany()
        Dim Cn As New SqlConnection
        Try
            Dim Obj(4) As Object
            Cn.ConnectionString = SqlConstring
            Dim Cmd As New SqlCommand
            Cmd.Connection = Cn
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            ' The branch overrides the company: when the branch's BWVatNo is '' the company-level
            ' Arabic name and CIVATNo are used, otherwise the branch name and branch VAT. The
            ' image falls back to CIImage only when BWImage is NULL. If no branch row matches,
            ' NULL='' is not true, so the ELSE branch yields NULL, which ToString below turns into
            ' "". BranchID comes from outside this method, not from a parameter.
            Cmd.CommandText = "SELECT CINameArb,CINameEng,Case When (Select BWVatNo from BranchsAndWarehouse where BWCode=@BranchID)='' then CINameArb else (Select BWBrWaName from BranchsAndWarehouse where BWCode=@BranchID) End as CompanyName,Case When (Select BWVatNo from BranchsAndWarehouse where BWCode=@BranchID)='' then CIVATNo else (Select BWVatNo from BranchsAndWarehouse where BWCode=@BranchID) End as CIVATNo,Case when (Select BWImage from BranchsAndWarehouse where BWCode=@BranchID) IS NOT Null then (Select BWImage from BranchsAndWarehouse where BWCode=@BranchID) else " & _
                            "CIImage End  as CIImage FROM CompanyInformation"
            Cmd.Parameters.AddWithValue("@BranchID", BranchID)
            Dim DR As SqlDataReader = Cmd.ExecuteReader
            If DR.Read Then
                ' Slot order for callers: 0 image, 1 CINameArb, 2 resolved company name, 3
                ' resolved VAT number, 4 CINameEng.
                Obj(0) = If(IsDBNull(DR("CIImage")), "", DR("CIImage"))
                Obj(1) = DR("CINameArb").ToString
                Obj(2) = DR("CompanyName").ToString
                Obj(3) = DR("CIVATNo").ToString
                Obj(4) = DR("CINameEng").ToString
            Else
                Obj(0) = ""
                Obj(1) = ""
                Obj(2) = ""
                Obj(3) = ""
                Obj(4) = ""
            End If
            Cmd.Dispose()
            DR.Close()
            Cn.Close()
            Return Obj
        Catch ex As Exception
            Cn.Close()
        End Try
    End Function
    Public Function GetEmailTritle()
        Dim Cn As New SqlConnection
        Try
            Dim Obj(2) As Object
            Cn.ConnectionString = SqlConstring
            Dim Cmd As New SqlCommand
            Cmd.Connection = Cn
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            ' Only the first row of the settings table is read.
            Cmd.CommandText = "Select * from SettingEmailInvoice"
            Dim DR As SqlDataReader = Cmd.ExecuteReader
            If DR.Read Then
                Obj(0) = DR("BGImage")
                Obj(1) = DR("DetailArb").ToString
                Obj(2) = DR("DetailEng").ToString
            Else
                Obj(0) = ""
                Obj(1) = ""
                Obj(2) = ""
            End If
            Cmd.Dispose()
            DR.Close()
            Cn.Close()
            Return Obj
        Catch ex As Exception
            Cn.Close()
        End Try
    End Function
    Public Function GetInvoiceRef(ByVal InvoiceNO As String)
        ' The second dash-separated part is returned when one exists: "INV-0042" gives "0042" and
        ' "A-B-C" gives "B". A string without a dash comes back whole.
        Dim myarry As Array = Split(InvoiceNO, "-")
        If myarry.Length > 1 Then
            Return myarry(1)
        Else
            Return myarry(0)
        End If
    End Function
    Public Function writeDebug(ByVal x As String)
        Dim strD As String = Application.StartupPath
        Dim FilePath As String = strD & "\NoteError_LogFile.txt"
        If Not File.Exists(FilePath) Then
            ' File.Create returns an open stream, so it is disposed at once; otherwise the
            ' StreamWriter below could not open the same file.
            File.Create(FilePath).Dispose()
        End If
        ' Append mode, so each call adds one line to the log beside the executable.
        Dim sw As New StreamWriter(FilePath, True)
        sw.WriteLine(x)
        sw.Close()
    End Function
    Public Function UpdateCopayNo(ByVal InvoiceIDR As String, ByVal BranchID As String, ByVal Frm As String, ByVal SiteNo As String)
        Dim Cn As New SqlConnection
        Cn.ConnectionString = SqlConstring
        ' The connection is opened outside the Try, so a failure to open reaches the caller, while
        ' failures of the update are swallowed.
        If Cn.State = ConnectionState.Closed Then Cn.Open()
        Dim Cmd As New SqlCommand
        Cmd.Connection = Cn
        Cmd.CommandType = CommandType.Text
        Try
            Cmd.Parameters.Clear()
            ' Frm is a string compared with a number, so it is converted first. A non-numeric
            ' value throws inside the Try and nothing is updated.
            If Frm = 9 Then
                Cmd.CommandText = "Update AllInvoices Set  CopyNo =CopyNo+1 where BranchID=@BranchID and FrmValue=@Frm and InvoiceID=@InvoiceID"
                Cmd.Parameters.AddWithValue("@BranchID", BranchID)
                Cmd.Parameters.AddWithValue("@Frm", Frm)
                Cmd.Parameters.AddWithValue("@InvoiceID", InvoiceIDR)
            ElseIf Frm = 29 Then
                ' Form 29 increments every bookmarked invoice on site SiteNo of the branch, and
                ' never site 0. Form 9 targets a single InvoiceID.
                Cmd.CommandText = "Update AllInvoices Set  CopyNo =CopyNo+1 where BranchID=@BranchID and FrmValue=@Frm and TablePosNo=@SiteNo  and BookMark='True' and TablePosNo<>0"
                Cmd.Parameters.AddWithValue("@BranchID", BranchID)
                Cmd.Parameters.AddWithValue("@Frm", Frm)
                Cmd.Parameters.AddWithValue("@SiteNo", SiteNo)
            End If
            ' For any other Frm the CommandText stays empty, this call throws, and the Catch
            ' leaves the counters unchanged.
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Cmd.Dispose()
        Cn.Close()
    End Function
    Public Function GetSMDT(ByVal MailN As String)
        ' Substring tests are checked in order and the first match wins. An address matching none
        ' returns Nothing.
        If MailN.Contains("yahoo.com") Then
            Return "pop.mail.yahoo.com"
        ElseIf MailN.Contains("hotmail.com") Or MailN.Contains("live.com") Then
            Return "pop3.live.com"
        ElseIf MailN.Contains("gmail.com") Then
            Return "smtp.gmail.com"
        End If
    End Function
    Public Function GetSizeWForm(ByVal T As String)
        ' The disabled case returns the string "0", while known keys return integer widths and
        ' unknown keys return Nothing.
        If SizeWeith = "False" Then
            Return "0"
        ElseIf T = "Vou" Then
            Return 975
        ElseIf T = "Ass" Then
            Return 768
        ElseIf T = "Pro" Then
            Return 985
        ElseIf T = "RPro" Then
            Return 946
        ElseIf T = "SoEd" Then
            Return 1072
        ElseIf T = "TrRe" Then
            Return 1103
        ElseIf T = "Dif" Then
            Return 1133
        ElseIf T = "Book" Then
            Return 1133
        ElseIf T = "RBook" Then
            Return 1117
        ElseIf T = "Purch" Then
            Return 1133
        ElseIf T = "RPurch" Then
            Return 1133
        ElseIf T = "Sales" Then
            Return 1133
        End If
    End Function
    Public Sub DBOperation()
        ' Two 250 ms sleeps block the calling thread for about half a second.
        For X As Integer = 0 To 1
            Thread.Sleep(250)
        Next
    End Sub
    Public Function GetEmailData()
        Dim Cn As New SqlConnection
        Try
            Dim Obj(2) As Object
            Cn.ConnectionString = SqlConstring
            Dim Cmd As New SqlCommand
            Cmd.Connection = Cn
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            Cmd.CommandText = "Select * from EmailSettings"
            Dim DR As SqlDataReader = Cmd.ExecuteReader
            If DR.Read Then
                Obj(0) = DR("SenderName").ToString
                Obj(1) = DR("UserName").ToString
                ' The password is stored encrypted and is decrypted here before being returned.
                Obj(2) = Encr_Descr_Class.Decrypt(DR("Password").ToString)
            Else
                Obj(0) = ""
                Obj(1) = ""
                Obj(2) = ""
            End If
            Cmd.Dispose()
            DR.Close()
            Cn.Close()
            Return Obj
        Catch ex As Exception
            Cn.Close()
            ' Unlike the other getters, the error reaches the caller after the connection is
            ' closed.
            Throw
        End Try
    End Function
    Public Function RandProduct() As String
        Dim strRndProduct As String = ""
        Randomize()
        Dim rd As New Random
        ' The upper bound of Next is exclusive, so each value has exactly nine digits and never
        ' starts with 0.
        Dim rndNo1 As Double = rd.Next(100000000, 999999999)
        Dim rndNo2 As Double = rd.Next(100000000, 999999999)
        Dim rndNo3 As Double = rd.Next(100000000, 999999999)
        strRndProduct = rndNo1 & rndNo2 & rndNo3
        ' The 27-digit concatenation is cut to six characters, which are the first six digits of
        ' rndNo1. For example, 482915736 gives "482915".
        Return strRndProduct.Substring(0, 6)
    End Function
    Public Function GetLang() As String
        Return currentLanguage
    End Function
    Public Function GetAnyDays(ByVal Dt As Date)
        Try
            ' The calendar setting is read again on every call: "0" selects Gregorian and any
            ' other value selects Hijri.
            If GetEnter2("SettingSystem", "TypeCalendarNo") = "0" Then
                myCals = New Globalization.GregorianCalendar
            Else
                myCals = New Globalization.HijriCalendar
            End If
            ' A failure after this line returns 0, while a failure while reading the setting
            ' leaves the result Nothing.
            GetAnyDays = 0
            Dim Mn, Yr As Integer
            ' Year and month are taken in the chosen calendar, so the count follows that
            ' calendar's months. A Gregorian February in a leap year gives 29, and a Hijri month
            ' gives 29 or 30.
            Yr = myCals.GetYear(Dt)
            Mn = myCals.GetMonth(Dt)
            GetAnyDays = myCals.GetDaysInMonth(Yr, Mn)
        Catch ex As Exception
        End Try
    End Function
    Public Function GetMonthGogre1(ByVal M As String) As String
        Dim StrMonth As String = ""
        ' The match is exact and case-sensitive, and every other language gets English names.
        If currentLanguage = "ar-Sa" Then
            ' Both "1" and "01" forms are accepted, while values such as "13" or "001" fall
            ' through and return "".
            Select Case M
                Case "01", "1"
                    StrMonth = "يناير"
                Case "02", "2"
                    StrMonth = "فبراير"
                Case "03", "3"
                    StrMonth = "مارس"
                Case "04", "4"
                    StrMonth = "أبريل"
                Case "05", "5"
                    StrMonth = "مايو"
                Case "06", "6"
                    StrMonth = "يونيو"
                Case "07", "7"
                    StrMonth = "يوليو"
                Case "08", "8"
                    StrMonth = "أغسطس"
                Case "09", "9"
                    StrMonth = "سبتمبر"
                Case "10"
                    StrMonth = "أكتوبر"
                Case "11"
                    StrMonth = "نوفمبر"
                Case "12"
                    StrMonth = "ديسمبر"
            End Select
        Else
            Select Case M
                Case "01", "1"
                    StrMonth = "January"
                Case "02", "2"
                    StrMonth = "February"
                Case "03", "3"
                    StrMonth = "March"
                Case "04", "4"
                    StrMonth = "April"
                Case "05", "5"
                    StrMonth = "May"
                Case "06", "6"
                    StrMonth = "June"
                Case "07", "7"
                    StrMonth = "July"
                Case "08", "8"
                    StrMonth = "August"
                Case "09", "9"
                    StrMonth = "September"
                Case "10"
                    StrMonth = "October"
                Case "11"
                    StrMonth = "November"
                Case "12"
                    StrMonth = "December"
            End Select
        End If
        Return StrMonth
    End Function
End Class
