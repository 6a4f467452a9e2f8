' Looks up library data through one shared DataBase object: barcodes to bibliographic rows,
' allocation addresses, RFID tag and list bindings, MARC records, reader cards and reader details,
' and loan-period rules. Each public method puts its arguments through SqlText, builds a SELECT or
' procedure call as a string, runs it with db.RunSelectSQL, then copies trimmed column values into
' a String or String array. For most array results, element 0 is a status code and the later
' elements are data. When a query yields several rows, the loops overwrite their variables on each
' row, so the last row returned is what the caller sees.
Imports System.Data.SqlClient
Imports torlavex.DataBase

Public Class Class_ts

    ''' <summary>
    ''' Every lookup in the class goes through this one instance, so all queries share whatever
    ''' connection handling DataBase.RunSelectSQL performs.
    ''' </summary>
    Private db As New DataBase

    ''' <summary>
    ''' Returns an array whose length depends on the match count, so callers must check element 0
    ''' before reading past index 4. No row gives 5 elements starting "-1". One row gives 7 elements
    ''' starting "0". Several rows give 5 elements starting "-2". Integers assigned here become
    ''' their string form, for example -1 becomes "-1".
    ''' </summary>
    Public Function wx_txm(ByVal txm As String) As String()
        Dim zt_kzh, zt_sqh, zt_tmz, zt_fpdz, zt_wxlx As String
        '----wx_txm查询返回值------
        'zzh_ick(0),kzh(1),sqh(2),tmz(3),txm(4),fpdz(5),wxlx(6)

        zt_kzh = ""
        zt_sqh = ""
        zt_tmz = ""
        zt_fpdz = ""
        zt_wxlx = ""
        Dim sql1 As String
        Dim zttable As DataView
        Dim ztdatarow As DataRow
        Dim values() As String
        ReDim values(0)
        ' This placeholder never reaches the caller, because the three Count tests below (0, 1 and
        ' more than 1) cover every possible count and each one replaces values.
        values(0) = 0
        sql1 = "select 控制号,索取号,正题名,条形码,分配地址,文献类型 from wx_txm where 条形码='" & SqlText(txm) & "' "
        zttable = db.RunSelectSQL(sql1)
        If zttable.Count = 0 Then
            Dim tempStr(4) As String
            '----wx_txm查询返回值------
            'zzh_ick(-1),kzh(0),sqh(0),tmz(0),txm(0),fpdz(0),wxlx(0)
            tempStr(0) = -1
            tempStr(1) = 0
            tempStr(2) = 0
            tempStr(3) = 0
            tempStr(4) = 0
            values = tempStr
        End If
        If zttable.Count = 1 Then
            For Each ztdatarow In zttable.Table.Rows
                zt_kzh = ztdatarow(0).ToString.Trim
                zt_sqh = ztdatarow(1).ToString.Trim
                zt_tmz = ztdatarow(2).ToString.Trim
                ' Column 3 of the query (条形码) is never read, because element 4 of the result is
                ' filled from the txm argument instead. Index 4 here is 分配地址 and index 5 is 文献类型.
                zt_fpdz = ztdatarow(4).ToString.Trim
                zt_wxlx = ztdatarow(5).ToString.Trim

            Next
            Dim tempStr(6) As String
            tempStr(0) = 0
            tempStr(1) = zt_kzh
            tempStr(2) = zt_sqh
            tempStr(3) = zt_tmz
            tempStr(4) = txm
            tempStr(5) = zt_fpdz
            tempStr(6) = zt_wxlx
            values = tempStr
        End If

        '如果没有新增或者删除书目的话，只会查询到一本书，表示通过串/并口是新采的，没有做过全面的盘点
        If zttable.Count > 1 Then

            ' Duplicate barcodes are reported only through the "-2" code; no data from any of the
            ' matching rows is returned.
            Dim tempStr(4) As String
            '----wx_txm查询返回值------
            'zzh_ick(-2),kzh(0),sqh(0),tmz(0),txm(0),fpdz(0),wxlx(0)
            tempStr(0) = -2
            tempStr(1) = 0
            tempStr(2) = 0
            tempStr(3) = 0
            tempStr(4) = 0
            values = tempStr
        End If
        Return values
    End Function

    ''' <summary>
    ''' Returns "0" when the query yields a row and "-1" otherwise. The condition compares the
    ''' literal fpdz against rfid_fpdz.fpdz_name and does not relate it to any wx_txm column. The
    ''' result is therefore "0" exactly when fpdz is a listed name and wx_txm has at least one row.
    ''' </summary>
    Public Function wx_txm_fpdz(ByVal fpdz As String) As String

        Dim sql1 As String
        Dim zttable As DataView
        Dim zt_fpdz As String = ""
        sql1 = "select top 1 控制号 from wx_txm where  '" & SqlText(fpdz) & "' in (select fpdz_name from rfid_fpdz)"
        zttable = db.RunSelectSQL(sql1)
        If zttable.Count = 0 Then
            zt_fpdz = -1
        End If
        If zttable.Count > 0 Then
            zt_fpdz = 0
        End If
        Return zt_fpdz
    End Function

    ''' <summary>
    ''' Returns the trimmed rfid_id for the given allocation name, or "" when no row matches. If the
    ''' name occurs several times, the last row read wins.
    ''' </summary>
    Public Function rfid_fpdz(ByVal fpdz As String) As String

        Dim sql1 As String
        Dim zttable As DataView
        Dim ztrw_fpdz As String = ""
        Dim ztdatarow As DataRow
        sql1 = "select rfid_id from rfid_fpdz where fpdz_name='" & SqlText(fpdz) & "'"
        zttable = db.RunSelectSQL(sql1)
        For Each ztdatarow In zttable.Table.Rows
            ztrw_fpdz = ztdatarow(0).ToString.Trim

        Next
        Return ztrw_fpdz
    End Function

    ''' <summary>
    ''' Returns a binding status for the barcode/UID pair in rfid_uid. It returns 0 when no row
    ''' holds either value, 1 when the last row read holds both, and 2 otherwise. Example: a stored
    ''' row (A, U1) checked with txm A and uid U2 matches on txm only, so the result is 2.
    ''' </summary>
    Public Function txm_uid(ByVal txm As String, ByVal uid As String) As Integer
        Dim sql, ztrw_txm, ztrw_uid As String
        Dim ztdatarow As DataRow
        sql = "select txm,uid from rfid_uid where txm='" & SqlText(txm) & "' or uid='" & SqlText(uid) & "'"
        Dim zttable As DataView
        zttable = db.RunSelectSQL(sql)
        If zttable.Count = 0 Then
            Return 0
        End If

        If zttable.Count <> 0 Then
            ztrw_txm = 0
            ztrw_uid = 0
            ' Only the last row survives this loop. If the barcode and the UID each match a
            ' different row, the outcome depends on which of those rows comes last.
            For Each ztdatarow In zttable.Table.Rows
                ztrw_txm = ztdatarow(0).ToString.Trim
                ztrw_uid = ztdatarow(1).ToString.Trim
            Next
            If ztrw_txm = txm And ztrw_uid = uid Then
                Return 1
            End If

            ' Because 1 was already returned for a full match, this test is always true when
            ' reached, so every non-empty result ends as 1 or 2.
            If ztrw_txm <> txm Or ztrw_uid <> uid Then
                Return 2
            End If
        End If

    End Function

    ''' <summary>
    ''' Applies the same 0/1/2 scheme as txm_uid, but against rfid_list and its list_uid column.
    ''' Here too, only the last row read is compared.
    ''' </summary>
    Public Function list_uid(ByVal txm As String, ByVal uid As String) As Integer
        Dim sql, ztrw_txm, ztrw_uid As String
        Dim ztdatarow As DataRow
        sql = "select txm,list_uid from rfid_list where txm='" & SqlText(txm) & "' or list_uid='" & SqlText(uid) & "'"
        Dim zttable As DataView
        zttable = db.RunSelectSQL(sql)
        If zttable.Count = 0 Then
            Return 0
        End If

        If zttable.Count <> 0 Then
            ztrw_txm = 0
            ztrw_uid = 0
            For Each ztdatarow In zttable.Table.Rows
                ztrw_txm = ztdatarow(0).ToString.Trim
                ztrw_uid = ztdatarow(1).ToString.Trim
            Next
            If ztrw_txm = txm And ztrw_uid = uid Then
                '客户端发来的数据已经有了
                Return 1

            End If

            If ztrw_txm <> txm Or ztrw_uid <> uid Then
                Return 2
            End If
        End If

    End Function

    ''' <summary>
    ''' Because of "top 1", the count can only be 0 or 1. The method returns "0" when kzh has no
    ''' row, otherwise the trimmed marc of the row with the lowest 标识列.
    ''' </summary>
    Public Function wxxxb_marc(ByVal kzh As String) As String
        Dim zz_marc As String = ""
        Dim sql1 As String
        Dim zttable As DataView
        Dim ztdatarow As DataRow
        sql1 = "select top 1 marc from wxxxb where 控制号='" & SqlText(kzh) & "' order by 标识列 "
        zttable = db.RunSelectSQL(sql1)
        If zttable.Count = 0 Then
            zz_marc = 0
        End If
        If zttable.Count = 1 Then
            For Each ztdatarow In zttable.Table.Rows
                zz_marc = ztdatarow(0).ToString.Trim

            Next
        End If

        Return zz_marc
    End Function

    ''' <summary>
    ''' Works exactly like wxxxb_marc, but reads from gzxxb instead of wxxxb.
    ''' </summary>
    Public Function gzxxb_marc(ByVal kzh As String) As String
        Dim zz_marc As String = ""
        Dim sql1 As String
        Dim zttable As DataView
        Dim ztdatarow As DataRow
        sql1 = "select top 1 marc from gzxxb where 控制号='" & SqlText(kzh) & "' order by 标识列 "
        zttable = db.RunSelectSQL(sql1)
        If zttable.Count = 0 Then
            zz_marc = 0
        End If
        If zttable.Count = 1 Then
            For Each ztdatarow In zttable.Table.Rows
                zz_marc = ztdatarow(0).ToString.Trim

            Next
        End If

        Return zz_marc
    End Function

    ''' <summary>
    ''' Runs the dz_card procedure with the card string and always returns 8 elements. The order is:
    ''' code, column 1, dzdw, dzlb, dzklb, dzxm, yxcs, dzzt. With no rows, every element stays "0",
    ''' including the code.
    ''' </summary>
    Public Function dzzh_ick(ByVal str As String) As String()
        '读者检查,新读者证，旧卡检查,查询返回值,
        '读者证号，姓名，单位，读者类别，允许外借册数，状态位
        '0:读者证号(1601,1602,已注销读者)
        '1603：已修改的读者,1604：新建读者
        Dim zzh_ick, dzlb, dzxm, dzdw, dzklb, yxcs, zt, sql, dzzt As String
        zzh_ick = 0
        dzklb = 0
        dzxm = 0
        dzdw = 0
        dzlb = 0
        yxcs = 0
        zt = 0
        dzzt = 0
        Dim zttable As DataView
        sql = " dz_card '" & SqlText(str) & "' "
        zttable = db.RunSelectSQL(sql)
        For Each ztdatarow As DataRow In zttable.Table.Rows
            zzh_ick = ztdatarow(0).ToString.Trim
            ' Codes 0, 1603 and 1604 fill all eight fields from columns 0–7. Codes 1601 and 1602
            ' fill only column 1. Any other code leaves positions 1–7 at "0".
            If zzh_ick = "0" Or zzh_ick = "1603" Or zzh_ick = "1604" Then
                zt = ztdatarow(1).ToString.Trim
                dzdw = ztdatarow(2).ToString.Trim
                dzlb = ztdatarow(3).ToString.Trim
                dzklb = ztdatarow(4).ToString.Trim
                dzxm = ztdatarow(5).ToString.Trim
                yxcs = ztdatarow(6).ToString.Trim
                dzzt = ztdatarow(7).ToString.Trim

            End If

            If zzh_ick = "1601" Or zzh_ick = "1602" Then
                zt = ztdatarow(1).ToString.Trim

            End If

        Next

        Dim values() As String
        ReDim values(7)

        values(0) = zzh_ick
        values(1) = zt
        values(2) = dzdw
        values(3) = dzlb
        values(4) = dzklb
        values(5) = dzxm
        values(6) = yxcs
        values(7) = dzzt

        Return values
    End Function

    ''' <summary>
    ''' Returns the trimmed scalar result of DBO.listname for the barcode. A database null becomes
    ''' "" through ToString, and "" is also returned when no row comes back.
    ''' </summary>
    Public Function list_name(ByVal txm As String) As String

        Dim sql As String
        Dim ztlistname As String = ""
        Dim zttable As DataView
        Dim ztdatarow As DataRow
        sql = " select DBO.listname('" & SqlText(txm) & "')  "
        zttable = db.RunSelectSQL(sql)

        For Each ztdatarow In zttable.Table.Rows
            ztlistname = ztdatarow(0).ToString.Trim

        Next

        Return ztlistname
    End Function

    ''' <summary>
    ''' Has no declared return type, so the String array is returned as Object. The array puts 控制号
    ''' at index 0 and moves each other field up one place, so positions differ from the column
    ''' order listed above. With no matching uid, every element is "0".
    ''' </summary>
    Public Function wx_list_uid(ByVal str As String)
        ''查询uid
        '0索取号
        '1正题名
        '2文献类型
        '3条形码
        '4分配地址
        '5uid
        '6list_txm
        '7控制号


        Dim sql As String
        Dim zz_索取号, zz_正题名, zz_文献类型, zz_条形码, zz_分配地址, zz_uid, zz_list_txm, zz_控制号 As String
        zz_索取号 = 0
        zz_正题名 = 0
        zz_文献类型 = 0
        zz_条形码 = 0
        zz_分配地址 = 0
        zz_uid = 0
        zz_list_txm = 0
        zz_控制号 = 0

        Dim zttable As DataView
        sql = "select 索取号,正题名,文献类型,条形码,分配地址,uid,list_txm,控制号 from v_rfid_uid_info where uid='" & SqlText(str) & "'"
        zttable = db.RunSelectSQL(sql)


        For Each ztdatarow As DataRow In zttable.Table.Rows
            zz_索取号 = ztdatarow(0).ToString.Trim
            zz_正题名 = ztdatarow(1).ToString.Trim
            zz_文献类型 = ztdatarow(2).ToString.Trim
            zz_条形码 = ztdatarow(3).ToString.Trim
            zz_分配地址 = ztdatarow(4).ToString.Trim
            zz_uid = ztdatarow(5).ToString.Trim
            zz_list_txm = ztdatarow(6).ToString.Trim
            zz_控制号 = ztdatarow(7).ToString.Trim

        Next

        Dim values(7) As String

        values(0) = zz_控制号
        values(1) = zz_索取号
        values(2) = zz_正题名
        values(3) = zz_文献类型
        values(4) = zz_条形码
        values(5) = zz_分配地址
        values(6) = zz_uid
        values(7) = zz_list_txm

        Return values
    End Function

    ''' <summary>
    ''' Also returns its String array as Object, keyed by list_txm. The 7 elements follow the
    ''' query's column order with no 控制号. With no match every element is "0", and with several
    ''' matches the last row wins.
    ''' </summary>
    Public Function wx_list_listtxm(ByVal str As String)
        ''查询uid
        '0索取号
        '1正题名
        '2文献类型
        '3条形码
        '4分配地址
        '5uid
        '6list_txm

        Dim sql As String
        Dim zz_索取号, zz_正题名, zz_文献类型, zz_条形码, zz_分配地址, zz_uid, zz_list_txm As String
        zz_索取号 = 0
        zz_正题名 = 0
        zz_文献类型 = 0
        zz_条形码 = 0
        zz_分配地址 = 0
        zz_uid = 0
        zz_list_txm = 0
        Dim zttable As DataView
        sql = "select 索取号,正题名,文献类型,条形码,分配地址,uid,list_txm from v_rfid_uid_info where list_txm='" & SqlText(str) & "'"
        zttable = db.RunSelectSQL(sql)


        For Each ztdatarow As DataRow In zttable.Table.Rows
            zz_索取号 = ztdatarow(0).ToString.Trim
            zz_正题名 = ztdatarow(1).ToString.Trim
            zz_文献类型 = ztdatarow(2).ToString.Trim
            zz_条形码 = ztdatarow(3).ToString.Trim
            zz_分配地址 = ztdatarow(4).ToString.Trim
            zz_uid = ztdatarow(5).ToString.Trim
            zz_list_txm = ztdatarow(6).ToString.Trim

        Next

        Dim values(6) As String
        values(0) = zz_索取号
        values(1) = zz_正题名
        values(2) = zz_文献类型
        values(3) = zz_条形码
        values(4) = zz_分配地址
        values(5) = zz_uid
        values(6) = zz_list_txm
        Return values
    End Function

    ''' <summary>
    ''' Spreads a string of 1–4 characters over four space-separated slots, padding on the left with
    ''' "0". For example, "27" becomes "0 0 2 7" and "1234" becomes "1 2 3 4". Any other length,
    ''' including empty, gives "". The result is returned as Object.
    ''' </summary>
    Public Function number(ByVal STR As String)
        Dim ztrw_indexlist As String
        ztrw_indexlist = ""
        If Len(STR) = 1 Then
            ztrw_indexlist = "0 0 0 " & STR
        End If

        If Len(STR) = 2 Then
            Dim MmID1, MmID2 As String
            MmID1 = Mid(STR, 1, 1)
            MmID2 = Mid(STR, 2, 1)
            ztrw_indexlist = "0 0 " & MmID1 & " " & MmID2
        End If

        If Len(STR) = 3 Then
            Dim MmID1, MmID2, MmID3 As String
            MmID1 = Mid(STR, 1, 1)
            MmID2 = Mid(STR, 2, 1)
            MmID3 = Mid(STR, 3, 1)
            ztrw_indexlist = "0 " & MmID1 & " " & MmID2 & " " & MmID3
        End If

        If Len(STR) = 4 Then
            Dim MmID1, MmID2, MmID3, mmid4 As String
            MmID1 = Mid(STR, 1, 1)
            MmID2 = Mid(STR, 2, 1)
            MmID3 = Mid(STR, 3, 1)
            mmid4 = Mid(STR, 4, 1)
            ztrw_indexlist = MmID1 & " " & MmID2 & " " & MmID3 & " " & mmid4
        End If

        Return ztrw_indexlist
    End Function

    ''' <summary>
    ''' Works like number but with three slots. For example, "5" becomes "0 0 5" and "123" becomes
    ''' "1 2 3". Lengths of 0 or more than 3 give "".
    ''' </summary>
    Public Function number1(ByVal STR As String)
        Dim ztrw_indexlist As String
        ztrw_indexlist = ""
        If Len(STR) = 1 Then
            ztrw_indexlist = "0 0 " & STR
        End If

        If Len(STR) = 2 Then
            Dim MmID1, MmID2 As String
            MmID1 = Mid(STR, 1, 1)
            MmID2 = Mid(STR, 2, 1)
            ztrw_indexlist = "0 " & MmID1 & " " & MmID2
        End If

        If Len(STR) = 3 Then
            Dim MmID1, MmID2, MmID3 As String
            MmID1 = Mid(STR, 1, 1)
            MmID2 = Mid(STR, 2, 1)
            MmID3 = Mid(STR, 3, 1)
            ztrw_indexlist = MmID1 & " " & MmID2 & " " & MmID3
        End If

        Return ztrw_indexlist
    End Function

    ''' <summary>
    ''' Matches the string against both 读者证号 and 卡号. Zero rows give seven "0" values, so status 0
    ''' means no reader was found. A value that is one reader's card number and another reader's 卡号
    ''' yields two rows, and therefore the "-1" result.
    ''' </summary>
    Public Function dzxxb_info(ByVal str As String) As String()
        '读者检查,新读者证，旧卡检查,写入返回值,
        '读者证号，姓名，单位，读者类别，允许外借册数，状态位
        '1:表示成功
        '-1:表示异常
        'string[0]:读者状态代码
        Dim dzzh, dzxm, dzdw, dzlb, dzsjcs, dzzt, sql As String
        dzzh = 0
        dzxm = 0
        dzdw = 0
        dzlb = 0
        dzsjcs = 0
        dzzt = 0

        ' This default array is always replaced, because the Count branches below cover 0, 1 and
        ' more than 1.
        Dim tempstr1(6) As String
        tempstr1(0) = 0
        tempstr1(1) = 0
        tempstr1(2) = 0
        tempstr1(3) = 0
        tempstr1(4) = 0
        tempstr1(5) = 0
        tempstr1(6) = 0
        Dim returnstr1 As String()
        returnstr1 = tempstr1
        Dim zttable As DataView
        sql = "select 读者证号,读者姓名,读者单位,读者类别,允借册数,状态位 from dzxxb where 读者证号='" & SqlText(str) & "' or 卡号='" & SqlText(str) & "' order by 标识列 "
        zttable = db.RunSelectSQL(sql)
        If zttable.Count = 0 Then
            Dim tempstr(6) As String
            tempstr(0) = 0
            tempstr(1) = 0
            tempstr(2) = 0
            tempstr(3) = 0
            tempstr(4) = 0
            tempstr(5) = 0
            tempstr(6) = 0
            returnstr1 = tempstr

        End If
        If zttable.Count = 1 Then
            For Each ztdatarow As DataRow In zttable.Table.Rows
                dzzh = ztdatarow(0).ToString.Trim
                dzxm = ztdatarow(1).ToString.Trim
                dzdw = ztdatarow(2).ToString.Trim
                dzlb = ztdatarow(3).ToString.Trim
                dzsjcs = ztdatarow(4).ToString.Trim
                dzzt = ztdatarow(5).ToString.Trim
                Dim tempstr(6) As String
                tempstr(0) = 1
                tempstr(1) = dzzh
                tempstr(2) = dzxm
                tempstr(3) = dzdw
                tempstr(4) = dzlb
                tempstr(5) = dzsjcs
                tempstr(6) = dzzt
                returnstr1 = tempstr
            Next
        End If

        If zttable.Count > 1 Then
            Dim tempstr(6) As String
            tempstr(0) = -1
            tempstr(1) = 0
            tempstr(2) = 0
            tempstr(3) = 0
            tempstr(4) = 0
            tempstr(5) = 0
            tempstr(6) = 0
            returnstr1 = tempstr

        End If

        Return returnstr1
    End Function

    ''' <summary>
    ''' Looks up the loan rule for a reader category. A rule with dz_fpdz '*' for that category
    ''' takes precedence, and the address-specific rule is queried only when no wildcard row exists.
    ''' The 8-element default is always replaced, so callers get 7 elements. These start "0" when a
    ''' rule is found, or "-1" followed by empty strings when none is.
    ''' </summary>
    Public Function ts_fpdz(ByVal fpdz As String, ByVal dzlb As String) As String()
        Dim values(7), sql1, sql2, zz_dz_xj, zz_dz_xjq, zz_dz_fpdz, zz_dz_jq, zz_dz_lb, zz_ltlx As String
        Dim zttable, zttable2 As DataView

        Dim tempstr(7) As String
        tempstr(0) = 0
        tempstr(1) = 0
        tempstr(2) = 0
        tempstr(3) = 0
        tempstr(4) = 0
        tempstr(5) = 0
        tempstr(6) = 0
        tempstr(7) = 0
        values = tempstr
        zz_dz_lb = ""
        zz_dz_fpdz = ""
        zz_dz_jq = ""
        zz_dz_xj = ""
        zz_dz_xjq = ""
        zz_ltlx = ""
        sql2 = "select   dz_lb,dz_fpdz,dz_jq,dz_xj,dz_xjq,ltlx from lt_jq where dz_fpdz= '*' and dz_lb='" & SqlText(dzlb) & "'  order by id"
        zttable2 = db.RunSelectSQL(sql2)
        If zttable2.Count = 0 Then
            sql1 = "select  dz_lb,dz_fpdz,dz_jq,dz_xj,dz_xjq,ltlx from lt_jq where dz_fpdz='" & SqlText(fpdz) & "'  and  dz_lb='" & SqlText(dzlb) & "'   order by id"
            zttable = db.RunSelectSQL(sql1)
            If zttable.Count = 0 Then
                Dim tempstr1(6) As String
                tempstr1(0) = -1
                tempstr1(1) = zz_dz_lb
                tempstr1(2) = zz_dz_fpdz
                tempstr1(3) = zz_dz_jq
                tempstr1(4) = zz_dz_xj
                tempstr1(5) = zz_dz_xjq
                tempstr1(6) = zz_ltlx
                values = tempstr1
            End If

            If zttable.Count > 0 Then
                ' Rows are ordered by id, so when several rules match, the one with the highest id
                ' is the one returned.
                For Each ztdatarow As DataRow In zttable.Table.Rows
                    zz_dz_lb = ztdatarow(0).ToString.Trim
                    zz_dz_fpdz = ztdatarow(1).ToString.Trim
                    zz_dz_jq = ztdatarow(2).ToString.Trim
                    zz_dz_xj = ztdatarow(3).ToString.Trim
                    zz_dz_xjq = ztdatarow(4).ToString.Trim
                    zz_ltlx = ztdatarow(5).ToString.Trim
                    Dim tempstr1(6) As String
                    tempstr1(0) = 0
                    tempstr1(1) = zz_dz_lb
                    tempstr1(2) = zz_dz_fpdz
                    tempstr1(3) = zz_dz_jq
                    tempstr1(4) = zz_dz_xj
                    tempstr1(5) = zz_dz_xjq
                    tempstr1(6) = zz_ltlx
                    values = tempstr1
                Next
            End If

        End If

        If zttable2.Count > 0 Then
            For Each ztdatarow1 As DataRow In zttable2.Table.Rows
                zz_dz_lb = ztdatarow1(0).ToString.Trim
                zz_dz_fpdz = ztdatarow1(1).ToString.Trim
                zz_dz_jq = ztdatarow1(2).ToString.Trim
                zz_dz_xj = ztdatarow1(3).ToString.Trim
                zz_dz_xjq = ztdatarow1(4).ToString.Trim
                zz_ltlx = ztdatarow1(5).ToString.Trim
                Dim tempstr1(6) As String
                tempstr1(0) = 0
                tempstr1(1) = zz_dz_lb
                tempstr1(2) = zz_dz_fpdz
                tempstr1(3) = zz_dz_jq
                tempstr1(4) = zz_dz_xj
                tempstr1(5) = zz_dz_xjq
                tempstr1(6) = zz_ltlx
                values = tempstr1
            Next
        End If
        Return values
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example,
    ''' O'Brien becomes O''Brien. Nothing becomes "". Every query in this class builds its literals
    ''' through this function.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

End Class

Public Class open_obid

End Class
