''' <summary>
''' Twelve new books in gzxxb (控制号 1 to 12, the first with MARC) and two catalogued books in wxxxb,
''' both with a barcode, only 红楼梦 with a tag on a shelf.
''' </summary>
Public Class BooksFixture
    Inherits SqlServerFixture

    ''' <summary>
    ''' Built by Iso from three tag and field pairs, each "$" becoming the subfield delimiter
    ''' Chr(31), so forms can be checked against the exact stored string.
    ''' </summary>
    Public Shared ReadOnly Marc As String = Iso("001", "0120260001", "200", "1 $a红楼梦$f曹雪芹著", "210", "  $a北京$c人民文学出版社$d1996")

    Public Sub New()
        For i As Integer = 1 To 12
            ' Odd control numbers get status B2 and even ones ZY, which the list form shows as 编目中
            ' and 中央库; only control 1 gets the MARC, the rest a database null.
            Db.RunDelOrInsSQL("insert into gzxxb(控制号,索取号,正题名,责任者,出版者,出版日期,状态,marc) values (@0,@1,@2,'作者','出版社','2026',@3,@4)", i, "I/" & i, "书" & i, If(i Mod 2 = 0, "ZY", "B2"), If(i = 1, Marc, DBNull.Value))
        Next
        ' The catalogued 红楼梦 carries the same MARC, so opening it from the search list can be
        ' compared with Marc.
        Db.RunDelOrInsSQL("insert into wxxxb(控制号,索取号,正题名,责任者,出版日期,marc) values (1,'I242/1','红楼梦','曹雪芹','1996',@0)", Marc)
        Db.RunDelOrInsSQL("insert into wxxxb(控制号,索取号,正题名,责任者,出版日期) values (2,'I242/2','红岩','罗广斌','1961')")
        Db.RunDelOrInsSQL("insert into tmxxb(条形码,控制号) values ('T1',1)")
        Db.RunDelOrInsSQL("insert into tmxxb(条形码,控制号) values ('T2',2)")
        Db.RunDelOrInsSQL("insert into rfid_uid(txm,uid,list_txm,list_box) values ('T1','U1','L1','01-0021003-004')")
        ' T2's row has an empty list_txm and no list_box, and the located-only search leaves it
        ' out.
        Db.RunDelOrInsSQL("insert into rfid_uid(txm,uid,list_txm) values ('T2','U2','')")
    End Sub
End Class

Public Class RetrievalTests
    Implements IClassFixture(Of BooksFixture)

    Private ReadOnly fixtureDb As DataBase

    Public Sub New(ByVal fixture As BooksFixture)
        fixtureDb = fixture.Db
    End Sub

    <Fact>
    Sub MarcViewShowsFieldsOneALine()
        Dim fm As New book_work_marc
        ' The view reads the control number from Label2 and the raw record from Label3 when shown,
        ' so both are set before Show.
        fm.Label2.Text = "1"
        fm.Label3.Text = BooksFixture.Marc
        fm.Show()
        ' Each field becomes a line of tag, space and data: each delimiter is shown as "|" plus
        ' the subfield code and a colon, and the terminators are dropped, so "$a北京" gives "|a:北京".
        Assert.Equal("001 0120260001" & vbCrLf & "200 1 |a:红楼梦|f:曹雪芹著" & vbCrLf & "210   |a:北京|c:人民文学出版社|d:1996" & vbCrLf, fm.TextBox1.Text)
        '这些行由 marc_w 读回
        Dim fields As String() = New marciso().marc_w(fm.TextBox1.Text)
        ' When marc_w reads the lines back, the 200 subfields land at indices 3 and 7 and the 210
        ' subfields at 10 to 12.
        Assert.Equal({"红楼梦", "曹雪芹著", "北京", "人民文学出版社", "1996"}, {fields(3), fields(7), fields(10), fields(11), fields(12)})
        fm.Close()
    End Sub

    <Fact>
    Sub NewestBooksByChosenCount()
        Dim fm As New book_js_xstb
        fm.Show()
        Click(fm.Label42)
        ' Label42 lists ten of the twelve books by default, and Label6 shows the count.
        Assert.Equal(10, fm.DataGridView1.Rows.Count)
        Assert.Equal("10", fm.Label6.Text)
        Click(fm.PictureBox7)
        Assert.True(fm.ListBox1.Visible)
        ' 15 asks for more rows than exist, so all twelve come back.
        fm.ListBox1.SelectedItem = "15"
        Click(fm.Label42)
        Assert.Equal(12, fm.DataGridView1.Rows.Count)
        Dim first As DataGridViewRow = fm.DataGridView1.Rows(0)
        Assert.Equal({"1", "I/1", "书1", "编目中", "1"}, {CStr(first.Cells(0).Value), CStr(first.Cells(1).Value), CStr(first.Cells(2).Value), CStr(first.Cells(6).Value), CStr(first.Cells(8).Value)})
        Assert.Equal("中央库", CStr(fm.DataGridView1.Rows(1).Cells(6).Value))
        ClickCell(fm.DataGridView1, 7, 0)
        Dim view As book_work_marc = OpenForm(Of book_work_marc)()
        Assert.Equal(BooksFixture.Marc, view.Label3.Text)
        view.Close()
        '列出之后已被删除的记录，没有 MARC 可读
        fixtureDb.RunDelOrInsSQL("delete from gzxxb where 控制号=2")
        ClickCell(fm.DataGridView1, 7, 1)
        ' The warning has a carriage return between its two parts, and no view is left open.
        Assert.Equal("WARNING:" & Chr(13) & "该数据无marc记录", fm.Label47.Text)
        Assert.Null(OpenForm(Of book_work_marc)())
        fm.Close()
    End Sub

    <Fact>
    Sub SearchListFromStartForm()
        Dim start As New rfid_main
        start.Show()
        start.ComboBox1.SelectedItem = "正题名"
        start.TextBox1.Text = "红"
        Click(start.Label6)
        Dim fm As book_js_uid = OpenForm(Of book_js_uid)()
        Assert.Equal("2", fm.Label6.Text)
        '按标识列倒序显示
        Assert.Equal("红岩", CStr(fm.DataGridView1.Rows(0).Cells(2).Value))
        ' In reversed order row 1 holds 红楼梦, whose column 5 opens the record with Marc.
        ClickCell(fm.DataGridView1, 5, 1)
        Dim view As book_work_marc = OpenForm(Of book_work_marc)()
        Assert.Equal(BooksFixture.Marc, view.Label3.Text)
        view.Close()
        fm.Close()
        '只查标签已定位的图书
        start.CheckBox1.Checked = True
        Click(start.Label6)
        fm = OpenForm(Of book_js_uid)()
        Assert.Equal("1", fm.Label6.Text)
        Assert.Equal("红楼梦", CStr(fm.DataGridView1.Rows(0).Cells(2).Value))
        fm.Close()
        ' CheckBox1 stays checked; a title with no match leaves the message in Label5 and a count
        ' of zero.
        start.TextBox1.Text = "西游"
        Click(start.Label6)
        fm = OpenForm(Of book_js_uid)()
        Assert.Equal("查无此图书信息", fm.Label5.Text)
        Assert.Equal("0", fm.Label6.Text)
        fm.Close()
        start.Close()
    End Sub
End Class
