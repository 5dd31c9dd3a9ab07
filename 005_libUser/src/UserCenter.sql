-- 用户中心 (sq_jalderix): the VV accounts and what clsTVVReg keeps for them. clsTVVReg.CreateUserCenterDb
-- runs each block below (blocks end with a line GO) whose table does not exist yet.
CREATE TABLE dbo.VVUSERS (
    VV_ID       decimal(10, 0) IDENTITY(10001, 1) NOT NULL PRIMARY KEY,
    CZ_ID       varchar(24) NULL,
    VV_NAME     varchar(50) NOT NULL,
    VV_PWD      varchar(50) NOT NULL,
    VV_MOBILE   varchar(20) NULL,
    VV_TEL      varchar(30) NULL,
    VV_MAIL     varchar(100) NULL,
    ADDR1       varchar(100) NULL,
    ADDR2       varchar(100) NULL,
    ADDR3       varchar(100) NULL,
    ADDR4       varchar(100) NULL,
    ADDR5       varchar(100) NULL,
    CONT        varchar(100) NULL,
    ASK1        varchar(100) NOT NULL,
    ANS1        varchar(100) NOT NULL,
    ASK2        varchar(100) NOT NULL,
    ANS2        varchar(100) NOT NULL,
    ASK3        varchar(100) NOT NULL,
    ANS3        varchar(100) NOT NULL,
    STATE       tinyint NULL,
    GRADE       smallint NULL,
    REMAIN      smallint NULL,
    GOLDS       int NULL,
    LogIp       varchar(50) NULL,
    LogTime     smalldatetime NULL,
    LogVer      varchar(50) NULL,
    USERGROUP   varchar(50) NULL,
    WORKGROUP   varchar(50) NULL,
    MEMO        varchar(200) NULL,
    QRY_PWD     varchar(50) NULL,
    VV_TEACHER  decimal(10, 0) NULL
)
GO
CREATE TABLE dbo.VVCOINFO (
    VV_ID           decimal(10, 0) NOT NULL PRIMARY KEY,
    IS_STORE        tinyint NULL,
    IS_SUPPLIER     tinyint NULL,
    IS_PRODUCER     tinyint NULL,
    CO_NAME         nvarchar(100) NULL,
    CO_ADDR         nvarchar(200) NULL,
    CO_BUSI         nvarchar(200) NULL,
    CO_DUTY         nvarchar(50) NULL,
    CO_BANK         nvarchar(100) NULL,
    CO_BANKACCOUNT  nvarchar(50) NULL,
    CO_WEB          nvarchar(200) NULL
)
GO
CREATE TABLE dbo.VVUSERINFO (
    VV_ID           decimal(10, 0) NOT NULL PRIMARY KEY,
    VV_CITY         nvarchar(50) NULL,
    VV_PROVINCE     nvarchar(50) NULL,
    VV_COUNTRY      nvarchar(50) NULL,
    VV_BIRTH_DAY    tinyint NULL,
    VV_BIRTH_MONTH  tinyint NULL,
    VV_OLD          smallint NULL,
    VV_SEX          nvarchar(2) NULL,
    VV_SIGN         nvarchar(200) NULL,
    VV_WEB          nvarchar(200) NULL,
    VV_PROTECT      tinyint NULL
)
GO
-- VV消息 (talk): one row per message.
CREATE TABLE dbo.VVTALKLIST (
    CZID    varchar(24) NOT NULL PRIMARY KEY,
    VVFROM  decimal(10, 0) NOT NULL,
    VVTO    decimal(10, 0) NOT NULL,
    CRDATE  datetime NOT NULL,
    TMSG    nvarchar(1000) NULL
)
GO
-- 数据邮件 (DMail): goods or sales rows one VV user sends another; DDATA is the DataSet XML.
CREATE TABLE dbo.DMAIL (
    CZID     varchar(24) NOT NULL PRIMARY KEY,
    VVFROM   decimal(10, 0) NOT NULL,
    VVTO     decimal(10, 0) NOT NULL,
    CRDATE   datetime NOT NULL,
    ENDDATE  datetime NULL,
    DTYPE    varchar(20) NOT NULL,
    DMEMO    nvarchar(200) NULL,
    DDATA    ntext NULL
)
GO
-- 消费记录: what a VV user's services cost (one row per use).
CREATE TABLE dbo.VVSPENDS (
    CZID     varchar(24) NOT NULL PRIMARY KEY,
    VV_ID    decimal(10, 0) NOT NULL,
    CRDATE   datetime NOT NULL,
    SPTYPE   varchar(20) NOT NULL,
    SPCOUNT  int NULL,
    SPMEMO   nvarchar(500) NULL
)
GO
