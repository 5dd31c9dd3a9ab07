<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_PDXX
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpPdxx = New System.Windows.Forms.TabPage()
        Me.tpNotPd = New System.Windows.Forms.TabPage()
        Me.tpDiff = New System.Windows.Forms.TabPage()
        Me.dgPdxx = New System.Windows.Forms.DataGridView()
        Me.dgNotPd = New System.Windows.Forms.DataGridView()
        Me.dgDiff = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSptm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPdsl = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnPost = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TabControl1.SuspendLayout()
        Me.tpPdxx.SuspendLayout()
        Me.tpNotPd.SuspendLayout()
        Me.tpDiff.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgPdxx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgNotPd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpPdxx)
        Me.TabControl1.Controls.Add(Me.tpNotPd)
        Me.TabControl1.Controls.Add(Me.tpDiff)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Name = "TabControl1"
        '
        'tpPdxx
        '
        Me.tpPdxx.Controls.Add(Me.dgPdxx)
        Me.tpPdxx.Text = "已盘商品"
        Me.tpPdxx.UseVisualStyleBackColor = True
        Me.tpPdxx.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPdxx.Name = "tpPdxx"
        '
        'tpNotPd
        '
        Me.tpNotPd.Controls.Add(Me.dgNotPd)
        Me.tpNotPd.Text = "未盘商品"
        Me.tpNotPd.UseVisualStyleBackColor = True
        Me.tpNotPd.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNotPd.Name = "tpNotPd"
        '
        'tpDiff
        '
        Me.tpDiff.Controls.Add(Me.dgDiff)
        Me.tpDiff.Text = "盘盈盘亏"
        Me.tpDiff.UseVisualStyleBackColor = True
        Me.tpDiff.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDiff.Name = "tpDiff"
        '
        'dgPdxx
        '
        Me.dgPdxx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPdxx.AllowUserToAddRows = False
        Me.dgPdxx.AllowUserToDeleteRows = False
        Me.dgPdxx.ReadOnly = True
        Me.dgPdxx.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPdxx.MultiSelect = False
        Me.dgPdxx.RowTemplate.Height = 23
        Me.dgPdxx.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPdxx.Name = "dgPdxx"
        '
        'dgNotPd
        '
        Me.dgNotPd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNotPd.AllowUserToAddRows = False
        Me.dgNotPd.AllowUserToDeleteRows = False
        Me.dgNotPd.ReadOnly = True
        Me.dgNotPd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgNotPd.MultiSelect = False
        Me.dgNotPd.RowTemplate.Height = 23
        Me.dgNotPd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNotPd.Name = "dgNotPd"
        '
        'dgDiff
        '
        Me.dgDiff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDiff.AllowUserToAddRows = False
        Me.dgDiff.AllowUserToDeleteRows = False
        Me.dgDiff.ReadOnly = True
        Me.dgDiff.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDiff.MultiSelect = False
        Me.dgDiff.RowTemplate.Height = 23
        Me.dgDiff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDiff.Name = "dgDiff"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtSptm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtPdsl)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.btnDel)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnPost)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Size = New System.Drawing.Size(880, 40)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 12)
        Me.Label1.Text = "商品条码:"
        Me.Label1.AutoSize = False
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        '
        'txtSptm
        '
        Me.txtSptm.Location = New System.Drawing.Point(70, 8)
        Me.txtSptm.Size = New System.Drawing.Size(130, 21)
        Me.txtSptm.Name = "txtSptm"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(204, 12)
        Me.Label2.Text = "实盘数量:"
        Me.Label2.AutoSize = False
        Me.Label2.Size = New System.Drawing.Size(64, 20)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Name = "Label2"
        '
        'txtPdsl
        '
        Me.txtPdsl.Location = New System.Drawing.Point(270, 8)
        Me.txtPdsl.Size = New System.Drawing.Size(60, 21)
        Me.txtPdsl.Name = "txtPdsl"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(338, 6)
        Me.btnAdd.Size = New System.Drawing.Size(70, 25)
        Me.btnAdd.Text = "录入(&A)"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Name = "btnAdd"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(412, 6)
        Me.btnDel.Size = New System.Drawing.Size(70, 25)
        Me.btnDel.Text = "删除(&D)"
        Me.btnDel.UseVisualStyleBackColor = True
        Me.btnDel.Name = "btnDel"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(486, 6)
        Me.btnRefresh.Size = New System.Drawing.Size(70, 25)
        Me.btnRefresh.Text = "比较(&R)"
        Me.btnRefresh.UseVisualStyleBackColor = True
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnPost
        '
        Me.btnPost.Location = New System.Drawing.Point(560, 6)
        Me.btnPost.Size = New System.Drawing.Size(90, 25)
        Me.btnPost.Text = "更新库存(&U)"
        Me.btnPost.UseVisualStyleBackColor = True
        Me.btnPost.Name = "btnPost"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(654, 6)
        Me.btnClear.Size = New System.Drawing.Size(70, 25)
        Me.btnClear.Text = "清空(&C)"
        Me.btnClear.UseVisualStyleBackColor = True
        Me.btnClear.Name = "btnClear"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(728, 6)
        Me.btnExit.Size = New System.Drawing.Size(70, 25)
        Me.btnExit.Text = "退出(&X)"
        Me.btnExit.UseVisualStyleBackColor = True
        Me.btnExit.Name = "btnExit"
        '
        'tssHelp
        '
        Me.tssHelp.Text = "就绪"
        Me.tssHelp.Name = "tssHelp"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssHelp})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'frmSP_PDXX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 560)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmSP_PDXX"
        Me.Text = "库存盘点"
        CType(Me.dgPdxx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgNotPd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDiff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpDiff.ResumeLayout(False)
        Me.tpDiff.PerformLayout()
        Me.tpNotPd.ResumeLayout(False)
        Me.tpNotPd.PerformLayout()
        Me.tpPdxx.ResumeLayout(False)
        Me.tpPdxx.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpPdxx As System.Windows.Forms.TabPage
    Friend WithEvents tpNotPd As System.Windows.Forms.TabPage
    Friend WithEvents tpDiff As System.Windows.Forms.TabPage
    Friend WithEvents dgPdxx As System.Windows.Forms.DataGridView
    Friend WithEvents dgNotPd As System.Windows.Forms.DataGridView
    Friend WithEvents dgDiff As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSptm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPdsl As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnPost As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
