''' <summary>
''' Looks up reader, loan and item records by running queries through a private DataBase object, and
''' returns each result as a String array whose slot order the caller must know. Every query method
''' embeds its inputs as quoted SQL literals with apostrophes doubled, starts its outputs at "0" and
''' copies trimmed column text from the returned rows; where several rows come back, most methods
''' keep the last one. Two methods check an allocation address against the address list read from
''' config\config.ini under the application folder. Apart from the shared DataBase object no state
''' is kept between calls, so the methods can be called in any order.
''' </summary>
Public Class Class_dzxxb_cardno
    Private db As New DataBase

    Sub New()

    End Sub

    ''' <summary>
    ''' 011 读者信息
    ''' </summary>
    ''' <param name="cardno">卡号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function dzxxb_cardno(ByVal cardno As String) As String()
        ' All outputs are Strings so they can go straight into the returned array; the numeric
        ' results are converted to text on assignment.
        Dim dzxm, Dzzh, JCS, XHTS, cqbz As String
        Dim kjc, ksc, ycs, zcs, dzlb As Integer
        Dim ksjcrq As String
        ' Starts as a one-element array; both branches below replace it with eight slots, because
        ' row counts of 0, 1 and more than 1 are all covered.
        Dim rsdata() As String = New String() {0 & ""}
        Dim rows As DataView
        Dim rs As DataRow
        Dim sql As String
        Dim syjcs As String
        Dim yjjcs As String
        ' Each output starts as "0", so when the lookup fails the array still carries "0" in every
        ' data slot.
        dzxm = 0 & "" : Dzzh = 0 & "" : syjcs = 0 & "" : JCS = 0 & "" : XHTS = 0 & "" : yjjcs = 0 & "" : cqbz = 0 & ""


        ' Calls the stored procedure dzxxb_card with the card number as one quoted argument;
        ' doubling any apostrophe keeps the argument a single literal.
        sql = " dzxxb_card '" & Replace(cardno, "'", "''") & "'  "

        rows = db.RunSelectSQL(sql)
        ' Only a lookup that returns exactly one row fills the fields, so the loop body runs once.
        If rows.Count = 1 Then
            For Each rs In rows.Table.Rows
                dzxm = rs(0).ToString().Trim
                Dzzh = rs(1).ToString().Trim
                ycs = Val(rs(2).ToString().Trim)
                ksjcrq = rs(3).ToString().Trim
                JCS = Val(rs(4).ToString().Trim)
                zcs = Val(rs(5).ToString().Trim)
                ksc = Val(rs(6).ToString().Trim)
                kjc = Val(rs(7).ToString().Trim)
                dzlb = Val(rs(8).ToString().Trim)
                ' Remaining count is rs(2) minus rs(4), e.g. 10 and 3 give "7"; JCS holds Val's
                ' result as text and is converted back to a number for the subtraction.
                syjcs = ycs - JCS
                ' XHTS and yjjcs are both rs(5) minus rs(7), e.g. 5 and 2 give "3" in slots 4 and
                ' 5.
                XHTS = zcs - kjc
                yjjcs = zcs - kjc
                ' Turns a dot-separated date into a dash-separated form that DateDiff can parse.
                ksjcrq = Replace(ksjcrq, ".", "-")
                Dim getdate2 As DateTime
                Dim days As Integer
                Dim jcsj As String
                getdate2 = Now()
                ' Uses today's short date, not Now, so the time of day does not affect the day
                ' count.
                jcsj = getdate2.ToShortDateString().ToString
                ' Positive when ksjcrq is after today, e.g. three days ahead gives 3; zero on the
                ' same day and negative once it has passed.
                days = DateDiff("d", jcsj, ksjcrq)  ' 获取第二参数与第一参数相差的天数，然后和借出天数比较
                ' The same day counts as overdue, so the flag is "-1" for days of 0 or less and
                ' "0" only while the date is still ahead.
                If days <= 0 Then
                    '超期了
                    cqbz = -1
                End If
                If days > 0 Then
                    '没超期
                    cqbz = 0
                End If
                ' Slots: 0 status "0" for found, 1 dzxm, 2 Dzzh, 3 syjcs, 4 XHTS, 5 yjjcs, 6 cqbz
                ' overdue flag, 7 JCS.
                ReDim rsdata(7)
                rsdata(0) = 0 & ""
                rsdata(1) = dzxm
                rsdata(2) = Dzzh
                rsdata(3) = syjcs
                rsdata(4) = XHTS
                rsdata(5) = yjjcs
                rsdata(6) = cqbz
                rsdata(7) = JCS
                dzxxb_cardno = rsdata
            Next
        End If


        ' No match or several matches give status "-1" with every other slot still at its "0"
        ' default, because the one-row branch did not run.
        If rows.Count = 0 Or rows.Count > 1 Then

            ReDim rsdata(7)
            rsdata(0) = -1 & ""
            rsdata(1) = dzxm
            rsdata(2) = Dzzh
            rsdata(3) = syjcs
            rsdata(4) = XHTS
            rsdata(5) = yjjcs
            rsdata(6) = cqbz
            rsdata(7) = JCS
            dzxxb_cardno = rsdata
        End If
    End Function


    ''' <summary>
    ''' 单个子账单
    ''' </summary>
    ''' <param name="cardno"></param>
    ''' <param name="ltlx1"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ltxxb_1(ByVal cardno As String, ByVal ltlx1 As String)
        Dim color_ltlx, ltcs, sql As String
        Dim rows As DataView
        Dim rs As DataRow
        color_ltlx = 0 & ""
        ltcs = 0 & ""
        ' Counts this reader's loans of one circulation type whose 借还标志 is 'O'; the filter on a
        ' single type means GROUP BY yields at most one row.
        sql = "select 流通类型 ,COUNT(流通类型) 借出册数 from ltxxb  WHERE 读者证号 ='" & Replace(cardno, "'", "''") & "' and 流通类型='" & Replace(ltlx1, "'", "''") & "' AND 借还标志 = 'O' GROUP BY 流通类型"
        rows = db.RunSelectSQL(sql)
        For Each rs In rows.Table.Rows
            color_ltlx = rs(0).ToString().Trim
            ltcs = rs(1).ToString().Trim

        Next
        ' Returns {流通类型, count}; with no open loans of that type both slots stay "0".
        Dim rsdata() As String
        ReDim rsdata(1)
        rsdata(0) = color_ltlx
        rsdata(1) = ltcs
        ltxxb_1 = rsdata
    End Function


    ''' <summary>
    ''' 文献信息表分配地址
    ''' </summary>
    ''' <param name="fpdz"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function wxxxb_fpdz(ByVal fpdz As String) As Integer
        ' The config path is built from the application's startup folder, so the file must sit
        ' under config in that folder.
        Dim filepath As String = Application.StartupPath & "\config\config.ini"
        Dim res_fpdz As String
        Dim rfid_read As New rfid_ini_read()

        res_fpdz = fpdz
        Dim rfid_fpdz As String = rfid_read.rfid_tsg_fpdz(filepath).ToString().Trim
        ' A plain substring test: with a configured list "A1,B2", fpdz "B2" gives position 4 and
        ' returns 1; a value found nowhere gives 0 and returns -1. "A1" would also match inside
        ' "A10".
        Dim rest As Integer = InStr(rfid_fpdz, res_fpdz)
        If rest = 0 Then
            wxxxb_fpdz = -1
        Else
            wxxxb_fpdz = 1
        End If
    End Function

    ''' <summary>
    ''' gc2ltlx
    ''' </summary>
    ''' <param name="ssh"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function gc2ltlx(ByVal ssh As String)
        Dim ltlx, fpdz, sql As String
        Dim rows As DataView
        Dim rs As DataRow
        fpdz = 0 & ""
        ltlx = 0 & ""
        ' The call number is compared as text, BETWEEN the range bounds 起始类号 and 终止类号, so ordering
        ' follows the database's string collation.
        sql = "select 流通类型,分配地址 from gc2ltlx where '" & Replace(ssh, "'", "''") & "' BETWEEN 起始类号 and  终止类号   group by 流通类型,分配地址 "
        rows = db.RunSelectSQL(sql)
        ' If several ranges match, the last row returned wins; with none, both slots stay "0".
        For Each rs In rows.Table.Rows
            ltlx = rs(0).ToString().Trim
            fpdz = rs(1).ToString().Trim
        Next
        Dim rsdata() As String
        ReDim rsdata(1)
        rsdata(0) = ltlx
        rsdata(1) = fpdz
        gc2ltlx = rsdata
    End Function

    ''' <summary>
    ''' 查询借阅信息表
    ''' </summary>
    ''' <param name="txxm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function jyxxb_txxm_dzxxb(ByVal txxm As String, ByVal cardno As String)
        ' Slots follow the SELECT column order: 0 索取号, 1 正题名, 2 条形码, 3 分配地址, 4 操作结果 (always
        ' empty), 5 流通类型, 6 控制号, 7 文献类型, 8 读者证号, 9 读者姓名, 10 借出时刻, 11 应还时刻.
        Dim sqh, zts, txm, fpdz, czjg, ltlx, kzh, wxlx, dzzh, dzxm, jcsj, yhsj As String
        sqh = 0 & ""
        zts = 0 & ""
        txm = 0 & ""
        fpdz = 0 & ""
        czjg = 0 & ""
        ltlx = 0 & ""
        kzh = 0 & ""
        wxlx = 0 & ""
        dzzh = 0 & ""
        dzxm = 0 & ""
        jcsj = 0 & ""
        yhsj = 0 & ""
        Dim rsdata() As String = New String() {0 & ""}

        Dim rows As DataView
        Dim rs As DataRow
        Dim sql As String

        ' Looks up the loan by barcode and reader together; 操作结果 is selected as an empty string to
        ' fill slot 4.
        sql = "select 索取号,正题名,条形码,分配地址,操作结果='',流通类型,控制号,文献类型,读者证号,读者姓名,借出时刻,应还时刻 from vjyxxb where 条形码='" & Replace(txxm, "'", "''") & "' and 读者证号='" & Replace(cardno, "'", "''") & "'  "
        rows = db.RunSelectSQL(sql)
        ' No loan for this barcode and reader gives status "-1" in slot 12 and "0" in every data
        ' slot.
        If rows.Count = 0 Then
            ReDim rsdata(12)
            rsdata(0) = sqh
            rsdata(1) = zts
            rsdata(2) = txm
            rsdata(3) = fpdz
            rsdata(4) = czjg
            rsdata(5) = ltlx
            rsdata(6) = kzh
            rsdata(7) = wxlx
            rsdata(8) = dzzh
            rsdata(9) = dzxm
            rsdata(10) = jcsj
            rsdata(11) = yhsj
            rsdata(12) = -1 & ""
        End If

        ' Exactly one row gives status "0" in slot 12; more than one row fits neither branch, and
        ' the one-element initial array is returned.
        If rows.Count = 1 Then

            For Each rs In rows.Table.Rows
                sqh = rs(0).ToString().Trim
                zts = rs(1).ToString().Trim
                txm = rs(2).ToString().Trim
                fpdz = rs(3).ToString().Trim
                czjg = rs(4).ToString().Trim
                ltlx = rs(5).ToString().Trim
                kzh = rs(6).ToString().Trim
                wxlx = rs(7).ToString().Trim
                dzzh = rs(8).ToString().Trim
                dzxm = rs(9).ToString().Trim
                jcsj = rs(10).ToString().Trim
                yhsj = rs(11).ToString().Trim
            Next
            ReDim rsdata(12)
            rsdata(0) = sqh
            rsdata(1) = zts
            rsdata(2) = txm
            rsdata(3) = fpdz
            rsdata(4) = czjg
            rsdata(5) = ltlx
            rsdata(6) = kzh
            rsdata(7) = wxlx
            rsdata(8) = dzzh
            rsdata(9) = dzxm
            rsdata(10) = jcsj
            rsdata(11) = yhsj
            rsdata(12) = 0 & ""
        End If

        jyxxb_txxm_dzxxb = rsdata
    End Function

    ''' <summary>
    ''' 续借信息
    ''' </summary>
    ''' <param name="txm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function vjyxxb_xj(ByVal txm As String, ByVal dzlb As String)
        Dim yhsj, xts, jts As String '应还时间
        yhsj = 0 & ""
        xts = 0 & "" ' 已续借次数
        jts = 0 & "" ' 图书可续借时长
        Dim rows As DataView
        Dim rs As DataRow
        Dim sql As String
        ' Joins the loan view to the loan-rules table on circulation type and picks the rule for
        ' the reader's category, giving due time, renewals so far and renewal period.
        sql = "select a.应还时刻,a.续借次数,b.续借期 from vjyxxb a, jyqxb b where a.流通类型=b.流通类型 and a.条形码='" & Replace(txm, "'", "''") & "' and b.读者类别='" & Replace(dzlb, "'", "''") & "' "
        rows = db.RunSelectSQL(sql)
        For Each rs In rows.Table.Rows
            yhsj = rs(0).ToString().Trim
            xts = rs(1).ToString().Trim
            jts = rs(2).ToString().Trim
        Next
        ' Returns {应还时刻, 续借次数, 续借期}; when nothing matches all three stay "0".
        Dim rsdata() As String
        ReDim rsdata(2)
        rsdata(0) = yhsj
        rsdata(1) = xts
        rsdata(2) = jts
        vjyxxb_xj = rsdata
    End Function

    ''' <summary>
    ''' 文献信息库
    ''' </summary>
    ''' <param name="uid"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function wxxxb_uid(ByVal uid As String)
        Dim RFID, SY, SSH, DBJG, TXM, FPDZ, ZKCL, fpdz_sum, sql As String
        RFID = 0 & "" : SY = 0 & "" : SSH = 0 & "" : DBJG = 0 & "" : TXM = 0 & "" : FPDZ = 0 & "" : ZKCL = 0 & "" : fpdz_sum = 0 & ""

        ' Calls the stored procedure wxxxb_uid with the tag UID; columns 0 to 6 are read by
        ' position, so their order in the procedure's result must match.
        sql = " wxxxb_uid '" & Replace(uid, "'", "''") & "'"
        Dim rows As DataView
        Dim rs As DataRow
        rows = db.RunSelectSQL(sql)
        For Each rs In rows.Table.Rows
            RFID = rs(0).ToString().Trim
            SY = rs(1).ToString().Trim
            SSH = rs(2).ToString().Trim
            DBJG = rs(3).ToString().Trim
            TXM = rs(4).ToString().Trim
            FPDZ = rs(5).ToString().Trim
            ZKCL = rs(6).ToString().Trim

            ' The config file is read again for each row returned.
            Dim filepath As String = Application.StartupPath & "\config\config.ini"

            Dim rfid_read As New rfid_ini_read()

            Dim rfid_fpdz As String = rfid_read.rfid_tsg_fpdz(filepath).ToString().Trim
            ' DBJG must appear within the configured address list; if it does not, the result is
            ' -1 whatever ZKCL holds.
            Dim rest As Integer = InStr(rfid_fpdz, DBJG)
            If rest = 0 Then
                fpdz_sum = -1
            Else
                ' With DBJG configured, ZKCL "*" or ZKCL equal to DBJG gives 1, and any other ZKCL
                ' gives -2; e.g. DBJG "B2" with ZKCL "A1" gives -2.
                If ZKCL = "*" Then
                    fpdz_sum = 1
                End If
                If ZKCL <> DBJG And ZKCL <> "*" Then
                    '判断没有配置，（负面提示）
                    fpdz_sum = -2
                End If

                If ZKCL = DBJG And ZKCL <> "*" Then
                    fpdz_sum = 1
                End If

            End If

        Next
        ' Slot 6 carries the check result; ZKCL itself is not returned, and with no rows the
        ' result stays "0".
        Dim rsdata() As String
        ReDim rsdata(6)
        rsdata(0) = RFID
        rsdata(1) = SY
        rsdata(2) = SSH
        rsdata(3) = DBJG
        rsdata(4) = TXM
        rsdata(5) = FPDZ
        rsdata(6) = fpdz_sum

        wxxxb_uid = rsdata
    End Function


    ''' <summary>
    ''' lt_gh
    ''' </summary>
    ''' <param name="lt_txm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lt_gh(ByVal lt_txm As String)
        Dim LTCS, JYBZ, KZH, SSH, TCSJ, SQ, WWH, WXLX, sql As String
        LTCS = 0 & "" : JYBZ = 0 & "" : KZH = 0 & "" : SSH = 0 & "" : TCSJ = 0 & "" : SQ = 0 & "" : WWH = 0 & "" : WXLX = 0 & ""

        ' Calls the stored procedure lt_gh with the barcode; its eight columns map by position to
        ' slots 0 to 7.
        sql = " lt_gh '" & Replace(lt_txm, "'", "''") & "'"
        Dim rows As DataView
        Dim rs As DataRow
        rows = db.RunSelectSQL(sql)
        For Each rs In rows.Table.Rows
            LTCS = rs(0).ToString().Trim
            JYBZ = rs(1).ToString().Trim
            KZH = rs(2).ToString().Trim
            SSH = rs(3).ToString().Trim
            TCSJ = rs(4).ToString().Trim
            SQ = rs(5).ToString().Trim
            WWH = rs(6).ToString().Trim
            WXLX = rs(7).ToString().Trim
        Next

        ' When several rows come back the last one fills the array; with none every slot stays
        ' "0".
        Dim rsdata() As String
        ReDim rsdata(7)
        rsdata(0) = LTCS
        rsdata(1) = JYBZ
        rsdata(2) = KZH
        rsdata(3) = SSH
        rsdata(4) = TCSJ
        rsdata(5) = SQ
        rsdata(6) = WWH
        rsdata(7) = WXLX
        lt_gh = rsdata
    End Function

End Class
