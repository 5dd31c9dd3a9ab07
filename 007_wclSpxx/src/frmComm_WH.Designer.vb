<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComm_WH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComm_WH))
        Me.mnuDel = New System.Windows.Forms.MenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlMsg = New System.Windows.Forms.Panel
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.popPara = New System.Windows.Forms.ContextMenu
        Me.mnuParaAdd = New System.Windows.Forms.MenuItem
        Me.mnuModi = New System.Windows.Forms.MenuItem
        Me.popMenu = New System.Windows.Forms.ContextMenu
        Me.miAdd = New System.Windows.Forms.MenuItem
        Me.miModi = New System.Windows.Forms.MenuItem
        Me.miDel = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tvType = New System.Windows.Forms.TreeView
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslSum = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslMoneySum = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslSumPrice = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuDel
        '
        Me.mnuDel.Index = 1
        Me.mnuDel.Text = "删除参数"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlMsg)
        Me.GroupBox1.Controls.Add(Me.btnHelp)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnEdit)
        Me.GroupBox1.Controls.Add(Me.btnDel)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(728, 54)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'pnlMsg
        '
        Me.pnlMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlMsg.Location = New System.Drawing.Point(3, 17)
        Me.pnlMsg.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlMsg.Name = "pnlMsg"
        Me.pnlMsg.Size = New System.Drawing.Size(141, 26)
        Me.pnlMsg.TabIndex = 46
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
        Me.btnHelp.Location = New System.Drawing.Point(688, 18)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 45
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.Location = New System.Drawing.Point(509, 18)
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
        Me.btnEdit.Location = New System.Drawing.Point(311, 18)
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
        Me.btnDel.Location = New System.Drawing.Point(410, 18)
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
        Me.btnAdd.Location = New System.Drawing.Point(212, 18)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = My.MySettings.Default.btnAdd
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'mnuModi
        '
        Me.mnuModi.Index = 2
        Me.mnuModi.Text = "修改参数"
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
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "add.ico")
        Me.ImageList1.Images.SetKeyName(3, "del.ico")
        Me.ImageList1.Images.SetKeyName(4, "modi.ico")
        Me.ImageList1.Images.SetKeyName(5, "save.ico")
        Me.ImageList1.Images.SetKeyName(6, "find.ico")
        Me.ImageList1.Images.SetKeyName(7, "ok.ico")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, -1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(734, 401)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SplitContainer1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 60)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(728, 338)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 14)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvType)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.CausesValidation = False
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(722, 321)
        Me.SplitContainer1.SplitterDistance = 141
        Me.SplitContainer1.TabIndex = 5
        '
        'tvType
        '
        Me.tvType.ContextMenu = Me.popMenu
        Me.tvType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvType.ImageIndex = 0
        Me.tvType.ImageList = Me.ImageList1
        Me.tvType.Location = New System.Drawing.Point(0, 0)
        Me.tvType.Name = "tvType"
        Me.tvType.SelectedImageIndex = 0
        Me.tvType.Size = New System.Drawing.Size(141, 321)
        Me.tvType.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tsslCount, Me.ToolStripStatusLabel2, Me.tsslSum, Me.ToolStripStatusLabel3, Me.tsslMoneySum, Me.ToolStripStatusLabel4, Me.tsslSumPrice})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 299)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(577, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel1.Text = "合计:"
        '
        'tsslCount
        '
        Me.tsslCount.Name = "tsslCount"
        Me.tsslCount.Size = New System.Drawing.Size(35, 17)
        Me.tsslCount.Text = "共0条"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel2.Text = "数量:"
        '
        'tsslSum
        '
        Me.tsslSum.Name = "tsslSum"
        Me.tsslSum.Size = New System.Drawing.Size(11, 17)
        Me.tsslSum.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel3.Text = "平均:"
        '
        'tsslMoneySum
        '
        Me.tsslMoneySum.Name = "tsslMoneySum"
        Me.tsslMoneySum.Size = New System.Drawing.Size(11, 17)
        Me.tsslMoneySum.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel4.Text = "总计:"
        '
        'tsslSumPrice
        '
        Me.tsslSumPrice.Name = "tsslSumPrice"
        Me.tsslSumPrice.Size = New System.Drawing.Size(11, 17)
        Me.tsslSumPrice.Text = "0"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssHelp})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 403)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(734, 22)
        Me.StatusStrip2.TabIndex = 7
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'tssHelp
        '
        Me.tssHelp.Name = "tssHelp"
        Me.tssHelp.Size = New System.Drawing.Size(688, 17)
        Me.tssHelp.Spring = True
        Me.tssHelp.Text = "帮助"
        Me.tssHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmComm_WH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 425)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmComm_WH"
        Me.Text = "frmComm_WH"
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuDel As System.Windows.Forms.MenuItem
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents mnuParaAdd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuModi As System.Windows.Forms.MenuItem
    Friend WithEvents miAdd As System.Windows.Forms.MenuItem
    Friend WithEvents miModi As System.Windows.Forms.MenuItem
    Friend WithEvents miDel As System.Windows.Forms.MenuItem
    Public WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslSum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslMoneySum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslSumPrice As System.Windows.Forms.ToolStripStatusLabel
    Protected WithEvents popPara As System.Windows.Forms.ContextMenu
    Protected WithEvents popMenu As System.Windows.Forms.ContextMenu
    Protected WithEvents ImageList1 As System.Windows.Forms.ImageList
    Protected WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Protected WithEvents tvType As System.Windows.Forms.TreeView
    Protected WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Protected WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlMsg As System.Windows.Forms.Panel
    Protected WithEvents btnEdit As System.Windows.Forms.Button
    Protected WithEvents btnDel As System.Windows.Forms.Button
    Protected WithEvents btnAdd As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Protected WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
