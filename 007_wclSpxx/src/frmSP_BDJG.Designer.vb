<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_BDJG
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSP_BDJG))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加分类AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.刷新RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.目录清理DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSpxx2 = New libSpxx.dsSpxx
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.删除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.调价EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.添加普通商品AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.添加零称商品LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改商品信息MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.导入商品信息IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExportSpxxMb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAddLc = New System.Windows.Forms.Button
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.普通商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.零称商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.gbxSplb = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.dgSpxx = New System.Windows.Forms.DataGridView
        Me.操作IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.所属类别DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品条码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品简码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品单位DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.规格型号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品颜色DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.预设售价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.库存下限 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.生产厂商DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnFind = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnModi = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.gbxSplb.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.BindingNavigator1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加分类AToolStripMenuItem, Me.刷新RToolStripMenuItem, Me.目录清理DToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(137, 70)
        '
        '添加分类AToolStripMenuItem
        '
        Me.添加分类AToolStripMenuItem.Name = "添加分类AToolStripMenuItem"
        Me.添加分类AToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.添加分类AToolStripMenuItem.Text = "添加分类(&A)"
        '
        '刷新RToolStripMenuItem
        '
        Me.刷新RToolStripMenuItem.Name = "刷新RToolStripMenuItem"
        Me.刷新RToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.刷新RToolStripMenuItem.Text = "刷新目录(&R)"
        '
        '目录清理DToolStripMenuItem
        '
        Me.目录清理DToolStripMenuItem.Name = "目录清理DToolStripMenuItem"
        Me.目录清理DToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.目录清理DToolStripMenuItem.Text = "目录清理(&D)"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "商品信息"
        Me.BindingSource1.DataSource = Me.DsSpxx2
        '
        'DsSpxx2
        '
        Me.DsSpxx2.DataSetName = "dsSpxx"
        Me.DsSpxx2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsSpxx2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectAll, Me.删除DToolStripMenuItem, Me.调价EToolStripMenuItem, Me.添加普通商品AToolStripMenuItem, Me.添加零称商品LToolStripMenuItem, Me.修改商品信息MToolStripMenuItem, Me.导入商品信息IToolStripMenuItem, Me.mnuExportSpxxMb})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(185, 180)
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.Size = New System.Drawing.Size(184, 22)
        Me.mnuSelectAll.Text = "全选(&A)"
        '
        '删除DToolStripMenuItem
        '
        Me.删除DToolStripMenuItem.Name = "删除DToolStripMenuItem"
        Me.删除DToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.删除DToolStripMenuItem.Text = "删除(&D)"
        '
        '调价EToolStripMenuItem
        '
        Me.调价EToolStripMenuItem.Name = "调价EToolStripMenuItem"
        Me.调价EToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.调价EToolStripMenuItem.Text = My.MySettings.Default.btnPrice
        '
        '添加普通商品AToolStripMenuItem
        '
        Me.添加普通商品AToolStripMenuItem.Name = "添加普通商品AToolStripMenuItem"
        Me.添加普通商品AToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.添加普通商品AToolStripMenuItem.Text = "添加普通商品(&A)"
        '
        '添加零称商品LToolStripMenuItem
        '
        Me.添加零称商品LToolStripMenuItem.Name = "添加零称商品LToolStripMenuItem"
        Me.添加零称商品LToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.添加零称商品LToolStripMenuItem.Text = "添加零称商品(&L)"
        '
        '修改商品信息MToolStripMenuItem
        '
        Me.修改商品信息MToolStripMenuItem.Name = "修改商品信息MToolStripMenuItem"
        Me.修改商品信息MToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.修改商品信息MToolStripMenuItem.Text = "修改商品信息(&M)"
        '
        '导入商品信息IToolStripMenuItem
        '
        Me.导入商品信息IToolStripMenuItem.Name = "导入商品信息IToolStripMenuItem"
        Me.导入商品信息IToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.导入商品信息IToolStripMenuItem.Text = "导入商品信息(&I)"
        '
        'mnuExportSpxxMb
        '
        Me.mnuExportSpxxMb.Name = "mnuExportSpxxMb"
        Me.mnuExportSpxxMb.Size = New System.Drawing.Size(184, 22)
        Me.mnuExportSpxxMb.Text = "导出商品信息模板(&B)"
        '
        'btnAddLc
        '
        Me.btnAddLc.BackgroundImage = My.Resources.Resources.btnAdd16
        Me.btnAddLc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddLc.Location = New System.Drawing.Point(348, 20)
        Me.btnAddLc.Name = "btnAddLc"
        Me.btnAddLc.Size = New System.Drawing.Size(75, 23)
        Me.btnAddLc.TabIndex = 2
        Me.btnAddLc.Tag = "增加零称商品信息"
        Me.btnAddLc.Text = "零称(&L)"
        Me.btnAddLc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnAddLc, "增加零称类的商品信息")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.普通商品ToolStripMenuItem, Me.零称商品ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(119, 48)
        '
        '普通商品ToolStripMenuItem
        '
        Me.普通商品ToolStripMenuItem.Name = "普通商品ToolStripMenuItem"
        Me.普通商品ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.普通商品ToolStripMenuItem.Text = "普通商品"
        '
        '零称商品ToolStripMenuItem
        '
        Me.零称商品ToolStripMenuItem.Name = "零称商品ToolStripMenuItem"
        Me.零称商品ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.零称商品ToolStripMenuItem.Text = "零称商品"
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.Size = New System.Drawing.Size(846, 530)
        '
        'gbxSplb
        '
        Me.gbxSplb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxSplb.Controls.Add(Me.TableLayoutPanel1)
        Me.gbxSplb.Location = New System.Drawing.Point(16, 61)
        Me.gbxSplb.Name = "gbxSplb"
        Me.gbxSplb.Size = New System.Drawing.Size(160, 480)
        Me.gbxSplb.TabIndex = 0
        Me.gbxSplb.TabStop = False
        Me.gbxSplb.Text = "商品类别"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TreeView1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.86139!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(154, 460)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'TreeView1
        '
        Me.TreeView1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.ImageIndex = 3
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(3, 28)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 4
        Me.TreeView1.Size = New System.Drawing.Size(148, 429)
        Me.TreeView1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(154, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.btnAdd16
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "添加分类"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.btnDoctor32
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "刷新商品分类"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.btnEdit16
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "商品分类清理"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.BindingNavigator1)
        Me.GroupBox2.Controls.Add(Me.dgSpxx)
        Me.GroupBox2.Controls.Add(Me.btnFind)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(184, 61)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(646, 480)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "商品列表"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BindingNavigator1.BindingSource = Me.BindingSource1
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(519, 18)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(110, 25)
        Me.BindingNavigator1.TabIndex = 46
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "移到第一条记录"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "移到上一条记录"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "移到下一条记录"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "移到最后一条记录"
        '
        'dgSpxx
        '
        Me.dgSpxx.AllowUserToAddRows = False
        Me.dgSpxx.AllowUserToDeleteRows = False
        Me.dgSpxx.AllowUserToOrderColumns = True
        Me.dgSpxx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSpxx.AutoGenerateColumns = False
        Me.dgSpxx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.操作IDDataGridViewTextBoxColumn, Me.所属类别DataGridViewTextBoxColumn, Me.商品名称DataGridViewTextBoxColumn, Me.商品条码DataGridViewTextBoxColumn, Me.商品简码DataGridViewTextBoxColumn, Me.商品单位DataGridViewTextBoxColumn, Me.规格型号DataGridViewTextBoxColumn, Me.商品颜色DataGridViewTextBoxColumn, Me.预设售价DataGridViewTextBoxColumn, Me.库存下限, Me.生产厂商DataGridViewTextBoxColumn})
        Me.dgSpxx.ContextMenuStrip = Me.ContextMenuStrip3
        Me.dgSpxx.DataSource = Me.BindingSource1
        Me.dgSpxx.Location = New System.Drawing.Point(18, 47)
        Me.dgSpxx.Name = "dgSpxx"
        Me.dgSpxx.ReadOnly = True
        Me.dgSpxx.RowTemplate.Height = 23
        Me.dgSpxx.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSpxx.Size = New System.Drawing.Size(611, 424)
        Me.dgSpxx.TabIndex = 10
        '
        '操作IDDataGridViewTextBoxColumn
        '
        Me.操作IDDataGridViewTextBoxColumn.DataPropertyName = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.HeaderText = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.Name = "操作IDDataGridViewTextBoxColumn"
        Me.操作IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.操作IDDataGridViewTextBoxColumn.Width = 66
        '
        '所属类别DataGridViewTextBoxColumn
        '
        Me.所属类别DataGridViewTextBoxColumn.DataPropertyName = "所属类别"
        Me.所属类别DataGridViewTextBoxColumn.HeaderText = "所属类别"
        Me.所属类别DataGridViewTextBoxColumn.Name = "所属类别DataGridViewTextBoxColumn"
        Me.所属类别DataGridViewTextBoxColumn.ReadOnly = True
        Me.所属类别DataGridViewTextBoxColumn.Width = 65
        '
        '商品名称DataGridViewTextBoxColumn
        '
        Me.商品名称DataGridViewTextBoxColumn.DataPropertyName = "商品名称"
        Me.商品名称DataGridViewTextBoxColumn.HeaderText = "商品名称"
        Me.商品名称DataGridViewTextBoxColumn.Name = "商品名称DataGridViewTextBoxColumn"
        Me.商品名称DataGridViewTextBoxColumn.ReadOnly = True
        Me.商品名称DataGridViewTextBoxColumn.Width = 120
        '
        '商品条码DataGridViewTextBoxColumn
        '
        Me.商品条码DataGridViewTextBoxColumn.DataPropertyName = "商品条码"
        Me.商品条码DataGridViewTextBoxColumn.HeaderText = "商品条码"
        Me.商品条码DataGridViewTextBoxColumn.Name = "商品条码DataGridViewTextBoxColumn"
        Me.商品条码DataGridViewTextBoxColumn.ReadOnly = True
        '
        '商品简码DataGridViewTextBoxColumn
        '
        Me.商品简码DataGridViewTextBoxColumn.DataPropertyName = "商品简码"
        Me.商品简码DataGridViewTextBoxColumn.HeaderText = "商品简码"
        Me.商品简码DataGridViewTextBoxColumn.Name = "商品简码DataGridViewTextBoxColumn"
        Me.商品简码DataGridViewTextBoxColumn.ReadOnly = True
        Me.商品简码DataGridViewTextBoxColumn.Width = 78
        '
        '商品单位DataGridViewTextBoxColumn
        '
        Me.商品单位DataGridViewTextBoxColumn.DataPropertyName = "商品单位"
        Me.商品单位DataGridViewTextBoxColumn.HeaderText = "商品单位"
        Me.商品单位DataGridViewTextBoxColumn.Name = "商品单位DataGridViewTextBoxColumn"
        Me.商品单位DataGridViewTextBoxColumn.ReadOnly = True
        Me.商品单位DataGridViewTextBoxColumn.Width = 78
        '
        '规格型号DataGridViewTextBoxColumn
        '
        Me.规格型号DataGridViewTextBoxColumn.DataPropertyName = "规格型号"
        Me.规格型号DataGridViewTextBoxColumn.HeaderText = "规格型号"
        Me.规格型号DataGridViewTextBoxColumn.Name = "规格型号DataGridViewTextBoxColumn"
        Me.规格型号DataGridViewTextBoxColumn.ReadOnly = True
        Me.规格型号DataGridViewTextBoxColumn.Width = 78
        '
        '商品颜色DataGridViewTextBoxColumn
        '
        Me.商品颜色DataGridViewTextBoxColumn.DataPropertyName = "商品颜色"
        Me.商品颜色DataGridViewTextBoxColumn.HeaderText = "商品颜色"
        Me.商品颜色DataGridViewTextBoxColumn.Name = "商品颜色DataGridViewTextBoxColumn"
        Me.商品颜色DataGridViewTextBoxColumn.ReadOnly = True
        Me.商品颜色DataGridViewTextBoxColumn.Width = 78
        '
        '预设售价DataGridViewTextBoxColumn
        '
        Me.预设售价DataGridViewTextBoxColumn.DataPropertyName = "预设售价"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "C2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.预设售价DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.预设售价DataGridViewTextBoxColumn.HeaderText = "预设售价"
        Me.预设售价DataGridViewTextBoxColumn.MaxInputLength = 10
        Me.预设售价DataGridViewTextBoxColumn.Name = "预设售价DataGridViewTextBoxColumn"
        Me.预设售价DataGridViewTextBoxColumn.ReadOnly = True
        Me.预设售价DataGridViewTextBoxColumn.ToolTipText = "预设售价"
        Me.预设售价DataGridViewTextBoxColumn.Width = 78
        '
        '库存下限
        '
        Me.库存下限.DataPropertyName = "库存下限"
        Me.库存下限.HeaderText = "库存下限"
        Me.库存下限.Name = "库存下限"
        Me.库存下限.ReadOnly = True
        Me.库存下限.Width = 78
        '
        '生产厂商DataGridViewTextBoxColumn
        '
        Me.生产厂商DataGridViewTextBoxColumn.DataPropertyName = "生产厂商"
        Me.生产厂商DataGridViewTextBoxColumn.HeaderText = "生产厂商"
        Me.生产厂商DataGridViewTextBoxColumn.Name = "生产厂商DataGridViewTextBoxColumn"
        Me.生产厂商DataGridViewTextBoxColumn.ReadOnly = True
        Me.生产厂商DataGridViewTextBoxColumn.Width = 78
        '
        'btnFind
        '
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(280, 18)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(24, 23)
        Me.btnFind.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "查询条件"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(72, 18)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(192, 21)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Text = "输入条码|名称"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnEdit)
        Me.GroupBox1.Controls.Add(Me.btnImport)
        Me.GroupBox1.Controls.Add(Me.btnDel)
        Me.GroupBox1.Controls.Add(Me.btnHelp)
        Me.GroupBox1.Controls.Add(Me.btnModi)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.btnAddLc)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(818, 56)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'btnEdit
        '
        Me.btnEdit.BackgroundImage = My.Resources.Resources.btnMoney16
        Me.btnEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnPrice", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnEdit.Location = New System.Drawing.Point(182, 20)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = My.MySettings.Default.btnPrice
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnImport
        '
        Me.btnImport.BackgroundImage = My.Resources.Resources.btnDrop16
        Me.btnImport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnImport.Location = New System.Drawing.Point(597, 20)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 45
        Me.btnImport.Text = "导入(&I)"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.BackgroundImage = My.Resources.Resources.btnDel16
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnDel", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnDel.Location = New System.Drawing.Point(514, 20)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 23)
        Me.btnDel.TabIndex = 2
        Me.btnDel.Text = My.MySettings.Default.btnDel
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.AutoEllipsis = True
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.BackgroundImage = My.Resources.Resources.btnHelp32
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ForeColor = System.Drawing.Color.Transparent
        Me.btnHelp.Location = New System.Drawing.Point(778, 15)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 44
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnModi
        '
        Me.btnModi.BackgroundImage = My.Resources.Resources.btnEdit16
        Me.btnModi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnModi.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnModi", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnModi.Location = New System.Drawing.Point(431, 20)
        Me.btnModi.Name = "btnModi"
        Me.btnModi.Size = New System.Drawing.Size(75, 23)
        Me.btnModi.TabIndex = 2
        Me.btnModi.Text = My.MySettings.Default.btnModi
        Me.btnModi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = My.Resources.Resources.btnAdd16
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAdd.Location = New System.Drawing.Point(265, 20)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = My.MySettings.Default.btnAdd
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.Location = New System.Drawing.Point(680, 20)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.AutoScroll = True
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.GroupBox2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.gbxSplb)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(846, 555)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(846, 555)
        Me.ToolStripContainer1.TabIndex = 5
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        Me.ToolStripContainer1.TopToolStripPanelVisible = False
        '
        'frmSP_BDJG
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(846, 555)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSP_BDJG"
        Me.Text = "商品信息"
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.gbxSplb.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 普通商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 零称商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DsSpxx2 As libSpxx.dsSpxx
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加分类AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刷新RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 调价EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加普通商品AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加零称商品LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改商品信息MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导入商品信息IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExportSpxxMb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 目录清理DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents gbxSplb As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Public WithEvents dgSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents 操作IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所属类别DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品条码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品简码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品单位DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 规格型号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品颜色DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 预设售价DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 库存下限 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 生产厂商DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnModi As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnAddLc As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
