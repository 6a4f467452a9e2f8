''' <summary>
''' Start form: each entry opens one of the program's screens.
''' </summary>
Public Class rfid_main

    ''' <summary>
    ''' Every control in FlowLayoutPanel1 is cast to Label, so a control of any other type placed
    ''' there throws on load.
    ''' </summary>
    Private Sub rfid_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '入口按钮统一样式
        For Each lb As Label In FlowLayoutPanel1.Controls
            lb.Size = New Size(300, 40)
            lb.Cursor = Cursors.Hand
            lb.Font = New Font("微软雅黑", 12, FontStyle.Bold, GraphicsUnit.Point)
            lb.ForeColor = Color.White
            lb.BackColor = Color.FromArgb(0, 112, 192)
            lb.TextAlign = ContentAlignment.MiddleCenter
            lb.Margin = New Padding(0, 0, 0, 10)
        Next
        ' Selects the first field so that Label6 always passes a field name. ComboBox1 needs at
        ' least one item, or this throws.
        ComboBox1.SelectedIndex = 0
    End Sub

    '流通统计
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' Each entry creates a new form and shows it modeless, so clicking again opens another
        ' copy beside the first.
        Dim fm As New lt_lttj
        fm.Show()
    End Sub

    '数据库升级
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Dim fm As New par_system
        fm.Show()
    End Sub

    '读写器测试
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Dim fm As New Form3
        fm.Show()
    End Sub

    'RFID应用设置
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        Dim fm As New par_main
        fm.Show()
    End Sub

    '新书通报
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Dim fm As New book_js_xstb
        fm.Show()
    End Sub

    '图书检索列表：按所选字段检索右侧输入的内容，勾选时只查标签已定位的图书
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim fm As New book_js_uid
        ' The search field, the trimmed text and the check box flag ("1" or "0") reach the new
        ' form only through its labels, which are set before Show.
        fm.Label1.Text = ComboBox1.Text
        fm.Label2.Text = TextBox1.Text.Trim
        fm.Label3.Text = If(CheckBox1.Checked, "1", "0")
        fm.Show()
    End Sub

    '读者办证
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Dim fm As New book_work_dzzhmain
        fm.Show()
    End Sub

    '图书编目
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Dim fm As New book_bm
        fm.Show()
    End Sub

    '编目查重：在图书编目窗体之上打开，查到的标准编号可带入该窗体
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Dim bm As New book_bm
        bm.Show()
        Dim fm As New book_check_ztc
        ' Windows Forms refuses to add a top-level form to another control's Controls, so TopLevel
        ' is cleared first. BringToFront then draws the form above book_bm's own controls, and it
        ' stays inside that window.
        fm.TopLevel = False
        bm.Controls.Add(fm)
        fm.BringToFront()
        fm.Show()
    End Sub
End Class
