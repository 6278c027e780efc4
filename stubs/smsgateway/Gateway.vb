' Stand-in for the SMS vendor's web gateway (the SOAP 1.1 ASMX service behind
' 002_MeldeRio/src/VLsms/Service.VB), for running the program and its tests on this
' machine; no SMS is delivered. Only SendSMS is implemented: each accepted message is
' appended to <logfile> as one UTF-8 line "receiver<TAB>sender<TAB>text", with
' \ CR LF TAB escaped as \\ \r \n \t. Result: 0 ok, -1 wrong login, -2 empty text;
' a request it cannot parse gets HTTP 500 with a SOAP Fault.
' Usage: mono SmsGateway.exe <prefix> <user> <password> <logfile>
'   e.g. mono SmsGateway.exe http://localhost:8090/ gwuser gwpass /tmp/smsgateway.log
Module Gateway
    ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Tns As XNamespace = "http://tempuri.org/"
    ReadOnly Utf8 As New UTF8Encoding(False)

    Function Main(args As String()) As Integer
        If args.Length <> 4 OrElse Not Uri.IsWellFormedUriString(args(0), UriKind.Absolute) OrElse
           Not New Uri(args(0)).IsLoopback Then
            Console.Error.WriteLine("usage: SmsGateway.exe <loopback prefix, e.g. http://localhost:8090/> <user> <password> <logfile>")
            Return 2
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("listening on " & args(0))
        Console.Out.Flush()
        Do
            Dim ctx = listener.GetContext()
            Try
                Dim content As XElement, faultCode = "soap:Client"
                Try
                    Dim xml = New StreamReader(ctx.Request.InputStream, ctx.Request.ContentEncoding).ReadToEnd()
                    Dim req = XDocument.Parse(xml).Root?.Element(SoapNs + "Body")?.Element(Tns + "SendSMS")
                    If req Is Nothing Then Throw New FormatException("no SendSMS element in soap:Body")
                    Dim f = Function(name As String) CStr(req.Element(Tns + name))
                    faultCode = "soap:Server"
                    Dim result = SendSms(args, f("UserName"), f("Password"), f("SMSText"), f("SMSSender"), f("SMSReceiver"))
                    content = <SendSMSResponse xmlns="http://tempuri.org/"><SendSMSResult><%= result %></SendSMSResult></SendSMSResponse>
                Catch ex As Exception
                    ctx.Response.StatusCode = 500
                    content = New XElement(SoapNs + "Fault", New XElement("faultcode", faultCode), New XElement("faultstring", ex.Message), New XElement("detail"))
                End Try
                Dim env = <soap:Envelope xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/"><soap:Body><%= content %></soap:Body></soap:Envelope>
                Dim bytes = Utf8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & env.ToString(SaveOptions.DisableFormatting))
                ctx.Response.ContentType = "text/xml; charset=utf-8"
                ctx.Response.ContentLength64 = bytes.Length
                ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                ctx.Response.Close()
            Catch ex As Exception
                Console.Error.WriteLine("request failed: " & ex.Message)
            End Try
        Loop
    End Function

    Function SendSms(args As String(), user As String, pass As String, text As String, sender As String, receiver As String) As Integer
        If user <> args(1) OrElse pass <> args(2) Then Return -1
        If String.IsNullOrWhiteSpace(text) Then Return -2
        Dim esc = Function(s As String) If(s, "").Replace("\", "\\").Replace(vbCr, "\r").Replace(vbLf, "\n").Replace(vbTab, "\t")
        File.AppendAllText(args(3), esc(receiver) & vbTab & esc(sender) & vbTab & esc(text) & vbLf, Utf8)
        Return 0
    End Function
End Module
