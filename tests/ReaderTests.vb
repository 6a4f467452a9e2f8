''' <summary>
''' Readers D1 张三 and D2 张四 of 一班, D3 李五 of 二班 (card C3); D2 has a book out.
''' </summary>
Public Class ReadersFixture
    Inherits SqlServerFixture

    Public Sub New()
        Db.RunDelOrInsSQL("insert into dzxxb(读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数) values ('D1','张三','一班','C1','学生','0',5)")
        Db.RunDelOrInsSQL("insert into dzxxb(读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数) values ('D2','张四','一班','C2','学生','0',5)")
        Db.RunDelOrInsSQL("insert into dzxxb(读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数) values ('D3','李五','二班','C3','教师','0',9)")
        Db.RunDelOrInsSQL("insert into wxxxb(控制号,正题名) values (1,'红楼梦')")
        Db.RunDelOrInsSQL("insert into tmxxb(条形码,控制号) values ('T1',1)")
        ' This open loan (借还标志 O) for D2 is what blocks deleting D2 later.
        Db.RunDelOrInsSQL("insert into ltxxb(读者证号,条形码,控制号,借出时刻,借还标志) values ('D2','T1',1,'2026-01-05 10:00:00','O')")
    End Sub
End Class

Public Class ReaderTests
    Implements IClassFixture(Of ReadersFixture)

    ''' <summary>
    ''' Each test gets a new form over a shared database, so readers added or deleted in one test
    ''' stay for the others.
    ''' </summary>
    Private ReadOnly fm As New book_work_dzzhmain
    Private ReadOnly fixture As ReadersFixture

    Public Sub New(ByVal fixture As ReadersFixture)
        Me.fixture = fixture
        fm.Show()
    End Sub

    ''' <summary>
    ''' Types the search text and clicks Label1. It returns column 0 of every grid row joined by
    ''' commas, or an empty string when nothing is found.
    ''' </summary>
    Private Function Search(ByVal text As String) As String
        fm.TextBox1.Text = text
        Click(fm.Label1)
        Dim numbers As New List(Of String)
        For Each r As DataGridViewRow In fm.DataGridView1.Rows
            numbers.Add(CStr(r.Cells(0).Value))
        Next
        Return String.Join(",", numbers)
    End Function

    <Fact>
    Sub SearchByNameNumberCardOrUnit()
        ' 张 matches both readers whose names start with it, and Label18 then shows the count 2 as
        ' four spaced digits.
        Assert.Equal("D1,D2", Search("张"))
        Assert.Equal("0 0 0 2", fm.Label18.Text)
        ' A card number finds its reader, and so does a unit name.
        Assert.Equal("D3", Search("C3"))
        Assert.Equal("D1,D2", Search("一班"))
        Assert.Equal("", Search("王"))
        Assert.Equal("WARNING:" & vbCr & "错误信息：无检索结果", fm.Label3.Text)
        ' An empty search text gives a different warning from a search that finds nothing.
        Assert.Equal("", Search(""))
        Assert.Equal("WARNING:" & vbCr & "错误信息：请输入检索条件", fm.Label3.Text)
    End Sub

    <Fact>
    Sub UnitListFillsSearchBox()
        Click(fm.PictureBox7)
        ' 三班 is filtered out because AddThenEditReader may already have added a reader of that
        ' unit.
        Assert.Equal({"一班", "二班"}, fm.ListBox1.Items.Cast(Of String)().Where(Function(u) u <> "三班").ToArray())
        fm.ListBox1.SelectedItem = "二班"
        Assert.Equal("二班", fm.TextBox1.Text)
        Assert.False(fm.ListBox1.Visible)
    End Sub

    <Fact>
    Sub AddThenEditReader()
        Click(fm.Label2)
        Dim add As rfid_dzzh_add = OpenForm(Of rfid_dzzh_add)()
        ' Each entry splits at the colon into a column name, whose box Box returns, and the value
        ' typed into that box.
        For Each v In {"读者证号:D9", "读者姓名:赵六", "读者单位:三班", "卡号:C9", "读者类别:学生", "状态位:0", "允借册数:4"}
            add.Box(Split(v, ":")(0)).Text = Split(v, ":")(1)
        Next
        Click(add.Label2)
        add.Close()
        Assert.Equal("D9", Search("赵六"))
        Assert.Equal("三班,C9,4", String.Join(",", CStr(fm.DataGridView1.Rows(0).Cells(2).Value), CStr(fm.DataGridView1.Rows(0).Cells(3).Value), CStr(fm.DataGridView1.Rows(0).Cells(6).Value)))
        ' Column 7 of a row opens the edit form for that reader, and column 8 deletes the reader.
        ClickCell(fm.DataGridView1, 7, 0)
        Dim edit As rfid_dzzh_edit = OpenForm(Of rfid_dzzh_edit)()
        Assert.Equal("D9", edit.Label7.Text)
        Assert.Equal("赵六", edit.Box("读者姓名").Text)
        edit.Box("读者姓名").Text = "赵七"
        Click(edit.Label2)
        edit.Close()
        Assert.Equal("D9", Search("赵七"))
        Assert.Equal("", Search("赵六"))
    End Sub

    <Fact>
    Sub DeleteAsksAndRefusesReaderWithLoans()
        Search("D2")
        ' Answering Yes is not enough for D2: the open loan stops the delete and the reader
        ' remains.
        Answer(DialogResult.Yes, Sub() ClickCell(fm.DataGridView1, 8, 0))
        Assert.Equal("WARNING:" & vbCr & "有借阅未还图书不能删除", fm.Label3.Text)
        Assert.Equal("D2", Search("D2"))
        Search("D3")
        Answer(DialogResult.No, Sub() ClickCell(fm.DataGridView1, 8, 0))
        Assert.Equal("D3", Search("D3"))
        Answer(DialogResult.Yes, Sub() ClickCell(fm.DataGridView1, 8, 0))
        '删除后按同一检索条件重新检索，成功信息仍显示
        Assert.Equal(0, fm.DataGridView1.Rows.Count)
        Assert.Equal("Success:" & vbCr & "删除成功！", fm.Label3.Text)
        Assert.True(fm.Panel9.Visible)
        Assert.Equal("", Search("李五"))
        '选中两行一并删除
        For Each d As String In {"D5", "D6"}
            fixture.Db.RunDelOrInsSQL("insert into dzxxb(读者证号,读者姓名,读者单位) values (@0,'王','四班')", d)
        Next
        Search("四班")
        fm.DataGridView1.Rows(0).Selected = True
        ' Row 0 is selected before row 1's delete cell is clicked with the last argument True, and
        ' afterwards both 四班 readers must be gone.
        Answer(DialogResult.Yes, Sub() ClickCell(fm.DataGridView1, 8, 1, True))
        Assert.Equal("", Search("四班"))
    End Sub
End Class
