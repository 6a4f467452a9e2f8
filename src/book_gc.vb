''' <summary>
''' 馆藏: the record book_bm passes in (Label10 call number, Label3 title, Label4 price, Label13
''' control number) with its copies in tmxxb; Label2 adds a copy with its barcode and location.
''' </summary>
Public Class book_gc
    Dim db As New DataBase

    Private Sub book_gc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        copies()
    End Sub

    Sub copies()
        DataGridView1.DataSource = db.RunSelectSQL("select 条形码,分配地址,价格 from tmxxb where 控制号=@0 order by 标识列", Label13.Text)
    End Sub

    '添加复本
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        If Val(Label13.Text) = 0 Then
            Label5.Text = "请先保存编目记录"
        ElseIf TextBox1.Text.Trim = "" Then
            Label5.Text = "请输入条形码"
        ElseIf db.RunSelectSQL("select 条形码 from tmxxb where 条形码=@0", TextBox1.Text.Trim).Count > 0 Then
            Label5.Text = "条形码已存在"
        Else
            db.RunDelOrInsSQL("insert into tmxxb (条形码, 控制号, 分配地址, 价格) values (@0, @1, @2, @3)", TextBox1.Text.Trim, Label13.Text, TextBox2.Text.Trim, Label4.Text.Trim)
            Label5.Text = "添加成功！"
            TextBox1.Clear()
            copies()
        End If
    End Sub

    '关闭
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Me.Close()
    End Sub
End Class
