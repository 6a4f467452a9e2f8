' Stand-in for the mcTools MARC library: McToolsClass takes one record in ISO 2709 (leader,
' directory, Chr(30) after the directory and after each field, Chr(31) before each subfield code,
' Chr(29) at the end) and returns a subfield by tag and code, such as "010a" or "200f".
Namespace mcTools
    Public Class McToolsClass
        Private fields As New List(Of KeyValuePair(Of String, String))

        ''' <summary>
        ''' The record to read; the fields are paired with the directory's tags in order.
        ''' </summary>
        Public WriteOnly Property StandardMc As String
            Set(ByVal value As String)
                fields.Clear()
                Dim parts() As String = If(value, "").TrimEnd(Chr(29)).Split(Chr(30))
                If parts(0).Length < 24 Then Return
                Dim directory As String = parts(0).Substring(24)
                For i As Integer = 0 To Math.Min(directory.Length \ 12, parts.Length - 1) - 1
                    fields.Add(New KeyValuePair(Of String, String)(directory.Substring(i * 12, 3), parts(i + 1)))
                Next
            End Set
        End Property

        ''' <summary>
        ''' The first subfield with the code in the first field with the tag; "" when there is none.
        ''' </summary>
        Public Function GetMcItem(ByVal item As String) As String
            For Each f As KeyValuePair(Of String, String) In fields
                If f.Key <> item.Substring(0, 3) Then Continue For
                For Each subfield As String In f.Value.Split(Chr(31)).Skip(1)
                    If subfield.StartsWith(item.Substring(3, 1)) Then Return subfield.Substring(1)
                Next
            Next
            Return ""
        End Function
    End Class
End Namespace
