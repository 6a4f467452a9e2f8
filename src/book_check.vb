''' <summary>
''' 编目查重: lists the wxxxb records whose column (Label4) holds the text (Label7).
''' </summary>
Public Class book_check
    Dim db As New DataBase

    Private Sub book_check_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '字段名加方括号，检索内容作为参数
        Dim dv As DataView = db.RunSelectSQL("select 控制号,索取号,正题名,责任者,标准编号 from wxxxb where [" & Label4.Text.Replace("]", "]]") & "] like @0 order by 控制号", "%" & Label7.Text.Trim & "%")
        DataGridView1.DataSource = dv
        If dv.Count = 0 Then
            Label2.Text = "没有重复的记录"
        Else
            Label2.Text = "共有 " & dv.Count & " 条重复记录"
        End If
    End Sub

    '关闭
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Me.Close()
    End Sub
End Class
