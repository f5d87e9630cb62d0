' Stand-in for the SMS/Kakao message gateway (a Microsoft SQL Server, not available here): one client connection speaking TDS 7.x (PRELOGIN, LOGIN7, SQL batch, RPC, ATTENTION).
Imports System.IO
Imports System.Text

Namespace SmsGateway

    Public Class TdsSession
        Private ReadOnly Net As Stream
        Private PacketSize As Integer = 4096
        Private Database As String = "master"
        Private LoginDatabase As String = "master"
        ' Korean_Wansung_CI_AS: LCID 0x412, ignore case/kana/width, sort id 0.
        Private ReadOnly Collation As Byte() = {&H12, &H4, &HD0, &H0, &H0}

        Public Sub New(stream As Stream)
            Net = stream
        End Sub

        Public Sub Run()
            Do
                Dim type As Integer
                Dim msg As Byte() = ReadMessage(type)
                If msg Is Nothing Then Exit Sub
                Select Case type
                    Case &H12 : SendPrelogin()
                    Case &H10 : Login(msg)
                    Case &H1 : Batch(msg)
                    Case &H3 : Rpc(msg)
                    Case &H6
                        Dim w As New MemoryStream
                        Done(w, &HFD, &H20, 0, 0) ' DONE_ATTN
                        Send(w.ToArray())
                    Case Else
                        Dim w As New MemoryStream
                        Done(w, &HFD, 0, 0, 0)
                        Send(w.ToArray())
                End Select
            Loop
        End Sub

#Region "Packets"
        Private Function ReadExact(n As Integer) As Byte()
            Dim b(n - 1) As Byte
            Dim got As Integer = 0
            While got < n
                Dim r As Integer = Net.Read(b, got, n - got)
                If r <= 0 Then Return Nothing
                got += r
            End While
            Return b
        End Function

        ''' <summary>Reads packets up to the one marked end-of-message; Nothing when the client is gone.</summary>
        Private Function ReadMessage(ByRef type As Integer) As Byte()
            Dim body As New MemoryStream
            Do
                Dim h As Byte() = ReadExact(8)
                If h Is Nothing Then Return Nothing
                type = h(0)
                ' A pooled connection handed out again asks for a reset: back to the login database.
                If (h(1) And &H18) <> 0 Then Database = LoginDatabase
                Dim len As Integer = h(2) * 256 + h(3)
                If len < 8 Then Return Nothing
                Dim p As Byte() = ReadExact(len - 8)
                If p Is Nothing Then Return Nothing
                body.Write(p, 0, p.Length)
                If body.Length > 64 * 1024 * 1024 Then Return Nothing
                If (h(1) And 1) = 1 Then Return body.ToArray()
            Loop
        End Function

        ''' <summary>Sends a reply (packet type 4, tabular result) split to the packet size.</summary>
        Private Sub Send(payload As Byte())
            Dim room As Integer = PacketSize - 8
            Dim off As Integer = 0
            Dim id As Integer = 1
            Dim last As Boolean
            Do
                Dim n As Integer = Math.Min(room, payload.Length - off)
                last = off + n >= payload.Length
                Dim pk(n + 7) As Byte
                pk(0) = 4
                pk(1) = If(last, CByte(1), CByte(0))
                pk(2) = CByte((n + 8) >> 8)
                pk(3) = CByte((n + 8) And 255)
                ' Every connection is reported as session 51 in this stub, while a real TDS server
                ' gives each session its own process id in these header bytes.
                pk(5) = 51
                pk(6) = CByte(id And 255)
                Buffer.BlockCopy(payload, off, pk, 8, n)
                Net.Write(pk, 0, pk.Length)
                off += n
                id += 1
            Loop Until last
            Net.Flush()
        End Sub
#End Region

