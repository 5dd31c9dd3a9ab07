Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("wclSpxx.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property btnAdd16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnAdd16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnAdd32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnAdd32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnBsby32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnBsby32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnClock32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnClock32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnClose16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnClose16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnClose32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnClose32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnDel16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDel16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnDel32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDel32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnDoctor32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDoctor32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnDown16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDown16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnDown32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDown32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnDownSp32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDownSp32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnDrop16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnDrop16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnEdit16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnEdit16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnEdit32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnEdit32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnGo32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnGo32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnHelp32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnHelp32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnJhth16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnJhth16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnJhth32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnJhth32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnLeft16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnLeft16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnLeft32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnLeft32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnMoney16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMoney16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnMoney32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnMoney32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnPdxxLp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnPdxxLp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnPos32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnPos32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnPosTh16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnPosTh16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnPosTh32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnPosTh32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnPreview16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnPreview16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnPreview32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnPreview32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnQrySpxx32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnQrySpxx32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnquery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnquery", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnRepair16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnRepair16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnRepair32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnRepair32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnRight16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnRight16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnRight32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnRight32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSave16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSave16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSave32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSave32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSearch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSearch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSearch32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSearch32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnShutdown32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnShutdown32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSpjh32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSpjh32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSppd16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSppd16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSppd32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSppd32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnSpxxAdd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnSpxxAdd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnStat16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnStat16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnStat32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnStat32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnStatSpjh32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnStatSpjh32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnStatSpxs32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnStatSpxs32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnStop32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnStop32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnUp16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnUp16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btnUp32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnUp32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz28() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz28", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz30", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz35() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz35", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz37() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz37", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz38() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz38", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz39", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz40", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz44() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz44", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz46", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz47() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz47", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz49() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz49", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz51", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz52", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz53() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz53", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz54() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz54", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz55() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz55", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz56() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz56", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz57() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz57", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz58() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz58", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz59() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz59", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz64", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz65() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz65", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz67() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz67", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz79() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz79", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz82() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz82", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz84() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz84", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz85() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz85", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chinaz9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chinaz9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property clear1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clear1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property db2db2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("db2db2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property export() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("export", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Help16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Help16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_HY_HYXX() As String
            Get
                Return ResourceManager.GetString("HLP_HY_HYXX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_BDJG() As String
            Get
                Return ResourceManager.GetString("HLP_SP_BDJG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_FLOWMID() As String
            Get
                Return ResourceManager.GetString("HLP_SP_FLOWMID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_JHXX() As String
            Get
                Return ResourceManager.GetString("HLP_SP_JHXX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_JHXX_TH() As String
            Get
                Return ResourceManager.GetString("HLP_SP_JHXX_TH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_KCSY() As String
            Get
                Return ResourceManager.GetString("HLP_SP_KCSY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_MOBILE() As String
            Get
                Return ResourceManager.GetString("HLP_SP_MOBILE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_PDXX() As String
            Get
                Return ResourceManager.GetString("HLP_SP_PDXX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_POS() As String
            Get
                Return ResourceManager.GetString("HLP_SP_POS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_POS_TH() As String
            Get
                Return ResourceManager.GetString("HLP_SP_POS_TH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_SPXX() As String
            Get
                Return ResourceManager.GetString("HLP_SP_SPXX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_SPXZ() As String
            Get
                Return ResourceManager.GetString("HLP_SP_SPXZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HLP_SP_SPXZ_NO() As String
            Get
                Return ResourceManager.GetString("HLP_SP_SPXZ_NO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property import() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("import", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property license32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("license32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property man1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("man1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property manadd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("manadd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mandel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mandel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property manfind() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("manfind", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property manmodi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("manmodi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property manok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("manok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mobile16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mobile16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mobile32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mobile32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property month() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("month", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mouse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mouse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property msg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("msg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngAdd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngAdd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngCompute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngCompute", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngDel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngDel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngDelete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngDelete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngDo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngDo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngDown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngDown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngDown2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngDown2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngExec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngExec", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngExit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngExit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngHelp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngHelp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngHome() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngHome", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngImport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngImport", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngIn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngIn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngLeft2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngLeft2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngLicense() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngLicense", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngLock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngLock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngMail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngMail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngMan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngMan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngMark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngMark", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngMobile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngMobile", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngMusic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngMusic", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngMyQry() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngMyQry", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngOut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngOut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngPause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngPause", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngRedo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngRedo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngRefresh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngRefresh", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngRefresh2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngRefresh2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngRemove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngRemove", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngRepair() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngRepair", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngRight2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngRight2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngSale() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngSale", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngSave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngSearch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngSearch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngSearchBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngSearchBig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngSearchSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngSearchSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngSetPrice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngSetPrice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngShutdown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngShutdown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngTel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngTel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngTime() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngTime", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngUndo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngUndo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngUnLock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngUnLock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngUp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngUp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngUp2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngUp2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pngWindow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngWindow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property print10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property QQ16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QQ16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SposBackground2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SposBackground2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property star() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("star", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
