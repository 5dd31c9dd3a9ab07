Namespace pub

    ''' <summary>
    ''' 数据库类型. One enum carries every name the parts use; names that stand for the same backend
    ''' share a value. clsTSpxx keeps the value in a System.Data.DbType and compares it with
    ''' DbType.AnsiString (0), DbType.Binary (1) and DbType.Byte (2), so:
    '''   0 = network SQL Server  (rtSql, SQLServer, SQL2000; NSSM starts with Lx_Ncc)
    '''   1 = local SQL Server    (ltSql, SqlServerCe, SQLCE; SSSM "本机数据库" starts with Lx_Ssn)
    '''   2 = local Access file   (ltMdb, Mdb, AC2003, ENUM_ACCESS; WSSM starts with Lx_Local)
    ''' frmDBSetup stores the tested connection only when sBiz.DbType = ENUM_ACCESS, i.e. for WSSM.
    ''' </summary>
    Public Enum EnumDbType
        rtSql = 0
        SQLServer = 0
        SQL2000 = 0
        Lx_Ncc = 0

        ltSql = 1
        SqlServerCe = 1
        SQLCE = 1
        Lx_Ssn = 1

        ltMdb = 2
        Mdb = 2
        AC2003 = 2
        ENUM_ACCESS = 2
        Lx_Local = 2
    End Enum

    ''' <summary>
    ''' 库存变动原因: the codes stored in 库存信息.变动原因 (the type-78 list of clsTCsb:
    ''' 1 采购进货, 6 采购退货, 2 销售出货, 9 销售退货, 3 报损, 4 报溢, 5 盘点, 7 批发出货, 8 批发退货).
    ''' </summary>
    Public Enum EnumKcbdType
        EnumKcbdType_Spcg = 1
        EnumKcbdType_Spxs = 2
        报损 = 3
        kcbd_by = 4
        EnumKcbdType_Spcgth = 6
        EnumKcbdType_Spxsth = 9
    End Enum

    ''' <summary>
    ''' 程序类型. The launcher opens the main window for the Show...System values and the main
    ''' window picks its menu by the sf... values, so each back-office Show value equals the sf
    ''' value of its edition. clsTCsb stores the number as text; -1 there means "none stored".
    ''' </summary>
    Public Enum EnumAppType
        sfUnknow = 0
        sfWssm = 1
        ShowWssmSystem = 1
        sfNssm = 2
        ShowNssmSystem = 2
        sfSssmNor = 3
        ShowSssmSystem = 3
        sfSssmVip = 4
        ShowSssmConsole = 4
        sfSssmFre = 5
        ShowSssmFront = 5
        sfCssm = 6
        sfRssm = 7
        ShowWssmPos = 11
        ShowNssmPos = 12
        ShowSssmPos = 13
        App_Com = 20
    End Enum

End Namespace
