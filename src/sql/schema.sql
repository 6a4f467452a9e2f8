-- The library database that the program reads and par_system (数据库升级) does not create itself.
-- T-SQL for SQL Server; batches are separated by GO.

-- 中央库书目
CREATE TABLE wxxxb (标识列 int identity(1,1) primary key, 控制号 int NULL, 文献类型 varchar(20) NULL, 作品语种 varchar(10) NULL,
  正题名 varchar(200) NULL, 拼音编码 varchar(200) NULL, 分册号 varchar(50) NULL, 责任者 varchar(200) NULL, 标准编号 varchar(50) NULL,
  版本 varchar(50) NULL, 出版地 varchar(50) NULL, 出版者 varchar(100) NULL, 出版日期 varchar(20) NULL, 获得方式 int NULL,
  页卷数 varchar(50) NULL, 索取号 varchar(50) NULL, marc text NULL)
GO
-- 工作库（新书）
CREATE TABLE gzxxb (标识列 int identity(1,1) primary key, 控制号 int NULL, 索取号 varchar(50) NULL, 正题名 varchar(200) NULL,
  责任者 varchar(200) NULL, 出版者 varchar(100) NULL, 出版日期 varchar(20) NULL, 状态 varchar(10) NULL, marc text NULL)
GO
-- 套录库
CREATE TABLE tlxxb (标识列 int identity(1,1) primary key, 索取号 varchar(50) NULL, 正题名 varchar(200) NULL, 责任者 varchar(200) NULL,
  标准编号 varchar(50) NULL, 出版者 varchar(100) NULL, marc text NULL)
GO
-- 图书条码（复本）
CREATE TABLE tmxxb (标识列 int identity(1,1) primary key, 条形码 varchar(40) NULL, 控制号 int NULL, 分配地址 varchar(40) NULL,
  标志位 varchar(10) NULL, 价格 varchar(20) NULL)
GO
-- 期刊
CREATE TABLE qkxxb (qkxxbid int identity(1,1) primary key, 文献类型 varchar(20) NULL, 索取号 varchar(50) NULL, 正题名 varchar(200) NULL, marc text NULL)
GO
CREATE TABLE qktxm (标识列 int identity(1,1) primary key, qkxxbid int NULL, 条形码 varchar(40) NULL, 分配地址 varchar(40) NULL)
GO
-- 音像资料
CREATE TABLE tb_media_info (id int identity(1,1) primary key, 正题名 varchar(200) NULL, marc text NULL)
GO
-- 读者
CREATE TABLE dzxxb (标识列 int identity(1,1) primary key, 读者证号 varchar(40) NULL, 读者姓名 varchar(40) NULL, 读者单位 varchar(100) NULL,
  卡号 varchar(40) NULL, 读者类别 varchar(20) NULL, 状态位 varchar(10) NULL, 允借册数 int NULL, 有效期至 datetime NULL)
GO
-- 流通记录：借还标志 'O' 借出未还
CREATE TABLE ltxxb (标识列 int identity(1,1) primary key, 读者证号 varchar(40) NULL, 条形码 varchar(40) NULL, 控制号 int NULL,
  流通类型 varchar(20) NULL, 借出时刻 datetime NULL, 限还时刻 datetime NULL, 归还时刻 datetime NULL, 借还标志 char(1) NULL, 续借次数 int NULL)
GO
CREATE VIEW vltxxb AS SELECT 标识列, 读者证号, 条形码, 控制号, 流通类型, 借出时刻, 限还时刻, 归还时刻, 借还标志, 续借次数 FROM ltxxb
GO
-- 在借图书
CREATE VIEW vjyxxb AS SELECT wxxxb.索取号, wxxxb.正题名, ltxxb.条形码, tmxxb.分配地址, ltxxb.流通类型, ltxxb.控制号, wxxxb.文献类型,
  ltxxb.读者证号, dzxxb.读者姓名, ltxxb.借出时刻, ltxxb.限还时刻 AS 应还时刻, ltxxb.续借次数
  FROM ltxxb INNER JOIN tmxxb ON tmxxb.条形码 = ltxxb.条形码 INNER JOIN wxxxb ON wxxxb.控制号 = ltxxb.控制号
  LEFT JOIN dzxxb ON dzxxb.读者证号 = ltxxb.读者证号 WHERE ltxxb.借还标志 = 'O'
GO
-- 借阅期限
CREATE TABLE jyqxb (标识列 int identity(1,1) primary key, 读者类别 varchar(20) NULL, 流通类型 varchar(20) NULL, 借期 int NULL, 续借期 int NULL)
GO
-- 馆藏地址与流通类型
CREATE TABLE gc2ltlx (标识列 int identity(1,1) primary key, 起始类号 varchar(50) NULL, 终止类号 varchar(50) NULL, 文献类型 varchar(20) NULL,
  分配地址 varchar(40) NULL, 流通类型 varchar(20) NULL)
GO
-- 借期规则：dz_fpdz '*' 适用于所有地址
CREATE TABLE lt_jq (id int identity(1,1) primary key, dz_lb varchar(20) NULL, dz_fpdz varchar(40) NULL, dz_jq int NULL, dz_xj int NULL,
  dz_xjq int NULL, ltlx varchar(20) NULL)
