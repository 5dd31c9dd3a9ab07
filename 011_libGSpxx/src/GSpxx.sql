-- 远程商品库 (libGSpxx) on the remote database: goods library, category dictionary, global parameters.
-- modGDb.EnsureGDb runs each statement (ended by a semicolon) whose table or view does not exist yet.
CREATE TABLE GSPXX (
  操作ID varchar(24) NOT NULL PRIMARY KEY,
  商品条码 varchar(50) NOT NULL,
  商品名称 nvarchar(100) NOT NULL,
  所属类别 nvarchar(50) NULL,
  商品简码 varchar(20) NULL,
  生产厂商 nvarchar(100) NULL,
  规格型号 nvarchar(50) NULL,
  商品单位 nvarchar(20) NULL,
  操作员 varchar(20) NULL,
  点击次数 int NULL DEFAULT 0
);
CREATE TABLE DICT_SPLB (
  SPLBID smallint NOT NULL,
  SPLB nvarchar(50) NULL
);
CREATE TABLE GCSB (
  CS_ParaCode varchar(50) NOT NULL PRIMARY KEY,
  CS_Memo varchar(2000) NULL
);
CREATE VIEW VW_SPXX AS SELECT 操作ID,商品条码,商品名称,所属类别,商品简码,生产厂商,规格型号,商品单位,操作员 FROM GSPXX;
CREATE VIEW VW_GSPXX_CLICK AS SELECT 商品条码 AS SPTM,商品名称 AS SPMC,所属类别 AS SPLB,isnull(点击次数,0) AS CLICKCOUNTS FROM GSPXX;
CREATE VIEW VW_GSPXX_LBTJ AS SELECT 所属类别 AS SPLB,count(*) AS DCOUNT FROM GSPXX GROUP BY 所属类别;
