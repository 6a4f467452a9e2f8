''' <summary>
''' Catalogs a Chinese book on a form whose text boxes are named after UNIMARC tags and subfields.
''' The boxes are filled by hand or from MARC text pasted off the clipboard and split by
''' marc.marc_w. Leave handlers tidy each entry, look up the publisher by ISBN and fill the
''' call-number suffix by a rule read from a config file. Label34 holds the record's control number
''' and is the state the handlers share: 0 means the next save inserts a new wxxxb row numbered
''' MAX+1, and any higher value means that row is updated. Save writes each non-empty box with its
''' own UPDATE, then marc_data packs the whole form into an ISO 2709 record string and stores it in
''' the marc column.
''' </summary>
Public Class book_bm
    '为了支持ENTER回车跳格
    Private Sub book_bm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' Marking the key handled keeps the Return from reaching the control, and the queued
            ' Tab moves focus on instead.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    '退出按钮
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The same marc instance serves the clipboard parser, the pinyin helper and every field
    ''' builder in marc_data.
    ''' </summary>
    Dim marc As New marciso
    Dim timeNow As Date = Date.Now  '获取系统时间
    Dim db As New DataBase
    Dim isbn10 As New Class10isbn '打开isbn10位转13位函数
    Dim isbn13 As New Class13isbn '打开isbn13位转10位函数
    '选择MARC打开数据文件
    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        ' Hands the current ISBN to select_marc through its Label3 and opens that form modeless,
        ' so this form stays usable.
        Dim fMain As New select_marc
        fMain.Label3.Text = Me.a010.Text
        fMain.Show()
    End Sub
    Private Sub book_bm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both overlays start hidden and Label34 starts at "0", so a save before any record is
        ' loaded inserts a new row.
        Me.Uselect11.Visible = False
        Me.Uselect_gt1.Visible = False
        Me.Label34.Text = "0"
    End Sub
    'Marc数据添加
    Private Sub Label28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.Click
        '从系统剪切板中取出数据

        Label31.Text = Clipboard.GetText
        '去掉标识
        Label31.Text = Replace(Label31.Text, ":    ", "")
        Label31.Text = Replace(Label31.Text, "$", "|")
        ' "$" subfield marks have become "|" before parsing; indices 0 to 17 of the result are
        ' read, and their order fixes which box each value fills.
        Dim a() As String = marc.marc_w(Label31.Text)
        a010.Text = a(0).ToString.Trim
        b010.Text = a(1).ToString.Trim
        d010.Text = a(2).ToString.Trim
        '分解200字段
        a200.Text = a(3).ToString.Trim
        e200.Text = a(4).ToString.Trim
        h200.Text = a(5).ToString.Trim
        i200.Text = a(6).ToString.Trim
        f200.Text = a(7).ToString.Trim
        g200.Text = a(8).ToString.Trim
        a205.Text = a(9).ToString.Trim
        a210.Text = a(10).ToString.Trim
        c210.Text = a(11).ToString.Trim
        d210.Text = a(12).ToString.Trim
        a215.Text = a(13).ToString.Trim
        d215.Text = a(14).ToString.Trim
        a225.Text = a(15).ToString.Trim
        ' The pasted class number lands in d905 but e905 is left alone, so the suffix comes from
        ' leaving d905 or typing "*" into e905.
        d905.Text = a(16).ToString.Trim
        a330.Text = a(17).ToString.Trim
    End Sub
    '清空文本框内容
    Sub txtclear()
        a010.Clear()
        b010.Clear()
        d010.Clear()
        a200.Clear()
        e200.Clear()
        h200.Clear()
        i200.Clear()
        f200.Clear()
        g200.Clear()
        a205.Clear()
        a210.Clear()
        c210.Clear()
        d210.Clear()
        a215.Clear()
        d215.Clear()
        a225.Clear()
        d905.Clear()
        e905.Clear()
        a330.Clear()
    End Sub
    '添加记录
    Private Sub Label24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label24.Click
        txtclear() '清空文本框内容
        ' The search overlay is stretched over the whole form from its top-left corner, covering
        ' the edit boxes until it is hidden.
        Me.Uselect11.Size = Me.Size
        Me.Uselect11.Location = New Point(0, 0)
        Me.Uselect11.Visible = True
        Me.Uselect11.a010.Clear()
        Me.Uselect11.a200.Clear()
        Me.Uselect11.f200.Clear()
        Me.Uselect11.a010.Focus()
        Me.Uselect11.a010.SelectAll()
        Me.Uselect11.DataGridView1.Rows.Clear()
        Me.Label33.Text = "新增记录"
        ' Resetting Label34 to "0" is what makes the next save insert rather than update.
        Me.Label34.Text = "0"
    End Sub
    '正题名
    Private Sub a200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles a200.Leave
        ' Each half-width full stop in a title part becomes "·", so "J.K." turns into "J·K·".
        a200.Text = a200.Text.Replace(".", "·")
    End Sub
    Private Sub i200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles i200.Leave
        i200.Text = i200.Text.Replace(".", "·")
    End Sub
    Private Sub h200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles h200.Leave
        h200.Text = h200.Text.Replace(".", "·")
    End Sub
    Private Sub e200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles e200.Leave
        e200.Text = e200.Text.Replace(".", "·")
    End Sub
    Private Sub f200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles f200.Leave
        f200.Text = f200.Text.Replace(".", "·")
        ' Full-width brackets become half-width and "<<" ">>" become 《》, so "<<（英）>>" ends as
        ' "《(英)》".
        f200.Text = f200.Text.Replace("（", "(")
        f200.Text = f200.Text.Replace("）", ")")
        f200.Text = f200.Text.Replace("<<", "《")
        f200.Text = f200.Text.Replace(">>", "》")
    End Sub
    Private Sub g200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g200.Leave
        g200.Text = g200.Text.Replace(".", "·")
        g200.Text = g200.Text.Replace("（", "(")
        g200.Text = g200.Text.Replace("）", ")")
        g200.Text = g200.Text.Replace("<<", "《")
        g200.Text = g200.Text.Replace(">>", "》")
    End Sub
    '标准编号
    Private Sub a010_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles a010.Leave
        ' The two checks run in order on the updated text, so a first conversion that yields text
        ' starting with "9" is passed to the second as well.
        If Mid(Me.a010.Text, 1, 1) = "7" Then
            Me.a010.Text = isbn10.GetDataFromhz(Me.a010.Text) '转换10位ISBN为13位
        End If
        If Mid(Me.a010.Text, 1, 1) = "9" Then
            Me.a010.Text = isbn13.GetDataFromhz(Me.a010.Text) '转换13位ISBN为10位
        End If
        Dim value10 As String = ""
        ' value10 is the key for the publisher lookup; for text starting with neither "7" nor "9"
        ' it stays empty.
        If Mid(Me.a010.Text, 1, 1) = "7" Then
            value10 = isbn10.GetDataFromhz1(Me.a010.Text)

        End If
        If Mid(Me.a010.Text, 1, 1) = "9" Then
            value10 = isbn13.GetDataFromhz1(Me.a010.Text)
        End If

        Dim iSelect As String '定义查询数据记录SQL语句变量
        Dim dv As DataView  '数据视图变量，用于存放数据表数据的变量
        Dim rs As DataRow '定义DataRow数据表记录字段变量 

        ' Quotes are doubled so the ISBN stays one SQL literal.
        iSelect = "select o_cbz,o_cbd from cbszd where o_ISBN='" + Replace(value10, "'", "''") + "' "
        dv = db.RunSelectSQL(iSelect) '调用数据库运行select函数检索出版社数据表
        '如果数据表中没有数据
        If dv.Count = 0 Then
            ' With no match, place and publisher are cleared so values from an earlier ISBN do not
            ' linger.
            Me.a210.Text = ""
            Me.c210.Text = ""

        End If
        If dv.Count > 0 Then
            '遍历数据记录
            For Each rs In dv.Table.Rows
                ' With several matching rows the loop overwrites, so the last row returned wins.
                Me.a210.Text = rs(0).ToString.Trim
                Me.c210.Text = rs(1).ToString.Trim

            Next
        End If
    End Sub
    Private Sub d010_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles d010.Leave
        Dim NumDouble As Double
        If Len(Me.d010.Text) > 0 Then
            NumDouble = Val(Replace(Replace(Me.d010.Text, "CNY", ""), "￥", ""))
            ' The format string adds a trailing space. Example: "25" becomes "CNY25.00 ". Like Save,
            ' it strips "CNY" and "￥" before taking the number.
            Me.d010.Text = "CNY" & Format(NumDouble, "0.00 ")
        End If
        If Len(Me.d010.Text) = 0 Then
            Me.d010.Text = ""

        End If
    End Sub
    '分类号
    Private Sub d905_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles d905.Leave
        ' The class number is uppercased before either suffix routine runs, so "i247" is stored
        ' and searched as "I247".
        d905.Text = UCase(d905.Text)
        ' The suffix rule comes from config\config.ini: "SJHM" derives it from the author, an
        ' empty setting counts existing call numbers, and any other value leaves e905 untouched.
        Dim flh As String = rfid_ini_read.rfid_tsg_flh(app).ToString.Trim
        If flh = "SJHM" Then
            sjhm()
        End If
        If flh = "" Then
            zch()
        End If
    End Sub
    Private Sub e905_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles e905.Leave
        Dim flh As String
        ' Typing "*" into e905 asks for the suffix to be recomputed by the configured rule; other
        ' text is kept as typed.
        If e905.Text = "*" Then
            flh = rfid_ini_read.rfid_tsg_flh(app).ToString.Trim
            If flh = "SJHM" Then
                sjhm()
            End If
            If flh = "" Then
                zch()
            End If
        End If
    End Sub
    Dim rfid_ini_read As New rfid_ini_read
    Dim app As String = Application.StartupPath & "\config\config.ini" '全局路径变量
    '著者种次号计算
    Private Sub zch()
        d905.Text = UCase(d905.Text)

        Dim iSelect As String '定义查询数据记录SQL语句变量
        Dim dv As DataView  '数据视图变量，用于存放数据表数据的变量
        Dim rs As DataRow '定义DataRow数据表记录字段变量 
        Dim strid As String  '定义分类号变量
        ' The trailing "/" keeps the LIKE match to this class alone, so "I247" does not count
        ' records filed under "I2471/".
        strid = Me.d905.Text + "/"
        Dim strid1 As String '定义临时分类号
        iSelect = "select count(*)  from wxxxb where  索取号 like  '" & Replace(strid, "'", "''") & "%'"
        dv = db.RunSelectSQL(iSelect)
        '如果数据表中没有数据
        If dv.Count = 0 Then
            ' With no row back, the suffix starts at 1.
            e905.Text = "1"

        End If
        If dv.Count > 0 Then
            '遍历数据记录
            For Each rs In dv.Table.Rows
                ' Existing call numbers plus one give the suffix: three records starting "I247/"
                ' make e905 "4", as VB adds a string holding a number and an integer numerically.
                strid1 = Val(rs(0).ToString.Trim)
                e905.Text = strid1 + 1
            Next
        End If
    End Sub
    '著者四角号码计算
    Private Sub sjhm()
        Dim sjhmClass As New Class_sjhm
        d905.Text = UCase(d905.Text)

        ' An empty author only raises a message; the lookup below still runs on the empty text.
        If Len(Me.f200.Text) = 0 Then
            MsgBox("请输入作者")

        End If
        e905.Text = sjhmClass.GetDataFromzjhm(f200.Text) '运行四角号码类

    End Sub
    '页卷数
    Private Sub a215_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles a215.Leave
        If Len(Me.a215.Text) > 0 Then
            ' Trims spaces, strips every "页" and appends exactly one, so " 页320页 " becomes "320页".
            a215.Text = LTrim(RTrim(a215.Text)) '清空所有空格
            a215.Text = a215.Text.Replace("页", "")
            a215.Text = a215.Text + "页"

        End If
        If Len(Me.a215.Enabled) = 0 Then
            a215.Text = ""

        End If
    End Sub
    '保存按钮
    Private Sub Label26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label26.Click
        '必备字段检查系统
        Dim value200 As String = Me.a200.Text
        ' Title and class number are the only required boxes; if either is empty its box gets
        ' focus and nothing is written.
        Dim value905 As String = Me.d905.Text
        '正题名不为空则提交数据，否则不提交
        If Len(value200) = 0 Then
            MsgBox("正题名不能为空，请输入正题名")
            Me.a200.Focus()
        ElseIf Len(value905) = 0 Then
            MsgBox("分类号不能为空，请输入分类号")
            Me.d905.Focus()
        Else
            ' Any control number above zero means the form shows an existing row, which is updated
            ' in place; only one of the two branches can run.
            If Me.Label34.Text > 0 Then
                Save(CInt(Me.Label34.Text))
            End If
            '如果标记是0，进行记录的添加
            If Me.Label34.Text = 0 Then
                Dim strSQL As String
                ' New rows get MAX(控制号)+1: a highest number of 57 gives 58, which is stored in
                ' Label34 so later saves from this form update that row.
                strSQL = "SELECT MAX(控制号) AS maxid FROM wxxxb"
                Dim dv As DataView
                dv = db.RunSelectSQL(strSQL)
                Dim dr As DataRow
                For Each dr In dv.Table.Rows

                    Dim id As Integer
                    Dim sSQL As String
                    id = CInt(Val(dr(0).ToString.Trim) + 1)
                    Me.Label34.Text = id '给记录的内码赋值
                    ' The insert only creates the row with a fixed type and language; every other
                    ' column is filled by Save's updates keyed on the same number.
                    sSQL = "INSERT INTO wxxxb(文献类型,作品语种,控制号)VALUES('中文图书','chi'," & id & ")"
                    db.RunDelOrInsSQL(sSQL)
                Next
                Save(CInt(Me.Label34.Text)) '执行数据保存

            End If
            MsgBox("保存完成")
        End If

    End Sub
    ''' <summary>
    ''' Each column gets its own UPDATE, and only when its box is non-empty, so clearing a box
    ''' leaves the stored value unchanged; the marc column is rebuilt from the whole form last.
    ''' </summary>
    Sub Save(ByVal id As Integer)
        Dim v905_xg As String
        '正题名
        If Len(a200.Text) > 0 Then
            a200.Text = LTrim(RTrim(a200.Text))
            v905_xg = marc.GetDataFrompy(a200.Text)
            ' The pinyin code keeps only the first 8 characters of what GetDataFrompy returns for
            ' the title.
            v905_xg = Mid(v905_xg, 1, 8)
            Dim SQL1 As String = "update  wxxxb set 正题名 = '" + Replace(a200.Text, "'", "''") + "' where 控制号='" & id & "'"
            Dim SQL2 As String = "update wxxxb set 拼音编码 = '" + Replace(v905_xg, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(SQL1)
            db.RunDelOrInsSQL(SQL2)

        End If
        '分册号
        If Len(h200.Text) > 0 Then
            h200.Text = LTrim(RTrim(h200.Text)) '清空所有空格
            Dim sql3 As String = "update wxxxb set 分册号 = '" + Replace(h200.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql3)
        End If
        If Len(f200.Text) > 0 Then
            h200.Text = LTrim(RTrim(h200.Text)) '清空所有空格
            Dim SQL4 As String = ""
            f200.Text = LTrim(RTrim(f200.Text))
            SQL4 = "update wxxxb set 责任者 = '" + Replace(f200.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(SQL4)
        End If
        '标准编号为空跳过
        If Len(a010.Text) > 0 Then
            a010.Text = LTrim(RTrim(a010.Text)) '清空所有空格
            Dim sql10 As String = "update wxxxb set 标准编号 = '" + Replace(a010.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql10)
        End If
        If Len(a205.Text) > 0 Then
            a205.Text = LTrim(RTrim(a205.Text)) '清空所有空格
            Dim sql21 As String = "update wxxxb set 版本 = '" + Replace(a205.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql21)
        End If
        '出版地
        If Len(a210.Text) > 0 Then
            a210.Text = LTrim(RTrim(a210.Text))
            Dim sql22 As String = "update wxxxb set 出版地 = '" + Replace(a210.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql22)
        End If
        '出版者
        If Len(c210.Text) > 0 Then
            c210.Text = LTrim(RTrim(c210.Text))
            Dim sql23 As String = "update wxxxb set 出版者 = '" + Replace(c210.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql23)
        End If
        '出版日期
        If Len(d210.Text) > 0 Then
            d210.Text = LTrim(RTrim(d210.Text))
            Dim sql24 As String = "update wxxxb set 出版日期 = '" + Replace(d210.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql24)
        End If
        If (Len(d010.Text) > 0) Then '获得方式
            d010.Text = LTrim(RTrim(d010.Text))
            Dim value010 As String = d010.Text
            value010 = Replace(value010, "CNY", "")
            value010 = Replace(value010, "￥", "")
            ' Price is stored as a bare number: "CNY25.00 " loses "CNY", Val gives 25 and
            ' Str(...).Trim writes 25.
            Dim sql26 As String = "update wxxxb set 获得方式 = " + Str(Val(value010)).Trim + " where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql26)
        End If
        '页数
        If Len(a215.Text) > 0 Then
            a215.Text = LTrim(RTrim(a215.Text))
            Dim sql28 As String = "update wxxxb set 页卷数 = '" + Replace(a215.Text, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql28)
        End If
        Dim v905_flh As String = d905.Text
        Dim v905_zch As String = e905.Text
        '分类号和种次号
        If Len(v905_flh) > 0 Then
            v905_flh = LTrim(RTrim(v905_flh))
            v905_zch = LTrim(RTrim(v905_zch))
            ' The call number is joined inside SQL with '+', so class "I247" and suffix "4" are
            ' stored as "I247/4".
            Dim sql29 As String = "update wxxxb set 索取号 = '" + Replace(v905_flh, "'", "''") + "'+'/'+'" + Replace(v905_zch, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql29)
        End If

        '保存marc数据
        Dim Value404 As String = "" '定义marc数据变量
        ' The control number is passed on for the 001 field; an empty result skips the update.
        Value404 = marc_data(id) '得到打包后的marc数据
        If Len(Value404) > 0 Then
            Dim sql31 As String = "update wxxxb set marc = '" + Replace(Value404, "'", "''") + "' where 控制号='" & id & "'"
            db.RunDelOrInsSQL(sql31)
        End If

    End Sub
    '打包MARC数据函数
    Public Function marc_data(ByVal kzh As String) As String
        '主体信息
        Dim leader, marcTotal, baseAddress As String '定义leader内容
        Dim a1() As String '定义001标记内容
        Dim a5() As String '005标记内容
        Dim a10() As String  '010标记内容
        Dim a100() As String  '100标记内容
        Dim a101() As String  '101标记内容
        Dim a102() As String  '102标记内容
        Dim m200() As String  '200标记内容
        Dim m205() As String  '205标记内容
        Dim m210() As String  '210标记内容
        Dim m215() As String  '215标记内容
        Dim m225() As String  '225标记内容
        Dim m330() As String  '330标记内容
        Dim a410() As String  '410标记内容
        Dim a517e() As String  '517标记内容
        Dim a517i() As String  '517标记内容
        Dim a606() As String  '606标记内容
        Dim a690() As String  '690标记内容
        Dim a701() As String  '701标记内容
        Dim a702() As String  '702标记内容
        Dim a801() As String  '801标记内容
        Dim a905() As String  '905标记内容
        '取001标记内容
        a1 = marc.marc001(kzh)
        ' Fields 001, 005, 100, 101, 102 and 801 take no form input; each builder returns a pair
        ' whose (0) is field text and (1) its directory entry, as the joins below use them.
        a5 = marc.marc005()
        '取010标记内容
        a10 = marc.marc010(Typed(a010.Text), Typed(b010.Text), Typed(d010.Text))
        '取100标记内容
        a100 = marc.marc100()
        '取101标记内容
        a101 = marc.marc101()
        '取102标记内容
        a102 = marc.marc102()

        m200 = marc.marc200(Typed(a200.Text), Typed(e200.Text), Typed(h200.Text), Typed(i200.Text), Typed(f200.Text), Typed(g200.Text))
        m205 = marc.marc205(Typed(a205.Text))
        m210 = marc.marc210(Typed(a210.Text), Typed(c210.Text), Typed(d210.Text))
        m215 = marc.marc215(Typed(a215.Text), Typed(d215.Text))
        m225 = marc.marc225(Typed(a225.Text))
        m330 = marc.marc330(Typed(a330.Text))
        ' Field 410 reuses the series title from a225, and 517 is built twice, once per
        ' other-title box.
        a410 = marc.marc410(Typed(a225.Text))
        a517e = marc.marc517(Typed(e200.Text))
        a517i = marc.marc517(Typed(i200.Text))
        a606 = marc.marc606(d905.Text)
        a690 = marc.marc690(Typed(d905.Text))
        a701 = marc.marc701(Typed(f200.Text))
        a702 = marc.marc702(Typed(g200.Text))
        a801 = marc.marc801()
        a905 = marc.marc905(Typed(d905.Text), Typed(e905.Text))
        ' An empty optional box blanks both halves of its field, so it adds neither data nor a
        ' directory entry; 010, 200, 210, 215, 606, 690, 801 and 905 are always kept.
        If Len(a225.Text) = 0 Then
            m225(0) = ""
            m225(1) = ""
            a410(0) = ""
            a410(1) = ""
        End If

        If Len(e200.Text) = 0 Then
            a517e(0) = ""
            a517e(1) = ""
        End If
        If Len(i200.Text) = 0 Then
            a517i(0) = ""
            a517i(1) = ""
        End If
        If Len(f200.Text) = 0 Then
            a701(0) = ""
            a701(1) = ""
        End If
        If Len(g200.Text) = 0 Then
            a702(0) = ""
            a702(1) = ""
        End If

        If Len(a330.Text) = 0 Then
            m330(0) = ""
            m330(1) = ""
        End If
        If Len(a205.Text) = 0 Then
            m205(0) = ""
            m205(1) = ""
        End If
        '连接所有标记内容
        Dim value7, value3 As String
        ' Directory entries are joined in tag order and ended by "@", data fields in the same
        ' order and ended by "%"; both marks become real terminators after the lengths are set.
        value3 = a1(1) & a5(1) & a10(1) & a100(1) & a101(1) & a102(1) & m200(1) & m205(1) & m210(1) & m215(1) & m225(1) & m330(1) & a410(1) & a517e(1) & a517i(1) & a606(1) & a690(1) & a701(1) & a702(1) & a801(1) & a905(1) & "@"
        value7 = a1(0) & a5(0) & a10(0) & a100(0) & a101(0) & a102(0) & m200(0) & m205(0) & m210(0) & m215(0) & m225(0) & m330(0) & a410(0) & a517e(0) & a517i(0) & a606(0) & a690(0) & a701(0) & a702(0) & a801(0) & a905(0) & "%"
        '<------生成控制信息段------>
        Dim muci() As String

        Dim vs3 As Integer
        Dim zzvalue303 As String
        Dim i As Integer
        '将目次字段拆分成一个数组，数组中每一位是一个字段
        muci = SplitMuCi(value3)
        ' Label21 holds the previous entry and Label22 collects the rebuilt directory; the first
        ' entry is kept as built.
        Me.Label21.Text = muci(0).ToString.Trim
        Me.Label22.Text = muci(0).ToString.Trim
        '取数组位置字段值
        Dim strIDString As String
        For i = 1 To muci.Length - 1 Step +1
            strIDString = Me.Label21.Text
            ' Each start is the previous entry's start plus its length: after "001001500000" the
            ' next entry starts at 00015, and if that one is 17 long the third starts at 00032.
            vs3 = Val(strIDString.Substring(3, 4).ToString.Trim) + Val(strIDString.Substring(7, 5).ToString().Trim())
            zzvalue303 = Microsoft.VisualBasic.Right("00000" & vs3, 5)
            Me.Label21.Text = muci(i).Substring(0, 3).ToString.Trim + muci(i).Substring(3, 4).ToString.Trim + zzvalue303.ToString.Trim
            Me.Label22.Text += Me.Label21.Text
        Next
        ' SplitMuCi drops the trailing "@" since it is not a full 12 characters, so it is added
        ' back here.
        value3 = Me.Label22.Text.ToString.Trim + "@"

        ' Record length counts the 24-char leader, the directory and the field data, with
        ' characters above code 256 weighed as two by LenC.
        marcTotal = LenC(value3 & value7) + 24
        ' Data begins after the 24 leader characters and the directory with its terminator: 20
        ' entries give 24 + 240 + 1 = 265, written "00265".
        baseAddress = Val(Len(value3) + 24)
        marcTotal = Microsoft.VisualBasic.Right("00000" & marcTotal, 5)
        baseAddress = Microsoft.VisualBasic.Right("00000" & baseAddress, 5)
        ' The parts are 5, 7, 5 and 7 characters long, making the 24-character leader; its "#"
        ' marks turn into spaces below.
        leader = marcTotal & "nam0#22" & baseAddress & "###450#"
        '取marc字段和目次中的数据赋值给结果变量
        Dim resultString As String = ""
        '结果变量，字符串添加使用&
        resultString = leader & value3 & value7
        ' The placeholders are swapped only after the lengths are counted. Each is one char before
        ' and after, so the counts stay valid. A #, @, $ or % typed into a field was marked by Typed
        ' and is put back as typed. Chr(30), Chr(31) and Chr(29) are the ISO 2709 field terminator,
        ' subfield delimiter and record terminator.
        resultString = Replace(resultString, "#", " "c)
        resultString = Replace(resultString, "@", Chr(30))
        resultString = Replace(resultString, "$", Chr(31))
        resultString = Replace(resultString, "%", Chr(29))
        ' Puts back the characters Typed escaped, which the placeholder swaps above left
        ' untouched.
        resultString = resultString.Replace(Chr(1), "#").Replace(Chr(2), "@").Replace(Chr(3), "$").Replace(Chr(4), "%")
        Return resultString
    End Function
    '将输入的 #、@、$、% 换成一个字符长的控制符，使占位符替换不改动它们
    Private Function Typed(ByVal s As String) As String
        ' Example: "C$D" becomes "C", Chr(3), "D" and comes back as "C$D" at the end of marc_data.
        Return s.Replace("#", Chr(1)).Replace("@", Chr(2)).Replace("$", Chr(3)).Replace("%", Chr(4))
    End Function
    '根据前三位内容，拆分目次字段内容
    Public Function SplitMuCi(ByVal strMuCi As String) As String()
        Dim tempNum, iTemp, iCount As Integer
        Dim tempArray() As String
        ' Each directory entry is 12 characters; integer division drops any shorter tail, such as
        ' the "@" terminator, and text under 12 characters yields an empty array.
        iCount = strMuCi.Length \ 12
        ReDim tempArray(iCount - 1)
        tempNum = 0
        iTemp = 0
        While iTemp < iCount
            '将字符串分解成数组

            tempArray(iTemp) = strMuCi.Substring(tempNum, 12)
            iTemp += 1
            tempNum += 12
        End While
        SplitMuCi = tempArray
    End Function
    ''' <summary>
    ''' Characters whose code is above 256 count as two and the rest as one, so "中文ab" counts 6.
    ''' </summary>
    Private Function LenC(ByVal s As String) As Integer
        Dim i, n As Integer
        n = 0
        For i = 1 To Len(s)
            If AscW(Mid(s, i, 1)) > 256 Or AscW(Mid(s, i, 1)) < 0 Then
                n = n + 2
            Else
                n = n + 1
            End If
        Next
        LenC = n
    End Function
    '退出按钮
    Private Sub Label30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label30.Click
        Me.Close()
    End Sub
    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click
        Dim fMain As New book_gc
        ' Passes the call number built as class "/" suffix, plus title, price and control number,
        ' to book_gc through its labels.
        fMain.Label10.Text = d905.Text + "/" + e905.Text
        fMain.Label3.Text = a200.Text
        fMain.Label4.Text = d010.Text
        fMain.Label13.Text = Label34.Text
        fMain.Label12.Text = Label1.Text
        fMain.Show()
    End Sub
    '明细数据下载并更新功能，只更新一条，只能在浏览下载
    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.Click
        ' Stretches the other overlay over the whole form and gives it the current ISBN.
        Me.Uselect_gt1.Size = Me.Size
        Me.Uselect_gt1.Location = New Point(0, 0)
        Me.Uselect_gt1.Visible = True
        Me.Uselect_gt1.a010.Text = Me.a010.Text
    End Sub
End Class