GO
-- 出版社字典
CREATE TABLE cbszd (标识列 int identity(1,1) primary key, o_ISBN varchar(20) NULL, o_cbz varchar(100) NULL, o_cbd varchar(50) NULL)
GO
-- 四角号码
CREATE TABLE hz (标识列 int identity(1,1) primary key, word nchar(1) NULL, sjhm varchar(10) NULL)
GO
-- 汉字拼音
CREATE TABLE hzsxb (标识列 int identity(1,1) primary key, word nchar(1) NULL, piny varchar(10) NULL)
GO
-- 著者号取号位置：两字、三字、四字
CREATE TABLE zchcs (标识列 int identity(1,1) primary key, two char(4) NULL, three char(4) NULL, four char(4) NULL)
GO
INSERT INTO zchcs (two, three, four) VALUES ('1212', '1211', '1111')
GO
-- 分类号与主题词
CREATE TABLE FL2ZTC (标识列 int identity(1,1) primary key, O_CLASS varchar(50) NULL, o_ztc varchar(200) NULL)
GO
-- 学科类目
CREATE TABLE xklmb (标识列 int identity(1,1) primary key, 类目代码 varchar(10) NULL, 类目名称 varchar(50) NULL, 起始分类号 varchar(50) NULL,
  中止分类号 varchar(50) NULL)
GO
-- 标签库位（par_system 升级时建其余 rfid 表；图书检索列表读 list_box）
CREATE TABLE rfid_uid (id int identity(1,1) NOT FOR REPLICATION primary key nonclustered, txm char(40) default ' ' not null,
  uid char(40) default ' ' not null, list_txm char(40) default ' ' not null, intime [datetime] NULL, listname char(40) default ' ' not null,
  user_name char(40) default ' ' not null, wxlx char(40) default ' ' not null, list_box char(40) default ' ' not null)
GO
-- 读者证检查：代码 0 正常（读者证号、单位、类别、卡号、姓名、允借册数、状态位），1601 无此读者，1602 状态位非 0 的读者
CREATE PROC dz_card @card varchar(40)
AS
DECLARE @n int
DECLARE @zt varchar(10)
SELECT @n = count(*) FROM dzxxb WHERE 读者证号 = @card OR 卡号 = @card
IF @n = 0
BEGIN
  SELECT '1601' AS 代码, '无此读者' AS 说明
  RETURN
END
SELECT @zt = 状态位 FROM dzxxb WHERE 读者证号 = @card OR 卡号 = @card
IF @zt <> '0'
BEGIN
  SELECT '1602' AS 代码, '已注销读者' AS 说明
  RETURN
END
SELECT TOP 1 '0' AS 代码, 读者证号, 读者单位, 读者类别, 卡号, 读者姓名, 允借册数, 状态位 FROM dzxxb WHERE 读者证号 = @card OR 卡号 = @card ORDER BY 标识列
GO
-- 文献的流通类型与分配地址（按索取号范围和文献类型）
CREATE PROC wx_ltlx @ssh varchar(50), @wxlx varchar(20)
AS
SELECT 流通类型, 分配地址 FROM gc2ltlx WHERE @ssh BETWEEN 起始类号 AND 终止类号 AND 文献类型 = @wxlx
GO
-- 借书证：姓名、证号、允借册数、有效期至、借出册数、总册数、超期册数、已借册数、读者类别
CREATE PROC dzxxb_card @card varchar(40)
AS
SELECT d.读者姓名, d.读者证号, d.允借册数, CONVERT(varchar(10), d.有效期至, 23) AS 有效期至,
  (SELECT count(*) FROM ltxxb WHERE 读者证号 = d.读者证号 AND 借还标志 = 'O') AS 借出册数,
  d.允借册数 AS 总册数,
  (SELECT count(*) FROM ltxxb WHERE 读者证号 = d.读者证号 AND 借还标志 = 'O' AND 限还时刻 < getdate()) AS 超期册数,
  (SELECT count(*) FROM ltxxb WHERE 读者证号 = d.读者证号 AND 借还标志 = 'O') AS 已借册数,
  d.读者类别
FROM dzxxb d WHERE d.卡号 = @card OR d.读者证号 = @card
GO
-- 标签上的图书：uid、正题名、索取号、馆藏地址、条形码、流通类型、流通类型的分配地址（'*' 为任意地址）
CREATE PROC wxxxb_uid @uid varchar(40)
AS
SELECT u.uid, w.正题名, w.索取号, t.分配地址, t.条形码, g.流通类型, g.分配地址
FROM rfid_uid u INNER JOIN tmxxb t ON t.条形码 = u.txm INNER JOIN wxxxb w ON w.控制号 = t.控制号
  LEFT JOIN gc2ltlx g ON w.索取号 BETWEEN g.起始类号 AND g.终止类号 AND g.文献类型 = w.文献类型
WHERE u.uid = @uid
GO
-- 还书：在借记录记为归还，返回流通次数、借还标志、控制号、索取号、归还时刻、读者证号、正题名、文献类型
CREATE PROC lt_gh @txm varchar(40)
AS
DECLARE @id int
SELECT @id = 标识列 FROM ltxxb WHERE 条形码 = @txm AND 借还标志 = 'O'
IF @id IS NULL
BEGIN
  RETURN
END
UPDATE ltxxb SET 借还标志 = 'I', 归还时刻 = getdate() WHERE 标识列 = @id
SELECT (SELECT count(*) FROM ltxxb WHERE 条形码 = @txm) AS 流通次数, l.借还标志, l.控制号, w.索取号, l.归还时刻,
  l.读者证号, w.正题名, w.文献类型
FROM ltxxb l LEFT JOIN wxxxb w ON w.控制号 = l.控制号 WHERE l.标识列 = @id
GO
-- 操作日志：系统、操作员、应用程序、内容、时间
CREATE TABLE rfid_rzb (id int identity(1,1) primary key, xt varchar(50) NULL, czy varchar(40) NULL, yxcx varchar(50) NULL, info varchar(200) NULL, sj datetime NULL)
GO
