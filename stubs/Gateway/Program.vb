' Stand-in for the SMS/Kakao message gateway (a Microsoft SQL Server holding SC_TRAN, MMS_MSG and SMS_DB.itint.KAKAO_TRAN, not available here): command line, listener and queue file.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace SmsGateway

    ''' <summary>
    ''' SmsGateway.exe --port N --queue FILE [--user NAME --password PW]
    ''' Listens on 127.0.0.1:N, speaks enough TDS 7.x for System.Data.SqlClient and appends one JSON
    ''' line per received batch or RPC call to FILE. Given --user/--password, a login with another
    ''' user or password is refused as SQL Server refuses it (error 18456).
    ''' </summary>
    Public Module Program
        Private Const MaxConnections As Integer = 32
        Private QueuePath As String
        Private ReadOnly QueueLock As New Object
        Private Active As Integer
        Public LoginUser As String
        Public LoginPassword As String

        Public Function Main(args As String()) As Integer
            Dim port As Integer = 0
            Dim i As Integer = 0
            While i < args.Length
                Dim a As String = args(i).ToLowerInvariant()
                If (a = "--port" OrElse a = "-p") AndAlso i + 1 < args.Length Then
                    port = CInt(args(i + 1)) : i += 1
                ElseIf (a = "--queue" OrElse a = "-q") AndAlso i + 1 < args.Length Then
                    QueuePath = args(i + 1) : i += 1
                ElseIf a = "--user" AndAlso i + 1 < args.Length Then
                    LoginUser = args(i + 1) : i += 1
                ElseIf a = "--password" AndAlso i + 1 < args.Length Then
                    LoginPassword = args(i + 1) : i += 1
                End If
                i += 1
            End While
            If port <= 0 OrElse String.IsNullOrEmpty(QueuePath) Then
                Console.Error.WriteLine("usage: SmsGateway.exe --port <port> --queue <queue file>")
                Return 2
            End If
            QueuePath = Path.GetFullPath(QueuePath)
            Dim dir As String = Path.GetDirectoryName(QueuePath)
            If dir <> "" Then Directory.CreateDirectory(dir)

            Dim listener As New TcpListener(IPAddress.Loopback, port)
            listener.Start()
            Console.WriteLine("SmsGateway listening on 127.0.0.1:" & port & ", queue " & QueuePath)
            Do
                Dim client As TcpClient = listener.AcceptTcpClient()
                ' From the 33rd concurrent connection on, the socket is closed at once with no TDS
                ' reply, while SQL Server by default allows up to 32,767 user connections.
                If Interlocked.Increment(Active) > MaxConnections Then
                    Interlocked.Decrement(Active)
                    client.Close()
                    Continue Do
                End If
                Dim t As New Thread(Sub() Serve(client))
                t.IsBackground = True
                t.Start()
            Loop
        End Function

        Private Sub Serve(client As TcpClient)
            Try
                client.NoDelay = True
                Dim s As New TdsSession(client.GetStream())
                s.Run()
            Catch ex As Exception
                ' A dropped or malformed connection ends only this session.
            Finally
                client.Close()
                Interlocked.Decrement(Active)
            End Try
        End Sub

        ''' <summary>Appends one JSON line: time, kind, database, sql, params (name -> value), rows.</summary>
        Public Sub Enqueue(kind As String, database As String, sql As String,
                           params As List(Of KeyValuePair(Of String, Object)), rows As Integer)
            ' The statement is only recorded as one line of text with its parameters and the given
            ' row count; nothing is executed against any table, as SQL Server would do.
            Dim sb As New StringBuilder
            sb.Append("{""time"":").Append(JsonValue(DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss.fff")))
            sb.Append(",""kind"":").Append(JsonValue(kind))
            sb.Append(",""database"":").Append(JsonValue(database))
            sb.Append(",""sql"":").Append(JsonValue(sql))
            sb.Append(",""params"":{")
            Dim first As Boolean = True
            If params IsNot Nothing Then
                For Each p In params
                    If Not first Then sb.Append(",")
                    first = False
                    sb.Append(JsonValue(p.Key)).Append(":").Append(JsonValue(p.Value))
                Next
            End If
            sb.Append("},""rows"":").Append(rows).Append("}")
            SyncLock QueueLock
                File.AppendAllText(QueuePath, sb.ToString() & vbLf, New UTF8Encoding(False))
            End SyncLock
        End Sub

        Private Function JsonValue(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return "null"
            If TypeOf v Is Boolean Then Return If(CBool(v), "true", "false")
            If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse
               TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single Then
                Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
            End If
            If TypeOf v Is DateTime Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff")
            Dim s As String = v.ToString()
            Dim sb As New StringBuilder("""")
            For Each c As Char In s
                Select Case c
                    Case """"c : sb.Append("\""")
                    Case "\"c : sb.Append("\\")
                    Case ControlChars.Lf : sb.Append("\n")
                    Case ControlChars.Cr : sb.Append("\r")
                    Case ControlChars.Tab : sb.Append("\t")
                    Case Else
                        If AscW(c) < 32 Then sb.Append("\u" & AscW(c).ToString("x4")) Else sb.Append(c)
                End Select
            Next
            Return sb.Append("""").ToString()
        End Function
    End Module
End Namespace
