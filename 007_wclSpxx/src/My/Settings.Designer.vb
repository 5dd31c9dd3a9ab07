' wclSpxx 的按钮文字设置 (键与默认值同 wclUser 的 My.Settings)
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
         Global.System.Configuration.DefaultSettingValueAttribute("导入(&I)")>  _
        Public Property btnImport() As String
            Get
                Return CType(Me("btnImport"),String)
            End Get
            Set
                Me("btnImport") = value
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
         Global.System.Configuration.DefaultSettingValueAttribute("统计(&T)")>  _
        Public Property btnStat() As String
            Get
                Return CType(Me("btnStat"),String)
            End Get
            Set
                Me("btnStat") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.wclSpxx.My.MySettings
            Get
                Return Global.wclSpxx.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
