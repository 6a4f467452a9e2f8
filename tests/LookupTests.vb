''' <summary>
''' A database after 升级, with the rows a try enters: two books (T1 on a tag and a shelf, T2 also a
''' journal copy), three readers, lending rules, circulation types and one loan.
''' </summary>
Public Class UpgradedFixture
    Inherits SqlServerFixture

    ''' <summary>
    ''' Label19 of par_system runs before anything else. Then the INI in App gets allocation
    ''' addresses 01,02, and only after that are the rows inserted.
    ''' </summary>
    Public Sub New()
        Dim fm As New par_system
        fm.Show()
        Click(fm.Label19)
        fm.Close()
        Dim w As New rfid_ini_write
        w.rfid_tsg_fpdz("01,02", App)
        ' Some rows set up ambiguity on purpose. T2 is both a book copy in tmxxb and a journal
        ' copy in qktxm, and D3's card number equals D2's reader number.
        For Each sql As String In {
            "insert into wxxxb(控制号,正题名,责任者,索取号,文献类型,marc) values (1,'红楼梦','曹雪芹','I242/1','中文图书','M1')",
            "insert into wxxxb(控制号,正题名,责任者,索取号,文献类型,marc) values (2,'史记','司马迁','K204/2','中文图书','M2')",
            "insert into gzxxb(控制号,正题名,marc) values (5,'新书','G5')",
            "insert into tmxxb(条形码,控制号,分配地址) values ('T1',1,'01')",
            "insert into tmxxb(条形码,控制号,分配地址) values ('T2',2,'09')",
            "insert into qkxxb(文献类型,索取号,正题名) values ('中文期刊','Z1','读者')",
            "insert into qktxm(qkxxbid,条形码,分配地址) values (1,'T2','02')",
            "insert into rfid_fpdz(rfid_id,fpdz_name) values ('R1','01')",
            "insert into rfid_uid(txm,uid,list_txm) values ('T1','U1','L1')",
            "insert into rfid_list(list_uid,txm) values ('LU1','L1')",
            "insert into dzxxb(读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数,有效期至) values ('D1','张三','一班','C1','学生','0',5,'2099-01-01')",
            "insert into dzxxb(读者证号,读者姓名,读者单位,卡号,读者类别,状态位,允借册数) values ('D2','李四','二班','C2','教师','1',3)",
            "insert into dzxxb(读者证号,读者姓名,卡号,状态位) values ('D3','王五','D2','0')",
            "insert into lt_jq(dz_lb,dz_fpdz,dz_jq,dz_xj,dz_xjq,ltlx) values ('学生','01',20,1,10,'参考')",
            "insert into lt_jq(dz_lb,dz_fpdz,dz_jq,dz_xj,dz_xjq,ltlx) values ('学生','*',30,1,15,'普通')",
            "insert into lt_jq(dz_lb,dz_fpdz,dz_jq,dz_xj,dz_xjq,ltlx) values ('教师','01',60,2,30,'普通')",
            "insert into gc2ltlx(起始类号,终止类号,文献类型,分配地址,流通类型) values ('I','J','中文图书','*','普通')",
            "insert into gc2ltlx(起始类号,终止类号,文献类型,分配地址,流通类型) values ('K','L','中文图书','01','参考')",
            "insert into gc2ltlx(起始类号,终止类号,文献类型,分配地址,流通类型) values ('K','L','中文图书','02','外借')",
            "insert into jyqxb(读者类别,流通类型,借期,续借期) values ('学生','普通',30,15)",
            "insert into ltxxb(读者证号,条形码,控制号,流通类型,借出时刻,限还时刻,借还标志,续借次数) values ('D1','T1',1,'普通','2026-01-05 10:00:00','2099-02-05 10:00:00','O',1)"}
            Db.RunDelOrInsSQL(sql)
        Next
    End Sub
End Class

Public Class LookupTests
    Implements IClassFixture(Of UpgradedFixture)

    ''' <summary>
    ''' The lookup objects are fresh for each test, but the rows are shared. BookByTagSlotSix and
    ''' ReturnOfALoan change them for the other tests.
    ''' </summary>
    Private ReadOnly ts As New Class_ts
    Private ReadOnly card As New Class_dzxxb_cardno
    Private ReadOnly db As DataBase

    Public Sub New(ByVal fixture As UpgradedFixture)
        db = fixture.Db
    End Sub

    <Fact>
    Sub CopyByBarcodeAndLocations()
        ' wx_txm leads with a status: 0 found, -1 unknown barcode, -2 ambiguous. After it come
        ' control number, call number, title, barcode, location and type.
        Assert.Equal({"0", "1", "I242/1", "红楼梦", "T1", "01", "中文图书"}, ts.wx_txm("T1"))
        Assert.Equal("-1", ts.wx_txm("T9")(0))
        '同一条形码既是图书又是期刊
        Assert.Equal("-2", ts.wx_txm("T2")(0))
        Assert.Equal("0", ts.wx_txm_fpdz("01"))
        Assert.Equal("-1", ts.wx_txm_fpdz("05"))
        Assert.Equal("R1", ts.rfid_fpdz("01"))
        Assert.Equal("", ts.rfid_fpdz("05"))
    End Sub

    <Fact>
    Sub TagAndShelfBindings()
        ' txm_uid gives 0 for a barcode with no tag, 1 for the bound pair, and 2 for a barcode
        ' already bound to another uid. list_uid gives 0, 1 and 2 in the same way; its 2 here is
        ' for a shelf uid already bound to another barcode.
        Assert.Equal(0, ts.txm_uid("T8", "U8"))
        Assert.Equal(1, ts.txm_uid("T1", "U1"))
        Assert.Equal(2, ts.txm_uid("T1", "U2"))
        Assert.Equal(0, ts.list_uid("L8", "LU8"))
        Assert.Equal(1, ts.list_uid("L1", "LU1"))
        Assert.Equal(2, ts.list_uid("L2", "LU1"))
    End Sub

    <Fact>
    Sub MarcByControlNumber()
        Assert.Equal("M1", ts.wxxxb_marc("1"))
        Assert.Equal("0", ts.wxxxb_marc("9"))
        Assert.Equal("G5", ts.gzxxb_marc("5"))
        Assert.Equal("0", ts.gzxxb_marc("1"))
    End Sub

    <Fact>
    Sub ReaderCardAndNumber()
        ' dzzh_ick answers 1601 for an unknown card, and 1602 with 已注销读者 for a reader whose 状态位 is
        ' 1.
        Assert.Equal({"0", "D1", "一班", "学生", "C1", "张三", "5", "0"}, ts.dzzh_ick("C1"))
        Assert.Equal("1601", ts.dzzh_ick("C9")(0))
        Assert.Equal({"1602", "已注销读者"}, ts.dzzh_ick("C2").Take(2).ToArray())
        ' dzxxb_info leads with 1 for a match and 0 for none. It gives -1 when the text is one
        ' reader's number and another reader's card.
        Assert.Equal({"1", "D1", "张三", "一班", "学生", "5", "0"}, ts.dzxxb_info("C1"))
        Assert.Equal("0", ts.dzxxb_info("C9")(0))
        'D2 是一位读者的证号，又是另一位的卡号
        Assert.Equal("-1", ts.dzxxb_info("D2")(0))
    End Sub

    <Fact>
    Sub ShelfNameAndTagDetails()
        ' list_name splits 01-0021003-004 into location 01, shelf 002, side 1, column 003 and
        ' level 004.
        Assert.Equal("01书库002架1面003列004层", ts.list_name("01-0021003-004"))
        Assert.Equal({"1", "I242/1", "红楼梦", "中文图书", "T1", "01", "U1", "L1"}, ts.wx_list_uid("U1"))
        Assert.Equal({"I242/1", "红楼梦", "中文图书", "T1", "01", "U1", "L1"}, ts.wx_list_listtxm("L1"))
        Assert.Equal("0", ts.wx_list_uid("U9")(0))
    End Sub

    <Fact>
    Sub LendingRuleWildcardFirst()
        ' For 学生 at 01, both the 01 row (20 days) and the * row (30 days) apply, and the * row
        ' wins. 教师 has no row for 02, which gives -1.
        Assert.Equal({"0", "学生", "*", "30", "1", "15", "普通"}, ts.ts_fpdz("01", "学生"))
        Assert.Equal({"0", "教师", "01", "60", "2", "30", "普通"}, ts.ts_fpdz("01", "教师"))
        Assert.Equal("-1", ts.ts_fpdz("02", "教师")(0))
        ' number spells a count as four space-separated digits and number1 as three, zero-padded
        ' on the left.
        Assert.Equal("0 0 2 5", ts.number("25"))
        Assert.Equal("0 0 7", ts.number1("7"))
    End Sub

    <Fact>
    Sub ReaderByCardAndLoans()
        Dim r As String() = card.dzxxb_cardno("C1")
        '找到、姓名、证号、可借 5-1、总册数-已借、同上、未超期、已借
        Assert.Equal({"0", "张三", "D1", "4", "4", "4", "0", "1"}, r)
        Assert.Equal("-1", card.dzxxb_cardno("C9")(0))
        Assert.Equal({"普通", "1"}, card.ltxxb_1("D1", "普通"))
        Assert.Equal({"0", "0"}, card.ltxxb_1("D1", "参考"))
        ' 02 is among the addresses the fixture wrote to the INI, while 05 appears neither in the
        ' INI nor in any table.
        Assert.Equal(1, card.wxxxb_fpdz("02"))
        Assert.Equal(-1, card.wxxxb_fpdz("05"))
        Assert.Equal({"普通", "*"}, card.gc2ltlx("I242/1"))
        ' vjyxxb_xj gives the due time, the renewals so far, and the 15-day renewal period that
        ' jyqxb sets for 学生 and 普通.
        Assert.Equal({"2099-02-05 10:00:00", "1", "15"}, card.vjyxxb_xj("T1", "学生"))
    End Sub

    <Fact>
    Sub BookByTagSlotSix()
        Dim r As String() = card.wxxxb_uid("U1")
        Assert.Equal({"U1", "红楼梦", "I242/1", "01", "T1", "普通", "1"}, r)
        Assert.Equal("0", card.wxxxb_uid("U9")(6))
        ' T2 moves to 02 and gets tag U2, and these changes stay in the shared database.
        db.RunDelOrInsSQL("update tmxxb set 分配地址='02' where 条形码='T2'")
        db.RunDelOrInsSQL("insert into rfid_uid(txm,uid,list_txm) values ('T2','U2','')")
        '史记在 02，流通类型的地址是 01 和 02：最后一行 02 与馆藏相同
        Assert.Equal("1", card.wxxxb_uid("U2")(6))
        db.RunDelOrInsSQL("update tmxxb set 分配地址='05' where 条形码='T2'")
        ' No 中文图书 range for K covers location 05, so slot 6 becomes -1.
        Assert.Equal("-1", card.wxxxb_uid("U2")(6))
    End Sub

    <Fact>
    Sub ReturnOfALoan()
        db.RunDelOrInsSQL("insert into ltxxb(读者证号,条形码,控制号,流通类型,借出时刻,限还时刻,借还标志,续借次数) values ('D2','T2',2,'普通','2026-01-05 10:00:00','2026-02-05 10:00:00','O',0)")
        Dim r As String() = card.lt_gh("T2")
        Assert.Equal({"1", "I", "2", "K204/2"}, r.Take(4).ToArray())
        Assert.Equal({"D2", "史记", "中文图书"}, r.Skip(5).ToArray())
        ' A second call gives 0, so the first call must have closed D2's open loan of T2.
        Assert.Equal("0", card.lt_gh("T2")(0))
    End Sub

    <Fact>
    Sub CirculationTypeByCallNumber()
        Assert.Equal({"普通", "*"}, New lt().wx_ltlx("I242/1", "中文图书"))
        Assert.Equal({"-1", "-1"}, New lt().wx_ltlx("Z1", "中文图书"))
        Assert.Equal("普通", db.RunSelectSQL(" DZXXB_LTLX 'I242/1', '中文图书', '05' ")(0)(0))
        '不是 * 时按分配地址
        Assert.Equal("参考", db.RunSelectSQL(" DZXXB_LTLX 'K204/2', '中文图书', '01' ")(0)(0))
        Assert.Equal(0, db.RunSelectSQL(" DZXXB_LTLX 'Z1', '中文图书', '01' ").Count)
    End Sub
End Class