#Region "Tokens"
        Private Shared Sub U16(w As Stream, v As Integer)
            w.WriteByte(CByte(v And 255)) : w.WriteByte(CByte((v >> 8) And 255))
        End Sub

        Private Shared Sub I32(w As Stream, v As Integer)
            Dim b = BitConverter.GetBytes(v) : w.Write(b, 0, 4)
        End Sub

        Private Shared Sub BVarChar(w As Stream, s As String)
            w.WriteByte(CByte(s.Length))
            Dim b = Encoding.Unicode.GetBytes(s) : w.Write(b, 0, b.Length)
        End Sub

        ''' <summary>DONE (&HFD), DONEPROC (&HFE) or DONEINPROC (&HFF).</summary>
        Private Shared Sub Done(w As Stream, token As Integer, status As Integer, curCmd As Integer, count As Long)
            w.WriteByte(CByte(token))
            U16(w, status)
            U16(w, curCmd)
            Dim b = BitConverter.GetBytes(count) : w.Write(b, 0, 8)
        End Sub

        Private Shared Sub EnvChangeText(w As Stream, type As Integer, newValue As String, oldValue As String)
            Dim body As New MemoryStream
            body.WriteByte(CByte(type))
            BVarChar(body, newValue)
            BVarChar(body, oldValue)
            w.WriteByte(&HE3)
            U16(w, CInt(body.Length))
            body.WriteTo(w)
        End Sub
#End Region

#Region "Requests"
        Private Sub SendPrelogin()
            ' Options VERSION, ENCRYPTION (NOT_SUP), INSTOPT, MARS; the 21-byte option table comes first.
            Dim data As Byte() = {11, 0, &HB, &HB8, 0, 0, 2, 0, 0}
            Dim w As New MemoryStream
            Dim opts As Integer() = {0, 1, 2, 4}
            Dim lens As Integer() = {6, 1, 1, 1}
            Dim off As Integer = opts.Length * 5 + 1
            For k = 0 To opts.Length - 1
                w.WriteByte(CByte(opts(k)))
                w.WriteByte(CByte(off >> 8)) : w.WriteByte(CByte(off And 255))
                w.WriteByte(0) : w.WriteByte(CByte(lens(k)))
                off += lens(k)
            Next
            w.WriteByte(&HFF)
            w.Write(data, 0, data.Length)
            Send(w.ToArray())
        End Sub

        Private Sub Login(msg As Byte())
            Dim r As New TdsReader(msg)
            Dim wanted As Integer = 4096
            Dim user As String = "", password As String = ""
            Try
                r.Pos = 8
                wanted = r.I32()
                r.Pos = 40
                Dim userOff As Integer = r.U16(), userLen As Integer = r.U16()
                Dim pwOff As Integer = r.U16(), pwLen As Integer = r.U16()
                user = Encoding.Unicode.GetString(msg, userOff, userLen * 2)
                ' The password travels with each byte XORed with A5 and its nibbles swapped.
                Dim pw(pwLen * 2 - 1) As Byte
                For k = 0 To pw.Length - 1
                    Dim b As Integer = msg(pwOff + k) Xor &HA5
                    pw(k) = CByte(((b << 4) Or (b >> 4)) And &HFF)
                Next
                password = Encoding.Unicode.GetString(pw)
                r.Pos = 68
                Dim dbOff As Integer = r.U16()
                Dim dbLen As Integer = r.U16()
                If dbLen > 0 Then Database = Encoding.Unicode.GetString(msg, dbOff, dbLen * 2)
                LoginDatabase = Database
            Catch ex As Exception
            End Try
            If wanted < 512 OrElse wanted > 32767 Then wanted = 4096

            Dim w As New MemoryStream
            ' When Program.LoginUser is Nothing, this stub accepts any user and password, and a
            ' malformed LOGIN7 that the Catch above swallows still logs in; a real TDS server
            ' authenticates every login.
            If Program.LoginUser IsNot Nothing AndAlso (user <> Program.LoginUser OrElse password <> Program.LoginPassword) Then
                ' ERROR 18456, state 1, class 14, then DONE with the error bit.
                Dim text As String = "Login failed for user '" & user & "'."
                Dim body As New MemoryStream
                I32(body, 18456) : body.WriteByte(1) : body.WriteByte(14)
                U16(body, text.Length)
                Dim tb = Encoding.Unicode.GetBytes(text) : body.Write(tb, 0, tb.Length)
                BVarChar(body, "SmsGateway") : BVarChar(body, "") : I32(body, 1)
                w.WriteByte(&HAA) : U16(w, CInt(body.Length)) : body.WriteTo(w)
                Done(w, &HFD, 2, 0, 0)
                Send(w.ToArray())
                Return
            End If
            EnvChangeText(w, 1, Database, "master")
            ' Collation (type 7): new value 5 bytes, old value empty.
            w.WriteByte(&HE3) : U16(w, 1 + 1 + 5 + 1)
            w.WriteByte(7) : w.WriteByte(5) : w.Write(Collation, 0, 5) : w.WriteByte(0)
            EnvChangeText(w, 4, wanted.ToString(), "4096")
            ' LOGINACK: interface SQL, TDS 7.4 (high byte first), program name, version 11.0.3000.
            Dim ack As New MemoryStream
            ack.WriteByte(1)
            ack.Write(New Byte() {&H74, 0, 0, 4}, 0, 4)
            BVarChar(ack, "Microsoft SQL Server")
            ack.Write(New Byte() {11, 0, &HB, &HB8}, 0, 4)
            w.WriteByte(&HAD) : U16(w, CInt(ack.Length)) : ack.WriteTo(w)
            Done(w, &HFD, 0, 0, 0)
            Send(w.ToArray())
            PacketSize = wanted
        End Sub

        Private Shared Function SkipAllHeaders(msg As Byte()) As Integer
            If msg.Length < 4 Then Return 0
            Dim total As Integer = BitConverter.ToInt32(msg, 0)
            If total >= 4 AndAlso total <= msg.Length Then Return total
            Return 0
        End Function

        Private Sub Batch(msg As Byte())
            Dim start As Integer = SkipAllHeaders(msg)
            Dim sql As String = Encoding.Unicode.GetString(msg, start, msg.Length - start)
            Dim w As New MemoryStream
            ' No statement is executed in this stub: the reply is made from each statement's first
            ' word alone, unlike a real TDS server, which runs the batch.
            Dim rows As Integer = Answer(w, sql, &HFD, True)
            Program.Enqueue("batch", Database, sql, Nothing, rows)
            Send(w.ToArray())
        End Sub

        Private Sub Rpc(msg As Byte())
            Dim r As New TdsReader(msg)
            r.Pos = SkipAllHeaders(msg)
            Dim w As New MemoryStream
            Do While r.Pos < msg.Length
                Dim name As String
                Dim procId As Integer = 0
                Dim nameLen As Integer = r.U16()
                If nameLen = &HFFFF Then
                    procId = r.U16()
                    name = ProcName(procId)
                Else
                    name = r.UStr(nameLen)
                End If
                r.U16() ' option flags
                Dim params As New List(Of KeyValuePair(Of String, Object))
                Do While r.Pos < msg.Length
                    Dim b As Integer = msg(r.Pos)
                    If b = &H80 OrElse b = &HFF Then Exit Do ' next RPC in the same request
                    Dim pName As String = r.UStr(r.U8())
                    r.U8() ' status flags
                    Dim v As Object
                    Try
                        v = r.Value()
                    Catch ex As Exception
                        params.Add(New KeyValuePair(Of String, Object)(pName, "(undecoded: " & ex.Message & ")"))
                        r.Pos = msg.Length
                        Exit Do
                    End Try
                    params.Add(New KeyValuePair(Of String, Object)(pName, v))
                Loop
                Dim more As Boolean = r.Pos < msg.Length
                If more Then r.U8()

                Dim sql As String = name
                Dim shown As List(Of KeyValuePair(Of String, Object)) = params
                If String.Equals(name, "sp_executesql", StringComparison.OrdinalIgnoreCase) AndAlso params.Count > 0 Then
                    sql = CStr(If(params(0).Value, ""))
                    shown = params.Skip(If(params.Count > 1, 2, 1)).ToList()
                End If
                ' DONEINPROC per statement of sp_executesql, then RETURNSTATUS 0 and DONEPROC.
                Dim rows As Integer = 0
                ' Other procedures, such as sp_prepare, get only return status 0 here and no
                ' output parameters, while a real TDS server returns a prepared handle for
                ' sp_prepare.
                If String.Equals(name, "sp_executesql", StringComparison.OrdinalIgnoreCase) Then rows = Answer(w, sql, &HFF, False)
                Program.Enqueue("rpc", Database, sql, shown, rows)
                w.WriteByte(&H79) : I32(w, 0)
                Done(w, &HFE, If(more, 1, 0), &HE0, 0)
            Loop
            If w.Length = 0 Then Done(w, &HFD, 0, 0, 0)
            Send(w.ToArray())
        End Sub

        Private Shared Function ProcName(id As Integer) As String
            Select Case id
                Case 10 : Return "sp_executesql"
                Case 11 : Return "sp_prepare"
                Case 12 : Return "sp_execute"
                Case 13 : Return "sp_prepexec"
                Case 15 : Return "sp_unprepare"
                Case Else : Return "proc#" & id
            End Select
        End Function
#End Region

#Region "Statements"
        ''' <summary>
        ''' Writes the reply tokens for each statement of sql: rows affected 1 for INSERT/UPDATE/DELETE/
        ''' MERGE, one int column valued 1 for a SELECT without FROM, an ENVCHANGE for USE db, else a bare
        ''' DONE. With isLast the final token ends the reply. Returns the rows affected in total.
        ''' </summary>
        Private Function Answer(w As Stream, sql As String, token As Integer, isLast As Boolean) As Integer
            Dim stmts As List(Of String) = SplitStatements(sql)
            If stmts.Count = 0 Then stmts.Add("")
            Dim total As Integer = 0
            For k = 0 To stmts.Count - 1
                Dim st As String = stmts(k)
                Dim more As Integer = If(k < stmts.Count - 1 OrElse Not isLast, 1, 0)
                Dim kw As String = FirstWord(st)
                Select Case kw
                    Case "INSERT", "UPDATE", "DELETE", "MERGE"
                        Dim cmd As Integer = If(kw = "INSERT", &HC3, If(kw = "DELETE", &HC4, If(kw = "UPDATE", &HC5, &HC3)))
                        ' Every data-changing statement reports exactly one row affected in this
                        ' stub, whatever it would touch on a real TDS server.
                        Done(w, token, more Or &H10, cmd, 1)
                        total += 1
                    Case "SELECT"
                        If System.Text.RegularExpressions.Regex.IsMatch(st, "\bFROM\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                            ' A SELECT with FROM gets no COLMETADATA and no rows here, whereas a
                            ' real TDS server sends the result's column metadata even when it
                            ' returns zero rows.
                            Done(w, token, more, &HC1, 0)
                        Else
                            ' COLMETADATA: 1 column, user type 0, flags nullable, INTN(4), no name.
                            w.WriteByte(&H81) : U16(w, 1) : I32(w, 0) : U16(w, 1)
                            w.WriteByte(&H26) : w.WriteByte(4) : w.WriteByte(0)
                            w.WriteByte(&HD1) : w.WriteByte(4) : I32(w, 1)
                            Done(w, token, more Or &H10, &HC1, 1)
                        End If
                    Case "USE"
                        ' The database name is taken without checking that it exists; a real TDS
                        ' server answers USE with an error for an unknown database.
                        Dim db As String = st.Trim().Substring(3).Trim().Trim("["c, "]"c, """"c, " "c)
                        If db.EndsWith("]") Then db = db.TrimEnd("]"c)
                        Dim old As String = Database
                        Database = db
                        EnvChangeText(w, 1, db, old)
                        Done(w, token, more, &HE2, 0)
                    Case Else
                        Done(w, token, more, 0, 0)
                End Select
            Next
            Return total
        End Function

        Private Shared Function FirstWord(st As String) As String
            Dim m = System.Text.RegularExpressions.Regex.Match(st, "^\s*([A-Za-z]+)")
            If m.Success Then Return m.Groups(1).Value.ToUpperInvariant()
            Return ""
        End Function

        ''' <summary>Splits on ';' outside quotes, brackets and comments; drops empty pieces.</summary>
        Private Shared Function SplitStatements(sql As String) As List(Of String)
            Dim list As New List(Of String)
            Dim cur As New StringBuilder
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim close As Char = If(c = "["c, "]"c, c)
                    cur.Append(c) : i += 1
                    While i < sql.Length
                        cur.Append(sql(i))
                        If sql(i) = close Then
                            If i + 1 < sql.Length AndAlso sql(i + 1) = close Then
                                cur.Append(close) : i += 2 : Continue While
                            End If
                            Exit While
                        End If
                        i += 1
                    End While
                    i += 1
                ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                    While i < sql.Length AndAlso sql(i) <> ControlChars.Lf
                        i += 1
                    End While
                ElseIf c = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                    Dim e As Integer = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    i = If(e < 0, sql.Length, e + 2)
                    cur.Append(" "c)
                ElseIf c = ";"c Then
                    If cur.ToString().Trim() <> "" Then list.Add(cur.ToString())
                    cur.Clear() : i += 1
                Else
                    cur.Append(c) : i += 1
                End If
            End While
            If cur.ToString().Trim() <> "" Then list.Add(cur.ToString())
            Return list
        End Function
#End Region
    End Class
End Namespace
