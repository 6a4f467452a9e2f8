''' <summary>
''' Builds bibliographic record fields from cataloguing input and turns stored records back into
''' plain values. Each marcNNN builder returns a two-element array: the field body (indicators,
''' "$"-marked subfields, then "@") and a 12-character entry made of the tag, a four-digit length
''' from LenC and "00000". Title and name builders add an upper-case "$A", "$F" or "$G" subfield
''' whose text comes from GetDataFromhz. marc606 gets its heading from GetDataFromZTC; both helpers
''' query tables through DataBase. marc_text renders a delimited record as lines of tag, indicators
''' and |code:value, and marc_w parses those lines into an 18-slot array; GetDataFrompy and
''' getpychar map text to upper-case initial letters.
''' </summary>
Public Class marciso
    ''' <summary>
    ''' Parses the line form that marc_text produces, one field per line. Only tags 010, 200, 205,
    ''' 210, 215, 225, 330 and 690 are read, and only the listed subfield codes. Any value not found
    ''' stays "", so the result always has 18 entries and is never Nothing.
    ''' </summary>
    Public Function marc_w(ByVal marc As String) As String()
        Dim i As Integer, j As Integer
        Dim ISBN As String = ""
        Dim BINDING As String = ""
        Dim PRICE As String = ""
        Dim TITLEMAIN As String = ""
        Dim TITLEOTHER As String = ""
        Dim TITLECI As String = ""
        Dim TITLESTR As String = ""
        Dim MAJORPERSON As String = ""
        Dim OTHERPERSON As String = ""
        Dim EDITION As String = ""
        Dim PLACE As String = ""
        Dim PRESS As String = ""
        Dim PUBDATE As String = ""
        Dim PHYSICS As String = ""
        Dim SIZE As String = ""
        Dim SERIES As String = ""
        Dim CLASSNO As String = ""
        Dim ZHAIYAO As String = ""
        ' The slot numbers are fixed by the assignments after the loop. Callers index the result
        ' by position, so any new value must go at the end to keep the existing slots in place.
        Dim marc_arr As String() = New String(17) {}

        Dim fieldarr As String()
        Dim strstr As String
        Dim marcarray As String()
        ' marc_text ends each line with vbCrLf, so splitting on Chr(13) leaves a leading line feed
        ' on every later line. Trim removes that line feed before the tag is read.
        marcarray = marc.Split(Chr(13))
        For i = 0 To marcarray.Length - 1
            strstr = marcarray(i).ToString.Trim
            ' The tag is the first three characters of the trimmed line. Lines with any other tag,
            ' and blank lines, fall through the Select without changing anything.
            Select Case Mid(strstr, 1, 3)
                Case "010"
                    '国际标准书号
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    ' fieldarr(0) holds the tag and indicators, for example "010 ##". It starts
                    ' with a digit, so it never matches a subfield letter.
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            ' Position 3 skips the code letter and the colon that marc_text
                            ' writes. The length passed is the untrimmed piece's length, which is
                            ' never shorter than what remains, so the whole rest is taken.
                            ' Example: "a:X" gives "X".
                            ISBN = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "b" Then
                            BINDING = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "d" Then
                            PRICE = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                    Next
                ' When a tag or subfield appears more than once, each later occurrence overwrites
                ' the earlier one, so the last value wins.
                Case "200"
                    '题名及责任说明
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            TITLEMAIN = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "e" Then
                            TITLEOTHER = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "h" Then
                            TITLECI = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "i" Then
                            TITLESTR = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "f" Then
                            MAJORPERSON = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "g" Then
                            OTHERPERSON = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)
                        End If
                    Next
                Case "205"
                    '版本说明
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            EDITION = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If
                    Next
                ' Subfield d means different things under each tag: under 210 it fills PUBDATE,
                ' under 010 PRICE, and under 215 SIZE.
                Case "210"
                    '出版项
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            PLACE = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "c" Then
                            PRESS = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "d" Then
                            PUBDATE = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If
                    Next
                Case "215"
                    '载体形态
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            PHYSICS = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "d" Then
                            SIZE = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If
                    Next
                Case "225"
                    '丛书级责任说明
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            SERIES = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If

                    Next

                Case "690"
                    '排架号
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            CLASSNO = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If

                    Next

                Case "330"
                    '内容摘要
                    fieldarr = marcarray(i).ToString.Trim.Split("|")
                    For j = 0 To fieldarr.Length - 1
                        If Mid(fieldarr(j).ToString.Trim, 1, 1) = "a" Then
                            ZHAIYAO = Mid(fieldarr(j).ToString.Trim, 3, fieldarr(j).Length)

                        End If

                    Next


            End Select

        Next
        ' Result order: 0 ISBN, 1 BINDING, 2 PRICE, 3-8 the 200 subfields in the order a, e, h, i,
        ' f, g, 9 EDITION, 10-12 PLACE/PRESS/PUBDATE, 13-14 PHYSICS/SIZE, 15 SERIES, 16 CLASSNO,
        ' 17 ZHAIYAO.
        marc_arr(0) = ISBN
        marc_arr(1) = BINDING
        marc_arr(2) = PRICE
        marc_arr(3) = TITLEMAIN
        marc_arr(4) = TITLEOTHER
        marc_arr(5) = TITLECI
        marc_arr(6) = TITLESTR
        marc_arr(7) = MAJORPERSON
        marc_arr(8) = OTHERPERSON
        marc_arr(9) = EDITION
        marc_arr(10) = PLACE
        marc_arr(11) = PRESS
        marc_arr(12) = PUBDATE
        marc_arr(13) = PHYSICS
        marc_arr(14) = SIZE
        marc_arr(15) = SERIES
        marc_arr(16) = CLASSNO
        marc_arr(17) = ZHAIYAO
        Return marc_arr
    End Function

    ''' <summary>
    ''' A record as marc_data writes it (leader, directory, Chr(30) after the directory and after each
    ''' field, Chr(31) before each subfield code, Chr(29) at the end) as readable lines, one a field:
    ''' the tag, the indicators, then |code:value for each subfield; marc_w reads these lines back.
    ''' </summary>
    Public Function marc_text(ByVal marc As String) As String
        ' After the trailing Chr(29) is removed, parts(0) is the leader plus directory and each
        ' later part is one field. The Chr(30) after the last field leaves an empty final part.
        Dim parts() As String = marc.TrimEnd(Chr(29)).Split(Chr(30))
        ' A first part shorter than the 24-character leader cannot hold a directory, so the result
        ' is an empty string.
        If Len(parts(0)) < 24 Then Return ""
        Dim directory As String = parts(0).Substring(24)
        Dim lines As New System.Text.StringBuilder
        ' Each directory entry is 12 characters. Taking the smaller of the entry count and the
        ' field count keeps Substring and parts(i + 1) in range when the two disagree. Example: a
        ' 36-character directory with three fields gives 3 lines.
        For i As Integer = 0 To Math.Min(directory.Length \ 12, parts.Length - 1) - 1
            ' subfields(0) is the text before the first Chr(31), which is the field's indicators;
            ' a field without subfields prints only those.
            Dim subfields() As String = parts(i + 1).Split(Chr(31))
            ' Only the first three characters of each directory entry (the tag) are used. The
            ' length and start digits are ignored, so fields are matched to entries purely by
            ' order.
            lines.Append(directory.Substring(i * 12, 3) & " " & subfields(0))
            For j As Integer = 1 To subfields.Length - 1
                ' The first character is the subfield code and the rest is its value. An empty
                ' piece produces "|:" with no code.
                lines.Append("|" & Left(subfields(j), 1) & ":" & Mid(subfields(j), 2))
            Next
            lines.Append(vbCrLf)
        Next
        Return lines.ToString
    End Function

    ''' <summary>
    ''' Maps each character of the input through getpychar and joins the results. An empty string
    ''' gives "".
    ''' </summary>
    Public Function GetDataFrompy(ByVal sqlstr As String) As String
        Dim I As Integer, strTmp As String = ""
        Dim intLoop1 As Integer = 1
        Dim ML As Integer = Len(sqlstr)

        For I = intLoop1 To ML
            strTmp = strTmp & getpychar(Mid(sqlstr, I, 1))
        Next
        ' UCase also affects characters that getpychar returned unchanged, so lower-case Latin
        ' letters in the input come out upper-case.
        GetDataFrompy = UCase(strTmp)

    End Function


    ''' <summary>
    ''' Returns one upper-case letter for a character whose adjusted code falls in one of the bands
    ''' below; any other character is returned unchanged.
    ''' </summary>
    Public Function getpychar(ByVal as_char As String) As String
        Dim li_ascii As Object
        ' Under a double-byte code page, Asc returns a negative value for a two-byte character,
        ' and adding 65536 gives its unsigned two-byte code. Example: -20319 becomes 45217, which
        ' falls in the "A" band.
        li_ascii = 65536 + Asc(as_char)

        ' The bands run without gaps from 45217 to 55289, the last first-level character, and the
        ' first band that matches wins. A second-level character is returned unchanged.
        ' There are no bands for I, U or V, so those letters are never produced.
        If li_ascii >= 45217 And li_ascii <= 45252 Then
            getpychar = "A"
        ElseIf li_ascii >= 45253 And li_ascii <= 45760 Then
            getpychar = "B"
        ElseIf li_ascii >= 45761 And li_ascii <= 46317 Then
            getpychar = "C"
        ElseIf li_ascii >= 46318 And li_ascii <= 46825 Then
            getpychar = "D"
        ElseIf li_ascii >= 46826 And li_ascii <= 47009 Then
            getpychar = "E"
        ElseIf li_ascii >= 47010 And li_ascii <= 47296 Then
            getpychar = "F"
        ElseIf li_ascii >= 47297 And li_ascii <= 47613 Then
            getpychar = "G"
        ElseIf li_ascii >= 47614 And li_ascii <= 48118 Then
            getpychar = "H"
        ElseIf li_ascii >= 48119 And li_ascii <= 49061 Then
            getpychar = "J"
        ElseIf li_ascii >= 49062 And li_ascii <= 49323 Then
            getpychar = "K"
        ElseIf li_ascii >= 49324 And li_ascii <= 49895 Then
            getpychar = "L"
        ElseIf li_ascii >= 49896 And li_ascii <= 50370 Then
            getpychar = "M"
        ElseIf li_ascii >= 50371 And li_ascii <= 50613 Then
            getpychar = "N"
        ElseIf li_ascii >= 50614 And li_ascii <= 50621 Then
            getpychar = "O"
        ElseIf li_ascii >= 50622 And li_ascii <= 50905 Then
            getpychar = "P"
        ElseIf li_ascii >= 50906 And li_ascii <= 51386 Then
            getpychar = "Q"
        ElseIf li_ascii >= 51387 And li_ascii <= 51445 Then
            getpychar = "R"
        ElseIf li_ascii >= 51446 And li_ascii <= 52217 Then
            getpychar = "S"
        ElseIf li_ascii >= 52218 And li_ascii <= 52697 Then
            getpychar = "T"
        ElseIf li_ascii >= 52698 And li_ascii <= 52979 Then
            getpychar = "W"
        ElseIf li_ascii >= 52980 And li_ascii <= 53688 Then
            getpychar = "X"
        ElseIf li_ascii >= 53689 And li_ascii <= 54480 Then
            getpychar = "Y"
        ElseIf li_ascii >= 54481 And li_ascii <= 55289 Then
            getpychar = "Z"
        Else
            ' Single-byte characters land above every band: "a" has Asc 97, which becomes 65633,
            ' so the character itself is returned.
            getpychar = as_char
        End If
    End Function

    ''' <summary>
    ''' Builds tag 010 from subfields a, b and d, leaving out any empty one. Example: "X", "", ""
    ''' gives data "##$aX@" (6) and entry "010000600000".
    ''' </summary>
    Public Function marc010(ByVal a As String, ByVal b As String, ByVal d As String) As String()
        Dim marc010data, marc010len, marc010str As String
        If Len(a) <> 0 Then a = "$a" & a
        If Len(b) <> 0 Then b = "$b" & b
        If Len(d) <> 0 Then d = "$d" & d
        ' "##" is the indicator pair and "@" ends the field. With all three inputs empty, the data
        ' is "##@" and its length is 3.
        marc010data = "##" & a & b & d & "@"
        ' The length is measured by LenC, which counts a character above code 256 as two, so it is
        ' a byte-style length rather than a character count.
        Dim lenint As Integer = LenC(marc010data)
        marc010len = lenint.ToString.Trim
        ' Left-pads to four digits; a length over 9999 would keep only its last four digits.
        marc010len = Right("00000" & marc010len, 4)
        ' Tag (3) + length (4) + "00000" (5) makes the 12-character entry width that marc_text
        ' reads.
        marc010str = "010" & marc010len & "00000"
        Dim marc010_array(1) As String
        marc010_array(0) = marc010data
        marc010_array(1) = marc010str
        Return marc010_array
    End Function
    ''' <summary>
    ''' Builds tag 001 as "01", the current four-digit year, d, then "@". The data is 11 long, so
    ''' the length is always "0011".
    ''' </summary>
    Public Function marc001(ByVal d As String) As String()
        Dim a As String = "01" & Format(Now, "yyyy")
        ' d is padded or cut to its last four characters; "7" becomes "0007" and "123456" becomes
        ' "3456".
        d = Right("000000" & d, 4)
        Dim marc001data As String = a & d & "@"
        Dim lenint As Integer = LenC(marc001data)
        Dim marc001len As String = lenint.ToString.Trim
        marc001len = Right("00000" & marc001len, 4)
        Dim marc001str As String = "001" & marc001len & "00000"
        Dim marc001_array(1) As String
        marc001_array(0) = marc001data
        marc001_array(1) = marc001str
        Return marc001_array
    End Function
    Public Function marc005() As String()
        ' The format yields 17 characters, so with "@" the length is always 18 and does not vary
        ' with the clock.
        Dim a As String = Format(Now, "yyyyMMddHHmmss.ff")
        Dim marc005data As String = a & "@"
        Dim lenint As Integer = LenC(marc005data)
        Dim marc005len As String = lenint.ToString.Trim
        marc005len = Right("00000" & marc005len, 4)
        Dim marc005str As String = "005" & marc005len & "00000"
        Dim marc005_array(1) As String
        marc005_array(0) = marc005data
        marc005_array(1) = marc005str
        Return marc005_array
    End Function
    ''' <summary>
    ''' Only the leading date changes between calls; the rest of the body is a fixed literal.
    ''' </summary>
    Public Function marc100() As String()
        Dim a As String = "$a" & Format(Now, "yyyyMMdd")
        Dim marc100data As String = "##" & a & "d        km y0chiy0120    ea@"
        Dim lenint As Integer = LenC(marc100data)
        Dim marc100len As String = lenint.ToString.Trim
        marc100len = Right("00000" & marc100len, 4)
        Dim marc100str As String = "100" & marc100len & "00000"
        Dim marc100_array(1) As String
        marc100_array(0) = marc100data
        marc100_array(1) = marc100str
        Return marc100_array
    End Function
    ''' <summary>
    ''' The body is always "0#$achi@", eight characters, so the entry is "101000800000".
    ''' </summary>
    Public Function marc101() As String()
        Dim a As String = "$achi"
        Dim marc101data As String = "0#" & a & "@"
        Dim lenint As Integer = LenC(marc101data)
        Dim marc101len As String = lenint.ToString.Trim
        marc101len = Right("00000" & marc101len, 4)
        Dim marc101str As String = "101" & marc101len & "00000"
        Dim marc101_array(1) As String
        marc101_array(0) = marc101data
        marc101_array(1) = marc101str
        Return marc101_array
    End Function
    ''' <summary>
    ''' Fixed content with no parameters; the body and entry are the same on every call.
    ''' </summary>
    Public Function marc102() As String()
        Dim a As String = "$aCN$b540000"
        Dim marc102data As String = "##" & a & "@"
        Dim lenint As Integer = LenC(marc102data)
        Dim marc102len As String = lenint.ToString.Trim
        marc102len = Right("00000" & marc102len, 4)
        Dim marc102str As String = "102" & marc102len & "00000"
        Dim marc102_array(1) As String
        marc102_array(0) = marc102data
        marc102_array(1) = marc102str
        Return marc102_array
    End Function


    ''' <summary>
    ''' Looks up each character of the input in table hzsxb and joins every returned piny value,
    ''' each followed by a space. It runs one query per character.
    ''' </summary>
    Public Function GetDataFromhz(ByVal sqlstr As String) As String
        Dim Db As New DataBase
        ' Single quotes are removed because each character is placed between quotes in the SQL
        ' text.
        sqlstr = sqlstr.Replace("'", "")
        Dim strchar As String = ""
        Dim pySql As String = ""
        Dim rowlen As String = ""
        Dim I As Integer
        Dim DvCon As DataView
        Dim Drow As DataRow
        Dim mydataarr As String = ""
        Dim tempArr As String = ""

        rowlen = Len(sqlstr)

        For I = 1 To rowlen
            strchar = Mid(sqlstr, I, 1)
            pySql = "select piny from hzsxb where word='" & strchar & "'"
            DvCon = Db.RunSelectSQL(pySql)
            ' A character with no row adds nothing; a character with several rows adds each value
            ' in the order returned.
            For Each Drow In DvCon.Table.Rows
                tempArr = Drow(0).ToString.Trim
                mydataarr = mydataarr & tempArr & " "
            Next
        Next

        GetDataFromhz = mydataarr

    End Function


    ''' <summary>
    ''' Builds tag 200. a, f and g each get a matching upper-case subfield ($A, $F, $G) from
    ''' GetDataFromhz; e, h and i are copied as given.
    ''' </summary>
    Public Function marc200(ByVal a As String, ByVal e As String, ByVal h As String, ByVal i As String, ByVal f As String, ByVal g As String) As String()
        Dim marc200data, marc200len, marc200str As String
        Dim a_h As String, f_psh As String, g_psh As String
        If Len(a) <> 0 Then
            a = "$a" & a
            ' a already carries its "$a" prefix here, so "$" and "a" are looked up along with the
            ' text.
            a_h = "$A" & GetDataFromhz(a)
            a = a & a_h
        End If
        If Len(e) <> 0 Then e = "$e" & e
        If Len(h) <> 0 Then h = "$h" & h
        If Len(i) <> 0 Then i = "$i" & i
        If Len(f) <> 0 Then
            f = "$f" & f
            f_psh = "$F" & GetDataFromhz(f)
            f = f & f_psh

        End If
        If Len(g) <> 0 Then
            g = "$g" & g
            g_psh = "$G" & GetDataFromhz(g)
            g = g & g_psh

        End If
        ' The subfield order a, e, h, i, f, g in the body sets the order marc_w meets them in;
        ' marc_w picks them by code, so the order does not affect what it extracts.
        marc200data = "1#" & a & e & h & i & f & g & "@"
        Dim lenint As Integer = LenC(marc200data)
        marc200len = lenint.ToString.Trim
        marc200len = Right("00000" & marc200len, 4)
        marc200str = "200" & marc200len & "00000"
        Dim marc200_array(1) As String
        marc200_array(0) = marc200data
        marc200_array(1) = marc200str
        Return marc200_array
    End Function
    ''' <summary>
    ''' Builds tag 205 with indicators "2#". An empty edition gives the body "2#@".
    ''' </summary>
    Public Function marc205(ByVal a As String) As String()
        If Len(a) <> 0 Then a = "$a" & a
        Dim marc205data As String = "2#" & a & "@"
        Dim lenint As Integer = LenC(marc205data)
        Dim marc205len As String = lenint.ToString.Trim
        marc205len = Right("00000" & marc205len, 4)
        Dim marc205str As String = "205" & marc205len & "00000"
        Dim marc205_array(1) As String
        marc205_array(0) = marc205data
        marc205_array(1) = marc205str
        Return marc205_array
    End Function
    ''' <summary>
    ''' Builds tag 210 from place a, publisher c and date d, leaving out any empty one.
    ''' </summary>
    Public Function marc210(ByVal a As String, ByVal c As String, ByVal d As String) As String()
        Dim marc210data, marc210len, marc210str As String
        If Len(a) <> 0 Then a = "$a" & a

        If Len(c) <> 0 Then c = "$c" & c

        If Len(d) <> 0 Then d = "$d" & d

        marc210data = "##" & a & c & d & "@"
        Dim lenint As Integer = LenC(marc210data)
        marc210len = lenint.ToString.Trim
        marc210len = Right("00000" & marc210len, 4)
        marc210str = "210" & marc210len & "00000"
        Dim marc210_array(1) As String
        marc210_array(0) = marc210data
        marc210_array(1) = marc210str
        Return marc210_array
    End Function
    ''' <summary>
    ''' Builds tag 215 from subfields a and d, with the same omission of empty inputs.
    ''' </summary>
    Public Function marc215(ByVal a As String, ByVal d As String) As String()
        Dim marc215data, marc215len, marc215str As String
        Dim lenint As Integer
        If Len(a) <> 0 Then a = "$a" & a

        If Len(d) <> 0 Then d = "$d" & d

        marc215data = "##" & a & d & "@"
        lenint = LenC(marc215data)
        marc215len = lenint.ToString.Trim
        marc215len = Right("00000" & marc215len, 4)
        marc215str = "215" & marc215len & "00000"
        Dim marc215_array(1) As String
        marc215_array(0) = marc215data
        marc215_array(1) = marc215str
        Return marc215_array
    End Function
    ''' <summary>
    ''' Builds tag 225 with one optional subfield a.
    ''' </summary>
    Public Function marc225(ByVal a As String) As String()
        If Len(a) <> 0 Then a = "$a" & a
        Dim marc225data As String = "##" & a & "@"
        Dim lenint As Integer = LenC(marc225data)
        Dim marc225len As String = lenint.ToString.Trim
        marc225len = Right("00000" & marc225len, 4)
        Dim marc225str As String = "225" & marc225len & "00000"
        Dim marc225_array(1) As String
        marc225_array(0) = marc225data
        marc225_array(1) = marc225str
        Return marc225_array
    End Function
    ''' <summary>
    ''' Builds tag 330 with indicators "1#"; long text makes the LenC length grow two per wide
    ''' character.
    ''' </summary>
    Public Function marc330(ByVal a As String) As String()
        If Len(a) <> 0 Then a = "$a" & a
        Dim marc330data As String = "1#" & a & "@"
        Dim lenint As Integer = LenC(marc330data)
        Dim marc330len As String = lenint.ToString.Trim
        marc330len = Right("00000" & marc330len, 4)
        Dim marc330str As String = "330" & marc330len & "00000"
        Dim marc330_array(1) As String
        marc330_array(0) = marc330data
        marc330_array(1) = marc330str
        Return marc330_array
    End Function
    ''' <summary>
    ''' An empty input gives "#0@". Otherwise the text goes after the fixed "$12001  $a" prefix.
    ''' </summary>
    Public Function marc410(ByVal a As String) As String()
        If Len(a) <> 0 Then a = "$12001  $a" & a
        Dim marc410data As String = "#0" & a & "@"
        Dim lenint As Integer = LenC(marc410data)
        Dim marc410len As String = lenint.ToString.Trim
        marc410len = Right("00000" & marc410len, 4)
        Dim marc410str As String = "410" & marc410len & "00000"
        Dim marc410_array(1) As String
        marc410_array(0) = marc410data
        marc410_array(1) = marc410str
        Return marc410_array
    End Function
    ''' <summary>
    ''' Builds tag 517 like 200's title: $a text followed by $A from GetDataFromhz, which also sees
    ''' the "$a" prefix.
    ''' </summary>
    Public Function marc517(ByVal a As String) As String()
        If Len(a) <> 0 Then
            a = "$a" & a
            Dim a_h As String = "$A" & GetDataFromhz(a)
            a = a & a_h
        End If
        Dim marc517data As String = "1#" & a & "@"
        Dim lenint As Integer = LenC(marc517data)
        Dim marc517len As String = lenint.ToString.Trim
        marc517len = Right("00000" & marc517len, 4)
        Dim marc517str As String = "517" & marc517len & "00000"
        Dim marc517_array(1) As String
        marc517_array(0) = marc517data
        marc517_array(1) = marc517str
        Return marc517_array
    End Function


    ''' <summary>
    ''' Tries the input as a class number, then ever shorter leading parts of it, against
    ''' FL2ZTC.O_CLASS. It returns the o_ztc value kept last, or "" if nothing matches or the input
    ''' is empty.
    ''' </summary>
    Public Function GetDataFromZTC(ByVal sqlstr As String) As String
        Dim Db As New DataBase
        Dim strchar As String = ""
        Dim pySql As String = ""
        Dim rowlen As String = ""
        Dim I As Integer
        Dim DvCon As DataView
        Dim Drow As DataRow
        Dim mydataarr As String = ""
        Dim tempArr As String


        rowlen = Len(sqlstr)

        ' The loop goes from the longest prefix to the shortest, and each later non-empty match
        ' overwrites the earlier one. So the shortest matching prefix decides. Example: for
        ' "TP31", if "TP3" and "T" both match, the "T" value is returned.
        For I = rowlen To 1 Step -1
            strchar = Mid(sqlstr, 1, I)
            ' Quotes are doubled here instead of removed, so a class number containing a quote is
            ' still looked up as written.
            pySql = "select o_ztc from FL2ZTC WHERE O_CLASS ='" & strchar.Replace("'", "''") & "'"

            DvCon = Db.RunSelectSQL(pySql)
            For Each Drow In DvCon.Table.Rows
                tempArr = Drow(0).ToString.Trim
                ' Blank o_ztc values are skipped, so they never replace a value already found.
                If Len(tempArr) > 0 Then
                    mydataarr = tempArr
                End If
            Next
        Next

        GetDataFromZTC = mydataarr

    End Function

    ''' <summary>
    ''' Builds tag 606 with indicators "0#". The looked-up text is inserted as the body without any
    ''' "$" subfield marker being added here.
    ''' </summary>
    Public Function marc606(ByVal a As String) As String()
        If Len(a) <> 0 Then a = GetDataFromZTC(a)
        Dim marc606data As String = "0#" & a & "@"
        Dim lenint As Integer = LenC(marc606data)
        Dim marc606len As String = lenint.ToString.Trim
        marc606len = Right("00000" & marc606len, 4)
        Dim marc606str As String = "606" & marc606len & "00000"
        Dim marc606_array(1) As String
        marc606_array(0) = marc606data
        marc606_array(1) = marc606str
        Return marc606_array
    End Function
    ''' <summary>
    ''' Appends the fixed subfield "$v5" after the class number; an empty input gives "##@" with no
    ''' $v.
    ''' </summary>
    Public Function marc690(ByVal a As String) As String()
        If Len(a) <> 0 Then a = "$a" & a & "$v5"
        Dim marc690data As String = "##" & a & "@"
        Dim lenint As Integer = LenC(marc690data)
        Dim marc690len As String = lenint.ToString.Trim
        marc690len = Right("00000" & marc690len, 4)
        Dim marc690str As String = "690" & marc690len & "00000"
        Dim marc690_array(1) As String
        marc690_array(0) = marc690data
        marc690_array(1) = marc690str
        Return marc690_array
    End Function
    ''' <summary>
    ''' Builds tag 701: $a name plus $A from GetDataFromhz, with indicators "#0".
    ''' </summary>
    Public Function marc701(ByVal a As String) As String()
        If Len(a) <> 0 Then
            a = "$a" & a
            Dim a_h As String = "$A" & GetDataFromhz(a)
            a = a & a_h

        End If
        Dim marc701data As String = "#0" & a & "@"
        Dim lenint As Integer = LenC(marc701data)
        Dim marc701len As String = lenint.ToString.Trim
        marc701len = Right("00000" & marc701len, 4)
        Dim marc701str As String = "701" & marc701len & "00000"
        Dim marc701_array(1) As String
        marc701_array(0) = marc701data
        marc701_array(1) = marc701str
        Return marc701_array
    End Function
    ''' <summary>
    ''' Same construction as marc701 but with tag 702.
    ''' </summary>
    Public Function marc702(ByVal a As String) As String()
        If Len(a) <> 0 Then
            a = "$a" & a
            Dim a_h As String = "$A" & GetDataFromhz(a)
            a = a & a_h

        End If
        Dim marc702data As String = "#0" & a & "@"
        Dim lenint As Integer = LenC(marc702data)
        Dim marc702len As String = lenint.ToString.Trim
        marc702len = Right("00000" & marc702len, 4)
        Dim marc702str As String = "702" & marc702len & "00000"
        Dim marc702_array(1) As String
        marc702_array(0) = marc702data
        marc702_array(1) = marc702str
        Return marc702_array
    End Function
    ''' <summary>
    ''' Takes no parameters. Subfield a uses the "$" marker, while b and c are separated by Chr(31),
    ''' the delimiter marc_text splits on.
    ''' </summary>
    Public Function marc801() As String()
        Dim a As String = "$aCN" & Chr(31) & "b示例单位资料室·11" & Chr(31) & "c20160719"
        Dim marc801data As String = "#0" & a & "@"
        Dim lenint As Integer = LenC(marc801data)
        Dim marc801len As String = lenint.ToString.Trim
        marc801len = Right("00000" & marc801len, 4)
        Dim marc801str As String = "801" & marc801len & "00000"
        Dim marc801_array(1) As String
        marc801_array(0) = marc801data
        marc801_array(1) = marc801str
        Return marc801_array
    End Function
    ''' <summary>
    ''' Both $d and $e are always written, even when empty; two empty inputs give "##$d$e@" with
    ''' length 7.
    ''' </summary>
    Public Function marc905(ByVal d As String, ByVal e As String) As String()
        Dim a As String = "$d" & d & "$e" & e

        Dim marc905data As String = "##" & a & "@"
        Dim lenint As Integer = LenC(marc905data)
        Dim marc905len As String = lenint.ToString.Trim
        marc905len = Right("00000" & marc905len, 4)
        Dim marc905str As String = "905" & marc905len & "00000"
        Dim marc905_array(1) As String
        marc905_array(0) = marc905data
        marc905_array(1) = marc905str
        Return marc905_array
    End Function


    ''' <summary>
    ''' Counts characters above code 256 (or negative) as two and the rest as one. Example: "##$a",
    ''' two CJK characters, then "@" gives 5 + 4 = 9.
    ''' </summary>
    Private Function LenC(ByVal s As String) As Integer
        Dim LenC_STR As Integer = 0
        Dim I As Integer
        For I = 1 To Len(s)
            ' Code 256 itself counts as one; the check is "greater than 256", not 255.
            If AscW(Mid(s, I, 1)) > 256 Or AscW(Mid(s, I, 1)) < 0 Then
                LenC_STR = LenC_STR + 2
            Else
                LenC_STR = LenC_STR + 1
            End If
        Next
        LenC = LenC_STR
    End Function

End Class
