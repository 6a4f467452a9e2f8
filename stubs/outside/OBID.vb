' Stand-in for the OBID reader library (FedmIscReader, FedmTableItem, FeUsb) that drives a USB RFID
' reader. It plays one USB reader with ISO 15693 tags in its field, described by the file that the
' environment variable OBID_READER names: a line "device N" gives the reader's USB device id, and
' every other line a tag: its UID in hex, then its AFI, DSFID and 4-byte blocks in hex if it has
' any set (28 blocks, all 0, when it has not). With no such file no reader is attached. Writes to a
' tag are saved to the file. Every command but the inventory addresses the tag whose UID was set.
Namespace OBID
    Public Class FeUsb
    End Class

    ''' <summary>
    ''' A row of the reader's tag table: what a command left for its tag, or what the caller set.
    ''' </summary>
    Public Class FedmTableItem
        Private ReadOnly data As New Dictionary(Of String, Object)

        Public Sub SetData(ByVal id As Long, ByVal value As Object)
            data(CStr(id)) = value
        End Sub
        Public Sub SetData(ByVal id As Long, ByVal index As Integer, ByVal value As Byte())
            data(id & "/" & index) = value
        End Sub
        Public Sub GetData(ByVal id As Long, ByRef value As Byte)
            value = CByte(Item(CStr(id)))
        End Sub
        Public Sub GetData(ByVal id As Long, ByVal index As Integer, ByRef value As Byte())
            value = Item(id & "/" & index)
        End Sub

        Friend Function Item(ByVal key As String) As Object
            Return If(data.ContainsKey(key), data(key), Nothing)
        End Function
    End Class

    Public Class FedmIscReader
        Private Const TR_TYPE As Long = 134217729L, SNR As Long = 134217730L, AFI As Long = 134217739L, DSFID As Long = 134217740L
        Private Const RX_DB As Long = 67108865L, TX_DB As Long = 67108866L, DB_SIZE As Long = 67108868L
        Private Const BLOCK_SIZE As Integer = 4

        Private Class Tag
            Public Uid As String
            Public Afi As Byte
            Public Dsfid As Byte
            Public Blocks(27)() As Byte
        End Class

        Private ReadOnly params As New Dictionary(Of String, Object)
        Private ReadOnly table As New List(Of FedmTableItem)
        Private ReadOnly tags As New List(Of Tag)
        Private tableSize As Integer
        Private file As String
        Private device As Long

        Public Sub SetTableSize(ByVal table As Integer, ByVal size As Integer)
            tableSize = size
        End Sub

        Public Sub ConnectUSB(ByVal deviceID As Long)
            file = Environment.GetEnvironmentVariable("OBID_READER")
            If String.IsNullOrEmpty(file) OrElse Not IO.File.Exists(file) Then Throw New InvalidOperationException("No USB reader is attached.")
            For Each line As String In IO.File.ReadAllLines(file)
                Dim parts() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                If parts.Length = 0 Then Continue For
                If parts(0) = "device" Then
                    device = CLng(parts(1))
                    Continue For
                End If
                Dim t As New Tag With {.Uid = parts(0).ToUpper()}
                If parts.Length > 2 Then
                    t.Afi = Convert.ToByte(parts(1), 16)
                    t.Dsfid = Convert.ToByte(parts(2), 16)
                End If
                For i As Integer = 0 To t.Blocks.Length - 1
                    t.Blocks(i) = If(parts.Length > 3 + i, BitConverter.GetBytes(Convert.ToUInt32(parts(3 + i), 16)).Reverse().ToArray(), New Byte(BLOCK_SIZE - 1) {})
                Next
                tags.Add(t)
            Next
            If device <> deviceID Then
                tags.Clear()
                Throw New InvalidOperationException("No USB reader " & deviceID & " is attached.")
            End If
        End Sub

        Public Sub ReadReaderInfo()
        End Sub

        Public Sub SetData(ByVal id As String, ByVal value As Object)
            params(id) = value
        End Sub

        Public Sub ResetTable(ByVal table As Integer)
            Me.table.Clear()
        End Sub

        ''' <summary>
        ''' Runs the ISO host command (0xB0) that the parameters describe: 01 inventory, 23 read
        ''' blocks, 24 write blocks, 27 write AFI, 29 write DSFID, 2B get system information.
        ''' Returns 0, or 1 when the addressed tag is not in the field or not in the table.
        ''' </summary>
        Public Function SendProtocol(ByVal command As Integer) As Integer
            Dim cmd As Integer = CInt(Param("03 10 08 00 01 00 00"))
            If cmd = &H1 Then
                For Each t As Tag In tags.Take(tableSize)
                    Dim found As New FedmTableItem
                    found.SetData(SNR, t.Uid)
                    found.SetData(TR_TYPE, CByte(3))
                    table.Add(found)
                Next
                Return 0
            End If
            Dim uid As String = CStr(Param("03 10 110 00 96 00 00"))
            Dim target As Tag = tags.Find(Function(t) t.Uid = uid)
            Dim index As Integer = FindTableIndex(0, 2, SNR, uid)
            If target Is Nothing OrElse index < 0 Then Return 1
            Dim row As FedmTableItem = table(index)
            Dim first As Integer = CInt(Param("03 10 09 03 01 00 00")), count As Integer = CInt(Param("03 10 09 04 01 00 00"))
            Select Case cmd
                Case &H23
                    row.SetData(DB_SIZE, CByte(BLOCK_SIZE))
                    For i As Integer = first To first + count - 1
                        row.SetData(RX_DB, i, CType(target.Blocks(i).Clone(), Byte()))
                    Next
                Case &H24
                    For i As Integer = first To first + count - 1
                        Array.Copy(CType(row.Item(TX_DB & "/" & i), Byte()), target.Blocks(i), BLOCK_SIZE)
                    Next
                Case &H27
                    target.Afi = CByte(row.Item(CStr(AFI)))
                Case &H29
                    target.Dsfid = CByte(row.Item(CStr(DSFID)))
                Case &H2B
                    row.SetData(AFI, target.Afi)
                    row.SetData(DSFID, target.Dsfid)
            End Select
            Save()
            Return 0
        End Function

        Public Function GetTableLength(ByVal table As Integer) As Integer
            Return Me.table.Count
        End Function
        Public Sub GetTableData(ByVal index As Integer, ByVal table As Integer, ByVal id As Long, ByRef value As Object)
            value = Me.table(index).Item(CStr(id))
        End Sub
        Public Sub SetTableData(ByVal index As Integer, ByVal table As Integer, ByVal id As Long, ByVal value As Object)
            Me.table(index).SetData(id, value)
        End Sub
        Public Function FindTableIndex(ByVal start As Integer, ByVal table As Integer, ByVal id As Long, ByVal value As String) As Integer
            For i As Integer = start To Me.table.Count - 1
                If CStr(Me.table(i).Item(CStr(id))) = value Then Return i
            Next
            Return -1
        End Function
        Public Function GetTableItem(ByVal index As Integer, ByVal table As Integer) As FedmTableItem
            Return Me.table(index)
        End Function
        Public Sub SetTableItem(ByVal index As Integer, ByVal item As FedmTableItem)
            table(index) = item
        End Sub

        Private Function Param(ByVal id As String) As Object
            Return If(params.ContainsKey(id), params(id), Nothing)
        End Function

        Private Sub Save()
            Dim lines As New List(Of String) From {"device " & device}
            For Each t As Tag In tags
                lines.Add(t.Uid & " " & t.Afi.ToString("X2") & " " & t.Dsfid.ToString("X2") & " " & String.Join(" ", t.Blocks.Select(Function(b) BitConverter.ToString(b).Replace("-", ""))))
            Next
            IO.File.WriteAllLines(file, lines)
        End Sub
    End Class
End Namespace
