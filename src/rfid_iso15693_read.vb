''' <summary>
''' Reads one named field from an ISO 15693 tag as text. Iso_read maps the name to a start block and
''' block count, fills a byte buffer through rfidlib_aip_iso15693.ISO15693_ReadMultiBlocks, and
''' hextostring with ConvertHexToString turns each returned block back into characters. The block
''' ranges are the ones rfid_iso15693_write uses.
''' </summary>
Public Class rfid_iso15693_read
    Public Function Iso_read(ByVal hreader As UIntPtr, ByVal hTag As UIntPtr, ByVal send As String) As String

        Dim value As String = ""

        Dim buffer As Byte()
        Dim Data As Integer
        Dim DataLen As Integer
        Dim blocksRead As UInt32
        Dim bufferSize As UInt32
        Dim ReadDataLen As UInt32
        Dim blocks As UInt32
        Dim blen As UInt32
        Dim result As Integer


        blocksRead = 0
        ' An unrecognized send leaves Data and DataLen at 0, so the read asks for zero blocks
        ' starting at block 0.
        If send = ("txmh") Then
            Data = 0 '读取条形码单元块开始地址
            DataLen = 4 '读取条形码单元块长度
        End If
        If send = ("list") Then
            Data = 4
            DataLen = 4
        End If
        If send = ("ltem") Then
            Data = 8
            DataLen = 1
        End If
        If send = ("mk") Then
            Data = 9
            DataLen = 1
        End If
        If send = ("wxlx") Then
            Data = 10
            DataLen = 1
        End If
        If send = ("gc") Then
            Data = 11
            DataLen = 1
        End If

        If send = ("ssh") Then
            Data = 12
            DataLen = 8
        End If

        blocks = Data
        blen = DataLen

        ' New Byte(40) holds 41 bytes, enough for the 40 that ssh needs under the
        ' 10-digit-per-block layout hextostring expects.
        buffer = New Byte(40) {}
        bufferSize = buffer.GetLength(0)
        ReadDataLen = 0

        result = rfidlib_aip_iso15693.ISO15693_ReadMultiBlocks(hreader, hTag, 1, blocks, blen, blocksRead, buffer, bufferSize, ReadDataLen)

        Dim temp As String
        ' Only the first ReadDataLen bytes become hex. If it is still 0 after the call, temp is
        ' empty and an empty string is returned.
        temp = (BitConverter.ToString(buffer, 0, ReadDataLen)).Replace("-", String.Empty)
        If temp = ("") Then
            value = temp
        End If
        If Len(temp) > 0 Then
            value = hextostring(temp, CInt(blen))
        End If
        Return value

    End Function
    ''' <summary>
    ''' Takes k blocks of 8 digits, skipping 2 digits before each, so block i starts at digit
    ''' i*10+2. With k = 2, digits 2–9 and 12–19 are used. str must hold at least 10*k digits or
    ''' Substring throws, and all-zero blocks are dropped.
    ''' </summary>
    Public Function hextostring(ByVal str As String, ByVal k As Integer) As String
        Dim temp As String = String.Empty
        Dim st As String
        For i As Integer = 0 To k - 1
            st = str.Substring(i * 10 + 2, 8)
            If st <> "00000000" Then
                ' Every "00" is removed before decoding, so 35000000 becomes 35 and yields "5".
                st = Replace(st, "00", "")
                st = ConvertHexToString(st)
                temp += st
            End If
        Next
        hextostring = temp
    End Function
    ''' <summary>
    ''' Decodes two hex digits at a time into one character, so 3132 gives "12". It stops early when
    ''' exactly "00" is left.
    ''' </summary>
    Function ConvertHexToString(ByVal HexValue As String) As String
        Dim StrValue As String = ""
        Dim End_Sign As Boolean
        While HexValue.Length > 0
            StrValue += System.Convert.ToChar(System.Convert.ToUInt32(HexValue.Substring(0, 2), 16)).ToString()
            HexValue = HexValue.Substring(2, HexValue.Length - 2)
            If HexValue = "00" Then

                End_Sign = True
            End If
            If End_Sign = True Then
                Exit While
            End If
        End While
        Return StrValue
    End Function
End Class

''' <summary>
''' Named Integer codes for the application protocol, tag type, inventory mode and seek method; the
''' code above references none of them.
''' </summary>
Public Class rfidlib
    '   @ brief Application protocol id.
    '   0 NO AP.
    '   1 ISO15693.
    Public Const RFID_APL_UNKNOWN_ID As Integer = 0
    Public Const RFID_APL_ISO15693_ID As Integer = 1

    '   @ brief iso15693 picc type.
    '   0 unknown picc.
    '   1 iso15693 picc.
    Public Const RFID_UNKNOWN_PICC_ID As Integer = 0
    Public Const RFID_ISO15693_PICC_ICODE_SLI_ID As Integer = 1
    Public Const RFID_ISO15693_PICC_TI_HFI_PLUS_ID As Integer = 2
    Public Const RFID_ISO15693_PICC_ST_M24LRXX_ID As Integer = 3
    Public Const RFID_ISO15693_PICC_FUJ_MB89R118C_ID As Integer = 4
    Public Const RFID_ISO15693_PICC_ST_M24LR64_ID As Integer = 5
    Public Const RFID_ISO15693_PICC_ST_M24LR16E_ID As Integer = 6
    Public Const RFID_ISO15693_PICC_ICODE_SLIX_ID As Integer = 7
    Public Const RFID_ISO15693_PICC_TIHFI_STANDARD_ID As Integer = 8
    Public Const RFID_ISO15693_PICC_TIHFI_PRO_ID As Integer = 9

    '   @ brief Inventory flag
    '   1 Create new inventory
    '   2 Continue inventory
    Public Const AI_TYPE_NEW As Integer = &H1
    Public Const AI_TYPE_CONTINUE As Integer = &H2

    'Tag seek method
    '   0 No seek method
    '   1 First tag
    '   2 Next Tag
    '   3 Last tag
    Public Const RFID_NO_SEEK As Integer = 0
    Public Const RFID_SEEK_FIRST As Integer = 1
    Public Const RFID_SEEK_NEXT As Integer = 2
    Public Const RFID_SEEK_LAST As Integer = 3
End Class
