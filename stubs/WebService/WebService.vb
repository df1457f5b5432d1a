' Stand-in for the maker's FirmwareUpdateTool web service (SOAP 1.1 at the client endpoint of
' src/app.config), which can't be had here. Each SOAP call appends one line for its report, the
' operation and every field of its body, to the reports file, prints it and is answered
' <Operation>Response/<Operation>Result True. Any plain GET, such as the program's connection check
' sent here through http_proxy, is answered 200.
' Usage: WebService.exe <app.config> <reports file>
Imports System.IO
Imports System.Net
Imports System.Xml.Linq

Module WebService

    Sub Main(args As String())
        Dim address As New Uri(XDocument.Load(args(0))...<endpoint>.@address)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & address.Port & "/")
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim reply As String = ""
            If context.Request.HttpMethod = "POST" Then
                Dim request As XElement = XDocument.Load(context.Request.InputStream).Root.Elements().Last().Elements().First()
                Dim operation As String = request.Name.LocalName
                Dim report As String = operation & ": " & String.Join("; ", request.Elements().Select(Function(field) field.Name.LocalName & "=" & field.Value))
                File.AppendAllText(args(1), report & Environment.NewLine)
                Console.WriteLine(report)
                reply = "<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body><" & operation & "Response xmlns=""http://tempuri.org/""><" &
                    operation & "Result>true</" & operation & "Result></" & operation & "Response></s:Body></s:Envelope>"
                context.Response.ContentType = "text/xml; charset=utf-8"
            End If
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(reply)
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

End Module
