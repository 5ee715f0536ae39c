Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Partial Public Class ClsClasses
    ''' <summary>
    ''' Returns FIELD from the first row of TABLE whose FIELD1 equals FIELD2, or "" when none
    ''' matches or the query fails.
    ''' </summary>
    Public Function GetEnter4(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            Result = ""
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = "SELECT " & FIELD & " FROM " & TABLE & " WHERE  " & FIELD1 & "=@Value "
            cmd.Parameters.AddWithValue("@Value", If(FIELD2, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Result = dr("" & FIELD & "")
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Returns FIELD from the first row of TABLE, "" on an empty table and "2" on any error.
    ''' </summary>
    Public Function GetEnter2(ByVal TABLE As String, ByVal FIELD As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            Result = ""
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = "SELECT " & FIELD & " FROM " & TABLE & " "
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Result = dr("" & FIELD & "")
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
            Result = "2"
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Runs the given SQL and returns the first column of the first row as text; 0 when there is
    ''' no row, the value is empty or the query fails.
    ''' </summary>
    Public Function MaxAccount(ByVal Sql As String)
        Dim Result
        Dim cn As New SqlConnection()
        Try
            Result = 0
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = Sql
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Result = dr(0).ToString
            End If
            If Result.ToString = "" Then
                Result = 0
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()
            Result = 0
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Reads one opening-balance column (StartDebit or StartCredit) of an account in a branch for
    ''' the current financial year; 0 when the account has no AccountBalance row.
    ''' </summary>
    Public Function GetBalance(ByVal AccID As String, ByVal FIELD As String, ByVal BranID As String)
        Dim Balance As Double = 0
        Dim cn As New SqlConnection()
        Try
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = "SELECT " & FIELD & " FROM AccountBalance WHERE AccID=@AccID and BranchID=@BranchID and FinancialID=@FinancialID"
            cmd.Parameters.AddWithValue("@AccID", If(AccID, ""))
            cmd.Parameters.AddWithValue("@BranchID", If(BranID, ""))
            cmd.Parameters.AddWithValue("@FinancialID", If(FinancialID, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Balance = Val(dr(0).ToString)
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Balance
    End Function
    ''' <summary>
    ''' The parent account (MainAccountNo) of an account in TreeAccount; 0 for a top account or an
    ''' unknown one.
    ''' </summary>
    Public Function GetMainNo(ByVal AccID As String)
        Dim Result As String = "0"
        Dim cn As New SqlConnection()
        Try
            cn.ConnectionString = SqlConstring
            Dim cmd As New SqlCommand()
            cmd.Connection = cn
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            cmd.CommandText = "SELECT MainAccountNo FROM TreeAccount WHERE AccID=@AccID"
            cmd.Parameters.AddWithValue("@AccID", If(AccID, ""))
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() = True Then
                Result = dr(0).ToString
            End If
            If Result = "" Then
                Result = "0"
            End If
            cmd.Dispose()
            dr.Close()
            cn.Close()
        Catch ex As Exception
            cn.Close()

        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Writes a date as yyyy/MM/dd in the named calendar ("Gregorian" or "Hijri") with the digits
    ''' of the given culture.
    ''' </summary>
    Public Function ConvertDateCalendar(ByVal dt As Date, ByVal Calendar As String, ByVal Culture As String) As String
        Dim Cal As Globalization.Calendar
        If Calendar = "Hijri" Then
            Cal = New HijriCalendar()
        Else
            Cal = New GregorianCalendar()
        End If
        Dim Digits As NumberFormatInfo = New CultureInfo(Culture, False).NumberFormat
        Return Cal.GetYear(dt).ToString("0000", Digits) & "/" & Cal.GetMonth(dt).ToString("00", Digits) & "/" & Cal.GetDayOfMonth(dt).ToString("00", Digits)
    End Function
    ''' <summary>
    ''' The name the program's per-user settings are kept under.
    ''' </summary>
    Public Function GetApplicationName() As String
        Return Application.ProductName
    End Function
    ''' <summary>
    ''' Reads a per-user value kept under HKEY_CURRENT_USER\DataBasePath\AppName; "" when the
    ''' value was never written.
    ''' </summary>
    Public Function GetRegValue(ByVal AppName As String, ByVal KeyName As String) As String
        Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(DataBasePath & "\" & AppName)
            If Key Is Nothing Then
                Return ""
            End If
            Return CStr(Key.GetValue(KeyName, ""))
        End Using
    End Function
    ''' <summary>
    ''' Writes a per-user value under HKEY_CURRENT_USER\DataBasePath\AppName.
    ''' </summary>
    Public Sub SetCommCurrentUserVar(ByVal AppName As String, ByVal KeyName As String, ByVal KeyValue As String)
        Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey(DataBasePath & "\" & AppName)
            Key.SetValue(KeyName, If(KeyValue, ""))
        End Using
    End Sub
    ''' <summary>
    ''' Reads a registration value kept under HKEY_CURRENT_USER\SOFTWARE\AppName; "" when absent.
    ''' </summary>
    Public Function GetRegValueDemo(ByVal AppName As String, ByVal KeyName As String) As String
        Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppName)
            If Key Is Nothing Then
                Return ""
            End If
            Return CStr(Key.GetValue(KeyName, ""))
        End Using
    End Function
    ''' <summary>
    ''' Writes a registration value under HKEY_CURRENT_USER\SOFTWARE\AppName.
    ''' </summary>
    Public Sub SetCommCurrentUserVarDemo(ByVal AppName As String, ByVal KeyName As String, ByVal KeyValue As String)
        Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\" & AppName)
            Key.SetValue(KeyName, If(KeyValue, ""))
        End Using
    End Sub
    ''' <summary>
    ''' An amount in Arabic words, with the currency and its part, e.g. "فقط مائة و خمسة و عشرون ريال و خمسون هللة لا غير".
    ''' </summary>
    Public Function tafketArb(ByVal TheNo As Double, ByVal CurrNameR As String, ByVal PartCurrR As String) As String
        Dim Whole As Long = Fix(Math.Round(Math.Abs(TheNo), 2))
        Dim Part As Integer = CInt(Math.Round((Math.Round(Math.Abs(TheNo), 2) - Whole) * 100))
        Dim Str As String = "فقط " & WordsArb(Whole) & " " & CurrNameR
        If Part > 0 Then
            Str = Str & " و " & WordsArb(Part) & " " & PartCurrR
        End If
        Return Str & " لا غير"
    End Function
    ''' <summary>
    ''' An amount in English words, with the currency and its part, e.g. "Only One Hundred Twenty Five Riyal and Fifty Halala".
    ''' </summary>
    Public Function tafketEng(ByVal TheNo As Double, ByVal CurrNameR As String, ByVal PartCurrR As String) As String
        Dim Whole As Long = Fix(Math.Round(Math.Abs(TheNo), 2))
        Dim Part As Integer = CInt(Math.Round((Math.Round(Math.Abs(TheNo), 2) - Whole) * 100))
        Dim Str As String = "Only " & WordsEng(Whole) & " " & CurrNameR
        If Part > 0 Then
            Str = Str & " and " & WordsEng(Part) & " " & PartCurrR
        End If
        Return Str
    End Function
    Private Function WordsArb(ByVal No As Long) As String
        If No = 0 Then Return "صفر"
        Dim Scales()() As String = {
            New String() {"مليار", "ملياران", "مليارات"},
            New String() {"مليون", "مليونان", "ملايين"},
            New String() {"ألف", "ألفان", "آلاف"}}
        Dim Divs() As Long = {1000000000L, 1000000L, 1000L}
        Dim Parts As New List(Of String)
        For I As Integer = 0 To 2
            Dim N As Long = No \ Divs(I)
            No = No Mod Divs(I)
            If N = 1 Then
                Parts.Add(Scales(I)(0))
            ElseIf N = 2 Then
                Parts.Add(Scales(I)(1))
            ElseIf N >= 3 And N <= 10 Then
                Parts.Add(HundredsArb(N) & " " & Scales(I)(2))
            ElseIf N > 10 Then
                Parts.Add(HundredsArb(N) & " " & Scales(I)(0))
            End If
        Next
        If No > 0 Then Parts.Add(HundredsArb(No))
        Return String.Join(" و ", Parts)
    End Function
    Private Function HundredsArb(ByVal No As Long) As String
        Dim Ones() As String = {"", "واحد", "اثنان", "ثلاثة", "أربعة", "خمسة", "ستة", "سبعة", "ثمانية", "تسعة", "عشرة",
                                "أحد عشر", "اثنا عشر", "ثلاثة عشر", "أربعة عشر", "خمسة عشر", "ستة عشر", "سبعة عشر", "ثمانية عشر", "تسعة عشر"}
        Dim Tens() As String = {"", "", "عشرون", "ثلاثون", "أربعون", "خمسون", "ستون", "سبعون", "ثمانون", "تسعون"}
        Dim Hundreds() As String = {"", "مائة", "مائتان", "ثلاثمائة", "أربعمائة", "خمسمائة", "ستمائة", "سبعمائة", "ثمانمائة", "تسعمائة"}
        Dim Parts As New List(Of String)
        If No \ 100 > 0 Then Parts.Add(Hundreds(No \ 100))
        Dim R As Long = No Mod 100
        If R > 0 And R < 20 Then
            Parts.Add(Ones(R))
        ElseIf R >= 20 Then
            If R Mod 10 > 0 Then
                Parts.Add(Ones(R Mod 10) & " و " & Tens(R \ 10))
            Else
                Parts.Add(Tens(R \ 10))
            End If
        End If
        Return String.Join(" و ", Parts)
    End Function
    Private Function WordsEng(ByVal No As Long) As String
        If No = 0 Then Return "Zero"
        Dim Scales() As String = {"Billion", "Million", "Thousand"}
        Dim Divs() As Long = {1000000000L, 1000000L, 1000L}
        Dim Parts As New List(Of String)
        For I As Integer = 0 To 2
            Dim N As Long = No \ Divs(I)
            No = No Mod Divs(I)
            If N > 0 Then Parts.Add(HundredsEng(N) & " " & Scales(I))
        Next
        If No > 0 Then Parts.Add(HundredsEng(No))
        Return String.Join(" ", Parts)
    End Function
    Private Function HundredsEng(ByVal No As Long) As String
        Dim Ones() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
                                "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Dim Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
        Dim Parts As New List(Of String)
        If No \ 100 > 0 Then Parts.Add(Ones(No \ 100) & " Hundred")
        Dim R As Long = No Mod 100
        If R > 0 And R < 20 Then
            Parts.Add(Ones(R))
        ElseIf R >= 20 Then
            Parts.Add(Tens(R \ 10) & If(R Mod 10 > 0, " " & Ones(R Mod 10), ""))
        End If
        Return String.Join(" ", Parts)
    End Function
    ''' <summary>
    ''' The company's address, phone and VAT number for printed headers, one per line.
    ''' </summary>
    Public Function GetCampanyData() As String
        Dim Str As String = ""
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            Dim cmd As New SqlCommand("Select * from CompanyInformation", cn)
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() Then
                Dim Lang As String = If(currentLanguage = "en-Us", "Eng", "Arb")
                Dim Parts As New List(Of String)
                For Each Col As String In New String() {"CIAddress" & Lang, "CIPhone", "CIVATNo"}
                    Try
                        If dr(Col).ToString <> "" Then Parts.Add(dr(Col).ToString)
                    Catch ex As IndexOutOfRangeException
                    End Try
                Next
                Str = String.Join(vbNewLine, Parts)
            End If
            dr.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return Str
    End Function
    ''' <summary>
    ''' Opens an account's zero opening-balance row for a branch and year, unless it exists.
    ''' </summary>
    Public Function SAVERECORDBALANCE(ByVal AccID As String, ByVal FinancialIDR As String, ByVal BranchIDR As String, ByVal MainAccountNo As String)
        Dim Result As Integer = 0
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            Dim cmd As New SqlCommand("Select Count(*) from AccountBalance where AccID=@AccID and BranchID=@BranchID and FinancialID=@FinancialID", cn)
            cmd.Parameters.AddWithValue("@AccID", If(AccID, ""))
            cmd.Parameters.AddWithValue("@BranchID", If(BranchIDR, ""))
            cmd.Parameters.AddWithValue("@FinancialID", If(FinancialIDR, ""))
            If Val(cmd.ExecuteScalar().ToString) = 0 Then
                cmd.CommandText = "INSERT INTO AccountBalance ([AccID] ,[FinancialID] ,[BranchID] ,[StartDebit] ,[StartCredit],[BalanceDebit] ,[BalanceCredit],[MainAccountNo],[VirualBalance]) VALUES(@AccID,@FinancialID,@BranchID,0,0,0,0,@MainAccountNo,0)"
                cmd.Parameters.AddWithValue("@MainAccountNo", If(MainAccountNo, ""))
                Result = cmd.ExecuteNonQuery()
            End If
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' The account and all the accounts under it in TreeAccount down to the given level (any
    ''' depth when the level is not a number), as a quoted comma list for "AccID in (...)".
    ''' </summary>
    Public Function LoadTreeDate(ByVal Level As String, ByVal AccID As String, ByVal Str As String) As String
        Dim Tb As New DataTable
        Try
            Dim Ad As New SqlDataAdapter("Select AccID,MainAccountNo,LevelAccount from TreeAccount", SqlConstring)
            Ad.Fill(Tb)
        Catch ex As Exception
        End Try
        Dim Found As New List(Of String)
        Found.Add(AccID)
        Dim I As Integer = 0
        While I < Found.Count
            For Each R As DataRow In Tb.Rows
                If R("MainAccountNo").ToString = Found(I) AndAlso Not Found.Contains(R("AccID").ToString) Then
                    If Val(Level) = 0 OrElse Val(R("LevelAccount").ToString) <= Val(Level) Then
                        Found.Add(R("AccID").ToString)
                    End If
                End If
            Next
            I += 1
        End While
        For Each A As String In Found
            Str = Str & If(Str = "", "", ",") & "'" & Replace(A, "'", "''") & "'"
        Next
        Return Str
    End Function
    ''' <summary>
    ''' Fills a combo from TABLE with FIELD shown and FIELD1 as value, for the rows matching three
    ''' column/value pairs.
    ''' </summary>
    Public Sub FILLCOMBOBOX10(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal FIELD6 As String, ByVal FIELD7 As String, ByVal COMBO As Object)
        Try
            Dim ds As New DataSet
            Dim SQLstring As String = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE " & FIELD2 & "=@Value1 and " & FIELD4 & "=@Value2 and " & FIELD6 & "=@Value3"
            Dim da As New SqlDataAdapter(SQLstring, SqlConstring)
            da.SelectCommand.Parameters.AddWithValue("@Value1", If(FIELD3, ""))
            da.SelectCommand.Parameters.AddWithValue("@Value2", If(FIELD5, ""))
            da.SelectCommand.Parameters.AddWithValue("@Value3", If(FIELD7, ""))
            da.Fill(ds, "TBL")
            COMBO.DataSource = ds.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds an account under MainAccountNo to the chart (one level below its parent, in the
    ''' parent's final account), opens its balance row for the current branch and year and marks
    ''' the parent as a main account.
    ''' </summary>
    Public Function SaveAcc(ByVal AccID As String, ByVal AccName As String, ByVal MainAccountNo As String, ByVal MainOrSub As String, ByVal TaxNo As String, ByVal AccNameEng As String, ByVal MaxBalance As String, ByVal AccPeriod As String)
        Dim Result As Integer = 0
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            Dim cmd As New SqlCommand("INSERT INTO TreeAccount ([AccID], [AccName], [MainFinalAccount], [MaxBalance], [MainAccountNo], [AccPeriod], [MainOrSub], [LevelAccount], [AccNameEng], [TaxNo])" & _
                                      " VALUES (@AccID, @AccName, @MainFinalAccount, @MaxBalance, @MainAccountNo, @AccPeriod, @MainOrSub, @LevelAccount, @AccNameEng, @TaxNo)", cn)
            cmd.Parameters.AddWithValue("@AccID", If(AccID, ""))
            cmd.Parameters.AddWithValue("@AccName", If(AccName, ""))
            cmd.Parameters.AddWithValue("@MainFinalAccount", Val(GetEnter4("TreeAccount", "MainFinalAccount", "AccID", MainAccountNo).ToString))
            cmd.Parameters.AddWithValue("@MaxBalance", Val(MaxBalance))
            cmd.Parameters.AddWithValue("@MainAccountNo", If(MainAccountNo, ""))
            cmd.Parameters.AddWithValue("@AccPeriod", If(AccPeriod, ""))
            cmd.Parameters.AddWithValue("@MainOrSub", If(CBool(MainOrSub), 1, 0))
            cmd.Parameters.AddWithValue("@LevelAccount", Val(GetEnter4("TreeAccount", "LevelAccount", "AccID", MainAccountNo).ToString) + 1)
            cmd.Parameters.AddWithValue("@AccNameEng", If(AccNameEng, ""))
            cmd.Parameters.AddWithValue("@TaxNo", If(TaxNo, ""))
            Result = cmd.ExecuteNonQuery()
            cmd.Dispose()
            cn.Close()
            SAVERECORDBALANCE(AccID, FinancialID, BranchID, MainAccountNo)
            UpadteMainAccNo(AccID, MainAccountNo)
        Catch ex As Exception
            cn.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Renames an account in the chart and sets its tax number.
    ''' </summary>
    Public Function UpdateAcc(ByVal AccID As String, ByVal AccName As String, ByVal TaxNo As String, ByVal AccNameEng As String)
        Dim Result As Integer = 0
        Dim cn As New SqlConnection(SqlConstring)
        Try
            cn.Open()
            Dim cmd As New SqlCommand("Update TreeAccount set AccName=@AccName,AccNameEng=@AccNameEng,TaxNo=@TaxNo where AccID=@AccID", cn)
            cmd.Parameters.AddWithValue("@AccName", If(AccName, ""))
            cmd.Parameters.AddWithValue("@AccNameEng", If(AccNameEng, ""))
            cmd.Parameters.AddWithValue("@TaxNo", If(TaxNo, ""))
            cmd.Parameters.AddWithValue("@AccID", If(AccID, ""))
            Result = cmd.ExecuteNonQuery()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            cn.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' The RawKind of the printer's paper size named PaperName (the report's PaperSize value), or 0
    ''' (the printer's default) when the printer has no such paper.
    ''' </summary>
    Public Function GetPapersizeID(ByVal PrinterName As String, ByVal PaperName As String) As Integer
        Dim Settings As New PrinterSettings
        Settings.PrinterName = PrinterName
        For Each Size As PaperSize In Settings.PaperSizes
            If Size.PaperName = PaperName Then
                Return Size.RawKind
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' True when the machine has a network connection (wininet's connected state; where wininet
    ''' is missing, any network interface that is up).
    ''' </summary>
    Public Function ConnectToInternet() As Boolean
        Try
            Dim Flags As Integer = 0
            Dim Name As String = Space(256)
            Return InternetGetConnectedStateEx(Flags, Name, 256, 0)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            Return System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
        End Try
    End Function
    ''' <summary>
    ''' A mobile number in the international form the SMS providers take: spaces, "+" and a
    ''' leading "00" removed, and a local Saudi number (05xxxxxxxx or 5xxxxxxxx) prefixed with 966.
    ''' </summary>
    Public Function CheckMobileCustomer(ByVal Mobile As String) As String
        Dim No As String = If(Mobile, "").Replace(" ", "").Replace("-", "").Replace("+", "")
        If No.StartsWith("00") Then No = No.Substring(2)
        If No.StartsWith("05") And No.Length = 10 Then
            No = "966" & No.Substring(1)
        ElseIf No.StartsWith("5") And No.Length = 9 Then
            No = "966" & No
        End If
        Return No
    End Function
    ''' <summary>
    ''' Sends a text to a comma list of numbers through the provider SMSSettings.TypeID names (0
    ''' Mobily, 1 Resalty, 2 4Jawaly, 3 mShastra) and returns the provider's answer. "S" (sent by
    ''' hand from the SMS form) shows the answer; "C" (automatic notices) sends silently.
    ''' </summary>
    Public Function SendMobile(ByVal Numbers As String, ByVal Message As String, ByVal TypeSend As String) As String
        Dim Resp As String = ""
        Try
            If If(Numbers, "").Trim = "" Then Return ""
            Dim User As String = Uri.EscapeDataString(GetEnter2("SMSSettings", "UserName").ToString)
            Dim Pass As String = Uri.EscapeDataString(GetEnter2("SMSSettings", "Password").ToString)
            Dim Sender As String = Uri.EscapeDataString(GetEnter2("SMSSettings", "SenderName").ToString)
            Dim Msg As String = Uri.EscapeDataString(If(Message, ""))
            Select Case Val(GetEnter2("SMSSettings", "TypeID").ToString)
                Case 0
                    Resp = SendSmsRequest("http://www.mobily.ws/api/msgSend.php", "mobile=" & User & "&password=" & Pass & "&numbers=" & Numbers & "&sender=" & Sender & "&msg=" & Msg & "&lang=3")
                Case 1
                    Resp = SendSmsRequest("http://www.resalty.net/api/sendSMS.php", "userid=" & User & "&password=" & Pass & "&to=" & Numbers & "&sender=" & Sender & "&msg=" & Msg)
                Case 2
                    Resp = SendSmsRequest("http://www.4jawaly.net/api/sendsms.php?username=" & User & "&password=" & Pass & "&numbers=" & Numbers & "&sender=" & Sender & "&message=" & Msg & "&unicode=E&return=full", Nothing)
                Case 3
                    Resp = SendSmsRequest("https://mshastra.com/sendurlcomma.aspx", "user=" & User & "&pwd=" & Pass & "&senderid=" & Sender & "&mobileno=" & Numbers & "&msgtext=" & Msg & "&priority=High&CountryCode=ALL")
            End Select
            If TypeSend = "S" Then
                MessageBox.Show(Resp, GetMsg("HeaderRepN"))
            End If
        Catch ex As Exception
            If TypeSend = "S" Then
                MessageBox.Show(ex.Message, GetMsg("HeaderRepN"))
            End If
        End Try
        Return Resp
    End Function
    ''' <summary>
    ''' One HTTP request to an SMS provider: a form POST of Body, or a GET when Body is Nothing.
    ''' </summary>
    Private Function SendSmsRequest(ByVal Url As String, ByVal Body As String) As String
        Dim Req As System.Net.HttpWebRequest = System.Net.WebRequest.Create(Url)
        If Body IsNot Nothing Then
            Req.Method = "POST"
            Req.ContentType = "application/x-www-form-urlencoded"
            Dim Bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Body)
            Req.ContentLength = Bytes.Length
            Using S As Stream = Req.GetRequestStream()
                S.Write(Bytes, 0, Bytes.Length)
            End Using
        End If
        Using Res As System.Net.WebResponse = Req.GetResponse(), Rd As New StreamReader(Res.GetResponseStream())
            Return Rd.ReadToEnd()
        End Using
    End Function
End Class
