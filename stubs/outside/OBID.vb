' Stand-in for the OBID reader library (FedmIscReader, FedmTableItem, FeUsb) that drives a USB RFID
' reader. No reader is attached here: connecting fails, a protocol call answers with an error status
' and the tag table stays empty, so the program's code runs as it does with no reader plugged in.
Namespace OBID
    Public Class FeUsb
    End Class

    Public Class FedmTableItem
        Public Sub SetData(ByVal id As Long, ByVal value As Object)
        End Sub
        Public Sub SetData(ByVal id As Long, ByVal index As Integer, ByVal value As Byte())
        End Sub
        Public Sub GetData(ByVal id As Long, ByRef value As Byte)
        End Sub
        Public Sub GetData(ByVal id As Long, ByVal index As Integer, ByRef value As Byte())
        End Sub
    End Class

    Public Class FedmIscReader
        Public Sub SetTableSize(ByVal table As Integer, ByVal size As Integer)
        End Sub
        Public Sub ConnectUSB(ByVal deviceID As Long)
            Throw New InvalidOperationException("No USB reader " & deviceID & " is attached.")
        End Sub
        Public Sub ReadReaderInfo()
        End Sub
        Public Sub SetData(ByVal id As String, ByVal value As Object)
        End Sub
        Public Sub ResetTable(ByVal table As Integer)
        End Sub
        Public Function SendProtocol(ByVal command As Integer) As Integer
            Return -1
        End Function
        Public Function GetTableLength(ByVal table As Integer) As Integer
            Return 0
        End Function
        Public Sub GetTableData(ByVal index As Integer, ByVal table As Integer, ByVal id As Long, ByRef value As Object)
        End Sub
        Public Sub SetTableData(ByVal index As Integer, ByVal table As Integer, ByVal id As Long, ByVal value As Object)
        End Sub
        Public Function FindTableIndex(ByVal start As Integer, ByVal table As Integer, ByVal id As Long, ByVal value As String) As Integer
            Return -1
        End Function
        Public Function GetTableItem(ByVal index As Integer, ByVal table As Integer) As FedmTableItem
            Return New FedmTableItem
        End Function
        Public Sub SetTableItem(ByVal index As Integer, ByVal item As FedmTableItem)
        End Sub
    End Class
End Namespace
