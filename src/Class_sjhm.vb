' Turns a title or name string into a short code built from per-character codes. First it strips
' fixed words and a leading 《 or parenthesised prefix, then keeps the first one to four
' characters. Each character is looked up in the sjhm column of table hz. A setting row in zchcs
' (column two, three or four, chosen by how many characters remain) supplies the 1-based positions
' of the characters taken from each code. The picked characters are joined in input order and
' returned, and a length outside one to four yields an empty string.
Imports System.Security.Cryptography
Imports System.Math

Public Class Class_sjhm
    ''' <summary>
    ''' Every lookup is a separate query on one character, and each length branch builds b on its
    ''' own, so only one branch's result is returned.
    ''' </summary>
    Function GetDataFromzjhm(ByVal sqlstr As String) As String
        Dim dv, dv1, dv2, dv3, dv5, dv6 As DataView
        Dim theSqlStr, theSqlStr1 As String
        Dim theDataRow1, theDataRow2 As DataRow
        Dim rds, rdss, a1, a2, a3, a4, a5, a6, a7, a8, a9, a10, a11, dq As String
        Dim dv7, dv8, dv9, dv10, dv11 As DataView
        Dim theSqlStr2, theSqlStr3, stds As String
        Dim dg, DH, Theselect, stlstr As String
        Dim theDataRow3, theDataRow4, theDataRow5, theDataRow6 As DataRow

        Dim b As String = ""
        Dim ss() As String

        ' The longer words go before the single characters 著 and 编, so 等编 and 等著 vanish whole
        ' instead of leaving 等 behind.
        sqlstr = sqlstr.Replace("编辑部", "")
        sqlstr = sqlstr.Replace("主编", "")
        sqlstr = sqlstr.Replace("等编", "")
        sqlstr = sqlstr.Replace("编写", "")
        sqlstr = sqlstr.Replace("等著", "")
        sqlstr = sqlstr.Replace("著", "")
        sqlstr = sqlstr.Replace("编", "")

        ' The text between the first 《 and any later 《 is kept; a closing mark is not removed
        ' here.
        If Mid(sqlstr, 1, 1) = "《" Then

            ss = sqlstr.Split("《")
            sqlstr = ss(1)
        End If
        ' For a leading parenthesised part, the text between the first and second ")" is kept, so
        ' "(A)BCDE" becomes "BCDE".
        If Mid(sqlstr, 1, 1) = "(" Then

            ss = sqlstr.Split(")")
            sqlstr = ss(1)
        End If
        ' Only the first four characters count, so each branch below handles one exact length; an
        ' empty string matches none and returns "".
        If Len(sqlstr) > 4 Then
            sqlstr = Mid(sqlstr, 1, 4)
        End If

        Dim db As New DataBase

        ' With one character the whole stored code is returned, so a code "ABCD" gives "ABCD".
        If Len(sqlstr) = 1 Then '一个字的查询


            ' Doubling single quotes keeps a ' in the input inside the SQL string literal.
            theSqlStr = "select sjhm from hz where word='" & Replace(sqlstr, "'", "''") & "'"

            dv = db.RunSelectSQL(theSqlStr)
            For Each theDataRow1 In dv.Table.Rows
                rds = theDataRow1.Item(0).ToString.Trim


                If rds = " " Then
                    rds = "****"
                    b = rds
                End If


                ' Each non-empty row overwrites b, so with several matching rows the last one
                ' wins, and with none b stays "".
                If rds <> "" Then
                    b = rds
                End If
            Next

        End If

        If Len(sqlstr) = 2 Then


            theSqlStr1 = ""
            stds = ""

            ' The setting is read as four digits, each a 1-based position in a code; the loop
            ' keeps the last row's value.
            theSqlStr1 = "select two from zchcs"
            dv5 = db.RunSelectSQL(theSqlStr1)
            For Each theDataRow5 In dv5.Table.Rows
                stds = theDataRow5.Item(0).ToString.Trim
            Next
            ' Digits 1-2 pick from the first character's code and digits 3-4 from the second's, so
            ' setting "1213" with codes "ABCD" and "EFGH" gives "AB" + "EG" = "ABEG".
            a2 = Mid(stds, 1, 1)
            a3 = Mid(stds, 2, 1)


            a5 = Mid(stds, 3, 1)
            a6 = Mid(stds, 4, 1)

            rds = ""
            rdss = ""
            theSqlStr2 = ""
            theSqlStr3 = ""
            a7 = ""
            a8 = ""

            rds = Mid(sqlstr, 1, 1)


            rdss = Mid(sqlstr, 2, 1)

            theSqlStr2 = "select sjhm from hz where word='" & Replace(rds, "'", "''") & "'"
            dv = db.RunSelectSQL(theSqlStr2)
            For Each theDataRow2 In dv.Table.Rows

                a7 = theDataRow2.Item(0).ToString.Trim


                If a7 = " " Then
                    a7 = "****"
                End If
            Next
            ' Mid past the end of a code yields "", so a code shorter than the chosen position
            ' makes the result shorter than four characters.
            a7 = Mid(a7, CInt(a2), 1) & Mid(a7, CInt(a3), 1)

            theSqlStr3 = "select sjhm from hz where word='" & Replace(rdss, "'", "''") & "'"
            dv1 = db.RunSelectSQL(theSqlStr3)
            For Each theDataRow2 In dv1.Table.Rows
                a8 = theDataRow2.Item(0).ToString.Trim


                If a8 = " " Then
                    a8 = "****"
                End If
            Next

            ' The second character uses positions 3 and 4 of the setting.
            a8 = Mid(a8, CInt(a5), 1) & Mid(a8, CInt(a6), 1)

            b = a7 + a8

        End If


        If Len(sqlstr) = 3 Then


            theSqlStr1 = ""
            stds = ""

            theSqlStr1 = "select three from zchcs"
            dv2 = db.RunSelectSQL(theSqlStr1)
            For Each theDataRow4 In dv2.Table.Rows
                stds = theDataRow4.Item(0).ToString.Trim
            Next
            ' With three characters, digits 1-2 pick from the first code, digit 3 from the second
            ' and digit 4 from the third, so setting "1211" with codes "ABCD", "EFGH" and "IJKL"
            ' gives "ABEI".
            a1 = Mid(stds, 1, 1)
            a2 = Mid(stds, 2, 1)
            a4 = Mid(stds, 3, 1)

            a6 = Mid(stds, 4, 1)

            rds = ""
            rdss = ""
            theSqlStr = ""
            theSqlStr1 = ""
            a7 = ""
            a8 = ""
            dg = ""
            theSqlStr2 = ""
            dq = ""

            rds = Mid(sqlstr, 1, 1)


            rdss = Mid(sqlstr, 2, 1)
            dg = Mid(sqlstr, 3, 1)

            theSqlStr = "select sjhm from hz where word='" & Replace(rds, "'", "''") & "'"
            dv = db.RunSelectSQL(theSqlStr)
            For Each theDataRow2 In dv.Table.Rows

                a7 = theDataRow2.Item(0).ToString.Trim


                If a7 = " " Then
                    a7 = "****"
                End If
            Next
            a7 = Mid(a7, CInt(a1), 1) & Mid(a7, CInt(a2), 1)

            theSqlStr1 = "select sjhm from hz where word='" & Replace(rdss, "'", "''") & "'"
            dv11 = db.RunSelectSQL(theSqlStr1)
            For Each theDataRow2 In dv11.Table.Rows
                a8 = theDataRow2.Item(0).ToString.Trim


                If a8 = " " Then
                    a8 = "****"
                End If
            Next

            ' The second character contributes one character, at the position named by setting
            ' digit 3.
            a8 = Mid(a8, CInt(a4), 1)

            theSqlStr2 = "select sjhm from hz where word='" & Replace(dg, "'", "''") & "'"
            dv3 = db.RunSelectSQL(theSqlStr2)
            For Each theDataRow3 In dv3.Table.Rows
                dq = theDataRow3.Item(0).ToString.Trim


                If dq = " " Then
                    dq = "****"
                End If
            Next


            ' The third character contributes one character, at the position named by setting
            ' digit 4.
            dq = Mid(dq, CInt(a6), 1)



            b = a7 + a8 + dq

        End If

        If Len(sqlstr) = 4 Then


            theSqlStr = ""
            stds = ""
            theSqlStr = "select four from zchcs"
            dv6 = db.RunSelectSQL(theSqlStr)
            For Each theDataRow6 In dv6.Table.Rows
                stds = theDataRow6.Item(0).ToString.Trim
            Next

            a1 = Mid(stds, 1, 1)
            a2 = Mid(stds, 2, 1)
            a3 = Mid(stds, 3, 1)
            a4 = Mid(stds, 4, 1)

            rds = ""
            rdss = ""
            theSqlStr1 = ""
            theSqlStr2 = ""
            a9 = ""
            a10 = ""
            dg = ""
            Theselect = ""
            a11 = ""
            DH = ""
            theSqlStr3 = ""
            stlstr = ""

            rds = Mid(sqlstr, 1, 1)


            rdss = Mid(sqlstr, 2, 1)
            dg = Mid(sqlstr, 3, 1)
            DH = Mid(sqlstr, 4, 1)


            theSqlStr1 = "select sjhm from hz where word='" & Replace(rds, "'", "''") & "'"

            dv7 = db.RunSelectSQL(theSqlStr1)
            For Each theDataRow5 In dv7.Table.Rows
                a9 = theDataRow5.Item(0).ToString.Trim


                If a9 = " " Then
                    a9 = "****"
                End If
            Next

            ' A character missing from hz leaves its piece as "", so the output shrinks by one
            ' character instead of failing.
            a9 = Mid(a9, CInt(a1), 1)

            theSqlStr2 = "select sjhm from hz where word='" & Replace(rdss, "'", "''") & "'"

            dv8 = db.RunSelectSQL(theSqlStr2)

            For Each theDataRow5 In dv8.Table.Rows

                a10 = theDataRow5.Item(0).ToString.Trim


                If a10 = " " Then
                    a10 = "****"
                End If

            Next

            a10 = Mid(a10, CInt(a2), 1)


            Theselect = "select sjhm from hz where word='" & Replace(dg, "'", "''") & "'"

            dv9 = db.RunSelectSQL(Theselect)

            For Each theDataRow5 In dv9.Table.Rows
                a11 = theDataRow5.Item(0).ToString.Trim


                If a11 = " " Then
                    a11 = "****"
                End If

            Next

            a11 = Mid(a11, CInt(a3), 1)


            theSqlStr3 = "select sjhm from hz where word='" & Replace(DH, "'", "''") & "'"

            dv10 = db.RunSelectSQL(theSqlStr3)

            For Each theDataRow5 In dv10.Table.Rows
                stlstr = theDataRow5.Item(0).ToString.Trim


                If stlstr = " " Then
                    stlstr = "****"
                End If

            Next

            stlstr = Mid(stlstr, CInt(a4), 1)


            ' The pieces are joined in the order of the input characters.
            b = a9 + a10 + a11 + stlstr

        End If

        ' b is still "" when no length branch ran or no lookup found a code.
        Return b
    End Function

End Class
