Imports OBID
Imports Microsoft.Win32

Public Class Form3
    Dim rfid_ini_read As New rfid_ini_read
    Dim app As String = Application.StartupPath & "\config\config.ini"
    Dim open_usb As New open_obid
    Dim UsbPort As FeUsb
    Dim ActReader As FedmIscReader
    Dim map As New SortedList
    Dim idx As Integer
    Dim devID As Int64
    Dim db As New DataBase
    Dim reader As FedmIscReader

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The ini value must contain ":"; the part after the first one, up to any second one, is
        ' parsed as the device id, and a missing colon or non-numeric part throws.
        Dim start As String = rfid_ini_read.rfid_RD201_Com(app).ToString.Trim
        Dim coms() As String = Split(start, ":")
        devID = Convert.ToInt64(coms(1).ToString)

    End Sub

    ''' <summary>
    ''' Mod-10 check digit for an 8-digit code. Digits 1, 3, 5 and 7 are doubled, and a two-digit
    ''' product becomes its digit sum (7 to 14 to 5). All eight are added, and the check is 10 minus
    ''' the last digit of the sum, or 0 when that digit is 0. Missing or non-digit characters count
    ''' as 0 through Val.
    ''' </summary>
    Public Function TXM(ByVal S As String) As String

        Dim a As Integer = Val(Mid(S, 1, 1))

        a = a * 2
        If a >= 10 Then
            Dim a1 As Integer = Mid(a, 1, 1)
            Dim a2 As Integer = Mid(a, 2, 1)
            a = a1 + a2
        End If
        Dim b As Integer = Val(Mid(S, 2, 1))


        Dim c As Integer = Val(Mid(S, 3, 1))
        c = c * 2
        If c >= 10 Then
            Dim c1 As Integer = Mid(c, 1, 1)
            Dim c2 As Integer = Mid(c, 2, 1)
            c = c1 + c2
        End If
        Dim d As Integer = Val(Mid(S, 4, 1))


        Dim e As Integer = Val(Mid(S, 5, 1))
        e = e * 2
        If e >= 10 Then
            Dim e1 As Integer = Mid(e, 1, 1)
            Dim e2 As Integer = Mid(e, 2, 1)
            e = e1 + e2
        End If
        Dim f As Integer = Val(Mid(S, 6, 1))


        Dim g As Integer = Val(Mid(S, 7, 1))
        g = g * 2
        If g >= 10 Then
            Dim g1 As Integer = Mid(g, 1, 1)
            Dim g2 As Integer = Mid(g, 2, 1)
            g = g1 + g2
        End If
        Dim h As Integer = Val(Mid(S, 8, 1))

        Dim i As Integer = a + b + c + d + e + f + g + h

        Dim j As Integer
        Dim m As Integer

        j = 0
        ' The sum is at most 72, so Mid(i, 2, 1) is always its units digit.
        If i >= 10 Then
            j = Val(Mid(i, 2, 1))
            j = 10 - j
        End If
        If i < 10 Then
            j = 10 - i

        End If
        ' For the default "20000001" the sum is 4 + 1 = 5, so the check digit is 5.
        m = j Mod 10
        Return m
    End Function

    Private Sub Label24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label24.Click

        ' Re-reads the ini on each click, so an edited file takes effect without reopening the
        ' form.
        Dim start As String = rfid_ini_read.rfid_RD201_Com(app).ToString.Trim
        Dim coms() As String = Split(start, ":")
        devID = Convert.ToInt64(coms(1).ToString)


    End Sub

End Class
