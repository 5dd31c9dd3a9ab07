Partial Class frmSP_POS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSP_POS))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("我的导师")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系人")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("供应商")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("陌生人")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("示例支持")
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("销售排行", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"99001", "测试商品一"}, 6)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"99002", "测试二"}, "barcode16.jpg")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"99003", "测试三"}, 6)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"99004", "测试四"}, 6)
        Me.ImageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmsVV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFind = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDel = New System.Windows.Forms.ToolStripMenuItem
        Me.查看资料VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.发送信息MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsInfo = New System.Windows.Forms.ToolStrip
        Me.tsbMailCount = New System.Windows.Forms.ToolStripButton
        Me.tsbTlkCount = New System.Windows.Forms.ToolStripButton
        Me.pnlR1T1 = New System.Windows.Forms.Panel
        Me.lblOper = New System.Windows.Forms.Label
        Me.lblUser = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dtpSale = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblPosName = New System.Windows.Forms.Label
        Me.lblHYCARD = New System.Windows.Forms.Label
        Me.lblCzid = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDh = New System.Windows.Forms.Label
        Me.sbMain = New System.Windows.Forms.StatusBar
        Me.sbpName = New System.Windows.Forms.StatusBarPanel
        Me.sbpStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbpTime = New System.Windows.Forms.StatusBarPanel
        Me.sbpHelp = New System.Windows.Forms.StatusBarPanel
        Me.sbpProduct = New System.Windows.Forms.StatusBarPanel
        Me.sbpServer = New System.Windows.Forms.StatusBarPanel
        Me.sbpNet = New System.Windows.Forms.StatusBarPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tpVV = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tspVV = New System.Windows.Forms.ToolStrip
        Me.tsbFind = New System.Windows.Forms.ToolStripButton
        Me.tspAddCo = New System.Windows.Forms.ToolStripButton
        Me.tvVVInfo = New System.Windows.Forms.TreeView
        Me.tpHelp = New System.Windows.Forms.TabPage
        Me.tcHelp = New System.Windows.Forms.TabControl
        Me.tpHelpWord = New System.Windows.Forms.TabPage
        Me.txtHelp = New System.Windows.Forms.TextBox
        Me.tpHelpButton = New System.Windows.Forms.TabPage
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnVip = New System.Windows.Forms.Button
        Me.btnDelAll = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnCount = New System.Windows.Forms.Button
        Me.btnNum = New System.Windows.Forms.Button
        Me.btnResume = New System.Windows.Forms.Button
        Me.btnSetup = New System.Windows.Forms.Button
        Me.btnModi = New System.Windows.Forms.Button
        Me.btnHang = New System.Windows.Forms.Button
        Me.btnQuery = New System.Windows.Forms.Button
        Me.btnPay = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.chCode = New System.Windows.Forms.ColumnHeader
        Me.chName = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbLeftMove = New System.Windows.Forms.ToolStripButton
        Me.tsbRightMove = New System.Windows.Forms.ToolStripButton
        Me.txtSpbm = New System.Windows.Forms.TextBox
        Me.btnDown = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.销售ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.付款ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.挂单ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.解挂ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.全清ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.统计ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.会员YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.编辑ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.修改价格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改折扣ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.数量ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.转到上一条商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.转到下一条商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.修改密码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.消费记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.我的疑问ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.购买序列号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.访问网站ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.隐藏菜单ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出系统ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.scMain = New System.Windows.Forms.SplitContainer
        Me.spcInput = New System.Windows.Forms.SplitContainer
        Me.dgMain = New System.Windows.Forms.DataGrid
        Me.DsSpxs1 = New libSpxx.dsSpxs()
        Me.dgtsMain = New System.Windows.Forms.DataGridTableStyle
        Me.colID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colSptm = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colName = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colPrice = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colCount = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colPer = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colTotal = New System.Windows.Forms.DataGridTextBoxColumn
        Me.pnlWeb = New System.Windows.Forms.Panel
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.gbxInput = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblJe = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSl = New System.Windows.Forms.TextBox
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.tpAdsense = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.colJe = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colSl = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colZhdj = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colDzl = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colYdj = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colSpmc = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colNo = New System.Windows.Forms.DataGridTextBoxColumn
        Me.cmsVV.SuspendLayout()
        Me.tsInfo.SuspendLayout()
        Me.pnlR1T1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpVV.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tspVV.SuspendLayout()
        Me.tpHelp.SuspendLayout()
        Me.tcHelp.SuspendLayout()
        Me.tpHelpWord.SuspendLayout()
        Me.tpHelpButton.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        Me.spcInput.Panel1.SuspendLayout()
        Me.spcInput.Panel2.SuspendLayout()
        Me.spcInput.SuspendLayout()
        Me.pnlWeb.SuspendLayout()
        Me.gbxInput.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tpAdsense.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageListLarge
        '
        Me.ImageListLarge.ImageStream = CType(resources.GetObject("ImageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListLarge.Images.SetKeyName(0, "barcode1.jpg")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "btnMoney16.png")
        Me.ImageList1.Images.SetKeyName(1, "btnPreview16.png")
        Me.ImageList1.Images.SetKeyName(2, "download.gif")
        Me.ImageList1.Images.SetKeyName(3, "mens.png")
        Me.ImageList1.Images.SetKeyName(4, "info.png")
        Me.ImageList1.Images.SetKeyName(5, "mail.jpg")
        Me.ImageList1.Images.SetKeyName(6, "barcode16.jpg")
        Me.ImageList1.Images.SetKeyName(7, "韩国网页设计小图标25.ico")
        '
        'cmsVV
        '
        Me.cmsVV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFind, Me.tsmiAdd, Me.tsmiDel, Me.查看资料VToolStripMenuItem, Me.发送信息MToolStripMenuItem})
        Me.cmsVV.Name = "cmsVV"
        Me.cmsVV.ShowImageMargin = False
        Me.cmsVV.Size = New System.Drawing.Size(124, 114)
        '
        'tsmiFind
        '
        Me.tsmiFind.Name = "tsmiFind"
        Me.tsmiFind.Size = New System.Drawing.Size(123, 22)
        Me.tsmiFind.Text = "查找联系人(&F)"
        '
        'tsmiAdd
        '
        Me.tsmiAdd.Name = "tsmiAdd"
        Me.tsmiAdd.Size = New System.Drawing.Size(123, 22)
        Me.tsmiAdd.Text = "添加供货商(&A)"
        '
        'tsmiDel
        '
        Me.tsmiDel.Name = "tsmiDel"
        Me.tsmiDel.Size = New System.Drawing.Size(123, 22)
        Me.tsmiDel.Text = "删除联系人(&D)"
        '
        '查看资料VToolStripMenuItem
        '
        Me.查看资料VToolStripMenuItem.Name = "查看资料VToolStripMenuItem"
        Me.查看资料VToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.查看资料VToolStripMenuItem.Text = "查看资料(&V)"
        '
        '发送信息MToolStripMenuItem
        '
        Me.发送信息MToolStripMenuItem.Name = "发送信息MToolStripMenuItem"
        Me.发送信息MToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.发送信息MToolStripMenuItem.Text = "发送信息(&M)"
        '
        'tsInfo
        '
        Me.tsInfo.AutoSize = False
        Me.tsInfo.CanOverflow = False
        Me.tsInfo.Dock = System.Windows.Forms.DockStyle.None
        Me.tsInfo.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbMailCount, Me.tsbTlkCount})
        Me.tsInfo.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsInfo.Location = New System.Drawing.Point(521, 17)
        Me.tsInfo.Name = "tsInfo"
        Me.tsInfo.Padding = New System.Windows.Forms.Padding(0)
        Me.tsInfo.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsInfo.Size = New System.Drawing.Size(100, 20)
        Me.tsInfo.TabIndex = 102
        Me.tsInfo.Text = "ToolStrip1"
        '
        'tsbMailCount
        '
        Me.tsbMailCount.ForeColor = System.Drawing.Color.Gray
        Me.tsbMailCount.Image = CType(resources.GetObject("tsbMailCount.Image"), System.Drawing.Image)
        Me.tsbMailCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbMailCount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMailCount.Name = "tsbMailCount"
        Me.tsbMailCount.Size = New System.Drawing.Size(31, 17)
        Me.tsbMailCount.Text = "0"
        Me.tsbMailCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbMailCount.ToolTipText = "数据邮件数"
        '
        'tsbTlkCount
        '
        Me.tsbTlkCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsbTlkCount.Image = My.Resources.Resources.msg
        Me.tsbTlkCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbTlkCount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTlkCount.Name = "tsbTlkCount"
        Me.tsbTlkCount.Size = New System.Drawing.Size(31, 17)
        Me.tsbTlkCount.Text = "0"
        Me.tsbTlkCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbTlkCount.ToolTipText = "消息数"
        '
        'pnlR1T1
        '
        Me.pnlR1T1.Controls.Add(Me.lblOper)
        Me.pnlR1T1.Controls.Add(Me.lblUser)
        Me.pnlR1T1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlR1T1.Location = New System.Drawing.Point(624, -4)
        Me.pnlR1T1.Name = "pnlR1T1"
        Me.pnlR1T1.Size = New System.Drawing.Size(166, 51)
        Me.pnlR1T1.TabIndex = 103
        '
        'lblOper
        '
        Me.lblOper.Location = New System.Drawing.Point(3, 8)
        Me.lblOper.Name = "lblOper"
        Me.lblOper.Size = New System.Drawing.Size(48, 14)
        Me.lblOper.TabIndex = 3
        Me.lblOper.Text = "收银员:"
        Me.lblOper.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUser
        '
        Me.lblUser.Location = New System.Drawing.Point(3, 24)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(93, 20)
        Me.lblUser.TabIndex = 4
        Me.lblUser.Text = "10408(等级:3)"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblUser, "10408(等级:3,升级剩余:57,VV币:-54810)")
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dtpSale)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.pnlR1T1)
        Me.Panel1.Controls.Add(Me.lblPosName)
        Me.Panel1.Controls.Add(Me.lblHYCARD)
        Me.Panel1.Controls.Add(Me.tsInfo)
        Me.Panel1.Controls.Add(Me.lblCzid)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblDh)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(817, 40)
        Me.Panel1.TabIndex = 0
        '
        'dtpSale
        '
        Me.dtpSale.CalendarMonthBackground = System.Drawing.SystemColors.Info
        Me.dtpSale.CalendarTitleForeColor = System.Drawing.Color.Gray
        Me.dtpSale.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSale.Location = New System.Drawing.Point(285, 16)
        Me.dtpSale.MaxDate = New Date(2200, 12, 31, 0, 0, 0, 0)
        Me.dtpSale.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dtpSale.Name = "dtpSale"
        Me.dtpSale.Size = New System.Drawing.Size(96, 21)
        Me.dtpSale.TabIndex = 100
        Me.dtpSale.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(385, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "会员:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPosName
        '
        Me.lblPosName.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblPosName.Location = New System.Drawing.Point(1, 6)
        Me.lblPosName.Name = "lblPosName"
        Me.lblPosName.Size = New System.Drawing.Size(131, 23)
        Me.lblPosName.TabIndex = 0
        Me.lblPosName.Text = "POS销售终端"
        '
        'lblHYCARD
        '
        Me.lblHYCARD.Location = New System.Drawing.Point(385, 19)
        Me.lblHYCARD.Name = "lblHYCARD"
        Me.lblHYCARD.Size = New System.Drawing.Size(99, 14)
        Me.lblHYCARD.TabIndex = 2
        Me.lblHYCARD.Text = "HY00001"
        Me.lblHYCARD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCzid
        '
        Me.lblCzid.Location = New System.Drawing.Point(134, 19)
        Me.lblCzid.Name = "lblCzid"
        Me.lblCzid.Size = New System.Drawing.Size(149, 14)
        Me.lblCzid.TabIndex = 2
        Me.lblCzid.Text = "XSD09082221282920300001"
        Me.lblCzid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(284, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "销售日期:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDh
        '
        Me.lblDh.Location = New System.Drawing.Point(134, 3)
        Me.lblDh.Name = "lblDh"
        Me.lblDh.Size = New System.Drawing.Size(67, 14)
        Me.lblDh.TabIndex = 1
        Me.lblDh.Text = "销售单号:"
        Me.lblDh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sbMain
        '
        Me.sbMain.Location = New System.Drawing.Point(0, 444)
        Me.sbMain.Name = "sbMain"
        Me.sbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpName, Me.sbpStatus, Me.sbpTime, Me.sbpHelp, Me.sbpProduct, Me.sbpServer, Me.sbpNet})
        Me.sbMain.ShowPanels = True
        Me.sbMain.Size = New System.Drawing.Size(923, 22)
        Me.sbMain.TabIndex = 2
        '
        'sbpName
        '
        Me.sbpName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpName.Name = "sbpName"
        Me.sbpName.Text = "系统名称"
        Me.sbpName.ToolTipText = "系统名称"
        Me.sbpName.Width = 64
        '
        'sbpStatus
        '
        Me.sbpStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpStatus.Name = "sbpStatus"
        Me.sbpStatus.Text = "销售状态"
        Me.sbpStatus.ToolTipText = "销售状态"
        Me.sbpStatus.Width = 64
        '
        'sbpTime
        '
        Me.sbpTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpTime.Name = "sbpTime"
        Me.sbpTime.Text = "登陆时间"
        Me.sbpTime.ToolTipText = "登陆时间"
        Me.sbpTime.Width = 64
        '
        'sbpHelp
        '
        Me.sbpHelp.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpHelp.Name = "sbpHelp"
        Me.sbpHelp.Text = "系统帮助"
        Me.sbpHelp.ToolTipText = "系统帮助"
        Me.sbpHelp.Width = 473
        '
        'sbpProduct
        '
        Me.sbpProduct.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpProduct.Name = "sbpProduct"
        Me.sbpProduct.Text = "产品名称和版本"
        Me.sbpProduct.ToolTipText = "产品名称和版本"
        Me.sbpProduct.Width = 101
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
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'tpVV
        '
        Me.tpVV.Controls.Add(Me.SplitContainer1)
        Me.tpVV.ImageKey = "mens.png"
        Me.tpVV.Location = New System.Drawing.Point(4, 26)
        Me.tpVV.Margin = New System.Windows.Forms.Padding(0)
        Me.tpVV.Name = "tpVV"
        Me.tpVV.Size = New System.Drawing.Size(123, 334)
        Me.tpVV.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.tpVV, "联系人")
        Me.tpVV.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tspVV)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tvVVInfo)
        Me.SplitContainer1.Size = New System.Drawing.Size(123, 334)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 104
        '
        'tspVV
        '
        Me.tspVV.CanOverflow = False
        Me.tspVV.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tspVV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFind, Me.tspAddCo})
        Me.tspVV.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tspVV.Location = New System.Drawing.Point(0, 0)
        Me.tspVV.Name = "tspVV"
        Me.tspVV.Padding = New System.Windows.Forms.Padding(0)
        Me.tspVV.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tspVV.Size = New System.Drawing.Size(123, 25)
        Me.tspVV.Stretch = True
        Me.tspVV.TabIndex = 103
        Me.tspVV.TabStop = True
        Me.tspVV.Text = "ToolStrip1"
        '
        'tsbFind
        '
        Me.tsbFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFind.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.tsbFind.Image = CType(resources.GetObject("tsbFind.Image"), System.Drawing.Image)
        Me.tsbFind.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFind.Name = "tsbFind"
        Me.tsbFind.Size = New System.Drawing.Size(23, 22)
        Me.tsbFind.Text = "0"
        Me.tsbFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbFind.ToolTipText = "添加联系人"
        '
        'tspAddCo
        '
        Me.tspAddCo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspAddCo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tspAddCo.Image = CType(resources.GetObject("tspAddCo.Image"), System.Drawing.Image)
        Me.tspAddCo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tspAddCo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspAddCo.Name = "tspAddCo"
        Me.tspAddCo.Size = New System.Drawing.Size(23, 22)
        Me.tspAddCo.Text = "0"
        Me.tspAddCo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tspAddCo.ToolTipText = "添加供应商"
        '
        'tvVVInfo
        '
        Me.tvVVInfo.BackColor = System.Drawing.Color.Black
        Me.tvVVInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvVVInfo.ContextMenuStrip = Me.cmsVV
        Me.tvVVInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvVVInfo.ForeColor = System.Drawing.SystemColors.Info
        Me.tvVVInfo.FullRowSelect = True
        Me.tvVVInfo.HotTracking = True
        Me.tvVVInfo.Indent = 14
        Me.tvVVInfo.ItemHeight = 20
        Me.tvVVInfo.Location = New System.Drawing.Point(0, 0)
        Me.tvVVInfo.Name = "tvVVInfo"
        TreeNode1.Name = "VV_Teacher"
        TreeNode1.Text = "我的导师"
        TreeNode2.Name = "VV_FRIEND"
        TreeNode2.Text = "联系人"
        TreeNode3.Name = "VV_SUPPLIER"
        TreeNode3.Text = "供应商"
        TreeNode4.Name = "VV_Other"
        TreeNode4.Text = "陌生人"
        TreeNode5.Name = "VV_Surport"
        TreeNode5.Text = "示例支持"
        Me.tvVVInfo.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5})
        Me.tvVVInfo.ShowLines = False
        Me.tvVVInfo.Size = New System.Drawing.Size(123, 305)
        Me.tvVVInfo.TabIndex = 0
        '
        'tpHelp
        '
        Me.tpHelp.BackColor = System.Drawing.Color.Black
        Me.tpHelp.Controls.Add(Me.tcHelp)
        Me.tpHelp.ImageKey = "info.png"
        Me.tpHelp.Location = New System.Drawing.Point(4, 26)
        Me.tpHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.tpHelp.Name = "tpHelp"
        Me.tpHelp.Size = New System.Drawing.Size(123, 334)
        Me.tpHelp.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.tpHelp, "快捷帮助")
        Me.tpHelp.UseVisualStyleBackColor = True
        '
        'tcHelp
        '
        Me.tcHelp.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcHelp.Controls.Add(Me.tpHelpWord)
        Me.tcHelp.Controls.Add(Me.tpHelpButton)
        Me.tcHelp.Controls.Add(Me.TabPage1)
        Me.tcHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcHelp.ImageList = Me.ImageList1
        Me.tcHelp.ItemSize = New System.Drawing.Size(22, 20)
        Me.tcHelp.Location = New System.Drawing.Point(0, 0)
        Me.tcHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.tcHelp.Name = "tcHelp"
        Me.tcHelp.Padding = New System.Drawing.Point(0, 0)
        Me.tcHelp.SelectedIndex = 0
        Me.tcHelp.Size = New System.Drawing.Size(123, 334)
        Me.tcHelp.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcHelp.TabIndex = 101
        '
        'tpHelpWord
        '
        Me.tpHelpWord.Controls.Add(Me.txtHelp)
        Me.tpHelpWord.ImageKey = "(无)"
        Me.tpHelpWord.Location = New System.Drawing.Point(4, 24)
        Me.tpHelpWord.Margin = New System.Windows.Forms.Padding(0)
        Me.tpHelpWord.Name = "tpHelpWord"
        Me.tpHelpWord.Size = New System.Drawing.Size(115, 306)
        Me.tpHelpWord.TabIndex = 0
        Me.tpHelpWord.Text = "<<"
        Me.tpHelpWord.UseVisualStyleBackColor = True
        '
        'txtHelp
        '
        Me.txtHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHelp.BackColor = System.Drawing.Color.Black
        Me.txtHelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHelp.CausesValidation = False
        Me.txtHelp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHelp.ForeColor = System.Drawing.SystemColors.Info
        Me.txtHelp.Location = New System.Drawing.Point(-1, -1)
        Me.txtHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.txtHelp.MaxLength = 250
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.Size = New System.Drawing.Size(117, 307)
        Me.txtHelp.TabIndex = 100
        Me.txtHelp.TabStop = False
        Me.txtHelp.Text = resources.GetString("txtHelp.Text")
        '
        'tpHelpButton
        '
        Me.tpHelpButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tpHelpButton.Controls.Add(Me.btnHelp)
        Me.tpHelpButton.Controls.Add(Me.btnVip)
        Me.tpHelpButton.Controls.Add(Me.btnDelAll)
        Me.tpHelpButton.Controls.Add(Me.btnDel)
        Me.tpHelpButton.Controls.Add(Me.btnCount)
        Me.tpHelpButton.Controls.Add(Me.btnNum)
        Me.tpHelpButton.Controls.Add(Me.btnResume)
        Me.tpHelpButton.Controls.Add(Me.btnSetup)
        Me.tpHelpButton.Controls.Add(Me.btnModi)
        Me.tpHelpButton.Controls.Add(Me.btnHang)
        Me.tpHelpButton.Controls.Add(Me.btnQuery)
        Me.tpHelpButton.Controls.Add(Me.btnPay)
        Me.tpHelpButton.ForeColor = System.Drawing.Color.Black
        Me.tpHelpButton.Location = New System.Drawing.Point(4, 24)
        Me.tpHelpButton.Margin = New System.Windows.Forms.Padding(0)
        Me.tpHelpButton.Name = "tpHelpButton"
        Me.tpHelpButton.Size = New System.Drawing.Size(115, 306)
        Me.tpHelpButton.TabIndex = 1
        Me.tpHelpButton.Text = "||"
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.Help16
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(3, 300)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(109, 27)
        Me.btnHelp.TabIndex = 22
        Me.btnHelp.Text = "帮助"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnVip
        '
        Me.btnVip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVip.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnVip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVip.ForeColor = System.Drawing.Color.Black
        Me.btnVip.Image = My.Resources.Resources.man1
        Me.btnVip.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVip.Location = New System.Drawing.Point(3, 246)
        Me.btnVip.Name = "btnVip"
        Me.btnVip.Size = New System.Drawing.Size(109, 27)
        Me.btnVip.TabIndex = 20
        Me.btnVip.Text = "会员"
        Me.btnVip.UseVisualStyleBackColor = False
        '
        'btnDelAll
        '
        Me.btnDelAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelAll.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDelAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAll.ForeColor = System.Drawing.Color.Black
        Me.btnDelAll.Image = My.Resources.Resources.clear1
        Me.btnDelAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelAll.Location = New System.Drawing.Point(3, 192)
        Me.btnDelAll.Name = "btnDelAll"
        Me.btnDelAll.Size = New System.Drawing.Size(109, 27)
        Me.btnDelAll.TabIndex = 18
        Me.btnDelAll.Text = "全清"
        Me.btnDelAll.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Image = My.Resources.Resources.btnDel16
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(3, 165)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(109, 27)
        Me.btnDel.TabIndex = 17
        Me.btnDel.Text = "删除"
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnCount
        '
        Me.btnCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCount.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnCount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCount.ForeColor = System.Drawing.Color.Black
        Me.btnCount.Image = My.Resources.Resources.btnStat16
        Me.btnCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCount.Location = New System.Drawing.Point(3, 219)
        Me.btnCount.Name = "btnCount"
        Me.btnCount.Size = New System.Drawing.Size(109, 27)
        Me.btnCount.TabIndex = 19
        Me.btnCount.Text = "统计"
        Me.btnCount.UseVisualStyleBackColor = False
        '
        'btnNum
        '
        Me.btnNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNum.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnNum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNum.ForeColor = System.Drawing.Color.Black
        Me.btnNum.Image = CType(resources.GetObject("btnNum.Image"), System.Drawing.Image)
        Me.btnNum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNum.Location = New System.Drawing.Point(3, 84)
        Me.btnNum.Name = "btnNum"
        Me.btnNum.Size = New System.Drawing.Size(109, 27)
        Me.btnNum.TabIndex = 14
        Me.btnNum.Text = "数量"
        Me.btnNum.UseVisualStyleBackColor = False
        '
        'btnResume
        '
        Me.btnResume.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResume.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnResume.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResume.ForeColor = System.Drawing.Color.Black
        Me.btnResume.Image = My.Resources.Resources.btnLeft16
        Me.btnResume.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResume.Location = New System.Drawing.Point(3, 138)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.Size = New System.Drawing.Size(109, 27)
        Me.btnResume.TabIndex = 16
        Me.btnResume.Text = "解挂"
        Me.btnResume.UseVisualStyleBackColor = False
        '
        'btnSetup
        '
        Me.btnSetup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetup.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSetup.ForeColor = System.Drawing.Color.Black
        Me.btnSetup.Image = My.Resources.Resources.btnRepair16
        Me.btnSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetup.Location = New System.Drawing.Point(3, 273)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(109, 27)
        Me.btnSetup.TabIndex = 21
        Me.btnSetup.Text = "设置"
        Me.btnSetup.UseVisualStyleBackColor = False
        '
        'btnModi
        '
        Me.btnModi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModi.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnModi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModi.ForeColor = System.Drawing.Color.Black
        Me.btnModi.Image = My.Resources.Resources.btnEdit16
        Me.btnModi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModi.Location = New System.Drawing.Point(3, 57)
        Me.btnModi.Name = "btnModi"
        Me.btnModi.Size = New System.Drawing.Size(109, 27)
        Me.btnModi.TabIndex = 13
        Me.btnModi.Text = "修改"
        Me.btnModi.UseVisualStyleBackColor = False
        '
        'btnHang
        '
        Me.btnHang.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHang.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnHang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHang.ForeColor = System.Drawing.Color.Black
        Me.btnHang.Image = My.Resources.Resources.btnRight16
        Me.btnHang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHang.Location = New System.Drawing.Point(3, 111)
        Me.btnHang.Name = "btnHang"
        Me.btnHang.Size = New System.Drawing.Size(109, 27)
        Me.btnHang.TabIndex = 15
        Me.btnHang.Text = "挂单"
        Me.btnHang.UseVisualStyleBackColor = False
        '
        'btnQuery
        '
        Me.btnQuery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuery.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnQuery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuery.ForeColor = System.Drawing.Color.Black
        Me.btnQuery.Image = My.Resources.Resources.btnPreview16
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(3, 30)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(109, 27)
        Me.btnQuery.TabIndex = 12
        Me.btnQuery.Text = "查询"
        Me.btnQuery.UseVisualStyleBackColor = False
        '
        'btnPay
        '
        Me.btnPay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPay.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnPay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPay.ForeColor = System.Drawing.Color.Black
        Me.btnPay.Image = My.Resources.Resources.btnMoney16
        Me.btnPay.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPay.Location = New System.Drawing.Point(3, 3)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(109, 27)
        Me.btnPay.TabIndex = 11
        Me.btnPay.Text = "付款"
        Me.btnPay.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(115, 306)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = ">>"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCode, Me.chName})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        ListViewGroup1.Header = "销售排行"
        ListViewGroup1.Name = "ListViewGroup1"
        Me.ListView1.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1})
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.ToolTipText = "测试商品一"
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4})
        Me.ListView1.LargeImageList = Me.ImageListLarge
        Me.ListView1.Location = New System.Drawing.Point(3, 28)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(109, 275)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 106
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'chCode
        '
        Me.chCode.Text = "编码"
        Me.chCode.Width = 54
        '
        'chName
        '
        Me.chName.Text = "名称"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbLeftMove, Me.tsbRightMove})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(109, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 105
        Me.ToolStrip1.TabStop = True
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbLeftMove
        '
        Me.tsbLeftMove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLeftMove.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.tsbLeftMove.Image = My.Resources.Resources.btnLeft16
        Me.tsbLeftMove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbLeftMove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLeftMove.Name = "tsbLeftMove"
        Me.tsbLeftMove.Size = New System.Drawing.Size(23, 22)
        Me.tsbLeftMove.Text = "0"
        Me.tsbLeftMove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbLeftMove.ToolTipText = "放大窗口"
        '
        'tsbRightMove
        '
        Me.tsbRightMove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRightMove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsbRightMove.Image = My.Resources.Resources.btnRight16
        Me.tsbRightMove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbRightMove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRightMove.Name = "tsbRightMove"
        Me.tsbRightMove.Size = New System.Drawing.Size(23, 22)
        Me.tsbRightMove.Text = "0"
        Me.tsbRightMove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbRightMove.ToolTipText = "缩小窗口"
        '
        'txtSpbm
        '
        Me.txtSpbm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSpbm.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpbm.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSpbm.Location = New System.Drawing.Point(82, 20)
        Me.txtSpbm.MaxLength = 30
        Me.txtSpbm.Name = "txtSpbm"
        Me.txtSpbm.Size = New System.Drawing.Size(176, 32)
        Me.txtSpbm.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtSpbm, "使用99001到99099测试编号")
        '
        'btnDown
        '
        Me.btnDown.BackColor = System.Drawing.Color.Transparent
        Me.btnDown.BackgroundImage = My.Resources.Resources.btnQrySpxx32
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDown.FlatAppearance.BorderSize = 0
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.Location = New System.Drawing.Point(264, 20)
        Me.btnDown.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(30, 32)
        Me.btnDown.TabIndex = 7
        Me.btnDown.TabStop = False
        Me.btnDown.Tag = "商品信息查询"
        Me.ToolTip1.SetToolTip(Me.btnDown, "商品信息查询")
        Me.btnDown.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.销售ToolStripMenuItem, Me.编辑ToolStripMenuItem, Me.系统ToolStripMenuItem, Me.帮助ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(923, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '销售ToolStripMenuItem
        '
        Me.销售ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.付款ToolStripMenuItem, Me.挂单ToolStripMenuItem, Me.解挂ToolStripMenuItem, Me.全清ToolStripMenuItem, Me.统计ToolStripMenuItem, Me.会员YToolStripMenuItem, Me.SdToolStripMenuItem})
        Me.销售ToolStripMenuItem.Name = "销售ToolStripMenuItem"
        Me.销售ToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.销售ToolStripMenuItem.Text = "销售(&B)"
        '
        '付款ToolStripMenuItem
        '
        Me.付款ToolStripMenuItem.Name = "付款ToolStripMenuItem"
        Me.付款ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.付款ToolStripMenuItem.Text = "付款(&P)"
        '
        '挂单ToolStripMenuItem
        '
        Me.挂单ToolStripMenuItem.Name = "挂单ToolStripMenuItem"
        Me.挂单ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.挂单ToolStripMenuItem.Text = "挂单(&H)"
        '
        '解挂ToolStripMenuItem
        '
        Me.解挂ToolStripMenuItem.Name = "解挂ToolStripMenuItem"
        Me.解挂ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.解挂ToolStripMenuItem.Text = "解挂(&U)"
        '
        '全清ToolStripMenuItem
        '
        Me.全清ToolStripMenuItem.Name = "全清ToolStripMenuItem"
        Me.全清ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.全清ToolStripMenuItem.Text = "全清(&C)"
        '
        '统计ToolStripMenuItem
        '
        Me.统计ToolStripMenuItem.Name = "统计ToolStripMenuItem"
        Me.统计ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.统计ToolStripMenuItem.Text = "统计(&S)"
        '
        '会员YToolStripMenuItem
        '
        Me.会员YToolStripMenuItem.Name = "会员YToolStripMenuItem"
        Me.会员YToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.会员YToolStripMenuItem.Text = "会员(&Y)"
        '
        'SdToolStripMenuItem
        '
        Me.SdToolStripMenuItem.Name = "SdToolStripMenuItem"
        Me.SdToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.SdToolStripMenuItem.Text = "交接单(&J)"
        '
        '编辑ToolStripMenuItem
        '
        Me.编辑ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.修改价格ToolStripMenuItem, Me.修改折扣ToolStripMenuItem, Me.数量ToolStripMenuItem, Me.转到上一条商品ToolStripMenuItem, Me.转到下一条商品ToolStripMenuItem})
        Me.编辑ToolStripMenuItem.Name = "编辑ToolStripMenuItem"
        Me.编辑ToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.编辑ToolStripMenuItem.Text = "编辑(&E)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem2.Text = "删除当前商品(&D)"
        '
        '修改价格ToolStripMenuItem
        '
        Me.修改价格ToolStripMenuItem.Name = "修改价格ToolStripMenuItem"
        Me.修改价格ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.修改价格ToolStripMenuItem.Text = "修改当前商品数量(&M)"
        '
        '修改折扣ToolStripMenuItem
        '
        Me.修改折扣ToolStripMenuItem.Name = "修改折扣ToolStripMenuItem"
        Me.修改折扣ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.修改折扣ToolStripMenuItem.Text = "修改当前商品折扣(&R)"
        '
        '数量ToolStripMenuItem
        '
        Me.数量ToolStripMenuItem.Name = "数量ToolStripMenuItem"
        Me.数量ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.数量ToolStripMenuItem.Text = "修改下条商品数量(&O)"
        '
        '转到上一条商品ToolStripMenuItem
        '
        Me.转到上一条商品ToolStripMenuItem.Name = "转到上一条商品ToolStripMenuItem"
        Me.转到上一条商品ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.转到上一条商品ToolStripMenuItem.Text = "转到上一条商品(&P)"
        '
        '转到下一条商品ToolStripMenuItem
        '
        Me.转到下一条商品ToolStripMenuItem.Name = "转到下一条商品ToolStripMenuItem"
        Me.转到下一条商品ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.转到下一条商品ToolStripMenuItem.Text = "转到下一条商品(&N)"
        '
        '系统ToolStripMenuItem
        '
        Me.系统ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统设置ToolStripMenuItem, Me.ToolStripMenuItem1, Me.修改密码ToolStripMenuItem, Me.消费记录ToolStripMenuItem})
        Me.系统ToolStripMenuItem.Name = "系统ToolStripMenuItem"
        Me.系统ToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.系统ToolStripMenuItem.Text = "系统(&S)"
        '
        '系统设置ToolStripMenuItem
        '
        Me.系统设置ToolStripMenuItem.Name = "系统设置ToolStripMenuItem"
        Me.系统设置ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.系统设置ToolStripMenuItem.Text = "系统设置(&S)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem1.Text = "上下传数据(&D)"
        '
        '修改密码ToolStripMenuItem
        '
        Me.修改密码ToolStripMenuItem.Name = "修改密码ToolStripMenuItem"
        Me.修改密码ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.修改密码ToolStripMenuItem.Text = "修改密码(&P)"
        '
        '消费记录ToolStripMenuItem
        '
        Me.消费记录ToolStripMenuItem.Name = "消费记录ToolStripMenuItem"
        Me.消费记录ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.消费记录ToolStripMenuItem.Text = "消费记录(&E)"
        '
        '帮助ToolStripMenuItem
        '
        Me.帮助ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.关于ToolStripMenuItem, Me.我的疑问ToolStripMenuItem, Me.购买序列号ToolStripMenuItem, Me.访问网站ToolStripMenuItem, Me.隐藏菜单ToolStripMenuItem, Me.退出系统ToolStripMenuItem})
        Me.帮助ToolStripMenuItem.Name = "帮助ToolStripMenuItem"
        Me.帮助ToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.帮助ToolStripMenuItem.Text = "帮助(&H)"
        '
        '关于ToolStripMenuItem
        '
        Me.关于ToolStripMenuItem.Name = "关于ToolStripMenuItem"
        Me.关于ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.关于ToolStripMenuItem.Text = "关于...(&A)"
        '
        '我的疑问ToolStripMenuItem
        '
        Me.我的疑问ToolStripMenuItem.Name = "我的疑问ToolStripMenuItem"
        Me.我的疑问ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.我的疑问ToolStripMenuItem.Text = "我的疑问(&Q)"
        '
        '购买序列号ToolStripMenuItem
        '
        Me.购买序列号ToolStripMenuItem.Name = "购买序列号ToolStripMenuItem"
        Me.购买序列号ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.购买序列号ToolStripMenuItem.Text = "购买序列号(&S)"
        '
        '访问网站ToolStripMenuItem
        '
        Me.访问网站ToolStripMenuItem.Name = "访问网站ToolStripMenuItem"
        Me.访问网站ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.访问网站ToolStripMenuItem.Text = "访问网站(&W)"
        '
        '隐藏菜单ToolStripMenuItem
        '
        Me.隐藏菜单ToolStripMenuItem.Name = "隐藏菜单ToolStripMenuItem"
        Me.隐藏菜单ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.隐藏菜单ToolStripMenuItem.Text = "隐藏菜单(&H)"
        '
        '退出系统ToolStripMenuItem
        '
        Me.退出系统ToolStripMenuItem.Name = "退出系统ToolStripMenuItem"
        Me.退出系统ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.退出系统ToolStripMenuItem.Text = "退出系统(&C)"
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpMain.Controls.Add(Me.Panel1, 0, 0)
        Me.tlpMain.Controls.Add(Me.scMain, 0, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 24)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMain.Size = New System.Drawing.Size(923, 420)
        Me.tlpMain.TabIndex = 5
        '
        'scMain
        '
        Me.tlpMain.SetColumnSpan(Me.scMain, 2)
        Me.scMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMain.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.scMain.Location = New System.Drawing.Point(3, 53)
        Me.scMain.Name = "scMain"
        '
        'scMain.Panel1
        '
        Me.scMain.Panel1.Controls.Add(Me.spcInput)
        '
        'scMain.Panel2
        '
        Me.scMain.Panel2.Controls.Add(Me.tcMain)
        Me.scMain.Size = New System.Drawing.Size(917, 364)
        Me.scMain.SplitterDistance = 782
        Me.scMain.TabIndex = 106
        '
        'spcInput
        '
        Me.spcInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcInput.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.spcInput.Location = New System.Drawing.Point(0, 0)
        Me.spcInput.Name = "spcInput"
        Me.spcInput.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcInput.Panel1
        '
        Me.spcInput.Panel1.Controls.Add(Me.dgMain)
        '
        'spcInput.Panel2
        '
        Me.spcInput.Panel2.Controls.Add(Me.pnlWeb)
        Me.spcInput.Panel2.Controls.Add(Me.gbxInput)
        Me.spcInput.Size = New System.Drawing.Size(782, 364)
        Me.spcInput.SplitterDistance = 278
        Me.spcInput.TabIndex = 1
        '
        'dgMain
        '
        Me.dgMain.AllowNavigation = False
        Me.dgMain.AllowSorting = False
        Me.dgMain.AlternatingBackColor = System.Drawing.Color.Black
        Me.dgMain.BackColor = System.Drawing.Color.Black
        Me.dgMain.BackgroundColor = System.Drawing.Color.Black
        Me.dgMain.CaptionFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.dgMain.CaptionText = "欢迎使用示例网销售系统,示例网网址:http://www.pos-vendor.example"
        Me.dgMain.DataMember = "POS销售商品"
        Me.dgMain.DataSource = Me.DsSpxs1
        Me.dgMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMain.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.dgMain.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgMain.GridLineColor = System.Drawing.Color.Black
        Me.dgMain.HeaderBackColor = System.Drawing.Color.Black
        Me.dgMain.HeaderFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.dgMain.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgMain.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dgMain.Location = New System.Drawing.Point(0, 0)
        Me.dgMain.Name = "dgMain"
        Me.dgMain.ParentRowsBackColor = System.Drawing.Color.Black
        Me.dgMain.ParentRowsVisible = False
        Me.dgMain.ReadOnly = True
        Me.dgMain.Size = New System.Drawing.Size(782, 278)
        Me.dgMain.TabIndex = 0
        Me.dgMain.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsMain})
        Me.dgMain.TabStop = False
        '
        'DsSpxs1
        '
        Me.DsSpxs1.DataSetName = "dsSpxs"
        Me.DsSpxs1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsSpxs1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgtsMain
        '
        Me.dgtsMain.AllowSorting = False
        Me.dgtsMain.DataGrid = Me.dgMain
        Me.dgtsMain.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.colID, Me.colSptm, Me.colName, Me.colPrice, Me.colCount, Me.colPer, Me.colTotal})
        Me.dgtsMain.HeaderFont = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.dgtsMain.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsMain.MappingName = "POS销售商品"
        Me.dgtsMain.ReadOnly = True
        '
        'colID
        '
        Me.colID.Format = ""
        Me.colID.FormatInfo = Nothing
        Me.colID.HeaderText = "ID"
        Me.colID.MappingName = "操作ID"
        Me.colID.Width = 5
        '
        'colSptm
        '
        Me.colSptm.Format = ""
        Me.colSptm.FormatInfo = Nothing
        Me.colSptm.HeaderText = "商品条码"
        Me.colSptm.MappingName = "商品条码"
        Me.colSptm.Width = 125
        '
        'colName
        '
        Me.colName.Format = ""
        Me.colName.FormatInfo = Nothing
        Me.colName.HeaderText = "商品名称"
        Me.colName.MappingName = "商品名称"
        Me.colName.Width = 200
        '
        'colPrice
        '
        Me.colPrice.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colPrice.Format = ""
        Me.colPrice.FormatInfo = Nothing
        Me.colPrice.HeaderText = "销售单价"
        Me.colPrice.MappingName = "销售单价"
        Me.colPrice.Width = 75
        '
        'colCount
        '
        Me.colCount.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colCount.Format = ""
        Me.colCount.FormatInfo = Nothing
        Me.colCount.HeaderText = "数量"
        Me.colCount.MappingName = "销售数量"
        Me.colCount.Width = 75
        '
        'colPer
        '
        Me.colPer.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colPer.Format = ""
        Me.colPer.FormatInfo = Nothing
        Me.colPer.HeaderText = "打折率"
        Me.colPer.MappingName = "打折率"
        Me.colPer.Width = 75
        '
        'colTotal
        '
        Me.colTotal.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colTotal.Format = ""
        Me.colTotal.FormatInfo = Nothing
        Me.colTotal.HeaderText = "金额"
        Me.colTotal.MappingName = "销售总金额"
        Me.colTotal.Width = 75
        '
        'pnlWeb
        '
        Me.pnlWeb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWeb.Controls.Add(Me.WebBrowser2)
        Me.pnlWeb.Location = New System.Drawing.Point(599, 3)
        Me.pnlWeb.Name = "pnlWeb"
        Me.pnlWeb.Size = New System.Drawing.Size(180, 75)
        Me.pnlWeb.TabIndex = 105
        '
        'WebBrowser2
        '
        Me.WebBrowser2.AllowWebBrowserDrop = False
        Me.WebBrowser2.CausesValidation = False
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser2.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser2.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.Size = New System.Drawing.Size(180, 75)
        Me.WebBrowser2.TabIndex = 0
        Me.WebBrowser2.TabStop = False
        '
        'gbxInput
        '
        Me.gbxInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxInput.Controls.Add(Me.btnDown)
        Me.gbxInput.Controls.Add(Me.txtSpbm)
        Me.gbxInput.Controls.Add(Me.Label3)
        Me.gbxInput.Controls.Add(Me.lblJe)
        Me.gbxInput.Controls.Add(Me.Label4)
        Me.gbxInput.Controls.Add(Me.Label5)
        Me.gbxInput.Controls.Add(Me.txtSl)
        Me.gbxInput.Location = New System.Drawing.Point(11, 3)
        Me.gbxInput.Name = "gbxInput"
        Me.gbxInput.Size = New System.Drawing.Size(552, 71)
        Me.gbxInput.TabIndex = 104
        Me.gbxInput.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(1)
        Me.Label3.Size = New System.Drawing.Size(70, 34)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "商品编码" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "商品简码"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblJe
        '
        Me.lblJe.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJe.ForeColor = System.Drawing.Color.Red
        Me.lblJe.Location = New System.Drawing.Point(441, 25)
        Me.lblJe.Name = "lblJe"
        Me.lblJe.Size = New System.Drawing.Size(96, 23)
        Me.lblJe.TabIndex = 5
        Me.lblJe.Text = "0"
        Me.lblJe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(301, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(1)
        Me.Label4.Size = New System.Drawing.Size(30, 34)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "量"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(401, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(1)
        Me.Label5.Size = New System.Drawing.Size(36, 34)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "总计" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "金额"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtSl
        '
        Me.txtSl.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSl.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSl.Location = New System.Drawing.Point(330, 20)
        Me.txtSl.MaxLength = 4
        Me.txtSl.Name = "txtSl"
        Me.txtSl.Size = New System.Drawing.Size(63, 32)
        Me.txtSl.TabIndex = 3
        Me.txtSl.Text = "1"
        Me.txtSl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tcMain
        '
        Me.tcMain.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.tcMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcMain.Controls.Add(Me.tpHelp)
        Me.tcMain.Controls.Add(Me.tpVV)
        Me.tcMain.Controls.Add(Me.tpAdsense)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.ImageList = Me.ImageList1
        Me.tcMain.ItemSize = New System.Drawing.Size(22, 22)
        Me.tcMain.Location = New System.Drawing.Point(0, 0)
        Me.tcMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.Padding = New System.Drawing.Point(0, 0)
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(131, 364)
        Me.tcMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcMain.TabIndex = 101
        Me.tcMain.TabStop = False
        '
        'tpAdsense
        '
        Me.tpAdsense.Controls.Add(Me.WebBrowser1)
        Me.tpAdsense.ImageKey = "韩国网页设计小图标25.ico"
        Me.tpAdsense.Location = New System.Drawing.Point(4, 26)
        Me.tpAdsense.Name = "tpAdsense"
        Me.tpAdsense.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAdsense.Size = New System.Drawing.Size(123, 334)
        Me.tpAdsense.TabIndex = 3
        Me.tpAdsense.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(117, 328)
        Me.WebBrowser1.TabIndex = 0
        '
        'colJe
        '
        Me.colJe.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colJe.Format = "0.00"
        Me.colJe.FormatInfo = Nothing
        Me.colJe.HeaderText = "金额"
        Me.colJe.MappingName = "销售总金额"
        Me.colJe.NullText = "0"
        Me.colJe.ReadOnly = True
        Me.colJe.Width = 75
        '
        'colSl
        '
        Me.colSl.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colSl.Format = "0.00"
        Me.colSl.FormatInfo = Nothing
        Me.colSl.HeaderText = "数量"
        Me.colSl.MappingName = "销售数量"
        Me.colSl.NullText = "1"
        Me.colSl.ReadOnly = True
        Me.colSl.Width = 55
        '
        'colZhdj
        '
        Me.colZhdj.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colZhdj.Format = "0.00"
        Me.colZhdj.FormatInfo = Nothing
        Me.colZhdj.HeaderText = "折后单价"
        Me.colZhdj.MappingName = "折后金额"
        Me.colZhdj.NullText = "0"
        Me.colZhdj.ReadOnly = True
        Me.colZhdj.Width = 72
        '
        'colDzl
        '
        Me.colDzl.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colDzl.Format = "0.00"
        Me.colDzl.FormatInfo = Nothing
        Me.colDzl.HeaderText = "打折率"
        Me.colDzl.MappingName = "打折率"
        Me.colDzl.NullText = "1"
        Me.colDzl.ReadOnly = True
        Me.colDzl.Width = 55
        '
        'colYdj
        '
        Me.colYdj.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.colYdj.Format = "0.00"
        Me.colYdj.FormatInfo = Nothing
        Me.colYdj.HeaderText = "原单价"
        Me.colYdj.MappingName = "销售单价"
        Me.colYdj.NullText = "0"
        Me.colYdj.ReadOnly = True
        Me.colYdj.Width = 70
        '
        'colSpmc
        '
        Me.colSpmc.Format = ""
        Me.colSpmc.FormatInfo = Nothing
        Me.colSpmc.HeaderText = "商品名称"
        Me.colSpmc.MappingName = "商品名称"
        Me.colSpmc.ReadOnly = True
        Me.colSpmc.Width = 200
        '
        'colNo
        '
        Me.colNo.Format = ""
        Me.colNo.FormatInfo = Nothing
        Me.colNo.HeaderText = "序号"
        Me.colNo.MappingName = "销售操作ID"
        Me.colNo.ReadOnly = True
        Me.colNo.Width = 0
        '
        'frmSP_POS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(923, 466)
        Me.Controls.Add(Me.tlpMain)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmSP_POS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "销售POS"
        Me.cmsVV.ResumeLayout(False)
        Me.tsInfo.ResumeLayout(False)
        Me.tsInfo.PerformLayout()
        Me.pnlR1T1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tpVV.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tspVV.ResumeLayout(False)
        Me.tspVV.PerformLayout()
        Me.tpHelp.ResumeLayout(False)
        Me.tcHelp.ResumeLayout(False)
        Me.tpHelpWord.ResumeLayout(False)
        Me.tpHelpWord.PerformLayout()
        Me.tpHelpButton.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tlpMain.ResumeLayout(False)
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel2.ResumeLayout(False)
        Me.scMain.ResumeLayout(False)
        Me.spcInput.Panel1.ResumeLayout(False)
        Me.spcInput.Panel2.ResumeLayout(False)
        Me.spcInput.ResumeLayout(False)
        Me.pnlWeb.ResumeLayout(False)
        Me.gbxInput.ResumeLayout(False)
        Me.gbxInput.PerformLayout()
        Me.tcMain.ResumeLayout(False)
        Me.tpAdsense.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
