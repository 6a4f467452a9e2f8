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
