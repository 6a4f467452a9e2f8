''' <summary>
''' Writes one row to the log table rfid_rzb per call, with the time of the call.
''' </summary>
Public Class Class_rzb
    Private db As New DataBase

    Public Sub rfid_rzb(ByVal xt As String, ByVal czy As String, ByVal yxcx As String, ByVal info As String)
        db.RunDelOrInsSQL("insert into rfid_rzb (xt, czy, yxcx, info, sj) values (@0, @1, @2, @3, getdate())", xt, czy, yxcx, info)
    End Sub

End Class
