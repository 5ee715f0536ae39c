Imports System.Globalization
Imports System.Windows.Forms
Imports Classes
Imports System.Data.SqlClient
Imports System.Net
Imports SystemInfo
Imports BasicData
Public Class FrmSendSMS
    ''' <summary>
    ''' Single helper instance for the whole form. It binds lists, checks connectivity, fetches
    ''' message text, normalizes and sends numbers, and reads and stores settings. Every
    ''' database-list, send and balance path below goes through it.
    ''' </summary>
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' The lists are filled first so that each selector already holds its rows when a mode handler
    ''' resets it. Checking RBSendMobile makes the single-number mode the starting mode. If that
    ''' changes its state, its CheckedChanged handler enables and clears TxtWork.
    ''' </summary>
    Private Sub FrmSendSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FillComBox()

        RBSendMobile.Checked = True

    End Sub

    ''' <summary>
    ''' Binds six selectors, each from its own query through filldataset. All of them reuse the one
    ''' DataSet dt. Each list is set to SelectedValue 0 afterwards, and the Select* functions read 0
    ''' as "no single record", so they return every matching number. The first exception shows its
    ''' message and leaves the lists after it unfilled.
    ''' </summary>
    Public Sub FillComBox()
        Try
            Dim dt As New DataSet

            ' Customers and suppliers share ProviderCustomers and are told apart by FrmValueCust 0
            ' or 1. Both lists are limited to the current BranchID and to rows with a mobile.
            ' These are the same filters the Select* functions use, so every listed entry can
            ' yield a number.
            Dim QUERY = "SELECT ProviderCustomerID,PCName,PCNameEng FROM ProviderCustomers where BranchID=" & BranchID & " and FrmValueCust=0 and Mobile<>''"
            ' Every query returns an id column followed by two name columns, which is the shape
            ' filldataset is given for each list.
            Clsmain.filldataset(CmbCustomer, dt, QUERY, "1")
            CmbCustomer.SelectedValue = 0


            QUERY = "SELECT ProviderCustomerID,PCName,PCNameEng FROM ProviderCustomers where BranchID=" & BranchID & " and FrmValueCust=1 and Mobile<>''"
            Clsmain.filldataset(CmbProvider, dt, QUERY, "1")
            CmbProvider.SelectedValue = 0


            ' PoCustomerName is selected twice so this query keeps the id-plus-two-names shape.
            ' Unlike the other person lists, this one is not limited by BranchID.
            QUERY = "SELECT PoCustomerNo,PoCustomerName,PoCustomerName FROM CustomersPoints where PoCustomerType=0 and PoCustomerMobile<>''"
            Clsmain.filldataset(CmbCustomerQutfi, dt, QUERY, "1")
            CmbCustomerQutfi.SelectedValue = 0


            QUERY = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM EmployeesDetails where BranchID=" & BranchID & " and Mobile<>''"
            Clsmain.filldataset(CmbEmployeeData, dt, QUERY, "1")
            CmbEmployeeData.SelectedValue = 0

            ' The MDCode of these MainData rows is later matched against the GroupNo column in
            ' SelectAllCustomer.
            QUERY = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=7"
            Clsmain.filldataset(CmbGroupCustomer, dt, QUERY, "1")
            CmbGroupCustomer.SelectedValue = 0

            ' These DepartmentID values are matched against EmployeesDetails.DepartmentID in
            ' SelectAllEmployee. The list is not limited by branch.
            QUERY = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
            Clsmain.filldataset(CmbDepEmplyee, dt, QUERY, "1")
            CmbDepEmplyee.SelectedValue = 0


        Catch ex As Exception
            MessageBox.Show(ex.Message, "إرسال SMS")

        End Try
    End Sub
    ''' <summary>
    ''' Empties the text of text boxes and combo boxes that sit directly on the form or exactly one
    ''' container level below it. Controls nested deeper are not reached. ctrl is typed as Object,
    ''' so its Controls property is resolved late-bound.
    ''' </summary>
    Private Sub CLEARDATA()
        For Each ctrl As Object In Me.Controls
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Then ctrl.Text = ""
            Dim Ctrllist As Object = Nothing
            For Each c As Control In ctrl.Controls
                If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                    With c
                        .Text = ""
                    End With
                End If
            Next

        Next
    End Sub
    ''' <summary>
    ''' Shared entry point for BtnSend and the F5 key. Input is validated first, then connectivity
    ''' is checked, and only when both pass does SENDSMS run. A failed check shows a message and
    ''' sends nothing.
    ''' </summary>
    Private Sub BTNSENDSMS()
        If Validations() = False Then Exit Sub
        If Clsmain.ConnectToInternet() = True Then
            SENDSMS()
        Else
            MessageBox.Show(Clsmain.GetMsg("InterntNotfoundN"), Clsmain.GetMsg("HeaderRepN"))
        End If
    End Sub
    ''' <summary>
    ''' Stops at the first failing check, shows its message and returns False. The recipient check
    ''' depends on which mode radio is checked. The message text check runs only when the recipient
    ''' check passed.
    ''' </summary>
    Public Function Validations() As Boolean
        Dim flag As Boolean = True

        If RBSendMobile.Checked = True Then
            If TxtWork.Text.Trim = "" Then
                MessageBox.Show("الرجاء إدخال رقم الجوال", "إرسال SMS")
                TxtWork.Focus()
                flag = False
                Return flag
            End If
        ElseIf RbSendCustomer.Checked = True Then
            ' This runs the same database query the send will run. An empty result blocks sending,
            ' whether it comes from no matching rows or from a query error, which shows its own
            ' message.
            If SelectAllCustomer() = "" Then
                MessageBox.Show("الرجاء إدخال على الاقل رقم جوال واحد للعملاء", "إرسال SMS")

                flag = False
                Return flag
            End If
        ElseIf RbsensOwner.Checked = True Then
            If SelectAllProvidser() = "" Then
                MessageBox.Show("الرجاء إدخال على الاقل رقم جوال واحد للموردين", "إرسال SMS")

                flag = False
                Return flag
            End If
        ElseIf RbSendEmployessData.Checked = True Then
            If SelectAllEmployee() = "" Then
                MessageBox.Show("الرجاء إدخال على الاقل رقم جوال واحد للموظفين", "إرسال SMS")

                flag = False
                Return flag
            End If
        ElseIf RbGroupCustomer.Checked = True Then

            ' Group mode reuses SelectAllCustomer. Because RbSendCustomer is unchecked in this
            ' mode, that function applies the chosen group as its filter.
            If SelectAllCustomer() = "" Then
                MessageBox.Show("الرجاء إدخال على الاقل رقم جوال واحد للعملاء", "إرسال SMS")

                flag = False
                Return flag
            End If

        ElseIf RbGroupEmployee.Checked = True Then


            ' Department mode reuses SelectAllEmployee. With RbSendEmployessData unchecked, the
            ' department selection becomes the filter there.
            If SelectAllEmployee() = "" Then
                MessageBox.Show("الرجاء إدخال على الاقل رقم جوال واحد للموظفين", "إرسال SMS")

                flag = False
                Return flag
            End If

        End If

        ' Only a completely empty string is rejected here. Text made of spaces passes, because it
        ' is not trimmed.
        If TxtNotes.Text = "" Then
            MessageBox.Show("الرجاء إدخال نص الرساله", "إرسال SMS")
            TxtNotes.Focus()
            flag = False
        Else

        End If




        Return flag

    End Function
    ''' <summary>
    ''' Enter is turned into a Tab so focus moves to the next field. It is not consumed and still
    ''' reaches base processing. F5 and Escape act only while their buttons are enabled, and return
    ''' True to consume the key. Every other key goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then

            SendKeys.Send("{TAB}")

        End If
        If keyData = Keys.F5 Then
            If BtnSend.Enabled = True Then
                BTNSENDSMS()
                Return True
            Else

            End If
        End If

        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
                Return True
            Else

            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Builds a comma-separated string of mobiles from CustomersPoints type 0 rows, each passed
    ''' through CheckMobileCustomer. A nonzero selection narrows the rows to one PoCustomerNo. On
    ''' any exception it shows the message and returns an empty string, which callers read as "no
    ''' recipients". Finally closes the connection whether or not the try block already did.
    ''' </summary>
    Public Function SelectAllCustomerQtafi() As String
        Dim strphone As String
        Dim sqlconn As New SqlConnection
        Try
            Dim dr As SqlDataReader
            strphone = ""
            sqlconn.ConnectionString = SqlConstring
            Dim sqlcomm As New SqlCommand
            sqlcomm.Connection = sqlconn
            sqlconn.Open()
            Dim strCondition As String
            strCondition = ""

            If CmbCustomerQutfi.SelectedValue <> 0 Then
                strCondition = " and PoCustomerNo=@PoCustomerNo "
                sqlcomm.Parameters.AddWithValue("@PoCustomerNo", CmbCustomerQutfi.SelectedValue)
            End If


            ' The optional condition sits between the fixed filters. Its leading and trailing
            ' spaces keep the SQL tokens apart.
            sqlcomm.CommandText = "SELECT PoCustomerMobile from CustomersPoints where  PoCustomerType=0 " & strCondition & " and PoCustomerMobile<>''"

            dr = sqlcomm.ExecuteReader()
            ' The first row is added without a separator. For example, three rows give "n1,n2,n3",
            ' where each n is the CheckMobileCustomer result for that row.
            While dr.Read
                If strphone = "" Then
                    strphone = Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                Else
                    strphone = strphone & "," & Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                End If
            End While
            dr.Close()
            sqlconn.Close()

        Catch ex As Exception
            strphone = ""
            MessageBox.Show(ex.Message, "إرسال SMS")
        Finally
            sqlconn.Close()
        End Try
        Return strphone
    End Function
    ''' <summary>
    ''' Returns branch customers' mobiles as one comma-separated string, using the same join and
    ''' error rules as SelectAllCustomerQtafi. It serves both the single-customer mode and the
    ''' customer-group mode.
    ''' </summary>
    Public Function SelectAllCustomer() As String
        Dim strphone As String
        Dim sqlconn As New SqlConnection
        Try
            Dim dr As SqlDataReader
            strphone = ""
            sqlconn.ConnectionString = SqlConstring
            Dim sqlcomm As New SqlCommand
            sqlcomm.Connection = sqlconn
            sqlconn.Open()
            Dim strCondition As String
            strCondition = ""

            If CmbCustomer.SelectedValue <> 0 Then
                strCondition = " and ProviderCustomerID=@ProviderCustomerID "
                sqlcomm.Parameters.AddWithValue("@ProviderCustomerID", CmbCustomer.SelectedValue)
            End If
            ' When RbSendCustomer is unchecked and a group is chosen, strCondition is overwritten,
            ' so the group filter wins over any customer selection. For example, group 5 gives
            ' "where BranchID=@BranchID and FrmValueCust=0 and GroupNo=@GroupNo and Mobile<>''".
            If RbSendCustomer.Checked = False AndAlso CmbGroupCustomer.SelectedValue <> 0 Then
                strCondition = " and GroupNo=@GroupNo "
                sqlcomm.Parameters.AddWithValue("@GroupNo", CmbGroupCustomer.SelectedValue)
            End If

            sqlcomm.CommandText = "SELECT Mobile from ProviderCustomers where BranchID=@BranchID and FrmValueCust=0 " & strCondition & " and Mobile<>''"
            ' @BranchID is added after the optional parameter. That order does not matter, because
            ' the parameters are matched by name.
            sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)

            dr = sqlcomm.ExecuteReader()
            While dr.Read
                If strphone = "" Then
                    strphone = Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                Else
                    strphone = strphone & "," & Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                End If
            End While
            dr.Close()
            sqlconn.Close()

        Catch ex As Exception
            strphone = ""
            MessageBox.Show(ex.Message, "إرسال SMS")
        Finally
            sqlconn.Close()
        End Try
        Return strphone
    End Function
    ''' <summary>
    ''' Returns branch employees' mobiles as one comma-separated string. It serves the
    ''' single-employee mode and the department mode, with the same join and error rules as the
    ''' other Select* functions.
    ''' </summary>
    Public Function SelectAllEmployee() As String
        Dim strphone As String
        Dim sqlconn As New SqlConnection
        Try
            Dim dr As SqlDataReader
            strphone = ""
            sqlconn.ConnectionString = SqlConstring
            Dim sqlcomm As New SqlCommand
            sqlcomm.Connection = sqlconn
            sqlconn.Open()
            Dim strCondition As String
            strCondition = ""

            If CmbEmployeeData.SelectedValue <> 0 Then
                strCondition = " and EmployeeCode=@EmployeeCode "
                sqlcomm.Parameters.AddWithValue("@EmployeeCode", CmbEmployeeData.SelectedValue)
            End If
            ' Same precedence as the customer version. Outside the single-employee mode, a chosen
            ' department replaces any employee filter in strCondition.
            If RbSendEmployessData.Checked = False AndAlso CmbDepEmplyee.SelectedValue <> 0 Then
                strCondition = " and DepartmentID=@DepartmentID "
                sqlcomm.Parameters.AddWithValue("@DepartmentID", CmbDepEmplyee.SelectedValue)
            End If

            sqlcomm.CommandText = "SELECT Mobile from EmployeesDetails where BranchID=@BranchID " & strCondition & " and Mobile<>''"
            sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)

            dr = sqlcomm.ExecuteReader()
            While dr.Read
                If strphone = "" Then
                    strphone = Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                Else
                    strphone = strphone & "," & Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                End If
            End While
            dr.Close()
            sqlconn.Close()

        Catch ex As Exception
            strphone = ""
            MessageBox.Show(ex.Message, "إرسال SMS")
        Finally
            sqlconn.Close()
        End Try
        Return strphone
    End Function
    ''' <summary>
    ''' Returns the branch suppliers' mobiles (FrmValueCust=1), either all of them or just the
    ''' selected one. Unlike the customer version, there is no group filter.
    ''' </summary>
    Public Function SelectAllProvidser() As String
        Dim strphone As String
        Dim sqlconn As New SqlConnection
        Try
            Dim dr As SqlDataReader
            strphone = ""
            sqlconn.ConnectionString = SqlConstring
            Dim sqlcomm As New SqlCommand
            sqlcomm.Connection = sqlconn
            sqlconn.Open()
            Dim strCondition As String
            strCondition = ""

            If CmbProvider.SelectedValue <> 0 Then
                strCondition = " and ProviderCustomerID=@ProviderCustomerID "
                sqlcomm.Parameters.AddWithValue("@ProviderCustomerID", CmbProvider.SelectedValue)
            End If


            sqlcomm.CommandText = "SELECT Mobile from ProviderCustomers where BranchID=@BranchID and FrmValueCust=1 " & strCondition & " and Mobile<>''"
            sqlcomm.Parameters.AddWithValue("@BranchID", BranchID)

            dr = sqlcomm.ExecuteReader()
            While dr.Read
                If strphone = "" Then
                    strphone = Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                Else
                    strphone = strphone & "," & Clsmain.CheckMobileCustomer(dr(0).ToString.Trim)
                End If
            End While
            dr.Close()
            sqlconn.Close()

        Catch ex As Exception
            strphone = ""
            MessageBox.Show(ex.Message, "إرسال SMS")
        Finally
            sqlconn.Close()
        End Try
        Return strphone
    End Function
    ''' <summary>
    ''' Sends only after the user answers Yes. Any other answer leaves before sending, the balance
    ''' refresh or saving the text. Recipients are queried again here, so they reflect the database
    ''' at send time, not at validation time. After sending, the balance is refreshed and the
    ''' message text is saved. Any exception shows its message and skips the later steps.
    ''' </summary>
    Private Sub SENDSMS()
        Try
            Dim msg As String
            ' The DialogResult is stored in a String and compared with vbYes below through VB's
            ' implicit conversion.
            msg = MessageBox.Show("هل انت متأكد من إرسال الرسائل للبنود المحدده", "إرسال الرسائل القصيره", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Dim Content As String
            Content = TxtNotes.Text
            If msg = vbYes Then
                If RBSendMobile.Checked = True Then
                    ' TxtWork is passed as typed. Its key filter allows only digits and commas, so
                    ' several numbers can be entered comma-separated, the same form the Select*
                    ' functions produce.
                    Clsmain.SendMobile(TxtWork.Text, Content, "S")
                End If
                ' Each mode is tested separately rather than in an ElseIf chain. Every checked
                ' mode sends its own batch with the same content.
                If RbSendCustomer.Checked = True Then
                    Clsmain.SendMobile(SelectAllCustomer(), Content, "S")
                End If
                If RbsensOwner.Checked = True Then
                    Clsmain.SendMobile(SelectAllProvidser(), Content, "S")
                End If
                If RbSendCustomerQutafi.Checked = True Then
                    Clsmain.SendMobile(SelectAllCustomerQtafi(), Content, "S")
                End If
                If RbSendEmployessData.Checked = True Then
                    Clsmain.SendMobile(SelectAllEmployee(), Content, "S")
                End If
                If RbGroupCustomer.Checked = True Then
                    Clsmain.SendMobile(SelectAllCustomer(), Content, "S")
                End If
                If RbGroupEmployee.Checked = True Then
                    Clsmain.SendMobile(SelectAllEmployee(), Content, "S")
                End If
            Else
                Exit Sub
            End If
            BalanceSMS()


            SaveLetterSMS()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "إرسال SMS")

        End Try

    End Sub
    ''' <summary>
    ''' Stores the message text under the "LastLetter" key for this application's name.
    ''' BtnLoad_Click reads a value under the same name and key.
    ''' </summary>
    Public Sub SaveLetterSMS()

        Clsmain.SetCommCurrentUserVar(Clsmain.GetApplicationName, "LastLetter", TxtNotes.Text)

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Switches the active keyboard input to the language of the named culture. An unknown culture
    ''' name makes the CultureInfo constructor throw.
    ''' </summary>
    Sub SetKeyboardLanguage(ByVal culName As String)
        Dim clsname As New System.Globalization.CultureInfo(culName)
        Dim inplang As InputLanguage

        inplang = InputLanguage.FromCulture(clsname)
        InputLanguage.CurrentInputLanguage = inplang
    End Sub


    ''' <summary>
    ''' Allows ASCII 48 to 57 (digits), 44 (comma) and 8 (backspace). Every other typed character is
    ''' swallowed by setting Handled.
    ''' </summary>
    Private Sub TxtAccNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtWork.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then Exit Sub
        If Asc(e.KeyChar) = 44 Or Asc(e.KeyChar) = 8 Then Exit Sub
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Focus goes to TxtWork once the form is visible, since the single-number mode is the starting
    ''' mode.
    ''' </summary>
    Private Sub FrmSendSMS_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtWork.Focus()
    End Sub

    ''' <summary>
    ''' Each mode radio follows this pattern. When checked, it enables, focuses and resets its own
    ''' input. When unchecked, it disables it. Since CheckedChanged fires for the radio losing the
    ''' check too, only the active mode's input stays enabled.
    ''' </summary>
    Private Sub RBSendMobile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSendMobile.CheckedChanged
        If RBSendMobile.Checked = True Then
            TxtWork.Enabled = True
            TxtWork.Focus()
            TxtWork.Text = ""
        Else
            TxtWork.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Resetting to SelectedValue 0 returns the customer selector to "all customers" each time this
    ''' mode is entered.
    ''' </summary>
    Private Sub RbSendCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbSendCustomer.CheckedChanged
        If RbSendCustomer.Checked = True Then
            CmbCustomer.Enabled = True
            CmbCustomer.Focus()
            CmbCustomer.SelectedValue = 0
        Else
            CmbCustomer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the message length in characters as Len counts them. A null text gives 0. Any
    ''' exception is ignored, so typing is never interrupted.
    ''' </summary>
    Private Sub TxtNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotes.TextChanged
        Try
            LblLetter.Text = Len(TxtNotes.Text)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Goes through the same validate, check-connection and send path as F5.
    ''' </summary>
    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        BTNSENDSMS()
    End Sub

    ''' <summary>
    ''' Checks the balance on its own, without any validation of the message or recipients.
    ''' </summary>
    Private Sub BtnBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBalance.Click
        BalanceSMS()


    End Sub
    ''' <summary>
    ''' Reads TypeID from the SMSSettings entries through GetEnter2 and calls the matching balance
    ''' method: 0, 1, 2 or 3. Any other value does nothing. GetEnter2 is called again for each
    ''' comparison. Credentials come from the same settings section. Every exception, from network
    ''' failures to malformed replies, is swallowed, leaving LblBalance as it was.
    ''' </summary>
    Public Sub BalanceSMS()
        Try
            If Clsmain.ConnectToInternet() = True Then

                Dim _result As String

                _result = ""


                If Clsmain.GetEnter2("SMSSettings", "TypeID") = 0 Then
                    GetBalanceMobily(Clsmain.GetEnter2("SMSSettings", "UserName"), Clsmain.GetEnter2("SMSSettings", "Password"))
                ElseIf Clsmain.GetEnter2("SMSSettings", "TypeID") = 1 Then
                    GetBalanceResalty(Clsmain.GetEnter2("SMSSettings", "UserName"), Clsmain.GetEnter2("SMSSettings", "Password"))
                ElseIf Clsmain.GetEnter2("SMSSettings", "TypeID") = 2 Then
                    GetBalance4Jawaly(Clsmain.GetEnter2("SMSSettings", "UserName"), Clsmain.GetEnter2("SMSSettings", "Password"))
                ElseIf Clsmain.GetEnter2("SMSSettings", "TypeID") = 3 Then
                    GetBalanceMshastra(Clsmain.GetEnter2("SMSSettings", "UserName"), Clsmain.GetEnter2("SMSSettings", "Password"))
                End If
            Else
                MessageBox.Show(Clsmain.GetMsg("InterntNotfoundN"), Clsmain.GetMsg("HeaderRepN"))
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' TypeID 3 path. It POSTs user and pwd as a form body and expects a "key=value" style reply.
    ''' The text after the first "=" goes through Val, so "X=12.5" shows 12.5, while "X=abc" shows 0
    ''' because Val stops at the first non-numeric character. A reply with no "=" is shown raw.
    ''' </summary>
    Private Sub GetBalanceMshastra(ByVal username As String, ByVal password As String)
        Dim intEnd As Integer = 0

        Dim ReqPst As HttpWebRequest
        Dim StrmWriter As System.IO.StreamWriter
        Dim StrmReader As System.IO.StreamReader
        Dim Page, Resp As String
        Dim Value As Array

        ReqPst = HttpWebRequest.Create("https://mshastra.com/balance.aspx?")

        ReqPst.Method = "POST"
        ReqPst.ContentType = "application/x-www-form-urlencoded"

        ' EscapeDataString leaves only ASCII characters in the body. That makes Page.Length equal
        ' to the number of bytes the ASCII writer sends, which ContentLength needs to match.
        Page = "user=" & System.Uri.EscapeDataString(username) & "&pwd=" & System.Uri.EscapeDataString(password)

        ReqPst.ContentLength = Page.Length

        ' The request stream must be written and closed before GetResponse, or the declared body
        ' length would not be met.
        StrmWriter = New System.IO.StreamWriter(ReqPst.GetRequestStream(), System.Text.Encoding.ASCII)
        StrmWriter.Write(Page)
        StrmWriter.Close()

        StrmReader = New System.IO.StreamReader(ReqPst.GetResponse().GetResponseStream())
        Resp = StrmReader.ReadToEnd()
        StrmReader.Close()

        Value = Split(Resp, "=")

        If UBound(Value) >= 1 Then
            LblBalance.Text = Val(Value(1))
        Else
            LblBalance.Text = Resp
        End If


    End Sub
    ''' <summary>
    ''' TypeID 2 path. It sends a GET with both credentials escaped into the query string and shows
    ''' the whole reply text unchanged in LblBalance.
    ''' </summary>
    Private Sub GetBalance4Jawaly(ByVal username As String, ByVal password As String)
        Dim strFila1 As String = ""
        Dim objStream As System.IO.StreamReader
        Dim URL As String = "http://www.4jawaly.net/api/getbalance.php?username=" & System.Uri.EscapeDataString(username) & "&password=" & System.Uri.EscapeDataString(password)

        Dim objWebRequest As System.Net.WebRequest
        Dim objWebResponse As System.Net.WebResponse


        objWebRequest = System.Net.WebRequest.Create(URL)
        objWebResponse = objWebRequest.GetResponse
        objStream = New System.IO.StreamReader(objWebResponse.GetResponseStream)

        strFila1 = objStream.ReadToEnd()
        objStream.Close()
        objWebResponse.Close()
        LblBalance.Text = strFila1

    End Sub


    ''' <summary>
    ''' TypeID 0 path. It POSTs the credentials as mobile and password and shows the second
    ''' "/"-separated piece of the reply. For example, "100/40" shows "40". A reply without "/" is
    ''' shown whole.
    ''' </summary>
    Private Sub GetBalanceMobily(ByVal username As String, ByVal password As String)
        Dim intEnd As Integer = 0

        Dim ReqPst As HttpWebRequest
        Dim StrmWriter As System.IO.StreamWriter
        Dim StrmReader As System.IO.StreamReader
        Dim Page, Resp As String

        ReqPst = HttpWebRequest.Create("http://www.mobily.ws/api/balance.php")

        ReqPst.Method = "POST"
        ReqPst.ContentType = "application/x-www-form-urlencoded"

        Page = "mobile=" & System.Uri.EscapeDataString(username) & "&password=" & System.Uri.EscapeDataString(password)

        ReqPst.ContentLength = Page.Length

        StrmWriter = New System.IO.StreamWriter(ReqPst.GetRequestStream(), System.Text.Encoding.ASCII)
        StrmWriter.Write(Page)
        StrmWriter.Close()

        StrmReader = New System.IO.StreamReader(ReqPst.GetResponse().GetResponseStream())
        Resp = StrmReader.ReadToEnd()
        StrmReader.Close()

        Dim Value As String() = Split(Resp, "/")

        If UBound(Value) >= 1 Then
            LblBalance.Text = Value(1)
        Else
            LblBalance.Text = Resp
        End If

    End Sub
    ''' <summary>
    ''' TypeID 1 path. It POSTs userid and password and shows the whole reply. Unlike the other POST
    ''' paths, the username is wrapped in literal single quotes inside the form value.
    ''' </summary>
    Private Sub GetBalanceResalty(ByVal username As String, ByVal password As String)
        Dim intEnd As Integer = 0

        Dim ReqPst As HttpWebRequest
        Dim StrmWriter As System.IO.StreamWriter
        Dim StrmReader As System.IO.StreamReader
        Dim Page, Resp As String

        ReqPst = HttpWebRequest.Create("http://www.resalty.net/api/getBalance.php")

        ReqPst.Method = "POST"
        ReqPst.ContentType = "application/x-www-form-urlencoded"

        Page = "userid=" & "'" & System.Uri.EscapeDataString(username) & "'" & "&password=" & System.Uri.EscapeDataString(password)

        ReqPst.ContentLength = Page.Length

        StrmWriter = New System.IO.StreamWriter(ReqPst.GetRequestStream(), System.Text.Encoding.ASCII)
        StrmWriter.Write(Page)
        StrmWriter.Close()

        StrmReader = New System.IO.StreamReader(ReqPst.GetResponse().GetResponseStream())
        Resp = StrmReader.ReadToEnd()
        StrmReader.Close()

        LblBalance.Text = Resp

    End Sub
    ''' <summary>
    ''' Entering supplier mode resets the supplier selector to 0, meaning every supplier with a
    ''' mobile in the branch.
    ''' </summary>
    Private Sub RbsensOwner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbsensOwner.CheckedChanged
        If RbsensOwner.Checked = True Then
            CmbProvider.Enabled = True
            CmbProvider.Focus()
            CmbProvider.SelectedValue = 0
        Else
            CmbProvider.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Non-empty text shorter than 12 characters pulls focus back to the box. Empty text may leave,
    ''' and Validations catches it on send. The length counts the whole text, commas included, so
    ''' "12345,67890" (11 characters) is held back.
    ''' </summary>
    Private Sub TxtWork_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWork.Leave
        If TxtWork.Text.Trim <> "" Then
            If Len(TxtWork.Text.Trim) < 12 Then
                TxtWork.Focus()
            End If
        End If
    End Sub

    Private Sub TxtWork_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWork.TextChanged

    End Sub

    ''' <summary>
    ''' Entering points-customer mode resets its selector to 0, which SelectAllCustomerQtafi reads
    ''' as every type 0 customer with a mobile.
    ''' </summary>
    Private Sub RbSendCustomerQutafi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbSendCustomerQutafi.CheckedChanged
        If RbSendCustomerQutafi.Checked = True Then
            CmbCustomerQutfi.Enabled = True
            CmbCustomerQutfi.Focus()
            CmbCustomerQutfi.SelectedValue = 0
        Else
            CmbCustomerQutfi.Enabled = False
        End If

    End Sub

    Private Sub RbSendEmployessData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbSendEmployessData.CheckedChanged
        If RbSendEmployessData.Checked = True Then
            CmbEmployeeData.Enabled = True
            CmbEmployeeData.Focus()
            CmbEmployeeData.SelectedValue = 0
        Else
            CmbEmployeeData.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' In group mode the customer group chosen here is what SelectAllCustomer filters on. Value 0
    ''' adds no group filter.
    ''' </summary>
    Private Sub RbGroupCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbGroupCustomer.CheckedChanged
        If RbGroupCustomer.Checked = True Then
            CmbGroupCustomer.Enabled = True
            CmbGroupCustomer.Focus()
            CmbGroupCustomer.SelectedValue = 0
        Else
            CmbGroupCustomer.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' In department mode the department chosen here filters SelectAllEmployee. Value 0 adds no
    ''' department filter.
    ''' </summary>
    Private Sub RbGroupEmployee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbGroupEmployee.CheckedChanged
        If RbGroupEmployee.Checked = True Then
            CmbDepEmplyee.Enabled = True
            CmbDepEmplyee.Focus()
            CmbDepEmplyee.SelectedValue = 0
        Else
            CmbDepEmplyee.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Putting the stored text into TxtNotes raises TextChanged, so the character count updates
    ''' too.
    ''' </summary>
    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        TxtNotes.Text = Clsmain.GetRegValue(Clsmain.GetApplicationName, "LastLetter")
    End Sub

    ''' <summary>
    ''' Releasing the Ctrl key opens the search dialog with Frm set to 9. A returned NOR other than
    ''' "0" becomes the selection. On Error Resume Next ignores failures such as a value not in the
    ''' list, so Dispose still runs.
    ''' </summary>
    Private Sub CmbEmployeeData_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmployeeData.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey 'CTRL+
                Dim frm As New FrmSearchData
                frm.Frm = 9
                frm.ShowDialog()

                If frm.NOR <> "0" Then
                    CmbEmployeeData.SelectedValue = frm.NOR

                End If
                frm.Dispose()
        End Select
    End Sub

    Private Sub CmbEmployeeData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmployeeData.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Same search pattern for the department selector, using Frm 17.
    ''' </summary>
    Private Sub CmbDepEmplyee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbDepEmplyee.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey 'CTRL+
                Dim frm As New FrmSearchData
                frm.Frm = 17
                frm.ShowDialog()

                If frm.NOR <> "0" Then
                    CmbDepEmplyee.SelectedValue = frm.NOR

                End If
                frm.Dispose()
        End Select
    End Sub

    Private Sub CmbDepEmplyee_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDepEmplyee.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same search pattern for the customer group selector, using Frm 19.
    ''' </summary>
    Private Sub CmbGroupCustomer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbGroupCustomer.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey 'CTRL+
                Dim frm As New FrmSearchData
                frm.Frm = 19
                frm.ShowDialog()

                If frm.NOR <> "0" Then
                    CmbGroupCustomer.SelectedValue = frm.NOR

                End If
                frm.Dispose()
        End Select
    End Sub

    Private Sub CmbGroupCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGroupCustomer.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same search pattern for the customer selector, using Frm 20.
    ''' </summary>
    Private Sub CmbCustomer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCustomer.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey 'CTRL+
                Dim frm As New FrmSearchData
                frm.Frm = 20
                frm.ShowDialog()

                If frm.NOR <> "0" Then
                    CmbCustomer.SelectedValue = frm.NOR

                End If
                frm.Dispose()
        End Select
    End Sub

    Private Sub CmbCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCustomer.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same search pattern for the supplier selector, using Frm 21.
    ''' </summary>
    Private Sub CmbProvider_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbProvider.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey 'CTRL+
                Dim frm As New FrmSearchData
                frm.Frm = 21
                frm.ShowDialog()

                If frm.NOR <> "0" Then
                    CmbProvider.SelectedValue = frm.NOR

                End If
                frm.Dispose()
        End Select
    End Sub

    Private Sub CmbProvider_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbProvider.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same search pattern for the points-customer selector, using Frm 22.
    ''' </summary>
    Private Sub CmbCustomerQutfi_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCustomerQutfi.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey 'CTRL+
                Dim frm As New FrmSearchData
                frm.Frm = 22
                frm.ShowDialog()

                If frm.NOR <> "0" Then
                    CmbCustomerQutfi.SelectedValue = frm.NOR

                End If
                frm.Dispose()
        End Select
    End Sub

    Private Sub CmbCustomerQutfi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCustomerQutfi.SelectedIndexChanged

    End Sub
End Class
