<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp_Mid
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp_Mid))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品信息下载")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("录入商品信息")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品信息")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品进货信息")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品POS端")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("库存报损报溢")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("中级流程", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6})
        Me.btnSp_Pos = New System.Windows.Forms.Button()
        Me.btnSp_Kcxx = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TreeView = New System.Windows.Forms.TreeView()
        Me.btnSp_Jhxx = New System.Windows.Forms.Button()
        Me.SplitContainer = New System.Windows.Forms.SplitContainer()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnSp_Spxx = New System.Windows.Forms.Button()
        Me.btnSp_Bdjg = New System.Windows.Forms.Button()
        Me.btnSp_Spxz = New System.Windows.Forms.Button()
        Me.btnSp_Kcsy = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SplitContainer.Panel1.SuspendLayout()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSp_Pos
        '
        Me.btnSp_Pos.Image = My.Resources.Resources.btnStatSpxs32
        Me.btnSp_Pos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Pos.Location = New System.Drawing.Point(127, 359)
        Me.btnSp_Pos.Name = "btnSp_Pos"
        Me.btnSp_Pos.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Pos.TabIndex = 2
        Me.btnSp_Pos.Text = "商品销售"
        Me.btnSp_Pos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Pos.UseVisualStyleBackColor = True
        '
        'btnSp_Kcxx
        '
        Me.btnSp_Kcxx.Image = My.Resources.Resources.btnStat32
        Me.btnSp_Kcxx.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Kcxx.Location = New System.Drawing.Point(308, 317)
        Me.btnSp_Kcxx.Name = "btnSp_Kcxx"
        Me.btnSp_Kcxx.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Kcxx.TabIndex = 2
        Me.btnSp_Kcxx.Text = "库存信息"
        Me.btnSp_Kcxx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Kcxx.UseVisualStyleBackColor = True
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
        '
        'TreeView
        '
        Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView.FullRowSelect = True
        Me.TreeView.ImageIndex = 0
        Me.TreeView.ImageList = Me.ImageList1
        Me.TreeView.Location = New System.Drawing.Point(0, 0)
        Me.TreeView.Name = "TreeView"
        TreeNode1.ImageKey = "btnDownSp32.png"
        TreeNode1.Name = "HLP_SP_SPXZ"
        TreeNode1.Text = "商品信息下载"
        TreeNode2.ImageKey = "btnSpxxAdd.png"
        TreeNode2.Name = "HLP_SP_SPXX"
        TreeNode2.Text = "录入商品信息"
        TreeNode3.ImageKey = "btnMoney16.png"
        TreeNode3.Name = "HLP_SP_BDJG"
        TreeNode3.Text = "商品信息"
        TreeNode4.ImageKey = "btnSpjh32.png"
        TreeNode4.Name = "HLP_SP_JHXX"
        TreeNode4.Text = "商品进货信息"
        TreeNode5.ImageKey = "btnPos32.png"
        TreeNode5.Name = "HLP_SP_POS"
        TreeNode5.Text = "商品POS端"
        TreeNode6.ImageKey = "btnBsby32.png"
        TreeNode6.Name = "HLP_SP_KCSY"
        TreeNode6.Text = "库存报损报溢"
        TreeNode7.Name = "HLP_SP_FLOWMID"
        TreeNode7.Text = "中级流程"
        Me.TreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode7})
        Me.TreeView.SelectedImageIndex = 0
        Me.TreeView.ShowNodeToolTips = True
        Me.TreeView.Size = New System.Drawing.Size(159, 447)
        Me.TreeView.TabIndex = 0
        '
        'btnSp_Jhxx
        '
        Me.btnSp_Jhxx.Image = My.Resources.Resources.btnSpjh32
        Me.btnSp_Jhxx.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Jhxx.Location = New System.Drawing.Point(127, 278)
        Me.btnSp_Jhxx.Name = "btnSp_Jhxx"
        Me.btnSp_Jhxx.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Jhxx.TabIndex = 2
        Me.btnSp_Jhxx.Text = "商品进货"
        Me.btnSp_Jhxx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Jhxx.UseVisualStyleBackColor = True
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
        Me.SplitContainer.Panel2.Controls.Add(Me.RichTextBox1)
        Me.SplitContainer.Panel2.Controls.Add(Me.PictureBox5)
        Me.SplitContainer.Panel2.Controls.Add(Me.PictureBox3)
        Me.SplitContainer.Panel2.Controls.Add(Me.PictureBox4)
        Me.SplitContainer.Panel2.Controls.Add(Me.PictureBox2)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Pos)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Kcxx)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Spxx)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Bdjg)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Spxz)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Kcsy)
        Me.SplitContainer.Panel2.Controls.Add(Me.btnSp_Jhxx)
        Me.SplitContainer.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer.Size = New System.Drawing.Size(657, 447)
        Me.SplitContainer.SplitterDistance = 159
        Me.SplitContainer.TabIndex = 0
        Me.SplitContainer.Text = "SplitContainer1"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.ShortcutsEnabled = False
        Me.RichTextBox1.Size = New System.Drawing.Size(494, 83)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = "商品信息下载:示范商城提供超过百万的商品信息,商品种类包括:日用品、食品类、烟酒类、服装鞋帽类、书籍类等等" &
    vbLf & "示范商城系统不仅自动搜集商品信息，而且还充许用户上传符合条码规范的商品信息，并且自动共享"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.InitialImage = Nothing
        Me.PictureBox5.Location = New System.Drawing.Point(413, 154)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(51, 48)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 3
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(413, 317)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(51, 48)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.ErrorImage = Nothing
        Me.PictureBox4.InitialImage = Nothing
        Me.PictureBox4.Location = New System.Drawing.Point(238, 154)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(51, 48)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(238, 319)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(51, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'btnSp_Spxx
        '
        Me.btnSp_Spxx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSp_Spxx.Image = My.Resources.Resources.btnSpxxAdd
        Me.btnSp_Spxx.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Spxx.Location = New System.Drawing.Point(480, 135)
        Me.btnSp_Spxx.Name = "btnSp_Spxx"
        Me.btnSp_Spxx.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Spxx.TabIndex = 2
        Me.btnSp_Spxx.Text = "录入商品"
        Me.btnSp_Spxx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Spxx.UseVisualStyleBackColor = True
        '
        'btnSp_Bdjg
        '
        Me.btnSp_Bdjg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSp_Bdjg.Image = My.Resources.Resources.btnMoney32
        Me.btnSp_Bdjg.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSp_Bdjg.Location = New System.Drawing.Point(308, 154)
        Me.btnSp_Bdjg.Name = "btnSp_Bdjg"
        Me.btnSp_Bdjg.Size = New System.Drawing.Size(87, 53)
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
        Me.btnSp_Spxz.Location = New System.Drawing.Point(127, 135)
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
        Me.btnSp_Kcsy.Location = New System.Drawing.Point(480, 317)
        Me.btnSp_Kcsy.Name = "btnSp_Kcsy"
        Me.btnSp_Kcsy.Size = New System.Drawing.Size(87, 53)
        Me.btnSp_Kcsy.TabIndex = 2
        Me.btnSp_Kcsy.Text = "报损报溢"
        Me.btnSp_Kcsy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSp_Kcsy.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.mouse
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(494, 447)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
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
        Me.SplitContainer1.Size = New System.Drawing.Size(789, 447)
        Me.SplitContainer1.SplitterDistance = 657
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
        Me.WebBrowser1.Size = New System.Drawing.Size(128, 447)
        Me.WebBrowser1.TabIndex = 13
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'frmHelp_Mid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 447)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHelp_Mid"
        Me.Text = "中级流程"
        Me.SplitContainer.Panel1.ResumeLayout(False)
        Me.SplitContainer.Panel2.ResumeLayout(False)
        Me.SplitContainer.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSp_Pos As System.Windows.Forms.Button
    Friend WithEvents btnSp_Kcxx As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Friend WithEvents btnSp_Jhxx As System.Windows.Forms.Button
    Friend WithEvents SplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents btnSp_Spxz As System.Windows.Forms.Button
    Friend WithEvents btnSp_Bdjg As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSp_Spxx As System.Windows.Forms.Button
    Friend WithEvents btnSp_Kcsy As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
