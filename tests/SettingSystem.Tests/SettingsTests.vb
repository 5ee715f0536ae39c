Imports SettingSystem
Imports Xunit

''' <summary>
''' The settings forms of 008, each opened as the main window's Settings menu opens it.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Pumps messages every 10 ms until Done holds or 20 seconds pass; on timeout it returns
    ''' quietly, and the caller's next assertion reports the failure.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal Done As Func(Of Boolean))
        Dim Until As Date = Now.AddSeconds(20)
        While Not Done() AndAlso Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Shared Function Open(Of T As {Form, New})() As T
        ' Show followed by DoEvents lets Load and any posted messages run, so controls hold their
        ' stored values before the test reads or changes them.
        Dim F As New T
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    <Fact>
    Public Sub PrintersAndFlagsSavedAndShownAgain()
        TestSession.Login()
        ' The random suffix makes the saved company name differ from anything a previous run
        ' stored, so the reload check cannot pass on old data.
        Dim Company As String = "Company " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim F = Open(Of FrmPrintes)()
        ' The flags are turned to the opposite of what is stored, so the check fails if nothing is saved.
        Dim Flag As Boolean = Not F.ChCashIn.Checked
        ' Selects the last printer entry; with an empty list this is -1, which clears the
        ' selection and is then expected to reload as -1.
        Dim Printer As Integer = F.CmbReport.Items.Count - 1
        ' The save is expected to raise exactly one message box, and it is answered OK.
        Using Boxes As New MessageBoxes(DialogResult.OK)
            F.ChPIn.Checked = Flag
            F.ChCashIn.Checked = Flag
            F.TxtCompanyName.Text = Company
            F.CmbReport.SelectedIndex = Printer
            F.BtnSave.PerformClick()
            Assert.Single(Boxes.Texts)
        End Using
        F.Close()

        ' A fresh instance is opened so every value is read back from storage, not from the closed
        ' form's controls.
        Dim G = Open(Of FrmPrintes)()
        Assert.Equal(Company, G.TxtCompanyName.Text)
        Assert.Equal(Flag, G.ChPIn.Checked)
        Assert.Equal(Flag, G.ChCashIn.Checked)
        Assert.Equal(Printer, G.CmbReport.SelectedIndex)
        G.Close()
    End Sub

    <Fact>
    Public Sub OptionsSavedAndReadByClsClasses()
        Dim Con As String = TestSession.Login()
        Dim F = Open(Of FrmOptionsSystem)()
        ' The database list must include the current database name; CObj makes Contains compare
        ' objects, since the list items are objects.
        Assert.Contains(CObj(ModSetting.DBName), F.ListBoxNameDataBase.Items.Cast(Of Object).ToList())
        Using Boxes As New MessageBoxes(DialogResult.OK)
            F.DUCalendar.SelectedIndex = 1
            F.TxtSalesTax.Text = "15"
            F.CmbOverTime.SelectedIndex = 2
            F.BtnSave.PerformClick()
            Assert.Single(Boxes.Texts)
        End Using
        F.Close()

        ' Calendar type and sales tax are read back through ClsClasses, while the overtime choice
        ' is read straight from SettingSystemHR, so both storage paths are checked.
        Dim Cls As New Classes.ClsClasses
        Assert.Equal(1, CInt(Cls.GetEnter2("SettingSystem", "TypeCalendarNo")))
        Assert.Equal(15.0, CDbl(Cls.GetEnter2("SettingSystem", "PerSalesTax")))
        Assert.Equal(2, CInt(TestSession.Scalar(Con, "select ChOverTime from SettingSystemHR")))
        Dim G = Open(Of FrmOptionsSystem)()
        Assert.Equal(1, G.DUCalendar.SelectedIndex)
        Assert.Equal("15", G.TxtSalesTax.Text)
        Assert.Equal(2, G.CmbOverTime.SelectedIndex)
        G.Close()
    End Sub

    <Fact>
    Public Sub ColoursResetAndSavedOnClose()
        Dim Con As String = TestSession.Login()
        ' Opened as the main window opens it: an MDI child.
        Dim Main As New Form With {.IsMdiContainer = True} : Main.Show()
        ' Opened as an MDI child of a container form; BtnDefualt resets the colours and closing
        ' the form is what writes them.
        Dim F As New FrmColorSetting With {.MdiParent = Main} : F.Show() : Application.DoEvents()
        Assert.True(F.DataGridView1.Rows.Count > 0)
        F.BtnDefualt.PerformClick()
        F.Close()
        ' Converts 224,224,224 to text the same way the colour is compared in SettingColor; the
        ' count query expects every row to hold that text after the reset.
        Dim Gray As String = New ColorConverter().ConvertToString(Color.FromArgb(224, 224, 224))
        Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from SettingColor where NameColor <> '" & Gray & "'")))

        Dim G = Open(Of FrmColorSetting)()
        ' The reopened grid must paint its first colour cell with the reset gray.
        Assert.Equal(Color.FromArgb(224, 224, 224).ToArgb(), G.DataGridView1.Rows(0).Cells("NameColorShow").Style.BackColor.ToArgb())
        G.Close()
        Main.Close()
    End Sub

    <Fact>
    Public Sub EmailSettingsSavedAndShownAgainWrongAddressRefused()
        Dim Con As String = TestSession.Login()
        Dim F = Open(Of FrmEmail_Task)()
        Using Boxes As New MessageBoxes(DialogResult.OK)
            F.TxtSender.Text = "Sales"
            F.TxtUserName.Text = "sales@example.org"
            F.TxtPassword.Text = "secret"
            ' The first address is refused: one box appears and no EmailSettings row exists yet.
            F.BtnOk.PerformClick()
            Assert.Single(Boxes.Texts)
            Assert.Equal(0, CInt(TestSession.Scalar(Con, "select count(*) from EmailSettings")))

            F.TxtUserName.Text = "sales@gmail.com"
            ' The second address is accepted; the box count stays at one because MessageBoxes
            ' records texts per block and the earlier text was already there. Saving also disposes
            ' the form, checked below.
            F.BtnOk.PerformClick()
            Assert.Single(Boxes.Texts)
        End Using
        Assert.True(F.IsDisposed)
        ' The stored password must differ from the typed text, yet the reopened form shows it as
        ' typed, so it is converted when saved and converted back when shown.
        Assert.NotEqual("secret", TestSession.Scalar(Con, "select Password from EmailSettings"))

        Dim G = Open(Of FrmEmail_Task)()
        Assert.Equal("Sales", G.TxtSender.Text)
        Assert.Equal("sales@gmail.com", G.TxtUserName.Text)
        Assert.Equal("secret", G.TxtPassword.Text)
        G.Close()
    End Sub

    <Fact>
    Public Sub SmsSettingsAndDocumentTasksSavedAndShownAgain()
        Dim Con As String = TestSession.Login()
        Dim F = Open(Of FrmSMS_Email_Task)()
        Assert.True(F.DGVPOST.Rows.Count > 0)
        ' MDDCode of the first grid row ties the grid edits to the MainDataDefault row checked
        ' after saving.
        Dim Code = F.DGVPOST.Rows(0).Cells("MDDCode").Value
        F.TxtSender.Text = "Shop"
        F.TxtUserName.Text = "shopuser"
        F.TxtPassword.Text = "pw"
        F.DUCalendar.SelectedIndex = 1
        F.DGVPOST.Rows(0).Cells("AddSMSAuto").Value = True
        F.DGVPOST.Rows(0).Cells("CmbType").Value = 1
        F.BtnOk.PerformClick()
        Assert.True(F.IsDisposed)
        ' The settings row is looked up by the user name entered above and must hold type 1.
        Assert.Equal(1, CInt(TestSession.Scalar(Con, "select TypeID from SMSSettings where UserName='shopuser'")))
        Assert.True(CBool(TestSession.Scalar(Con, "select AddSMSAuto from MainDataDefault where MDDCode=" & Code)))
        Assert.Equal(1, CInt(TestSession.Scalar(Con, "select TypeSMSAuto from MainDataDefault where MDDCode=" & Code)))

        Dim G = Open(Of FrmSMS_Email_Task)()
        Assert.Equal("shopuser", G.TxtUserName.Text)
        Assert.Equal(1, G.DUCalendar.SelectedIndex)
        Assert.True(CBool(G.DGVPOST.Rows(0).Cells("AddSMSAuto").Value))
        Assert.Equal(1, CInt(G.DGVPOST.Rows(0).Cells("CmbType").Value))
        G.Close()
    End Sub

    <Fact>
    Public Sub SmsSentToTwoCustomersAndBalanceRead()
        Dim Con As String = TestSession.Login()
        Dim User As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 10)
        ' Three contacts are inserted, but only the two with FrmValueCust 0 belong in the customer
        ' list, so the supplier must not receive the message.
        TestSession.Scalar(Con, "insert into SMSSettings (SenderName,UserName,Password,TypeID) values ('Shop','" & User & "','pw',0);" &
            "insert into ProviderCustomers (ProviderCustomerID,BranchID,PCName,PCNameEng,Mobile,FrmValueCust) values " &
            "(1,1,N'عميل 1','Customer 1','0501234567',0),(2,1,N'عميل 2','Customer 2','00966559876543',0),(3,1,N'مورد','Supplier','0551111111',1)")
        Dim F = Open(Of FrmSendSMS)()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            F.RbSendCustomer.Checked = True
            ' Value 0 in the customer list stands for sending to every listed customer, which is
            ' why two numbers are expected.
            F.CmbCustomer.SelectedValue = 0
            F.TxtNotes.Text = "Offer today"
            F.BtnSend.PerformClick()
            ' Two boxes: a confirmation answered Yes, then the result message counting the numbers
            ' sent to.
            Assert.Equal(2, Boxes.Texts.Count)
            Assert.StartsWith("Sent to 2 number(s)", Boxes.Texts(1))
        End Using
        Assert.Equal("998", F.LblBalance.Text)
        F.Close()

        ' Each send is a tab-separated line in the file named by ERP_SMS_RECORD; the line holding
        ' this test's unique user name is selected, and field 4 holds the numbers while field 5
        ' holds the text.
        Dim Sent = IO.File.ReadAllLines(Environment.GetEnvironmentVariable("ERP_SMS_RECORD")).Where(Function(L) L.Contains(vbTab & User & vbTab)).Single().Split(ChrW(9))
        ' Numbers are normalised before sending: 0501234567 becomes 966501234567, and
        ' 00966559876543 becomes 966559876543.
        Assert.Equal("966501234567,966559876543", Sent(4))
        Assert.Equal("Offer today", Sent(5))
    End Sub

    <Fact>
    Public Sub SmsToOneCustomerOrEmployeeAfterAGroupWasPicked()
        Dim Con As String = TestSession.Login()
        Dim User As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 10)
        TestSession.Scalar(Con, "insert into SMSSettings (SenderName,UserName,Password,TypeID) values ('Shop','" & User & "','pw',0);" &
            "insert into MainData (MDCode,MBranchID,MName,MNameEng,MFrmValue) values (5,1,N'مجموعة','Group',7);" &
            "insert into ProviderCustomers (ProviderCustomerID,BranchID,PCName,PCNameEng,Mobile,FrmValueCust,GroupNo) values " &
            "(1,1,N'عميل 1','Customer 1','0501234567',0,5),(2,1,N'عميل 2','Customer 2','0559876543',0,5);" &
            "insert into Departments (DepartmentID,DepartmentNameA,DepartmentNameE) values (3,N'قسم','Sales');" &
            "insert into EmployeesDetails (EmployeeCode,EmployeeNameA,EmployeenameE,Mobile,BranchID,DepartmentID) values " &
            "('101',N'موظف 1','Employee 1','0561111111',1,3),('102',N'موظف 2','Employee 2','0562222222',1,3)")
        Dim F = Open(Of FrmSendSMS)()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            ' The group is picked first, then the single-recipient mode and one recipient.
            F.RbGroupCustomer.Checked = True
            ' Choosing a group first fills the customer list with that group's members; switching
            ' to single mode must then send only to the one chosen member, not to the whole group.
            F.CmbGroupCustomer.SelectedValue = "5"
            F.RbSendCustomer.Checked = True
            F.CmbCustomer.SelectedValue = "2"
            F.TxtNotes.Text = "Your order is ready"
            F.BtnSend.PerformClick()
            F.RbGroupEmployee.Checked = True
            F.CmbDepEmplyee.SelectedValue = "3"
            ' The employee path follows the same order: department first, then the single employee
            ' 101.
            F.RbSendEmployessData.Checked = True
            F.CmbEmployeeData.SelectedValue = "101"
            F.TxtNotes.Text = "Meeting at nine"
            F.BtnSend.PerformClick()
        End Using
        F.Close()

        Dim Sent = IO.File.ReadAllLines(Environment.GetEnvironmentVariable("ERP_SMS_RECORD")).Where(Function(L) L.Contains(vbTab & User & vbTab)).Select(Function(L) L.Split(ChrW(9))(4)).ToList()
        ' One record line per send, in order: customer 2's number, then employee 101's number,
        ' each normalised as in the test above.
        Assert.Equal({"966559876543", "966561111111"}, Sent)
    End Sub

    <Fact>
    Public Sub EventAddedToTheCalendarShownInItsMonth()
        Dim Con As String = TestSession.Login()
        Dim F = Open(Of FrmCalEvent)()
        ' Opening the calendar must not leave a wait form open.
        Assert.Empty(Application.OpenForms.OfType(Of Classes.FrmPleaseWait)())
        Dim First As New Date(Date.Today.Year, Date.Today.Month, 1)
        ' The 15th day of the current month; each day's text box is named with the date in
        ' yyyy/MM/dd form.
        Dim Day As String = Format(First.AddDays(14), "yyyy/MM/dd")
        F.DTFrom.Text = Format(First, "yyyy/MM/dd")
        F.BtnShow.PerformClick()
        Dim Box As TextBox = F.Panel2.Controls.OfType(Of TextBox).Single(Function(T) T.Name = Day)
        ' The day's editor opens as a modal dialog: a timer fills it in and closes it.
        Dim Fill As New Timer With {.Interval = 50}
        AddHandler Fill.Tick, Sub()
                                  Dim E = Application.OpenForms.OfType(Of FrmCalendarEvcent).FirstOrDefault()
                                  If E Is Nothing OrElse Not E.Visible Then Return
                                  ' The timer is stopped before its clicks, so a tick raised while
                                  ' the save is running cannot fill in the editor a second time.
                                  Fill.Stop()
                                  E.BtnNew.PerformClick()
                                  E.TxtTritel.Text = "Stock count"
                                  E.TxtDetialsEvent.Text = "Count the main warehouse"
                                  E.BtnSave.PerformClick()
                                  E.Close()
                              End Sub
        Fill.Start()
        ' The protected OnClick is invoked by reflection to raise the box's Click event as a user
        ' click would; the call returns only after the editor closes.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Box, {EventArgs.Empty})
        Fill.Dispose()

        Assert.Equal(Day, TestSession.Scalar(Con, "select EventDate from EventsCalander where EventTitel='Stock count'"))
        ' The box is found again by name instead of reusing the earlier reference, so the check
        ' sees whatever box the panel now holds for that day.
        Box = F.Panel2.Controls.OfType(Of TextBox).Single(Function(T) T.Name = Day)
        Assert.Contains("Stock count", Box.Text)
        Assert.Equal(Color.LemonChiffon, Box.BackColor)
        F.Close()
    End Sub

    <Fact>
    Public Sub ChequePickerReturnsTheVoucher()
        Dim Con As String = TestSession.Login()
        ' Two vouchers are inserted, and only voucher 71, with TypeDoc 2 and cheque number C-1, is
        ' expected to be listed.
        TestSession.Scalar(Con, "insert into AllVouchers (VoucherID,VoucherCode,BranchID,FrmValueVoucher,DateGr,FromAccID,VoucherTotal,FinancialID) values " &
            "(71,5,1,0,'2024/03/01','1101',500,1),(72,6,1,0,'2024/03/02','1101',300,1);" &
            "insert into AllVouchersDetails (VoucherID,ToAccID,VoucherAmount,TypeDoc,CheckNo) values (71,'1201',500,2,'C-1'),(72,'1201',300,1,'')")
        Dim F = Open(Of FrmReportPrintCheck)()
        ' The grid is filled after the form is shown, so the test waits for rows instead of
        ' reading the grid at once.
        WaitFor(Function() F.DGVINVOICE.Rows.Count > 0)
        Assert.Equal(1, F.DGVINVOICE.Rows.Count)
        F.DGVINVOICE.CurrentCell = F.DGVINVOICE.Rows(0).Cells("VoucherCode")
        ' Raises the grid's cell double-click by reflection on row 0; the picker should record the
        ' voucher's ID in VouID and close itself.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DGVINVOICE, {New DataGridViewCellEventArgs(F.DGVINVOICE.CurrentCell.ColumnIndex, 0)})
        Assert.Equal("71", F.VouID)
        Assert.True(F.IsDisposed)
    End Sub

    ''' <summary>
    ''' Under the test host Mono's settings provider doesn't read this assembly's .config (App.config),
    ''' so the service address is taken from it here, as the program takes it from its own.
    ''' </summary>
    Private Shared Sub UseConfiguredServiceAddress()
        Const Name As String = "SettingSystem_org_dyndns_lanmebex_Service"
        Dim Section = CType(Configuration.ConfigurationManager.GetSection("applicationSettings/SettingSystem.My.MySettings"), Configuration.ClientSettingsSection)
        ' Copies the configured service address into the settings object before the registration
        ' form uses it; GetSection returns Nothing if the section is absent, and the cast and
        ' lookup then throw.
        SettingSystem.My.MySettings.Default(Name) = Section.Settings.Get(Name).Value.ValueXml.InnerText
    End Sub

    <Fact>
    Public Sub ActivationRefused()
        TestSession.Login()
        UseConfiguredServiceAddress()
        Dim Cls As New Classes.ClsClasses
        Dim F = Open(Of FrmRegisteration)()
        ' Before activation is attempted, the form reports the version as not active.
        Assert.Equal(Cls.GetMsg("VerNotActiveN"), F.LblPActive.Text)
        Using Boxes As New MessageBoxes(DialogResult.OK)
            F.TxtInvoiceNo.Text = "1001"
            F.DateInvoice.Text = "2024/01/15"
            F.MaskProductNo.Text = "ABCDE-FGHIJ-KLMNO-PQRST"
            F.BtnReOnline.PerformClick()
            ' The product key is rejected, with exactly one message, the EnterKeyN text.
            Assert.Equal({Cls.GetMsg("EnterKeyN")}, Boxes.Texts)
        End Using
        ' A refused key leaves the form open, and a reopened form must still show the version as
        ' not active, with the online activation button enabled.
        Assert.False(F.IsDisposed)
        F.Close()
        Dim G = Open(Of FrmRegisteration)()
        Assert.Equal(Cls.GetMsg("VerNotActiveN"), G.LblPActive.Text)
        Assert.True(G.BtnReOnline.Enabled)
        G.Close()
    End Sub
End Class
