''' <summary>
''' Rebuilds an ISBN-10 style entry with a recomputed check character. GetDataFromhz strips hyphens,
''' reduces accepted input to eight body digits after a leading 7, computes the weighted mod-11
''' check over those nine digits and joins the parts with hyphens. GetDataFromhz1 returns only "7-"
''' plus a leading group of digits from the same kind of input. Both methods use only local state,
''' so they can be called in any order.
''' </summary>
Public Class Class10isbn

    Function GetDataFromhz(ByVal sqlstr As String) As String
        sqlstr = sqlstr.Replace("-", "")
        Dim a As Integer
        Dim i As Integer
        Dim j As Integer
        Dim s As Integer
        Dim x As String
        Dim b As String = ""
        Dim c As String = ""
        Dim d As String = ""
        Dim e As String = ""
        Dim v As String = ""

        ' Non-empty input shorter than eight characters raises a message box and comes back
        ' unchanged. Empty input gives an empty string.
        If Len(sqlstr) < 8 And Len(sqlstr) <> 0 Then
            MsgBox("ISBN号输入错误")
            v = sqlstr
            Return v


        ElseIf Len(sqlstr) = 0 Then
            v = ""
            Return v

        Else


            If Len(sqlstr) = 8 Then

                b = "7" & sqlstr.ToString()

                c = Mid(sqlstr, 1, 2)

            End If
            ' Lengths 9 and 11 are rejected the same way. Length 10 goes on to the ten-digit
            ' branch below.
            If Len(sqlstr) > 8 And Len(sqlstr) < 12 And Len(sqlstr) <> 10 Then
                MsgBox("ISBN号输入错误")
                v = sqlstr
                Return v
            End If

            ' Characters 4 to 12 give the nine digits for the check, and characters 5 to 12 become
            ' the body, so the length-10 test below no longer matches.
            If Len(sqlstr) >= 12 Then

                b = Mid(sqlstr, 4, 9)

                sqlstr = Mid(sqlstr, 5, 8)

                c = Mid(sqlstr, 1, 2)


            End If

            If Len(sqlstr) = 10 Then

                sqlstr = Mid(sqlstr, 2, 8)
                b = "7" & sqlstr.ToString()

                c = Mid(sqlstr, 1, 2)

            End If


            ' Weights the nine digits from 10 down to 2, and CInt throws on a non-digit. Example:
            ' b = "711111111" gives 70 + 44 = 114, and 114 Mod 11 = 4, so the check is 11 - 4 = 7.
            For i = 1 To 9
                j = CInt(Mid(b, i, 1)) * (11 - i)
                s = s + j
            Next i

            a = s Mod 11


            If a <> 0 Then a = 11 - a

            x = a.ToString()
            If a = 10 Then
                x = "X"
            End If

            ' Each branch splits the body after 2 to 7 digits. If no branch assigns v, v stays
            ' empty.
            If "00" <= c <= "09" Then
                d = Mid(sqlstr, 1, 2)
                e = Mid(sqlstr, 3, 8)

                v = "7-" & d & "-" & e & "-" & x

            End If
            If "10" <= c <= "49" Then
                d = Mid(sqlstr, 1, 3)
                e = Mid(sqlstr, 4, 8)
                v = "7-" & d & "-" & e & "-" & x
            End If
            If "50" <= c <= "79" Then
                d = Mid(sqlstr, 1, 4)
                e = Mid(sqlstr, 5, 8)
                v = "7-" & d & "-" & e & "-" & x
            End If
            If "80" <= c <= "89" Then
                d = Mid(sqlstr, 1, 5)
                e = Mid(sqlstr, 6, 8)
                v = "7-" & d & "-" & e & "-" & x
            End If
            If "90" <= c <= "98" Then
                d = Mid(sqlstr, 1, 6)
                e = Mid(sqlstr, 7, 8)
                v = "7-" & d & "-" & e & "-" & x
            End If
            If c = "99" Then
                d = Mid(sqlstr, 1, 7)
                e = Mid(sqlstr, 8, 8)
                v = "7-" & d & "-" & e & "-" & x
            End If

            Return v


        End If

    End Function
    ''' <summary>
    ''' Uses characters 2 to 9 as the body and characters 2 and 3 to choose how many digits follow
    ''' "7-". No length check is made, and the result is empty when no branch assigns e.
    ''' </summary>
    Function GetDataFromhz1(ByVal sqlstr As String) As String
        sqlstr = sqlstr.Replace("-", "")
        Dim c As String = ""
        Dim d As String = ""
        Dim e As String = ""


        c = Mid(sqlstr, 2, 2)
        sqlstr = Mid(sqlstr, 2, 8)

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
