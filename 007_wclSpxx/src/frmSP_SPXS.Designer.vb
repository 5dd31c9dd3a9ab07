<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_SPXS
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系人")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("供应商")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSP_SPXS))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.dtpSale = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSelect = New System.Windows.Forms.Button
        Me.tvVVInfo = New System.Windows.Forms.TreeView
        Me.lblCzid = New System.Windows.Forms.TextBox
        Me.txtVVReceive = New System.Windows.Forms.TextBox
        Me.mnuOp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除当前DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lblJe = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSl = New System.Windows.Forms.TextBox
        Me.txtSpbm = New System.Windows.Forms.TextBox
        Me.btnQrySpxx = New System.Windows.Forms.Button
        Me.pnlR1T1 = New System.Windows.Forms.Panel
        Me.lblUser = New System.Windows.Forms.Label
        Me.lblOper = New System.Windows.Forms.Label
        Me.btnSend = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnSale = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dgMain = New System.Windows.Forms.DataGridView
        Me.操作IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.销售操作IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品操作IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.销售单价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.打折率DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.折后金额DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.销售数量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.销售总金额DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作时间DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.删除标志DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.是否不积分DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DsSpxs1 = New libSpxx.dsSpxs
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.mnuOp.SuspendLayout()
        Me.pnlR1T1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 382)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(756, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'dtpSale
        '
        Me.dtpSale.Location = New System.Drawing.Point(339, 18)
        Me.dtpSale.Name = "dtpSale"
        Me.dtpSale.Size = New System.Drawing.Size(116, 21)
        Me.dtpSale.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(303, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "日期:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "销售单号:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(462, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "选择客户:"
        '
        'btnSelect
        '
        Me.btnSelect.BackgroundImage = My.Resources.Resources.btnDrop16
        Me.btnSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSelect.Location = New System.Drawing.Point(672, 20)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(24, 24)
        Me.btnSelect.TabIndex = 51
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'tvVVInfo
        '
        Me.tvVVInfo.FullRowSelect = True
        Me.tvVVInfo.HotTracking = True
        Me.tvVVInfo.Location = New System.Drawing.Point(571, 100)
        Me.tvVVInfo.Name = "tvVVInfo"
        TreeNode1.Name = "VV_FRIEND"
        TreeNode1.Text = "联系人"
        TreeNode2.Name = "VV_SUPPLIER"
        TreeNode2.Text = "供应商"
        Me.tvVVInfo.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2})
        Me.tvVVInfo.Size = New System.Drawing.Size(195, 220)
        Me.tvVVInfo.TabIndex = 50
        Me.tvVVInfo.Visible = False
        '
        'lblCzid
        '
        Me.lblCzid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.lblCzid.BackColor = System.Drawing.SystemColors.Info
        Me.lblCzid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCzid.Enabled = False
        Me.lblCzid.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.lblCzid.Location = New System.Drawing.Point(77, 20)
        Me.lblCzid.Name = "lblCzid"
        Me.lblCzid.Size = New System.Drawing.Size(212, 21)
        Me.lblCzid.TabIndex = 0
        '
        'txtVVReceive
        '
        Me.txtVVReceive.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtVVReceive.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtVVReceive.Location = New System.Drawing.Point(521, 19)
        Me.txtVVReceive.Name = "txtVVReceive"
        Me.txtVVReceive.Size = New System.Drawing.Size(141, 21)
        Me.txtVVReceive.TabIndex = 12
        '
        'mnuOp
        '
        Me.mnuOp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除当前DToolStripMenuItem})
        Me.mnuOp.Name = "mnuOp"
        Me.mnuOp.Size = New System.Drawing.Size(154, 26)
        '
        '删除当前DToolStripMenuItem
        '
        Me.删除当前DToolStripMenuItem.Name = "删除当前DToolStripMenuItem"
        Me.删除当前DToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.删除当前DToolStripMenuItem.Text = "删除当前行(&D)"
        '
        'lblJe
        '
        Me.lblJe.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJe.ForeColor = System.Drawing.Color.Red
        Me.lblJe.Location = New System.Drawing.Point(6, 217)
        Me.lblJe.Name = "lblJe"
        Me.lblJe.Size = New System.Drawing.Size(170, 35)
        Me.lblJe.TabIndex = 53
        Me.lblJe.Text = "0.00"
        Me.lblJe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "合计金额:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "销售数量:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 12)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "商品条码或简码:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtSl
        '
        Me.txtSl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtSl.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSl.Location = New System.Drawing.Point(6, 84)
        Me.txtSl.Name = "txtSl"
        Me.txtSl.Size = New System.Drawing.Size(100, 21)
        Me.txtSl.TabIndex = 2
        Me.txtSl.Text = "1"
        '
        'txtSpbm
        '
        Me.txtSpbm.AcceptsTab = True
        Me.txtSpbm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpbm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtSpbm.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSpbm.Location = New System.Drawing.Point(6, 36)
        Me.txtSpbm.Name = "txtSpbm"
        Me.txtSpbm.Size = New System.Drawing.Size(140, 21)
        Me.txtSpbm.TabIndex = 0
        '
        'btnQrySpxx
        '
        Me.btnQrySpxx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQrySpxx.BackgroundImage = My.Resources.Resources.btnDrop16
        Me.btnQrySpxx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnQrySpxx.Location = New System.Drawing.Point(152, 34)
        Me.btnQrySpxx.Name = "btnQrySpxx"
        Me.btnQrySpxx.Size = New System.Drawing.Size(24, 24)
        Me.btnQrySpxx.TabIndex = 1
        Me.btnQrySpxx.UseVisualStyleBackColor = True
        '
        'pnlR1T1
        '
        Me.pnlR1T1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlR1T1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlR1T1.Controls.Add(Me.lblUser)
        Me.pnlR1T1.Controls.Add(Me.lblOper)
        Me.pnlR1T1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlR1T1.Location = New System.Drawing.Point(559, 8)
        Me.pnlR1T1.Name = "pnlR1T1"
        Me.pnlR1T1.Size = New System.Drawing.Size(179, 47)
        Me.pnlR1T1.TabIndex = 104
        '
        'lblUser
        '
        Me.lblUser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUser.Location = New System.Drawing.Point(3, 19)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(165, 16)
        Me.lblUser.TabIndex = 4
        Me.lblUser.Text = "10000(等级:3)"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOper
        '
        Me.lblOper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOper.AutoSize = True
        Me.lblOper.Location = New System.Drawing.Point(3, 6)
        Me.lblOper.Name = "lblOper"
        Me.lblOper.Size = New System.Drawing.Size(47, 12)
        Me.lblOper.TabIndex = 3
        Me.lblOper.Text = "收银员:"
        Me.lblOper.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSend
        '
        Me.btnSend.BackgroundImage = My.Resources.Resources.btnRight16
        Me.btnSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSend.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSend", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSend.Location = New System.Drawing.Point(196, 15)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 2
        Me.btnSend.Text = My.MySettings.Default.btnSend
        Me.btnSend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSend.UseVisualStyleBackColor = True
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
        Me.btnHelp.Location = New System.Drawing.Point(497, 11)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 48
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackgroundImage = My.Resources.Resources.btnAdd16
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPrint.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnPrint", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnPrint.Location = New System.Drawing.Point(121, 15)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = My.MySettings.Default.btnPrint
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClear
        '
        Me.btnClear.BackgroundImage = My.Resources.Resources.btnDel16
        Me.btnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClear.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClear", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClear.Location = New System.Drawing.Point(346, 15)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = My.MySettings.Default.btnClear
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnNext
        '
        Me.btnNext.BackgroundImage = My.Resources.Resources.btnAdd16
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnNext.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnNext", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnNext.Location = New System.Drawing.Point(271, 15)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = My.MySettings.Default.btnNext
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSale
        '
        Me.btnSale.BackgroundImage = My.Resources.Resources.btnAdd16
        Me.btnSale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSale.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSale", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSale.Location = New System.Drawing.Point(46, 15)
        Me.btnSale.Name = "btnSale"
        Me.btnSale.Size = New System.Drawing.Size(75, 23)
        Me.btnSale.TabIndex = 0
        Me.btnSale.Text = My.MySettings.Default.btnSale
        Me.btnSale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.Location = New System.Drawing.Point(421, 15)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.btnSend)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnSale)
        Me.GroupBox1.Controls.Add(Me.btnHelp)
        Me.GroupBox1.Controls.Add(Me.btnNext)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(537, 53)
        Me.GroupBox1.TabIndex = 105
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblJe)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtSl)
        Me.GroupBox2.Controls.Add(Me.btnQrySpxx)
        Me.GroupBox2.Controls.Add(Me.txtSpbm)
        Me.GroupBox2.Location = New System.Drawing.Point(560, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(182, 271)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.dgMain)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(537, 273)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        '
        'dgMain
        '
        Me.dgMain.AllowUserToAddRows = False
        Me.dgMain.AllowUserToDeleteRows = False
        Me.dgMain.AutoGenerateColumns = False
        Me.dgMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.操作IDDataGridViewTextBoxColumn, Me.销售操作IDDataGridViewTextBoxColumn, Me.商品操作IDDataGridViewTextBoxColumn, Me.商品名称DataGridViewTextBoxColumn, Me.销售单价DataGridViewTextBoxColumn, Me.打折率DataGridViewTextBoxColumn, Me.折后金额DataGridViewTextBoxColumn, Me.销售数量DataGridViewTextBoxColumn, Me.销售总金额DataGridViewTextBoxColumn, Me.操作员DataGridViewTextBoxColumn, Me.操作时间DataGridViewTextBoxColumn, Me.删除标志DataGridViewTextBoxColumn, Me.是否不积分DataGridViewCheckBoxColumn})
        Me.dgMain.ContextMenuStrip = Me.mnuOp
        Me.dgMain.DataMember = "POS销售商品"
        Me.dgMain.DataSource = Me.DsSpxs1
        Me.dgMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMain.Location = New System.Drawing.Point(3, 17)
        Me.dgMain.MultiSelect = False
        Me.dgMain.Name = "dgMain"
        Me.dgMain.ReadOnly = True
        Me.dgMain.RowTemplate.Height = 23
        Me.dgMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMain.Size = New System.Drawing.Size(531, 253)
        Me.dgMain.TabIndex = 0
        '
        '操作IDDataGridViewTextBoxColumn
        '
        Me.操作IDDataGridViewTextBoxColumn.DataPropertyName = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.HeaderText = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.Name = "操作IDDataGridViewTextBoxColumn"
        Me.操作IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        '销售操作IDDataGridViewTextBoxColumn
        '
        Me.销售操作IDDataGridViewTextBoxColumn.DataPropertyName = "销售操作ID"
        Me.销售操作IDDataGridViewTextBoxColumn.HeaderText = "销售操作ID"
        Me.销售操作IDDataGridViewTextBoxColumn.Name = "销售操作IDDataGridViewTextBoxColumn"
        Me.销售操作IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.销售操作IDDataGridViewTextBoxColumn.Visible = False
        '
        '商品操作IDDataGridViewTextBoxColumn
        '
        Me.商品操作IDDataGridViewTextBoxColumn.DataPropertyName = "商品操作ID"
        Me.商品操作IDDataGridViewTextBoxColumn.HeaderText = "商品操作ID"
        Me.商品操作IDDataGridViewTextBoxColumn.Name = "商品操作IDDataGridViewTextBoxColumn"
        Me.商品操作IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.商品操作IDDataGridViewTextBoxColumn.Visible = False
        '
        '商品名称DataGridViewTextBoxColumn
        '
        Me.商品名称DataGridViewTextBoxColumn.DataPropertyName = "商品名称"
        Me.商品名称DataGridViewTextBoxColumn.HeaderText = "商品名称"
        Me.商品名称DataGridViewTextBoxColumn.Name = "商品名称DataGridViewTextBoxColumn"
        Me.商品名称DataGridViewTextBoxColumn.ReadOnly = True
        '
        '销售单价DataGridViewTextBoxColumn
        '
        Me.销售单价DataGridViewTextBoxColumn.DataPropertyName = "销售单价"
        Me.销售单价DataGridViewTextBoxColumn.HeaderText = "销售单价"
        Me.销售单价DataGridViewTextBoxColumn.Name = "销售单价DataGridViewTextBoxColumn"
        Me.销售单价DataGridViewTextBoxColumn.ReadOnly = True
        '
        '打折率DataGridViewTextBoxColumn
        '
        Me.打折率DataGridViewTextBoxColumn.DataPropertyName = "打折率"
        Me.打折率DataGridViewTextBoxColumn.HeaderText = "打折率"
        Me.打折率DataGridViewTextBoxColumn.Name = "打折率DataGridViewTextBoxColumn"
        Me.打折率DataGridViewTextBoxColumn.ReadOnly = True
        '
        '折后金额DataGridViewTextBoxColumn
        '
        Me.折后金额DataGridViewTextBoxColumn.DataPropertyName = "折后金额"
        Me.折后金额DataGridViewTextBoxColumn.HeaderText = "折后金额"
        Me.折后金额DataGridViewTextBoxColumn.Name = "折后金额DataGridViewTextBoxColumn"
        Me.折后金额DataGridViewTextBoxColumn.ReadOnly = True
        '
        '销售数量DataGridViewTextBoxColumn
        '
        Me.销售数量DataGridViewTextBoxColumn.DataPropertyName = "销售数量"
        Me.销售数量DataGridViewTextBoxColumn.HeaderText = "销售数量"
        Me.销售数量DataGridViewTextBoxColumn.Name = "销售数量DataGridViewTextBoxColumn"
        Me.销售数量DataGridViewTextBoxColumn.ReadOnly = True
        '
        '销售总金额DataGridViewTextBoxColumn
        '
        Me.销售总金额DataGridViewTextBoxColumn.DataPropertyName = "销售总金额"
        Me.销售总金额DataGridViewTextBoxColumn.HeaderText = "销售总金额"
        Me.销售总金额DataGridViewTextBoxColumn.Name = "销售总金额DataGridViewTextBoxColumn"
        Me.销售总金额DataGridViewTextBoxColumn.ReadOnly = True
        '
        '操作员DataGridViewTextBoxColumn
        '
        Me.操作员DataGridViewTextBoxColumn.DataPropertyName = "操作员"
        Me.操作员DataGridViewTextBoxColumn.HeaderText = "操作员"
        Me.操作员DataGridViewTextBoxColumn.Name = "操作员DataGridViewTextBoxColumn"
        Me.操作员DataGridViewTextBoxColumn.ReadOnly = True
        Me.操作员DataGridViewTextBoxColumn.Visible = False
        '
        '操作时间DataGridViewTextBoxColumn
        '
        Me.操作时间DataGridViewTextBoxColumn.DataPropertyName = "操作时间"
        Me.操作时间DataGridViewTextBoxColumn.HeaderText = "操作时间"
        Me.操作时间DataGridViewTextBoxColumn.Name = "操作时间DataGridViewTextBoxColumn"
        Me.操作时间DataGridViewTextBoxColumn.ReadOnly = True
        Me.操作时间DataGridViewTextBoxColumn.Visible = False
        '
        '删除标志DataGridViewTextBoxColumn
        '
        Me.删除标志DataGridViewTextBoxColumn.DataPropertyName = "删除标志"
        Me.删除标志DataGridViewTextBoxColumn.HeaderText = "删除标志"
        Me.删除标志DataGridViewTextBoxColumn.Name = "删除标志DataGridViewTextBoxColumn"
        Me.删除标志DataGridViewTextBoxColumn.ReadOnly = True
        Me.删除标志DataGridViewTextBoxColumn.Visible = False
        '
        '是否不积分DataGridViewCheckBoxColumn
        '
        Me.是否不积分DataGridViewCheckBoxColumn.DataPropertyName = "是否不积分"
        Me.是否不积分DataGridViewCheckBoxColumn.HeaderText = "是否不积分"
        Me.是否不积分DataGridViewCheckBoxColumn.Name = "是否不积分DataGridViewCheckBoxColumn"
        Me.是否不积分DataGridViewCheckBoxColumn.ReadOnly = True
        Me.是否不积分DataGridViewCheckBoxColumn.Visible = False
        '
        'DsSpxs1
        '
        Me.DsSpxs1.DataSetName = "dsSpxs"
        Me.DsSpxs1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsSpxs1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lblCzid)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.dtpSale)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.txtVVReceive)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.btnSelect)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 57)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(729, 47)
        Me.GroupBox4.TabIndex = 106
        Me.GroupBox4.TabStop = False
        '
        'frmSP_SPXS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 404)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnlR1T1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.tvVVInfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSP_SPXS"
        Me.Text = "商品出货"
        Me.mnuOp.ResumeLayout(False)
        Me.pnlR1T1.ResumeLayout(False)
        Me.pnlR1T1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents dgMain As System.Windows.Forms.DataGridView
    Friend WithEvents DsSpxs1 As libSpxx.dsSpxs
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnSale As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents tvVVInfo As System.Windows.Forms.TreeView
    Friend WithEvents txtVVReceive As System.Windows.Forms.TextBox
    Friend WithEvents dtpSale As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCzid As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSl As System.Windows.Forms.TextBox
    Friend WithEvents txtSpbm As System.Windows.Forms.TextBox
    Friend WithEvents btnQrySpxx As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents pnlR1T1 As System.Windows.Forms.Panel
    Friend WithEvents lblOper As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblJe As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents mnuOp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除当前DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents 操作IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售操作IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品操作IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品条码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售单价DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 打折率DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 折后金额DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售数量DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售总金额DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作时间DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 删除标志DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 是否不积分DataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
End Class
