' Implements a product registration form that binds a license to the current machine, using the
' processor and motherboard serial numbers as its identity. On load it combines those serials into
' one fingerprint and compares it with the encrypted copy kept in the per-user settings, which
' decides whether the form shows as active. Online activation and demo extension both follow the
' same steps: query the remote service, send it a random code, ask the user to type that code
' back, then update the service and local settings. The fax path prints the same registration data
' on a Crystal report instead.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security
Imports System.net
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports Classes
Public Class FrmRegisteration
    ''' <summary>
    ''' Report document reused by every PRINTFAX call, which loads the report file into it again
    ''' each time.
    ''' </summary>
    Private Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim Reg As New ClsSetting
    Dim Cls As New ClsInternet
    Dim SysInformation As New SystemInfo.ClsSystemInfo
    ''' <summary>
    ''' CPU, MaT and CPUMaT stay empty until the Load handler fills them, so the activation buttons
    ''' depend on Load having run first.
    ''' </summary>
    Dim CPU As String = ""
    Dim MaT As String = ""
    Dim CPUMaT As String = ""
    Dim Clsmain As New ClsClasses
    Private Sub FrmRegisteration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any failure reading the serials or settings is swallowed, so the form still opens,
            ' possibly with empty identity fields.
            CPU = SysInformation.GetProcessorSerialNumber
            MaT = SysInformation.GetMotherboardSerialNumber
            ' Fingerprint compared in GetRegValueDemo and stored encrypted after online
            ' activation; a serial change on either part makes the stored value stop matching.
            CPUMaT = CPU & MaT & "ACCERP"
            GetRegValueDemo()
        Catch ex As Exception
        End Try
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter is turned into Tab so that it moves focus to the next field instead of triggering
        ' a button.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function
    ''' <summary>
    ''' Mirrors the layout for right-to-left display: every top-level control gets RightToLeft, and
    ''' children of TabPages nested one level down are flipped horizontally.
    ''' </summary>
    Sub flipflop()
        Dim cntrol As Windows.Forms.Control
        Dim subcnteroll As Windows.Forms.Control
        Dim subsubcnteroll As Windows.Forms.Control
        For Each cntrol In Me.Controls
            With cntrol
                .RightToLeft = RightToLeft.Yes
            End With
            For Each subcnteroll In cntrol.Controls
                If TypeOf (subcnteroll) Is TabPage Then
                    For Each subsubcnteroll In subcnteroll.Controls
                        With subsubcnteroll
                            ' New left equals page width minus the old right edge; for example,
                            ' page width 400 with a control at left 20 and width 100 gives a new
                            ' left of 280.
                            .Location = New Point(Val(subcnteroll.Width - (subsubcnteroll.Left + subsubcnteroll.Width)), subsubcnteroll.Top)
                            .RightToLeft = RightToLeft.Yes
                        End With
                    Next
                End If
            Next
        Next
    End Sub
    Private Sub Btnlater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnlater.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Online activation, reached only after Valdetion succeeds.
    ''' </summary>
    Private Sub NetConn()

        Dim Var, RandProd As String
        ' Without a connection nothing is sent and only the no-internet message is shown.
        If Cls.ConnectToInternet = True Then
            Dim ur As New LanmeBexReg.Service
            ' Code 14 selects the full-activation record. Only "1" continues, "0" reports a bad
            ' key, and any other answer shows nothing.
            Var = ur.SelectInformation(MaskProductNo.Text, DateInvoice.Text, TxtInvoiceNo.Text, 14)
            If Var = "1" Then
                ' Random code that the user must type back, so activation completes only for
                ' someone who received the sent message.
                RandProd = Clsmain.RandProduct()
                ' Sends company name, invoice data, machine serials, login and database name, and
                ' record counts from several tables, with mode "N". The prompt appears only when
                ' the service answers the exact string "True".
                If ur.SendEmailsActivetion(Clsmain.GetEnter2("CompanyInformation", "CINameArb"), TxtInvoiceNo.Text, DateInvoice.Text, MaskProductNo.Text, TxtVersion.Text, TxtProgramName.Text, CPU, MaT, My.Computer.Name, UserLoginID, RandProd, DBName, Clsmain.MaxAccount("Select Count(*) from Items"), Clsmain.MaxAccount("Select Count(*) from AllInvoices where FrmValue=9"), Clsmain.MaxAccount("Select Count(*) from AllInvoices where FrmValue=12"), Clsmain.MaxAccount("Select Count(*) from AllVouchers where FrmValueVoucher=0"), Clsmain.MaxAccount("Select Count(*) from AllVouchers where FrmValueVoucher=1"), Clsmain.MaxAccount("Select Count(*) from MoveGaid"), "N") = "True" Then
                    Dim b As String = ""
                    b = InputBox("الرجاء ادخال الرقم السري التشغيلي.. ؟", "تفعيل النظام", "")
                    If b = RandProd Then
                        ' The service record is updated only after the typed code matches.
                        ur.UpdateInformation(CPU, MaT, MaskProductNo.Text, DateInvoice.Text, TxtInvoiceNo.Text, 14)
                        MessageBox.Show(Clsmain.GetMsg("ActivedN"), Clsmain.GetMsg("HeaderRepN"))
                        Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, KeySTr, MaskProductNo.Text)
                        ' The encrypted fingerprint written here is the value GetRegValueDemo
                        ' decrypts on the next open to decide that the copy is active.
                        Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, KeySTrSC, Encr_Descr_Class.Encrypt(CPUMaT))
                        Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, DateIn, DateInvoice.Text)
                        Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, NumberIn, TxtInvoiceNo.Text)
                        Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo1.ToString, ApplicationDemo1, Active)
                        Me.Close()
                    Else
                        MessageBox.Show(Clsmain.GetMsg("PassEnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
                    End If
                End If
            ElseIf Var = "0" Then
                MessageBox.Show(Clsmain.GetMsg("EnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
            End If
        Else
            MessageBox.Show(Clsmain.GetMsg("InterntNotfoundN"), Clsmain.GetMsg("HeaderRepN"))
        End If

    End Sub
    ''' <summary>
    ''' Sets the form state from stored settings. A non-empty stored fingerprint that decrypts to
    ''' the current CPUMaT locks the buttons and reloads the saved product key, invoice date and
    ''' number. An empty or different value shows not active and enables online activation.
    ''' </summary>
    Public Function GetRegValueDemo()
        If Clsmain.GetRegValueDemo(ApplicationDemo, KeySTrSC) <> "" Then
            If CPUMaT = Encr_Descr_Class.Decrypt(Clsmain.GetRegValueDemo(ApplicationDemo, KeySTrSC).ToString) Then
                LblPActive.Text = Clsmain.GetMsg("VerActiveN")
                BtnReOnline.Enabled = False
                Btnlater.Enabled = False
                BtnFax.Enabled = False
                BtnDemo.Enabled = False
                MaskProductNo.Text = Clsmain.GetRegValueDemo(ApplicationDemo, KeySTr)
                DateInvoice.Text = Clsmain.GetRegValueDemo(ApplicationDemo, DateIn)
                TxtInvoiceNo.Text = Clsmain.GetRegValueDemo(ApplicationDemo, NumberIn)
            Else
                LblPActive.Text = Clsmain.GetMsg("VerNotActiveN")
                BtnReOnline.Enabled = True
            End If
        Else
            LblPActive.Text = Clsmain.GetMsg("VerNotActiveN")
            BtnReOnline.Enabled = True
        End If
    End Function
    Private Sub BtnFax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFax.Click
        If Valdetion() = True Then
            PRINTFAX()
        End If
    End Sub
    Private Sub BtnReOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReOnline.Click
        If Valdetion() Then
            NetConn()
        End If
    End Sub
    ''' <summary>
    ''' Checks, in order, the invoice number, date and product key. It focuses the first failing
    ''' field and shows one message for it, and returns False on any failure.
    ''' </summary>
    Public Function Valdetion() As Boolean

        Dim flag As Boolean = True

        If TxtInvoiceNo.Text.Trim = "" Then
            TxtInvoiceNo.Focus()
            MessageBox.Show(Clsmain.GetMsg("EnterInvoiceNo"), Clsmain.GetMsg("HeaderRepN"))
            flag = False
        Else
            ' "/  /" is how the date box reads when nothing was typed; a filled date must then be
            ' exactly 10 characters after trimming, for example "12/05/2020".
            If DateInvoice.Text.Trim <> "/  /" Then
                If Len(DateInvoice.Text.Trim) <> 10 Then
                    DateInvoice.Focus()
                    MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN"))
                    flag = False
                    Return flag
                End If
            Else
                DateInvoice.Focus()
                MessageBox.Show(Clsmain.GetMsg("EnterDate"), Clsmain.GetMsg("HeaderRepN"))
                flag = False
                Return flag
            End If
            ' The product key must be 23 characters after trimming, and the same length is what
            ' ValdReg checks.
            If Len(MaskProductNo.Text.Trim) <> 23 Then
                MaskProductNo.Focus()
                MessageBox.Show(Clsmain.GetMsg("EnterKey"), Clsmain.GetMsg("HeaderRepN"))
                flag = False
            Else

            End If
        End If
        Return flag

    End Function
    Public Function PRINTFAX()
        Try
            ' The report file is expected beside the executable. A missing file or printer error
            ' is swallowed, so nothing prints and no message appears.
            Dim ReportPath As String = Application.StartupPath & "\Registreration.rpt"
            Report.Load(ReportPath)
            Dim objPDV As New CrystalDecisions.Shared.ParameterDiscreteValue
            Dim ParamFields As ParameterFieldDefinitions
            ParamFields = Report.DataDefinition.ParameterFields

            SetParameter(ParamFields, "ComDataA", "")
            SetParameter(ParamFields, "CustmNameA", "")
            SetParameter(ParamFields, "Phone", "")
            SetParameter(ParamFields, "Fax", "")
            SetParameter(ParamFields, "Mobile", "")
            SetParameter(ParamFields, "Email", "")
            SetParameter(ParamFields, "City", "")
            SetParameter(ParamFields, "Country", "")
            SetParameter(ParamFields, "POBox", "")
            SetParameter(ParamFields, "ZipCode", "")
            SetParameter(ParamFields, "StorNameA", "")
            SetParameter(ParamFields, "CityStore", "")
            SetParameter(ParamFields, "PhoneStore", "")
            SetParameter(ParamFields, "AddressStore", "")
            SetParameter(ParamFields, "BillNo", TxtInvoiceNo.Text)
            SetParameter(ParamFields, "BillDate", DateInvoice.Text)
            SetParameter(ParamFields, "ProcType", "-")
            SetParameter(ParamFields, "ManProc", "-")
            ' The serials are read again here rather than taken from the CPU and MaT fields.
            SetParameter(ParamFields, "SerialNo", SysInformation.GetProcessorSerialNumber)
            SetParameter(ParamFields, "MainB", SysInformation.GetMotherboardSerialNumber)
            SetParameter(ParamFields, "ManBord", "-")
            SetParameter(ParamFields, "ProgName", TxtProgramName.Text)
            SetParameter(ParamFields, "Version", TxtVersion.Text)
            SetParameter(ParamFields, "ProductNo", MaskProductNo.Text)
            SetParameter(ParamFields, "SerialnNoProduct", "Demo")
            ' Prints one collated copy; start and end page 0 ask the engine for all pages.
            Report.PrintToPrinter(1, True, 0, 0)
        Catch ex As Exception


        End Try
    End Function
    ''' <summary>
    ''' Looks up the named parameter, appends one discrete value to its current values and applies
    ''' them. An unknown name throws, which PRINTFAX catches.
    ''' </summary>
    Sub SetParameter(ByVal paramDef As ParameterFieldDefinitions, ByVal paramName As String, ByVal paramValue As Object)
        Dim actualParamDef As ParameterFieldDefinition
        Dim currentParamVals As ParameterValues
        Dim paramVal As ParameterDiscreteValue
        actualParamDef = paramDef.Item(paramName)
        currentParamVals = actualParamDef.CurrentValues
        paramVal = New ParameterDiscreteValue
        paramVal.Value = paramValue
        currentParamVals.Add(paramVal)
        actualParamDef.ApplyCurrentValues(currentParamVals)
    End Sub
    ''' <summary>
    ''' Unlike Valdetion, this length check does not trim, so surrounding spaces make a 23-character
    ''' key fail.
    ''' </summary>
    Public Function ValdReg() As Boolean
        Dim flag As Boolean = True
        If Len(MaskProductNo.Text) <> 23 Then
            flag = False
            MessageBox.Show(Clsmain.GetMsg("EnterKeyN"), Clsmain.GetMsg("HeaderRepN"))
        Else

        End If
        Return flag
    End Function
    Private WithEvents SmtpServer As New SmtpClient

    ''' <summary>
    ''' Demo extension uses service code 13 and mode "D". It neither checks the connection nor runs
    ''' Valdetion before calling the service.
    ''' </summary>
    Private Sub BtnDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDemo.Click
        Dim ur As New LanmeBexReg.Service
        Dim Var As String = ur.SelectInformation(MaskProductNo.Text, DateInvoice.Text, TxtInvoiceNo.Text, 13)
        If Var = 1 Then
            Dim RandProd As String = Clsmain.RandProduct()
            If ur.SendEmailsActivetion(Clsmain.GetEnter2("CompanyInformation", "CINameArb"), TxtInvoiceNo.Text, DateInvoice.Text, MaskProductNo.Text, TxtVersion.Text, TxtProgramName.Text, CPU, MaT, My.Computer.Name, UserLoginID, RandProd, DBName, Clsmain.MaxAccount("Select Count(*) from Items"), Clsmain.MaxAccount("Select Count(*) from AllInvoices where FrmValue=9"), Clsmain.MaxAccount("Select Count(*) from AllInvoices where FrmValue=12"), Clsmain.MaxAccount("Select Count(*) from AllVouchers where FrmValueVoucher=0"), Clsmain.MaxAccount("Select Count(*) from AllVouchers where FrmValueVoucher=1"), Clsmain.MaxAccount("Select Count(*) from MoveGaid"), "D") = "True" Then
                Dim a As String = ""
                a = InputBox("الرجاء ادخال الرقم السري المؤقت.. ؟", "تمديد النظام", "")
                If a = RandProd Then
                    ur.UpdateInformation(CPU, MaT, MaskProductNo.Text, DateInvoice.Text, TxtInvoiceNo.Text, 13)
                    ' After a matching code, an encrypted 50 is stored under the demo key and the
                    ' active flag is cleared, undoing the Active value that NetConn writes.
                    Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo, ApplicationDemo, Encr_Descr_Class.Encrypt(50))
                    Clsmain.SetCommCurrentUserVarDemo(ApplicationDemo1.ToString, ApplicationDemo1, "")
                    MessageBox.Show(Clsmain.GetMsg("DemoExt"), Clsmain.GetMsg("HeaderRepN"))
                    Me.Close()
                Else
                    MessageBox.Show(Clsmain.GetMsg("PassEnterKeyN"), Clsmain.GetMsg("HeaderRepN"))

                End If
            End If

        Else
            MessageBox.Show(Clsmain.GetMsg("KeyProduc"), Clsmain.GetMsg("HeaderRepN"))
        End If
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ' Opened with the shell's default handler for the address.
        Dim target As String = "http://www.vendor-site.example"
        Process.Start(target)
    End Sub
End Class
