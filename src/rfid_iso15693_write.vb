' Stores text in a named field of an ISO 15693 tag. Iso_Write turns the text into character-code
' hex digits with ConvertStringToHex, pads them, and cuts them into 8-digit pieces.
' StringToByteArrayFastest and GetHexVal convert each piece to 4 bytes, which
' rfidlib_aip_iso15693.ISO15693_WriteSingleBlock writes block by block. Field names and block
' ranges match rfid_iso15693_read.
Imports System.Runtime.InteropServices

Public Class rfid_iso15693_write
    Private rfid_wite_ini As New rfid_ini_write

    ''' <summary>
    ''' Each block holds 4 bytes. The text is hex-encoded and padded with as many zero digits as the
    ''' field holds, and exactly DataLen blocks are written from Data, so longer text is cut off.
    ''' For example, txmh "12345" writes 31323334, 35000000, 00000000, 00000000. An unknown send
    ''' value writes nothing. Returns 0, or the status of the first block write that fails, after
    ''' which no further block is written.
    ''' </summary>
    Public Function Iso_Write(ByVal hreader As UIntPtr, ByVal hTag As UIntPtr, ByVal iso_data As String, ByVal send As String) As Integer

        ' AscW with {0:X2} gives at least two digits per character, so a code above FF takes more:
        ' U+4E2D gives 4E2D and fills two bytes of the field.
        iso_data = ConvertStringToHex(iso_data)

        Dim i As Integer
        Dim Data As Integer
        Dim DataLen As Integer
        Dim blockSize As UInt32
        Dim result As Integer
        Dim WriteData As Byte()
        Dim tt As String
        tt = iso_data

        If send = ("txmh") Then


            Data = 0 '条形码单元块开始地址
            DataLen = 4 '条形码单元块长度
            tt = tt & "00000000000000000000000000000000"
        End If
        If send = ("list") Then


            Data = 4
            DataLen = 4
            tt = tt & "00000000000000000000000000000000"
        End If
        If send = ("ltem") Then


            Data = 8
            DataLen = 1
            tt = tt & "00000000"
        End If
        If send = ("mk") Then


            Data = 9
            DataLen = 1
            tt = tt & "00000000"
        End If
        If send = ("wxlx") Then


            Data = 10
            DataLen = 1
            tt = tt & "00000000"
        End If
        If send = ("gc") Then

            Data = 11
            DataLen = 1
            tt = tt & "00000000"
        End If
        If send = ("ssh") Then


            Data = 12
            DataLen = 8
            tt = tt & "0000000000000000000000000000000000000000000000000000000000000000"
        End If


        ' Block i takes the 8 digits at (i - Data) * 8 of the padded text. For ltem with "AB", tt
        ' is 414200000000 and block 8 gets 41420000.
        For i = Data To Data + (DataLen - 1)

            Dim g As String
            g = tt.Substring((i - Data) * 8, 8)
            WriteData = StringToByteArrayFastest(g)


            ' Always 4 here, since each piece is 8 digits.
            blockSize = WriteData.GetLength(0)

            result = rfidlib_aip_iso15693.ISO15693_WriteSingleBlock(hreader, hTag, CType(i, UInt32), WriteData, blockSize)
            If result <> 0 Then Exit For

        Next
        Return result
    End Function
    Function ConvertStringToHex(ByVal asciiString As String) As String
        Dim hex As String = ""
        For Each c As Char In asciiString
            Dim tmp As Integer = AscW(c)
            hex += String.Format("{0:X2}", tmp)
        Next
        Return hex
    End Function
    Function ConvertHexToString(ByVal HexValue As String) As String
        Dim StrValue As String = ""
        While HexValue.Length > 0
            StrValue += Convert.ToChar(Convert.ToUInt32(HexValue.Substring(0, 2), 16)).ToString()
            HexValue = HexValue.Substring(2, HexValue.Length - 2)

        End While
        Return StrValue
    End Function
    ''' <summary>
    ''' Turns an even-length hex string into half as many bytes, so 41420000 becomes 41 42 00 00. An
    ''' empty string gives an empty array, because New Byte(-1) has no elements.
    ''' </summary>
    Public Shared Function StringToByteArrayFastest(ByVal hex As String) As Byte()
        If hex.Length Mod 2 = 1 Then

            Throw New Exception("The binary key cannot have an odd number of digits")
        End If
        Dim arr As Byte() = New Byte((hex.Length - 1) >> 1) {}

        Dim i As Integer = 0
        While i < (hex.Length >> 1)

            ' The first digit of each pair is the high nibble: for "AB", 10 << 4 plus 11 gives
            ' 171.
            arr(i) = CType(Convert.ToByte(GetHexVal(hex(i << 1)) << 4) + GetHexVal(hex((i << 1) + 1)), Byte)

            Threading.Interlocked.Increment(i)
        End While

        Return arr
    End Function

    ''' <summary>
    ''' Subtracts 48 below code 58 and 55 otherwise, so '0' gives 0 and 'F' (70) gives 15. A
    ''' lowercase 'a' (97) gives 42, which is outside 0–15.
    ''' </summary>
    Public Shared Function GetHexVal(ByVal hex As Char) As Integer
        Dim val As Integer = AscW(hex)
        'For uppercase A-F letters:
        Return val - (If(val < 58, 48, 55))
    End Function

End Class
