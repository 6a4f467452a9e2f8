' Stand-in for the ISO 15693 tag library (rfidlib_aip_iso15693 and its DLL). No reader is attached
' here: every call answers with an error code and reads no data.
Public Class rfidlib_aip_iso15693
    Public Shared Function ISO15693_ReadMultiBlocks(ByVal hreader As UIntPtr, ByVal hTag As UIntPtr, ByVal readSecSta As Integer, ByVal blkAddr As UInt32, ByVal numOfBlksToRead As UInt32, ByRef numOfBlksRead As UInt32, ByVal bufBlockDat As Byte(), ByVal nSize As UInt32, ByRef bytesBlkDatRead As UInt32) As Integer
        numOfBlksRead = 0
        bytesBlkDatRead = 0
        Return -1
    End Function

    Public Shared Function ISO15693_WriteSingleBlock(ByVal hreader As UIntPtr, ByVal hTag As UIntPtr, ByVal blkAddr As UInt32, ByVal newBlkData As Byte(), ByVal bytesToWrite As UInt32) As Integer
        Return -1
    End Function
End Class
