Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("libSpxx.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  "01","零售" ...
        '''</summary>
        Friend ReadOnly Property datBusi() As String
            Get
                Return ResourceManager.GetString("datBusi", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  110000,"北京市" ...
        '''</summary>
        Friend ReadOnly Property datCnCity() As String
            Get
                Return ResourceManager.GetString("datCnCity", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  商品信息 操作ID varchar 24 0 0 ...
        '''</summary>
        Friend ReadOnly Property datColumns() As String
            Get
                Return ResourceManager.GetString("datColumns", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  "0",0,"所有变动类型" ...
        '''</summary>
        Friend ReadOnly Property datKcbd() As String
            Get
                Return ResourceManager.GetString("datKcbd", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  "311100101000000001","65","商品类别","01","食品","","2010-01-01",0 ...
        '''</summary>
        Friend ReadOnly Property datPara() As String
            Get
                Return ResourceManager.GetString("datPara", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  alter table PDXX add CO_ID decimal(10,0) NULL ...
        '''</summary>
        Friend ReadOnly Property sqlAddCoId() As String
            Get
                Return ResourceManager.GetString("sqlAddCoId", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  alter table 商品采购 add 商品操作ID varchar(24) NULL ...
        '''</summary>
        Friend ReadOnly Property sqlAlterTable() As String
            Get
                Return ResourceManager.GetString("sqlAlterTable", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  CREATE INDEX [IX_商品信息_商品条码] ON [dbo].[商品信息] ([商品条码]); ...
        '''</summary>
        Friend ReadOnly Property sqlCreateIndex() As String
            Get
                Return ResourceManager.GetString("sqlCreateIndex", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  CREATE TABLE [dbo].[商品信息] ( ...
        '''</summary>
        Friend ReadOnly Property sqlCreateTable() As String
            Get
                Return ResourceManager.GetString("sqlCreateTable", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DROP INDEX [商品信息].[IX_商品信息_商品条码]; ...
        '''</summary>
        Friend ReadOnly Property sqlDropIndex() As String
            Get
                Return ResourceManager.GetString("sqlDropIndex", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DROP VIEW VW_SPXX_SPCG; ...
        '''</summary>
        Friend ReadOnly Property sqlDropView() As String
            Get
                Return ResourceManager.GetString("sqlDropView", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  delete from 商品信息;delete from HYXX;delete from VVINFO;delete  ...
        '''</summary>
        Friend ReadOnly Property sqlTrunDbBase() As String
            Get
                Return ResourceManager.GetString("sqlTrunDbBase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  delete from POS销售商品;delete from POS销售单;delete from 库存信息;dele ...
        '''</summary>
        Friend ReadOnly Property sqlTrunDbBusi() As String
            Get
                Return ResourceManager.GetString("sqlTrunDbBusi", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  delete from 参数表 ...
        '''</summary>
        Friend ReadOnly Property sqlTrunDbPara() As String
            Get
                Return ResourceManager.GetString("sqlTrunDbPara", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  CREATE VIEW mycolumns AS ...
        '''</summary>
        Friend ReadOnly Property sqlVwMyColumns() As String
            Get
                Return ResourceManager.GetString("sqlVwMyColumns", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  CREATE VIEW VW_SPXX_SPCG AS ...
        '''</summary>
        Friend ReadOnly Property sqlVwSpxxSpcg() As String
            Get
                Return ResourceManager.GetString("sqlVwSpxxSpcg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  CREATE TABLE [dbo].[HYJF] ( ...
        '''</summary>
        Friend ReadOnly Property tblMemberScore() As String
            Get
                Return ResourceManager.GetString("tblMemberScore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  update 商品信息 set 是否使用=1 where 是否使用 is null ...
        '''</summary>
        Friend ReadOnly Property updSpxx() As String
            Get
                Return ResourceManager.GetString("updSpxx", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
