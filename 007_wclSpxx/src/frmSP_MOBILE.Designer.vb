<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_MOBILE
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
        Me.tpFile = New System.Windows.Forms.TabPage()
        Me.tpLocal = New System.Windows.Forms.TabPage()
        Me.dgFile = New System.Windows.Forms.DataGridView()
        Me.dgLocal = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TabControl1.SuspendLayout()
        Me.tpFile.SuspendLayout()
        Me.tpLocal.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpFile)
        Me.TabControl1.Controls.Add(Me.tpLocal)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Name = "TabControl1"
        '
        'tpFile
        '
        Me.tpFile.Controls.Add(Me.dgFile)
        Me.tpFile.Text = "盘点机记录"
        Me.tpFile.UseVisualStyleBackColor = True
        Me.tpFile.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFile.Name = "tpFile"
        '
        'tpLocal
        '
        Me.tpLocal.Controls.Add(Me.dgLocal)
        Me.tpLocal.Text = "本地盘点表"
        Me.tpLocal.UseVisualStyleBackColor = True
        Me.tpLocal.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLocal.Name = "tpLocal"
        '
        'dgFile
        '
        Me.dgFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFile.AllowUserToAddRows = False
        Me.dgFile.AllowUserToDeleteRows = False
        Me.dgFile.ReadOnly = True
        Me.dgFile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFile.MultiSelect = False
        Me.dgFile.RowTemplate.Height = 23
        Me.dgFile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFile.Name = "dgFile"
        '
        'dgLocal
        '
        Me.dgLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgLocal.AllowUserToAddRows = False
        Me.dgLocal.AllowUserToDeleteRows = False
        Me.dgLocal.ReadOnly = True
        Me.dgLocal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgLocal.MultiSelect = False
        Me.dgLocal.RowTemplate.Height = 23
        Me.dgLocal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgLocal.Name = "dgLocal"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtFile)
        Me.Panel1.Controls.Add(Me.btnBrowse)
        Me.Panel1.Controls.Add(Me.btnLoad)
        Me.Panel1.Controls.Add(Me.btnDown)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Size = New System.Drawing.Size(820, 40)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 12)
        Me.Label1.Text = "盘点文件:"
        Me.Label1.AutoSize = False
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(70, 8)
        Me.txtFile.Size = New System.Drawing.Size(300, 21)
        Me.txtFile.Name = "txtFile"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(376, 6)
        Me.btnBrowse.Size = New System.Drawing.Size(80, 25)
        Me.btnBrowse.Text = "浏览(&B)..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        Me.btnBrowse.Name = "btnBrowse"
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(462, 6)
        Me.btnLoad.Size = New System.Drawing.Size(80, 25)
        Me.btnLoad.Text = "读取(&L)"
        Me.btnLoad.UseVisualStyleBackColor = True
        Me.btnLoad.Name = "btnLoad"
        '
        'btnDown
        '
        Me.btnDown.Location = New System.Drawing.Point(548, 6)
        Me.btnDown.Size = New System.Drawing.Size(80, 25)
        Me.btnDown.Text = "下载(&D)"
        Me.btnDown.UseVisualStyleBackColor = True
        Me.btnDown.Name = "btnDown"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(634, 6)
        Me.btnExit.Size = New System.Drawing.Size(80, 25)
        Me.btnExit.Text = "退出(&X)"
        Me.btnExit.UseVisualStyleBackColor = True
        Me.btnExit.Name = "btnExit"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "盘点文件(*.txt;*.csv)|*.txt;*.csv|所有文件(*.*)|*.*"
        Me.OpenFileDialog1.Title = "选择盘点机导出的盘点文件"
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
        'frmSP_MOBILE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 520)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmSP_MOBILE"
        Me.Text = "手机盘点下载"
        CType(Me.dgFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgLocal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpLocal.ResumeLayout(False)
        Me.tpLocal.PerformLayout()
        Me.tpFile.ResumeLayout(False)
        Me.tpFile.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpFile As System.Windows.Forms.TabPage
    Friend WithEvents tpLocal As System.Windows.Forms.TabPage
    Friend WithEvents dgFile As System.Windows.Forms.DataGridView
    Friend WithEvents dgLocal As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
