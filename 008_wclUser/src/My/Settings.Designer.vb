Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("退出(&X)")>  _
        Public Property btnExit() As String
            Get
                Return CType(Me("btnExit"),String)
            End Get
            Set
                Me("btnExit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("注册(&R)")>  _
        Public Property btnReg() As String
            Get
                Return CType(Me("btnReg"),String)
            End Get
            Set
                Me("btnReg") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("提交(&M)")>  _
        Public Property btnSubmit() As String
            Get
                Return CType(Me("btnSubmit"),String)
            End Get
            Set
                Me("btnSubmit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("刷新(&R)")>  _
        Public Property btnRefresh() As String
            Get
                Return CType(Me("btnRefresh"),String)
            End Get
            Set
                Me("btnRefresh") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("查询(&Q)")>  _
        Public Property btnQuery() As String
            Get
                Return CType(Me("btnQuery"),String)
            End Get
            Set
                Me("btnQuery") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("保存(&S)")>  _
        Public Property btnSave() As String
            Get
                Return CType(Me("btnSave"),String)
            End Get
            Set
                Me("btnSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("添加联系人")>  _
        Public Property btnAddVV() As String
            Get
                Return CType(Me("btnAddVV"),String)
            End Get
            Set
                Me("btnAddVV") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=.\SQLEXPRESS;AttachDbFilename=|DataDirectory|\Db\jalderix.mdf;Integrated Security=True;User Instance=True"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property jalderixConnectionString1() As String
            Get
                Return CType(Me("jalderixConnectionString1"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=sq_jalderix;Persist Security Info=True;User ID=db_user;Password=YOUR_PASSWORD")>  _
        Public ReadOnly Property jalderixConnectionString() As String
            Get
                Return CType(Me("jalderixConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("退出(&X)")>  _
        Public Property btnClose() As String
            Get
                Return CType(Me("btnClose"),String)
            End Get
            Set
                Me("btnClose") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("添加(&A)")>  _
        Public Property btnAdd() As String
            Get
                Return CType(Me("btnAdd"),String)
            End Get
            Set
                Me("btnAdd") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("删除(&D)")>  _
        Public Property btnDel() As String
            Get
                Return CType(Me("btnDel"),String)
            End Get
            Set
                Me("btnDel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("修改(&M)")>  _
        Public Property btnModi() As String
            Get
                Return CType(Me("btnModi"),String)
            End Get
            Set
                Me("btnModi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("调价(&E)")>  _
        Public Property btnPrice() As String
            Get
                Return CType(Me("btnPrice"),String)
            End Get
            Set
                Me("btnPrice") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("下载(&D)")>  _
        Public Property btnDown() As String
            Get
                Return CType(Me("btnDown"),String)
            End Get
            Set
                Me("btnDown") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("上传(&U)")>  _
        Public Property btnUp() As String
            Get
                Return CType(Me("btnUp"),String)
            End Get
            Set
                Me("btnUp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("清理(&D)")>  _
        Public Property btnDeal() As String
            Get
                Return CType(Me("btnDeal"),String)
            End Get
            Set
                Me("btnDeal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("统计(&T)")>  _
        Public Property btnStat() As String
            Get
                Return CType(Me("btnStat"),String)
            End Get
            Set
                Me("btnStat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("检查(&C)")>  _
        Public Property btnCheck() As String
            Get
                Return CType(Me("btnCheck"),String)
            End Get
            Set
                Me("btnCheck") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("备份(&B)")>  _
        Public Property btnBackup() As String
            Get
                Return CType(Me("btnBackup"),String)
            End Get
            Set
                Me("btnBackup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("选择(&S)")>  _
        Public Property btnSelect() As String
            Get
                Return CType(Me("btnSelect"),String)
            End Get
            Set
                Me("btnSelect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("报溢(&A)")>  _
        Public Property btnAsc() As String
            Get
                Return CType(Me("btnAsc"),String)
            End Get
            Set
                Me("btnAsc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("报损(&D)")>  _
        Public Property btnKcDesc() As String
            Get
                Return CType(Me("btnKcDesc"),String)
            End Get
            Set
                Me("btnKcDesc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("清除(&C)")>  _
        Public Property btnClear() As String
            Get
                Return CType(Me("btnClear"),String)
            End Get
            Set
                Me("btnClear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("漏盘(&L)")>  _
        Public Property btnLpsp() As String
            Get
                Return CType(Me("btnLpsp"),String)
            End Get
            Set
                Me("btnLpsp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("更新库存(&Y)")>  _
        Public Property btnYkd() As String
            Get
                Return CType(Me("btnYkd"),String)
            End Get
            Set
                Me("btnYkd") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("盘点历史(&U)")>  _
        Public Property btnUpdateKc() As String
            Get
                Return CType(Me("btnUpdateKc"),String)
            End Get
            Set
                Me("btnUpdateKc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("盘点历史(&H)")>  _
        Public Property btnKcHis() As String
            Get
                Return CType(Me("btnKcHis"),String)
            End Get
            Set
                Me("btnKcHis") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("确定(&O)")>  _
        Public Property btnOK() As String
            Get
                Return CType(Me("btnOK"),String)
            End Get
            Set
                Me("btnOK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("取消(&C)")>  _
        Public Property btnCancel() As String
            Get
                Return CType(Me("btnCancel"),String)
            End Get
            Set
                Me("btnCancel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("发送(&S)")>  _
        Public Property btnSend() As String
            Get
                Return CType(Me("btnSend"),String)
            End Get
            Set
                Me("btnSend") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("打印(&P)")>  _
        Public Property btnPrint() As String
            Get
                Return CType(Me("btnPrint"),String)
            End Get
            Set
                Me("btnPrint") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("出货(&O)")>  _
        Public Property btnSale() As String
            Get
                Return CType(Me("btnSale"),String)
            End Get
            Set
                Me("btnSale") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("下一单(&N)")>  _
        Public Property btnNext() As String
            Get
                Return CType(Me("btnNext"),String)
            End Get
            Set
                Me("btnNext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("修复数据库(&R)")>  _
        Public Property btnRepairDb() As String
            Get
                Return CType(Me("btnRepairDb"),String)
            End Get
            Set
                Me("btnRepairDb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("调价单(&I)")>  _
        Public Property btnPriceImp() As String
            Get
                Return CType(Me("btnPriceImp"),String)
            End Get
            Set
                Me("btnPriceImp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("导入(&I)")>  _
        Public Property btnImport() As String
            Get
                Return CType(Me("btnImport"),String)
            End Get
            Set
                Me("btnImport") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.wclUser.My.MySettings
            Get
                Return Global.wclUser.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
