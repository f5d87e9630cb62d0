' Stand-in for the SMS/Kakao message gateway (a Microsoft SQL Server, not available here): reads TDS request bytes and decodes RPC parameter values (TYPE_INFO + value).
Imports System.Text

Namespace SmsGateway

    Public Class TdsReader
        Private ReadOnly Data As Byte()
        Public Pos As Integer

        Public Sub New(data As Byte())
            Me.Data = data
        End Sub

        Public Function U8() As Integer
            Dim v As Integer = Data(Pos) : Pos += 1 : Return v
        End Function

        Public Function U16() As Integer
            Dim v As Integer = Data(Pos) Or (CInt(Data(Pos + 1)) << 8) : Pos += 2 : Return v
        End Function

        Public Function I32() As Integer
            Dim v As Integer = BitConverter.ToInt32(Data, Pos) : Pos += 4 : Return v
        End Function

        Public Function Bytes(n As Integer) As Byte()
            If n < 0 OrElse Pos + n > Data.Length Then Throw New InvalidOperationException("short data")
            Dim b(n - 1) As Byte
            Buffer.BlockCopy(Data, Pos, b, 0, n)
            Pos += n
            Return b
        End Function

        Public Function UStr(chars As Integer) As String
            Return Encoding.Unicode.GetString(Bytes(chars * 2))
        End Function

        ''' <summary>Reads a TYPE_INFO and the value that follows; Nothing for NULL.</summary>
        Public Function Value() As Object
            Dim t As Integer = U8()
            Select Case t
                Case &H30 : Return U8()                                 ' tinyint
                Case &H34 : Return CShort(U16())                        ' smallint
                Case &H38 : Return I32()                                ' int
                Case &H7F : Return BitConverter.ToInt64(Bytes(8), 0)    ' bigint
                Case &H32 : Return U8() <> 0                            ' bit
                Case &H3D : Return DateTimeValue(Bytes(8))              ' datetime
                Case &H26, &H68, &H6D, &H6E, &H6F, &H24                  ' INTN BITN FLTN MONEYN DATETIMN GUID
                    U8() ' max length
                    Dim len As Integer = U8()
                    If len = 0 Then Return Nothing
                    Dim b As Byte() = Bytes(len)
                    Select Case t
                        Case &H26
                            Select Case len
                                Case 1 : Return CInt(b(0))
                                Case 2 : Return CInt(BitConverter.ToInt16(b, 0))
                                Case 4 : Return BitConverter.ToInt32(b, 0)
                                Case Else : Return BitConverter.ToInt64(b, 0)
                            End Select
                        Case &H68 : Return b(0) <> 0
                        Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                        Case &H6E
                            If len = 4 Then Return CDec(BitConverter.ToInt32(b, 0)) / 10000D
                            Dim hi As Long = BitConverter.ToInt32(b, 0)
                            Dim lo As Long = BitConverter.ToUInt32(b, 4)
                            Return CDec((hi << 32) Or lo) / 10000D
                        Case &H6F : Return DateTimeValue(b)
                        Case Else : Return New Guid(b).ToString()
                    End Select
                Case &H6A, &H6C                                         ' DECIMALN NUMERICN
                    U8() : U8()
                    Dim scale As Integer = U8()
                    Dim len As Integer = U8()
                    If len = 0 Then Return Nothing
                    Dim b As Byte() = Bytes(len)
                    Dim m(11) As Byte
                    ' At most 12 mantissa bytes fit a .NET Decimal, so higher bytes of a value
                    ' above 96 bits are dropped. A scale above 28 makes the Decimal constructor
                    ' throw. SQL Server accepts both up to precision and scale 38.
                    Buffer.BlockCopy(b, 1, m, 0, Math.Min(12, len - 1))
                    Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), b(0) = 0, CByte(scale))
                Case &H28                                               ' date
                    Dim len As Integer = U8()
                    If len = 0 Then Return Nothing
                    Return New DateTime(1, 1, 1).AddDays(Days3(Bytes(3), 0))
                Case &H29, &H2A, &H2B                                   ' time, datetime2, datetimeoffset
                    Dim scale As Integer = U8()
                    Dim len As Integer = U8()
                    If len = 0 Then Return Nothing
                    Dim b As Byte() = Bytes(len)
                    Dim tl As Integer = If(t = &H29, len, If(t = &H2A, len - 3, len - 5))
                    Dim units As Long = 0
                    For k = tl - 1 To 0 Step -1
                        units = (units << 8) Or b(k)
                    Next
                    Dim ticks As Long = units * CLng(Math.Pow(10, 7 - scale))
                    If t = &H29 Then Return New TimeSpan(ticks).ToString()
                    Dim d As DateTime = New DateTime(1, 1, 1).AddDays(Days3(b, tl)).AddTicks(ticks)
                    ' The date and time arrive in UTC followed by an offset in minutes; adding the
                    ' offset gives the local clock time as a plain DateTime and drops the offset
                    ' itself, which SQL Server keeps in a datetimeoffset value.
                    If t = &H2B Then d = d.AddMinutes(BitConverter.ToInt16(b, tl + 3))
                    Return d
                Case &HE7, &HEF, &HA7, &HAF                             ' nvarchar nchar varchar char
                    Dim max As Integer = U16()
                    Dim col As Byte() = Bytes(5)
                    Dim b As Byte() = If(max = &HFFFF, Plp(), VarLen16())
                    If b Is Nothing Then Return Nothing
                    Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(b), AnsiOf(col).GetString(b))
                Case &HA5, &HAD                                         ' varbinary binary
                    Dim max As Integer = U16()
                    Dim b As Byte() = If(max = &HFFFF, Plp(), VarLen16())
                    If b Is Nothing Then Return Nothing
                    Return BitConverter.ToString(b).Replace("-", "")
                Case &H63, &H23, &H22                                   ' ntext text image
                    I32()
                    Dim col As Byte() = If(t = &H22, Nothing, Bytes(5))
                    Dim len As Integer = I32()
                    If len = -1 Then Return Nothing
                    Dim b As Byte() = Bytes(len)
                    If t = &H63 Then Return Encoding.Unicode.GetString(b)
                    If t = &H23 Then Return AnsiOf(col).GetString(b)
                    Return BitConverter.ToString(b).Replace("-", "")
                Case &HF1                                               ' xml
                    If U8() = 1 Then
                        UStr(U8()) : UStr(U8()) : UStr(U16())
                    End If
                    Dim b As Byte() = Plp()
                    If b Is Nothing Then Return Nothing
                    Return Encoding.Unicode.GetString(b)
                Case Else
                    ' Other parameter types that SQL Server accepts in an RPC call, such as
                    ' sql_variant or a table-valued parameter, throw here.
                    Throw New NotSupportedException("type 0x" & t.ToString("X2"))
            End Select
        End Function

        Private Function VarLen16() As Byte()
            Dim len As Integer = U16()
            If len = &HFFFF Then Return Nothing
            Return Bytes(len)
        End Function

        ''' <summary>Partially length-prefixed value: 8-byte total, chunks with 4-byte lengths, 0 ends.</summary>
        Private Function Plp() As Byte()
            Dim total As Long = BitConverter.ToInt64(Bytes(8), 0)
            If total = -1 Then Return Nothing
            Dim ms As New IO.MemoryStream
            Do
                Dim n As Integer = I32()
                If n = 0 Then Exit Do
                Dim b As Byte() = Bytes(n)
                ms.Write(b, 0, n)
            Loop
            Return ms.ToArray()
        End Function

        Private Shared Function Days3(b As Byte(), off As Integer) As Integer
            Return b(off) Or (CInt(b(off + 1)) << 8) Or (CInt(b(off + 2)) << 16)
        End Function

        Private Shared Function DateTimeValue(b As Byte()) As DateTime
            Dim d0 As New DateTime(1900, 1, 1)
            If b.Length = 4 Then
                Return d0.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
            End If
            Dim days As Integer = BitConverter.ToInt32(b, 0)
            Dim t300 As Long = BitConverter.ToUInt32(b, 4)
            Return d0.AddDays(days).AddTicks(CLng(Math.Round(t300 * 10000000.0 / 300.0)))
        End Function

        Private Shared Function AnsiOf(collation As Byte()) As Encoding
            Try
                Dim lcid As Integer = collation(0) Or (CInt(collation(1)) << 8) Or ((CInt(collation(2)) And &HF) << 16)
                Return Encoding.GetEncoding(New Globalization.CultureInfo(lcid).TextInfo.ANSICodePage)
            Catch ex As Exception
                Return Encoding.GetEncoding(28591)
            End Try
        End Function
    End Class
End Namespace
