Imports System.Data
Imports System.Data.Odbc
Imports System.Drawing.Printing
Public Class lt
    ''' <summary>
    ''' Created in the constructor and shared by all three queries, each of which runs its SQL
    ''' through RunSelectSQL and reads the returned DataView.
    ''' </summary>
    Private db As DataBase
    Public Sub New()
        Me.db = New DataBase
    End Sub
    ''' <summary>
    ''' Counts loans for one reader id whose 借还标志 is 'O' and whose 限还时刻 is already past. COUNT
    ''' without GROUP BY yields one row, so the result is normally digit text such as "0" or "3".
    ''' </summary>
    Public Function dz_cqcs(ByVal dzzh As String) As String
        Dim sum As String = ""
        ' Single quotes in the id are doubled so the value stays inside the SQL literal; a'b
        ' becomes a''b.
        Dim sql As String = "SELECT COUNT(读者证号) AS 超期册数 FROM ltxxb WHERE 读者证号='" & Replace(dzzh, "'", "''") & "'  AND 借还标志='O' AND 限还时刻 < getdate()  "
        Dim dv As DataView = Me.db.RunSelectSQL(sql)
        For Each dr As DataRow In dv.Table.Rows()
            sum = dr(0).ToString.Trim
        Next
        Return sum
    End Function
    ''' <summary>
    ''' Gives the days since the earliest past-due 限还时刻 among the reader's 'O' loans; a loan due ten
    ''' days ago gives "10". With no such loans MIN is NULL, and DBNull.ToString yields "".
    ''' </summary>
    Public Function dz_cqts(ByVal dzzh As String) As String
        Dim sum As String = ""
        Dim sql As String = "SELECT datediff(day,Min(限还时刻),getdate()) as 超期天数 FROM ltxxb WHERE 读者证号='" & Replace(dzzh, "'", "''") & "'  AND 借还标志='O' and 限还时刻 <=getdate()  "
        Dim dv As DataView
        dv = Me.db.RunSelectSQL(sql)
        For Each dr As DataRow In dv.Table.Rows()
            sum = dr(0).ToString.Trim
        Next
        Return sum
    End Function
    ''' <summary>
    ''' Runs wx_ltlx with both quoted arguments and returns two strings: {"0","0"} by default,
    ''' {"-1","-1"} when no rows come back, and otherwise the first two columns of the last row.
    ''' </summary>
    Public Function wx_ltlx(ByVal ssh As String, ByVal wxlx As String) As String()
        Dim sql As String, myreturn As String() = New String(1) {0, 0}
        sql = " wx_ltlx '" & Replace(ssh, "'", "''") & "', '" & Replace(wxlx, "'", "''") & "' "
        Dim dv As System.Data.DataView = Me.db.RunSelectSQL(sql)
        If dv.Count = 0 Then
            myreturn = New String(1) {-1, -1}
        End If
        If dv.Count > 0 Then
            For Each dr As DataRow In dv.Table.Rows()
                Dim stz As String = dr(0).ToString.Trim
                Dim wxqk As String = dr(1).ToString.Trim

                myreturn = New String(1) {stz, wxqk}
            Next
        End If
        Return myreturn
    End Function
End Class
