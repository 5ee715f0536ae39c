Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LanmeBexReg
    
    ''' <summary>
    ''' Client proxy for a SOAP web service. Each of the eight operations has a blocking function
    ''' built on Invoke, two async overloads built on InvokeAsync, a private completion callback and
    ''' a public Completed event. The class also keeps UseDefaultCredentials in step with whether
    ''' Url points at a local development address. DebuggerStepThrough makes the debugger step over
    ''' its members. DesignerCategory("code") makes the IDE open it in the code editor rather than a
    ''' component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion callback per operation. It stays Nothing until that operation is first
        ''' called asynchronously.
        ''' </summary>
        Private SelectInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectCustomerPassOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SAVERECORDCONTACTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendEmailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSettingFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendEmailsActivetionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last of the eight callback fields. Each one is only ever assigned its own
        ''' On...OperationCompleted method, inside the matching Async overload that takes userState.
        ''' </summary>
        Private UpdateInformationCRMOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor switched default credentials on for a local address, and
        ''' only in that state may the Url setter switch them off again. A remote address at
        ''' construction, or any assignment through the shadowed UseDefaultCredentials property,
        ''' makes it True. Nothing in this class sets it back to False after construction.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from application settings. Assigning it through the shadowed Url
        ''' property runs the local-address check before credentials are decided.
        ''' </summary>
        Public Sub New()
            ' Runs the base protocol constructor first, so the base Url and UseDefaultCredentials
            ' already hold their defaults before this constructor reads or changes them.
            MyBase.New
            ' Goes through the shadowed Url setter, which checks the previous base address before
            ' storing this one.
            Me.Url = My.MySettings.Default.SettingSystem_org_dyndns_lanmebex_Service
            ' Example: localhost on port 8080 counts as local, so default credentials are switched
            ' on. The same host on the default HTTP port 80 does not, because the check needs a
            ' port of 1024 or above. The setting must be an absolute URI, or the parse inside the
            ' check throws out of the constructor.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, so the flag is True for a moment before
                ' the next statement resets it.
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above, because the UseDefaultCredentials
                ' setter marks the choice as explicit. Clearing the flag here lets a later move to
                ' a remote Url switch default credentials off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote address leaves the base UseDefaultCredentials at its default and marks
                ' it as explicit, so no later Url change through this class alters it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so code that sets Url through a
        ''' SoapHttpClientProtocol reference skips the credential handling in this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Switches default credentials off in one case only: the current address is local,
                ' the constructor chose the value, and the new address is not local. Example:
                ' built against localhost on port 8080 with credentials on, then pointed at a
                ' remote host, the flag is False and the new address is remote, so credentials go
                ' off. Moving back to a local address never turns them on again. AndAlso stops at
                ' the first False, so the new value is parsed only when the first two tests pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly instead of the shadowed property, so the flag stays
                    ' False and the choice still counts as not explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The checks above read MyBase.Url, so they must run before the new value is
                ' stored.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows as well: setting the value through a base-class reference does not mark it as
        ''' explicit, so a later Url change can still clear it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value, which also reflects writes made through a
                ' SoapHttpClientProtocol reference that bypass this property.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Records that the caller made the choice, so later Url changes leave this value
                ' alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs each event with a hidden field named after it plus Event, which the
        ''' matching On...OperationCompleted method tests for Nothing.
        ''' </summary>
        Public Event SelectInformationCompleted As SelectInformationCompletedEventHandler
        
        ''' <summary>
        ''' Like every Completed event here, this is raised only for calls started through the
        ''' matching Async method and never for the blocking function.
        ''' </summary>
        Public Event SelectCustomerPassCompleted As SelectCustomerPassCompletedEventHandler
        
        Public Event UpdateInformationCompleted As UpdateInformationCompletedEventHandler
        
        ''' <summary>
        ''' Handlers receive Me as sender and read the returned String through e.Result.
        ''' </summary>
        Public Event SAVERECORDCONTACTCompleted As SAVERECORDCONTACTCompletedEventHandler
        
        Public Event SendEmailsCompleted As SendEmailsCompletedEventHandler
        
        ''' <summary>
        ''' Fires once for each finished GetSettingFileAsync call, whichever overload started it.
        ''' The UserState on e tells overlapping calls apart.
        ''' </summary>
        Public Event GetSettingFileCompleted As GetSettingFileCompletedEventHandler
        
        Public Event SendEmailsActivetionCompleted As SendEmailsActivetionCompletedEventHandler
        
        Public Event UpdateInformationCRMCompleted As UpdateInformationCRMCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: the request becomes one element named after the operation in
        ''' the declared request namespace, with one child element per parameter named after that
        ''' parameter. Renaming a parameter such as TyP therefore changes the XML the service
        ''' receives. The first attribute argument is the SOAPAction value sent with the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelectInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectInformation(ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer) As String
            ' Invoke looks up the method to serialize by this name, so the string must stay equal
            ' to the function's name. The array holds the arguments in signature order, and a SOAP
            ' fault is thrown as an exception rather than returned.
            Dim results() As Object = Me.Invoke("SelectInformation", New Object() {ProductNo, InDate, InNo, TyP})
            ' The reply holds one element, the String return value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SelectInformationAsync(ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer)
            ' Passes Nothing as userState, so two overlapping calls made through this overload on
            ' one instance conflict.
            Me.SelectInformationAsync(ProductNo, InDate, InNo, TyP, Nothing)
        End Sub
        
        Public Overloads Sub SelectInformationAsync(ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer, ByVal userState As Object)
            ' The callback is created on the first async call and reused for every later one.
            If (Me.SelectInformationOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the callback raises events on the same
                ' Service object that started the call.
                Me.SelectInformationOperationCompleted = AddressOf Me.OnSelectInformationOperationCompleted
            End If
            ' A Nothing userState is tracked as one shared token. Starting a second call with
            ' Nothing, or with a state object still pending, throws InvalidOperationException, so
            ' each concurrent call needs its own userState.
            Me.InvokeAsync("SelectInformation", New Object() {ProductNo, InDate, InNo, TyP}, Me.SelectInformationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that the base class passes as arg when the call
        ''' finishes, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnSelectInformationOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result is discarded, including any error.
            If (Not (Me.SelectInformationCompletedEvent) Is Nothing) Then
                ' The base class posts this callback to the synchronization context of the thread
                ' that started the call, so a call started on a UI thread raises its event there.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. Nothing is
                ' unpacked here, so a failure only surfaces when a handler reads e.Error or
                ' e.Result.
                RaiseEvent SelectInformationCompleted(Me, New SelectInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped document/literal shape, with a single Email element in the request and a
        ''' single String in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelectCustomerPass", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectCustomerPass(ByVal Email As String) As String
            ' A one-element argument array, whose element name in the request comes from the
            ' parameter name Email.
            Dim results() As Object = Me.Invoke("SelectCustomerPass", New Object() {Email})
            ' results(0) is the deserialized return value. Under Option Strict Off, CType converts
            ' it to String and returns Nothing when it is Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SelectCustomerPassAsync(ByVal Email As String)
            Me.SelectCustomerPassAsync(Email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup as SelectInformationAsync; only the operation name and the
        ''' argument array differ.
        ''' </summary>
        Public Overloads Sub SelectCustomerPassAsync(ByVal Email As String, ByVal userState As Object)
            If (Me.SelectCustomerPassOperationCompleted Is Nothing) Then
                Me.SelectCustomerPassOperationCompleted = AddressOf Me.OnSelectCustomerPassOperationCompleted
            End If
            ' The operation name must match the SelectCustomerPass function above, whose
            ' SoapDocumentMethod attribute supplies the message format the async call also uses.
            Me.InvokeAsync("SelectCustomerPass", New Object() {Email}, Me.SelectCustomerPassOperationCompleted, userState)
        End Sub
        
        Private Sub OnSelectCustomerPassOperationCompleted(ByVal arg As Object)
            ' In Visual Basic, Not binds more loosely than Is, so this reads as Not
            ' (SelectCustomerPassCompletedEvent Is Nothing). It is true when at least one handler
            ' is attached.
            If (Not (Me.SelectCustomerPassCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs boxed as Object, so
                ' the cast recovers the typed completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run synchronously inside RaiseEvent, so an exception thrown by a
                ' handler propagates out of this callback.
                RaiseEvent SelectCustomerPassCompleted(Me, New SelectCustomerPassCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdateInformation uses the same wrapped literal format, and its reply is one String, as
        ''' it is for every operation in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateInformation(ByVal CPU As String, ByVal MaT As String, ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer) As String
            ' CPU and MaT come first, then the same ProductNo, InDate, InNo and TyP that
            ' SelectInformation takes, in the same order.
            Dim results() As Object = Me.Invoke("UpdateInformation", New Object() {CPU, MaT, ProductNo, InDate, InNo, TyP})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Fills in Nothing for userState and forwards all six values in the same order.
        ''' </summary>
        Public Overloads Sub UpdateInformationAsync(ByVal CPU As String, ByVal MaT As String, ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer)
            Me.UpdateInformationAsync(CPU, MaT, ProductNo, InDate, InNo, TyP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateInformationAsync(ByVal CPU As String, ByVal MaT As String, ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer, ByVal userState As Object)
            If (Me.UpdateInformationOperationCompleted Is Nothing) Then
                Me.UpdateInformationOperationCompleted = AddressOf Me.OnUpdateInformationOperationCompleted
            End If
            ' This array must match the one in UpdateInformation element for element, because both
            ' are serialized against the same method description.
            Me.InvokeAsync("UpdateInformation", New Object() {CPU, MaT, ProductNo, InDate, InNo, TyP}, Me.UpdateInformationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion data into UpdateInformationCompletedEventArgs so that handlers
        ''' get a typed Result.
        ''' </summary>
        Private Sub OnUpdateInformationOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateInformationCompleted(Me, New UpdateInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six customer strings are sent as separate elements named after the parameters, in
        ''' signature order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SAVERECORDCONTACT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SAVERECORDCONTACT(ByVal CustomerName As String, ByVal CustomerWork As String, ByVal CustomerPhone As String, ByVal CustomerAddress As String, ByVal CustomerEmail As String, ByVal CustomerNotes As String) As String
            ' The array order must follow the signature, because Invoke pairs values with
            ' parameters by position and not by name.
            Dim results() As Object = Me.Invoke("SAVERECORDCONTACT", New Object() {CustomerName, CustomerWork, CustomerPhone, CustomerAddress, CustomerEmail, CustomerNotes})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the six customer values with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SAVERECORDCONTACTAsync(ByVal CustomerName As String, ByVal CustomerWork As String, ByVal CustomerPhone As String, ByVal CustomerAddress As String, ByVal CustomerEmail As String, ByVal CustomerNotes As String)
            Me.SAVERECORDCONTACTAsync(CustomerName, CustomerWork, CustomerPhone, CustomerAddress, CustomerEmail, CustomerNotes, Nothing)
        End Sub
        
        Public Overloads Sub SAVERECORDCONTACTAsync(ByVal CustomerName As String, ByVal CustomerWork As String, ByVal CustomerPhone As String, ByVal CustomerAddress As String, ByVal CustomerEmail As String, ByVal CustomerNotes As String, ByVal userState As Object)
            If (Me.SAVERECORDCONTACTOperationCompleted Is Nothing) Then
                Me.SAVERECORDCONTACTOperationCompleted = AddressOf Me.OnSAVERECORDCONTACTOperationCompleted
            End If
            ' The name string selects the SAVERECORDCONTACT method description, so its exact
            ' upper-case spelling must match the function.
            Me.InvokeAsync("SAVERECORDCONTACT", New Object() {CustomerName, CustomerWork, CustomerPhone, CustomerAddress, CustomerEmail, CustomerNotes}, Me.SAVERECORDCONTACTOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SAVERECORDCONTACTCompleted only when a handler is attached; otherwise the outcome
        ''' of the call is dropped.
        ''' </summary>
        Private Sub OnSAVERECORDCONTACTOperationCompleted(ByVal arg As Object)
            If (Not (Me.SAVERECORDCONTACTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SAVERECORDCONTACTCompleted(Me, New SAVERECORDCONTACTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike SelectInformation, whose TyP is an Integer, Ty here is a String, so it is
        ''' serialized as text exactly as passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendEmails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEmails(ByVal NaCom As String, ByVal TypeCom As String, ByVal Email As String, ByVal Mobile As String, ByVal Notes As String, ByVal Ty As String) As String
            ' Six strings in signature order, with no conversion or validation before they are
            ' sent.
            Dim results() As Object = Me.Invoke("SendEmails", New Object() {NaCom, TypeCom, Email, Mobile, Notes, Ty})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwarding overload that supplies Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendEmailsAsync(ByVal NaCom As String, ByVal TypeCom As String, ByVal Email As String, ByVal Mobile As String, ByVal Notes As String, ByVal Ty As String)
            Me.SendEmailsAsync(NaCom, TypeCom, Email, Mobile, Notes, Ty, Nothing)
        End Sub
        
        Public Overloads Sub SendEmailsAsync(ByVal NaCom As String, ByVal TypeCom As String, ByVal Email As String, ByVal Mobile As String, ByVal Notes As String, ByVal Ty As String, ByVal userState As Object)
            If (Me.SendEmailsOperationCompleted Is Nothing) Then
                Me.SendEmailsOperationCompleted = AddressOf Me.OnSendEmailsOperationCompleted
            End If
            ' Uses the callback field filled just above, so completion is routed to
            ' OnSendEmailsOperationCompleted.
            Me.InvokeAsync("SendEmails", New Object() {NaCom, TypeCom, Email, Mobile, Notes, Ty}, Me.SendEmailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendEmailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendEmailsCompleted(Me, New SendEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the request is just the empty wrapper element for
        ''' GetSettingFile, and the reply is one String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSettingFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSettingFile() As String
            ' New Object(-1) {} is an empty array: an upper bound of -1 gives zero elements,
            ' matching an operation with no parameters.
            Dim results() As Object = Me.Invoke("GetSettingFile", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetSettingFileAsync()
            Me.GetSettingFileAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetSettingFileAsync(ByVal userState As Object)
            If (Me.GetSettingFileOperationCompleted Is Nothing) Then
                Me.GetSettingFileOperationCompleted = AddressOf Me.OnGetSettingFileOperationCompleted
            End If
            ' The empty array is needed here too: InvokeAsync still takes an argument list, and it
            ' must match the zero-parameter signature.
            Me.InvokeAsync("GetSettingFile", New Object(-1) {}, Me.GetSettingFileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for GetSettingFileAsync; GetSettingFileCompletedEventArgs.Result then holds
        ''' the reply string.
        ''' </summary>
        Private Sub OnGetSettingFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSettingFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSettingFileCompleted(Me, New GetSettingFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The largest operation, with nineteen String parameters all sent as text. That includes
        ''' the Count values, which are Strings here and not numbers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendEmailsActivetion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEmailsActivetion(ByVal CustNa As String, ByVal InvoiceNo As String, ByVal InvoiceDate As String, ByVal KeyNo As String, ByVal VisNo As String, ByVal ProName As String, ByVal CPU As String, ByVal MaT As String, ByVal ComName As String, ByVal LoginUser As String, ByVal PassNo As String, ByVal DBName As String, ByVal CountItems As String, ByVal CountSales As String, ByVal CountPurchase As String, ByVal CountPayment As String, ByVal CountRecive As String, ByVal CountGaid As String, ByVal Ty As String) As String
            ' Nineteen values are sent in exactly this order. Adding or reordering parameters must
            ' keep this array, the async array and all three signatures in step.
            Dim results() As Object = Me.Invoke("SendEmailsActivetion", New Object() {CustNa, InvoiceNo, InvoiceDate, KeyNo, VisNo, ProName, CPU, MaT, ComName, LoginUser, PassNo, DBName, CountItems, CountSales, CountPurchase, CountPayment, CountRecive, CountGaid, Ty})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all nineteen values unchanged and adds Nothing as userState as the twentieth
        ''' argument.
        ''' </summary>
        Public Overloads Sub SendEmailsActivetionAsync(ByVal CustNa As String, ByVal InvoiceNo As String, ByVal InvoiceDate As String, ByVal KeyNo As String, ByVal VisNo As String, ByVal ProName As String, ByVal CPU As String, ByVal MaT As String, ByVal ComName As String, ByVal LoginUser As String, ByVal PassNo As String, ByVal DBName As String, ByVal CountItems As String, ByVal CountSales As String, ByVal CountPurchase As String, ByVal CountPayment As String, ByVal CountRecive As String, ByVal CountGaid As String, ByVal Ty As String)
            Me.SendEmailsActivetionAsync(CustNa, InvoiceNo, InvoiceDate, KeyNo, VisNo, ProName, CPU, MaT, ComName, LoginUser, PassNo, DBName, CountItems, CountSales, CountPurchase, CountPayment, CountRecive, CountGaid, Ty, Nothing)
        End Sub
        
        Public Overloads Sub SendEmailsActivetionAsync(ByVal CustNa As String, ByVal InvoiceNo As String, ByVal InvoiceDate As String, ByVal KeyNo As String, ByVal VisNo As String, ByVal ProName As String, ByVal CPU As String, ByVal MaT As String, ByVal ComName As String, ByVal LoginUser As String, ByVal PassNo As String, ByVal DBName As String, ByVal CountItems As String, ByVal CountSales As String, ByVal CountPurchase As String, ByVal CountPayment As String, ByVal CountRecive As String, ByVal CountGaid As String, ByVal Ty As String, ByVal userState As Object)
            If (Me.SendEmailsActivetionOperationCompleted Is Nothing) Then
                Me.SendEmailsActivetionOperationCompleted = AddressOf Me.OnSendEmailsActivetionOperationCompleted
            End If
            ' The same nineteen-element array as the blocking call, passed with this operation's
            ' callback and the caller's userState.
            Me.InvokeAsync("SendEmailsActivetion", New Object() {CustNa, InvoiceNo, InvoiceDate, KeyNo, VisNo, ProName, CPU, MaT, ComName, LoginUser, PassNo, DBName, CountItems, CountSales, CountPurchase, CountPayment, CountRecive, CountGaid, Ty}, Me.SendEmailsActivetionOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendEmailsActivetionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendEmailsActivetionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendEmailsActivetionCompleted(Me, New SendEmailsActivetionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single Integer parameter, serialized as a number in the ID element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateInformationCRM", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateInformationCRM(ByVal ID As Integer) As String
            ' ID is boxed into the argument array and sent as the only parameter.
            Dim results() As Object = Me.Invoke("UpdateInformationCRM", New Object() {ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards ID with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateInformationCRMAsync(ByVal ID As Integer)
            Me.UpdateInformationCRMAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub UpdateInformationCRMAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.UpdateInformationCRMOperationCompleted Is Nothing) Then
                Me.UpdateInformationCRMOperationCompleted = AddressOf Me.OnUpdateInformationCRMOperationCompleted
            End If
            ' ID is boxed into the array here too, and the callback field has been filled just
            ' above before its first use.
            Me.InvokeAsync("UpdateInformationCRM", New Object() {ID}, Me.UpdateInformationCRMOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The last completion callback. Like the others, it casts arg and raises
        ''' UpdateInformationCRMCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnUpdateInformationCRMOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateInformationCRMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateInformationCRMCompleted(Me, New UpdateInformationCRMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call started with this userState. Its completed event then
        ''' reports Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows the base method but only forwards to it, so behaviour is the same whether it
            ' is called through Service or through a base reference.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as a local development endpoint. The constructor uses
        ''' it to switch default credentials on, and the Url setter uses it to switch them off when
        ''' the address moves away.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before any Uri is built. A relative or malformed address
            ' reaches New Uri and throws UriFormatException, which then surfaces from the
            ' constructor or the Url setter.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Uri fills in the scheme's default port, so an address with no explicit port gets 80
            ' for http or 443 for https and is never treated as local.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass. The host comparison ignores case, so LOCALHOST matches, but a
            ' numeric loopback address or the machine's own name does not. Example: port 8080 on
            ' localhost gives True, and port 80 on localhost gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries the String returned by an asynchronous SelectInformation call, plus the error,
    ''' cancellation flag and userState of that call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array from the finished call exactly as received. Only Result reads it,
        ''' and only its first element.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly creates these. The results array comes straight from the
        ''' InvokeCompletedEventArgs of the finished call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, cancellation flag and userState that its Error,
            ' Cancelled and UserState properties expose.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The operation's returned String, read on demand rather than at construction.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before results is read: TargetInvocationException wrapping Error when the
                ' call failed, InvalidOperationException when it was cancelled. A failed or
                ' cancelled call therefore never reaches results(0).
                Me.RaiseExceptionIfNecessary
                ' The reply array holds the return value at index 0, the same value the blocking
                ' SelectInformation function returns.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the other completion arguments, for SelectCustomerPass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SelectCustomerPassCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same role as in SelectInformationCompletedEventArgs: it holds the reply array, which
        ''' only Result reads.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called from OnSelectCustomerPassOperationCompleted with the base completion data passed
        ''' straight through.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the String that the SelectCustomerPass reply carried.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the other completion arguments, for UpdateInformation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' OnUpdateInformationOperationCompleted creates this type, passing the finished call's
        ''' results, error, flag and userState unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for SelectInformationCompleted. The sender is the Service instance that
    ''' raised the event, because every RaiseEvent here passes Me.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SelectInformationCompletedEventHandler(ByVal sender As Object, ByVal e As SelectInformationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SelectCustomerPassCompletedEventHandler(ByVal sender As Object, ByVal e As SelectCustomerPassCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub UpdateInformationCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateInformationCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for SAVERECORDCONTACTCompleted. Its e parameter is declared as the specific
    ''' args type, so handlers read Result without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SAVERECORDCONTACTCompletedEventHandler(ByVal sender As Object, ByVal e As SAVERECORDCONTACTCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for SAVERECORDCONTACT, using the same results-array and Result pattern as
    ''' the other args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SAVERECORDCONTACTCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read of Result repeats the error check and the cast; nothing is cached.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for SendEmailsCompleted, paired with the args class declared just below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SendEmailsCompletedEventHandler(ByVal sender As Object, ByVal e As SendEmailsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendEmailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads the same reply element that the blocking SendEmails function returns.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for GetSettingFileCompleted, declared beside its args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub GetSettingFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetSettingFileCompletedEventArgs)
    
    ''' <summary>
    ''' Holds the outcome of a GetSettingFileAsync call. Result gives the reply string once Error is
    ''' Nothing and Cancelled is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSettingFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub SendEmailsActivetionCompletedEventHandler(ByVal sender As Object, ByVal e As SendEmailsActivetionCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of SendEmailsActivetionAsync. Its Result is a single String even though the request
    ''' carried nineteen values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendEmailsActivetionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for the completion event of UpdateInformationCRM, the last operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub UpdateInformationCRMCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateInformationCRMCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of UpdateInformationCRMAsync. Its UserState is the object passed to the overload
    ''' that takes userState, or Nothing when the shorter overload was used.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateInformationCRMCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the only element of the reply array that this class reads.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
