''' <summary>
''' Rebuilds an ISBN-13 entry with the fixed "978-7-" prefix and a recomputed EAN-13 check digit.
''' GetDataFromhz strips hyphens, reduces accepted input to eight body digits and builds twelve
''' digits for the weighted sum. It then splits the body into two hyphenated groups. GetDataFromhz1
''' returns only "7-" plus a leading group taken from the fifth character on. Each method uses only
''' local state.
''' </summary>
Public Class Class13isbn

    Function GetDataFromhz(ByVal sqlstr As String) As String
        sqlstr = sqlstr.Replace("-", "")
        Dim f As Integer
        Dim g As Integer
        Dim h As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim x As String
        Dim b As String = ""
        Dim d As String = ""
        Dim e As String = ""
        Dim s As String = ""
        Dim v As String = ""

        ' Non-empty input shorter than eight characters raises a message box and comes back
        ' unchanged. Empty input returns an empty string.
        If Len(sqlstr) < 8 And Len(sqlstr) <> 0 Then
            MsgBox("ISBN号输入错误")
            v = sqlstr

            Return v


        ElseIf Len(sqlstr) = 0 Then
            v = ""
            Return v


        Else

            If Len(sqlstr) = 8 Then
                b = "9787" & sqlstr.ToString()
                d = Mid(sqlstr, 1, 2)
            End If
            ' Every length from 9 to 11 is rejected here, including 10.
            If Len(sqlstr) > 8 And Len(sqlstr) < 12 Then
                MsgBox("ISBN号输入错误")
                v = sqlstr

                Return v

            End If
            ' The first twelve characters feed the check, and characters 5 to 12 become the body.
            ' The output still starts with "978-7-", whatever the first four characters were.
            If Len(sqlstr) >= 12 Then

                b = Mid(sqlstr, 1, 12)
                sqlstr = Mid(sqlstr, 5, 8)
                d = Mid(sqlstr, 1, 2)


            End If

            If Len(sqlstr) = 10 Then
                sqlstr = Mid(sqlstr, 2, 8)

                b = "9787" & sqlstr.ToString()

                d = Mid(sqlstr, 1, 2)
            End If

            ' Odd positions are weighted 1 and even positions 3. Example: b = "978711111111" gives
            ' 21 + 54 = 75, and 75 Mod 10 = 5, so the check is 10 - 5 = 5. A remainder of zero
            ' keeps check 0.
            For j = 1 To 12 Step 2
                l = CInt(Mid(b, j, 1))
                m = m + 1 * l
            Next j

            For k = 2 To 12 Step 2
                g = CInt(Mid(b, k, 1))
                h = h + 3 * g
            Next k

            f = m + h
            g = f Mod 10
            If g <> 0 Then g = 10 - g
            x = g.ToString()
            ' Each branch splits the body after 2 to 7 digits. If no branch assigns v, v stays
            ' empty.
            If "00" <= d <= "09" Then
                e = Mid(sqlstr, 1, 2)
                s = Mid(sqlstr, 3, 8)

                v = "978-7-" & e & "-" & s & "-" & x
            End If
            If "10" <= d <= "49" Then
                e = Mid(sqlstr, 1, 3)
                s = Mid(sqlstr, 4, 8)
                v = "978-7-" & e & "-" & s & "-" & x
            End If
            If "50" <= d <= "79" Then
                e = Mid(sqlstr, 1, 4)
                s = Mid(sqlstr, 5, 8)
                v = "978-7-" & e & "-" & s & "-" & x

            End If
            If "80" <= d <= "89" Then
                e = Mid(sqlstr, 1, 5)
                s = Mid(sqlstr, 6, 8)
                v = "978-7-" & e & "-" & s & "-" & x

            End If
            If "90" <= d <= "98" Then
                e = Mid(sqlstr, 1, 6)
                s = Mid(sqlstr, 7, 8)
                v = "978-7-" & e & "-" & s & "-" & x

            End If
            If d = "99" Then
                e = Mid(sqlstr, 1, 7)
                s = Mid(sqlstr, 8, 8)
                v = "978-7-" & e & "-" & s & "-" & x

            End If

            Return v

        End If

    End Function
    ''' <summary>
    ''' Takes characters 5 and 6 to choose the group length and characters 5 to 12 as the body, with
    ''' no length check.
    ''' </summary>
    Function GetDataFromhz1(ByVal sqlstr As String) As String
        sqlstr = sqlstr.Replace("-", "")
        Dim c As String = ""
        Dim d As String = ""
        Dim e As String = ""

        c = Mid(sqlstr, 5, 2)
        sqlstr = Mid(sqlstr, 5, 8)
        If "00" <= c <= "09" Then
            d = Mid(sqlstr, 1, 2)
            e = "7-" + d
        End If
        If "10" <= c <= "49" Then
            d = Mid(sqlstr, 1, 3)
            e = "7-" + d
        End If
        If "50" <= c <= "79" Then
            d = Mid(sqlstr, 1, 4)
            e = "7-" + d
        End If
        If "80" <= c <= "89" Then
            d = Mid(sqlstr, 1, 5)
            e = "7-" + d
        End If
        If "90" <= c <= "98" Then
            d = Mid(sqlstr, 1, 6)
            e = "7-" + d
        End If
        If c = "99" Then
            d = Mid(sqlstr, 1, 7)
            e = "7-" + d
        End If

        Return e
    End Function

End Class
