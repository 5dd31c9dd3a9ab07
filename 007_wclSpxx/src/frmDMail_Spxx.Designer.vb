<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMail_Spxx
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDMail_Spxx))
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系人")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("供应商")
        Me.btnFind = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnHelp = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnSelect = New System.Windows.Forms.Button
        Me.tvVVInfo = New System.Windows.Forms.TreeView
        Me.btnSend = New System.Windows.Forms.Button
        Me.ckbSelect = New System.Windows.Forms.CheckBox
        Me.ckbSendPrice = New System.Windows.Forms.CheckBox
        Me.dgSpxx = New System.Windows.Forms.DataGridView
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSpxx2 = New libSpxx.dsSpxx
        Me.btnExit = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.txtVVReceive = New System.Windows.Forms.TextBox
        Me.gbxSplb = New System.Windows.Forms.GroupBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiMultSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.去多选ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UctvSpLB1 = New wclSpxx.uctvSpLB
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.操作IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.所属类别DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品条码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品简码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品单位DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.规格型号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品颜色DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.预设售价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.生产厂商DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2.SuspendLayout()
        Me.gbxSplb.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnFind
        '
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(189, 23)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(24, 23)
        Me.btnFind.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(17, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "查询条件"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(73, 24)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(110, 21)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Text = "输入条码|简码"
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
        Me.btnHelp.Location = New System.Drawing.Point(565, 14)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 44
        Me.btnHelp.UseVisualStyleBackColor = False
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
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnSelect)
        Me.GroupBox2.Controls.Add(Me.tvVVInfo)
        Me.GroupBox2.Controls.Add(Me.btnSend)
        Me.GroupBox2.Controls.Add(Me.ckbSelect)
        Me.GroupBox2.Controls.Add(Me.ckbSendPrice)
        Me.GroupBox2.Controls.Add(Me.btnHelp)
        Me.GroupBox2.Controls.Add(Me.dgSpxx)
        Me.GroupBox2.Controls.Add(Me.btnFind)
        Me.GroupBox2.Controls.Add(Me.btnExit)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtMemo)
        Me.GroupBox2.Controls.Add(Me.txtVVReceive)
        Me.GroupBox2.Controls.Add(Me.txtSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(178, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(605, 514)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "商品列表"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.BackgroundImage = My.Resources.Resources.btnDrop16
        Me.btnSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSelect.Location = New System.Drawing.Point(394, 23)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(24, 24)
        Me.btnSelect.TabIndex = 48
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'tvVVInfo
        '
        Me.tvVVInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvVVInfo.CheckBoxes = True
        Me.tvVVInfo.FullRowSelect = True
        Me.tvVVInfo.HotTracking = True
        Me.tvVVInfo.Location = New System.Drawing.Point(281, 51)
        Me.tvVVInfo.Name = "tvVVInfo"
        TreeNode3.Name = "VV_FRIEND"
        TreeNode3.Text = "联系人"
        TreeNode4.Name = "VV_SUPPLIER"
        TreeNode4.Text = "供应商"
        Me.tvVVInfo.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4})
        Me.tvVVInfo.Size = New System.Drawing.Size(110, 220)
        Me.tvVVInfo.TabIndex = 47
        Me.tvVVInfo.Visible = False
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSend.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSend", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSend.Location = New System.Drawing.Point(394, 54)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 46
        Me.btnSend.Text = My.MySettings.Default.btnSend
        Me.btnSend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'ckbSelect
        '
        Me.ckbSelect.AutoSize = True
        Me.ckbSelect.Location = New System.Drawing.Point(19, 61)
        Me.ckbSelect.Name = "ckbSelect"
        Me.ckbSelect.Size = New System.Drawing.Size(48, 16)
        Me.ckbSelect.TabIndex = 45
        Me.ckbSelect.Text = "全选"
        Me.ckbSelect.UseVisualStyleBackColor = True
        '
        'ckbSendPrice
        '
        Me.ckbSendPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbSendPrice.AutoSize = True
        Me.ckbSendPrice.Location = New System.Drawing.Point(478, 27)
        Me.ckbSendPrice.Name = "ckbSendPrice"
        Me.ckbSendPrice.Size = New System.Drawing.Size(72, 16)
        Me.ckbSendPrice.TabIndex = 45
        Me.ckbSendPrice.Text = "寄送价格"
        Me.ckbSendPrice.UseVisualStyleBackColor = True
        '
        'dgSpxx
        '
        Me.dgSpxx.AllowUserToAddRows = False
        Me.dgSpxx.AllowUserToDeleteRows = False
        Me.dgSpxx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSpxx.AutoGenerateColumns = False
        Me.dgSpxx.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSpxx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelect, Me.操作IDDataGridViewTextBoxColumn, Me.所属类别DataGridViewTextBoxColumn, Me.商品名称DataGridViewTextBoxColumn, Me.商品条码DataGridViewTextBoxColumn, Me.商品简码DataGridViewTextBoxColumn, Me.商品单位DataGridViewTextBoxColumn, Me.规格型号DataGridViewTextBoxColumn, Me.商品颜色DataGridViewTextBoxColumn, Me.预设售价DataGridViewTextBoxColumn, Me.生产厂商DataGridViewTextBoxColumn})
        Me.dgSpxx.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgSpxx.DataSource = Me.BindingSource1
        Me.dgSpxx.Location = New System.Drawing.Point(18, 83)
        Me.dgSpxx.Name = "dgSpxx"
        Me.dgSpxx.ReadOnly = True
        Me.dgSpxx.RowTemplate.Height = 23
        Me.dgSpxx.Size = New System.Drawing.Size(570, 423)
        Me.dgSpxx.TabIndex = 10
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
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.Location = New System.Drawing.Point(478, 54)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(133, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "留言"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(219, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "接收VV号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.Location = New System.Drawing.Point(189, 59)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(202, 21)
        Me.txtMemo.TabIndex = 0
        '
        'txtVVReceive
        '
        Me.txtVVReceive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVVReceive.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtVVReceive.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtVVReceive.Location = New System.Drawing.Point(281, 24)
        Me.txtVVReceive.Name = "txtVVReceive"
        Me.txtVVReceive.Size = New System.Drawing.Size(110, 21)
        Me.txtVVReceive.TabIndex = 0
        '
        'gbxSplb
        '
        Me.gbxSplb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxSplb.Controls.Add(Me.UctvSpLB1)
        Me.gbxSplb.Location = New System.Drawing.Point(12, 12)
        Me.gbxSplb.Name = "gbxSplb"
        Me.gbxSplb.Size = New System.Drawing.Size(160, 514)
        Me.gbxSplb.TabIndex = 2
        Me.gbxSplb.TabStop = False
        Me.gbxSplb.Text = "商品类别"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblHelp, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 529)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(793, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblHelp
        '
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(576, 17)
        Me.lblHelp.Spring = True
        Me.lblHelp.Text = "帮助"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMultSelect, Me.去多选ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiMultSelect
        '
        Me.tsmiMultSelect.Name = "tsmiMultSelect"
        Me.tsmiMultSelect.Size = New System.Drawing.Size(110, 22)
        Me.tsmiMultSelect.Text = "多选"
        '
        '去多选ToolStripMenuItem
        '
        Me.去多选ToolStripMenuItem.Name = "去多选ToolStripMenuItem"
        Me.去多选ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.去多选ToolStripMenuItem.Text = "去多选"
        '
        'UctvSpLB1
        '
        Me.UctvSpLB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UctvSpLB1.Location = New System.Drawing.Point(3, 17)
        Me.UctvSpLB1.Name = "UctvSpLB1"
        Me.UctvSpLB1.Size = New System.Drawing.Size(154, 494)
        Me.UctvSpLB1.TabIndex = 2
        '
        'colSelect
        '
        Me.colSelect.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colSelect.HeaderText = "选择"
        Me.colSelect.Name = "colSelect"
        Me.colSelect.ReadOnly = True
        Me.colSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSelect.Width = 35
        '
        '操作IDDataGridViewTextBoxColumn
        '
        Me.操作IDDataGridViewTextBoxColumn.DataPropertyName = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.HeaderText = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.Name = "操作IDDataGridViewTextBoxColumn"
        Me.操作IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        '所属类别DataGridViewTextBoxColumn
        '
        Me.所属类别DataGridViewTextBoxColumn.DataPropertyName = "所属类别"
        Me.所属类别DataGridViewTextBoxColumn.HeaderText = "所属类别"
        Me.所属类别DataGridViewTextBoxColumn.Name = "所属类别DataGridViewTextBoxColumn"
        Me.所属类别DataGridViewTextBoxColumn.ReadOnly = True
        '
        '商品名称DataGridViewTextBoxColumn
        '
        Me.商品名称DataGridViewTextBoxColumn.DataPropertyName = "商品名称"
        Me.商品名称DataGridViewTextBoxColumn.HeaderText = "商品名称"
        Me.商品名称DataGridViewTextBoxColumn.Name = "商品名称DataGridViewTextBoxColumn"
        Me.商品名称DataGridViewTextBoxColumn.ReadOnly = True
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
        '
        '商品单位DataGridViewTextBoxColumn
        '
        Me.商品单位DataGridViewTextBoxColumn.DataPropertyName = "商品单位"
        Me.商品单位DataGridViewTextBoxColumn.HeaderText = "商品单位"
        Me.商品单位DataGridViewTextBoxColumn.Name = "商品单位DataGridViewTextBoxColumn"
        Me.商品单位DataGridViewTextBoxColumn.ReadOnly = True
        '
        '规格型号DataGridViewTextBoxColumn
        '
        Me.规格型号DataGridViewTextBoxColumn.DataPropertyName = "规格型号"
        Me.规格型号DataGridViewTextBoxColumn.HeaderText = "规格型号"
        Me.规格型号DataGridViewTextBoxColumn.Name = "规格型号DataGridViewTextBoxColumn"
        Me.规格型号DataGridViewTextBoxColumn.ReadOnly = True
        '
        '商品颜色DataGridViewTextBoxColumn
        '
        Me.商品颜色DataGridViewTextBoxColumn.DataPropertyName = "商品颜色"
        Me.商品颜色DataGridViewTextBoxColumn.HeaderText = "商品颜色"
        Me.商品颜色DataGridViewTextBoxColumn.Name = "商品颜色DataGridViewTextBoxColumn"
        Me.商品颜色DataGridViewTextBoxColumn.ReadOnly = True
        '
        '预设售价DataGridViewTextBoxColumn
        '
        Me.预设售价DataGridViewTextBoxColumn.DataPropertyName = "预设售价"
        Me.预设售价DataGridViewTextBoxColumn.HeaderText = "预设售价"
        Me.预设售价DataGridViewTextBoxColumn.Name = "预设售价DataGridViewTextBoxColumn"
        Me.预设售价DataGridViewTextBoxColumn.ReadOnly = True
        '
        '生产厂商DataGridViewTextBoxColumn
        '
        Me.生产厂商DataGridViewTextBoxColumn.DataPropertyName = "生产厂商"
        Me.生产厂商DataGridViewTextBoxColumn.HeaderText = "生产厂商"
        Me.生产厂商DataGridViewTextBoxColumn.Name = "生产厂商DataGridViewTextBoxColumn"
        Me.生产厂商DataGridViewTextBoxColumn.ReadOnly = True
        '
        'frmDMail_Spxx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 551)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.gbxSplb)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDMail_Spxx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "寄送商品信息"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbxSplb.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DsSpxx2 As libSpxx.dsSpxx
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents gbxSplb As System.Windows.Forms.GroupBox
    Friend WithEvents ckbSendPrice As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVVReceive As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents ckbSelect As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tvVVInfo As System.Windows.Forms.TreeView
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents UctvSpLB1 As wclSpxx.uctvSpLB
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiMultSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 去多选ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 操作IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所属类别DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品条码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品简码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品单位DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 规格型号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品颜色DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 预设售价DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 生产厂商DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
