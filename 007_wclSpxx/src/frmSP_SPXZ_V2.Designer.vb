<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_SPXZ_V2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSP_SPXZ_V2))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnDealData = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.tvRemote = New System.Windows.Forms.TreeView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ckbLocal = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SPTMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPMCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPLBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CLICKCOUNTSDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGSpxxClick1 = New libGSpxx.dsGSpxxClick()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.SPLBDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DCOUNTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGSpxxLbtj1 = New libGSpxx.dsGSpxxLbtj()
        Me.DsGSplbSpxx1 = New libGSpxx.dsGSplbSpxx()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnHelp)
        Me.GroupBox2.Controls.Add(Me.btnDealData)
        Me.GroupBox2.Controls.Add(Me.btnDown)
        Me.GroupBox2.Controls.Add(Me.btnExit)
        Me.GroupBox2.Controls.Add(Me.btnSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(604, 56)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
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
        Me.btnHelp.Location = New System.Drawing.Point(564, 11)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 51
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnDealData
        '
        Me.btnDealData.BackgroundImage = My.Resources.Resources.btnDoctor32
        Me.btnDealData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDealData.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnDeal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnDealData.FlatAppearance.BorderSize = 0
        Me.btnDealData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDealData.Location = New System.Drawing.Point(235, 11)
        Me.btnDealData.Name = "btnDealData"
        Me.btnDealData.Size = New System.Drawing.Size(85, 39)
        Me.btnDealData.TabIndex = 10
        Me.btnDealData.Text = My.MySettings.Default.btnDeal
        Me.btnDealData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDown
        '
        Me.btnDown.BackgroundImage = My.Resources.Resources.btnDown32
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDown.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnDown", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnDown.FlatAppearance.BorderSize = 0
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.Location = New System.Drawing.Point(124, 11)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(85, 39)
        Me.btnDown.TabIndex = 0
        Me.btnDown.Text = My.MySettings.Default.btnDown
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose32
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(347, 11)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 39)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImage = My.Resources.Resources.btnSearch32
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSearch.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnQuery", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Location = New System.Drawing.Point(28, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(85, 39)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = My.MySettings.Default.btnQuery
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tvRemote)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(148, 280)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "网络商品(已分类有条码)"
        '
        'tvRemote
        '
        Me.tvRemote.CheckBoxes = True
        Me.tvRemote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRemote.HotTracking = True
        Me.tvRemote.Location = New System.Drawing.Point(3, 17)
        Me.tvRemote.Name = "tvRemote"
        Me.tvRemote.ShowNodeToolTips = True
        Me.tvRemote.Size = New System.Drawing.Size(142, 260)
        Me.tvRemote.TabIndex = 11
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ckbLocal)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 280)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "本地商品(标准条码)"
        '
        'ckbLocal
        '
        Me.ckbLocal.CheckOnClick = True
        Me.ckbLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ckbLocal.Location = New System.Drawing.Point(3, 17)
        Me.ckbLocal.Name = "ckbLocal"
        Me.ckbLocal.Size = New System.Drawing.Size(114, 260)
        Me.ckbLocal.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(124, 280)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "网络商品(已选分类商品)"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SPTMDataGridViewTextBoxColumn, Me.SPMCDataGridViewTextBoxColumn, Me.SPLBDataGridViewTextBoxColumn, Me.CLICKCOUNTSDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BindingSource1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(118, 260)
        Me.DataGridView1.TabIndex = 0
        '
        'SPTMDataGridViewTextBoxColumn
        '
        Me.SPTMDataGridViewTextBoxColumn.DataPropertyName = "SPTM"
        Me.SPTMDataGridViewTextBoxColumn.HeaderText = "商品条码"
        Me.SPTMDataGridViewTextBoxColumn.Name = "SPTMDataGridViewTextBoxColumn"
        Me.SPTMDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SPMCDataGridViewTextBoxColumn
        '
        Me.SPMCDataGridViewTextBoxColumn.DataPropertyName = "SPMC"
        Me.SPMCDataGridViewTextBoxColumn.HeaderText = "商品名称"
        Me.SPMCDataGridViewTextBoxColumn.Name = "SPMCDataGridViewTextBoxColumn"
        Me.SPMCDataGridViewTextBoxColumn.ReadOnly = True
        Me.SPMCDataGridViewTextBoxColumn.Width = 150
        '
        'SPLBDataGridViewTextBoxColumn
        '
        Me.SPLBDataGridViewTextBoxColumn.DataPropertyName = "SPLB"
        Me.SPLBDataGridViewTextBoxColumn.HeaderText = "商品分类"
        Me.SPLBDataGridViewTextBoxColumn.Name = "SPLBDataGridViewTextBoxColumn"
        Me.SPLBDataGridViewTextBoxColumn.ReadOnly = True
        Me.SPLBDataGridViewTextBoxColumn.Width = 80
        '
        'CLICKCOUNTSDataGridViewTextBoxColumn
        '
        Me.CLICKCOUNTSDataGridViewTextBoxColumn.DataPropertyName = "CLICKCOUNTS"
        Me.CLICKCOUNTSDataGridViewTextBoxColumn.HeaderText = "点击次数"
        Me.CLICKCOUNTSDataGridViewTextBoxColumn.Name = "CLICKCOUNTSDataGridViewTextBoxColumn"
        Me.CLICKCOUNTSDataGridViewTextBoxColumn.ReadOnly = True
        Me.CLICKCOUNTSDataGridViewTextBoxColumn.Width = 80
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "VW_GSPXX_CLICK"
        Me.BindingSource1.DataSource = Me.DsGSpxxClick1
        '
        'DsGSpxxClick1
        '
        Me.DsGSpxxClick1.DataSetName = "dsGSpxxClick"
        Me.DsGSpxxClick1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblHelp, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 355)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(730, 22)
        Me.StatusStrip1.Stretch = False
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblHelp
        '
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(482, 17)
        Me.lblHelp.Spring = True
        Me.lblHelp.Text = "帮助"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 72)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox5)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(604, 280)
        Me.SplitContainer1.SplitterDistance = 148
        Me.SplitContainer1.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(452, 280)
        Me.Panel1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox4)
        Me.SplitContainer2.Size = New System.Drawing.Size(452, 280)
        Me.SplitContainer2.SplitterDistance = 328
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer3.Panel1MinSize = 200
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer3.Size = New System.Drawing.Size(328, 280)
        Me.SplitContainer3.SplitterDistance = 200
        Me.SplitContainer3.TabIndex = 13
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.DataGridView2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 280)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "网络商品分类统计"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SPLBDataGridViewTextBoxColumn1, Me.DCOUNTDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.BindingSource2
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.ShowEditingIcon = False
        Me.DataGridView2.Size = New System.Drawing.Size(194, 260)
        Me.DataGridView2.TabIndex = 0
        '
        'SPLBDataGridViewTextBoxColumn1
        '
        Me.SPLBDataGridViewTextBoxColumn1.DataPropertyName = "SPLB"
        Me.SPLBDataGridViewTextBoxColumn1.HeaderText = "商品分类"
        Me.SPLBDataGridViewTextBoxColumn1.Name = "SPLBDataGridViewTextBoxColumn1"
        Me.SPLBDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DCOUNTDataGridViewTextBoxColumn
        '
        Me.DCOUNTDataGridViewTextBoxColumn.DataPropertyName = "DCOUNT"
        Me.DCOUNTDataGridViewTextBoxColumn.HeaderText = "商品统计"
        Me.DCOUNTDataGridViewTextBoxColumn.Name = "DCOUNTDataGridViewTextBoxColumn"
        Me.DCOUNTDataGridViewTextBoxColumn.ReadOnly = True
        '
        'BindingSource2
        '
        Me.BindingSource2.DataMember = "VW_GSPXX_LBTJ"
        Me.BindingSource2.DataSource = Me.DsGSpxxLbtj1
        Me.BindingSource2.Sort = "DCOUNT DESC"
        '
        'DsGSpxxLbtj1
        '
        Me.DsGSpxxLbtj1.DataSetName = "dsGSpxxLbtj"
        Me.DsGSpxxLbtj1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsGSplbSpxx1
        '
        Me.DsGSplbSpxx1.DataSetName = "dsGSplbSpxx"
        Me.DsGSplbSpxx1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.WebBrowser1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(730, 355)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(610, 3)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.TableLayoutPanel1.SetRowSpan(Me.WebBrowser1, 2)
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(120, 349)
        Me.WebBrowser1.TabIndex = 12
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'frmSP_SPXZ_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 377)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSP_SPXZ_V2"
        Me.Text = "商品基本信息下载"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnDealData As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents ckbLocal As System.Windows.Forms.CheckedListBox
    Friend WithEvents tvRemote As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DsGSplbSpxx1 As libGSpxx.dsGSplbSpxx
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DsGSpxxClick1 As libGSpxx.dsGSpxxClick
    Friend WithEvents SPTMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPMCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPLBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLICKCOUNTSDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DsGSpxxLbtj1 As libGSpxx.dsGSpxxLbtj
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents SPLBDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DCOUNTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BindingSource2 As System.Windows.Forms.BindingSource
End Class
