Imports System.Data.SqlClient
''' <summary>
''' Writes one row to the log table rfid_rzb per call, with the time of the call.
''' </summary>
Public Class Class_rzb
    Private db As New DataBase

    Public Sub rfid_rzb(ByVal xt As String, ByVal czy As String, ByVal yxcx As String, ByVal info As String)
        Using conn As New SqlConnection(db.ConnectionString())
            conn.Open()
            Dim cmd As New SqlCommand("insert into rfid_rzb (xt, czy, yxcx, info, sj) values (@xt, @czy, @yxcx, @info, getdate())", conn)
            cmd.Parameters.AddWithValue("@xt", xt)
            cmd.Parameters.AddWithValue("@czy", czy)
            cmd.Parameters.AddWithValue("@yxcx", yxcx)
            cmd.Parameters.AddWithValue("@info", info)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
