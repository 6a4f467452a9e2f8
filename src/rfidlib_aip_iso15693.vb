Imports System.Runtime.InteropServices
''' <summary>
''' Declares entry points of rfidlib_aip_iso15693.dll. ExactSpelling requires the export names to
''' match exactly, and SetLastError keeps the native error for Marshal.GetLastWin32Error after a
''' call.
''' </summary>
Module rfidlib_aip_iso15693

	''' <summary>
	''' With readSecSta = 1 every block comes with its security status byte first, 5 bytes a block.
	''' </summary>
	<DllImport("rfidlib_aip_iso15693.dll", ExactSpelling:=True, SetLastError:=True)>
	Public Function ISO15693_ReadMultiBlocks(ByVal hreader As UIntPtr, ByVal hTag As UIntPtr, ByVal readSecSta As Integer, ByVal blkAddr As UInt32, ByVal numOfBlksToRead As UInt32, ByRef numOfBlksRead As UInt32, ByVal bufBlockDat As Byte(), ByVal nSize As UInt32, ByRef bytesBlkDatRead As UInt32) As Integer
	End Function

	''' <summary>
	''' bytesToWrite is passed alongside the array because a marshalled Byte() reaches native code
	''' without its length.
	''' </summary>
	<DllImport("rfidlib_aip_iso15693.dll", ExactSpelling:=True, SetLastError:=True)>
	Public Function ISO15693_WriteSingleBlock(ByVal hreader As UIntPtr, ByVal hTag As UIntPtr, ByVal blkAddr As UInt32, ByVal newBlkData As Byte(), ByVal bytesToWrite As UInt32) As Integer
	End Function
End Module
