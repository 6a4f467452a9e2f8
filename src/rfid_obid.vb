#Region "使用系统库"
Imports System.Text                     '使用编码
Imports System.IO                       '使用文件流
Imports System.Data                     '使用DATASET控件
Imports System.Data.OleDb               '使用access数据库
Imports System.Data.Odbc                'ODBC
Imports System.Data.SqlClient           'sql2000数据库      
Imports System.Threading
Imports OBID
#End Region
Public Class rfid_obid
    Private UsbPort As FeUsb
    ''' <summary>
    ''' Holds open readers keyed by USB device id. open adds entries, and the three inventory
    ''' functions look one up and make it the current reader.
    ''' </summary>
    Private map As New SortedList
    Private devID As Long
    Private rfid_ini_read As New rfid_ini_read
    ''' <summary>
    ''' Path of the INI file under the application's startup folder; write_mr102usb reads
    ''' rfid_uid_gc from it.
    ''' </summary>
    Private app As String = Application.StartupPath & "\config\config.ini"
    ''' <summary>
    ''' Holds the current reader, which only the three inventory functions assign. write_mr102usb,
    ''' afi, disf and the getsysteminfo functions use it directly, so an inventory call must come
    ''' first or they fail on Nothing.
    ''' </summary>
    Private reader As OBID.FedmIscReader
#Region "USB模式"
    ''' <summary>
    ''' Sizes table 2 to 128 entries and stores the reader only after ConnectUSB succeeds. All
    ''' exceptions are swallowed, so a failed connect leaves no map entry. Opening an id already
    ''' mapped throws in map.Add, which keeps the first reader.
    ''' </summary>
    Public Sub open(ByVal DeviceID As Integer)
        Dim reader As New OBID.FedmIscReader
        reader.SetTableSize(2, 128)
        Try
            reader.ConnectUSB(DeviceID)
            map.Add(DeviceID, reader)
            reader.ReadReaderInfo()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns "0" when the inventory finds no row, "2" for more than one, and otherwise the single
    ''' row's table-2 value. An unknown DeviceID makes IndexOfKey return -1, GetByIndex throw, and
    ''' the result "-1".
    ''' </summary>
    Public Function Inventory_usb_only(ByVal DeviceID As Integer) As String
        Dim g As String = ""
        Try
            Dim data1(0) As String
            Dim index As Integer = map.IndexOfKey(DeviceID)
            reader = map.GetByIndex(index)
            reader.SetData("03 10 08 00 01 00 00", 1L)
            reader.SetData("03 10 08 01 01 00 00", 0L)
            reader.ResetTable(2)
            reader.SendProtocol(&HB0)
            Dim table_num As Integer = reader.GetTableLength(2)
            If table_num = 0 Then
                g = "0"
            End If
            If table_num > 1 Then
                g = "2"
            End If
            If table_num = 1 Then
                ' ReDim data1(1) gives two slots, but with exactly one row only data1(0) is
                ' filled.
                ReDim data1(table_num)
                Console.WriteLine(reader.GetTableLength(2))
                Dim i = 0
                While i < reader.GetTableLength(2)
                    reader.GetTableData(i, 2, 134217730L, data1(i))
                    g = data1(i)
                    i = i + 1
                End While
            End If
        Catch ex As Exception
            g = "-1"
        End Try
        Return g
    End Function
    ''' <summary>
    ''' Sends the same request as Inventory_usb_only but joins every row's value with no separator,
    ''' so two tags give one long string and no tag gives "".
    ''' </summary>
    Public Function Inventory_usb(ByVal DeviceID As Integer) As String
        Dim g As String = ""
        Try
            Dim data1(0) As String
            Dim index As Integer = map.IndexOfKey(DeviceID)
            reader = map.GetByIndex(index)
            reader.SetData("03 10 08 00 01 00 00", 1L)
            reader.SetData("03 10 08 01 01 00 00", 0L)
            reader.ResetTable(2)
            reader.SendProtocol(&HB0)
            Dim table_num As Integer = reader.GetTableLength(2)
            ReDim data1(table_num)
            Console.WriteLine(reader.GetTableLength(2))
            Dim i = 0
            While i < reader.GetTableLength(2)
                reader.GetTableData(i, 2, 134217730L, data1(i))
                g += data1(i)
                i = i + 1
            End While
        Catch ex As Exception
            g = "-1"
        End Try
        Return g
    End Function
    ''' <summary>
    ''' Looks up uid in the current reader's table 2. It builds 104 hex digits (32+32+8+8+8+8+8),
    ''' that is 52 bytes, and writes them as 13 blocks of 4 bytes from block 0. Because 13 × 4 = 52,
    ''' rfidwz and rfidcd must change together with these field widths.
    ''' </summary>
    Public Sub write_mr102usb(ByVal uid As String, ByVal ssh1 As String, ByVal wx As String, ByVal fpdz As String, ByVal txm As String)
        Dim hex_value As String, hex_value1 As String
        Dim rfidzt As Integer = 1, rfidwz As Integer = 13, rfidwx As Integer = 0, rfidcd As Integer = 4
        Dim wx1 As String
        reader.SetData("03 10 08 00 01 00 00", 36L)
        reader.SetData("03 10 09 04 01 00 00", rfidwz)
        reader.SetData("03 10 09 03 01 00 00", rfidwx)
        reader.SetData("03 10 08 01 01 00 00", rfidzt)
        reader.SetData("03 10 110 00 96 00 00", uid)
        reader.SetData("03 10 09 05 01 00 00", rfidcd)
        Dim table_index As Integer = reader.FindTableIndex(0, 2, 134217730L, uid)
        Dim myTableItem As OBID.FedmTableItem = reader.GetTableItem(table_index, 2)
        '图书标题
        txm = ConvertStringToHex(txm)
        ' Padding before Mid keeps the field at exactly 32 digits: "AB" becomes "4142" plus zeros,
        ' and text longer than 16 single-byte characters is cut to its first 16.
        txm += "00000000000000000000000000000000"
        hex_value = Mid(txm, 1, 32)
        '图书副标题
        hex_value1 = ConvertStringToHex("")
        hex_value1 += "00000000000000000000000000000000"
        hex_value1 = Mid(hex_value1, 1, 32)
        '图书编号
        wx1 = rfid_ini_read.rfid_uid_gc(app).ToString.Trim
        Dim hex_value3 As String = ConvertStringToHex(wx1)
        hex_value3 += "00000000"
        hex_value3 = Mid(hex_value3, 1, 8)
        '责任者作者
        Dim hex_value4 As String = ConvertStringToHex("MK")
        hex_value4 += "00000000"
        hex_value4 = Mid(hex_value4, 1, 8)
        '文献档案号
        wx = ConvertStringToHex(wx)
        wx += "00000000"
        wx = Mid(wx, 1, 8)
        '分配地址
        fpdz = ConvertStringToHex(fpdz)
        fpdz += "00000000"
        fpdz = Mid(fpdz, 1, 8)
        '图书索书号
        ssh1 = ConvertStringToHex(ssh1)
        ssh1 += "00000000"
        ssh1 = Mid(ssh1, 1, 8)
        ' The order here is the byte order on the tag. The title takes blocks 0–3, which
        ' getsysteminfo_info_txm reads back with a = 0 and b = 4.
        Dim mc As String = hex_value + hex_value1 + hex_value3 + hex_value4 + wx + fpdz + ssh1
        Dim data_hex As Byte() = StringToByteArrayFastest(mc)
        Dim data_cur_page As Byte()
        Dim i As Integer
        Dim field As Long
        myTableItem.SetData(67108868L, rfidcd)
        For i = rfidwx To rfidwx + rfidwz - 1 Step 1
            ReDim data_cur_page(rfidcd - 1)
            ' Copies bytes i*4 through i*4+3 into the page for block i; for example, i = 2 takes
            ' bytes 8–11.
            Array.Copy(data_hex, i * rfidcd, data_cur_page, 0, rfidcd)
            field = 67108866L
            myTableItem.SetData(field, i, data_cur_page)
        Next
        reader.SetTableItem(table_index, myTableItem)
        reader.SendProtocol(&HB0)
    End Sub
    ''' <summary>
    ''' Each character becomes at least two uppercase hex digits of its code, so "A1" gives "4131".
    ''' Codes above FF give more digits, so such text fills a fixed-width field faster.
    ''' </summary>
    Public Function ConvertStringToHex(ByVal asciiString As String) As String
        Dim hex As [String] = ""
        Dim aChar As Char
        For Each aChar In asciiString
            Dim tmp As Integer = Convert.ToInt32(aChar)
            hex += [String].Format("{0:X2}", tmp)
        Next
        Return hex
    End Function
    Public Shared Function StringToByteArrayFastest(ByVal hex As String) As Byte()
        If hex.Length Mod 2 = 1 Then
            Throw New Exception("The binary key cannot have an odd number of digits")
        End If
        ' VB subtracts before shifting, so the upper bound is (Length-1)>>1: 104 digits give bound
        ' 51, which is 52 bytes.
        Dim arr As Byte() = New Byte(hex.Length - 1 >> 1) {}
        Dim i As Integer = 0
        While i < hex.Length >> 1
            ' The high digit is shifted left four bits and the low digit added, so "4D" gives 4*16
            ' + 13 = 77.
            arr(i) = CByte(Convert.ToByte(GetHexVal(hex(i << 1)) << 4) + GetHexVal(hex((i << 1) + 1)))
            Interlocked.Increment(i)
        End While

        Return arr
    End Function
    Public Shared Function GetHexVal(ByVal hex As Char) As Integer
        Dim val As Integer = Convert.ToInt32(hex)
        ' Codes 48–57 ('0'–'9') lose 48 and all others lose 55, so 'A' gives 10 and 'F' gives 15.
        ' Lowercase letters do not map to 10–15, and ConvertStringToHex's uppercase output never
        ' needs them to.
        Return val - If(val < 58, 48, 55)
    End Function
    ''' <summary>
    ''' Writes byte i into field 134217739 of the uid's table row, then sends the request. CType
    ''' throws OverflowException for i outside 0–255.
    ''' </summary>
    Public Sub afi(ByVal snr As String, ByVal i As Integer)
        Dim data As Byte = CType(i, Byte)
        reader.SetData("03 10 110 00 96 00 00", snr)
        Dim ta As Integer
        ta = reader.FindTableIndex(0, 2, 134217730L, snr)
        reader.SetTableData(ta, 2, 134217739L, data)
        reader.SetData("03 10 08 00 01 00 00", 39L)
        reader.SetData("03 10 08 01 01 00 00", 1L)
        reader.SendProtocol(&HB0)
    End Sub
    ''' <summary>
    ''' Follows the same steps as afi but uses field 134217740, the field that getsysteminfo_dsfid
    ''' reads back.
    ''' </summary>
    Public Sub disf(ByVal snr As String, ByVal i As Integer)
        Dim data As Byte = CType(i, Byte)
        reader.SetData("03 10 110 00 96 00 00", snr)
        Dim ta As Integer
        ta = reader.FindTableIndex(0, 2, 134217730L, snr)
        reader.SetTableData(ta, 2, 134217740L, data)
        reader.SetData("03 10 08 00 01 00 00", 41L)
        reader.SetData("03 10 08 01 01 00 00", 1L)
        reader.SendProtocol(&HB0)
    End Sub
    ''' <summary>
    ''' The later 0 overwrites the first value set on "03 10 08 01 01 00 00" before sending. The
    ''' function then reads the byte in field 134217739, which afi writes, and returns it as decimal
    ''' text, so 7 gives "7".
    ''' </summary>
    Public Function getsysteminfo_afi(ByVal uid As String) As String
        Dim g As Byte = Nothing
        Dim ta As Integer
        Dim sum As Integer = 1
        reader.SetData("03 10 08 01 01 00 00", sum)
        reader.SetData("03 10 110 00 96 00 00", uid)
        reader.SetData("03 10 08 00 01 00 00", 43L)
        reader.SetData("03 10 08 01 01 00 00", 0L)
        reader.SetData("03 10 08 01 01 00 03", 1L)
        reader.SendProtocol(&HB0)
        ta = reader.FindTableIndex(0, 2, 134217730L, uid)
        reader.GetTableData(ta, 2, 134217739L, g)
        Return CStr(g)
    End Function
    Public Function getsysteminfo_dsfid(ByVal uid As String) As Integer
        Dim g As Byte = Nothing
        Dim ta As Integer
        Dim sum As Integer = 1
        reader.SetData("03 10 08 01 01 00 00", sum)
        reader.SetData("03 10 110 00 96 00 00", uid)
        reader.SetData("03 10 08 00 01 00 00", 43L)
        reader.SetData("03 10 08 01 01 00 00", 0L)
        reader.SetData("03 10 08 01 01 00 03", 1L)
        reader.SendProtocol(&HB0)
        ta = reader.FindTableIndex(0, 2, 134217730L, uid)
        reader.GetTableData(ta, 2, 134217740L, g)
        Return CInt(g)
    End Function
    ''' <summary>
    ''' Reads b blocks starting at block a and joins their text, treating a block size of 0 as 4.
    ''' Each block passes through InsertData, which stops at the first zero byte, so the padding
    ''' written by write_mr102usb drops out.
    ''' </summary>
    Public Function getsysteminfo_info_txm(ByVal uid As String, ByVal a As Integer, ByVal b As Integer)
        Dim g As Byte = Nothing
        Dim ta As Integer, i As Integer
        Dim data1 As Byte()
        Dim sum As Integer = 1
        Dim id As String
        Dim field As Long
        Dim status As Integer

        Dim rfidwz As Integer, rfidwx As Integer
        id = ""
        field = 67108865L
        rfidwz = b
        rfidwx = a
        reader.SetData("03 10 08 01 01 00 00", 0L)
        '设置UID
        reader.SetData("03 10 110 00 96 00 00", uid)
        reader.SetData("03 10 08 00 01 00 00", 35L)
        reader.SetData("03 10 09 04 01 00 00", rfidwz)
        reader.SetData("03 10 08 01 01 00 00", sum)
        reader.SetData("03 10 09 03 01 00 00", rfidwx)
        status = reader.SendProtocol(&HB0)
        '开始构建对象数据
        ta = reader.FindTableIndex(0, 2, 134217730L, uid)
        Dim myTableItem As OBID.FedmTableItem = reader.GetTableItem(ta, 2)
        myTableItem.GetData(67108868L, g)

        If g = 0 Then
            g = 4
        End If
        Dim rfidsj1 As String
        '切分读取的数据，重新组装成字符串
        For i = 0 To rfidwz - 1
            myTableItem.GetData(field, rfidwx + i, data1)
            rfidsj1 = InsertData(CInt((rfidwx + i) * g), data1)
            id += rfidsj1
        Next
        Return id
    End Function
    ''' <summary>
    ''' Turns each byte into two hex digits and back into one character of that code, so 0x41 gives
    ''' "41" and then "A". Nothing gives "", and a zero byte ends the block.
    ''' </summary>
    Public Function InsertData(ByVal index As Integer, ByVal b As Byte()) As String
        Dim i As Integer
        Dim hex1 As String
        Dim result As String = ""
        If b Is Nothing Then
            Return result
        Else
            For i = 0 To b.Length - 1
                If b(i) = 0 Then Exit For
                hex1 = Trim(b(i).ToString("X"))
                If hex1.Length = 1 Then
                    hex1 = "0" + hex1
                End If
                hex1 = ConvertHexToString(hex1)
                result += hex1
            Next

        End If
        Return result
    End Function
    ''' <summary>
    ''' Converts two hex digits at a time to a character and stops early when the text left is
    ''' exactly "00"; empty input returns "".
    ''' </summary>
    Public Function ConvertHexToString(ByVal HexValue As String) As String

        Dim StrValue As String = ""
        Dim value As [Boolean]
        While HexValue.Length > 0
            StrValue += System.Convert.ToChar(System.Convert.ToUInt32(HexValue.Substring(0, 2), 16)).ToString()
            HexValue = HexValue.Substring(2, HexValue.Length - 2)
            If HexValue = "00" Then
                value = True
                Exit While
            ElseIf value = True Then
                Exit While
            End If
        End While

        Return StrValue

    End Function
    ''' <summary>
    ''' Repeats the inventory of Inventory_usb but also reads field 134217729 of each row into a. It
    ''' returns only the last row's value, "" when there is no tag, and "-1" on any error.
    ''' </summary>
    Public Function ReadActiveReader(ByVal DeviceID As Integer) As String
        Dim g As String = ""
        Try
            Dim index As Integer = map.IndexOfKey(DeviceID)
            reader = map.GetByIndex(index)
            Dim table_num As Integer
            Dim r_data As String() = Nothing
            Dim a As String() = Nothing
            reader.SetData("03 10 08 00 01 00 00", 1L)
            reader.SetData("03 10 08 01 01 00 00", 0L)
            reader.ResetTable(2)
            reader.SendProtocol(&HB0)
            table_num = reader.GetTableLength(2)
            r_data = New String(table_num) {}
            a = New String(table_num) {}
            Console.WriteLine(reader.GetTableLength(2))
            Dim i = 0
            While i < reader.GetTableLength(2)
                reader.GetTableData(i, 2, 134217730L, r_data(i))
                reader.GetTableData(i, 2, 134217729L, a(i))
                g = r_data(i)
                i = i + 1
            End While
        Catch ex As Exception
            g = "-1"
        End Try
        Return g
    End Function

#End Region
End Class
