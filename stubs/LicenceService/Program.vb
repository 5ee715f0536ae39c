' Stands in for the activation web service (Service.asmx, SOAP namespace http://tempuri.org/) that
' 008 FrmRegisteration reaches through LanmeBexReg.Service. It listens on 127.0.0.1 at the port
' given on its command line and ALWAYS refuses: SelectInformation answers "0" (no such product key),
' SendEmailsActivetion and UpdateInformation answer "False". Any other operation gets a SOAP fault.
' Usage: mono LicenceService.exe <port>
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Module Program

    Private ReadOnly Refusals As New Dictionary(Of String, String) From {
        {"SelectInformation", "0"},
        {"SendEmailsActivetion", "False"},
        {"UpdateInformation", "False"}}

    Function Main(ByVal Args() As String) As Integer
        Dim Port As Integer
        If Args.Length < 1 OrElse Not Integer.TryParse(Args(0), Port) Then
            Console.Error.WriteLine("usage: LicenceService <port>")
            Return 2
        End If
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Listener.Start()
        Console.WriteLine("LicenceService listening on 127.0.0.1:" & Port)
        While True
            Dim Context As HttpListenerContext = Listener.GetContext()
            Try
                Answer(Context)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
            Finally
                Context.Response.Close()
            End Try
        End While
        Return 0
    End Function

    ''' <summary>
    ''' Reads the SOAP request, names the operation (the body's first element) and writes the
    ''' refusal for it, or a fault for an operation the stand-in doesn't serve.
    ''' </summary>
    Private Sub Answer(ByVal Context As HttpListenerContext)
        Dim Operation As String = ""
        Try
            Dim Request As New XmlDocument
            Using Reader As New StreamReader(Context.Request.InputStream, Encoding.UTF8)
                Request.LoadXml(Reader.ReadToEnd())
            End Using
            Dim Ns As New XmlNamespaceManager(Request.NameTable)
            Ns.AddNamespace("soap", "http://schemas.xmlsoap.org/soap/envelope/")
            Dim Body As XmlNode = Request.SelectSingleNode("/soap:Envelope/soap:Body", Ns)
            If Body IsNot Nothing AndAlso Body.FirstChild IsNot Nothing Then Operation = Body.FirstChild.LocalName
        Catch ex As XmlException
        End Try
        Console.WriteLine(Operation & If(Refusals.ContainsKey(Operation), ": refused", ": not served"))

        Dim Xml As String
        If Refusals.ContainsKey(Operation) Then
            Xml = "<" & Operation & "Response xmlns=""http://tempuri.org/""><" & Operation & "Result>" & Refusals(Operation) &
                  "</" & Operation & "Result></" & Operation & "Response>"
            Context.Response.StatusCode = 200
        Else
            Xml = "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>Operation not served: " &
                  System.Security.SecurityElement.Escape(Operation) & "</faultstring></soap:Fault>"
            Context.Response.StatusCode = 500
        End If
        Dim Bytes As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" &
            "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" &
            "<soap:Body>" & Xml & "</soap:Body></soap:Envelope>")
        Context.Response.ContentType = "text/xml; charset=utf-8"
        Context.Response.ContentLength64 = Bytes.Length
        Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
    End Sub
End Module
