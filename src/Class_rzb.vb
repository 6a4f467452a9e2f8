''' <summary>
''' The rfid_rzb body is empty, so calling it has no effect.
''' </summary>
Public Class Class_rzb
    Private db As New DataBase

    Public Sub rfid_rzb(ByVal xt As String, ByVal czy As String, ByVal yxcx As String, ByVal info As String)

    End Sub

End Class
