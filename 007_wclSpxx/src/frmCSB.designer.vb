<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCSB
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnImp As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents DsCsb1 As libSpxx.dsCsb

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

   
#Region "Windows 窗体设计器生成的代码"
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents popMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents miAdd As System.Windows.Forms.MenuItem
    Friend WithEvents miDel As System.Windows.Forms.MenuItem
    Friend WithEvents miModi As System.Windows.Forms.MenuItem
    Friend WithEvents lvPara As System.Windows.Forms.ListView
    Friend WithEvents tvType As System.Windows.Forms.TreeView
    Friend WithEvents popPara As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuParaAdd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDel As System.Windows.Forms.MenuItem
    Friend WithEvents mnuModi As System.Windows.Forms.MenuItem
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCSB))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品类别")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("计量单位", 0, 1)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("商品颜色", 0, 1)
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("所有代码", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lvPara = New System.Windows.Forms.ListView
        Me.popPara = New System.Windows.Forms.ContextMenu
        Me.mnuParaAdd = New System.Windows.Forms.MenuItem
        Me.mnuDel = New System.Windows.Forms.MenuItem
        Me.mnuModi = New System.Windows.Forms.MenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnImp = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.tvType = New System.Windows.Forms.TreeView
        Me.popMenu = New System.Windows.Forms.ContextMenu
        Me.miAdd = New System.Windows.Forms.MenuItem
        Me.miModi = New System.Windows.Forms.MenuItem
        Me.miDel = New System.Windows.Forms.MenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.DsCsb1 = New libSpxx.dsCsb
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "代码"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "名称"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "备注"
        Me.ColumnHeader3.Width = 200
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(676, 579)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lvPara)
        Me.GroupBox2.Location = New System.Drawing.Point(168, 81)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 486)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'lvPara
        '
        Me.lvPara.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvPara.ContextMenu = Me.popPara
        Me.lvPara.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPara.FullRowSelect = True
        Me.lvPara.HideSelection = False
        Me.lvPara.LabelWrap = False
        Me.lvPara.Location = New System.Drawing.Point(3, 17)
        Me.lvPara.Name = "lvPara"
        Me.lvPara.Size = New System.Drawing.Size(490, 466)
        Me.lvPara.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvPara.TabIndex = 2
        Me.lvPara.UseCompatibleStateImageBehavior = False
        Me.lvPara.View = System.Windows.Forms.View.Details
        '
        'popPara
        '
        Me.popPara.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuParaAdd, Me.mnuDel, Me.mnuModi})
        '
        'mnuParaAdd
        '
        Me.mnuParaAdd.Index = 0
        Me.mnuParaAdd.Text = "添加参数"
        '
        'mnuDel
        '
        Me.mnuDel.Index = 1
        Me.mnuDel.Text = "删除参数"
        '
        'mnuModi
        '
        Me.mnuModi.Index = 2
        Me.mnuModi.Text = "修改参数"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnImp)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnEdit)
        Me.GroupBox1.Controls.Add(Me.btnDel)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Location = New System.Drawing.Point(170, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 62)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'btnImp
        '
        Me.btnImp.BackgroundImage = My.Resources.Resources.btnDown16
        Me.btnImp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnImp.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnImport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnImp.Enabled = False
        Me.btnImp.Location = New System.Drawing.Point(28, 20)
        Me.btnImp.Name = "btnImp"
        Me.btnImp.Size = New System.Drawing.Size(75, 23)
        Me.btnImp.TabIndex = 5
        Me.btnImp.Text = My.MySettings.Default.btnImport
        Me.btnImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImp.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.Location = New System.Drawing.Point(358, 20)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEdit
        '
        Me.btnEdit.BackgroundImage = My.Resources.Resources.btnEdit16
        Me.btnEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnModi", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnEdit.Location = New System.Drawing.Point(190, 20)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.Text = My.MySettings.Default.btnModi
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDel
        '
        Me.btnDel.BackgroundImage = My.Resources.Resources.btnDel16
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnDel", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnDel.Location = New System.Drawing.Point(274, 20)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 23)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = My.MySettings.Default.btnDel
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = My.Resources.Resources.btnAdd16
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAdd.Location = New System.Drawing.Point(109, 20)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = My.MySettings.Default.btnAdd
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Splitter1
        '
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Location = New System.Drawing.Point(162, 1)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 577)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(161, 577)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.tvType)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(142, 551)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "请选择分类"
        '
        'tvType
        '
        Me.tvType.ContextMenu = Me.popMenu
        Me.tvType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvType.ImageIndex = 0
        Me.tvType.ImageList = Me.ImageList1
        Me.tvType.Location = New System.Drawing.Point(3, 17)
        Me.tvType.Name = "tvType"
        TreeNode1.Name = ""
        TreeNode1.Text = "商品类别"
        TreeNode2.ImageIndex = 0
        TreeNode2.Name = ""
        TreeNode2.SelectedImageIndex = 1
        TreeNode2.Text = "计量单位"
        TreeNode3.ImageIndex = 0
        TreeNode3.Name = ""
        TreeNode3.SelectedImageIndex = 1
        TreeNode3.Text = "商品颜色"
        TreeNode4.Name = ""
        TreeNode4.Text = "所有代码"
        Me.tvType.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode4})
        Me.tvType.SelectedImageIndex = 0
        Me.tvType.Size = New System.Drawing.Size(136, 531)
        Me.tvType.TabIndex = 0
        '
        'popMenu
        '
        Me.popMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miAdd, Me.miModi, Me.miDel})
        '
        'miAdd
        '
        Me.miAdd.Index = 0
        Me.miAdd.Text = "添加参数"
        '
        'miModi
        '
        Me.miModi.Index = 1
        Me.miModi.Text = "修改参数"
        '
        'miDel
        '
        Me.miDel.Index = 2
        Me.miDel.Text = "删除参数"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblHelp, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 578)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(676, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblHelp
        '
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(459, 17)
        Me.lblHelp.Spring = True
        Me.lblHelp.Text = "帮助"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'DsCsb1
        '
        Me.DsCsb1.DataSetName = "dsCsb"
        Me.DsCsb1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmCSB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(676, 600)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmCSB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "代码管理"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
