''' <summary>
''' Brings a SQL Server database up to the schema that the RFID screens read. One click on Label19
''' runs a fixed sequence of steps, and each step first looks up an object by name in sysobjects.
''' Tables are created only when they are missing, and rfid_uid also gains its wxlx column if it
''' lacks one. Views, stored procedures and the listname function are dropped and recreated on every
''' run, so their definitions follow the text in this class. Every step goes through the shared db
''' field and writes its outcome to ListBox1, and the whole sequence sits inside one Try, so the
''' first exception stops the remaining steps.
''' </summary>
Public Class par_system

    ''' <summary>
    ''' Shared by every step: RunSelectSQL supplies the DataView used for the existence probes, and
    ''' RunDelOrInsSQL is used to send each DDL batch.
    ''' </summary>
    Dim db As New DataBase

    Private Sub PictureBox7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox7.Click
        ' Closes the form without undoing anything. Steps already run by Label19 stay applied in
        ' the database.
        Me.Close()
    End Sub

   
    Sub rfid_uid()
        Dim sql As String
        ' object_id gives NULL for a name that does not exist, and id = NULL matches no row. So
        ' Count is 0 when the table is missing and 1 when it exists, because id is unique in
        ' sysobjects. Every step below opens with this same probe.
        sql = "select * from sysobjects where id = object_id('rfid_uid')"
        Dim DV_rfid_uid As DataView
        DV_rfid_uid = db.RunSelectSQL(sql)
        If DV_rfid_uid.Count = 0 Then
            Dim sql_cr As String
            ' Every char(40) column is NOT NULL with a default of one space, so an insert that
            ' leaves it out stores ' '; only intime may be NULL. The CREATE TABLE and its CREATE
            ' INDEX statements go out as one semicolon-separated batch in a single call.
            sql_cr = "CREATE TABLE rfid_uid ( id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,txm char(40) default ' ' not null,uid char(40) default ' ' not null,list_txm char(40) default ' ' not null,intime [datetime] NULL,listname char(40) default ' ' not null,user_name char(40) default ' ' not null,wxlx char(40) default ' ' not null);create index rfid_uid_id on rfid_uid(id);create index rfid_uid_txm on rfid_uid(txm);create index rfid_uid_uid on rfid_uid(uid);create index rfid_uid_user on rfid_uid(user_name);create index rfid_uid_in on rfid_uid(intime)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表rfid_uid 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        ' DV_rfid_uid was read before the create branch ran. On a run that has just created the
        ' table, this branch is therefore skipped and only the created message appears; the two
        ' branches never both run.
        If DV_rfid_uid.Count = 1 Then
            Dim sql1_cr As String
            ' Looks up a column named wxlx under this table's id in syscolumns. A match returns
            ' one row, so Count 0 means the column is absent.
            sql1_cr = "select * from syscolumns where name ='wxlx' and id=object_id('rfid_uid')"
            Dim DV_rfid_uid_c As DataView
            DV_rfid_uid_c = db.RunSelectSQL(sql1_cr)
            If DV_rfid_uid_c.Count = 0 Then
                Dim sql2 As String
                ' Runs only when the column is absent, so repeated clicks do not fail. The column is
                ' added as a new table has it, so rows that already exist get ' ' in wxlx.
                sql2 = "alter table rfid_uid add wxlx char(40) default ' ' not null"
                db.RunDelOrInsSQL(sql2)
            End If
            ' Reported as updated whether or not the column was added on this run.
            ListBox1.Items.Add(" 表rfid_uid 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub rfid_list()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('rfid_list')"
        Dim DV_rfid_list As DataView
        DV_rfid_list = db.RunSelectSQL(sql)
        If DV_rfid_list.Count = 0 Then
            Dim sql_cr As String
            sql_cr = "CREATE TABLE rfid_list( id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,list_uid char(40) default ' ' not null,txm char(40) default ' ' not null,intime datetime null);create index rfid_list_id on rfid_list(id);create index rfid_list_1 on rfid_list(list_uid);create index rfid_list_2 on rfid_list(txm)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表rfid_list 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        ' An existing rfid_list is left unchanged; this branch only writes the status lines. The
        ' same holds for rfid_fpdz, rfid_user, rfid_pan and lt_cq below.
        If DV_rfid_list.Count = 1 Then

            ListBox1.Items.Add(" 表rfid_list 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub rfid_fpdz()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('rfid_fpdz')"
        Dim DV_rfid_fpdz As DataView
        DV_rfid_fpdz = db.RunSelectSQL(sql)
        If DV_rfid_fpdz.Count = 0 Then
            Dim sql_cr As String
            sql_cr = "CREATE TABLE rfid_fpdz ( id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,rfid_id char(40) default ' ' not null,fpdz_name char(40) default ' ' not null);create index rfid_fpdz_id on rfid_fpdz(id);create index rfid_fpdz_rfid_id on rfid_fpdz(rfid_id);create index rfid_fpdz_name on rfid_fpdz(fpdz_name)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表rfid_fpdz 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV_rfid_fpdz.Count = 1 Then

            ListBox1.Items.Add(" 表rfid_fpdz 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub rfid_user()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('rfid_user')"
        Dim DV_rfid_user As DataView
        DV_rfid_user = db.RunSelectSQL(sql)
        If DV_rfid_user.Count = 0 Then
            Dim sql_cr As String
            sql_cr = " CREATE TABLE rfid_user ( id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,user_name char(40) default ' ' not null,user_pwd char(40) default ' ' not null,user_zp [image] NULL);create index rfid_user_id on rfid_user(id);create index rfid_user_name on rfid_user(user_name);create index rfid_uid_pwd on rfid_user(user_pwd)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表rfid_user 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV_rfid_user.Count = 1 Then
            ListBox1.Items.Add(" 表rfid_user 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub rfid_pan()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('rfid_pan')"
        Dim DV_rfid_pan As DataView
        DV_rfid_pan = db.RunSelectSQL(sql)
        If DV_rfid_pan.Count = 0 Then
            Dim sql_cr As String
            sql_cr = " CREATE TABLE rfid_pan ( id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,txm char(40) default ' ' not null,uid char(40) default ' ' not null,list_txm char(40) default ' ' not null,intime datetime null);create index rfid_pan_id on rfid_pan(id);create index rfid_pan_txm on rfid_pan(txm);create index rfid_pan_uid on rfid_pan(uid)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表rfid_pan 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV_rfid_pan.Count = 1 Then
            ListBox1.Items.Add(" 表rfid_pan 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub lt_cq()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('lt_cq')"
        Dim DV_lt_cq As DataView
        DV_lt_cq = db.RunSelectSQL(sql)
        If DV_lt_cq.Count = 0 Then
            Dim sql_cr As String
            ' The overdue counts and day limits are stored as char(40) text, so comparing them
            ' directly orders them as strings: for example, '10' sorts before '9'.
            sql_cr = "CREATE TABLE lt_cq (id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,读者类别 char(40) default ' ' not null,超期册数 char(40) default ' ' not null,超期天数 char(40) default ' ' not null,最小借阅天数 char(40) default ' ' not null,);create index lt_cq_id on lt_cq(id);create index lt_cq_1 on lt_cq(读者类别);create index lt_cq_2 on lt_cq(超期册数);create index lt_cq_3 on lt_cq(超期天数);create index lt_cq_4 on lt_cq(最小借阅天数)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表lt_cq 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV_lt_cq.Count = 1 Then
            ListBox1.Items.Add(" 表lt_cq 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub v_fpdz()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('v_fpdz')"
        Dim DV As DataView
        DV = db.RunSelectSQL(sql)
        Dim sql_cr, sql_dr, sql1_cr As String
        If DV.Count = 0 Then
            ' UNION removes duplicates, so each address appears once even when both tmxxb and
            ' qktxm use it. Char comparison ignores trailing spaces, so values made only of spaces
            ' also fail <> '', and NULLs drop out because <> with NULL is never true.
            sql_cr = "create  view v_fpdz as select distinct 分配地址 from tmxxb where 分配地址<>'' union  select distinct 分配地址 from qktxm where 分配地址<>'' "
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 视图v_fpdz 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV.Count = 1 Then
            ' 主要用于删除视图下的全部虚表重新建立
            sql_dr = "DROP VIEW v_fpdz"
            ' If the CREATE that follows throws, the view stays dropped and Label19_Click stops
            ' the run. The next click then sees Count = 0 and builds the view through the first
            ' branch.
            db.RunDelOrInsSQL(sql_dr)
            sql1_cr = "create  view v_fpdz as select distinct 分配地址 from tmxxb where 分配地址<>'' union  select distinct 分配地址 from qktxm where 分配地址<>'' "
            ' CREATE VIEW has to be the first statement in its batch, which is why the DROP and
            ' the CREATE are sent as two separate calls.
            db.RunDelOrInsSQL(sql1_cr)
            ListBox1.Items.Add(" 视图v_fpdz 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub v_rfid_uid_info()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('v_rfid_uid_info')"
        Dim DV As DataView
        DV = db.RunSelectSQL(sql)
        Dim sql_cr, sql_dr, sql1_cr As String
        If DV.Count = 0 Then
            ' Both joins are inner joins, so a row appears only when a rfid_uid.txm matches a
            ' tmxxb barcode and that barcode's control number exists in wxxxb. Tags bound to
            ' barcodes that are missing from tmxxb therefore do not show in this view.
            sql_cr = "CREATE VIEW v_rfid_uid_info " & _
                    " AS" & _
                    " SELECT     dbo.wxxxb.索取号, dbo.wxxxb.正题名, dbo.wxxxb.文献类型, dbo.tmxxb.条形码, dbo.tmxxb.标志位," & _
                    " dbo.tmxxb.分配地址, dbo.rfid_uid.uid, dbo.rfid_uid.list_txm, dbo.wxxxb.控制号," & _
                    " dbo.rfid_uid.intime" & _
                    " FROM  dbo.wxxxb INNER JOIN" & _
                    " dbo.tmxxb ON dbo.wxxxb.控制号 = dbo.tmxxb.控制号 INNER JOIN" & _
                    " dbo.rfid_uid ON dbo.tmxxb.条形码 = dbo.rfid_uid.txm "
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 视图v_rfid_uid_info 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV.Count = 1 Then
            ' 主要用于删除视图下的全部虚表重新建立
            sql_dr = "DROP VIEW v_rfid_uid_info"
            db.RunDelOrInsSQL(sql_dr)
            sql1_cr = "CREATE VIEW v_rfid_uid_info " & _
                    " AS" & _
                    " SELECT     dbo.wxxxb.索取号, dbo.wxxxb.正题名, dbo.wxxxb.文献类型, dbo.tmxxb.条形码, dbo.tmxxb.标志位," & _
                    " dbo.tmxxb.分配地址, dbo.rfid_uid.uid, dbo.rfid_uid.list_txm, dbo.wxxxb.控制号," & _
                    " dbo.rfid_uid.intime" & _
                    " FROM  dbo.wxxxb INNER JOIN" & _
                    " dbo.tmxxb ON dbo.wxxxb.控制号 = dbo.tmxxb.控制号 INNER JOIN" & _
                    " dbo.rfid_uid ON dbo.tmxxb.条形码 = dbo.rfid_uid.txm "
            db.RunDelOrInsSQL(sql1_cr)
            ListBox1.Items.Add(" 视图v_rfid_uid_info 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub v_wx_txm()
        Dim sql As String
        ' The object probed and rebuilt here is named wx_txm, although the Sub is named v_wx_txm.
        sql = "select * from sysobjects where id = object_id('wx_txm')"
        Dim DV As DataView
        DV = db.RunSelectSQL(sql)
        Dim sql_cr, sql_dr, sql1_cr As String
        If DV.Count = 0 Then
            ' UNION ALL keeps duplicate rows. The column names come from the first SELECT, so in
            ' the second half qkxxb.qkxxbid is returned under the 控制号 column, and the two ids
            ' share one column.
            sql_cr = "CREATE VIEW wx_txm  AS" & _
                    " SELECT  wxxxb.文献类型, wxxxb.控制号,wxxxb.索取号 AS 索取号, wxxxb.正题名 AS 正题名, tmxxb.条形码,tmxxb.分配地址   FROM wxxxb,tmxxb " & _
                    " WHERE  tmxxb.控制号 =wxxxb.控制号" & _
                    " union All" & _
                    " SELECT  qkxxb.文献类型,qkxxb.qkxxbid, qkxxb.索取号 AS 索取号, qkxxb.正题名 AS 正题名, qktxm.条形码,qktxm.分配地址  FROM qkxxb,qktxm" & _
                    " where  qktxm.qkxxbid=qkxxb.qkxxbid "
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 视图wx_txm 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV.Count = 1 Then
            ' 主要用于删除视图下的全部虚表重新建立
            sql_dr = "DROP VIEW wx_txm"
            db.RunDelOrInsSQL(sql_dr)
            ' The rebuild is the same view as the create branch.
            sql1_cr = "CREATE VIEW wx_txm  AS" & _
                    " SELECT  wxxxb.文献类型, wxxxb.控制号,wxxxb.索取号 AS 索取号, wxxxb.正题名 AS 正题名, tmxxb.条形码,tmxxb.分配地址   FROM wxxxb,tmxxb " & _
                    " WHERE  tmxxb.控制号 =wxxxb.控制号" & _
                    " union All" & _
                    " SELECT  qkxxb.文献类型,qkxxb.qkxxbid, qkxxb.索取号 AS 索取号, qkxxb.正题名 AS 正题名, qktxm.条形码,qktxm.分配地址  FROM qkxxb,qktxm" & _
                    " where  qktxm.qkxxbid=qkxxb.qkxxbid "
            db.RunDelOrInsSQL(sql1_cr)
            ListBox1.Items.Add(" 视图wx_txm 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub rfid_marc()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('rfid_marc')"
        Dim DV As DataView
        DV = db.RunSelectSQL(sql)
        Dim sql_cr, sql_dr, sql1_cr As String
        If DV.Count = 0 Then
            ' @txm_lx selects the source table by exact match against three literal values, and
            ' @kzh is compared with that table's key. Any other type value matches no IF, so the
            ' procedure returns no result set at all.
            sql_cr = "CREATE  proc  rfid_marc  @kzh char(50),@txm_lx char(50) as if @txm_lx='中文图书' begin select  marc from wxxxb where 控制号=@kzh end if @txm_lx='中文期刊' begin select  marc from qkxxb where qkxxbid=@kzh end if @txm_lx='音像资料' begin select  marc from tb_media_info where id=@kzh end"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 存储过程rfid_marc 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV.Count = 1 Then
            ' 主要用于删除视图下的全部虚表重新建立
            sql_dr = "DROP procedure  rfid_marc"
            ' CREATE PROC must also open its own batch, so the drop and the create go out as
            ' separate calls here too.
            db.RunDelOrInsSQL(sql_dr)
            sql1_cr = "CREATE  proc  rfid_marc  @kzh char(50),@txm_lx char(50) as if @txm_lx='中文图书' begin select  marc from wxxxb where 控制号=@kzh end if @txm_lx='中文期刊' begin select  marc from qkxxb where qkxxbid=@kzh end if @txm_lx='音像资料' begin select  marc from tb_media_info where id=@kzh end"
            db.RunDelOrInsSQL(sql1_cr)
            ListBox1.Items.Add(" 存储过程rfid_marc 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub DZXXB_LTLX()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('DZXXB_LTLX')"
        Dim DV As DataView
        DV = db.RunSelectSQL(sql)
        Dim sql_cr, sql_dr, sql1_cr As String
        If DV.Count = 0 Then
            ' The first SELECT reads 分配地址 from a row whose class-number range contains @ssh, using
            ' string comparison under BETWEEN. If several rows match, @fpdz_1 takes the value from
            ' one of them. When that value is '*', @fpdz is ignored and only '*' rows are
            ' returned; otherwise the rows must match @fpdz exactly. If no row matches, @fpdz_1
            ' stays NULL, both IF tests are unknown, and no result set is returned.
            sql_cr = "CREATE PROC DZXXB_LTLX @ssh char(50),@wxlx char(50),@fpdz char(50)" & _
            " as" & _
            " declare @fpdz_1 char(50)" & _
            " select @fpdz_1 =分配地址 from gc2ltlx where @ssh between 起始类号 and 终止类号 and 文献类型=@wxlx" & _
            " if @fpdz_1='*'" & _
            " begin" & _
            " select 流通类型 from  gc2ltlx where @ssh between 起始类号 and 终止类号 and 文献类型=@wxlx and" & _
            " 分配地址='*'" & _
            " end" & _
            " if @fpdz_1<>'*'" & _
            " begin" & _
            " select 流通类型 from  gc2ltlx where @ssh between 起始类号 and 终止类号 and 文献类型=@wxlx" & _
            " and 分配地址=@fpdz" & _
            " end"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 存储过程DZXXB_LTLX 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV.Count = 1 Then
            ' 主要用于删除视图下的全部虚表重新建立
            sql_dr = "DROP procedure  DZXXB_LTLX"
            db.RunDelOrInsSQL(sql_dr)
            sql1_cr = "CREATE PROC DZXXB_LTLX @ssh char(50),@wxlx char(50),@fpdz char(50)" & _
            " as" & _
            " declare @fpdz_1 char(50)" & _
            " select @fpdz_1 =分配地址 from gc2ltlx where @ssh between 起始类号 and 终止类号 and 文献类型=@wxlx" & _
            " if @fpdz_1='*'" & _
            " begin" & _
            " select 流通类型 from  gc2ltlx where @ssh between 起始类号 and 终止类号 and 文献类型=@wxlx and" & _
            " 分配地址='*'" & _
            " end" & _
            " if @fpdz_1<>'*'" & _
            " begin" & _
            " select 流通类型 from  gc2ltlx where @ssh between 起始类号 and 终止类号 and 文献类型=@wxlx" & _
            " and 分配地址=@fpdz" & _
            " end"
            db.RunDelOrInsSQL(sql1_cr)
            ListBox1.Items.Add(" 存储过程DZXXB_LTLX 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
   
    Sub listname()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('listname')"
        Dim DV As DataView
        DV = db.RunSelectSQL(sql)
        Dim sql_cr, sql_dr, sql1_cr As String
        If DV.Count = 0 Then
            ' Cuts @scode into fixed positions and inserts unit words between the parts.
            ' Characters 3 and 11 are skipped. For example, '01-001A002-003' becomes
            ' '01书库001架A面002列003层'. A code shorter than 14 characters yields shorter or empty
            ' parts, because substring past the end returns ''.
            sql_cr = "Create function listname(@scode varchar(50)) Returns varchar(50)" & _
            " As" & _
            " Begin" & _
            " Declare @listname varchar(50)" & _
            " SET @listname=substring(@scode,1,2)+'书库'+substring(@scode,4,3)+'架'+substring(@scode,7,1)+'面'+substring(@scode,8,3)+'列'+substring(@scode,12,3)+'层'" & _
            " Return @listname" & _
            " End"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 函数listname 创建成功！")
            ListBox1.Items.Add("               ")
        End If
        If DV.Count = 1 Then
            ' 主要用于删除视图下的全部虚表重新建立
            sql_dr = "DROP function  listname"
            db.RunDelOrInsSQL(sql_dr)
            sql1_cr = "Create function listname(@scode varchar(50)) Returns varchar(50)" & _
            " As" & _
            " Begin" & _
            " Declare @listname varchar(50)" & _
            " SET @listname=substring(@scode,1,2)+'书库'+substring(@scode,4,3)+'架'+substring(@scode,7,1)+'面'+substring(@scode,8,3)+'列'+substring(@scode,12,3)+'层'" & _
            " Return @listname" & _
            " End"
            db.RunDelOrInsSQL(sql1_cr)
            ListBox1.Items.Add(" 函数listname 更新成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    ''' <summary>
    ''' Only creates the table; an existing rfid_list3d is neither changed nor reported. rfid_list2d
    ''' below behaves the same way.
    ''' </summary>
    Sub rfid_list3d()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('rfid_list3d')"
        Dim DV_rfid_list3d As DataView
        DV_rfid_list3d = db.RunSelectSQL(sql)
        If DV_rfid_list3d.Count = 0 Then
            Dim sql_cr As String
            ' Index names only need to be unique per table, so reusing rfid_uid_id on this table
            ' does not clash with the index of that name on rfid_uid.
            sql_cr = "CREATE TABLE rfid_list3d ( id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,list_name char(40) default ' ' not null,list_img char(40) default ' ' not null,img image default ' ' not null);create index rfid_uid_id on rfid_list3d(id);create index rfid_list3d_listname on rfid_list3d(list_name)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表rfid_list3d 创建成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    Sub rfid_list2d()
        Dim sql As String
        sql = "select * from sysobjects where id = object_id('rfid_list2d')"
        Dim DV_rfid_list2d As DataView
        DV_rfid_list2d = db.RunSelectSQL(sql)
        If DV_rfid_list2d.Count = 0 Then
            Dim sql_cr As String
            sql_cr = "CREATE TABLE rfid_list2d ( id int identity(1,1) NOT FOR REPLICATION primary key nonclustered,list_name char(40) default ' ' not null,list_img char(40) default ' ' not null,img image default ' ' not null);create index rfid_uid_id on rfid_list2d(id);create index rfid_list2d_listname on rfid_list2d(list_name)"
            db.RunDelOrInsSQL(sql_cr)
            ListBox1.Items.Add(" 表rfid_list2d 创建成功！")
            ListBox1.Items.Add("               ")
        End If
    End Sub
    ''' <summary>
    ''' The order matters. The tables come first because v_rfid_uid_info joins rfid_uid, which
    ''' rfid_uid() creates earlier in the same click. The views also read wxxxb, tmxxb, qktxm and
    ''' qkxxb, which this class never creates, so those tables have to be present for the CREATE
    ''' VIEW calls to succeed.
    ''' </summary>
    Private Sub Label19_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label19.Click
        ' Cleared first, so the list shows only the outcome of this click, with each step adding a
        ' status line followed by a blank spacer line.
        ListBox1.Items.Clear()
        Try
            rfid_uid()
            rfid_list()
            rfid_fpdz()
            rfid_user()
            rfid_pan()
            lt_cq()
            v_fpdz()
            v_rfid_uid_info()
            v_wx_txm()
            rfid_marc()
            DZXXB_LTLX()
            listname()
            rfid_list3d()
            rfid_list2d()
            ' Reached only when every step has returned without an exception, so Panel9 appearing
            ' signals that the whole sequence ran.
            Panel9.Visible = True
        Catch ex As Exception
            ' Shows the full exception text, including the stack trace. Steps completed before the
            ' failure stay applied, and later steps do not run; clicking again is harmless,
            ' because every step checks for its object first.
            MsgBox(ex.ToString.Trim)
        End Try

    End Sub
End Class
