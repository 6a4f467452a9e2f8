' Exposes two rfidlib_data_node.dll exports, using Ansi marshaling and exact spelling, so no A or
' W suffixed name is looked up.
Imports System.Runtime.InteropServices
Imports System.Text
Module rfidlib_data_node

	<DllImport("rfidlib_data_node.dll", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)>
	Public Function DNODE_GetLibVersion(ByVal buf As StringBuilder, ByVal nSize As UInt32) As UInt32
	End Function

	''' <summary>
	''' SetLastError lets Marshal.GetLastWin32Error read the native error after this call.
	''' </summary>
	<DllImport("rfidlib_data_node.dll", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)>
	Public Function DNODE_Destroy(ByVal dn As System.UIntPtr) As Int32
	End Function
End Module
