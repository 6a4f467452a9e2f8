' Stand-in for SQL Server's network side: the part of TDS 7.4 that Mono's SqlClient uses
' (PRELOGIN without encryption, LOGIN7, SQL batches and sp_executesql calls), answered with
' NVARCHAR(MAX) result columns, row counts and errors. The batches run in Engine.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class Tds
    Private ReadOnly engine As Engine
    Private ReadOnly listener As TcpListener

    Public Sub New(ByVal engine As Engine, ByVal port As Integer)
        Me.engine = engine
        listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public Sub Run()
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1," & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim s As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Integer
                    Dim msg As Byte() = ReadMessage(s, type)
                    If msg Is Nothing Then Exit Do
                    ' Only these five message types get a reply. Any other, such as the
                    ' transaction manager request that SqlClient sends for BeginTransaction, is
                    ' read and left unanswered, while SQL Server answers it.
                    Select Case type
                        Case &H12 : Send(s, &H4, PreloginReply())
                        ' The login is accepted without looking at its user name, password or
                        ' database, while SQL Server checks them and can refuse.
                        Case &H10 : Send(s, &H4, LoginReply())
                        Case &H1 : Send(s, &H4, Answer(Function() engine.RunBatch(Encoding.Unicode.GetString(msg, HeadersLength(msg), msg.Length - HeadersLength(msg)), Nothing)))
                        Case &H3 : Send(s, &H4, Answer(Function() RunRpc(msg)))
                        Case &H6 : Send(s, &H4, Done(&H20, 0))
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ' A message is one or more packets; the last one has status bit 1 (end of message).
    Private Shared Function ReadMessage(ByVal s As Stream, ByRef type As Integer) As Byte()
        Dim body As New MemoryStream
        Do
            Dim head As Byte() = ReadExactly(s, 8)
            If head Is Nothing Then Return Nothing
            type = head(0)
            Dim length As Integer = head(2) * 256 + head(3)
            Dim data As Byte() = ReadExactly(s, length - 8)
            If data Is Nothing Then Return Nothing
            body.Write(data, 0, data.Length)
            If (head(1) And 1) = 1 Then Return body.ToArray()
        Loop
    End Function

    Private Shared Function ReadExactly(ByVal s As Stream, ByVal n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim r As Integer = s.Read(buf, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return buf
    End Function

    Private Shared Sub Send(ByVal s As Stream, ByVal type As Byte, ByVal data As Byte())
        Const size As Integer = 4096 - 8
        Dim offset As Integer = 0
        Dim id As Byte = 1
        Do
            Dim n As Integer = Math.Min(size, data.Length - offset)
            Dim last As Boolean = offset + n >= data.Length
            Dim head As Byte() = {type, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, id, 0}
            s.Write(head, 0, 8)
            s.Write(data, offset, n)
            offset += n
            id = CByte((id + 1) Mod 256)
            If last Then Exit Do
        Loop
        s.Flush()
    End Sub

    ' Batches and RPC calls of TDS 7.2 and later start with ALL_HEADERS, whose first 4 bytes
    ' give its length.
    Private Shared Function HeadersLength(ByVal msg As Byte()) As Integer
        Return BitConverter.ToInt32(msg, 0)
    End Function

    Private Shared Function PreloginReply() As Byte()
        ' VERSION, ENCRYPTION (2: not supported), then the terminator.
        Return {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 14, 0, 0, 0, 0, 0, 2}
    End Function

    Private Shared Function LoginReply() As Byte()
        Dim w As New TokenWriter
        Dim name As Byte() = Encoding.Unicode.GetBytes("Microsoft SQL Server")
        w.Byte(&HAD)
        w.Word(1 + 4 + 1 + name.Length + 4)
        w.Byte(1)
        w.Bytes({&H74, 0, 0, 4})
        w.Byte(CByte(name.Length \ 2))
        w.Bytes(name)
        w.Bytes({14, 0, 0, 0})
        w.EnvChange(1, "torlavex", "master")
        ' The packet size is always reported as 4096, the size Send uses, whatever LOGIN7 asked
        ' for, while SQL Server grants the client's requested size.
        w.EnvChange(4, "4096", "4096")
        ' The collation (SQL_Latin1_General_CP1_CI_AS), which SqlClient needs for its parameters.
        w.Bytes({&HE3, 8, 0, 7, 5, 9, 4, &HD0, 0, 52, 0})
        w.Bytes(Done(0, 0))
        Return w.ToArray()
    End Function

    Private Shared Function Done(ByVal status As Integer, ByVal count As Long) As Byte()
        Dim w As New TokenWriter
        w.Byte(&HFD)
        w.Word(status)
        w.Word(&HC1)
        w.Bytes(BitConverter.GetBytes(count))
        Return w.ToArray()
    End Function

    ' Runs a request and writes its results as tokens; an error becomes an ERROR token.
    Private Shared Function Answer(ByVal run As Func(Of List(Of Result))) As Byte()
        Dim w As New TokenWriter
        Try
            Dim results As List(Of Result) = run()
            For i As Integer = 0 To results.Count - 1
                Dim r As Result = results(i)
                Dim more As Integer = If(i < results.Count - 1, 1, 0)
                If r.Columns IsNot Nothing Then
                    w.Byte(&H81)
                    w.Word(r.Columns.Count)
                    For Each c As String In r.Columns
                        w.Bytes({0, 0, 0, 0, 1, 0, &HE7, &HFF, &HFF, 9, 4, &HD0, 0, 52})
                        w.BVarChar(c)
                    Next
                    For Each row As String() In r.Rows
                        w.Byte(&HD1)
                        For Each v As String In row
                            w.Plp(v)
                        Next
                    Next
                End If
                w.Bytes(Done(&H10 Or more, r.Count))
            Next
            If results.Count = 0 Then w.Bytes(Done(0, 0))
        Catch ex As Exception
            Dim text As Byte() = Encoding.Unicode.GetBytes(ex.Message)
            Dim server As Byte() = Encoding.Unicode.GetBytes("torlavex")
            w.Byte(&HAA)
            w.Word(4 + 1 + 1 + 2 + text.Length + 1 + server.Length + 1 + 4)
            w.Bytes(BitConverter.GetBytes(50000))
            w.Byte(1)
            w.Byte(16)
            w.Word(text.Length \ 2)
            w.Bytes(text)
            w.Byte(CByte(server.Length \ 2))
            w.Bytes(server)
            w.Byte(0)
            w.Bytes(BitConverter.GetBytes(1))
            w.Bytes(Done(2, 0))
        End Try
        Return w.ToArray()
    End Function

    ' sp_executesql: the statement, the parameter list, then the parameters' values.
    Private Function RunRpc(ByVal msg As Byte()) As List(Of Result)
        Dim r As New TdsReader(msg, HeadersLength(msg))
        Dim nameLength As Integer = r.Word()
        If nameLength = &HFFFF Then
            r.Word()
        Else
            ' The procedure's name or id is skipped and the option flags are ignored, so any RPC
            ' is run as sp_executesql with its first value taken as the statement, where SQL
            ' Server would call the procedure named.
            r.Skip(nameLength * 2)
        End If
        r.Word()
        Dim values As New List(Of Object())
        While Not r.AtEnd
            Dim name As String = r.BVarChar()
            ' OUTPUT parameters get no values back, since the status flags read here are ignored.
            r.Byte()
            values.Add(New Object() {name, r.Value()})
        End While
        Dim parameters As New Dictionary(Of String, Object)
        For i As Integer = 2 To values.Count - 1
            parameters(CStr(values(i)(0))) = values(i)(1)
        Next
        Return engine.RunBatch(CStr(values(0)(1)), parameters)
    End Function
End Class

Public Class Result
    Public Columns As List(Of String)
    Public Rows As New List(Of String())
    Public Count As Long
End Class

Class TokenWriter
    Private ReadOnly m As New MemoryStream

    Sub [Byte](ByVal b As Integer)
        m.WriteByte(CByte(b))
    End Sub

    Sub Word(ByVal v As Integer)
        m.WriteByte(CByte(v And 255))
        m.WriteByte(CByte((v >> 8) And 255))
    End Sub

    Sub Bytes(ByVal b As Byte())
        m.Write(b, 0, b.Length)
    End Sub

    Sub BVarChar(ByVal s As String)
        Dim b As Byte() = Encoding.Unicode.GetBytes(s)
        [Byte](b.Length \ 2)
        Bytes(b)
    End Sub

    Sub EnvChange(ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
        [Byte](&HE3)
        Word(1 + 1 + newValue.Length * 2 + 1 + oldValue.Length * 2)
        [Byte](type)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    ' NVARCHAR(MAX) value: total length, one chunk, terminator; NULL is all ones.
    Sub Plp(ByVal v As String)
        If v Is Nothing Then
            Bytes(BitConverter.GetBytes(-1L))
            Return
        End If
        Dim b As Byte() = Encoding.Unicode.GetBytes(v)
        Bytes(BitConverter.GetBytes(CLng(b.Length)))
        If b.Length > 0 Then
            Bytes(BitConverter.GetBytes(b.Length))
            Bytes(b)
        End If
        Bytes(BitConverter.GetBytes(0))
    End Sub

    Function ToArray() As Byte()
        Return m.ToArray()
    End Function
End Class

' Reads the typed values of an RPC request: character types, integers, bit and float.
Class TdsReader
    Private ReadOnly b As Byte()
    Private p As Integer

    Sub New(ByVal data As Byte(), ByVal start As Integer)
        b = data
        p = start
    End Sub

    ReadOnly Property AtEnd As Boolean
        Get
            Return p >= b.Length
        End Get
    End Property

    Sub Skip(ByVal n As Integer)
        p += n
    End Sub

    Function [Byte]() As Integer
        p += 1
        Return b(p - 1)
    End Function

    Function Word() As Integer
        p += 2
        Return b(p - 2) + b(p - 1) * 256
    End Function

    Function BVarChar() As String
        Dim n As Integer = [Byte]() * 2
        p += n
        Return Encoding.Unicode.GetString(b, p - n, n)
    End Function

    Function Value() As Object
        Dim type As Integer = [Byte]()
        Select Case type
            Case &HE7, &HEF, &HA7, &HAF
                Dim max As Integer = Word()
                p += 5
                Dim unicode As Boolean = type = &HE7 OrElse type = &HEF
                If max = &HFFFF Then Return PlpValue(unicode)
                Dim n As Integer = Word()
                If n = &HFFFF Then Return Nothing
                p += n
                Return If(unicode, Encoding.Unicode, Encoding.UTF8).GetString(b, p - n, n)
            Case &H26, &H68, &H6D
                [Byte]()
                Dim n As Integer = [Byte]()
                If n = 0 Then Return Nothing
                p += n
                Select Case If(type = &H6D, 10 + n, n)
                    Case 1 : Return CLng(b(p - 1))
                    Case 2 : Return CLng(BitConverter.ToInt16(b, p - n))
                    Case 4 : Return CLng(BitConverter.ToInt32(b, p - n))
                    Case 8 : Return BitConverter.ToInt64(b, p - n)
                    Case 14 : Return CDbl(BitConverter.ToSingle(b, p - n))
                    Case Else : Return BitConverter.ToDouble(b, p - n)
                End Select
        End Select
        ' Parameters of other types, such as datetime, decimal or uniqueidentifier, end here,
        ' though SQL Server accepts them.
        Throw New NotSupportedException("parameter type " & type)
    End Function

    Private Function PlpValue(ByVal unicode As Boolean) As String
        Dim total As Long = BitConverter.ToInt64(b, p)
        p += 8
        If total = -1 Then Return Nothing
        Dim m As New MemoryStream
        Do
            Dim n As Integer = BitConverter.ToInt32(b, p)
            p += 4
            If n = 0 Then Exit Do
            m.Write(b, p, n)
            p += n
        Loop
        Return If(unicode, Encoding.Unicode, Encoding.UTF8).GetString(m.ToArray())
    End Function
End Class
