''' <summary>
''' The 套录库 holds 红楼梦 (7-02-001234-5); the 中央库 holds 西游记 as record 1; cbszd knows the
''' publisher prefix 7-02; hz holds the four-corner codes of 吴承恩.
''' </summary>
Public Class CatalogueFixture
    Inherits SqlServerFixture

    ''' <summary>
    ''' Iso takes pairs of tag and body. Each body opens with two indicator characters followed by
    ''' $-coded subfields, which the tests read back as fields such as 010d (CNY25.00) and 905d
    ''' (I242).
    ''' </summary>
    Public Shared ReadOnly Marc As String = Iso("010", "  $a7-02-001234-5$dCNY25.00", "200", "1 $a红楼梦$f曹雪芹著", "210", "  $a北京$c人民文学出版社$d1996", "905", "  $dI242$e1")
    Public Shared ReadOnly Marc2 As String = Iso("010", "  $a7-5321-0001-8", "200", "1 $a西游记$f吴承恩著", "905", "  $dI242$e2")

    Public Sub New()
        ' tlxxb is the 套录库 that references are searched in, and the MARC text goes in as parameter
        ' @0 rather than inside the SQL string.
        Db.RunDelOrInsSQL("insert into tlxxb(索取号,正题名,责任者,标准编号,marc) values ('I242/1','红楼梦','曹雪芹著','7-02-001234-5',@0)", Marc)
        Db.RunDelOrInsSQL("insert into wxxxb(控制号,索取号,正题名,责任者,标准编号,文献类型,marc) values (1,'I242/2','西游记','吴承恩著','7-5321-0001-8','中文图书',@0)", Marc2)
        ' This prefix row is what lets any ISBN starting 7-02 fill place 北京 and publisher 人民文学出版社
        ' in several tests.
        Db.RunDelOrInsSQL("insert into cbszd(o_ISBN,o_cbz,o_cbd) values ('7-02','北京','人民文学出版社')")
        ' Each entry is split at the colon into character and code. The expected 2616 for 吴承恩
        ' later on equals 吴's first two digits 26, then the first digit of 承 (1) and of 恩 (6).
        For Each w As String In {"吴:2643", "承:1723", "恩:6033"}
            Db.RunDelOrInsSQL("insert into hz(word,sjhm) values (@0,@1)", Split(w, ":")(0), Split(w, ":")(1))
        Next
    End Sub
End Class

Public Class CataloguingTests
    Implements IClassFixture(Of CatalogueFixture)

    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal section As String, ByVal key As String, ByVal value As String, ByVal file As String) As Integer

    Private ReadOnly fixture As CatalogueFixture
    ''' <summary>
    ''' xUnit builds a new test-class instance for each test, so each test gets a fresh book_bm. The
    ''' fixture's database rows are shared, including records saved by earlier tests.
    ''' </summary>
    Private ReadOnly bm As New book_bm

    Public Sub New(ByVal fixture As CatalogueFixture)
        Me.fixture = fixture
        ShowActive(bm)
    End Sub

    ''' <summary>
    ''' Opens the Uselect11 panel with bm.Label24, searches by an ISBN fragment with the panel's own
    ''' Label24, and returns the number of rows found; "5321" matches only 西游记.
    ''' </summary>
    Private Function Search(ByVal isbn As String) As Integer
        Click(bm.Label24)
        Assert.True(bm.Uselect11.Visible)
        bm.Uselect11.a010.Text = isbn
        Click(bm.Uselect11.Label24)
        Return bm.Uselect11.DataGridView1.Rows.Count
    End Function

    Private Function Row(ByVal kzh As String) As DataRowView
        Return fixture.Db.RunSelectSQL("select 正题名,责任者,标准编号,拼音编码,索取号,marc from wxxxb where 控制号=@0", kzh)(0)
    End Function

    <Fact>
    Sub ReferenceCopiesMarcUnderNewControlNumber()
        Search("7-02")
        ' The hit whose first cell reads 套录库 is chosen because a search can list rows from more
        ' than one library, for example a record saved earlier with the same ISBN.
        bm.Uselect11.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "套录库").Selected = True
        Click(bm.Uselect11.Label23)
        Assert.False(bm.Uselect11.Visible)
        Assert.Equal({"红楼梦", "曹雪芹著", "7-02-001234-5", "北京", "人民文学出版社", "1996", "CNY25.00", "I242"}, {bm.a200.Text, bm.f200.Text, bm.a010.Text, bm.a210.Text, bm.c210.Text, bm.d210.Text, bm.d010.Text, bm.d905.Text})
        ' Label34 shows the control number, with "0" for none. A nonzero value found once in wxxxb
        ' shows that the reference created a central record.
        Assert.NotEqual("0", bm.Label34.Text)
        Assert.Equal(1, fixture.Db.RunSelectSQL("select 控制号 from wxxxb where 控制号=@0", bm.Label34.Text).Count)
    End Sub

    <Fact>
    Sub DuplicateTakesOverCentralRecordAndShowsMarc()
        Assert.Equal(1, Search("5321"))
        bm.Uselect11.DataGridView1.Rows(0).Selected = True
        Click(bm.Uselect11.Label3)
        Dim view As book_marc = OpenForm(Of book_marc)()
        Assert.Contains("200 1 |a:西游记|f:吴承恩著", view.TextBox1.Text)
        view.Close()
        ShowActive(bm)
        ' Label1 takes over the existing central record instead of creating one, so Label34
        ' becomes its control number 1.
        Click(bm.Uselect11.Label1)
        Assert.Equal("1", bm.Label34.Text)
        Assert.Equal("西游记", bm.a200.Text)
    End Sub

    <Fact>
    Sub NewRecordTakesPublisherFromIsbn()
        Search("7-02-001234-5")
        ' Label2 starts a new record from the searched ISBN. It gets a wxxxb row at once and takes
        ' its publisher from cbszd.
        Click(bm.Uselect11.Label2)
        Assert.False(bm.Uselect11.Visible)
        Assert.Equal({"7-02-001234-5", "北京", "人民文学出版社"}, {bm.a010.Text, bm.a210.Text, bm.c210.Text})
        Assert.Equal(1, fixture.Db.RunSelectSQL("select 控制号 from wxxxb where 控制号=@0", bm.Label34.Text).Count)
    End Sub

    <Fact>
    Sub FieldRulesOnLeavingABox()
        ' A ten-digit ISBN typed without hyphens must come back as 7-02-001234-5 when the box is
        ' left, and its prefix then fills place and publisher.
        bm.a010.Text = "7020012345"
        Leave(bm.a010)
        Assert.Equal({"7-02-001234-5", "北京", "人民文学出版社"}, {bm.a010.Text, bm.a210.Text, bm.c210.Text})
        ' A bare price gains the CNY prefix, two decimals and a trailing space: 25 becomes
        ' "CNY25.00 ", and ￥9.5 becomes "CNY9.50 ".
        bm.d010.Text = "25"
        Leave(bm.d010)
        Assert.Equal("CNY25.00 ", bm.d010.Text)
        '已带前缀的价格
        bm.d010.Text = "￥9.5"
        Leave(bm.d010)
        Assert.Equal("CNY9.50 ", bm.d010.Text)
        bm.a215.Text = " 320页 "
        Leave(bm.a215)
        Assert.Equal("320页", bm.a215.Text)
        '种次号：同类已有 I242/2，下一号为 2；四角号码取自作者
        bm.d905.Text = "i242"
        Leave(bm.d905)
        Assert.Equal({"I242", "2"}, {bm.d905.Text, bm.e905.Text})
        ' With rfid_tsg_flh set to SJHM, leaving d905 fills e905 from the author in f200 through
        ' the hz codes instead of a running number.
        WritePrivateProfileString("rfid_tsg", "rfid_tsg_flh", "SJHM", fixture.App)
        bm.f200.Text = "吴承恩"
        Leave(bm.d905)
        Assert.Equal("2616", bm.e905.Text)
        '两字作者：第二字取 two 设置的第 3、4 位
        fixture.Db.RunDelOrInsSQL("update zchcs set two=@0", "1234")
        ' The zchcs change stays in the shared database. The expected 2623 for 吴承 is 吴's 26
        ' followed by 23, the third and fourth digits of 承's 1723.
        bm.f200.Text = "吴承"
        Leave(bm.d905)
        ' The key is cleared before the assert so that a failing check cannot leave SJHM in the
        ' INI file that other tests use.
        WritePrivateProfileString("rfid_tsg", "rfid_tsg_flh", "", fixture.App)
        Assert.Equal("2623", bm.e905.Text)
    End Sub

    <Fact>
    Sub SaveInsertsThenUpdatesWithPinyinAndMarc()
        bm.a200.Text = "红楼梦"
        bm.f200.Text = "曹雪芹"
        bm.a010.Text = "7-02-001234-5"
        bm.d905.Text = "I242"
        bm.e905.Text = "3"
        Answer(DialogResult.OK, Sub() Click(bm.Label26))
        Dim r As DataRowView = Row(bm.Label34.Text)
        ' Pinyin code HLM is the initials of Hong Lou Meng, and the call number joins d905 and
        ' e905 with a slash.
        Assert.Equal({"红楼梦", "曹雪芹", "7-02-001234-5", "HLM", "I242/3"}, {CStr(r(0)), CStr(r(1)), CStr(r(2)), CStr(r(3)), CStr(r(4))})
        ' The stored MARC is parsed back so that each subfield can be checked against the box it
        ' came from.
        Dim mc As New mcTools.McToolsClass
        mc.StandardMc = CStr(r(5))
        Assert.Equal({"红楼梦", "曹雪芹", "7-02-001234-5", "I242", "3"}, {mc.GetMcItem("200a"), mc.GetMcItem("200f"), mc.GetMcItem("010a"), mc.GetMcItem("905d"), mc.GetMcItem("905e")})
        '记录长度含 24 位头标区，汉字按两位计
        Assert.Equal(CStr(r(5)).Sum(Function(c) If(AscW(c) > 256, 2, 1)), CInt(Left(CStr(r(5)), 5)))
        '再次保存更新同一条记录；题名中的 #、% 照录
        bm.a200.Text = "C#红楼梦 100%"
        ' Label34 is no longer "0", so this save rewrites the same row instead of inserting a new
        ' one.
        Answer(DialogResult.OK, Sub() Click(bm.Label26))
        r = Row(bm.Label34.Text)
        Assert.Equal("C#红楼梦 100%", CStr(r(0)))
        mc.StandardMc = CStr(r(5))
        Assert.Equal({"C#红楼梦 100%", "曹雪芹"}, {mc.GetMcItem("200a"), mc.GetMcItem("200f")})
    End Sub

    <Fact>
    Sub EmptyTitleOrClassRefused()
        Dim before As Integer = fixture.Db.RunSelectSQL("select 控制号 from wxxxb").Count
        bm.d905.Text = "I242"
        ' The first save has a class number but no title, and the second has a title but no class.
        ' Neither may add a row or set Label34.
        Answer(DialogResult.OK, Sub() Click(bm.Label26))
        bm.a200.Text = "无分类号"
        bm.d905.Text = ""
        Answer(DialogResult.OK, Sub() Click(bm.Label26))
        Assert.Equal(before, fixture.Db.RunSelectSQL("select 控制号 from wxxxb").Count)
        Assert.Equal("0", bm.Label34.Text)
    End Sub

    <Fact>
    Sub MarcAddFillsFieldsFromClipboard()
        ' marc_text turns the ISO record into the text form that Label28 reads from the clipboard
        ' to fill the boxes.
        Clipboard.SetText(New marciso().marc_text(CatalogueFixture.Marc))
        Click(bm.Label28)
        Assert.Equal({"红楼梦", "曹雪芹著", "7-02-001234-5", "北京", "人民文学出版社", "1996"}, {bm.a200.Text, bm.f200.Text, bm.a010.Text, bm.a210.Text, bm.c210.Text, bm.d210.Text})
    End Sub

    <Fact>
    Sub SelectMarcPutsChosenRecordOnClipboard()
        ' 西游记 is written to the file first, so the expected first list entry shows that 红楼梦 was
        ' moved up for matching a010.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".iso")
        'MARC 文件为 GBK（代码页 936）
        IO.File.WriteAllText(file, CatalogueFixture.Marc2 & vbCrLf & CatalogueFixture.Marc, Text.Encoding.GetEncoding(936))
        bm.a010.Text = "7-02-001234-5"
        Click(bm.Label29)
        Dim fm As select_marc = OpenForm(Of select_marc)()
        fm.OpenFileDialog1.FileName = file
        Answer(DialogResult.OK, Sub() Click(fm.Label2))
        '与所编 ISBN 相同的排在最前
        Assert.Equal("7-02-001234-5  红楼梦  曹雪芹著", CStr(fm.ListBox1.Items(0)))
        Assert.Equal(2, fm.ListBox1.Items.Count)
        fm.ListBox1.SelectedIndex = 0
        Click(fm.Label4)
        ' The title is cleared first, so a refilled 红楼梦 can only have come from the record that
        ' Label4 put on the clipboard.
        bm.a200.Text = ""
        Click(bm.Label28)
        Assert.Equal({"红楼梦", "人民文学出版社"}, {bm.a200.Text, bm.c210.Text})
    End Sub

    <Fact>
    Sub HoldingsAddCopies()
        bm.Label34.Text = "1"
        bm.a200.Text = "西游记"
        bm.d905.Text = "I242"
        bm.e905.Text = "2"
        bm.d010.Text = "CNY30.00"
        Click(bm.Label25)
        Dim gc As book_gc = OpenForm(Of book_gc)()
        Assert.Equal({"I242/2", "西游记", "1"}, {gc.Label10.Text, gc.Label3.Text, gc.Label13.Text})
        gc.TextBox1.Text = "B0001"
        gc.TextBox2.Text = "01"
        Click(gc.Label2)
        gc.TextBox1.Text = "B0001"
        Click(gc.Label2)
        Assert.Equal("条形码已存在", gc.Label5.Text)
        Assert.Equal(1, gc.DataGridView1.Rows.Count)
        Assert.Equal({"01", "CNY30.00"}, {CStr(fixture.Db.RunSelectSQL("select 分配地址 from tmxxb where 条形码='B0001' and 控制号=1")(0)(0)), CStr(gc.DataGridView1.Rows(0).Cells(2).Value)})
        gc.Close()
    End Sub

    <Fact>
    Sub DetailDownloadUpdatesFieldsFromCopyLibrary()
        bm.a010.Text = "7-02-001234-5"
        Click(bm.Label27)
        Assert.True(bm.Uselect_gt1.Visible)
        ' Label2 of Uselect_gt1 downloads the 套录库 record for a010, and its call number I242/1
        ' splits into d905 I242 and e905 1.
        Click(bm.Uselect_gt1.Label2)
        Assert.False(bm.Uselect_gt1.Visible)
        Assert.Equal({"红楼梦", "曹雪芹著", "人民文学出版社", "I242", "1"}, {bm.a200.Text, bm.f200.Text, bm.c210.Text, bm.d905.Text, bm.e905.Text})
    End Sub

    <Fact>
    Sub DuplicateCheckListsMatches()
        Dim start As New rfid_main
        start.Show()
        Click(start.Label9)
        ' Label9 of rfid_main opens a book_bm that holds a book_check_ztc. The test has no
        ' reference to that form, so it is found among the open forms.
        Dim host As book_bm = Application.OpenForms.OfType(Of book_bm)().Single(Function(f) f.Controls.OfType(Of book_check_ztc)().Any())
        Dim ztc As book_check_ztc = host.Controls.OfType(Of book_check_ztc)().Single()
        ShowActive(host)
        ztc.a010.Text = "5321"
        Click(ztc.Label25)
        Assert.Equal("5321", host.a010.Text)
        ' Label24 checks 标准编号 by default. Once RadioButton1 is checked, the same button checks by
        ' title instead.
        Click(ztc.Label24)
        Dim check As book_check = OpenForm(Of book_check)()
        Assert.Equal({"标准编号", "5321", "共有 1 条重复记录"}, {check.Label4.Text, check.Label7.Text, check.Label2.Text})
        Assert.Equal("西游记", CStr(check.DataGridView1.Rows(0).Cells(2).Value))
        check.Close()
        ztc.RadioButton1.Checked = True
        ztc.a200.Text = "不存在的书"
        Click(ztc.Label24)
        check = OpenForm(Of book_check)()
        Assert.Equal("没有重复的记录", check.Label2.Text)
        check.Close()
        host.Close()
        start.Close()
    End Sub
End Class

''' <summary>
''' A new library: the 中央库 (wxxxb) holds no record, the 套录库 holds 红楼梦.
''' </summary>
Public Class EmptyCatalogueTests
    Implements IClassFixture(Of SqlServerFixture)

    Private ReadOnly fixture As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        Me.fixture = fixture
    End Sub

    <Fact>
    Sub ReferenceOnEmptyCentralLibraryGetsControlNumberOne()
        ' With wxxxb empty, a reference must still get control number 1.
        fixture.Db.RunDelOrInsSQL("insert into tlxxb(索取号,正题名,责任者,标准编号,marc) values ('I242/1','红楼梦','曹雪芹著','7-02-001234-5',@0)", CatalogueFixture.Marc)
        Dim bm As New book_bm
        ShowActive(bm)
        Click(bm.Label24)
        bm.Uselect11.a010.Text = "7-02"
        Click(bm.Uselect11.Label24)
        bm.Uselect11.DataGridView1.Rows(0).Selected = True
        Click(bm.Uselect11.Label23)
        Assert.Equal({"1", "红楼梦"}, {bm.Label34.Text, bm.a200.Text})
        bm.Close()
    End Sub
End Class
