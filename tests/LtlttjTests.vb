''' <summary>
''' Loans of this month, as a user enters them: 红楼梦 six times and 西游记 twice over days 01 to 08,
''' the first six returned the next day, and 西游记 once more late on the month's last day;
''' D2 (2班, 教师) holds one overdue loan, D1 (1班) one renewed loan due in a month.
''' </summary>
Public Class LoansFixture
    Inherits SqlServerFixture

    ''' <summary>
    ''' Day gives a date in the current month, so Day(3) is the third of this month. LastDay passes
    ''' DaysInMonth to it, for example 30 in April.
    ''' </summary>
    Public Shared Function Day(ByVal d As Integer) As String
        Return Format(Now, "yyyy-MM-") & d.ToString("00")
    End Function

    Public Shared Function LastDay() As String
        Return Day(Date.DaysInMonth(Now.Year, Now.Month))
    End Function

    Public Sub New()
        Db.RunDelOrInsSQL("insert into wxxxb(控制号,正题名,责任者,索取号,文献类型) values (1,'红楼梦','曹雪芹','I242/1','中文图书')")
        Db.RunDelOrInsSQL("insert into wxxxb(控制号,正题名,责任者,索取号,文献类型) values (2,'西游记','吴承恩','I242/2','中文图书')")
        Db.RunDelOrInsSQL("insert into tmxxb(条形码,控制号,分配地址) values ('T1',1,'01')")
        Db.RunDelOrInsSQL("insert into tmxxb(条形码,控制号,分配地址) values ('T2',2,'01')")
        Db.RunDelOrInsSQL("insert into dzxxb(读者证号,读者姓名,读者单位,读者类别) values ('D1','张三','1班','学生')")
        Db.RunDelOrInsSQL("insert into dzxxb(读者证号,读者姓名,读者单位,读者类别) values ('D2','李四','2班','教师')")
        Db.RunDelOrInsSQL("insert into xklmb(类目代码,类目名称,起始分类号,中止分类号) values ('I','文学','I','J')")
        Db.RunDelOrInsSQL("insert into xklmb(类目代码,类目名称,起始分类号,中止分类号) values ('K','历史','K','L')")
        ' Each row holds reader, barcode and control number: T1 four times and T2 twice. With the
        ' three open loans below, 红楼梦 has six loans and 西游记 three.
        Dim loans As String(,) = {{"D1", "T1", "1"}, {"D2", "T1", "1"}, {"D1", "T2", "2"}, {"D1", "T1", "1"}, {"D2", "T1", "1"}, {"D1", "T2", "2"}}
        For i As Integer = 0 To 5
            ' Loan i is lent on day i+1 at 10:00 and returned on day i+2 at 09:00, so the last
            ' return falls on day 7.
            Db.RunDelOrInsSQL("insert into ltxxb(读者证号,条形码,控制号,流通类型,借出时刻,限还时刻,归还时刻,借还标志,续借次数) values (@0,@1,@2,'普通',@3,@3,@4,'I',0)", loans(i, 0), loans(i, 1), CInt(loans(i, 2)), Day(i + 1) & " 10:00:00", Day(i + 2) & " 09:00:00")
        Next
        ' This loan fell due three days ago and is still out, so it is D2's one overdue loan, 3
        ' days late.
        Db.RunDelOrInsSQL("insert into ltxxb(读者证号,条形码,控制号,流通类型,借出时刻,限还时刻,借还标志,续借次数) values ('D2','T1',1,'普通',@0,@1,'O',0)", Day(7) & " 10:00:00", Format(Now.AddDays(-3), "yyyy-MM-dd HH:mm:ss"))
        ' One renewal makes this day-8 loan count as two copies in the daily figures.
        Db.RunDelOrInsSQL("insert into ltxxb(读者证号,条形码,控制号,流通类型,借出时刻,限还时刻,借还标志,续借次数) values ('D1','T1',1,'普通',@0,@1,'O',1)", Day(8) & " 10:00:00", Format(Now.AddDays(30), "yyyy-MM-dd HH:mm:ss"))
        Db.RunDelOrInsSQL("insert into ltxxb(读者证号,条形码,控制号,流通类型,借出时刻,限还时刻,借还标志,续借次数) values ('D2','T2',2,'普通',@0,@1,'O',0)", LastDay() & " 23:30:00", Format(Now.AddDays(60), "yyyy-MM-dd HH:mm:ss"))
    End Sub
End Class

Public Class LtlttjTests
    Implements IClassFixture(Of LoansFixture)

    Private ReadOnly fm As New lt_lttj

    Public Sub New(ByVal fixture As LoansFixture)
        fm.Show()
    End Sub

    ''' <summary>
    ''' Joins the cell values of one grid row with commas, for example 红楼梦,曹雪芹,6.
    ''' </summary>
    Private Shared Function Row(ByVal grid As DataGridView, ByVal i As Integer) As String
        Dim cells As New List(Of String)
        For Each c As DataGridViewCell In grid.Rows(i).Cells
            cells.Add(CStr(c.Value))
        Next
        Return String.Join(",", cells)
    End Function

    <Fact>
    Sub TitlesOfTheMonthByCirculation()
        Click(fm.Label2)
        Assert.Equal(2, fm.DataGridView3.Rows.Count)
        Assert.Equal("红楼梦,曹雪芹,6", Row(fm.DataGridView3, 0))
        Assert.Equal("西游记,吴承恩,3", Row(fm.DataGridView3, 1))
    End Sub

    <Fact>
    Sub ReadersAndCopiesPerDay()
        Click(fm.Label12)
        ' Loans fall on days 1 to 8 and on the last day, which gives nine rows listed newest
        ' first.
        Assert.Equal(9, fm.DataGridView4.Rows.Count)
        Assert.Equal(LoansFixture.LastDay() & ",1,1,0,0", Row(fm.DataGridView4, 0))
        '续借次数计入借阅册数；日期按 CONVERT 23 取到日；归还按归还时刻计
        Assert.Equal(LoansFixture.Day(8) & ",1,2,0,0", Row(fm.DataGridView4, 1))
        ' Day 7 holds D2's overdue loan and the return of the sixth closed loan, which is one
        ' reader and one copy each.
        Assert.Equal(LoansFixture.Day(7) & ",1,1,1,1", Row(fm.DataGridView4, 2))
    End Sub

    <Fact>
    Sub LoansBySubjectCategory()
        Click(fm.Label6)
        '学生、教师借的同类图书合为一行
        Assert.Equal(1, fm.DataGridView2.Rows.Count)
        ' Nine is the 6 plus 3 loans, and all their call numbers fall under I.
        Assert.Equal("I文学,9", Row(fm.DataGridView2, 0))
    End Sub

    <Fact>
    Sub LoansByReaderUnit()
        ' 2班 holds D2's four loans and 1班 holds D1's five.
        Click(fm.Label5)
        '按单位升序取回，逐行插到顶上，显示为降序
        Assert.Equal("2班,4", Row(fm.DataGridView1, 0))
        Assert.Equal("1班,5", Row(fm.DataGridView1, 1))
    End Sub

    <Fact>
    Sub SevenLatestDaysCharted()
        Click(fm.Label26)
        ' Nine active days less the two oldest leave seven.
        Assert.Equal(7, fm.DataGridView3.Rows.Count)
        '最早一栏是第三天：前两天不在最近七天之内
        Assert.Equal(LoansFixture.Day(3), fm.Label20.Text)
        Assert.Equal("1", fm.Label21.Text)
        '最后一栏是月末一天：借一册，当天无归还
        Assert.Equal(LoansFixture.LastDay(), fm.Label19.Text)
        Assert.Equal({"1", "0"}, {fm.Label35.Text, fm.Label36.Text})
    End Sub

    <Fact>
    Sub ReaderOverdueCountAndDays()
        Dim l As New lt
        Assert.Equal("1", l.dz_cqcs("D2"))
        Assert.Equal("3", l.dz_cqts("D2"))
        Assert.Equal("0", l.dz_cqcs("D1"))
        ' D1 has no overdue loan, so the count is 0 and the days are empty.
        Assert.Equal("", l.dz_cqts("D1"))
    End Sub

    <Fact>
    Sub LoanLookupKeepsSelectItemLiteral()
        ' Reads D2's loan of T1, where slot 5 is the circulation type and slot 9 the reader's
        ' name.
        Dim r As String() = New Class_dzxxb_cardno().jyxxb_txxm_dzxxb("T1", "D2")
        Assert.Equal("0", r(12))
        Assert.Equal("", r(4))
        Assert.Equal("普通", r(5))
        Assert.Equal("李四", r(9))
    End Sub
End Class
