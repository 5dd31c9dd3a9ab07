<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp_High
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp_High))
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品信息下载")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("录入商品信息")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品信息")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品进货信息")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品采购退货")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("前台商品销售")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("顾客退货")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("库存报损报溢")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("手机库存盘点")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("库存盘点")
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("高级流程", New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11})
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.btnSp_Spxx = New System.Windows.Forms.Button()
        Me.btnSp_Jhxx = New System.Windows.Forms.Button()
        Me.btnSp_Kcxx = New System.Windows.Forms.Button()
        Me.btnSp_Pos = New System.Windows.Forms.Button()
        Me.SplitContainer = New System.Windows.Forms.SplitContainer()
        Me.TreeView = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSp_Sale = New System.Windows.Forms.Button()
        Me.btnSp_Spjh_th = New System.Windows.Forms.Button()
        Me.btnSp_Pos_Th = New System.Windows.Forms.Button()
        Me.btpSp_Mobile = New System.Windows.Forms.Button()
        Me.btnSp_Pdxx = New System.Windows.Forms.Button()
        Me.btnSp_Bdjg = New System.Windows.Forms.Button()
        Me.btnSp_Spxz = New System.Windows.Forms.Button()
        Me.btnSp_Kcsy = New System.Windows.Forms.Button()
        Me.btnDMailSale = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SplitContainer.Panel1.SuspendLayout()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.ShortcutsEnabled = False
        Me.RichTextBox1.Size = New System.Drawing.Size(428, 94)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = "商品信息下载:惠商平台提供超过百万的商品信息,商品种类包括:日用品、食品类、烟酒类、服装鞋帽类、书籍类等等" & Global.Microsoft.VisualBasic.ChrW(10) & "惠商系统不仅自动搜集商品信息，而且还充许用户上传符合条码规范的商品信息，并且自动共享"
        '
        'btnSp_Spxx
        '
        Me.btnSp_Spxx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSp_Spxx.Image = My.Resources.Resources.btnSpxxAdd
        Me.btnSp_Spxx.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Spxx.Location = New System.Drawing.Point(385, 164)
        Me.btnSp_Spxx.Name = "btnSp_Spxx"
        Me.btnSp_Spxx.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Spxx.TabIndex = 2
        Me.btnSp_Spxx.Text = "录入商品"
        Me.btnSp_Spxx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Spxx.UseVisualStyleBackColor = True
        '
        'btnSp_Jhxx
        '
        Me.btnSp_Jhxx.Image = My.Resources.Resources.btnSpjh32
        Me.btnSp_Jhxx.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Jhxx.Location = New System.Drawing.Point(130, 241)
        Me.btnSp_Jhxx.Name = "btnSp_Jhxx"
        Me.btnSp_Jhxx.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Jhxx.TabIndex = 2
        Me.btnSp_Jhxx.Text = "商品进货"
        Me.btnSp_Jhxx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Jhxx.UseVisualStyleBackColor = True
        '
        'btnSp_Kcxx
        '
        Me.btnSp_Kcxx.Image = My.Resources.Resources.btnStat32
        Me.btnSp_Kcxx.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Kcxx.Location = New System.Drawing.Point(213, 376)
        Me.btnSp_Kcxx.Name = "btnSp_Kcxx"
        Me.btnSp_Kcxx.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Kcxx.TabIndex = 2
        Me.btnSp_Kcxx.Text = "库存信息"
        Me.btnSp_Kcxx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Kcxx.UseVisualStyleBackColor = True
        '
        'btnSp_Pos
        '
        Me.btnSp_Pos.Image = My.Resources.Resources.btnPos32
        Me.btnSp_Pos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Pos.Location = New System.Drawing.Point(79, 411)
        Me.btnSp_Pos.Name = "btnSp_Pos"
        Me.btnSp_Pos.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Pos.TabIndex = 2
        Me.btnSp_Pos.Text = "商品销售"
        Me.btnSp_Pos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Pos.UseVisualStyleBackColor = True
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer.Name = "SplitContainer"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.TreeView)
        '
        'SplitContainer.Panel2
        '
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Sale)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Spjh_th)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Pos_Th)
        Me.SplitContainer.Panel2.Controls.Add(Me.btpSp_Mobile)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Pdxx)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Bdjg)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Pos)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Kcxx)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Spxx)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Spxz)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Kcsy)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Jhxx)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnDMailSale)
        Me.SplitContainer.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer.Size = New System.Drawing.Size(597, 422)
        Me.SplitContainer.SplitterDistance = 159
        Me.SplitContainer.TabIndex = 0
        Me.SplitContainer.Text = "SplitContainer1"
        '
        'TreeView
        '
        Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView.FullRowSelect = True
        Me.TreeView.ImageIndex = 0
        Me.TreeView.ImageList = Me.ImageList1
        Me.TreeView.Location = New System.Drawing.Point(0, 0)
        Me.TreeView.Name = "TreeView"
        TreeNode2.ImageKey = "btnDownSp32.png"
        TreeNode2.Name = "HLP_SP_SPXZ"
        TreeNode2.Text = "商品信息下载"
        TreeNode3.ImageKey = "btnSpxxAdd.png"
        TreeNode3.Name = "HLP_SP_SPXX"
        TreeNode3.Text = "录入商品信息"
        TreeNode4.ImageKey = "btnMoney16.png"
        TreeNode4.Name = "HLP_SP_BDJG"
        TreeNode4.Text = "商品信息"
        TreeNode5.ImageKey = "btnSpjh32.png"
        TreeNode5.Name = "HLP_SP_JHXX"
        TreeNode5.Text = "商品进货信息"
        TreeNode6.ImageKey = "btnJhth16.png"
        TreeNode6.Name = "HLP_SP_JHXX_TH"
        TreeNode6.Text = "商品采购退货"
        TreeNode7.ImageKey = "btnPos32.png"
        TreeNode7.Name = "HLP_SP_POS"
        TreeNode7.Text = "前台商品销售"
        TreeNode8.ImageKey = "btnPosTh16.png"
        TreeNode8.Name = "HLP_SP_POS_TH"
        TreeNode8.Text = "顾客退货"
        TreeNode9.ImageKey = "btnBsby32.png"
        TreeNode9.Name = "HLP_SP_KCSY"
        TreeNode9.Text = "库存报损报溢"
        TreeNode10.ImageKey = "mobile16.png"
        TreeNode10.Name = "HLP_SP_MOBILE"
        TreeNode10.Text = "手机库存盘点"
        TreeNode11.ImageKey = "btnSppd16.png"
        TreeNode11.Name = "HLP_SP_PDXX"
        TreeNode11.Text = "库存盘点"
        TreeNode1.Name = "HLP_SP_FLOWHIGH"
        TreeNode1.Text = "高级流程"
        Me.TreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeView.SelectedImageIndex = 0
        Me.TreeView.ShowNodeToolTips = True
        Me.TreeView.Size = New System.Drawing.Size(159, 422)
        Me.TreeView.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Cute Ball - Go32.png")
        Me.ImageList1.Images.SetKeyName(1, "btnMoney16.png")
        Me.ImageList1.Images.SetKeyName(2, "btnPos32.png")
        Me.ImageList1.Images.SetKeyName(3, "btnPreview16.png")
        Me.ImageList1.Images.SetKeyName(4, "btnSpjh32.png")
        Me.ImageList1.Images.SetKeyName(5, "btnSpxxAdd.png")
        Me.ImageList1.Images.SetKeyName(6, "btnBsby32.png")
        Me.ImageList1.Images.SetKeyName(7, "btnDownSp32.png")
        Me.ImageList1.Images.SetKeyName(8, "btnStat32.png")
        Me.ImageList1.Images.SetKeyName(9, "btnStatSpjh32.png")
        Me.ImageList1.Images.SetKeyName(10, "btnStatSpxs32.png")
        Me.ImageList1.Images.SetKeyName(11, "btnSppd16.png")
        Me.ImageList1.Images.SetKeyName(12, "mobile16.png")
        Me.ImageList1.Images.SetKeyName(13, "btnPosTh16.png")
        Me.ImageList1.Images.SetKeyName(14, "btnJhth16.png")
        '
        'btnSp_Sale
        '
        Me.btnSp_Sale.Image = My.Resources.Resources.btnPos32
        Me.btnSp_Sale.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Sale.Location = New System.Drawing.Point(234, 500)
        Me.btnSp_Sale.Name = "btnSp_Sale"
        Me.btnSp_Sale.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Sale.TabIndex = 10
        Me.btnSp_Sale.Text = "商品出库"
        Me.btnSp_Sale.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Sale.UseVisualStyleBackColor = True
        '
        'btnSp_Spjh_th
        '
        Me.btnSp_Spjh_th.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSp_Spjh_th.Image = My.Resources.Resources.btnJhth32
        Me.btnSp_Spjh_th.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Spjh_th.Location = New System.Drawing.Point(83, 320)
        Me.btnSp_Spjh_th.Name = "btnSp_Spjh_th"
        Me.btnSp_Spjh_th.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Spjh_th.TabIndex = 9
        Me.btnSp_Spjh_th.Text = "采购退货"
        Me.btnSp_Spjh_th.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Spjh_th.UseVisualStyleBackColor = True
        '
        'btnSp_Pos_Th
        '
        Me.btnSp_Pos_Th.Image = My.Resources.Resources.btnPosTh32
        Me.btnSp_Pos_Th.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Pos_Th.Location = New System.Drawing.Point(131, 467)
        Me.btnSp_Pos_Th.Name = "btnSp_Pos_Th"
        Me.btnSp_Pos_Th.Size = New System.Drawing.Size(86, 53)
        Me.btnSp_Pos_Th.TabIndex = 8
        Me.btnSp_Pos_Th.Text = "顾客退货"
        Me.btnSp_Pos_Th.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Pos_Th.UseVisualStyleBackColor = True
        '
        'btpSp_Mobile
        '
        Me.btpSp_Mobile.Image = My.Resources.Resources.mobile32
        Me.btpSp_Mobile.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btpSp_Mobile.Location = New System.Drawing.Point(472, 297)
        Me.btpSp_Mobile.Name = "btpSp_Mobile"
        Me.btpSp_Mobile.Size = New System.Drawing.Size(86, 52)
        Me.btpSp_Mobile.TabIndex = 7
        Me.btpSp_Mobile.Text = "手机盘点"
        Me.btpSp_Mobile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btpSp_Mobile.UseVisualStyleBackColor = True
        '
        'btnSp_Pdxx
        '
        Me.btnSp_Pdxx.Image = My.Resources.Resources.btnSppd32
        Me.btnSp_Pdxx.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Pdxx.Location = New System.Drawing.Point(365, 338)
        Me.btnSp_Pdxx.Name = "btnSp_Pdxx"
        Me.btnSp_Pdxx.Size = New System.Drawing.Size(86, 52)
        Me.btnSp_Pdxx.TabIndex = 6
        Me.btnSp_Pdxx.Text = "库存盘点"
        Me.btnSp_Pdxx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Pdxx.UseVisualStyleBackColor = True
        '
        'btnSp_Bdjg
        '
        Me.btnSp_Bdjg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSp_Bdjg.Image = My.Resources.Resources.btnMoney32
        Me.btnSp_Bdjg.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Bdjg.Location = New System.Drawing.Point(268, 164)
        Me.btnSp_Bdjg.Name = "btnSp_Bdjg"
        Me.btnSp_Bdjg.Size = New System.Drawing.Size(83, 53)
        Me.btnSp_Bdjg.TabIndex = 2
        Me.btnSp_Bdjg.Text = "商品信息"
        Me.btnSp_Bdjg.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Bdjg.UseVisualStyleBackColor = True
        '
        'btnSp_Spxz
        '
        Me.btnSp_Spxz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSp_Spxz.Image = My.Resources.Resources.btnDownSp32
        Me.btnSp_Spxz.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Spxz.Location = New System.Drawing.Point(128, 164)
        Me.btnSp_Spxz.Name = "btnSp_Spxz"
        Me.btnSp_Spxz.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Spxz.TabIndex = 2
        Me.btnSp_Spxz.Text = "商品下载"
        Me.btnSp_Spxz.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Spxz.UseVisualStyleBackColor = True
        '
        'btnSp_Kcsy
        '
        Me.btnSp_Kcsy.Image = My.Resources.Resources.btnBsby32
        Me.btnSp_Kcsy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Kcsy.Location = New System.Drawing.Point(365, 395)
        Me.btnSp_Kcsy.Name = "btnSp_Kcsy"
        Me.btnSp_Kcsy.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Kcsy.TabIndex = 2
        Me.btnSp_Kcsy.Text = "报损报溢"
        Me.btnSp_Kcsy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Kcsy.UseVisualStyleBackColor = True
        '
        'btnDMailSale
        '
        Me.btnDMailSale.Image = My.Resources.Resources.btnBsby32
        Me.btnDMailSale.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDMailSale.Location = New System.Drawing.Point(255, 241)
        Me.btnDMailSale.Name = "btnDMailSale"
        Me.btnDMailSale.Size = New System.Drawing.Size(87, 53)
        Me.btnDMailSale.TabIndex = 2
        Me.btnDMailSale.Text = "接收货单"
        Me.btnDMailSale.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDMailSale.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.RichTextBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(434, 422)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.SposBackground2
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(3, 103)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(428, 524)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Panel2MinSize = 120
        Me.SplitContainer1.Size = New System.Drawing.Size(725, 422)
        Me.SplitContainer1.SplitterDistance = 597
        Me.SplitContainer1.TabIndex = 1
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(124, 422)
        Me.WebBrowser1.TabIndex = 14
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'frmHelp_High
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 422)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHelp_High"
        Me.Text = "高级流程"
        Me.SplitContainer.Panel1.ResumeLayout(False)
        Me.SplitContainer.Panel2.ResumeLayout(False)
        Me.SplitContainer.Panel2.PerformLayout()
        Me.SplitContainer.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSp_Spxx As System.Windows.Forms.Button
    Friend WithEvents btnSp_Kcxx As System.Windows.Forms.Button
    Friend WithEvents btnSp_Pos As System.Windows.Forms.Button
    Friend WithEvents SplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnSp_Bdjg As System.Windows.Forms.Button
    Friend WithEvents btnSp_Spxz As System.Windows.Forms.Button
    Friend WithEvents btnSp_Kcsy As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSp_Pdxx As System.Windows.Forms.Button
    Friend WithEvents btpSp_Mobile As System.Windows.Forms.Button
    Friend WithEvents btnSp_Pos_Th As System.Windows.Forms.Button
    Friend WithEvents btnSp_Spjh_th As System.Windows.Forms.Button
    Friend WithEvents btnSp_Sale As System.Windows.Forms.Button
    Friend WithEvents btnDMailSale As System.Windows.Forms.Button
    Protected Friend WithEvents btnSp_Jhxx As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

End Class
