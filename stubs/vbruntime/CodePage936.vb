' Stand-in for one member of Visual Basic's runtime, Asc, which under Mono reads a character in
' UTF-8 and answers 63 ("?") for a Chinese one. As on the Chinese Windows (ANSI code page 936)
' that the program was written for, a double-byte character gives its two bytes as one signed
' 16-bit number, lead byte first.
Module CodePage936
    Function Asc(ByVal s As String) As Integer
        Dim b() As Byte = System.Text.Encoding.GetEncoding(936).GetBytes(s.Substring(0, 1))
        If b.Length = 1 Then Return b(0)
        Return BitConverter.ToInt16(New Byte() {b(1), b(0)}, 0)
    End Function
End Module
