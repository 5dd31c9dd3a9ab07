<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_KCSY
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tvSplb = New System.Windows.Forms.TreeView()
        Me.dgSpxx = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnBs = New System.Windows.Forms.Button()
        Me.btnBy = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgSpxx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvSplb)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgSpxx)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Size = New System.Drawing.Size(860, 540)
        Me.SplitContainer1.SplitterDistance = 180
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'tvSplb
        '
        Me.tvSplb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvSplb.HideSelection = False
        Me.tvSplb.Name = "tvSplb"
        '
        'dgSpxx
        '
        Me.dgSpxx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSpxx.AllowUserToAddRows = False
        Me.dgSpxx.AllowUserToDeleteRows = False
        Me.dgSpxx.ReadOnly = True
        Me.dgSpxx.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSpxx.MultiSelect = False
        Me.dgSpxx.RowTemplate.Height = 23
        Me.dgSpxx.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSpxx.Name = "dgSpxx"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtKey)
        Me.Panel1.Controls.Add(Me.btnFind)
        Me.Panel1.Controls.Add(Me.btnBs)
        Me.Panel1.Controls.Add(Me.btnBy)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Size = New System.Drawing.Size(860, 40)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Text = "关键字:"
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(56, 8)
        Me.txtKey.Size = New System.Drawing.Size(120, 21)
        Me.txtKey.Name = "txtKey"
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(184, 6)
        Me.btnFind.Size = New System.Drawing.Size(80, 25)
        Me.btnFind.Text = "查找(&F)"
        Me.btnFind.UseVisualStyleBackColor = True
        Me.btnFind.Name = "btnFind"
        '
        'btnBs
        '
        Me.btnBs.Location = New System.Drawing.Point(270, 6)
        Me.btnBs.Size = New System.Drawing.Size(80, 25)
        Me.btnBs.Text = "报损(&S)"
        Me.btnBs.UseVisualStyleBackColor = True
        Me.btnBs.Name = "btnBs"
        '
        'btnBy
        '
        Me.btnBy.Location = New System.Drawing.Point(356, 6)
        Me.btnBy.Size = New System.Drawing.Size(80, 25)
        Me.btnBy.Text = "报溢(&Y)"
        Me.btnBy.UseVisualStyleBackColor = True
        Me.btnBy.Name = "btnBy"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(442, 6)
        Me.btnExit.Size = New System.Drawing.Size(80, 25)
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
        'frmSP_KCSY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 540)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmSP_KCSY"
        Me.Text = "库存报损报溢"
        CType(Me.dgSpxx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tvSplb As System.Windows.Forms.TreeView
    Friend WithEvents dgSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnBs As System.Windows.Forms.Button
    Friend WithEvents btnBy As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
