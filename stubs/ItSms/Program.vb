' Stand-in for the SMS provider's SOAP web service (kr.co.itsms.www.WebService, namespace http://itsms.org/, not available here): answers ItintSMS and ItintSMSNotice as SOAP 1.1 RPC/encoded from a small data file.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml

Namespace ItSmsService

    ''' <summary>
    ''' ItSmsService.exe --port N --data FILE
    ''' FILE lines: "site|id|password" (ItintSMS(site) answers "id,password", an unknown site "")
    ''' and "notice|yyyyMMdd|text" (ItintSMSNotice(yyyyMMdd) answers that day's texts, one a line);
    ''' blank lines and lines starting with # are skipped.
    ''' </summary>
    Public Module Program
        Private Const Ns As String = "http://itsms.org/"
        Private ReadOnly Sites As New Dictionary(Of String, String)
        Private ReadOnly Notices As New Dictionary(Of String, List(Of String))

        Public Function Main(args As String()) As Integer
            Dim port As Integer = 0
            Dim data As String = Nothing
            Dim i As Integer = 0
            While i < args.Length
                Dim a As String = args(i).ToLowerInvariant()
                If (a = "--port" OrElse a = "-p") AndAlso i + 1 < args.Length Then
                    port = CInt(args(i + 1)) : i += 1
                ElseIf (a = "--data" OrElse a = "-d") AndAlso i + 1 < args.Length Then
                    data = args(i + 1) : i += 1
                End If
                i += 1
            End While
            If port <= 0 OrElse String.IsNullOrEmpty(data) Then
                Console.Error.WriteLine("usage: ItSmsService.exe --port <port> --data <sites.txt>")
                Return 2
            End If
            Load(data)

            Dim listener As New HttpListener
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            Console.WriteLine("ItSmsService listening on http://127.0.0.1:" & port & "/ (" & Sites.Count & " sites, " & Notices.Count & " notice days)")
            Do
                Dim ctx As HttpListenerContext = listener.GetContext()
                ThreadPool.QueueUserWorkItem(Sub(o) Handle(ctx))
            Loop
        End Function

        Private Sub Load(path As String)
            For Each raw In File.ReadAllLines(path, Encoding.UTF8)
                Dim line As String = raw.Trim()
                If line = "" OrElse line.StartsWith("#") Then Continue For
                Dim f As String() = line.Split("|"c)
                If f.Length < 3 Then Continue For
                If f(0).Trim().ToLowerInvariant() = "notice" Then
                    Dim day As String = f(1).Trim()
                    If Not Notices.ContainsKey(day) Then Notices(day) = New List(Of String)
                    Notices(day).Add(String.Join("|", f, 2, f.Length - 2))
                Else
                    Sites(f(0).Trim()) = f(1).Trim() & "," & f(2).Trim()
                End If
            Next
        End Sub

        Private Sub Handle(ctx As HttpListenerContext)
            Try
                Dim body As String
                Using rd As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                    body = rd.ReadToEnd()
                End Using
                Dim op As String = Nothing
                Dim arg As String = ""
                Dim qualified As Boolean = False
                Try
                    ' The operation is the first element of soap:Body, its argument that element's first child.
                    Dim doc As New XmlDocument
                    doc.LoadXml(body)
                    Dim bodyEl As XmlNode = Nothing
                    For Each n As XmlNode In doc.DocumentElement.ChildNodes
                        If n.NodeType = XmlNodeType.Element AndAlso n.LocalName = "Body" Then bodyEl = n
                    Next
                    If bodyEl IsNot Nothing Then
                        For Each n As XmlNode In bodyEl.ChildNodes
                            If n.NodeType = XmlNodeType.Element Then
                                op = n.LocalName
                                For Each c As XmlNode In n.ChildNodes
                                    If c.NodeType = XmlNodeType.Element Then
                                        arg = c.InnerText
                                        qualified = c.NamespaceURI <> ""
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                    End If
                Catch ex As XmlException
                End Try
                ' This stub picks the operation from the first element in the body and reads
                ' SOAPAction only when the body has none, while an ASP.NET asmx service routes by
                ' the SOAPAction header by default.
                If op Is Nothing Then
                    ' Fall back on the SOAPAction header, e.g. "http://itsms.org/ItintSMS".
                    Dim action As String = If(ctx.Request.Headers("SOAPAction"), "").Trim(""""c)
                    op = action.Substring(action.LastIndexOf("/"c) + 1)
                End If

                Dim result As String
                Select Case op
                    Case "ItintSMS"
                        result = If(Sites.ContainsKey(arg.Trim()), Sites(arg.Trim()), "")
                    Case "ItintSMSNotice"
                        result = If(Notices.ContainsKey(arg.Trim()), String.Join(vbCrLf, Notices(arg.Trim())), "")
                    Case Else
                        Reply(ctx, 500, Fault("Server did not recognize the value of HTTP Header SOAPAction: " & op))
                        Return
                End Select
                Console.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & op & "(" & arg & ") -> " & result.Length & " chars")
                ' The result element follows the request's parts: unqualified for the asmx proxy (RPC/encoded),
                ' in http://itsms.org/ when the caller qualified its argument (Mono's WCF client does).
                Dim resultTag As String = If(qualified, "tns:", "") & op & "Result"
                Reply(ctx, 200, Envelope(
                    "<tns:" & op & "Response><" & resultTag & " xsi:type=""xsd:string"">" & SecurityElement(result) &
                    "</" & resultTag & "></tns:" & op & "Response>"))
            Catch ex As Exception
                Try
                    ' In this stub every failure, including server-side exceptions, becomes a
                    ' soap:Client fault, whereas an asmx service reports unhandled server
                    ' exceptions with faultcode soap:Server.
                    Reply(ctx, 500, Fault(ex.Message))
                Catch
                End Try
            End Try
        End Sub

        Private Function Envelope(content As String) As String
            Return "<?xml version=""1.0"" encoding=""utf-8""?>" &
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:soapenc=""http://schemas.xmlsoap.org/soap/encoding/""" &
                " xmlns:tns=""" & Ns & """ xmlns:types=""" & Ns & "encodedTypes"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""" &
                " xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" &
                "<soap:Body soap:encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/"">" & content & "</soap:Body></soap:Envelope>"
        End Function

        Private Function Fault(message As String) As String
            Return Envelope("<soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & SecurityElement(message) &
                            "</faultstring><detail /></soap:Fault>")
        End Function

        Private Function SecurityElement(s As String) As String
            Return System.Security.SecurityElement.Escape(s)
        End Function

        Private Sub Reply(ctx As HttpListenerContext, status As Integer, xml As String)
            Dim b As Byte() = New UTF8Encoding(False).GetBytes(xml)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = b.Length
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.OutputStream.Close()
        End Sub
    End Module
End Namespace
