<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_JHXX_V2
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
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgSpxx = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgSpcg = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtJhdCzid = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGhs = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpJhrq = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtYsdjh = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtYfje = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSfje = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBz = New System.Windows.Forms.TextBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgSpxx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSpcg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvSplb)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Size = New System.Drawing.Size(960, 620)
        Me.SplitContainer1.SplitterDistance = 180
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'tvSplb
        '
        Me.tvSplb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvSplb.HideSelection = False
        Me.tvSplb.Name = "tvSplb"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgSpxx)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer2.Size = New System.Drawing.Size(770, 520)
        Me.SplitContainer2.SplitterDistance = 250
        Me.SplitContainer2.Name = "SplitContainer2"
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txtKey)
        Me.Panel2.Controls.Add(Me.btnFind)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Size = New System.Drawing.Size(960, 36)
        Me.Panel2.Name = "Panel2"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 10)
        Me.Label8.Text = "关键字:"
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(56, 6)
        Me.txtKey.Size = New System.Drawing.Size(120, 21)
        Me.txtKey.Name = "txtKey"
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(184, 4)
        Me.btnFind.Size = New System.Drawing.Size(80, 25)
        Me.btnFind.Text = "查找(&F)"
        Me.btnFind.UseVisualStyleBackColor = True
        Me.btnFind.Name = "btnFind"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(270, 4)
        Me.btnAdd.Size = New System.Drawing.Size(80, 25)
        Me.btnAdd.Text = "进货(&J)"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Name = "btnAdd"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgSpcg)
        Me.GroupBox1.Text = "进货商品"
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        '
        'dgSpcg
        '
        Me.dgSpcg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSpcg.AllowUserToAddRows = False
        Me.dgSpcg.AllowUserToDeleteRows = False
        Me.dgSpcg.ReadOnly = True
        Me.dgSpcg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSpcg.MultiSelect = False
        Me.dgSpcg.RowTemplate.Height = 23
        Me.dgSpcg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSpcg.Name = "dgSpcg"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtJhdCzid)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtGhs)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtpJhrq)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtYsdjh)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtYfje)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtSfje)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtBz)
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Size = New System.Drawing.Size(960, 66)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 10)
        Me.Label1.Text = "进货单号:"
        Me.Label1.AutoSize = False
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        '
        'txtJhdCzid
        '
        Me.txtJhdCzid.Location = New System.Drawing.Point(76, 8)
        Me.txtJhdCzid.Size = New System.Drawing.Size(150, 21)
        Me.txtJhdCzid.ReadOnly = True
        Me.txtJhdCzid.Name = "txtJhdCzid"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(230, 10)
        Me.Label2.Text = "供货商:"
        Me.Label2.AutoSize = False
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Name = "Label2"
        '
        'txtGhs
        '
        Me.txtGhs.Location = New System.Drawing.Point(292, 8)
        Me.txtGhs.Size = New System.Drawing.Size(130, 21)
        Me.txtGhs.Name = "txtGhs"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(426, 10)
        Me.Label3.Text = "进货日期:"
        Me.Label3.AutoSize = False
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Name = "Label3"
        '
        'dtpJhrq
        '
        Me.dtpJhrq.Location = New System.Drawing.Point(498, 8)
        Me.dtpJhrq.Size = New System.Drawing.Size(110, 21)
        Me.dtpJhrq.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpJhrq.Name = "dtpJhrq"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(612, 10)
        Me.Label4.Text = "原始单据号:"
        Me.Label4.AutoSize = False
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Name = "Label4"
        '
        'txtYsdjh
        '
        Me.txtYsdjh.Location = New System.Drawing.Point(694, 8)
        Me.txtYsdjh.Size = New System.Drawing.Size(120, 21)
        Me.txtYsdjh.Name = "txtYsdjh"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 38)
        Me.Label5.Text = "应付金额:"
        Me.Label5.AutoSize = False
        Me.Label5.Size = New System.Drawing.Size(70, 20)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Name = "Label5"
        '
        'txtYfje
        '
        Me.txtYfje.Location = New System.Drawing.Point(76, 36)
        Me.txtYfje.Size = New System.Drawing.Size(150, 21)
        Me.txtYfje.ReadOnly = True
        Me.txtYfje.Text = "0.00"
        Me.txtYfje.Name = "txtYfje"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(230, 38)
        Me.Label6.Text = "实付金额:"
        Me.Label6.AutoSize = False
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Name = "Label6"
        '
        'txtSfje
        '
        Me.txtSfje.Location = New System.Drawing.Point(292, 36)
        Me.txtSfje.Size = New System.Drawing.Size(130, 21)
        Me.txtSfje.Name = "txtSfje"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(426, 38)
        Me.Label7.Text = "备注:"
        Me.Label7.AutoSize = False
        Me.Label7.Size = New System.Drawing.Size(70, 20)
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Name = "Label7"
        '
        'txtBz
        '
        Me.txtBz.Location = New System.Drawing.Point(498, 36)
        Me.txtBz.Size = New System.Drawing.Size(180, 21)
        Me.txtBz.Name = "txtBz"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(690, 34)
        Me.btnNew.Size = New System.Drawing.Size(70, 25)
        Me.btnNew.Text = "新单(&N)"
        Me.btnNew.UseVisualStyleBackColor = True
        Me.btnNew.Name = "btnNew"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(764, 34)
        Me.btnSave.Size = New System.Drawing.Size(70, 25)
        Me.btnSave.Text = "保存(&S)"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Name = "btnSave"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(838, 34)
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
        'frmSP_JHXX_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 620)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmSP_JHXX_V2"
        Me.Text = "商品进货"
        CType(Me.dgSpxx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSpcg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer2.PerformLayout()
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
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgSpcg As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtJhdCzid As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGhs As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpJhrq As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtYsdjh As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtYfje As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSfje As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBz As System.Windows.Forms.TextBox
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
