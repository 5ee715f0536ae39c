' Stands in for the SMS providers' gateways (Mobily www.mobily.ws, Resalty www.resalty.net, 4Jawaly
' www.4jawaly.net, mShastra mshastra.com) that 003 ClsClasses.SendMobile and 008 FrmSendSMS call.
' The program reaches it as its HTTP proxy (environment: http_proxy=http://127.0.0.1:<port>/), so
' the requests keep the providers' addresses. It listens on 127.0.0.1 at <port>, appends each message
' sent to <record file> (one tab-separated line: time, provider, user, sender, numbers, text) and
' answers the balance calls with <credit> (default 1000) less the numbers that user has sent.
' HTTPS (mShastra) arrives as CONNECT and can't be answered in plain text: it is recorded and
' refused with 502, so the caller sees an error.
' Usage: mono SmsGateway.exe <port> <record file> [credit]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program

    Private RecordFile As String
    Private Credit As Integer = 1000

    Function Main(ByVal Args() As String) As Integer
        Dim Port As Integer
        If Args.Length < 2 OrElse Not Integer.TryParse(Args(0), Port) Then
            Console.Error.WriteLine("usage: SmsGateway <port> <record file> [credit]")
            Return 2
        End If
        RecordFile = Args(1)
        If Args.Length > 2 Then Credit = CInt(Args(2))
        Dim Listener As New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Console.WriteLine("SmsGateway listening on 127.0.0.1:" & Port)
        While True
            Using Client As TcpClient = Listener.AcceptTcpClient()
                Try
                    Serve(Client.GetStream())
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        End While
        Return 0
    End Function

    ''' <summary>
    ''' One proxied request: "METHOD http://host/path?query HTTP/1.1", headers, and a form body
    ''' when Content-Length is given.
    ''' </summary>
    Private Sub Serve(ByVal Stream As NetworkStream)
        Dim Words() As String = ReadLine(Stream).Split(" "c)
        If Words.Length < 3 Then Return
        Dim Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Do
            Dim Line As String = ReadLine(Stream)
            If Line = "" Then Exit Do
            Dim I As Integer = Line.IndexOf(":"c)
            If I > 0 Then Headers(Line.Substring(0, I).Trim()) = Line.Substring(I + 1).Trim()
        Loop
        If Words(0).ToUpperInvariant() = "CONNECT" Then
            Record(Words(1), "", "", "", "HTTPS refused: can't be answered in plain text")
            Reply(Stream, "502 Bad Gateway", "The SMS gateway stand-in serves plain HTTP only (" & Words(1) & ").")
            Return
        End If
        Dim Target As Uri = Nothing
        If Not Uri.TryCreate(Words(1), UriKind.Absolute, Target) Then
            Uri.TryCreate("http://" & If(Headers.ContainsKey("Host"), Headers("Host"), "localhost") & Words(1), UriKind.Absolute, Target)
        End If
        Dim Body As String = ""
        If Headers.ContainsKey("Expect") AndAlso Headers("Expect").ToLowerInvariant() = "100-continue" Then
            Dim Go As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
            Stream.Write(Go, 0, Go.Length)
        End If
        If Headers.ContainsKey("Content-Length") Then
            Dim Bytes(CInt(Headers("Content-Length")) - 1) As Byte
            Dim Got As Integer = 0
            While Got < Bytes.Length
                Dim N As Integer = Stream.Read(Bytes, Got, Bytes.Length - Got)
                If N = 0 Then Exit While
                Got += N
            End While
            Body = Encoding.UTF8.GetString(Bytes, 0, Got)
        End If
        Dim Fields As Dictionary(Of String, String) = Form(Target.Query.TrimStart("?"c) & "&" & Body)
        Dim Provider As String = Target.Host.ToLowerInvariant()
        Dim User As String = First(Fields, "mobile", "userid", "username", "user").Trim("'"c)
        Dim Page As String = Target.AbsolutePath.ToLowerInvariant()
        If Page.EndsWith("/msgsend.php") OrElse Page.EndsWith("/sendsms.php") OrElse Page.EndsWith("/sendurlcomma.aspx") Then
            Dim Numbers As String = First(Fields, "numbers", "to", "mobileno")
            Record(Provider, User, First(Fields, "sender", "senderid"), Numbers, First(Fields, "msg", "message", "msgtext"))
            Reply(Stream, "200 OK", "Sent to " & Count(Numbers) & " number(s); balance " & Balance(Provider, User))
        ElseIf Page.EndsWith("/balance.php") OrElse Page.EndsWith("/getbalance.php") OrElse Page.EndsWith("/balance.aspx") Then
            ' Mobily answers "credit/remaining", mShastra "Balance=remaining", the others the number.
            Dim Remaining As Integer = Balance(Provider, User)
            If Provider.EndsWith("mobily.ws") Then
                Reply(Stream, "200 OK", Credit & "/" & Remaining)
            ElseIf Provider.EndsWith("mshastra.com") Then
                Reply(Stream, "200 OK", "Balance=" & Remaining)
            Else
                Reply(Stream, "200 OK", Remaining.ToString())
            End If
        Else
            Reply(Stream, "404 Not Found", "Not an SMS call: " & Target.AbsoluteUri)
        End If
    End Sub

    Private Function ReadLine(ByVal Stream As NetworkStream) As String
        Dim Line As New StringBuilder
        Do
            Dim B As Integer = Stream.ReadByte()
            If B < 0 OrElse B = 10 Then Exit Do
            If B <> 13 Then Line.Append(ChrW(B))
        Loop
        Return Line.ToString()
    End Function

    Private Sub Reply(ByVal Stream As NetworkStream, ByVal Status As String, ByVal Text As String)
        Dim Content As Byte() = Encoding.UTF8.GetBytes(Text)
        Dim Head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & Status & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf &
            "Content-Length: " & Content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        Stream.Write(Head, 0, Head.Length)
        Stream.Write(Content, 0, Content.Length)
        Console.WriteLine(Status & ": " & Text)
    End Sub

    ''' <summary>
    ''' The fields of a query string or form body, decoded ("+" is a space).
    ''' </summary>
    Private Function Form(ByVal Text As String) As Dictionary(Of String, String)
        Dim Fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each Pair As String In Text.Split("&"c)
            If Pair = "" Then Continue For
            Dim I As Integer = Pair.IndexOf("="c)
            Dim Key As String = If(I < 0, Pair, Pair.Substring(0, I))
            Dim Value As String = If(I < 0, "", Pair.Substring(I + 1))
            Fields(Uri.UnescapeDataString(Key.Replace("+", " "))) = Uri.UnescapeDataString(Value.Replace("+", " "))
        Next
        Return Fields
    End Function

    Private Function First(ByVal Fields As Dictionary(Of String, String), ByVal ParamArray Keys() As String) As String
        For Each Key As String In Keys
            If Fields.ContainsKey(Key) Then Return Fields(Key)
        Next
        Return ""
    End Function

    Private Function Count(ByVal Numbers As String) As Integer
        Return Numbers.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    Private Sub Record(ByVal Provider As String, ByVal User As String, ByVal Sender As String, ByVal Numbers As String, ByVal Text As String)
        Dim Clean = Function(S As String) S.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        File.AppendAllText(RecordFile, String.Join(vbTab, Date.Now.ToString("yyyy-MM-dd HH:mm:ss"), Clean(Provider), Clean(User),
            Clean(Sender), Clean(Numbers), Clean(Text)) & vbLf, New UTF8Encoding(False))
    End Sub

    ''' <summary>
    ''' The credit less every number this provider's user has been sent to, from the record file.
    ''' </summary>
    Private Function Balance(ByVal Provider As String, ByVal User As String) As Integer
        Dim Used As Integer = 0
        If File.Exists(RecordFile) Then
            For Each Line As String In File.ReadAllLines(RecordFile, Encoding.UTF8)
                Dim F() As String = Line.Split(ChrW(9))
                If F.Length >= 6 AndAlso F(1) = Provider AndAlso F(2) = User Then Used += Count(F(4))
            Next
        End If
        Return Credit - Used
    End Function
End Module
