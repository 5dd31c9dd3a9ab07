Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ' 注意: 以下过程是 Windows 窗体设计器所必需的
    ' 可以使用 Windows 窗体设计器修改它。
    ' 不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuWssm = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuWssmFlowLow = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem37 = New System.Windows.Forms.MenuItem
        Me.MenuItem38 = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.mnuWssmFlowMid = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.mnuWssmFlowHigh = New System.Windows.Forms.MenuItem
        Me.MenuItem339 = New System.Windows.Forms.MenuItem
        Me.MenuItem340 = New System.Windows.Forms.MenuItem
        Me.MenuItem341 = New System.Windows.Forms.MenuItem
        Me.MenuItem342 = New System.Windows.Forms.MenuItem
        Me.MenuItem343 = New System.Windows.Forms.MenuItem
        Me.MenuItem344 = New System.Windows.Forms.MenuItem
        Me.MenuItem345 = New System.Windows.Forms.MenuItem
        Me.MenuItem346 = New System.Windows.Forms.MenuItem
        Me.MenuItem347 = New System.Windows.Forms.MenuItem
        Me.MenuItem348 = New System.Windows.Forms.MenuItem
        Me.MenuItem349 = New System.Windows.Forms.MenuItem
        Me.MenuItem350 = New System.Windows.Forms.MenuItem
        Me.MenuItem351 = New System.Windows.Forms.MenuItem
        Me.MenuItem352 = New System.Windows.Forms.MenuItem
        Me.MenuItem353 = New System.Windows.Forms.MenuItem
        Me.MenuItem354 = New System.Windows.Forms.MenuItem
        Me.MenuItem355 = New System.Windows.Forms.MenuItem
        Me.MenuItem356 = New System.Windows.Forms.MenuItem
        Me.MenuItem357 = New System.Windows.Forms.MenuItem
        Me.MenuItem358 = New System.Windows.Forms.MenuItem
        Me.MenuItem359 = New System.Windows.Forms.MenuItem
        Me.MenuItem360 = New System.Windows.Forms.MenuItem
        Me.MenuItem361 = New System.Windows.Forms.MenuItem
        Me.MenuItem362 = New System.Windows.Forms.MenuItem
        Me.MenuItem363 = New System.Windows.Forms.MenuItem
        Me.MenuItem364 = New System.Windows.Forms.MenuItem
        Me.MenuItem365 = New System.Windows.Forms.MenuItem
        Me.MenuItem366 = New System.Windows.Forms.MenuItem
        Me.MenuItem367 = New System.Windows.Forms.MenuItem
        Me.MenuItem368 = New System.Windows.Forms.MenuItem
        Me.MenuItem369 = New System.Windows.Forms.MenuItem
        Me.MenuItem370 = New System.Windows.Forms.MenuItem
        Me.MenuItem371 = New System.Windows.Forms.MenuItem
        Me.MenuItem372 = New System.Windows.Forms.MenuItem
        Me.MenuItem373 = New System.Windows.Forms.MenuItem
        Me.MenuItem374 = New System.Windows.Forms.MenuItem
        Me.MenuItem375 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem75 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem76 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem33 = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.MenuItem60 = New System.Windows.Forms.MenuItem
        Me.MenuItem51 = New System.Windows.Forms.MenuItem
        Me.MenuItem61 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuFlowHelp = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.stbMain = New System.Windows.Forms.StatusBar
        Me.sbpHelp = New System.Windows.Forms.StatusBarPanel
        Me.sbpUser = New System.Windows.Forms.StatusBarPanel
        Me.sbpTime = New System.Windows.Forms.StatusBarPanel
        Me.sbpProduct = New System.Windows.Forms.StatusBarPanel
        Me.sbpStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbpServer = New System.Windows.Forms.StatusBarPanel
        Me.sbpNet = New System.Windows.Forms.StatusBarPanel
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.tsbDownSpxx = New System.Windows.Forms.ToolStripButton
        Me.tsbSpxxModi = New System.Windows.Forms.ToolStripButton
        Me.tsbSpxxPos = New System.Windows.Forms.ToolStripButton
        Me.tspSpxxStat = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton
        Me.tsFlowHigh = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton37 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton38 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton39 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton44 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton45 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton46 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton41 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton42 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton
        Me.tsHelp = New System.Windows.Forms.ToolStrip
        Me.tsbMyHelp = New System.Windows.Forms.ToolStripButton
        Me.tsbSoftReg = New System.Windows.Forms.ToolStripButton
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton
        Me.tsbClose = New System.Windows.Forms.ToolStripButton
        Me.mnuNssm = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuNssmFlowLow = New System.Windows.Forms.MenuItem
        Me.MenuItem49 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.mnuNssmFlowMid = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem40 = New System.Windows.Forms.MenuItem
        Me.MenuItem41 = New System.Windows.Forms.MenuItem
        Me.MenuItem45 = New System.Windows.Forms.MenuItem
        Me.MenuItem46 = New System.Windows.Forms.MenuItem
        Me.MenuItem47 = New System.Windows.Forms.MenuItem
        Me.MenuItem48 = New System.Windows.Forms.MenuItem
        Me.MenuItem68 = New System.Windows.Forms.MenuItem
        Me.MenuItem69 = New System.Windows.Forms.MenuItem
        Me.MenuItem77 = New System.Windows.Forms.MenuItem
        Me.mnuNssmFlowHigh = New System.Windows.Forms.MenuItem
        Me.MenuItem81 = New System.Windows.Forms.MenuItem
        Me.MenuItem82 = New System.Windows.Forms.MenuItem
        Me.MenuItem83 = New System.Windows.Forms.MenuItem
        Me.MenuItem84 = New System.Windows.Forms.MenuItem
        Me.MenuItem85 = New System.Windows.Forms.MenuItem
        Me.MenuItem86 = New System.Windows.Forms.MenuItem
        Me.MenuItem87 = New System.Windows.Forms.MenuItem
        Me.MenuItem88 = New System.Windows.Forms.MenuItem
        Me.MenuItem89 = New System.Windows.Forms.MenuItem
        Me.MenuItem90 = New System.Windows.Forms.MenuItem
        Me.MenuItem91 = New System.Windows.Forms.MenuItem
        Me.MenuItem92 = New System.Windows.Forms.MenuItem
        Me.MenuItem93 = New System.Windows.Forms.MenuItem
        Me.MenuItem94 = New System.Windows.Forms.MenuItem
        Me.MenuItem95 = New System.Windows.Forms.MenuItem
        Me.MenuItem96 = New System.Windows.Forms.MenuItem
        Me.MenuItem97 = New System.Windows.Forms.MenuItem
        Me.MenuItem98 = New System.Windows.Forms.MenuItem
        Me.MenuItem99 = New System.Windows.Forms.MenuItem
        Me.MenuItem100 = New System.Windows.Forms.MenuItem
        Me.MenuItem101 = New System.Windows.Forms.MenuItem
        Me.MenuItem102 = New System.Windows.Forms.MenuItem
        Me.MenuItem103 = New System.Windows.Forms.MenuItem
        Me.MenuItem104 = New System.Windows.Forms.MenuItem
        Me.MenuItem105 = New System.Windows.Forms.MenuItem
        Me.MenuItem106 = New System.Windows.Forms.MenuItem
        Me.MenuItem107 = New System.Windows.Forms.MenuItem
        Me.MenuItem108 = New System.Windows.Forms.MenuItem
        Me.MenuItem109 = New System.Windows.Forms.MenuItem
        Me.MenuItem110 = New System.Windows.Forms.MenuItem
        Me.MenuItem111 = New System.Windows.Forms.MenuItem
        Me.MenuItem112 = New System.Windows.Forms.MenuItem
        Me.MenuItem113 = New System.Windows.Forms.MenuItem
        Me.MenuItem114 = New System.Windows.Forms.MenuItem
        Me.MenuItem115 = New System.Windows.Forms.MenuItem
        Me.MenuItem116 = New System.Windows.Forms.MenuItem
        Me.MenuItem117 = New System.Windows.Forms.MenuItem
        Me.MenuItem118 = New System.Windows.Forms.MenuItem
        Me.MenuItem119 = New System.Windows.Forms.MenuItem
        Me.MenuItem120 = New System.Windows.Forms.MenuItem
        Me.MenuItem121 = New System.Windows.Forms.MenuItem
        Me.MenuItem122 = New System.Windows.Forms.MenuItem
        Me.MenuItem123 = New System.Windows.Forms.MenuItem
        Me.nmuRight = New System.Windows.Forms.MenuItem
        Me.MenuItem35 = New System.Windows.Forms.MenuItem
        Me.mnuLSSJXZ = New System.Windows.Forms.MenuItem
        Me.MenuItem125 = New System.Windows.Forms.MenuItem
        Me.MenuItem126 = New System.Windows.Forms.MenuItem
        Me.MenuItem127 = New System.Windows.Forms.MenuItem
        Me.MenuItem130 = New System.Windows.Forms.MenuItem
        Me.MenuItem131 = New System.Windows.Forms.MenuItem
        Me.MenuItem132 = New System.Windows.Forms.MenuItem
        Me.MenuItem50 = New System.Windows.Forms.MenuItem
        Me.MenuItem134 = New System.Windows.Forms.MenuItem
        Me.MenuItem135 = New System.Windows.Forms.MenuItem
        Me.MenuItem136 = New System.Windows.Forms.MenuItem
        Me.MenuItem137 = New System.Windows.Forms.MenuItem
        Me.MenuItem138 = New System.Windows.Forms.MenuItem
        Me.MenuItem139 = New System.Windows.Forms.MenuItem
        Me.MenuItem140 = New System.Windows.Forms.MenuItem
        Me.MenuItem141 = New System.Windows.Forms.MenuItem
        Me.MenuItem142 = New System.Windows.Forms.MenuItem
        Me.MenuItem143 = New System.Windows.Forms.MenuItem
        Me.MenuItem144 = New System.Windows.Forms.MenuItem
        Me.MenuItem145 = New System.Windows.Forms.MenuItem
        Me.mnuSssmFre = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuSssmFreFlowLow = New System.Windows.Forms.MenuItem
        Me.MenuItem146 = New System.Windows.Forms.MenuItem
        Me.MenuItem147 = New System.Windows.Forms.MenuItem
        Me.MenuItem148 = New System.Windows.Forms.MenuItem
        Me.MenuItem149 = New System.Windows.Forms.MenuItem
        Me.mnuSssmFreFlowMid = New System.Windows.Forms.MenuItem
        Me.MenuItem151 = New System.Windows.Forms.MenuItem
        Me.MenuItem152 = New System.Windows.Forms.MenuItem
        Me.MenuItem153 = New System.Windows.Forms.MenuItem
        Me.MenuItem154 = New System.Windows.Forms.MenuItem
        Me.MenuItem155 = New System.Windows.Forms.MenuItem
        Me.MenuItem156 = New System.Windows.Forms.MenuItem
        Me.MenuItem157 = New System.Windows.Forms.MenuItem
        Me.MenuItem158 = New System.Windows.Forms.MenuItem
        Me.MenuItem159 = New System.Windows.Forms.MenuItem
        Me.MenuItem160 = New System.Windows.Forms.MenuItem
        Me.mnuSystem = New System.Windows.Forms.MenuItem
        Me.MenuItem162 = New System.Windows.Forms.MenuItem
        Me.MenuItem163 = New System.Windows.Forms.MenuItem
        Me.MenuItem42 = New System.Windows.Forms.MenuItem
        Me.MenuItem164 = New System.Windows.Forms.MenuItem
        Me.MenuItem165 = New System.Windows.Forms.MenuItem
        Me.MenuItem166 = New System.Windows.Forms.MenuItem
        Me.MenuItem167 = New System.Windows.Forms.MenuItem
        Me.MenuItem168 = New System.Windows.Forms.MenuItem
        Me.MenuItem169 = New System.Windows.Forms.MenuItem
        Me.MenuItem171 = New System.Windows.Forms.MenuItem
        Me.MenuItem172 = New System.Windows.Forms.MenuItem
        Me.MenuItem173 = New System.Windows.Forms.MenuItem
        Me.MenuItem170 = New System.Windows.Forms.MenuItem
        Me.MenuItem174 = New System.Windows.Forms.MenuItem
        Me.MenuItem175 = New System.Windows.Forms.MenuItem
        Me.MenuItem176 = New System.Windows.Forms.MenuItem
        Me.MenuItem177 = New System.Windows.Forms.MenuItem
        Me.MenuItem178 = New System.Windows.Forms.MenuItem
        Me.MenuItem179 = New System.Windows.Forms.MenuItem
        Me.MenuItem180 = New System.Windows.Forms.MenuItem
        Me.MenuItem181 = New System.Windows.Forms.MenuItem
        Me.mnuSssmNor = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuSssmNorFlowLow = New System.Windows.Forms.MenuItem
        Me.MenuItem183 = New System.Windows.Forms.MenuItem
        Me.MenuItem184 = New System.Windows.Forms.MenuItem
        Me.MenuItem185 = New System.Windows.Forms.MenuItem
        Me.MenuItem186 = New System.Windows.Forms.MenuItem
        Me.mnuSssmNorFlowMid = New System.Windows.Forms.MenuItem
        Me.MenuItem188 = New System.Windows.Forms.MenuItem
        Me.MenuItem189 = New System.Windows.Forms.MenuItem
        Me.MenuItem190 = New System.Windows.Forms.MenuItem
        Me.MenuItem191 = New System.Windows.Forms.MenuItem
        Me.MenuItem192 = New System.Windows.Forms.MenuItem
        Me.MenuItem193 = New System.Windows.Forms.MenuItem
        Me.MenuItem194 = New System.Windows.Forms.MenuItem
        Me.MenuItem195 = New System.Windows.Forms.MenuItem
        Me.MenuItem196 = New System.Windows.Forms.MenuItem
        Me.MenuItem197 = New System.Windows.Forms.MenuItem
        Me.mnuSssmNorFlowHigh = New System.Windows.Forms.MenuItem
        Me.MenuItem199 = New System.Windows.Forms.MenuItem
        Me.MenuItem200 = New System.Windows.Forms.MenuItem
        Me.MenuItem201 = New System.Windows.Forms.MenuItem
        Me.MenuItem202 = New System.Windows.Forms.MenuItem
        Me.MenuItem203 = New System.Windows.Forms.MenuItem
        Me.MenuItem204 = New System.Windows.Forms.MenuItem
        Me.MenuItem205 = New System.Windows.Forms.MenuItem
        Me.MenuItem206 = New System.Windows.Forms.MenuItem
        Me.MenuItem207 = New System.Windows.Forms.MenuItem
        Me.MenuItem208 = New System.Windows.Forms.MenuItem
        Me.MenuItem209 = New System.Windows.Forms.MenuItem
        Me.MenuItem210 = New System.Windows.Forms.MenuItem
        Me.MenuItem211 = New System.Windows.Forms.MenuItem
        Me.MenuItem212 = New System.Windows.Forms.MenuItem
        Me.MenuItem213 = New System.Windows.Forms.MenuItem
        Me.MenuItem214 = New System.Windows.Forms.MenuItem
        Me.MenuItem215 = New System.Windows.Forms.MenuItem
        Me.MenuItem216 = New System.Windows.Forms.MenuItem
        Me.MenuItem217 = New System.Windows.Forms.MenuItem
        Me.MenuItem218 = New System.Windows.Forms.MenuItem
        Me.MenuItem219 = New System.Windows.Forms.MenuItem
        Me.MenuItem220 = New System.Windows.Forms.MenuItem
        Me.MenuItem221 = New System.Windows.Forms.MenuItem
        Me.MenuItem222 = New System.Windows.Forms.MenuItem
        Me.MenuItem223 = New System.Windows.Forms.MenuItem
        Me.MenuItem224 = New System.Windows.Forms.MenuItem
        Me.MenuItem225 = New System.Windows.Forms.MenuItem
        Me.MenuItem226 = New System.Windows.Forms.MenuItem
        Me.MenuItem227 = New System.Windows.Forms.MenuItem
        Me.MenuItem228 = New System.Windows.Forms.MenuItem
        Me.MenuItem229 = New System.Windows.Forms.MenuItem
        Me.MenuItem230 = New System.Windows.Forms.MenuItem
        Me.MenuItem231 = New System.Windows.Forms.MenuItem
        Me.MenuItem232 = New System.Windows.Forms.MenuItem
        Me.MenuItem43 = New System.Windows.Forms.MenuItem
        Me.MenuItem233 = New System.Windows.Forms.MenuItem
        Me.MenuItem234 = New System.Windows.Forms.MenuItem
        Me.MenuItem235 = New System.Windows.Forms.MenuItem
        Me.MenuItem236 = New System.Windows.Forms.MenuItem
        Me.MenuItem237 = New System.Windows.Forms.MenuItem
        Me.MenuItem238 = New System.Windows.Forms.MenuItem
        Me.MenuItem239 = New System.Windows.Forms.MenuItem
        Me.MenuItem240 = New System.Windows.Forms.MenuItem
        Me.MenuItem241 = New System.Windows.Forms.MenuItem
        Me.MenuItem243 = New System.Windows.Forms.MenuItem
        Me.MenuItem244 = New System.Windows.Forms.MenuItem
        Me.MenuItem245 = New System.Windows.Forms.MenuItem
        Me.MenuItem246 = New System.Windows.Forms.MenuItem
        Me.MenuItem247 = New System.Windows.Forms.MenuItem
        Me.MenuItem248 = New System.Windows.Forms.MenuItem
        Me.MenuItem249 = New System.Windows.Forms.MenuItem
        Me.MenuItem250 = New System.Windows.Forms.MenuItem
        Me.MenuItem251 = New System.Windows.Forms.MenuItem
        Me.MenuItem252 = New System.Windows.Forms.MenuItem
        Me.MenuItem253 = New System.Windows.Forms.MenuItem
        Me.MenuItem254 = New System.Windows.Forms.MenuItem
        Me.mnuSssmVip = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuSssmVipFlowLow = New System.Windows.Forms.MenuItem
        Me.MenuItem256 = New System.Windows.Forms.MenuItem
        Me.MenuItem257 = New System.Windows.Forms.MenuItem
        Me.MenuItem258 = New System.Windows.Forms.MenuItem
        Me.MenuItem259 = New System.Windows.Forms.MenuItem
        Me.mnuSssmVipFlowMid = New System.Windows.Forms.MenuItem
        Me.MenuItem261 = New System.Windows.Forms.MenuItem
        Me.MenuItem262 = New System.Windows.Forms.MenuItem
        Me.MenuItem263 = New System.Windows.Forms.MenuItem
        Me.MenuItem264 = New System.Windows.Forms.MenuItem
        Me.MenuItem265 = New System.Windows.Forms.MenuItem
        Me.MenuItem266 = New System.Windows.Forms.MenuItem
        Me.MenuItem267 = New System.Windows.Forms.MenuItem
        Me.MenuItem268 = New System.Windows.Forms.MenuItem
        Me.MenuItem269 = New System.Windows.Forms.MenuItem
        Me.MenuItem270 = New System.Windows.Forms.MenuItem
        Me.mnuSssmVipFlowHigh = New System.Windows.Forms.MenuItem
        Me.MenuItem272 = New System.Windows.Forms.MenuItem
        Me.MenuItem273 = New System.Windows.Forms.MenuItem
        Me.MenuItem274 = New System.Windows.Forms.MenuItem
        Me.MenuItem275 = New System.Windows.Forms.MenuItem
        Me.MenuItem276 = New System.Windows.Forms.MenuItem
        Me.MenuItem277 = New System.Windows.Forms.MenuItem
        Me.MenuItem278 = New System.Windows.Forms.MenuItem
        Me.MenuItem279 = New System.Windows.Forms.MenuItem
        Me.MenuItem280 = New System.Windows.Forms.MenuItem
        Me.MenuItem281 = New System.Windows.Forms.MenuItem
        Me.MenuItem282 = New System.Windows.Forms.MenuItem
        Me.MenuItem283 = New System.Windows.Forms.MenuItem
        Me.MenuItem284 = New System.Windows.Forms.MenuItem
        Me.MenuItem285 = New System.Windows.Forms.MenuItem
        Me.MenuItem286 = New System.Windows.Forms.MenuItem
        Me.MenuItem287 = New System.Windows.Forms.MenuItem
        Me.MenuItem288 = New System.Windows.Forms.MenuItem
        Me.MenuItem289 = New System.Windows.Forms.MenuItem
        Me.MenuItem290 = New System.Windows.Forms.MenuItem
        Me.MenuItem291 = New System.Windows.Forms.MenuItem
        Me.MenuItem292 = New System.Windows.Forms.MenuItem
        Me.MenuItem293 = New System.Windows.Forms.MenuItem
        Me.MenuItem294 = New System.Windows.Forms.MenuItem
        Me.MenuItem295 = New System.Windows.Forms.MenuItem
        Me.MenuItem296 = New System.Windows.Forms.MenuItem
        Me.MenuItem297 = New System.Windows.Forms.MenuItem
        Me.MenuItem298 = New System.Windows.Forms.MenuItem
        Me.MenuItem299 = New System.Windows.Forms.MenuItem
        Me.MenuItem300 = New System.Windows.Forms.MenuItem
        Me.MenuItem301 = New System.Windows.Forms.MenuItem
        Me.MenuItem302 = New System.Windows.Forms.MenuItem
        Me.MenuItem303 = New System.Windows.Forms.MenuItem
        Me.MenuItem304 = New System.Windows.Forms.MenuItem
        Me.MenuItem305 = New System.Windows.Forms.MenuItem
        Me.MenuItem306 = New System.Windows.Forms.MenuItem
        Me.MenuItem307 = New System.Windows.Forms.MenuItem
        Me.MenuItem308 = New System.Windows.Forms.MenuItem
        Me.MenuItem309 = New System.Windows.Forms.MenuItem
        Me.MenuItem310 = New System.Windows.Forms.MenuItem
        Me.MenuItem311 = New System.Windows.Forms.MenuItem
        Me.MenuItem312 = New System.Windows.Forms.MenuItem
        Me.MenuItem313 = New System.Windows.Forms.MenuItem
        Me.MenuItem314 = New System.Windows.Forms.MenuItem
        Me.MenuItem44 = New System.Windows.Forms.MenuItem
        Me.MenuItem315 = New System.Windows.Forms.MenuItem
        Me.MenuItem316 = New System.Windows.Forms.MenuItem
        Me.MenuItem317 = New System.Windows.Forms.MenuItem
        Me.MenuItem318 = New System.Windows.Forms.MenuItem
        Me.MenuItem319 = New System.Windows.Forms.MenuItem
        Me.MenuItem320 = New System.Windows.Forms.MenuItem
        Me.MenuItem321 = New System.Windows.Forms.MenuItem
        Me.MenuItem322 = New System.Windows.Forms.MenuItem
        Me.MenuItem323 = New System.Windows.Forms.MenuItem
        Me.MenuItem324 = New System.Windows.Forms.MenuItem
        Me.MenuItem326 = New System.Windows.Forms.MenuItem
        Me.MenuItem327 = New System.Windows.Forms.MenuItem
        Me.MenuItem328 = New System.Windows.Forms.MenuItem
        Me.MenuItem329 = New System.Windows.Forms.MenuItem
        Me.MenuItem330 = New System.Windows.Forms.MenuItem
        Me.MenuItem331 = New System.Windows.Forms.MenuItem
        Me.MenuItem332 = New System.Windows.Forms.MenuItem
        Me.MenuItem333 = New System.Windows.Forms.MenuItem
        Me.MenuItem334 = New System.Windows.Forms.MenuItem
        Me.MenuItem335 = New System.Windows.Forms.MenuItem
        Me.MenuItem336 = New System.Windows.Forms.MenuItem
        Me.MenuItem337 = New System.Windows.Forms.MenuItem
        Me.tcMainForm = New System.Windows.Forms.TabControl
        Me.ilMain = New System.Windows.Forms.ImageList(Me.components)
        Me.tscMain = New System.Windows.Forms.ToolStripContainer
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmsMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiShowMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiShowTools = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton
        Me.tsFlowHigh.SuspendLayout()
        Me.tsHelp.SuspendLayout()
        Me.tscMain.ContentPanel.SuspendLayout()
        Me.tscMain.TopToolStripPanel.SuspendLayout()
        Me.tscMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.cmsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuWssm
        '
        Me.mnuWssm.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWssmFlowLow, Me.mnuWssmFlowMid, Me.mnuWssmFlowHigh, Me.MenuItem8, Me.MenuItem4, Me.MenuItem24, Me.MenuItem5})
        '
        'mnuWssmFlowLow
        '
        Me.mnuWssmFlowLow.Index = 0
        Me.mnuWssmFlowLow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem27, Me.MenuItem37, Me.MenuItem38, Me.MenuItem39})
        Me.mnuWssmFlowLow.Text = "初级流程(&L)"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 0
        Me.MenuItem27.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 1
        Me.MenuItem37.Text = "第二步:商品信息(&S)"
        '
        'MenuItem38
        '
        Me.MenuItem38.Index = 2
        Me.MenuItem38.Text = "第三步:商品POS端(&O)"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 3
        Me.MenuItem39.Text = "第四步:销售查询统计(&Q)"
        '
        'mnuWssmFlowMid
        '
        Me.mnuWssmFlowMid.Index = 1
        Me.mnuWssmFlowMid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem13, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem20})
        Me.mnuWssmFlowMid.Text = "中级流程(&M)"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 1
        Me.MenuItem13.Text = "第二步:录入商品信息(&I)"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 2
        Me.MenuItem15.Text = "第三步:商品信息(&S)"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 3
        Me.MenuItem16.Text = "第四步:商品进货信息(&T)"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 4
        Me.MenuItem17.Text = "第五步:商品POS端(&O)"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 5
        Me.MenuItem18.Text = "第六步:库存报损报溢"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 6
        Me.MenuItem20.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem21, Me.MenuItem25, Me.MenuItem26})
        Me.MenuItem20.Text = "第七步:商品查询统计(&Q)"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 0
        Me.MenuItem21.Text = "进货信息查询统计"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 1
        Me.MenuItem25.Text = "销售信息查询统计"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 2
        Me.MenuItem26.Text = "库存信息查询统计"
        '
        'mnuWssmFlowHigh
        '
        Me.mnuWssmFlowHigh.Index = 2
        Me.mnuWssmFlowHigh.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem339, Me.MenuItem344, Me.MenuItem349, Me.MenuItem352, Me.MenuItem356, Me.MenuItem363, Me.MenuItem366, Me.MenuItem371})
        Me.mnuWssmFlowHigh.Text = "高级流程(&H)"
        '
        'MenuItem339
        '
        Me.MenuItem339.Index = 0
        Me.MenuItem339.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem340, Me.MenuItem341, Me.MenuItem342, Me.MenuItem343})
        Me.MenuItem339.Text = "1.基础数据"
        '
        'MenuItem340
        '
        Me.MenuItem340.Index = 0
        Me.MenuItem340.Text = "1.1.录入商品信息(&I)"
        '
        'MenuItem341
        '
        Me.MenuItem341.Index = 1
        Me.MenuItem341.Text = "1.2.维护商品信息(&S)"
        '
        'MenuItem342
        '
        Me.MenuItem342.Index = 2
        Me.MenuItem342.Text = "1.3.联系人&&供货商信息"
        '
        'MenuItem343
        '
        Me.MenuItem343.Enabled = False
        Me.MenuItem343.Index = 3
        Me.MenuItem343.Text = "1.4.我要成为供货商"
        '
        'MenuItem344
        '
        Me.MenuItem344.Index = 1
        Me.MenuItem344.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem345, Me.MenuItem346, Me.MenuItem347, Me.MenuItem348})
        Me.MenuItem344.Text = "2.进货管理"
        '
        'MenuItem345
        '
        Me.MenuItem345.Index = 0
        Me.MenuItem345.Text = "2.1.商品进货信息(&J)"
        '
        'MenuItem346
        '
        Me.MenuItem346.Index = 1
        Me.MenuItem346.Text = "2.2.商品退货信息(&T)"
        '
        'MenuItem347
        '
        Me.MenuItem347.Index = 2
        Me.MenuItem347.Text = "2.3.接收商家发货单(&R)"
        '
        'MenuItem348
        '
        Me.MenuItem348.Enabled = False
        Me.MenuItem348.Index = 3
        Me.MenuItem348.Text = "2.4.向经销商订货"
        '
        'MenuItem349
        '
        Me.MenuItem349.Index = 2
        Me.MenuItem349.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem350, Me.MenuItem351})
        Me.MenuItem349.Text = "3.销售管理"
        '
        'MenuItem350
        '
        Me.MenuItem350.Index = 0
        Me.MenuItem350.Text = "3.1.收银台POS(&O)"
        '
        'MenuItem351
        '
        Me.MenuItem351.Index = 1
        Me.MenuItem351.Text = "3.2.顾客退货(&T)"
        '
        'MenuItem352
        '
        Me.MenuItem352.Index = 3
        Me.MenuItem352.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem353, Me.MenuItem354, Me.MenuItem355})
        Me.MenuItem352.Text = "4.供货管理"
        '
        'MenuItem353
        '
        Me.MenuItem353.Index = 0
        Me.MenuItem353.Text = "4.1.商品批发出货"
        '
        'MenuItem354
        '
        Me.MenuItem354.Enabled = False
        Me.MenuItem354.Index = 1
        Me.MenuItem354.Text = "4.2.发货单寄送"
        '
        'MenuItem355
        '
        Me.MenuItem355.Enabled = False
        Me.MenuItem355.Index = 2
        Me.MenuItem355.Text = "4.4.VV用户订货处理"
        '
        'MenuItem356
        '
        Me.MenuItem356.Index = 4
        Me.MenuItem356.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem357, Me.MenuItem358, Me.MenuItem359, Me.MenuItem360, Me.MenuItem361, Me.MenuItem362})
        Me.MenuItem356.Text = "5.库存管理"
        '
        'MenuItem357
        '
        Me.MenuItem357.Index = 0
        Me.MenuItem357.Text = "5.1.库存报损报溢"
        '
        'MenuItem358
        '
        Me.MenuItem358.Index = 1
        Me.MenuItem358.Text = "5.2.库存盘点"
        '
        'MenuItem359
        '
        Me.MenuItem359.Index = 2
        Me.MenuItem359.Text = "5.3.库存预警"
        '
        'MenuItem360
        '
        Me.MenuItem360.Enabled = False
        Me.MenuItem360.Index = 3
        Me.MenuItem360.Text = "5.4.手机盘点下载"
        '
        'MenuItem361
        '
        Me.MenuItem361.Enabled = False
        Me.MenuItem361.Index = 4
        Me.MenuItem361.Text = "5.1.库存调拔"
        '
        'MenuItem362
        '
        Me.MenuItem362.Enabled = False
        Me.MenuItem362.Index = 5
        Me.MenuItem362.Text = "5.2.商品拆分"
        '
        'MenuItem363
        '
        Me.MenuItem363.Index = 5
        Me.MenuItem363.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem364, Me.MenuItem365})
        Me.MenuItem363.Text = "6.会员管理"
        '
        'MenuItem364
        '
        Me.MenuItem364.Index = 0
        Me.MenuItem364.Text = "6.1.会员信息(&H)"
        '
        'MenuItem365
        '
        Me.MenuItem365.Index = 1
        Me.MenuItem365.Text = "6.2.积分兑换(&D)"
        '
        'MenuItem366
        '
        Me.MenuItem366.Index = 6
        Me.MenuItem366.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem367, Me.MenuItem368, Me.MenuItem369, Me.MenuItem370})
        Me.MenuItem366.Text = "7.查询统计"
        '
        'MenuItem367
        '
        Me.MenuItem367.Index = 0
        Me.MenuItem367.Text = "7.1.进货信息查询统计"
        '
        'MenuItem368
        '
        Me.MenuItem368.Index = 1
        Me.MenuItem368.Text = "7.2.销售信息查询统计"
        '
        'MenuItem369
        '
        Me.MenuItem369.Index = 2
        Me.MenuItem369.Text = "7.3.库存信息查询统计"
        '
        'MenuItem370
        '
        Me.MenuItem370.Index = 3
        Me.MenuItem370.Text = "7.4.进货原始单据查询"
        '
        'MenuItem371
        '
        Me.MenuItem371.Index = 7
        Me.MenuItem371.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem372, Me.MenuItem373, Me.MenuItem374, Me.MenuItem375})
        Me.MenuItem371.Text = "8.报表系统"
        '
        'MenuItem372
        '
        Me.MenuItem372.Index = 0
        Me.MenuItem372.Text = "8.1.营业销售报表"
        '
        'MenuItem373
        '
        Me.MenuItem373.Index = 1
        Me.MenuItem373.Text = "8.2.营业利润报表"
        '
        'MenuItem374
        '
        Me.MenuItem374.Index = 2
        Me.MenuItem374.Text = "8.3.库存变动报表"
        '
        'MenuItem375
        '
        Me.MenuItem375.Index = 3
        Me.MenuItem375.Text = "8.4.销售排行榜"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10})
        Me.MenuItem8.Text = "增值业务(&A)"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "手机短信(&M)"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItem75, Me.MenuItem1, Me.MenuItem76, Me.MenuItem28, Me.MenuItem9, Me.MenuItem11, Me.MenuItem33, Me.MenuItem34, Me.MenuItem60, Me.MenuItem51, Me.MenuItem61})
        Me.MenuItem4.Text = "系统管理(&S)"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 0
        Me.MenuItem14.Text = "系统设置(&T)"
        '
        'MenuItem75
        '
        Me.MenuItem75.Index = 1
        Me.MenuItem75.Text = "权限管理(&I)"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "系统初始化(&X)"
        '
        'MenuItem76
        '
        Me.MenuItem76.Index = 3
        Me.MenuItem76.Text = "-"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 4
        Me.MenuItem28.Text = "操作日志(&L)"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 5
        Me.MenuItem9.Text = "代码管理(&C)"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 6
        Me.MenuItem11.Text = "-"
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 7
        Me.MenuItem33.Text = "数据清理(&D)"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 8
        Me.MenuItem34.Text = "-"
        '
        'MenuItem60
        '
        Me.MenuItem60.Index = 9
        Me.MenuItem60.Text = "我的信息(&M)"
        '
        'MenuItem51
        '
        Me.MenuItem51.Index = 10
        Me.MenuItem51.Text = "我要充值(&F)"
        '
        'MenuItem61
        '
        Me.MenuItem61.Index = 11
        Me.MenuItem61.Text = "密码修改(&P)"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 5
        Me.MenuItem24.MdiList = True
        Me.MenuItem24.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem29, Me.MenuItem30, Me.MenuItem31, Me.MenuItem32})
        Me.MenuItem24.Text = "窗口(&W)"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 0
        Me.MenuItem29.Text = "层叠窗口(&C)"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 1
        Me.MenuItem30.Text = "排列窗口(&A)"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 2
        Me.MenuItem31.Text = "水平平铺(&H)"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 3
        Me.MenuItem32.Text = "垂直平铺(&V)"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 6
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFlowHelp, Me.MenuItem36, Me.MenuItem2, Me.MenuItem6, Me.MenuItem7})
        Me.MenuItem5.Text = "帮助(&H)"
        '
        'mnuFlowHelp
        '
        Me.mnuFlowHelp.Index = 0
        Me.mnuFlowHelp.Text = "显示流程帮助(&F)"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 1
        Me.MenuItem36.Text = "服务中心(&S)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "购买序列号(&B)"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "关于...(&A)"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "退出(X)"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 352)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpHelp, Me.sbpUser, Me.sbpTime, Me.sbpProduct, Me.sbpStatus, Me.sbpServer, Me.sbpNet})
        Me.stbMain.ShowPanels = True
        Me.stbMain.Size = New System.Drawing.Size(824, 22)
        Me.stbMain.TabIndex = 2
        '
        'sbpHelp
        '
        Me.sbpHelp.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpHelp.Name = "sbpHelp"
        Me.sbpHelp.Text = "系统帮助"
        Me.sbpHelp.ToolTipText = "系统帮助"
        Me.sbpHelp.Width = 436
        '
        'sbpUser
        '
        Me.sbpUser.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpUser.Name = "sbpUser"
        Me.sbpUser.Text = "登陆用户"
        Me.sbpUser.ToolTipText = "登陆用户"
        Me.sbpUser.Width = 64
        '
        'sbpTime
        '
        Me.sbpTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpTime.Name = "sbpTime"
        Me.sbpTime.Text = "登陆时间"
        Me.sbpTime.ToolTipText = "登陆时间"
        Me.sbpTime.Width = 64
        '
        'sbpProduct
        '
        Me.sbpProduct.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpProduct.Name = "sbpProduct"
        Me.sbpProduct.Text = "产品名称"
        Me.sbpProduct.ToolTipText = "产品名称和版本号"
        Me.sbpProduct.Width = 64
        '
        'sbpStatus
        '
        Me.sbpStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpStatus.Name = "sbpStatus"
        Me.sbpStatus.Text = "状态"
        Me.sbpStatus.ToolTipText = "状态"
        Me.sbpStatus.Width = 39
        '
        'sbpServer
        '
        Me.sbpServer.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpServer.Name = "sbpServer"
        Me.sbpServer.Text = "当前服务器"
        Me.sbpServer.ToolTipText = "当前服务器"
        Me.sbpServer.Width = 76
        '
        'sbpNet
        '
        Me.sbpNet.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpNet.Name = "sbpNet"
        Me.sbpNet.Text = "网络状态"
        Me.sbpNet.ToolTipText = "网络状态"
        Me.sbpNet.Width = 64
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = My.Resources.Resources.btnDownSp32
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton12.Text = "ToolStripButton12"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = My.Resources.Resources.btnMoney32
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton13.Text = "ToolStripButton13"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = My.Resources.Resources.btnPos32
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton14.Text = "ToolStripButton14"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = My.Resources.Resources.btnStat32
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton15.Text = "ToolStripButton15"
        '
        'tsbDownSpxx
        '
        Me.tsbDownSpxx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbDownSpxx.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDownSpxx.Image = My.Resources.Resources.db2db2
        Me.tsbDownSpxx.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDownSpxx.Name = "tsbDownSpxx"
        Me.tsbDownSpxx.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.tsbDownSpxx.Size = New System.Drawing.Size(36, 32)
        Me.tsbDownSpxx.Text = "商品下载"
        Me.tsbDownSpxx.ToolTipText = "商品信息下载"
        '
        'tsbSpxxModi
        '
        Me.tsbSpxxModi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSpxxModi.Image = My.Resources.Resources.btnMoney32
        Me.tsbSpxxModi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSpxxModi.Name = "tsbSpxxModi"
        Me.tsbSpxxModi.Size = New System.Drawing.Size(36, 32)
        Me.tsbSpxxModi.Text = "商品信息"
        Me.tsbSpxxModi.ToolTipText = "商品信息维护"
        '
        'tsbSpxxPos
        '
        Me.tsbSpxxPos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSpxxPos.Image = My.Resources.Resources.btnPos32
        Me.tsbSpxxPos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSpxxPos.Name = "tsbSpxxPos"
        Me.tsbSpxxPos.Size = New System.Drawing.Size(36, 32)
        Me.tsbSpxxPos.Text = "销售"
        Me.tsbSpxxPos.ToolTipText = "商品销售"
        '
        'tspSpxxStat
        '
        Me.tspSpxxStat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspSpxxStat.Image = My.Resources.Resources.btnStat32
        Me.tspSpxxStat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspSpxxStat.Name = "tspSpxxStat"
        Me.tspSpxxStat.Size = New System.Drawing.Size(36, 32)
        Me.tspSpxxStat.Text = "商品销售统计"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = My.Resources.Resources.btnDownSp32
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton16.Text = "ToolStripButton16"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = My.Resources.Resources.btnSpxxAdd
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton17.Text = "ToolStripButton17"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = My.Resources.Resources.btnMoney32
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton18.Text = "ToolStripButton18"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.db2db2
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton1.Text = "商品下载"
        Me.ToolStripButton1.ToolTipText = "商品信息下载"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.btnMoney32
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton2.Text = "商品信息"
        Me.ToolStripButton2.ToolTipText = "商品信息维护"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.btnPos32
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton3.Text = "销售"
        Me.ToolStripButton3.ToolTipText = "商品销售"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.btnStat32
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton4.Text = "商品销售统计"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.btnDownSp32
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.btnMoney32
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.btnPos32
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.btnStat32
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton8.Text = "ToolStripButton8"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = My.Resources.Resources.btnDownSp32
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources.btnDownSp32
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton10.Text = "ToolStripButton10"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = My.Resources.Resources.btnDownSp32
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton11.Text = "ToolStripButton11"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.Image = My.Resources.Resources.btnDownSp32
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(36, 32)
        Me.ToolStripButton19.Text = "ToolStripButton19"
        '
        'tsFlowHigh
        '
        Me.tsFlowHigh.CanOverflow = False
        Me.tsFlowHigh.Dock = System.Windows.Forms.DockStyle.None
        Me.tsFlowHigh.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsFlowHigh.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton24, Me.ToolStripButton36, Me.ToolStripButton37, Me.ToolStripSeparator3, Me.ToolStripButton38, Me.ToolStripButton39, Me.ToolStripButton44, Me.ToolStripSeparator2, Me.ToolStripButton40, Me.ToolStripButton45, Me.ToolStripButton46, Me.ToolStripSeparator1, Me.ToolStripButton21, Me.ToolStripSeparator4, Me.ToolStripButton41, Me.ToolStripButton42, Me.ToolStripButton43, Me.ToolStripButton20})
        Me.tsFlowHigh.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsFlowHigh.Location = New System.Drawing.Point(3, 0)
        Me.tsFlowHigh.Name = "tsFlowHigh"
        Me.tsFlowHigh.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsFlowHigh.Size = New System.Drawing.Size(571, 39)
        Me.tsFlowHigh.TabIndex = 10
        Me.tsFlowHigh.Text = "ToolStrip2"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton24.Image = My.Resources.Resources.pngDown2
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton24.Tag = "商品信息下载"
        Me.ToolStripButton24.Text = "商品信息下载"
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton36.Image = My.Resources.Resources.chinaz49
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton36.Tag = "添加本地商品"
        Me.ToolStripButton36.Text = "添加本地商品"
        '
        'ToolStripButton37
        '
        Me.ToolStripButton37.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton37.Image = My.Resources.Resources.pngSetPrice
        Me.ToolStripButton37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton37.Name = "ToolStripButton37"
        Me.ToolStripButton37.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton37.Tag = "本地价格设置"
        Me.ToolStripButton37.Text = "本地价格设置"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton38
        '
        Me.ToolStripButton38.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton38.Image = My.Resources.Resources.pngImport
        Me.ToolStripButton38.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton38.Name = "ToolStripButton38"
        Me.ToolStripButton38.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton38.Tag = "商品进货信息"
        Me.ToolStripButton38.Text = "商品进货信息"
        '
        'ToolStripButton39
        '
        Me.ToolStripButton39.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton39.Image = My.Resources.Resources.pngSale
        Me.ToolStripButton39.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton39.Name = "ToolStripButton39"
        Me.ToolStripButton39.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton39.Tag = "商品销售POS"
        Me.ToolStripButton39.Text = "商品销售POS"
        '
        'ToolStripButton44
        '
        Me.ToolStripButton44.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton44.Image = My.Resources.Resources.chinaz55
        Me.ToolStripButton44.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton44.Name = "ToolStripButton44"
        Me.ToolStripButton44.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton44.Tag = "销售顾客退货"
        Me.ToolStripButton44.Text = "销售顾客退货"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton40
        '
        Me.ToolStripButton40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton40.Image = My.Resources.Resources.chinaz39
        Me.ToolStripButton40.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton40.Name = "ToolStripButton40"
        Me.ToolStripButton40.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton40.Tag = "库存报损报溢"
        Me.ToolStripButton40.Text = "库存报损报溢"
        '
        'ToolStripButton45
        '
        Me.ToolStripButton45.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton45.Image = My.Resources.Resources.pngMobile
        Me.ToolStripButton45.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton45.Name = "ToolStripButton45"
        Me.ToolStripButton45.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton45.Tag = "手机盘点下载"
        Me.ToolStripButton45.Text = "手机盘点下载"
        '
        'ToolStripButton46
        '
        Me.ToolStripButton46.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton46.Image = My.Resources.Resources.chinaz44
        Me.ToolStripButton46.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton46.Name = "ToolStripButton46"
        Me.ToolStripButton46.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton46.Tag = "本地库存盘点"
        Me.ToolStripButton46.Text = "本地库存盘点"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton41
        '
        Me.ToolStripButton41.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton41.Image = My.Resources.Resources.chinaz17
        Me.ToolStripButton41.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton41.Name = "ToolStripButton41"
        Me.ToolStripButton41.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton41.Tag = "商品进货统计"
        Me.ToolStripButton41.Text = "商品进货统计"
        '
        'ToolStripButton42
        '
        Me.ToolStripButton42.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton42.Image = My.Resources.Resources.chinaz15
        Me.ToolStripButton42.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton42.Name = "ToolStripButton42"
        Me.ToolStripButton42.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton42.Tag = "商品销售统计"
        Me.ToolStripButton42.Text = "商品销售统计"
        '
        'ToolStripButton43
        '
        Me.ToolStripButton43.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton43.Image = My.Resources.Resources.chinaz14
        Me.ToolStripButton43.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton43.Name = "ToolStripButton43"
        Me.ToolStripButton43.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton43.Tag = "商品库存统计"
        Me.ToolStripButton43.Text = "商品库存统计"
        '
        'tsHelp
        '
        Me.tsHelp.Dock = System.Windows.Forms.DockStyle.None
        Me.tsHelp.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbMyHelp, Me.tsbSoftReg, Me.tsbRefresh, Me.tsbClose})
        Me.tsHelp.Location = New System.Drawing.Point(605, 0)
        Me.tsHelp.Name = "tsHelp"
        Me.tsHelp.Size = New System.Drawing.Size(156, 39)
        Me.tsHelp.TabIndex = 9
        Me.tsHelp.Text = "ToolStrip1"
        '
        'tsbMyHelp
        '
        Me.tsbMyHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMyHelp.Image = My.Resources.Resources.pngMyQry
        Me.tsbMyHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMyHelp.Name = "tsbMyHelp"
        Me.tsbMyHelp.Size = New System.Drawing.Size(36, 36)
        Me.tsbMyHelp.Tag = "我的疑问"
        Me.tsbMyHelp.Text = "我的疑问"
        '
        'tsbSoftReg
        '
        Me.tsbSoftReg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSoftReg.Image = My.Resources.Resources.pngLicense
        Me.tsbSoftReg.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSoftReg.Name = "tsbSoftReg"
        Me.tsbSoftReg.Size = New System.Drawing.Size(36, 36)
        Me.tsbSoftReg.Tag = "申请序列号"
        Me.tsbSoftReg.Text = "申请序列号"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRefresh.Image = My.Resources.Resources.pngRefresh2
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(36, 36)
        Me.tsbRefresh.Tag = "刷新界面"
        Me.tsbRefresh.Text = "刷新界面"
        '
        'tsbClose
        '
        Me.tsbClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbClose.Image = My.Resources.Resources.pngShutdown
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Size = New System.Drawing.Size(36, 36)
        Me.tsbClose.Tag = "退出系统"
        Me.tsbClose.Text = "退出系统"
        Me.tsbClose.ToolTipText = "退出系统"
        '
        'mnuNssm
        '
        Me.mnuNssm.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNssmFlowLow, Me.mnuNssmFlowMid, Me.mnuNssmFlowHigh, Me.MenuItem122, Me.MenuItem135, Me.MenuItem140})
        '
        'mnuNssmFlowLow
        '
        Me.mnuNssmFlowLow.Index = 0
        Me.mnuNssmFlowLow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem49, Me.MenuItem22, Me.MenuItem23, Me.MenuItem12})
        Me.mnuNssmFlowLow.Text = "初级流程(&L)"
        '
        'MenuItem49
        '
        Me.MenuItem49.Index = 0
        Me.MenuItem49.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 1
        Me.MenuItem22.Text = "第二步:商品信息(&S)"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 2
        Me.MenuItem23.Text = "第三步:商品POS端(&O)"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "第四步:销售查询统计(&Q)"
        '
        'mnuNssmFlowMid
        '
        Me.mnuNssmFlowMid.Index = 1
        Me.mnuNssmFlowMid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem19, Me.MenuItem40, Me.MenuItem41, Me.MenuItem45, Me.MenuItem46, Me.MenuItem47, Me.MenuItem48})
        Me.mnuNssmFlowMid.Text = "中级流程(&M)"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 0
        Me.MenuItem19.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem40
        '
        Me.MenuItem40.Index = 1
        Me.MenuItem40.Text = "第二步:录入商品信息(&I)"
        '
        'MenuItem41
        '
        Me.MenuItem41.Index = 2
        Me.MenuItem41.Text = "第三步:商品信息(&S)"
        '
        'MenuItem45
        '
        Me.MenuItem45.Index = 3
        Me.MenuItem45.Text = "第四步:商品进货信息(&T)"
        '
        'MenuItem46
        '
        Me.MenuItem46.Index = 4
        Me.MenuItem46.Text = "第五步:商品POS端(&O)"
        '
        'MenuItem47
        '
        Me.MenuItem47.Index = 5
        Me.MenuItem47.Text = "第六步:库存报损报溢"
        '
        'MenuItem48
        '
        Me.MenuItem48.Index = 6
        Me.MenuItem48.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem68, Me.MenuItem69, Me.MenuItem77})
        Me.MenuItem48.Text = "第七步:商品查询统计(&Q)"
        '
        'MenuItem68
        '
        Me.MenuItem68.Index = 0
        Me.MenuItem68.Text = "进货信息查询统计"
        '
        'MenuItem69
        '
        Me.MenuItem69.Index = 1
        Me.MenuItem69.Text = "销售信息查询统计"
        '
        'MenuItem77
        '
        Me.MenuItem77.Index = 2
        Me.MenuItem77.Text = "库存信息查询统计"
        '
        'mnuNssmFlowHigh
        '
        Me.mnuNssmFlowHigh.Index = 2
        Me.mnuNssmFlowHigh.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem81, Me.MenuItem89, Me.MenuItem94, Me.MenuItem97, Me.MenuItem102, Me.MenuItem109, Me.MenuItem112, Me.MenuItem117})
        Me.mnuNssmFlowHigh.Text = "高级流程(&H)"
        '
        'MenuItem81
        '
        Me.MenuItem81.Index = 0
        Me.MenuItem81.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem82, Me.MenuItem83, Me.MenuItem84, Me.MenuItem85, Me.MenuItem86, Me.MenuItem87, Me.MenuItem88})
        Me.MenuItem81.Text = "1.基础数据"
        '
        'MenuItem82
        '
        Me.MenuItem82.Index = 0
        Me.MenuItem82.Text = "1.1.商品下载上传(&D)"
        '
        'MenuItem83
        '
        Me.MenuItem83.Index = 1
        Me.MenuItem83.Text = "1.2.录入商品信息(&I)"
        '
        'MenuItem84
        '
        Me.MenuItem84.Index = 2
        Me.MenuItem84.Text = "1.3.商品信息(&S)"
        '
        'MenuItem85
        '
        Me.MenuItem85.Enabled = False
        Me.MenuItem85.Index = 3
        Me.MenuItem85.Text = "1.4.我要成为供货商"
        Me.MenuItem85.Visible = False
        '
        'MenuItem86
        '
        Me.MenuItem86.Index = 4
        Me.MenuItem86.Text = "1.5.联系人&&供货商信息"
        '
        'MenuItem87
        '
        Me.MenuItem87.Index = 5
        Me.MenuItem87.Text = "1.6.寄送商品信息"
        '
        'MenuItem88
        '
        Me.MenuItem88.Index = 6
        Me.MenuItem88.Text = "1.7.接收商品信息"
        '
        'MenuItem89
        '
        Me.MenuItem89.Index = 1
        Me.MenuItem89.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem90, Me.MenuItem91, Me.MenuItem92, Me.MenuItem93})
        Me.MenuItem89.Text = "2.进货管理"
        '
        'MenuItem90
        '
        Me.MenuItem90.Index = 0
        Me.MenuItem90.Text = "2.1.商品进货信息(&J)"
        '
        'MenuItem91
        '
        Me.MenuItem91.Index = 1
        Me.MenuItem91.Text = "2.2.商品退货信息(&T)"
        '
        'MenuItem92
        '
        Me.MenuItem92.Index = 2
        Me.MenuItem92.Text = "2.3.接收商家发货单(&R)"
        '
        'MenuItem93
        '
        Me.MenuItem93.Enabled = False
        Me.MenuItem93.Index = 3
        Me.MenuItem93.Text = "2.4.向经销商订货"
        Me.MenuItem93.Visible = False
        '
        'MenuItem94
        '
        Me.MenuItem94.Index = 2
        Me.MenuItem94.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem95, Me.MenuItem96})
        Me.MenuItem94.Text = "3.销售管理"
        '
        'MenuItem95
        '
        Me.MenuItem95.Index = 0
        Me.MenuItem95.Text = "3.1.商品POS端(&O)"
        '
        'MenuItem96
        '
        Me.MenuItem96.Index = 1
        Me.MenuItem96.Text = "3.2.顾客退货(&T)"
        '
        'MenuItem97
        '
        Me.MenuItem97.Index = 3
        Me.MenuItem97.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem98, Me.MenuItem99, Me.MenuItem100, Me.MenuItem101})
        Me.MenuItem97.Text = "4.供货管理"
        '
        'MenuItem98
        '
        Me.MenuItem98.Index = 0
        Me.MenuItem98.Text = "4.1.商品批发出货"
        '
        'MenuItem99
        '
        Me.MenuItem99.Enabled = False
        Me.MenuItem99.Index = 1
        Me.MenuItem99.Text = "4.2.发货单寄送VV用户"
        Me.MenuItem99.Visible = False
        '
        'MenuItem100
        '
        Me.MenuItem100.Enabled = False
        Me.MenuItem100.Index = 2
        Me.MenuItem100.Text = "4.3.供货商品信息维护"
        Me.MenuItem100.Visible = False
        '
        'MenuItem101
        '
        Me.MenuItem101.Enabled = False
        Me.MenuItem101.Index = 3
        Me.MenuItem101.Text = "4.4.VV用户订货处理"
        Me.MenuItem101.Visible = False
        '
        'MenuItem102
        '
        Me.MenuItem102.Index = 4
        Me.MenuItem102.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem103, Me.MenuItem104, Me.MenuItem105, Me.MenuItem106, Me.MenuItem107, Me.MenuItem108})
        Me.MenuItem102.Text = "5.库存管理"
        '
        'MenuItem103
        '
        Me.MenuItem103.Enabled = False
        Me.MenuItem103.Index = 0
        Me.MenuItem103.Text = "5.1.库存调拔"
        '
        'MenuItem104
        '
        Me.MenuItem104.Enabled = False
        Me.MenuItem104.Index = 1
        Me.MenuItem104.Text = "5.2.商品拆分"
        '
        'MenuItem105
        '
        Me.MenuItem105.Index = 2
        Me.MenuItem105.Text = "5.3.库存报损报溢"
        '
        'MenuItem106
        '
        Me.MenuItem106.Index = 3
        Me.MenuItem106.Text = "5.4.手机盘点下载"
        '
        'MenuItem107
        '
        Me.MenuItem107.Index = 4
        Me.MenuItem107.Text = "5.5.库存盘点"
        '
        'MenuItem108
        '
        Me.MenuItem108.Index = 5
        Me.MenuItem108.Text = "5.6.库存预警"
        '
        'MenuItem109
        '
        Me.MenuItem109.Index = 5
        Me.MenuItem109.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem110, Me.MenuItem111})
        Me.MenuItem109.Text = "6.会员管理"
        '
        'MenuItem110
        '
        Me.MenuItem110.Index = 0
        Me.MenuItem110.Text = "6.1.会员信息(&H)"
        '
        'MenuItem111
        '
        Me.MenuItem111.Index = 1
        Me.MenuItem111.Text = "6.2.积分兑换(&D)"
        '
        'MenuItem112
        '
        Me.MenuItem112.Index = 6
        Me.MenuItem112.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem113, Me.MenuItem114, Me.MenuItem115, Me.MenuItem116})
        Me.MenuItem112.Text = "7.查询统计"
        '
        'MenuItem113
        '
        Me.MenuItem113.Index = 0
        Me.MenuItem113.Text = "7.1.进货信息查询统计"
        '
        'MenuItem114
        '
        Me.MenuItem114.Index = 1
        Me.MenuItem114.Text = "7.2.销售信息查询统计"
        '
        'MenuItem115
        '
        Me.MenuItem115.Index = 2
        Me.MenuItem115.Text = "7.3.库存信息查询统计"
        '
        'MenuItem116
        '
        Me.MenuItem116.Index = 3
        Me.MenuItem116.Text = "7.4.进货原始单据查询"
        '
        'MenuItem117
        '
        Me.MenuItem117.Index = 7
        Me.MenuItem117.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem118, Me.MenuItem119, Me.MenuItem120, Me.MenuItem121})
        Me.MenuItem117.Text = "8.报表系统"
        '
        'MenuItem118
        '
        Me.MenuItem118.Index = 0
        Me.MenuItem118.Text = "8.1.营业销售报表"
        '
        'MenuItem119
        '
        Me.MenuItem119.Index = 1
        Me.MenuItem119.Text = "8.2.营业利润报表"
        '
        'MenuItem120
        '
        Me.MenuItem120.Index = 2
        Me.MenuItem120.Text = "8.3.库存变动报表"
        '
        'MenuItem121
        '
        Me.MenuItem121.Index = 3
        Me.MenuItem121.Text = "8.4.销售排行榜"
        '
        'MenuItem122
        '
        Me.MenuItem122.Index = 3
        Me.MenuItem122.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem123, Me.nmuRight, Me.MenuItem35, Me.mnuLSSJXZ, Me.MenuItem125, Me.MenuItem126, Me.MenuItem127, Me.MenuItem130, Me.MenuItem131, Me.MenuItem132, Me.MenuItem50, Me.MenuItem134})
        Me.MenuItem122.Text = "系统管理(&S)"
        '
        'MenuItem123
        '
        Me.MenuItem123.Index = 0
        Me.MenuItem123.Text = "系统设置(&T)"
        '
        'nmuRight
        '
        Me.nmuRight.Index = 1
        Me.nmuRight.Text = "权限管理(&I)"
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 2
        Me.MenuItem35.Text = "系统初始化(&X)"
        '
        'mnuLSSJXZ
        '
        Me.mnuLSSJXZ.Index = 3
        Me.mnuLSSJXZ.Text = "-"
        '
        'MenuItem125
        '
        Me.MenuItem125.Index = 4
        Me.MenuItem125.Text = "操作日志(&L)"
        '
        'MenuItem126
        '
        Me.MenuItem126.Index = 5
        Me.MenuItem126.Text = "代码管理(&C)"
        '
        'MenuItem127
        '
        Me.MenuItem127.Index = 6
        Me.MenuItem127.Text = "-"
        '
        'MenuItem130
        '
        Me.MenuItem130.Index = 7
        Me.MenuItem130.Text = "数据清理(&D)"
        '
        'MenuItem131
        '
        Me.MenuItem131.Index = 8
        Me.MenuItem131.Text = "-"
        '
        'MenuItem132
        '
        Me.MenuItem132.Index = 9
        Me.MenuItem132.Text = "我的信息(&M)"
        '
        'MenuItem50
        '
        Me.MenuItem50.Index = 10
        Me.MenuItem50.Text = "我要充值(&F)"
        '
        'MenuItem134
        '
        Me.MenuItem134.Index = 11
        Me.MenuItem134.Text = "密码修改(&P)"
        '
        'MenuItem135
        '
        Me.MenuItem135.Index = 4
        Me.MenuItem135.MdiList = True
        Me.MenuItem135.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem136, Me.MenuItem137, Me.MenuItem138, Me.MenuItem139})
        Me.MenuItem135.Text = "窗口(&W)"
        '
        'MenuItem136
        '
        Me.MenuItem136.Index = 0
        Me.MenuItem136.Text = "层叠窗口(&C)"
        '
        'MenuItem137
        '
        Me.MenuItem137.Index = 1
        Me.MenuItem137.Text = "排列窗口(&A)"
        '
        'MenuItem138
        '
        Me.MenuItem138.Index = 2
        Me.MenuItem138.Text = "水平平铺(&H)"
        '
        'MenuItem139
        '
        Me.MenuItem139.Index = 3
        Me.MenuItem139.Text = "垂直平铺(&V)"
        '
        'MenuItem140
        '
        Me.MenuItem140.Index = 5
        Me.MenuItem140.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem141, Me.MenuItem142, Me.MenuItem143, Me.MenuItem144, Me.MenuItem145})
        Me.MenuItem140.Text = "帮助(&H)"
        '
        'MenuItem141
        '
        Me.MenuItem141.Index = 0
        Me.MenuItem141.Text = "显示流程帮助(&F)"
        '
        'MenuItem142
        '
        Me.MenuItem142.Index = 1
        Me.MenuItem142.Text = "服务中心(&S)"
        '
        'MenuItem143
        '
        Me.MenuItem143.Index = 2
        Me.MenuItem143.Text = "申请序列号(&B)"
        '
        'MenuItem144
        '
        Me.MenuItem144.Index = 3
        Me.MenuItem144.Text = "关于...(&A)"
        '
        'MenuItem145
        '
        Me.MenuItem145.Index = 4
        Me.MenuItem145.Text = "退出(X)"
        '
        'mnuSssmFre
        '
        Me.mnuSssmFre.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSssmFreFlowLow, Me.mnuSssmFreFlowMid, Me.mnuSystem, Me.MenuItem173, Me.MenuItem178})
        '
        'mnuSssmFreFlowLow
        '
        Me.mnuSssmFreFlowLow.Index = 0
        Me.mnuSssmFreFlowLow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem146, Me.MenuItem147, Me.MenuItem148, Me.MenuItem149})
        Me.mnuSssmFreFlowLow.Text = "初级流程(&L)"
        '
        'MenuItem146
        '
        Me.MenuItem146.Index = 0
        Me.MenuItem146.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem147
        '
        Me.MenuItem147.Index = 1
        Me.MenuItem147.Text = "第二步:商品信息(&S)"
        '
        'MenuItem148
        '
        Me.MenuItem148.Index = 2
        Me.MenuItem148.Text = "第三步:商品POS端(&O)"
        '
        'MenuItem149
        '
        Me.MenuItem149.Index = 3
        Me.MenuItem149.Text = "第四步:销售查询统计(&Q)"
        '
        'mnuSssmFreFlowMid
        '
        Me.mnuSssmFreFlowMid.Index = 1
        Me.mnuSssmFreFlowMid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem151, Me.MenuItem152, Me.MenuItem153, Me.MenuItem154, Me.MenuItem155, Me.MenuItem156, Me.MenuItem157})
        Me.mnuSssmFreFlowMid.Text = "中级流程(&M)"
        '
        'MenuItem151
        '
        Me.MenuItem151.Index = 0
        Me.MenuItem151.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem152
        '
        Me.MenuItem152.Index = 1
        Me.MenuItem152.Text = "第二步:录入商品信息(&I)"
        '
        'MenuItem153
        '
        Me.MenuItem153.Index = 2
        Me.MenuItem153.Text = "第三步:商品信息(&S)"
        '
        'MenuItem154
        '
        Me.MenuItem154.Index = 3
        Me.MenuItem154.Text = "第四步:商品进货信息(&T)"
        '
        'MenuItem155
        '
        Me.MenuItem155.Index = 4
        Me.MenuItem155.Text = "第五步:商品POS端(&O)"
        '
        'MenuItem156
        '
        Me.MenuItem156.Index = 5
        Me.MenuItem156.Text = "第六步:库存报损报溢"
        '
        'MenuItem157
        '
        Me.MenuItem157.Index = 6
        Me.MenuItem157.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem158, Me.MenuItem159, Me.MenuItem160})
        Me.MenuItem157.Text = "第七步:商品查询统计(&Q)"
        '
        'MenuItem158
        '
        Me.MenuItem158.Index = 0
        Me.MenuItem158.Text = "进货信息查询统计"
        '
        'MenuItem159
        '
        Me.MenuItem159.Index = 1
        Me.MenuItem159.Text = "销售信息查询统计"
        '
        'MenuItem160
        '
        Me.MenuItem160.Index = 2
        Me.MenuItem160.Text = "库存信息查询统计"
        '
        'mnuSystem
        '
        Me.mnuSystem.Index = 2
        Me.mnuSystem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem162, Me.MenuItem163, Me.MenuItem42, Me.MenuItem164, Me.MenuItem165, Me.MenuItem166, Me.MenuItem167, Me.MenuItem168, Me.MenuItem169, Me.MenuItem171, Me.MenuItem172})
        Me.mnuSystem.Text = "系统管理(&S)"
        '
        'MenuItem162
        '
        Me.MenuItem162.Index = 0
        Me.MenuItem162.Text = "操作日志(&L)"
        '
        'MenuItem163
        '
        Me.MenuItem163.Index = 1
        Me.MenuItem163.Text = "代码管理(&C)"
        '
        'MenuItem42
        '
        Me.MenuItem42.Index = 2
        Me.MenuItem42.Text = "系统初始化(&X)"
        '
        'MenuItem164
        '
        Me.MenuItem164.Index = 3
        Me.MenuItem164.Text = "-"
        '
        'MenuItem165
        '
        Me.MenuItem165.Index = 4
        Me.MenuItem165.Text = "数据备份(&B)"
        '
        'MenuItem166
        '
        Me.MenuItem166.Index = 5
        Me.MenuItem166.Text = "数据恢复(&R)"
        '
        'MenuItem167
        '
        Me.MenuItem167.Index = 6
        Me.MenuItem167.Text = "数据清理(&D)"
        '
        'MenuItem168
        '
        Me.MenuItem168.Index = 7
        Me.MenuItem168.Text = "-"
        '
        'MenuItem169
        '
        Me.MenuItem169.Index = 8
        Me.MenuItem169.Text = "我的信息(&M)"
        '
        'MenuItem171
        '
        Me.MenuItem171.Index = 9
        Me.MenuItem171.Text = "消费查询(&S)"
        '
        'MenuItem172
        '
        Me.MenuItem172.Index = 10
        Me.MenuItem172.Text = "密码修改(&P)"
        '
        'MenuItem173
        '
        Me.MenuItem173.Index = 3
        Me.MenuItem173.MdiList = True
        Me.MenuItem173.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem170, Me.MenuItem174, Me.MenuItem175, Me.MenuItem176, Me.MenuItem177})
        Me.MenuItem173.Text = "窗口(&W)"
        '
        'MenuItem170
        '
        Me.MenuItem170.Index = 0
        Me.MenuItem170.Text = "刷新界面(&R)"
        '
        'MenuItem174
        '
        Me.MenuItem174.Index = 1
        Me.MenuItem174.Text = "层叠窗口(&C)"
        '
        'MenuItem175
        '
        Me.MenuItem175.Index = 2
        Me.MenuItem175.Text = "排列窗口(&A)"
        '
        'MenuItem176
        '
        Me.MenuItem176.Index = 3
        Me.MenuItem176.Text = "水平平铺(&H)"
        '
        'MenuItem177
        '
        Me.MenuItem177.Index = 4
        Me.MenuItem177.Text = "垂直平铺(&V)"
        '
        'MenuItem178
        '
        Me.MenuItem178.Index = 4
        Me.MenuItem178.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem179, Me.MenuItem180, Me.MenuItem181})
        Me.MenuItem178.Text = "帮助(&H)"
        '
        'MenuItem179
        '
        Me.MenuItem179.Index = 0
        Me.MenuItem179.Text = "服务中心(&S)"
        '
        'MenuItem180
        '
        Me.MenuItem180.Index = 1
        Me.MenuItem180.Text = "关于...(&A)"
        '
        'MenuItem181
        '
        Me.MenuItem181.Index = 2
        Me.MenuItem181.Text = "退出(X)"
        '
        'mnuSssmNor
        '
        Me.mnuSssmNor.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSssmNorFlowLow, Me.mnuSssmNorFlowMid, Me.mnuSssmNorFlowHigh, Me.MenuItem230, Me.MenuItem244, Me.MenuItem249})
        '
        'mnuSssmNorFlowLow
        '
        Me.mnuSssmNorFlowLow.Index = 0
        Me.mnuSssmNorFlowLow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem183, Me.MenuItem184, Me.MenuItem185, Me.MenuItem186})
        Me.mnuSssmNorFlowLow.Text = "初级流程(&L)"
        '
        'MenuItem183
        '
        Me.MenuItem183.Index = 0
        Me.MenuItem183.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem184
        '
        Me.MenuItem184.Index = 1
        Me.MenuItem184.Text = "第二步:商品信息(&S)"
        '
        'MenuItem185
        '
        Me.MenuItem185.Index = 2
        Me.MenuItem185.Text = "第三步:商品POS端(&O)"
        '
        'MenuItem186
        '
        Me.MenuItem186.Index = 3
        Me.MenuItem186.Text = "第四步:销售查询统计(&Q)"
        '
        'mnuSssmNorFlowMid
        '
        Me.mnuSssmNorFlowMid.Index = 1
        Me.mnuSssmNorFlowMid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem188, Me.MenuItem189, Me.MenuItem190, Me.MenuItem191, Me.MenuItem192, Me.MenuItem193, Me.MenuItem194})
        Me.mnuSssmNorFlowMid.Text = "中级流程(&M)"
        '
        'MenuItem188
        '
        Me.MenuItem188.Index = 0
        Me.MenuItem188.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem189
        '
        Me.MenuItem189.Index = 1
        Me.MenuItem189.Text = "第二步:录入商品信息(&I)"
        '
        'MenuItem190
        '
        Me.MenuItem190.Index = 2
        Me.MenuItem190.Text = "第三步:商品信息(&S)"
        '
        'MenuItem191
        '
        Me.MenuItem191.Index = 3
        Me.MenuItem191.Text = "第四步:商品进货信息(&T)"
        '
        'MenuItem192
        '
        Me.MenuItem192.Index = 4
        Me.MenuItem192.Text = "第五步:商品POS端(&O)"
        '
        'MenuItem193
        '
        Me.MenuItem193.Index = 5
        Me.MenuItem193.Text = "第六步:库存报损报溢"
        '
        'MenuItem194
        '
        Me.MenuItem194.Index = 6
        Me.MenuItem194.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem195, Me.MenuItem196, Me.MenuItem197})
        Me.MenuItem194.Text = "第七步:商品查询统计(&Q)"
        '
        'MenuItem195
        '
        Me.MenuItem195.Index = 0
        Me.MenuItem195.Text = "进货信息查询统计"
        '
        'MenuItem196
        '
        Me.MenuItem196.Index = 1
        Me.MenuItem196.Text = "销售信息查询统计"
        '
        'MenuItem197
        '
        Me.MenuItem197.Index = 2
        Me.MenuItem197.Text = "库存信息查询统计"
        '
        'mnuSssmNorFlowHigh
        '
        Me.mnuSssmNorFlowHigh.Index = 2
        Me.mnuSssmNorFlowHigh.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem199, Me.MenuItem205, Me.MenuItem210, Me.MenuItem214, Me.MenuItem218, Me.MenuItem221, Me.MenuItem225})
        Me.mnuSssmNorFlowHigh.Text = "高级流程(&H)"
        '
        'MenuItem199
        '
        Me.MenuItem199.Index = 0
        Me.MenuItem199.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem200, Me.MenuItem201, Me.MenuItem202, Me.MenuItem203, Me.MenuItem204})
        Me.MenuItem199.Text = "1.基础数据"
        '
        'MenuItem200
        '
        Me.MenuItem200.Index = 0
        Me.MenuItem200.Text = "1.1.商品下载上传(&D)"
        '
        'MenuItem201
        '
        Me.MenuItem201.Index = 1
        Me.MenuItem201.Text = "1.2.录入商品信息(&I)"
        '
        'MenuItem202
        '
        Me.MenuItem202.Index = 2
        Me.MenuItem202.Text = "1.3.商品信息(&S)"
        '
        'MenuItem203
        '
        Me.MenuItem203.Index = 3
        Me.MenuItem203.Text = "1.6.寄送商品信息"
        '
        'MenuItem204
        '
        Me.MenuItem204.Index = 4
        Me.MenuItem204.Text = "1.7.接收商品信息"
        '
        'MenuItem205
        '
        Me.MenuItem205.Index = 1
        Me.MenuItem205.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem206, Me.MenuItem207, Me.MenuItem208, Me.MenuItem209})
        Me.MenuItem205.Text = "2.进货管理"
        '
        'MenuItem206
        '
        Me.MenuItem206.Index = 0
        Me.MenuItem206.Text = "2.1.商品进货信息(&J)"
        '
        'MenuItem207
        '
        Me.MenuItem207.Index = 1
        Me.MenuItem207.Text = "2.2.商品退货信息(&T)"
        '
        'MenuItem208
        '
        Me.MenuItem208.Index = 2
        Me.MenuItem208.Text = "2.3.接收商家发货单(&R)"
        '
        'MenuItem209
        '
        Me.MenuItem209.Enabled = False
        Me.MenuItem209.Index = 3
        Me.MenuItem209.Text = "2.4.向经销商订货"
        Me.MenuItem209.Visible = False
        '
        'MenuItem210
        '
        Me.MenuItem210.Index = 2
        Me.MenuItem210.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem211, Me.MenuItem212, Me.MenuItem213})
        Me.MenuItem210.Text = "3.销售管理"
        '
        'MenuItem211
        '
        Me.MenuItem211.Index = 0
        Me.MenuItem211.Text = "3.1.商品POS端(&O)"
        '
        'MenuItem212
        '
        Me.MenuItem212.Index = 1
        Me.MenuItem212.Text = "3.2.顾客退货(&T)"
        '
        'MenuItem213
        '
        Me.MenuItem213.Index = 2
        Me.MenuItem213.Text = "3.3.商品销售出库(&S)"
        '
        'MenuItem214
        '
        Me.MenuItem214.Index = 3
        Me.MenuItem214.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem215, Me.MenuItem216, Me.MenuItem217})
        Me.MenuItem214.Text = "5.库存管理"
        '
        'MenuItem215
        '
        Me.MenuItem215.Index = 0
        Me.MenuItem215.Text = "5.3.库存报损报溢"
        '
        'MenuItem216
        '
        Me.MenuItem216.Index = 1
        Me.MenuItem216.Text = "5.4.手机盘点下载"
        '
        'MenuItem217
        '
        Me.MenuItem217.Index = 2
        Me.MenuItem217.Text = "5.5.库存盘点"
        '
        'MenuItem218
        '
        Me.MenuItem218.Index = 4
        Me.MenuItem218.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem219, Me.MenuItem220})
        Me.MenuItem218.Text = "6.会员管理"
        '
        'MenuItem219
        '
        Me.MenuItem219.Index = 0
        Me.MenuItem219.Text = "6.1.会员信息(&H)"
        '
        'MenuItem220
        '
        Me.MenuItem220.Index = 1
        Me.MenuItem220.Text = "6.2.积分兑换(&D)"
        '
        'MenuItem221
        '
        Me.MenuItem221.Index = 5
        Me.MenuItem221.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem222, Me.MenuItem223, Me.MenuItem224})
        Me.MenuItem221.Text = "7.查询统计"
        '
        'MenuItem222
        '
        Me.MenuItem222.Index = 0
        Me.MenuItem222.Text = "7.1.进货信息查询统计"
        '
        'MenuItem223
        '
        Me.MenuItem223.Index = 1
        Me.MenuItem223.Text = "7.2.销售信息查询统计"
        '
        'MenuItem224
        '
        Me.MenuItem224.Index = 2
        Me.MenuItem224.Text = "7.3.库存信息查询统计"
        '
        'MenuItem225
        '
        Me.MenuItem225.Index = 6
        Me.MenuItem225.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem226, Me.MenuItem227, Me.MenuItem228, Me.MenuItem229})
        Me.MenuItem225.Text = "8.报表系统"
        '
        'MenuItem226
        '
        Me.MenuItem226.Index = 0
        Me.MenuItem226.Text = "8.1.营业销售报表"
        '
        'MenuItem227
        '
        Me.MenuItem227.Index = 1
        Me.MenuItem227.Text = "8.2.营业利润报表"
        '
        'MenuItem228
        '
        Me.MenuItem228.Index = 2
        Me.MenuItem228.Text = "8.3.库存变动报表"
        '
        'MenuItem229
        '
        Me.MenuItem229.Index = 3
        Me.MenuItem229.Text = "8.4.销售排行榜"
        '
        'MenuItem230
        '
        Me.MenuItem230.Index = 3
        Me.MenuItem230.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem231, Me.MenuItem232, Me.MenuItem43, Me.MenuItem233, Me.MenuItem234, Me.MenuItem235, Me.MenuItem236, Me.MenuItem237, Me.MenuItem238, Me.MenuItem239, Me.MenuItem240, Me.MenuItem241, Me.MenuItem243})
        Me.MenuItem230.Text = "系统管理(&S)"
        '
        'MenuItem231
        '
        Me.MenuItem231.Index = 0
        Me.MenuItem231.Text = "系统设置(&T)"
        '
        'MenuItem232
        '
        Me.MenuItem232.Index = 1
        Me.MenuItem232.Text = "权限管理(&I)"
        '
        'MenuItem43
        '
        Me.MenuItem43.Index = 2
        Me.MenuItem43.Text = "系统初始化(&X)"
        '
        'MenuItem233
        '
        Me.MenuItem233.Index = 3
        Me.MenuItem233.Text = "-"
        '
        'MenuItem234
        '
        Me.MenuItem234.Index = 4
        Me.MenuItem234.Text = "操作日志(&L)"
        '
        'MenuItem235
        '
        Me.MenuItem235.Index = 5
        Me.MenuItem235.Text = "代码管理(&C)"
        '
        'MenuItem236
        '
        Me.MenuItem236.Index = 6
        Me.MenuItem236.Text = "-"
        '
        'MenuItem237
        '
        Me.MenuItem237.Index = 7
        Me.MenuItem237.Text = "数据备份(&B)"
        '
        'MenuItem238
        '
        Me.MenuItem238.Index = 8
        Me.MenuItem238.Text = "数据恢复(&R)"
        '
        'MenuItem239
        '
        Me.MenuItem239.Index = 9
        Me.MenuItem239.Text = "数据清理(&D)"
        '
        'MenuItem240
        '
        Me.MenuItem240.Index = 10
        Me.MenuItem240.Text = "-"
        '
        'MenuItem241
        '
        Me.MenuItem241.Index = 11
        Me.MenuItem241.Text = "我的信息(&M)"
        '
        'MenuItem243
        '
        Me.MenuItem243.Index = 12
        Me.MenuItem243.Text = "密码修改(&P)"
        '
        'MenuItem244
        '
        Me.MenuItem244.Index = 4
        Me.MenuItem244.MdiList = True
        Me.MenuItem244.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem245, Me.MenuItem246, Me.MenuItem247, Me.MenuItem248})
        Me.MenuItem244.Text = "窗口(&W)"
        '
        'MenuItem245
        '
        Me.MenuItem245.Index = 0
        Me.MenuItem245.Text = "层叠窗口(&C)"
        '
        'MenuItem246
        '
        Me.MenuItem246.Index = 1
        Me.MenuItem246.Text = "排列窗口(&A)"
        '
        'MenuItem247
        '
        Me.MenuItem247.Index = 2
        Me.MenuItem247.Text = "水平平铺(&H)"
        '
        'MenuItem248
        '
        Me.MenuItem248.Index = 3
        Me.MenuItem248.Text = "垂直平铺(&V)"
        '
        'MenuItem249
        '
        Me.MenuItem249.Index = 5
        Me.MenuItem249.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem250, Me.MenuItem251, Me.MenuItem252, Me.MenuItem253, Me.MenuItem254})
        Me.MenuItem249.Text = "帮助(&H)"
        '
        'MenuItem250
        '
        Me.MenuItem250.Checked = True
        Me.MenuItem250.Index = 0
        Me.MenuItem250.Text = "显示流程帮助(&F)"
        '
        'MenuItem251
        '
        Me.MenuItem251.Index = 1
        Me.MenuItem251.Text = "服务中心(&S)"
        '
        'MenuItem252
        '
        Me.MenuItem252.Index = 2
        Me.MenuItem252.Text = "申请序列号(&B)"
        '
        'MenuItem253
        '
        Me.MenuItem253.Index = 3
        Me.MenuItem253.Text = "关于...(&A)"
        '
        'MenuItem254
        '
        Me.MenuItem254.Index = 4
        Me.MenuItem254.Text = "退出(X)"
        '
        'mnuSssmVip
        '
        Me.mnuSssmVip.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSssmVipFlowLow, Me.mnuSssmVipFlowMid, Me.mnuSssmVipFlowHigh, Me.MenuItem312, Me.MenuItem327, Me.MenuItem332})
        '
        'mnuSssmVipFlowLow
        '
        Me.mnuSssmVipFlowLow.Index = 0
        Me.mnuSssmVipFlowLow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem256, Me.MenuItem257, Me.MenuItem258, Me.MenuItem259})
        Me.mnuSssmVipFlowLow.Text = "初级流程(&L)"
        '
        'MenuItem256
        '
        Me.MenuItem256.Index = 0
        Me.MenuItem256.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem257
        '
        Me.MenuItem257.Index = 1
        Me.MenuItem257.Text = "第二步:商品信息(&S)"
        '
        'MenuItem258
        '
        Me.MenuItem258.Index = 2
        Me.MenuItem258.Text = "第三步:商品POS端(&O)"
        '
        'MenuItem259
        '
        Me.MenuItem259.Index = 3
        Me.MenuItem259.Text = "第四步:销售查询统计(&Q)"
        '
        'mnuSssmVipFlowMid
        '
        Me.mnuSssmVipFlowMid.Index = 1
        Me.mnuSssmVipFlowMid.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem261, Me.MenuItem262, Me.MenuItem263, Me.MenuItem264, Me.MenuItem265, Me.MenuItem266, Me.MenuItem267})
        Me.mnuSssmVipFlowMid.Text = "中级流程(&M)"
        '
        'MenuItem261
        '
        Me.MenuItem261.Index = 0
        Me.MenuItem261.Text = "第一步:商品下载上传(&D)"
        '
        'MenuItem262
        '
        Me.MenuItem262.Index = 1
        Me.MenuItem262.Text = "第二步:录入商品信息(&I)"
        '
        'MenuItem263
        '
        Me.MenuItem263.Index = 2
        Me.MenuItem263.Text = "第三步:商品信息(&S)"
        '
        'MenuItem264
        '
        Me.MenuItem264.Index = 3
        Me.MenuItem264.Text = "第四步:商品进货信息(&T)"
        '
        'MenuItem265
        '
        Me.MenuItem265.Index = 4
        Me.MenuItem265.Text = "第五步:商品POS端(&O)"
        '
        'MenuItem266
        '
        Me.MenuItem266.Index = 5
        Me.MenuItem266.Text = "第六步:库存报损报溢"
        '
        'MenuItem267
        '
        Me.MenuItem267.Index = 6
        Me.MenuItem267.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem268, Me.MenuItem269, Me.MenuItem270})
        Me.MenuItem267.Text = "第七步:商品查询统计(&Q)"
        '
        'MenuItem268
        '
        Me.MenuItem268.Index = 0
        Me.MenuItem268.Text = "进货信息查询统计"
        '
        'MenuItem269
        '
        Me.MenuItem269.Index = 1
        Me.MenuItem269.Text = "销售信息查询统计"
        '
        'MenuItem270
        '
        Me.MenuItem270.Index = 2
        Me.MenuItem270.Text = "库存信息查询统计"
        '
        'mnuSssmVipFlowHigh
        '
        Me.mnuSssmVipFlowHigh.Index = 2
        Me.mnuSssmVipFlowHigh.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem272, Me.MenuItem280, Me.MenuItem285, Me.MenuItem288, Me.MenuItem292, Me.MenuItem299, Me.MenuItem302, Me.MenuItem307})
        Me.mnuSssmVipFlowHigh.Text = "高级流程(&H)"
        '
        'MenuItem272
        '
        Me.MenuItem272.Index = 0
        Me.MenuItem272.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem273, Me.MenuItem274, Me.MenuItem275, Me.MenuItem276, Me.MenuItem277, Me.MenuItem278, Me.MenuItem279})
        Me.MenuItem272.Text = "1.基础数据"
        '
        'MenuItem273
        '
        Me.MenuItem273.Index = 0
        Me.MenuItem273.Text = "1.1.商品下载上传(&D)"
        '
        'MenuItem274
        '
        Me.MenuItem274.Index = 1
        Me.MenuItem274.Text = "1.2.录入商品信息(&I)"
        '
        'MenuItem275
        '
        Me.MenuItem275.Index = 2
        Me.MenuItem275.Text = "1.3.商品信息(&S)"
        '
        'MenuItem276
        '
        Me.MenuItem276.Enabled = False
        Me.MenuItem276.Index = 3
        Me.MenuItem276.Text = "1.4.我要成为供货商"
        Me.MenuItem276.Visible = False
        '
        'MenuItem277
        '
        Me.MenuItem277.Index = 4
        Me.MenuItem277.Text = "1.5.联系人&&供货商信息"
        '
        'MenuItem278
        '
        Me.MenuItem278.Index = 5
        Me.MenuItem278.Text = "1.6.寄送商品信息"
        '
        'MenuItem279
        '
        Me.MenuItem279.Index = 6
        Me.MenuItem279.Text = "1.7.接收商品信息"
        '
        'MenuItem280
        '
        Me.MenuItem280.Index = 1
        Me.MenuItem280.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem281, Me.MenuItem282, Me.MenuItem283, Me.MenuItem284})
        Me.MenuItem280.Text = "2.进货管理"
        '
        'MenuItem281
        '
        Me.MenuItem281.Index = 0
        Me.MenuItem281.Text = "2.1.商品进货信息(&J)"
        '
        'MenuItem282
        '
        Me.MenuItem282.Index = 1
        Me.MenuItem282.Text = "2.2.商品退货信息(&T)"
        '
        'MenuItem283
        '
        Me.MenuItem283.Index = 2
        Me.MenuItem283.Text = "2.3.接收商家发货单(&R)"
        '
        'MenuItem284
        '
        Me.MenuItem284.Enabled = False
        Me.MenuItem284.Index = 3
        Me.MenuItem284.Text = "2.4.向经销商订货"
        Me.MenuItem284.Visible = False
        '
        'MenuItem285
        '
        Me.MenuItem285.Index = 2
        Me.MenuItem285.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem286, Me.MenuItem287})
        Me.MenuItem285.Text = "3.销售管理"
        '
        'MenuItem286
        '
        Me.MenuItem286.Index = 0
        Me.MenuItem286.Text = "3.1.商品POS端(&O)"
        '
        'MenuItem287
        '
        Me.MenuItem287.Index = 1
        Me.MenuItem287.Text = "3.2.顾客退货(&T)"
        '
        'MenuItem288
        '
        Me.MenuItem288.Index = 3
        Me.MenuItem288.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem289, Me.MenuItem290, Me.MenuItem291})
        Me.MenuItem288.Text = "4.供货管理"
        '
        'MenuItem289
        '
        Me.MenuItem289.Index = 0
        Me.MenuItem289.Text = "4.1.商品批发出货"
        '
        'MenuItem290
        '
        Me.MenuItem290.Enabled = False
        Me.MenuItem290.Index = 1
        Me.MenuItem290.Text = "4.2.发货单寄送"
        Me.MenuItem290.Visible = False
        '
        'MenuItem291
        '
        Me.MenuItem291.Enabled = False
        Me.MenuItem291.Index = 2
        Me.MenuItem291.Text = "4.4.VV用户订货处理"
        Me.MenuItem291.Visible = False
        '
        'MenuItem292
        '
        Me.MenuItem292.Index = 4
        Me.MenuItem292.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem293, Me.MenuItem294, Me.MenuItem295, Me.MenuItem296, Me.MenuItem297, Me.MenuItem298})
        Me.MenuItem292.Text = "5.库存管理"
        '
        'MenuItem293
        '
        Me.MenuItem293.Enabled = False
        Me.MenuItem293.Index = 0
        Me.MenuItem293.Text = "5.1.库存调拔"
        '
        'MenuItem294
        '
        Me.MenuItem294.Enabled = False
        Me.MenuItem294.Index = 1
        Me.MenuItem294.Text = "5.2.商品拆分"
        '
        'MenuItem295
        '
        Me.MenuItem295.Index = 2
        Me.MenuItem295.Text = "5.3.库存报损报溢"
        '
        'MenuItem296
        '
        Me.MenuItem296.Index = 3
        Me.MenuItem296.Text = "5.4.手机盘点下载"
        '
        'MenuItem297
        '
        Me.MenuItem297.Index = 4
        Me.MenuItem297.Text = "5.5.库存盘点"
        '
        'MenuItem298
        '
        Me.MenuItem298.Index = 5
        Me.MenuItem298.Text = "5.6.库存预警"
        '
        'MenuItem299
        '
        Me.MenuItem299.Index = 5
        Me.MenuItem299.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem300, Me.MenuItem301})
        Me.MenuItem299.Text = "6.会员管理"
        '
        'MenuItem300
        '
        Me.MenuItem300.Index = 0
        Me.MenuItem300.Text = "6.1.会员信息(&H)"
        '
        'MenuItem301
        '
        Me.MenuItem301.Index = 1
        Me.MenuItem301.Text = "6.2.积分兑换(&D)"
        '
        'MenuItem302
        '
        Me.MenuItem302.Index = 6
        Me.MenuItem302.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem303, Me.MenuItem304, Me.MenuItem305, Me.MenuItem306})
        Me.MenuItem302.Text = "7.查询统计"
        '
        'MenuItem303
        '
        Me.MenuItem303.Index = 0
        Me.MenuItem303.Text = "7.1.进货信息查询统计"
        '
        'MenuItem304
        '
        Me.MenuItem304.Index = 1
        Me.MenuItem304.Text = "7.2.销售信息查询统计"
        '
        'MenuItem305
        '
        Me.MenuItem305.Index = 2
        Me.MenuItem305.Text = "7.3.库存信息查询统计"
        '
        'MenuItem306
        '
        Me.MenuItem306.Index = 3
        Me.MenuItem306.Text = "7.4.进货原始单据查询"
        '
        'MenuItem307
        '
        Me.MenuItem307.Index = 7
        Me.MenuItem307.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem308, Me.MenuItem309, Me.MenuItem310, Me.MenuItem311})
        Me.MenuItem307.Text = "8.报表系统"
        '
        'MenuItem308
        '
        Me.MenuItem308.Index = 0
        Me.MenuItem308.Text = "8.1.营业销售报表"
        '
        'MenuItem309
        '
        Me.MenuItem309.Index = 1
        Me.MenuItem309.Text = "8.2.营业利润报表"
        '
        'MenuItem310
        '
        Me.MenuItem310.Index = 2
        Me.MenuItem310.Text = "8.3.库存变动报表"
        '
        'MenuItem311
        '
        Me.MenuItem311.Index = 3
        Me.MenuItem311.Text = "8.4.销售排行榜"
        '
        'MenuItem312
        '
        Me.MenuItem312.Index = 3
        Me.MenuItem312.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem313, Me.MenuItem314, Me.MenuItem44, Me.MenuItem315, Me.MenuItem316, Me.MenuItem317, Me.MenuItem318, Me.MenuItem319, Me.MenuItem320, Me.MenuItem321, Me.MenuItem322, Me.MenuItem323, Me.MenuItem324, Me.MenuItem326})
        Me.MenuItem312.Text = "系统管理(&S)"
        '
        'MenuItem313
        '
        Me.MenuItem313.Index = 0
        Me.MenuItem313.Text = "系统设置(&T)"
        '
        'MenuItem314
        '
        Me.MenuItem314.Index = 1
        Me.MenuItem314.Text = "权限管理(&I)"
        '
        'MenuItem44
        '
        Me.MenuItem44.Index = 2
        Me.MenuItem44.Text = "系统初始化(&X)"
        '
        'MenuItem315
        '
        Me.MenuItem315.Index = 3
        Me.MenuItem315.Text = "-"
        '
        'MenuItem316
        '
        Me.MenuItem316.Index = 4
        Me.MenuItem316.Text = "操作日志(&L)"
        '
        'MenuItem317
        '
        Me.MenuItem317.Index = 5
        Me.MenuItem317.Text = "代码管理(&C)"
        '
        'MenuItem318
        '
        Me.MenuItem318.Index = 6
        Me.MenuItem318.Text = "-"
        '
        'MenuItem319
        '
        Me.MenuItem319.Index = 7
        Me.MenuItem319.Text = "数据备份(&B)"
        '
        'MenuItem320
        '
        Me.MenuItem320.Index = 8
        Me.MenuItem320.Text = "数据恢复(&R)"
        '
        'MenuItem321
        '
        Me.MenuItem321.Index = 9
        Me.MenuItem321.Text = "数据清理(&D)"
        '
        'MenuItem322
        '
        Me.MenuItem322.Index = 10
        Me.MenuItem322.Text = "-"
        '
        'MenuItem323
        '
        Me.MenuItem323.Index = 11
        Me.MenuItem323.Text = "我的信息(&M)"
        '
        'MenuItem324
        '
        Me.MenuItem324.Index = 12
        Me.MenuItem324.Text = "我要充值(&F)"
        '
        'MenuItem326
        '
        Me.MenuItem326.Index = 13
        Me.MenuItem326.Text = "密码修改(&P)"
        '
        'MenuItem327
        '
        Me.MenuItem327.Index = 4
        Me.MenuItem327.MdiList = True
        Me.MenuItem327.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem328, Me.MenuItem329, Me.MenuItem330, Me.MenuItem331})
        Me.MenuItem327.Text = "窗口(&W)"
        '
        'MenuItem328
        '
        Me.MenuItem328.Index = 0
        Me.MenuItem328.Text = "层叠窗口(&C)"
        '
        'MenuItem329
        '
        Me.MenuItem329.Index = 1
        Me.MenuItem329.Text = "排列窗口(&A)"
        '
        'MenuItem330
        '
        Me.MenuItem330.Index = 2
        Me.MenuItem330.Text = "水平平铺(&H)"
        '
        'MenuItem331
        '
        Me.MenuItem331.Index = 3
        Me.MenuItem331.Text = "垂直平铺(&V)"
        '
        'MenuItem332
        '
        Me.MenuItem332.Index = 5
        Me.MenuItem332.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem333, Me.MenuItem334, Me.MenuItem335, Me.MenuItem336, Me.MenuItem337})
        Me.MenuItem332.Text = "帮助(&H)"
        '
        'MenuItem333
        '
        Me.MenuItem333.Index = 0
        Me.MenuItem333.Text = "显示流程帮助(&F)"
        '
        'MenuItem334
        '
        Me.MenuItem334.Index = 1
        Me.MenuItem334.Text = "服务中心(&S)"
        '
        'MenuItem335
        '
        Me.MenuItem335.Index = 2
        Me.MenuItem335.Text = "申请序列号(&B)"
        '
        'MenuItem336
        '
        Me.MenuItem336.Index = 3
        Me.MenuItem336.Text = "关于...(&A)"
        '
        'MenuItem337
        '
        Me.MenuItem337.Index = 4
        Me.MenuItem337.Text = "退出(X)"
        '
        'tcMainForm
        '
        Me.tcMainForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMainForm.ImageList = Me.ilMain
        Me.tcMainForm.Location = New System.Drawing.Point(5, 5)
        Me.tcMainForm.Multiline = True
        Me.tcMainForm.Name = "tcMainForm"
        Me.tcMainForm.Padding = New System.Drawing.Point(3, 3)
        Me.tcMainForm.RightToLeftLayout = True
        Me.tcMainForm.SelectedIndex = 0
        Me.tcMainForm.ShowToolTips = True
        Me.tcMainForm.Size = New System.Drawing.Size(814, 303)
        Me.tcMainForm.TabIndex = 0
        '
        'ilMain
        '
        Me.ilMain.ImageStream = CType(resources.GetObject("ilMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilMain.TransparentColor = System.Drawing.Color.Transparent
        Me.ilMain.Images.SetKeyName(0, "chinaz25.png")
        '
        'tscMain
        '
        Me.tscMain.BottomToolStripPanelVisible = False
        '
        'tscMain.ContentPanel
        '
        Me.tscMain.ContentPanel.Controls.Add(Me.TableLayoutPanel1)
        Me.tscMain.ContentPanel.Size = New System.Drawing.Size(824, 335)
        Me.tscMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tscMain.LeftToolStripPanelVisible = False
        Me.tscMain.Location = New System.Drawing.Point(0, 0)
        Me.tscMain.Name = "tscMain"
        Me.tscMain.RightToolStripPanelVisible = False
        Me.tscMain.Size = New System.Drawing.Size(824, 374)
        Me.tscMain.TabIndex = 11
        Me.tscMain.Text = "ToolStripContainer1"
        '
        'tscMain.TopToolStripPanel
        '
        Me.tscMain.TopToolStripPanel.ContextMenuStrip = Me.cmsMain
        Me.tscMain.TopToolStripPanel.Controls.Add(Me.tsFlowHigh)
        Me.tscMain.TopToolStripPanel.Controls.Add(Me.tsHelp)
        Me.tscMain.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 40)
        Me.tscMain.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tcMainForm, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(824, 335)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'cmsMain
        '
        Me.cmsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowMenu, Me.tsmiShowTools})
        Me.cmsMain.Name = "cmsMain"
        Me.cmsMain.ShowCheckMargin = True
        Me.cmsMain.Size = New System.Drawing.Size(153, 48)
        '
        'tsmiShowMenu
        '
        Me.tsmiShowMenu.Checked = True
        Me.tsmiShowMenu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiShowMenu.Name = "tsmiShowMenu"
        Me.tsmiShowMenu.Size = New System.Drawing.Size(152, 22)
        Me.tsmiShowMenu.Text = "显示菜单"
        '
        'tsmiShowTools
        '
        Me.tsmiShowTools.AutoToolTip = True
        Me.tsmiShowTools.Checked = True
        Me.tsmiShowTools.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiShowTools.Name = "tsmiShowTools"
        Me.tsmiShowTools.Size = New System.Drawing.Size(152, 22)
        Me.tsmiShowTools.Text = "显示工具栏"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = My.Resources.Resources.pngDo
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton20.Text = "营业利润统计"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = My.Resources.Resources.pngMan
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton21.Text = "联系人管理"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(824, 374)
        Me.ContextMenuStrip = Me.cmsMain
        Me.Controls.Add(Me.stbMain)
        Me.Controls.Add(Me.tscMain)
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "微利商店销售系统互联网版"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsFlowHigh.ResumeLayout(False)
        Me.tsFlowHigh.PerformLayout()
        Me.tsHelp.ResumeLayout(False)
        Me.tsHelp.PerformLayout()
        Me.tscMain.ContentPanel.ResumeLayout(False)
        Me.tscMain.TopToolStripPanel.ResumeLayout(False)
        Me.tscMain.TopToolStripPanel.PerformLayout()
        Me.tscMain.ResumeLayout(False)
        Me.tscMain.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.cmsMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
