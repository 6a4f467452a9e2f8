Imports System.Data.SqlClient
''' <summary>
''' Runs the program's SQL on the SQL Server named by config.ini's [rfid] keys. Values given after
''' the SQL are its parameters @0, @1 and so on. Errors are not caught here: they reach the caller.
''' </summary>
Public Class DataBase
    Dim rfid_ini_read As New rfid_ini_read
    Dim app As String = Application.StartupPath & "\config\config.ini"

    Function ConnectionString() As String
        Return "Server=" & rfid_ini_read.rfid_server(app) & ";User ID=" & rfid_ini_read.rfid_userid(app) & _
            ";Password=" & rfid_ini_read.rfid_pwd(app) & ";Database=" & rfid_ini_read.rfid_data(app)
    End Function

    Private Function Command(ByVal sql As String, ByVal conn As SqlConnection, ByVal values() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, conn)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@" & i, values(i))
        Next
        Return cmd
    End Function

    '查询，返回第一个结果集；没有结果集时返回空表
    Function RunSelectSQL(ByVal sql As String, ByVal ParamArray values() As Object) As DataView
        Using conn As New SqlConnection(ConnectionString())
            Dim ds As New DataSet
            Dim da As New SqlDataAdapter(Command(sql, conn, values))
            da.Fill(ds)
            If ds.Tables.Count = 0 Then
                Return New DataView(New DataTable)
            End If
            Return ds.Tables(0).DefaultView
        End Using
    End Function

    '增删改及DDL
    Sub RunDelOrInsSQL(ByVal sql As String, ByVal ParamArray values() As Object)
        Using conn As New SqlConnection(ConnectionString())
            conn.Open()
            Command(sql, conn, values).ExecuteNonQuery()
        End Using
    End Sub
End Class
